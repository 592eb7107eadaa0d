''' <summary>
''' Keeps the column indexes used by the PMP editing grids and the context-menu commands that copy,
''' paste, insert, delete and clear cells in them. Every command finds its grid the same way: the
''' clicked ToolStripMenuItem's Owner is cast to the ContextMenuStrip and that strip's SourceControl
''' to the DataGridView, so one handler works for whichever grid opened the menu. Each handler
''' begins with On Error Resume Next, so a failed cast or clipboard call makes it skip steps instead
''' of raising.
''' </summary>
Module EditFilePMPModul

    Public VersionPMP As Integer

    ''' <summary>
    ''' Column order of the paper-size grid Tablica as EditFilePMPV2 fills it: name, width, height,
    ''' media description name, then the raw size block and raw description block that are written
    ''' back on save.
    ''' </summary>
    Public ColFormatNamePMP As Integer = 0
    Public ColFormatWidthPMP As Integer = 1
    Public ColFormatHeightPMP As Integer = 2
    Public ColMediaDescriptionNamePMP As Integer = 3
    Public ColBlockSizePMP As Integer = 4
    Public ColBlockDescriptionPMP As Integer = 5

    ''' <summary>
    ''' Column order of TableDescription: the description's name and its whole raw block text.
    ''' </summary>
    Public ColDescriptionNamePMP As Integer = 0
    Public ColDescriptionItemPMP As Integer = 1


    ''' <summary>
    ''' A seven-column layout in which column 3 holds the pole instead of the media description
    ''' name, and a name description column is added at 6.
    ''' </summary>
    Public ColAddPMPName As Integer = 0
    Public ColAddPMPWidth As Integer = 1
    Public ColAddPMPHeight As Integer = 2
    Public ColAddPMPPole As Integer = 3
    Public ColAddPMPBlockSize As Integer = 4
    Public ColAddPMPBlockDescription As Integer = 5
    Public ColAddPMPNameDescription As Integer = 6



    ''' <summary>
    ''' Context-menu commands of the paper-size grids of both PMP windows: each works on the grid
    ''' the menu was opened on.
    ''' </summary>
    Public Sub SubContMenuCopy(sender As Object)
        On Error Resume Next
        ' Get the ContextMenuStrip control that owns the displayed ToolStripMenuItem
        ' converting from ToolStripItem.Owner to ToolStripMenuItem.
        Dim owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(owner.Owner, ContextMenuStrip)
        Dim sourceGrid As DataGridView = CType(menu.SourceControl, DataGridView)
        ' Copying without headers leaves only tab-separated cells and CRLF rows, the form
        ' SubContMenuPaste reads back.
        sourceGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText

        ' Add the selection to the clipboard.
        If sourceGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' Passing True keeps the data on the clipboard after the program exits.
            Clipboard.SetDataObject(sourceGrid.GetClipboardContent(), True)
        End If
    End Sub

    Public Sub SubContMenuCopyAll(sender As Object)
        On Error Resume Next
        ' Get the ContextMenuStrip control that owns the displayed ToolStripMenuItem
        ' converting from ToolStripItem.Owner to ToolStripMenuItem.
        Dim owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(owner.Owner, ContextMenuStrip)
        Dim sourceGrid As DataGridView = CType(menu.SourceControl, DataGridView)
        ' Selecting all cells first makes the count check below pass for any grid that has cells.
        sourceGrid.SelectAll()
        sourceGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText

        ' Add the selection to the clipboard.
        If sourceGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(sourceGrid.GetClipboardContent(), True)
        End If
    End Sub

    Public Sub SubContMenuPaste(sender As Object)
        On Error Resume Next
        Dim Owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(Owner.Owner, ContextMenuStrip)
        Dim sourceGrid As DataGridView = CType(menu.SourceControl, DataGridView)

        '=== Вставляем значние в таблицу ===========================================
        If sourceGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If Clipboard.ContainsText Then
                Dim CopyText As String = Clipboard.GetText
                ' Line breaks are trimmed at the end, so a trailing newline does not become an
                ' extra empty row.
                CopyText = CopyText.TrimEnd(Environment.NewLine.ToCharArray)
                CopyText = CopyText.TrimEnd(vbCrLfChr.ToCharArray)

                Dim ColumnStart As Integer = sourceGrid.CurrentCell.ColumnIndex
                Dim RowsStart As Integer = sourceGrid.CurrentCell.RowIndex
                ' Only columns 0 to 2 receive values. With the current cell in column 1, the row
                ' "A<tab>B<tab>C" puts A in column 1 and B in column 2, and C is dropped; a paste
                ' started in column 3 or later writes nothing.
                Dim ColumnMax As Integer = 3
                ' No rows are added: once the grid's last row is filled, the remaining clipboard
                ' lines are ignored.
                Dim RowsMax As Integer = sourceGrid.Rows.Count

                ' Rows are split only on CRLF, so text with bare LF breaks lands in one row.
                Dim rows = CopyText.Split(New String() {vbCrLf}, StringSplitOptions.None)
                For Each r In rows
                    Dim Col = ColumnStart
                    Dim Columns = r.Split(New String() {vbTab}, StringSplitOptions.None)
                    For Each c As String In Columns
                        If Col >= ColumnMax Then Exit For
                        sourceGrid.Item(Col, RowsStart).Value = c
                        Col = Col + 1
                    Next
                    RowsStart = RowsStart + 1
                    If RowsStart >= RowsMax Then Exit For
                Next
            Else
                TopMostMessageBox.Show(LangAllModul.Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Public Sub SubContMenuAddRowsVerh(sender As Object)
        On Error Resume Next
        Dim Owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(Owner.Owner, ContextMenuStrip)
        Dim Table As DataGridView = CType(menu.SourceControl, DataGridView)

        ' An empty grid has no CurrentRow, so the new row goes to index 0; otherwise it takes the
        ' current row's index and pushes that row down.
        Dim NomerRow As Integer = If(Table.RowCount = 0, 0, Table.CurrentRow.Index)
        Table.Rows.Insert(NomerRow, 1)
    End Sub

    Public Sub SubContMenuAddRowNiz(sender As Object)
        On Error Resume Next
        Dim Owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(Owner.Owner, ContextMenuStrip)
        Dim Table As DataGridView = CType(menu.SourceControl, DataGridView)

        ' -1 turns into insert index 0 on an empty grid; otherwise the new row goes just below the
        ' current one.
        Dim NomerRow As Integer = If(Table.RowCount = 0, -1, Table.CurrentRow.Index)
        Table.Rows.Insert(NomerRow + 1, 1)
    End Sub

    Public Sub SubContMenuDeleteRow(sender As Object)
        On Error Resume Next
        Dim Owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(Owner.Owner, ContextMenuStrip)
        Dim Table As DataGridView = CType(menu.SourceControl, DataGridView)

        Grid.SubDeleteRows(Table, True)
    End Sub

    Public Sub SubContMenuClear(sender As Object)
        On Error Resume Next
        Dim Owner As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ContextMenuStrip = CType(Owner.Owner, ContextMenuStrip)
        Dim Table As DataGridView = CType(menu.SourceControl, DataGridView)

        Grid.ClearSelectedCells(Table)
    End Sub

End Module
