Imports jalrorio.torvolio

Public Class FormTempVsegoA4

    Public Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows.
        On Error Resume Next

        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        FormTempVsegoA4Lang.ApplyLanguage(Me, ActivLang)

        Dim TableGrid As New TableGridClass(Tablica, True, 20, 4, True, True)

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        Call FormControl.SetDoubleBuffering(Me)

        Call FormControl.FormLocationCentr(Me.Owner, Me)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub

        FormTempVsegoA4Lang.ApplyLanguage(Me, ActivLang)

        ' The count is rebuilt from the print table on every showing.
        FormVsegoA4Modul.SubStartVsegoA4(Me)

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        ' The main window disables itself before ShowDialog, so it is re-enabled here.
        If Not (Me.Owner Is Nothing) Then

            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()

        End If

    End Sub

    Private Sub Button_ExportExcel_Click(sender As Object, e As EventArgs) Handles Button_ExportExcel.Click
        On Error Resume Next
        FormVsegoA4ExportExcelModul.ExportExcel(Me)
    End Sub

    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        MyDataGrid.SelectAll()
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If Clipboard.ContainsText() Then
                Dim InputStr As String = Clipboard.GetText()
                InputStr = InputStr.TrimEnd(Environment.NewLine.ToCharArray)
                InputStr = InputStr.TrimEnd(vbCrLfChr.ToCharArray)
                ' Paste starts at the current cell. Columns past the last are dropped and a row
                ' past the last ends the paste.
                Dim NCol As Integer = MyDataGrid.CurrentCell.ColumnIndex
                Dim NRow As Integer = MyDataGrid.CurrentCell.RowIndex
                Dim ColCount As Integer = MyDataGrid.Columns.Count
                Dim RowCount As Integer = MyDataGrid.Rows.Count
                For Each strRow As String In InputStr.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    Dim c As Integer = NCol
                    For Each strCell As String In strRow.Split(New Char() {ControlChars.Tab}, StringSplitOptions.None)
                        If c >= ColCount Then Exit For
                        MyDataGrid(c, NRow).Value = strCell
                        c += 1
                    Next
                    NRow += 1
                    If NRow >= RowCount Then Exit Sub
                Next
            Else
                TopMostMessageBox.Show(Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        Grid.SubDeleteRows(MyDataGrid, True)
        Grid.NumerovatHeaderRow(MyDataGrid)
    End Sub

    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        Grid.ClearSelectedCells(MyDataGrid)
    End Sub

End Class ' FormTempVsegoA4
