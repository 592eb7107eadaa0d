''' <summary>
''' Routes the layout-rename form's two actions. Refresh fills the grid per table when Radio_PoTabl
''' is checked, and for all layouts otherwise. Start hands the form to
''' FormPereimenovatLeyoutStartModul. The three column indexes are shared with the fill code: old
''' name in column 0, new name in column 1 and tab number in column 2.
''' </summary>
Module FormPereimenovatLeyoutModul

    Public PereimLeyoutColOldName As Integer = 0
    Public PereimLeyoutColNewName As Integer = 1
    Public PereimLeyoutColumnNomerTab As Integer = 2

    Sub SubObnovitPereimenovatLeyout(ByRef FormPereimenovatLeyout As FormTempPereimenovatLeyout)
        On Error Resume Next

        If FormPereimenovatLeyout.Radio_PoTabl.Checked = True Then
            FormPereimenovatLeyoutModulPoTablica.ZapolnitTablicuPereimenovatLeyoutPoTablica(FormPereimenovatLeyout)
        Else
            FormPereimenovatLeyoutModulAll.ZapolnitTablicuPereimenovatLeyoutAll(FormPereimenovatLeyout)
        End If

    End Sub

    Sub SubStartPereimenovatLeyout(ByRef FormPereimenovatLeyout As FormTempPereimenovatLeyout)
        On Error Resume Next
        FormPereimenovatLeyoutStartModul.StartPereimenovatLeyout(FormPereimenovatLeyout)
    End Sub

End Module
