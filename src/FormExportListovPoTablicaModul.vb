' Builds the export grid from the rows of the print table FormPrint.Print1Tablica instead of from
' open documents, then exports each row as its own .dwg file. ZapolnitTablicuExportListovPoTablice
' copies every non-Model source row, numbers the rows in order and records which source row each
' came from. It then names every row through the GetName template using that source row. After
' that it checks path lengths and selects the first row. StartExportListovPoTablice must follow
' the fill, since it reads the full path, the layout name and the drawing path that the fill
' wrote. It runs the same activate, send EXPORTLAYOUT and wait-on-check-form cycle, with FILEDIA
' switched off for the run.
Imports System.IO
Imports jalrorio.torvolio.Grid
Imports jalrorio.torvolio.Unicode
Imports jalrorio.torvolio


Module FormExportListovPoTablicaModul
    'Вставка данных в таблицу
    Public Sub ZapolnitTablicuExportListovPoTablice(ByRef FormExportListov As FormTempExportListov)
        '    On Error Resume Next
        Dim TabNomer = 1
        ' e is the next export-grid row. Source rows named "Model" are skipped, so e can lag
        ' behind the source index i.
        Dim e = 0
        ' PrintIndex maps each export row to its source row and is filled once per added row. For
        ' example, source rows Model, A1, A2 give export rows 0 and 1 with PrintIndex [1, 2].
        Dim PrintIndex As New List(Of Integer)
        FormExportListov.Tablica.Rows.Clear()
        For i = 0 To FormPrint.Print1Tablica.RowCount - 1
            If FormPrint.Print1Tablica.Item(StolbecNameVkladka, i).Value = "Model" Then Continue For
            Dim NameChertez As String = FormPrint.Print1Tablica.Item(StolbecDrawingName, i).Value
            Dim FullputChertez As String = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value
            Dim PapkaChertez As String = FormPrint.Print1Tablica.Item(StolbecDrawingFolder, i).Value
            Dim NameVkladka As String = FormPrint.Print1Tablica.Item(StolbecNameVkladka, i).Value
            ' The default folder is the drawing folder from the source row. The two options either
            ' replace it with the typed path or append the typed subfolder to it, and a missing
            ' subfolder is created for each row.
            If FormExportListov.Radio_SaveFileToFolder.Checked = True Then
                PapkaChertez = FormExportListov.Text_PutSaveKuda.Text
            End If
            If FormExportListov.Radio_SaveFileToSubFolder.Checked = True Then
                PapkaChertez = Path.Combine(PapkaChertez, FormExportListov.Text_NamePapkaSave.Text)
                If UnicodeNaitiPapku(PapkaChertez) = False Then UnicodeSozdatFolder(PapkaChertez)
            End If
            FormExportListov.Tablica.Rows.Add("")
            FormExportListov.Tablica.Item(ExpListColumnDrawingNameSave, e).Value = "Temp"
            ' The save-path column holds only the folder until the naming loop replaces it with
            ' the full file path.
            FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, e).Value = PapkaChertez
            FormExportListov.Tablica.Item(ExpListColumnDrawingName, e).Value = NameChertez
            FormExportListov.Tablica.Item(ExpListColumnNameVkladka, e).Value = NameVkladka
            ' TabNomer counts the added rows as 1, 2, 3 across all drawings. It is not the CAD tab
            ' order, and no sort follows.
            FormExportListov.Tablica.Item(ExpListColumnTabNomer, e).Value = CStr(TabNomer)
            FormExportListov.Tablica.Item(ExpListColumnDrawingFullPut, e).Value = FullputChertez
            'Суммируем строку таблицы
            PrintIndex.Add(i)
            e += 1
            TabNomer += 1
        Next

        '---------------------------------Проверяем вводы и вывод имён
        Dim NameFile = FormExportListov.Text_StrokaNameFile.Text : If String.IsNullOrEmpty(NameFile) Then NameFile = ""
        Dim Razdelitel = FormExportListov.Text_Razdelitel.Text : If String.IsNullOrEmpty(Razdelitel) Then Razdelitel = ""
        ' StartNumer is the number given to the first named row and grows by one for each row
        ' named.
        Dim StartNumer As Integer = CDbl_Text(FormExportListov.Control_NomerName.Text_StartNomer.Text)

        For i = 0 To FormExportListov.Tablica.Rows.Count - 1
            '++Лист Модель
            If FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value = "Model" Then Continue For
            Dim NewName As String
            ' rew is always True here, so every row is named through the template. There is no
            ' drawing-plus-layout fallback as in the all-documents fill.
            Dim rew = True
            NewName = FormExportListov.Control_NomerName.GetName(
                FormPrint.Print1Tablica,
                NameFile,
                PrintIndex(i), StartNumer,
                Razdelitel,
                rew, "", ""
            )
            'Замена спец символов
            NewName = CpecSimvolZamenaWindows(NewName)
            'Проверяем копию в таблице
            NewName = ProverkaCopyItem(FormExportListov.Tablica, i, ExpListColumnDrawingNameSave, NewName, ".dwg")
            'Добавляем расширение
            NewName = NewName & ".dwg"
            FormExportListov.Tablica.Item(ExpListColumnDrawingNameSave, i).Value = NewName
            Dim PutFail As String = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            Dim PutFailFull As String = Path.Combine(PutFail, NewName)
            ' For example, folder C:\Proj\Export and name L1.dwg give C:\Proj\Export\L1.dwg, which
            ' the export loop sends to the CAD.
            FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value = PutFailFull

            StartNumer += 1
        Next
        '-------------------------------------Проверяем длину полного пути
        For i = 0 To FormExportListov.Tablica.Rows.Count - 1
            Dim PutFail As String = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            ' The check ends at the first path that FileDlinaProverka255 rejects, so later rows
            ' are not checked.
            Dim Otvet = FileDlinaProverka255(PutFail)
            If Otvet = False Then
                Exit For
            End If
        Next
        SubVidelitStroku(FormExportListov.Tablica, 0)
    End Sub

    Public Sub StartExportListovPoTablice(ByRef FormExportListov As FormTempExportListov)
        '        On Error Resume Next
        Prervat = False
        ' This is the last row index, used as both the progress maximum and the loop bound.
        Dim Kolichestvo As Integer = FormExportListov.Tablica.Rows.Count - 1
        Dim Schet = 0
        FormExportListov.ZProgress.Maximum = Kolichestvo
        ' FILEDIA 0 makes EXPORTLAYOUT read its file name from the command string. It is restored
        ' to 1 after the loop, including after a stop through Prervat.
        SetVariableFILEDIA(0)
        SubActivateCAD()
        Application.DoEvents()
        Application.DoEvents()
        SubActivationProgram(FormExportListov)
        Application.DoEvents()
        Application.DoEvents()
        For i = 0 To Kolichestvo
            Application.DoEvents()
            ' Prervat is tested after DoEvents on each pass, so a stop requested while messages
            ' are pumped takes effect before the next row.
            If Prervat = True Then
                PoiskZagruzkaModule.ZagruzkaFormShow = False
                Exit For
            End If
            FormExportListov.ZProgress.NewValue(i)
            If FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value = "Model" Then Continue For
            SubVidelitStroku(FormExportListov.Tablica, i)
            Dim NameDraw As String = FormExportListov.Tablica.Item(ExpListColumnDrawingName, i).Value
            Dim NameLayout As String = FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value
            Dim PutFail As String = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            Dim FullPut As String = FormExportListov.Tablica.Item(ExpListColumnDrawingFullPut, i).Value
            'Активация вкладки
            DocActivate(FullPut)
            LayoutActivateByName(NameLayout)
            'Подготовка
            PutFail = FileAddNomerEstFile(PutFail, ".dwg")
            ' Backslashes are doubled for the LISP string literal, so C:\a\b.dwg becomes
            ' C:\\a\\b.dwg.
            PutFail = PutFail.Replace("\", "\\")

            ThisDrawing.SetVariable("MODEMACRO", "")

            ' Case 2 sets MODEMACRO through SetVariable after sending. The other cases set it with
            ' setvar inside the sent string, and case 5 also answers "No" after the path.
            Select Case AppMarkaCAD
                Case 2
                    Dim Komanda = $"(command ""EXPORTLAYOUT"" {Chr34}{PutFail}{Chr34})"
                    SendCommand(Komanda)
                    ThisDrawing.SetVariable("MODEMACRO", "StopExport")
                Case 5
                    Dim Komanda = $"(command {Chr34}EXPORTLAYOUT{Chr34}{vbCrChr13}{Chr34}{PutFail}{Chr34}{vbCrChr13}No{vbCrChr13})(setvar ""modemacro"" ""StopExport"")"
                    SendCommand(Komanda)
                Case Else
                    Dim Komanda = $"(command {Chr34}EXPORTLAYOUT{Chr34}{vbCrChr13}{Chr34}{PutFail}{Chr34}{vbCrChr13})(setvar ""modemacro"" ""StopExport"")"
                    SendCommand(Komanda)
            End Select
            Application.DoEvents()
            Application.DoEvents()
            Application.DoEvents()
            Application.DoEvents()
            ' The command is followed by a modal check form, and MODEMACRO is cleared only after
            ' that form closes.
            Dim ZagruzkaForm As New FormTempExportListovProverka()
            ZagruzkaForm.ShowDialog(FormExportListov)
            ZagruzkaForm.Dispose()
            ThisDrawing.SetVariable("MODEMACRO", "")
            ' Schet counts only exported rows, for the completion message shown when the export
            ' notification setting is on.
            Schet += 1
        Next
        SetVariableFILEDIA(1)
        FormExportListov.ZProgress.NewValue(0)
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieExport.Value = True Then
            Dim Soobsh = LangAllModul.Lang_ExportComplete & Environment.NewLine & Environment.NewLine & LangAllModul.Lang_Exportirovano & " " & Schet & " " & LangAllModul.Lang_FormataOv
            TopMostMessageBox.Show(Soobsh, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Module
