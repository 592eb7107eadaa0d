' Fills the rename grid with the layouts of the active drawing and proposes a new name for each.
' It adds every layout except "Model" with its tab order and sorts the rows by that column. It
' then builds each name through the numbering control from the start number, applying the
' special-character setting, and runs the names through FileDlinaProverka255. On Error Resume Next
' swallows failures, so a failing step can leave the grid partly filled instead of stopping.
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio
Imports jalrorio.torvolio.Grid

Module FormPereimenovatLeyoutModulAll

    Sub ZapolnitTablicuPereimenovatLeyoutAll(ByRef FormPereimenovatLeyout As FormTempPereimenovatLeyout)
        On Error Resume Next
        Prervat = False
        Dim form = FormPereimenovatLeyout
        form.Tablica.Rows.Clear()

        ' When GetCADPodklusen(True) returns False, the grid stays empty because it was cleared
        ' just above.
        If Not GetCADPodklusen(True) Then Exit Sub
        DocActivateThisDrawing()

        Dim DocName As String = DocGetName()
        Dim countRow As Integer = 0

        For Each lay As Object In ThisDrawing.Layouts

            Dim LayCurrent As String
            LayCurrent = lay.Name
            Dim LayNomerTab As String
            LayNomerTab = LayoutGetTabOrderByName(LayCurrent)

            ' The "Model" entry is skipped, so countRow counts only the added rows and always
            ' equals the index of the row that Rows.Add just appended.
            If LayCurrent <> "Model" Then

                form.Tablica.Rows.Add("")
                form.Tablica.Item(PereimLeyoutColOldName, countRow).Value = LayCurrent
                form.Tablica.Item(PereimLeyoutColumnNomerTab, countRow).Value = LayNomerTab

                countRow = countRow + 1
            End If

        Next

        ' Sorting by the tab-number column makes the numbering below follow tab order rather than
        ' the order in which the layouts were enumerated.
        form.Tablica.Sort(New GridRowComparer1AsDouble(1, PereimLeyoutColumnNomerTab))

        Dim StrokaNameFile As String = form.Text_StrokaNameFile.Text
        If String.IsNullOrEmpty(StrokaNameFile) Then StrokaNameFile = ""
        Dim Razdelitel As String = form.Text_Razdelitel.Text
        If String.IsNullOrEmpty(Razdelitel) Then Razdelitel = ""

        Dim NomerStart As Integer = 1
        ' NomerStart goes up by one per row. For example, a start of 5 gives rows 0, 1 and 2 the
        ' numbers 5, 6 and 7 when GetName is called.
        NomerStart = CDbl_Text(form.Control_NomerName.Text_StartNomer.Text)

        For row As Integer = 0 To form.Tablica.Rows.Count - 1
            Dim LayoutName As String = form.Tablica(PereimLeyoutColOldName, row).Value
            Dim NextNomer As Boolean = True
            Dim NachaloPerevodaNewVtorStr As String
            NachaloPerevodaNewVtorStr = form.Control_NomerName.GetName(FormPrint.Print1Tablica, StrokaNameFile, row, NomerStart, Razdelitel, NextNomer, DocName, LayoutName)

            ' Select Case True applies only the first setting that is on: underscore, then space,
            ' then removal. If none is on, the name is left as is.
            Select Case True
                Case ModulParamControlsForm.ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                    NachaloPerevodaNewVtorStr = CpecSimvolZamenaCAD(NachaloPerevodaNewVtorStr, "_")
                Case ModulParamControlsForm.ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                    NachaloPerevodaNewVtorStr = CpecSimvolZamenaCAD(NachaloPerevodaNewVtorStr, " ")
                Case ModulParamControlsForm.ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                    NachaloPerevodaNewVtorStr = CpecSimvolZamenaCAD(NachaloPerevodaNewVtorStr, "")
            End Select

            NachaloPerevodaNewVtorStr = ProverkaCopyItem(form.Tablica, row, PereimLeyoutColNewName, NachaloPerevodaNewVtorStr, "")
            form.Tablica(PereimLeyoutColNewName, row).Value = NachaloPerevodaNewVtorStr
            NomerStart += 1
        Next

        For row As Integer = 0 To form.Tablica.Rows.Count - 1
            Dim strname As String = form.Tablica(PereimLeyoutColNewName, row).Value
            ' The check stops at the first name that fails, so the names after it are not checked.
            If Not FileDlinaProverka255(strname) Then
                Exit For
            End If
        Next

        ' The first row is selected after filling.
        SubVidelitStroku(form.Tablica, 0)

        form = Nothing
    End Sub

End Module
