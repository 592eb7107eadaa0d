' Builds the layout-rename table from the print table, giving one row to each distinct layout tab
' other than "Model". Each row stores the print-table row index, the current tab name and a
' generated new name. Names are built from the name template, separator and a running number, and
' special characters are then handled as the general settings choose. Errors are skipped by On
' Error Resume Next, so a failing step leaves the table partly filled instead of raising.
Imports jalrorio.torvolio

Module FormPereimenovatLeyoutModulPoTablica
    Public Sub ZapolnitTablicuPereimenovatLeyoutPoTablica(ByRef FormPereimenovatLeyout As FormTempPereimenovatLeyout)
        On Error Resume Next
        Prervat = False

        With FormPereimenovatLeyout
            .Tablica.Rows.Clear()

            If GetCADPodklusen(True) = False Then Exit Sub

            If FormPrint.Print1Tablica.RowCount = 0 Then
                Exit Sub
            End If

            Dim i As Integer = 0

            Dim NewName As String = .Text_StrokaNameFile.Text
            ' A Nothing text becomes an empty string, so the calls below always get a string.
            If String.IsNullOrEmpty(NewName) = True Then NewName = ""

            Dim Razdelitel As String = .Text_Razdelitel.Text
            If String.IsNullOrEmpty(Razdelitel) = True Then Razdelitel = ""

            Dim i2 As Integer = 1
            ' The running number starts at the value typed in the start-number box; CInt rounds
            ' halves to the nearest even number, so 2.5 gives 2.
            i2 = CInt(CDbl_Text(.Control_NomerName.Text_StartNomer.Text))

            ' ii walks the print table while i counts only the rows added here, so the two differ
            ' once a tab is skipped.
            For ii = 0 To FormPrint.Print1Tablica.RowCount - 1
                If FormPrint.Print1Tablica(StolbecNameVkladka, ii).Value = "Model" Then Continue For
                Dim OldName As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(StolbecDrawingName, ii).Value)
                Dim TabName As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(StolbecNameVkladka, ii).Value)

                '---Проверка если Имя файла есть в Таблице---
                Dim ProverTab As Boolean = False

                ' Only rows already added are checked, so the first print row with a given tab
                ' name wins and later duplicates are skipped.
                For iii = 0 To FormPereimenovatLeyout.Tablica.Rows.Count - 1
                    Dim OldNameTab As String = .Tablica(PereimLeyoutColOldName, iii).Value
                    If TabName = OldNameTab Then
                        ProverTab = True
                    End If
                Next
                '---Проверка если Имя файла есть в Таблице---

                If ProverTab Then Continue For

                .Tablica.Rows.Add("")

                ' The source print-table row index is kept so each rename row can be traced back
                ' to its print row.
                .Tablica(PereimLeyoutColumnNomerTab, i).Value = ii
                .Tablica(PereimLeyoutColOldName, i).Value = TabName

                Dim NewNameCur As String
                Dim PrName As Boolean = True
                NewNameCur = .Control_NomerName.GetName(FormPrint.Print1Tablica, NewName, ii, i2, Razdelitel, PrName, "", "")

                ' Select Case True takes the first setting that is on; if none is on, the
                ' generated name is kept unchanged.
                Select Case True
                    Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                        NewNameCur = ModulAPICAD.CpecSimvolZamenaCAD(NewNameCur, "_")
                    Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                        NewNameCur = ModulAPICAD.CpecSimvolZamenaCAD(NewNameCur, " ")
                    Case ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                        NewNameCur = ModulAPICAD.CpecSimvolZamenaCAD(NewNameCur, "")
                End Select

                NewNameCur = Grid.ProverkaCopyItem(.Tablica, i, PereimLeyoutColNewName, NewNameCur, "")

                .Tablica(PereimLeyoutColNewName, i).Value = NewNameCur

                ' Both counters move only for added rows, so numbering has no gaps: start 5 with
                ' tabs A, A, B gives 5 and 6.
                i = i + 1
                i2 = i2 + 1
            Next

            ' The scan stops at the first name that fails the 255-length check, so names after it
            ' are not checked.
            For ii = 0 To .Tablica.Rows.Count - 1
                Dim CurNewName As String = .Tablica(PereimLeyoutColNewName, ii).Value
                Dim Proverka As Boolean = FileDlinaProverka255(CurNewName)
                If Proverka = False Then
                    Exit For
                End If
            Next

            Grid.SubVidelitStroku(.Tablica, 0)
        End With
    End Sub

End Module
