' Builds the export table on an export form from the drawing grid on FormPrint, taking only rows
' whose tab is "Model". The first pass copies each drawing's name, coordinates and source path and
' picks its save folder from the form's radio buttons, while recording which grid row each new
' table row came from. The second pass uses that mapping to build a numbered file name per row,
' appends ".dwg" and joins it to the folder to form the full save path. Last, it checks the path
' lengths and calls Grid.SubVidelitStroku on row 0.
Imports jalrorio.torvolio

Module FormExportFormatovModul

    ''' <summary>
    ''' Column indices into FormExportFormatov.Tablica; every cell write and read below goes through
    ''' these, so they must match the grid's column order.
    ''' </summary>
    Public ExportFormatColumnNameFileSave As Integer = 0
    Public ExportFormatColumnPolniiPutFileSave As Integer = 1
    Public ExportFormatColumnNameDrawing As Integer = 2
    Public ExportFormatColumnFolderSave As Integer = 3

    Public ExportFormatColumnMinX As Integer = 4
    Public ExportFormatColumnMinY As Integer = 5
    Public ExportFormatColumnMaxX As Integer = 6
    Public ExportFormatColumnMaxY As Integer = 7

    Public ExportFormatColumnDrawingFullPut As Integer = 8


    ''' <summary>
    ''' Rebuilds the table from scratch on each call, because the Clear below discards any earlier
    ''' rows and file names.
    ''' </summary>
    Public Sub ZapolnitTablicuExportFormatov(ByRef FormExportFormatov As FormTempExportFormatov)

        ' Any statement that raises an error is skipped and the next one runs, so one bad cell
        ' leaves that value unset instead of stopping the fill.
        On Error Resume Next

        Dim StrokaCount As Integer = 0
        ' Holds, for each export row in order, the index of its source row in gridPrint; without
        ' it the second pass could not find the right source row once non-Model rows are skipped.
        Dim StrokiPrint As New List(Of Integer)


        Dim gridPrint = FormPrint.Print1Tablica ' Ссылка на внешний DataGridView

        ' Очищаем таблицу формата
        FormExportFormatov.Tablica.Rows.Clear()

        For i = 0 To gridPrint.RowCount - 1

            ' Пропускам не Model вкладки
            If gridPrint(StolbecNameVkladka, i).Value <> "Model" Then Continue For

            ' The default folder is the drawing's own folder from the source grid.
            Dim FolderSave As String = gridPrint(StolbecDrawingFolder, i).Value

            ' An explicit folder replaces the default; a subfolder is then joined to whichever
            ' folder is current, e.g. "C:\Out" with "DWG" gives "C:\Out\DWG".
            If FormExportFormatov.Radio_SaveFileToFolder.Checked = True Then
                FolderSave = FormExportFormatov.Text_PutSaveKuda.Text
            End If
            If FormExportFormatov.Radio_SaveFileToSubFolder.Checked = True Then
                FolderSave = IO.Path.Combine(FolderSave, FormExportFormatov.Text_NamePapkaSave.Text)
            End If

            ' StrokaCount is the index of the row just added, since the table was emptied above
            ' and rows are appended in order.
            FormExportFormatov.Tablica.Rows.Add("")
            StrokiPrint.Add(i)

            FormExportFormatov.Tablica(ExportFormatColumnNameDrawing, StrokaCount).Value = gridPrint(StolbecDrawingName, i).Value
            FormExportFormatov.Tablica(ExportFormatColumnFolderSave, StrokaCount).Value = FolderSave
            FormExportFormatov.Tablica(ExportFormatColumnMinX, StrokaCount).Value = gridPrint(StolbecTochnoMinUgolTochkaX, i).Value
            FormExportFormatov.Tablica(ExportFormatColumnMinY, StrokaCount).Value = gridPrint(StolbecTochnoMinUgolTochkaY, i).Value
            FormExportFormatov.Tablica(ExportFormatColumnMaxX, StrokaCount).Value = gridPrint(StolbecTochnoMaxUgolTochkaX, i).Value
            FormExportFormatov.Tablica(ExportFormatColumnMaxY, StrokaCount).Value = gridPrint(StolbecTochnoMaxUgolTochkaY, i).Value
            FormExportFormatov.Tablica(ExportFormatColumnDrawingFullPut, StrokaCount).Value = gridPrint(StolbecDrawingFullPut, i).Value

            StrokaCount += 1
        Next

        ' Считываем строку
        Dim StrokaNameFile As String = FormExportFormatov.Text_StrokaNameFile.Text

        'Проверяем строки
        If String.IsNullOrEmpty(StrokaNameFile) Then StrokaNameFile = ""

        Dim SimvolesLine As String = FormExportFormatov.Text_Razdelitel.Text

        If String.IsNullOrEmpty(SimvolesLine) Then SimvolesLine = ""

        'Конвертация в Integer
        Dim M%

        'Конвертация в Integer
        M = 1
        ' M is the running number for file names; if this assignment raises an error it is skipped
        ' and M keeps the 1 set above.
        M = API.CDbl_Text(FormExportFormatov.Control_NomerName.Text_StartNomer.Text)


        ' Table row i pairs with source row StrokiPrint(i); e.g. if source rows 0 and 2 were
        ' Model, table rows 0 and 1 use 0 and 2.
        For i = 0 To FormExportFormatov.Tablica.Rows.Count - 1

            Dim NomerOK As Boolean = True

            'Создаем имя
            Dim StrokaSost As String = FormExportFormatov.Control_NomerName.GetName(FormPrint.Print1Tablica, StrokaNameFile, StrokiPrint(i), M, SimvolesLine, NomerOK, "", "")

            StrokaSost = API.CpecSimvolZamenaWindows(StrokaSost)

            ' The duplicate check runs on the name before ".dwg" is appended, with the extension
            ' passed separately, and its result replaces the name.
            StrokaSost = Grid.ProverkaCopyItem(FormExportFormatov.Tablica, i, ExportFormatColumnNameFileSave, StrokaSost, ".dwg")

            'Добавляем .dwg
            StrokaSost &= ".dwg"

            FormExportFormatov.Tablica(ExportFormatColumnNameFileSave, i).Value = StrokaSost

            'Прибавляем номер
            M = M + 1

            Dim FolderSave As String = FormExportFormatov.Tablica(ExportFormatColumnFolderSave, i).Value


            Dim FullPutNameDrawing As String = IO.Path.Combine(FolderSave, StrokaSost)

            'Добавляем полный путь к формату
            FormExportFormatov.Tablica(ExportFormatColumnPolniiPutFileSave, i).Value = FullPutNameDrawing

        Next

        ' Paths are checked in row order, and the loop stops at the first one for which
        ' FileDlinaProverka255 returns False, so later rows are not checked.
        For f_ As Integer = 0 To FormExportFormatov.Tablica.Rows.Count - 1
            Dim FullPutNameDrawing As String = FormExportFormatov.Tablica(ExportFormatColumnPolniiPutFileSave, f_).Value
            If FileDlinaProverka255(FullPutNameDrawing) = False Then Exit For
        Next

        Call Grid.SubVidelitStroku(FormExportFormatov.Tablica, 0)

        ' Clears only this local reference; FormPrint.Print1Tablica itself is untouched.
        gridPrint = Nothing

    End Sub

End Module
