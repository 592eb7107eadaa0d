' Builds the export grid from open drawings and then exports each row as its own .dwg file through
' the CAD command line. ZapolnitTablicuExportListovAll adds one row per paper layout of either
' every open document or only the active one. It then gives each row a file name and a full save
' path, checks the path lengths and selects the first row. StartExportListovAll must run after it,
' because it reads the full path that the fill wrote into the save-path column. For each row it
' activates the drawing and layout, sends EXPORTLAYOUT, and waits on a modal check form. The
' shared state is the ThisDrawing global, the Prervat stop flag and the FILEDIA variable, which is
' switched off for the run.
Imports jalrorio.torvolio.Grid
Imports jalrorio.torvolio.Unicode
Imports jalrorio.torvolio
Imports System.IO

Module FormExportListovPoAllModul
    'Вставка данных в таблицу
    Public Sub ZapolnitTablicuExportListovAll(ByRef FormExportListov As FormTempExportListov)
        '    On Error Resume Next
        Dim e = 0
        FormExportListov.Tablica.Rows.Clear()
        Dim Layout0 As Object
        Dim NameADoc, NameALayout, PutFailDoc, PutFailSave, NameDraw, NameFile, Razdelitel As String
        Dim StartNumer As Integer

        If FormExportListov.Check_VseFaili.Checked = True Then
            For Each Document In AppCAD.Documents
                ' ThisDrawing is set to each document in turn, and the name, path and layout reads
                ' below go through it.
                ThisDrawing = Document
                'Имя чертежа
                NameADoc = ThisDrawing.Name
                'Путь и имя чертежа
                PutFailDoc = DocGetFullPut()
                'Возможность выбора папки для сохранения
                PutFailSave = DocGetFolder()
                ' The save folder defaults to the folder from DocGetFolder. SaveFileToFolder
                ' replaces it with the typed path. SaveFileToSubFolder appends the typed name to
                ' that default instead, so each drawing gets its own subfolder, which is created
                ' if it is missing.
                If FormExportListov.Radio_SaveFileToFolder.Checked = True Then
                    PutFailSave = FormExportListov.Text_PutSaveKuda.Text
                End If
                If FormExportListov.Radio_SaveFileToSubFolder.Checked = True Then
                    ' For example, folder C:\Proj with the subfolder name Export gives
                    ' C:\Proj\Export.
                    PutFailSave = Path.Combine(PutFailSave, FormExportListov.Text_NamePapkaSave.Text)
                    If UnicodeNaitiPapku(PutFailSave) = False Then UnicodeSozdatFolder(PutFailSave)
                End If
                For Each Layout0 In ThisDrawing.Layouts
                    'Lname - название Lauout
                    NameALayout = Layout0.Name
                    ' TabOrder is read by looking the layout up again by name. It is stored as
                    ' text in the tab-number column and later serves as a sort key.
                    Dim con As Integer = ThisDrawing.Layouts.Item(NameALayout).TabOrder
                    ' The exact name "Model" is skipped, so only paper layouts become rows and e
                    ' advances only for them.
                    If NameALayout <> "Model" Then
                        FormExportListov.Tablica.Rows.Add("")
                        ' "Temp" is a placeholder in the save-name column until the naming loop
                        ' below overwrites it.
                        FormExportListov.Tablica.Item(ExpListColumnDrawingNameSave, e).Value = "Temp"
                        ' At this stage the save-path column holds only the folder. The naming
                        ' loop replaces it with the folder plus the file name.
                        FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, e).Value = PutFailSave
                        FormExportListov.Tablica.Item(ExpListColumnDrawingName, e).Value = NameADoc
                        FormExportListov.Tablica.Item(ExpListColumnNameVkladka, e).Value = NameALayout
                        FormExportListov.Tablica.Item(ExpListColumnTabNomer, e).Value = CStr(con)
                        FormExportListov.Tablica.Item(ExpListColumnDrawingFullPut, e).Value = PutFailDoc
                        'Суммируем строку
                        e += 1
                    End If
                Next
            Next
        Else
            ThisDrawing = AppCAD.ActiveDocument
            'Имя чертежа
            NameADoc = ThisDrawing.Name
            'Путь и имя чертежа
            PutFailDoc = DocGetFullPut()
            'Возможность выбора папки для сохранения
            PutFailSave = DocGetFolder()
            If FormExportListov.Radio_SaveFileToFolder.Checked = True Then
                PutFailSave = FormExportListov.Text_PutSaveKuda.Text
            End If
            If FormExportListov.Radio_SaveFileToSubFolder.Checked = True Then
                PutFailSave = Path.Combine(PutFailSave, FormExportListov.Text_NamePapkaSave.Text)
                If UnicodeNaitiPapku(PutFailSave) = False Then UnicodeSozdatFolder(PutFailSave)
            End If
            For Each Layout0 In ThisDrawing.Layouts
                'Lname - название Lauout
                NameALayout = Layout0.Name
                'Проверка вкладок
                Dim con As Integer = ThisDrawing.Layouts.Item(NameALayout).TabOrder
                If NameALayout <> "Model" Then
                    FormExportListov.Tablica.Rows.Add("")
                    FormExportListov.Tablica.Item(ExpListColumnDrawingNameSave, e).Value = "Temp"
                    FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, e).Value = PutFailSave
                    FormExportListov.Tablica.Item(ExpListColumnDrawingName, e).Value = NameADoc
                    FormExportListov.Tablica.Item(ExpListColumnNameVkladka, e).Value = NameALayout
                    FormExportListov.Tablica.Item(ExpListColumnTabNomer, e).Value = CStr(con)
                    FormExportListov.Tablica.Item(ExpListColumnDrawingFullPut, e).Value = PutFailDoc
                    'Суммируем строку
                    e += 1
                End If
            Next
        End If
        ' Rows are sorted by drawing name and tab number before naming, so the running StartNumer
        ' follows the sorted order rather than the document order.
        FormExportListov.Tablica.Sort(New GridRowComparer2AsString(1, ExpListColumnDrawingName, ExpListColumnTabNomer))

        '---------------------------------Проверяем вводы и вывод имён
        NameFile = FormExportListov.Text_StrokaNameFile.Text : If String.IsNullOrEmpty(NameFile) Then NameFile = ""
        Razdelitel = FormExportListov.Text_Razdelitel.Text : If String.IsNullOrEmpty(Razdelitel) Then Razdelitel = ""
        ' StartNumer is the number for the first named row and grows by one for each row named.
        StartNumer = CDbl_Text(FormExportListov.Control_NomerName.Text_StartNomer.Text)


        ' In this loop the export-grid row i is also the index passed to GetName together with
        ' FormPrint.Print1Tablica.
        For i = 0 To FormExportListov.Tablica.Rows.Count - 1
            '++Лист Модель
            If FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value = "Model" Then Continue For
            Dim NewName As String
            ' With the option on, the name comes from the GetName template and then has its
            ' special characters replaced. Without it, the name is the drawing name without
            ' extension, an underscore and the layout name, and that branch skips the
            ' special-character replacement.
            If FormExportListov.Check_ZamenaNameFaili.Checked Then
                NewName = FormExportListov.Control_NomerName.GetName(
                    FormPrint.Print1Tablica,
                    NameFile, i, StartNumer, Razdelitel, True, "", ""
                )
                'Замена спец символов
                NewName = CpecSimvolZamenaWindows(NewName)
                'Проверяем копию в таблице
                NewName = ProverkaCopyItem(FormExportListov.Tablica, i, ExpListColumnDrawingNameSave, NewName, ".dwg")
                'Добавляем расширение
                NewName = NewName & ".dwg"
            Else
                NameDraw = FormExportListov.Tablica.Item(ExpListColumnDrawingName, i).Value
                NameDraw = Path.GetFileNameWithoutExtension(NameDraw)
                ' For example, drawing Plan.dwg with layout A1 gives Plan_A1, which becomes
                ' Plan_A1.dwg after the check.
                NewName = $"{NameDraw}_" & FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value
                'Проверяем копию в таблице
                NewName = ProverkaCopyItem(FormExportListov.Tablica, i, ExpListColumnDrawingNameSave, NewName, ".dwg")
                'Добавляем расширение
                NewName = NewName & ".dwg"
            End If
            FormExportListov.Tablica.Item(ExpListColumnDrawingNameSave, i).Value = NewName
            PutFailSave = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            Dim PutFailFull As String = Path.Combine(PutFailSave, NewName)
            ' From here the save-path column holds the full file path, for example
            ' C:\Proj\Export\Plan_A1.dwg. The export loop passes this value to the CAD.
            FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value = PutFailFull
            ' With a start number of 1, three named rows receive 1, 2 and 3 in sorted order.
            StartNumer += 1
        Next
        '-------------------------------------Проверяем длину полного пути
        For i = 0 To FormExportListov.Tablica.Rows.Count - 1
            Dim PutFail As String = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            ' The check stops at the first row for which FileDlinaProverka255 returns False, so
            ' the rows after it are not checked.
            Dim Otvet = FileDlinaProverka255(PutFail)
            If Otvet = False Then
                Exit For
            End If
        Next
        SubVidelitStroku(FormExportListov.Tablica, 0)
    End Sub

    Public Sub StartExportListovAll(ByRef FormExportListov As FormTempExportListov)
        '        On Error Resume Next
        Prervat = False
        ' Kolichestvo is the last row index, not the row count. It serves both as the progress
        ' maximum and as the loop bound.
        Dim Kolichestvo As Integer = FormExportListov.Tablica.Rows.Count - 1
        Dim Schet As Integer = 0
        FormExportListov.ZProgress.Maximum = Kolichestvo
        ' FILEDIA 0 makes AutoCAD-style commands take file names at the command line instead of
        ' opening a dialog, so the path in the command string is used. It is set back to 1 after
        ' the loop, including when Prervat ends the loop early.
        SetVariableFILEDIA(0)
        ' The CAD window is activated first and then the program form, with DoEvents in between to
        ' let the window messages be processed.
        SubActivateCAD()
        Application.DoEvents()
        Application.DoEvents()
        SubActivationProgram(FormExportListov)
        Application.DoEvents()
        Application.DoEvents()
        For i = 0 To Kolichestvo
            Application.DoEvents()
            ' Prervat is cleared at the start and checked after DoEvents on each pass. A handler
            ' that sets it while messages are pumped stops the run before the next export.
            If Prervat = True Then
                PoiskZagruzkaModule.ZagruzkaFormShow = False
                Exit For
            End If
            ' The progress value is set before the Model skip, so skipped rows still advance the
            ' bar.
            FormExportListov.ZProgress.NewValue(i)
            If FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value = "Model" Then Continue For
            SubVidelitStroku(FormExportListov.Tablica, i)
            Dim NameDraw As String = FormExportListov.Tablica.Item(ExpListColumnDrawingName, i).Value
            Dim NameLayout As String = FormExportListov.Tablica.Item(ExpListColumnNameVkladka, i).Value
            Dim PutFail As String = FormExportListov.Tablica.Item(ExpListColumnPutFailaSave, i).Value
            Dim PutFailDoc As String = FormExportListov.Tablica.Item(ExpListColumnDrawingFullPut, i).Value
            'Активация вкладки
            DocActivate(PutFailDoc)
            LayoutActivateByName(NameLayout)
            'Подготовка
            PutFail = FileAddNomerEstFile(PutFail, ".dwg")
            ' Backslashes are doubled because the path goes into a LISP string literal, where a
            ' backslash escapes the next character. For example, C:\a\b.dwg becomes C:\\a\\b.dwg.
            PutFail = PutFail.Replace("\", "\\")

            ' MODEMACRO is cleared before the command and later set to "StopExport". In case 2
            ' this is done through SetVariable after sending. In the other cases it is done by a
            ' setvar inside the same LISP string, after the command.
            ThisDrawing.SetVariable("MODEMACRO", "")

            Select Case AppMarkaCAD
                Case 2
                    Dim Komanda = $"(command ""EXPORTLAYOUT"" {Chr34}{PutFail}{Chr34})"
                    SendCommand(Komanda)
                    ThisDrawing.SetVariable("MODEMACRO", "StopExport")
                Case 5
                    ' This variant answers "No" to an extra prompt after the path. The default
                    ' variant sends only the path.
                    Dim Komanda = $"(command {Chr34}EXPORTLAYOUT{Chr34}{vbCrChr13}{Chr34}{PutFail}{Chr34}{vbCrChr13}No{vbCrChr13})(setvar ""modemacro"" ""StopExport"")"
                    SendCommand(Komanda)
                Case Else
                    Dim Komanda = $"(command {Chr34}EXPORTLAYOUT{Chr34}{vbCrChr13}{Chr34}{PutFail}{Chr34}{vbCrChr13})(setvar ""modemacro"" ""StopExport"")"
                    SendCommand(Komanda)
            End Select
            Application.DoEvents()
            Application.DoEvents()
            ' The modal FormTempExportListovProverka is shown after each command. MODEMACRO is
            ' reset only after that form closes.
            Dim ZagruzkaForm As New FormTempExportListovProverka()
            ZagruzkaForm.ShowDialog(FormExportListov)
            ZagruzkaForm.Dispose()
            ThisDrawing.SetVariable("MODEMACRO", "")
            ' Schet counts only the rows that reached the export. It excludes Model rows and the
            ' rows after a stop, and the completion message reports it.
            Schet += 1
        Next
        SetVariableFILEDIA(1)
        FormExportListov.ZProgress.NewValue(0)
        ' The summary message is shown only when the export notification setting is on.
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieExport.Value = True Then
            Dim Soobsh = LangAllModul.Lang_ExportComplete & Environment.NewLine & Environment.NewLine & LangAllModul.Lang_Exportirovano & " " & Schet & " " & LangAllModul.Lang_FormataOv
            TopMostMessageBox.Show(Soobsh, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Module
