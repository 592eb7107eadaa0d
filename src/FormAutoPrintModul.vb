' Fills the auto-print grid with drawing files and prunes it. Files come from a multi-select open
' dialog, a folder scan (top level or recursive), or dropped files and folders. Each becomes a row
' with the file name in column 0 and the full path in column 1. Duplicate removal compares full
' paths. After a drop into the print window, the table can be passed to StartAutoPrintByTable and
' is then cleared. Every routine runs under On Error Resume Next, so a failing statement is
' skipped rather than stopping the routine.
Imports System.IO

Module FormAutoPrintModul
    ''' <summary>
    ''' Every Rows.Add call passes the name first and the path second, so these indices must keep
    ''' matching that order.
    ''' </summary>
    Public AutoPrintColumnNameFile As Integer = 0 'В окне FormAutoPrint есть две колонки грида 0 - Имя файла, 1 - PutFile (полный путь к dwg)
    Public AutoPrintColumnPutFile As Integer = 1

    ''' <summary>
    ''' Runs only when the ignore-duplicates box is checked. For rows with paths A, B, A, it removes
    ''' row 2 and keeps the first A, so the earliest row for each path survives.
    ''' </summary>
    Public Sub PoiskDublikatTableFormAutoPrint(ByRef FormAutoPrint As FormTempAutoPrint)

        On Error Resume Next
        Dim DublikatP = False 'Флаг для отображение сообщения об удалении дублирующего файла
        Dim StrPovtor As String = "" 'Строка для отображения сообщения об удалении дублирующего файла
        With FormAutoPrint
            If .Check_IgnorDublicatNameFile.Checked = True Then
                For StrNOMER1 = 0 To .Tablica.Rows.Count - 1
                    ' The inner loop walks backward from the last row. That way RemoveAt only
                    ' shifts rows the inner loop has already passed.
                    For StrNOMER2 = .Tablica.Rows.Count - 1 To StrNOMER1 + 1 Step -1
                        If .Tablica(AutoPrintColumnPutFile, StrNOMER1).Value = .Tablica(AutoPrintColumnPutFile, StrNOMER2).Value Then
                            ' The removed rows' names are collected so the message can list them.
                            StrPovtor &= .Tablica(AutoPrintColumnNameFile, StrNOMER2).Value & Environment.NewLine
                            FormAutoPrint.Tablica.Rows.RemoveAt(StrNOMER2)
                            DublikatP = True
                        End If
                    Next
                Next
                ' Selects the last remaining row.
                torvolio.Grid.SubVidelitStroku(FormAutoPrint.Tablica, .Tablica.Rows.Count - 1)
                If DublikatP = True Then
                    ' The list of removed names follows a blank line under the notice text.
                    torvolio.TopMostMessageBox.Show(Lang_IsklusitCopyFile & Environment.NewLine.ToString & Environment.NewLine.ToString & StrPovtor,
                                                        NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Exit Sub
            End If
        End With
    End Sub

    Public Sub SubTablDobavitFaili(ByRef FormAutoPrint As FormTempAutoPrint)

        On Error Resume Next
        ' The checkbox only widens the dialog filter. The chosen files are not deduplicated here.
        If FormAutoPrint.Check_GetDXFfile.Checked = True Then
            SubOtkritOknoDialogViborFail(FormAutoPrint.Tablica, "DWG DXF Files |*.dwg; *.dxf")
        Else
            SubOtkritOknoDialogViborFail(FormAutoPrint.Tablica, "DWG Files |*.dwg")
        End If

    End Sub

    Public Sub SubOtkritOknoDialogViborFail(Table As DataGridView, DialogFilter As String)

        On Error Resume Next

        Using dlg = New OpenFileDialog
            dlg.Filter = DialogFilter
            ' Each selected file becomes one appended row, in the order the dialog returns them.
            dlg.Multiselect = True
            If dlg.ShowDialog() = DialogResult.OK Then
                Dim selectedFiles = dlg.FileNames
                For Each selectedFile In selectedFiles
                    Dim name = Path.GetFileName(selectedFile)
                    Table.Rows.Add(name, selectedFile)
                Next
            End If
        End Using

    End Sub

    Public Sub SubPoluchitVseFailiVPapke(ByRef FormAutoPrint As FormTempAutoPrint)

        On Error Resume Next
        Dim VlozeniiPapki As Boolean = FormAutoPrint.Check_VlozeniiPapki.Checked
        If FormAutoPrint.Check_GetDXFfile.Checked = True Then 'Если галка стоит Вставить dxf файл то

            ' The "|" in this string is not a dialog separator. SubVpisatVseFailiVPapke splits on
            ' it and searches each pattern separately.
            SubVpisatVseFailiVPapke(FormAutoPrint, FormAutoPrint.Tablica, "*.dwg|*.dxf", VlozeniiPapki)
        Else
            SubVpisatVseFailiVPapke(FormAutoPrint, FormAutoPrint.Tablica, "*.dwg", VlozeniiPapki)
        End If

    End Sub

    Public Sub SubVpisatVseFailiVPapke(ByRef FormAutoPrint As FormTempAutoPrint, Table As DataGridView, Filter As String, VlozeniiPapki As Boolean)

        On Error Resume Next
        ' The dialog starts at C:\. An empty FileName means it was cancelled.
        Dim PathFolder = torvolio.FolderSelectDialog.ShowOne(FormAutoPrint.Handle, "C:\", "Select a folder").FileName

        If PathFolder = "" Then
            Exit Sub 'The user didn't select a folder, he cancelled the dialog
        Else
            ' The scan stops when this folder check returns False.
            If torvolio.Unicode.UnicodeNaitiPapku(PathFolder) = False Then
                Exit Sub
            End If

            Dim FileListTemp() As String
            Dim MultiFilter() As String
            MultiFilter = Filter.Split(New String() {"|"}, StringSplitOptions.None)

            For Each Filter2 In MultiFilter
                ' Resetting the array and Err before each pattern matters. If GetFiles fails, the
                ' list stays empty instead of re-adding the previous pattern's files, and
                ' Err.Number reflects only this pattern.
                FileListTemp = New String() {}
                Err.Clear()
                If VlozeniiPapki = True Then
                    FileListTemp = Directory.GetFiles(PathFolder, Filter2, SearchOption.AllDirectories)
                Else
                    FileListTemp = Directory.GetFiles(PathFolder, Filter2, SearchOption.TopDirectoryOnly)
                End If
                ' The error is shown, and the next pattern is still searched.
                If Err.Number <> 0 Then
                    torvolio.TopMostMessageBox.Show(Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Err.Clear()
                End If
                For FileIndex As Integer = 0 To FileListTemp.Length - 1
                    Dim name = IO.Path.GetFileName(FileListTemp(FileIndex))
                    Dim PutName = FileListTemp(FileIndex)
                    Table.Rows.Add(name, PutName)
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' Each dropped path is treated as a file or a folder; anything else is ignored. Dropped files
    ''' are accepted as .dwg or .dxf regardless of the DXF checkbox, and folders are always searched
    ''' for both patterns.
    ''' </summary>
    Public Sub SubTablDobavitFileDrop(ByRef FormAutoPrint As FormTempAutoPrint, File_names() As String, NameOkno As String)

        On Error Resume Next
        Dim Counting As Integer = 1
        For Each DropPath In File_names

            ' ==== Если введен путь файла
            If File.Exists(DropPath) Then
                ' Lowercasing lets ".DWG" and ".Dxf" match.
                Dim TextExtension As String = Path.GetExtension(DropPath).ToLowerInvariant()
                If TextExtension = ".dwg" Or TextExtension = ".dxf" Then
                    FormAutoPrint.Tablica.Rows.Add(Path.GetFileName(DropPath), DropPath)
                End If
                Counting += 1
                Continue For
            End If

            ' ==== Если введен путь папки
            If Directory.Exists(DropPath) Then
                Dim Podpapki = FormAutoPrint.Check_VlozeniiPapki.Checked
                Dim Filter As String = "*.dwg|*.dxf"
                Dim PathFolder = DropPath
                Dim FileListTemp() As String
                Dim MultiFilter() As String = Filter.Split(New String() {"|"}, StringSplitOptions.None)
                For Each Filter2 In MultiFilter
                    FileListTemp = New String() {}
                    Err.Clear()
                    If Podpapki = True Then
                        FileListTemp = Directory.GetFiles(PathFolder, Filter2, SearchOption.AllDirectories)
                    Else
                        FileListTemp = Directory.GetFiles(PathFolder, Filter2, SearchOption.TopDirectoryOnly)
                    End If
                    If Err.Number <> 0 Then
                        torvolio.TopMostMessageBox.Show(Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Err.Clear()
                    End If

                    For Each FoundFile In FileListTemp
                        ' GetFiles with a three-letter extension pattern can also return longer
                        ' extensions. Re-checking the extension keeps only exact .dwg and .dxf
                        ' files.
                        Dim TextExtension As String = Path.GetExtension(FoundFile).ToLowerInvariant()
                        If TextExtension = ".dwg" Or TextExtension = ".dxf" Then
                            FormAutoPrint.Tablica.Rows.Add(Path.GetFileName(FoundFile), FoundFile)
                        End If
                    Next
                Next
            End If
        Next
        ' Only drops into the window named "OknoPrint" trigger automatic processing.
        If NameOkno = "OknoPrint" Then
            TablDragDropActiv(FormAutoPrint)
        End If
    End Sub

    ''' <summary>
    ''' StartAutoPrintByTable is called with 1 when the print option is selected and with 3 when the
    ''' publish option is selected; both checks are made independently. Nothing starts while the
    ''' drag-drop setting is off.
    ''' </summary>
    Public Sub TablDragDropActiv(ByRef FormAutoPrint As FormTempAutoPrint)

        On Error Resume Next
        If ParamFormNastrObshii.Settings.Check_TablDragDropActiv.Value = True Then
            If ParamFormNastrObshii.Settings.Radio_TablDragDropOpenFindPrint.Value = True Then
                StartAutoPrintByTable(FormAutoPrint, 1)
            End If
            If ParamFormNastrObshii.Settings.Radio_TablDragDropOpenFindPublish.Value = True Then
                StartAutoPrintByTable(FormAutoPrint, 3)
            End If
        End If
        ' The table is emptied even when nothing was started, so rows dropped into the print
        ' window never stay in the grid.
        FormAutoPrint.Tablica.Rows.Clear()

    End Sub

End Module
