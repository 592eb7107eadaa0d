' Editing support for the print-table grid Print1Tablica: a context menu that copies, pastes,
' clears, deletes, numbers and fills cells; mouse drag to reorder rows or drop files; combo
' editors that write into the current row; and buttons and check boxes that pass work to shared
' helpers. Row dragging spreads state over three handlers in a fixed order: MouseDown records
' fromIndex, dragRect and PerenosimStroku, MouseMove reads them to start DoDragDrop, and DragDrop
' reads fromIndex and resets PerenosimStroku. Most handlers start with On Error Resume Next, and
' many return early until UserFormInitialize is set.
Imports System.ComponentModel
Imports jalrorio.torvolio

Partial Public Class FormTempPrint
    Inherits System.Windows.Forms.Form

#Region " Code Menu Copy Paste Tablica "


    ''' <summary>
    ''' Runs before the context menu appears. It cancels the menu when the pointer is not over a
    ''' cell, then chooses the visible items from the column of the grid's current cell, which is
    ''' not read from the hit test.
    ''' </summary>
    Private Sub Menu_CopyPast_Opening(sender As Object, e As CancelEventArgs) Handles Menu_CopyPast.Opening

        ' With this, a statement that throws is skipped and the handler goes on, so no error
        ' leaves the handler. An empty grid sets Cancel but does not return here.
        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then
            e.Cancel = True
        End If

        ' MousePosition is in screen coordinates, so it is converted to grid client coordinates
        ' first, because HitTest expects those.
        Dim p As Point = Print1Tablica.PointToClient(MousePosition)
        Dim hti As DataGridView.HitTestInfo = Print1Tablica.HitTest(p.X, p.Y)
        If hti.Type <> DataGridViewHitTestType.Cell Then
            e.Cancel = True
        Else

            ' All items are hidden first, and each Case turns a subset back on, so any item a Case
            ' does not name stays hidden. For example, a current cell in StolbecZadanie shows
            ' Copy, Paste, ZRazdelit and AllByActive, while CopyAll, DeleteRow and Clear stay
            ' hidden.
            ContMenu_Copy.Visible = False
            ContMenu_CopyAll.Visible = False
            ContMenu_Paste.Visible = False
            ContMenu_DeleteRow.Visible = False
            ContMenu_Clear.Visible = False
            ContMenu_ZRazdelit.Visible = False
            ContMenu_AllByActive.Visible = False

            Select Case Print1Tablica.CurrentCell.ColumnIndex
                Case StolbecPechatIliNet, StolbecPrinter, StolbecStilPechati, StolbecPechatNaListe, StolbecKolichestvo, StolbecNomerLista, StolbecNaimenovanie, StolbecShifr, StolbecNomerStranici, StolbecVsegoListov, StolbecRevizia, StolbecIzm
                    ContMenu_Copy.Visible = True
                    ContMenu_CopyAll.Visible = True
                    ContMenu_Paste.Visible = True
                    ContMenu_DeleteRow.Visible = True
                    ContMenu_Clear.Visible = True
                    ContMenu_AllByActive.Visible = True

                Case StolbecZadanie
                    ContMenu_Copy.Visible = True
                    ContMenu_Paste.Visible = True
                    ContMenu_ZRazdelit.Visible = True
                    ContMenu_AllByActive.Visible = True

                ' Columns not listed above get no Paste, Clear or AllByActive item, so this menu
                ' cannot overwrite them.
                Case Else
                    ContMenu_Copy.Visible = True
                    ContMenu_CopyAll.Visible = True
                    ContMenu_DeleteRow.Visible = True

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Copies only the selected cells as tab-separated text, one line per row that has a selection.
    ''' Rows that have a different number of selected cells give lines with different numbers of
    ''' fields. For example, selected cells (row 3, col 1) "A" and (row 3, col 4) "B\r\nC" give A, a
    ''' tab, then "B\nC" in quotes, ending with CRLF.
    ''' </summary>
    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        ' The grid comes from the menu's SourceControl rather than from Print1Tablica, so the
        ' handler works on whichever grid opened the menu. A failed cast is skipped by On Error.
        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        If dgv.GetCellCount(DataGridViewElementStates.Selected) > 0 Then

            Dim sc As DataGridViewSelectedCellCollection = dgv.SelectedCells

            ' SelectedCells is not in row and column order, so cells are grouped by row index
            ' here, and then rows and cells are each sorted in ascending order.
            Dim rowGroups As New Dictionary(Of Integer, List(Of DataGridViewCell))
            For Each cll As DataGridViewCell In sc
                If Not rowGroups.ContainsKey(cll.RowIndex) Then
                    rowGroups.Add(cll.RowIndex, New List(Of DataGridViewCell)())
                End If
                rowGroups(cll.RowIndex).Add(cll)
            Next

            Dim rowIndices As List(Of Integer) = rowGroups.Keys.OrderBy(Function(x) x).ToList()

            Dim sb As New System.Text.StringBuilder()
            For r As Integer = 0 To rowIndices.Count - 1
                Dim rowIndex As Integer = rowIndices(r)
                Dim cellsInRow As List(Of DataGridViewCell) = rowGroups(rowIndex)
                Dim orderedCells As List(Of DataGridViewCell) = cellsInRow.OrderBy(Function(c) c.ColumnIndex).ToList()


                For c As Integer = 0 To orderedCells.Count - 1
                    Dim cell As DataGridViewCell = orderedCells(c)

                    ' Разделяем ячейки в строке табуляцией
                    If c > 0 Then sb.Append(vbTab)

                    ' A cell with Nothing adds no text, but the tab before it is still written, so
                    ' later fields keep their positions.
                    If cell.Value IsNot Nothing Then

                        ' Заменяем разрывы строк в ячейке на перевод строки
                        Dim cellValue As String = cell.Value.ToString()
                        ' Inner CRLF becomes LF, so CRLF only ever ends a row. Paste splits on
                        ' CRLF, so a multi-line value stays one line there, and the surrounding
                        ' quotes mark it.
                        cellValue = cellValue.Replace(vbCrLf, vbLf)

                        If cellValue.Contains(vbLf) Then
                            sb.Append($"""{cellValue}""")
                        Else
                            sb.Append(cellValue)
                        End If

                    End If
                Next

                ' Добавляем разрыв строки после последней ячейки строки
                sb.Append(vbCrLf)

            Next

            ' Clipboard.SetText throws on an empty string, hence the length check.
            If sb.Length > 0 Then
                Clipboard.SetText(sb.ToString, TextDataFormat.Text)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Copies every non-new row with every column, hidden columns included, in column index order.
    ''' It uses the same tab, CRLF and quoting rules as Copy, so Paste reads both in the same way.
    ''' </summary>
    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        Dim sb As New System.Text.StringBuilder()
        For r As Integer = 0 To dgv.Rows.Count - 1
            ' The grid's placeholder row for new entries is left out, so it never adds a trailing
            ' empty line.
            If dgv.Rows(r).IsNewRow Then Continue For

            For c As Integer = 0 To dgv.Columns.Count - 1

                ' Разделяем ячейки в строке табуляцией
                If c > 0 Then sb.Append(vbTab)

                Dim cell As DataGridViewCell = dgv.Rows(r).Cells(c)
                If cell.Value IsNot Nothing Then

                    ' Заменяем разрывы строк в ячейке на перевод строки
                    Dim cellValue As String = cell.Value.ToString()
                    cellValue = cellValue.Replace(vbCrLf, vbLf)

                    If cellValue.Contains(vbLf) Then
                        sb.Append($"""{cellValue}""")
                    Else
                        sb.Append(cellValue)
                    End If

                End If
            Next

            ' Добавляем разрыв строки после последней ячейки строки
            sb.Append(vbCrLf)

        Next

        If sb.Length > 0 Then
            Clipboard.SetText(sb.ToString, TextDataFormat.Text)
        End If

    End Sub
    ''' <summary>
    ''' Pastes clipboard lines into a single column, taking only the text before the first tab of
    ''' each line, one line per selected row from the top down.
    ''' </summary>
    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        If dgv.GetCellCount(DataGridViewElementStates.Selected) = 0 Then Exit Sub

        If Not Clipboard.ContainsText() Then
            TopMostMessageBox.Show(Lang_BuferPusto, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim clipboardText As String = Clipboard.GetText()

        If String.IsNullOrEmpty(clipboardText) Then
            Return
        End If


        ' Поиск выбранных ячеек одного столбца
        Dim selectedColumn As Integer = -1
        ' The scan is column by column, and the first column holding any selected cell wins. With
        ' selections in columns 2 and 4, only column 2 receives values.
        For c As Integer = 0 To dgv.Columns.Count - 1
            For r As Integer = 0 To dgv.Rows.Count - 1
                If dgv.Rows(r).Cells(c).Selected Then
                    selectedColumn = c
                    Exit For
                End If
            Next
            If selectedColumn >= 0 Then
                Exit For
            End If
        Next
        If selectedColumn < 0 Then Exit Sub


        ' Поиск выбранных ячеек одной строки
        Dim selectedRowIndices As New List(Of Integer)
        ' Collects the selected rows of that column in ascending order. Selected cells in other
        ' columns are ignored.
        For r As Integer = 0 To dgv.Rows.Count - 1
            If dgv.Rows(r).Cells(selectedColumn).Selected Then
                selectedRowIndices.Add(r)
            End If
        Next
        If selectedRowIndices.Count = 0 Then
            If dgv.CurrentCell IsNot Nothing Then
                selectedRowIndices.Add(dgv.CurrentCell.RowIndex)
            Else
                Exit Sub
            End If
        End If


        ' The trailing CRLF that Copy writes yields a final empty element, and the filter below
        ' drops it. It also drops blank lines, so a copied row with one empty cell disappears and
        ' the later values move up one row.
        Dim valuesToPaste As String() = clipboardText.Split(New String() {vbCrLf}, StringSplitOptions.None)

        ' Проверка скопированных данных
        Dim validValuesToPaste As New List(Of String)
        For Each value As String In valuesToPaste
            If Not String.IsNullOrEmpty(value) Then
                validValuesToPaste.Add(value)
            End If
        Next
        If validValuesToPaste.Count = 0 Then
            Exit Sub
        End If

        Dim tempValuesToPaste As New List(Of String)
        For Each value As String In validValuesToPaste

            ' Only the first tab-separated field is kept, and the surrounding quotes that Copy
            ' adds to multi-line values are removed. The inner LF stays in the value.
            Dim tabIndex As Integer = value.IndexOf(vbTab)
            Dim finalString As String
            If tabIndex >= 0 Then
                finalString = value.Substring(0, tabIndex)
            Else
                finalString = value
            End If
            If finalString.StartsWith("""") AndAlso finalString.EndsWith("""") Then
                finalString = finalString.Substring(1, finalString.Length - 2)
            End If

            tempValuesToPaste.Add(finalString)

        Next
        If tempValuesToPaste.Count = 0 Then
            Exit Sub
        End If


        ' Запись данных из буфера обмена в строку
        For r As Integer = 0 To selectedRowIndices.Count - 1

            Dim selectedRow As Integer = selectedRowIndices(r)

            Dim valueIndex As Integer
            ' When there are more rows than values, the last value repeats. Three values into five
            ' rows give v0, v1, v2, v2, v2. Extra values beyond the row count are ignored.
            If r < tempValuesToPaste.Count Then
                valueIndex = r
            Else
                valueIndex = tempValuesToPaste.Count - 1
            End If

            dgv(selectedColumn, selectedRow).Value = tempValuesToPaste(valueIndex)

        Next

    End Sub
    ''' <summary>
    ''' Hands the menu's grid to SubDeleteRows with True and then calls NumerovatHeaderRow. The
    ''' toolbar delete button renumbers through SubPereNumerovatStolbec instead.
    ''' </summary>
    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        SubDeleteRows(dgv, True)
        NumerovatHeaderRow(dgv)

    End Sub
    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        ClearSelectedCells(dgv)

    End Sub
    ''' <summary>
    ''' Appends ".n" to each selected cell of the current cell's column, where n is the 1-based
    ''' position of the cell in that selection and not a count per value. The values "A", "A", "B"
    ''' become "A.1", "A.2", "B.3", and an empty cell becomes ".1".
    ''' </summary>
    Private Sub ContMenu_ZRazdelit_Click(sender As Object, e As EventArgs) Handles ContMenu_ZRazdelit.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        If dgv.GetCellCount(DataGridViewElementStates.Selected) > 0 Then

            ' The column is taken from CurrentCell, not from a scan of the selection as Paste
            ' does, so a selection that does not include the current column changes nothing.
            Dim selectedColumn As Integer = dgv.CurrentCell.ColumnIndex

            Dim selectedRowIndices As New List(Of Integer)
            For r As Integer = 0 To dgv.Rows.Count - 1
                If dgv.Rows(r).Cells(selectedColumn).Selected Then
                    selectedRowIndices.Add(r)
                End If
            Next

            If selectedRowIndices.Count > 0 Then

                For r As Integer = 0 To selectedRowIndices.Count - 1

                    Dim selectedRow As Integer = selectedRowIndices(r)

                    Dim originalValue As Object = dgv(selectedColumn, selectedRow).Value
                    Dim cellValue As String = If(originalValue Is Nothing, "", originalValue.ToString())

                    dgv(selectedColumn, selectedRow).Value = $"{cellValue}.{(r + 1).ToString()}"

                Next

            End If

        End If

    End Sub
    ''' <summary>
    ''' Writes the current cell's value object into the same column of every row, selected or not,
    ''' skipping only the new-entry row. The value is assigned as is, with no conversion to text.
    ''' </summary>
    Private Sub ContMenu_AllByActive_Click(sender As Object, e As EventArgs) Handles ContMenu_AllByActive.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        Dim mi As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim cms As ContextMenuStrip = DirectCast(mi.Owner, ContextMenuStrip)
        Dim dgv As DataGridView = DirectCast(cms.SourceControl, DataGridView)

        If dgv.CurrentCell Is Nothing Then Exit Sub

        Dim selectedColumn As Integer = dgv.CurrentCell.ColumnIndex
        Dim selectedRowValue As Object = dgv.CurrentCell.Value

        For r = 0 To dgv.Rows.Count - 1
            If dgv.Rows(r).IsNewRow Then Continue For
            dgv(selectedColumn, r).Value = selectedRowValue
        Next

    End Sub

#End Region

#Region " Proetschivanie Poverischta Dobavlenie Udalenie  Peremeschenie Stroki "

    ''' <summary>
    ''' Handles two kinds of drop. For files, a temporary FormTempAutoPrint is given to
    ''' SubTablDobavitFileDrop with "OknoPrint" and then closed and disposed. After that the
    ''' row-move path always runs; file data carries no DataGridViewRow, so no move happens, but the
    ''' flag reset and renumbering still do.
    ''' </summary>
    Private Sub Print1Tablica_DragDrop(sender As Object, e As DragEventArgs) Handles Print1Tablica.DragDrop

        On Error Resume Next
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            ' получаем список файлов переданных в качестве аргумента для открытия
            Dim fileTabl() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())

            Dim FormTempObjekt As New FormTempAutoPrint
            SubTablDobavitFileDrop(FormTempObjekt, fileTabl, "OknoPrint")

            FormTempObjekt.Close()
            FormTempObjekt.Dispose()

        End If


        ' DragEventArgs X and Y are screen coordinates. Dropping outside any row gives RowIndex
        ' -1, which skips the move.
        Dim dragPoint As Point = Print1Tablica.PointToClient(New Point(e.X, e.Y))
        Dim hti As DataGridView.HitTestInfo = Print1Tablica.HitTest(dragPoint.X, dragPoint.Y)
        dragIndex = hti.RowIndex

        If dragIndex > -1 Then

            If e.Effect = DragDropEffects.Move AndAlso e.Data.GetDataPresent(GetType(DataGridViewRow)) Then
                Dim rowToMove As DataGridViewRow = DirectCast(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
                ' The row is removed before it is inserted, so the indices after fromIndex shift
                ' down by one first. Moving from 1 to 4 among six rows ends with the row at index
                ' 4, after the row that was at 4. The removed row no longer belongs to the grid,
                ' which lets Insert take it.
                Print1Tablica.Rows.RemoveAt(fromIndex)
                Print1Tablica.Rows.Insert(dragIndex, rowToMove)
                ' The current cell moves to the moved row, so the selection follows it.
                Print1Tablica.CurrentCell = Print1Tablica.Rows(dragIndex).Cells(StolbecNomerStroka)
            End If

        End If

        ' Clearing the flag stops a later MouseMove from starting another drag. The row-number
        ' column is renumbered because the row order may have changed.
        PerenosimStroku = False
        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub
    Private Sub Print1Tablica_DragOver(sender As Object, e As DragEventArgs) Handles Print1Tablica.DragOver

        On Error Resume Next
        ' Move is allowed for any dragged data, files included. DragDrop needs this, because it
        ' moves a row only when the effect is Move.
        e.Effect = DragDropEffects.Move

    End Sub
    ''' <summary>
    ''' Records where a possible row drag starts. dragRect is a rectangle of
    ''' SystemInformation.DragSize centred on the press point: with a 4x4 size, a press at (100,50)
    ''' gives the rectangle at (98,48) with size 4x4. A press outside any row gives Rectangle.Empty.
    ''' </summary>
    Private Sub Print1Tablica_MouseDown(sender As Object, e As MouseEventArgs) Handles Print1Tablica.MouseDown

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        fromIndex = Print1Tablica.HitTest(e.X, e.Y).RowIndex
        If fromIndex > -1 Then

            Dim dragSize As Size = SystemInformation.DragSize

            dragRect = New Rectangle(New Point(CInt(e.X - (dragSize.Width / 2)), CInt(e.Y - (dragSize.Height / 2))), dragSize)

        Else

            dragRect = Rectangle.Empty

        End If

        ' Dragging is armed only when the press falls within the first Columns(0).Width pixels
        ' from the grid's left edge, measured in grid client coordinates.
        If e.X < Print1Tablica.Columns(0).Width Then
            PerenosimStroku = True
        Else
            PerenosimStroku = False
        End If

    End Sub
    ''' <summary>
    ''' Starts the drag only while the left button is held, dragging is armed, and the pointer has
    ''' left dragRect, so small jitter during a click does not start a drag. The row object itself
    ''' is the drag data, and DragDrop reads it back by type.
    ''' </summary>
    Private Sub Print1Tablica_MouseMove(sender As Object, e As MouseEventArgs) Handles Print1Tablica.MouseMove

        On Error Resume Next
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then

            ' If the mouse moves outside the rectangle, start the drag.
            If PerenosimStroku Then
                If dragRect <> Rectangle.Empty AndAlso Not dragRect.Contains(e.X, e.Y) Then
                    Print1Tablica.DoDragDrop(Print1Tablica.Rows(fromIndex), DragDropEffects.Move)
                End If
            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs when a printer is picked in the combo shown over a cell. Changes made while the combo
    ''' is hidden, such as filling its list, return at the Visible check. After writing the printer,
    ''' it reloads the sheet formats for that printer and keeps the row's current format when the
    ''' new list holds it exactly; otherwise it sets the first item.
    ''' </summary>
    Private Sub Button_Name_Printer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_NamePrinter.SelectedIndexChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Combo_NamePrinter.Visible = False Then Exit Sub

        Print1Tablica.Item(StolbecPrinter, Print1Tablica.CurrentRow.Index).Value = Combo_NamePrinter.Text
        Combo_NamePrinter.Visible = False

        GetFileListFormatov(Combo_NamePrinter.Text)
        SubDobavitFormatiRazbivkiNaListi(Combo_FormatLista)

        ' FindStringExact returns -1 when no item matches, and only then is the cell reset to the
        ' first format. The GoTo skips that reset.
        Dim znachenieYacheiki As String = Print1Tablica.Item(StolbecPechatNaListe, Print1Tablica.CurrentRow.Index).Value
        Dim index As Integer = Combo_FormatLista.FindStringExact(znachenieYacheiki)

        If index >= 0 Then
            GoTo SubVixod
        End If

        Print1Tablica.Item(StolbecPechatNaListe, Print1Tablica.CurrentRow.Index).Value = Combo_FormatLista.Items.Item(0).ToString

SubVixod:

        Print1Tablica.Focus()

    End Sub
    Private Sub Button_Name_Printer_Leave(sender As Object, e As EventArgs) Handles Combo_NamePrinter.Leave

        Combo_NamePrinter.Visible = False

    End Sub

    ''' <summary>
    ''' Same pattern as the printer combo: the chosen text goes into StolbecPechatNaListe of the
    ''' current row, and the combo hides itself.
    ''' </summary>
    Private Sub Button_Format_Lista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_FormatLista.SelectedIndexChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Combo_FormatLista.Visible = False Then Exit Sub

        Print1Tablica.Item(StolbecPechatNaListe, Print1Tablica.CurrentRow.Index).Value = Combo_FormatLista.Text
        Combo_FormatLista.Visible = False

    End Sub
    Private Sub Button_Format_Lista_Leave(sender As Object, e As EventArgs) Handles Combo_FormatLista.Leave

        On Error Resume Next
        Combo_FormatLista.Visible = False

    End Sub

    ''' <summary>
    ''' Writes the chosen style into StolbecStilPechati of the current row, only while the combo is
    ''' shown, and then hides it.
    ''' </summary>
    Private Sub Button_Stil_Peshati_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_StilPeshati.SelectedIndexChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Combo_StilPeshati.Visible = False Then Exit Sub

        Print1Tablica.Item(StolbecStilPechati, Print1Tablica.CurrentRow.Index).Value = Combo_StilPeshati.Text
        Combo_StilPeshati.Visible = False

    End Sub
    Private Sub Button_Stil_Peshati_Leave(sender As Object, e As EventArgs) Handles Combo_StilPeshati.Leave

        On Error Resume Next
        Combo_StilPeshati.Visible = False

    End Sub

    ''' <summary>
    ''' Writes the chosen value into StolbecPerevorotLista of the current row. The Visible check
    ''' ignores changes made while the combo is hidden.
    ''' </summary>
    Private Sub Combo_PerevorotLista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_PerevorotLista.SelectedIndexChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Combo_PerevorotLista.Visible = False Then Exit Sub

        Print1Tablica.Item(StolbecPerevorotLista, Print1Tablica.CurrentRow.Index).Value = Combo_PerevorotLista.Text
        Combo_PerevorotLista.Visible = False

    End Sub
    Private Sub Combo_PerevorotLista_Leave(sender As Object, e As EventArgs) Handles Combo_PerevorotLista.Leave

        On Error Resume Next
        Combo_PerevorotLista.Visible = False

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the Check_PredupreditUdalitStroka setting is on. The
    ''' row-number column is renumbered whether or not the user confirmed.
    ''' </summary>
    Private Sub Button_UdalitStroku_Click(sender As Object, e As EventArgs) Handles Button_UdalitStroku.Click

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        If ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value Then
            If TopMostMessageBox.Show(Lang_DeleteRowsTabl, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                SubDeleteRows(Print1Tablica, True)
            End If
        Else
            SubDeleteRows(Print1Tablica, True)
        End If

        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub
    ''' <summary>
    ''' Each move button passes the grid to its helper and then renumbers StolbecNomerStroka, so the
    ''' row numbers match the new order.
    ''' </summary>
    Private Sub Button_PeremestitStrokuVniz_Click(sender As Object, e As EventArgs) Handles Button_MoveDown.Click

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        SubDownRows(Print1Tablica)
        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub
    Private Sub Button_PeremestitStrokuVverh_Click(sender As Object, e As EventArgs) Handles Button_MoveUP.Click

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        SubUpRows(Print1Tablica)
        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub
    Private Sub Button_PeremestitStrokuNaPervii_Click(sender As Object, e As EventArgs) Handles Button_MoveFullUp.Click

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        SubFullUpRows(Print1Tablica)
        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub
    Private Sub Button_PeremestitStrokuVkonec_Click(sender As Object, e As EventArgs) Handles Button_MoveFullDown.Click

        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        SubFullDownRows(Print1Tablica)
        SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)

    End Sub

    ''' <summary>
    ''' Passes the current row index to SubPokazatVibranuyRamku and then to SubVidelitStroku.
    ''' </summary>
    Private Sub Button_PokazatRamku_Click(sender As Object, e As EventArgs) Handles Button_PokazatRamku.Click

        On Error Resume Next
        If Print1Tablica.RowCount = 0 Then Exit Sub

        SubPokazatVibranuyRamku(Print1Tablica.CurrentRow.Index)

        SubVidelitStroku(Print1Tablica, Print1Tablica.CurrentRow.Index)

    End Sub

    ''' <summary>
    ''' Checking Zadanie enables PublishByZadanie, clears and disables PublishByFile, and shows the
    ''' StolbecZadanie column. Unchecking hides the column and re-enables PublishByFile, but leaves
    ''' PublishByZadanie's checked state as it is while disabling it.
    ''' </summary>
    Private Sub Check_Zadanie_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Zadanie.CheckedChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        Check_PublishByZadanie.Enabled = Check_Zadanie.Checked
        If Check_Zadanie.Checked Then
            Check_PublishByFile.Checked = False
            Check_PublishByFile.Enabled = False
        Else
            Check_PublishByFile.Enabled = True
        End If

        If Check_Zadanie.Checked Then
            Print1Tablica.Columns(StolbecZadanie).Visible = True
        Else
            Print1Tablica.Columns(StolbecZadanie).Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Click runs only for user clicks, after the checked state has already changed, so the sort
    ''' sees the new setting. Row 0 is then passed to SubVidelitStroku.
    ''' </summary>
    Private Sub Check_Zadanie_Click(sender As Object, e As EventArgs) Handles Check_Zadanie.Click

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        SortirovkaPrintTablica()
        SubVidelitStroku(Print1Tablica, 0)

    End Sub

    ''' <summary>
    ''' PublishByFile, PublishByZadanie and PublishByLine exclude each other: checking one unchecks
    ''' the other two. Unchecking does nothing, so all three can be off. The handlers these changes
    ''' raise do nothing when unchecked, so nothing cascades.
    ''' </summary>
    Private Sub Check_PublishByFile_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PublishByFile.CheckedChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Check_PublishByFile.Checked Then
            Check_PublishByZadanie.Checked = False
            Check_PublishByLine.Checked = False
        End If

    End Sub
    Private Sub Check_PublishByFile_Click(sender As Object, e As EventArgs) Handles Check_PublishByFile.Click

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        SortirovkaPrintTablica()

    End Sub
    Private Sub Check_PublishByZadanie_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PublishByZadanie.CheckedChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Check_PublishByZadanie.Checked Then
            Check_PublishByFile.Checked = False
            Check_PublishByLine.Checked = False
        End If

    End Sub
    Private Sub Check_PublishByLine_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PublishByLine.CheckedChanged

        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Check_PublishByLine.Checked Then
            Check_PublishByZadanie.Checked = False
            Check_PublishByFile.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' SubSelectWindow runs without the ZapuskProgrammi check that the two buttons below make.
    ''' </summary>
    Private Sub Button_VibratNaitiFormati_Click(sender As Object, e As EventArgs) Handles Button_VibratNaitiFormati.Click

        On Error Resume Next
        SubSelectWindow()

    End Sub
    Private Sub Button_NaitiFormatiVnutriPolyline_Click(sender As Object, e As EventArgs) Handles Button_NaitiFormatiVnutriPolyline.Click

        On Error Resume Next
        If Not ZapuskProgrammi Then Exit Sub

        SubSelectPolyline()

    End Sub
    Private Sub Button_NaitiFormati_Click(sender As Object, e As EventArgs) Handles Button_NaitiFormati.Click

        On Error Resume Next
        If Not ZapuskProgrammi Then Exit Sub

        SubSelectAll()

    End Sub

    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click

        On Error Resume Next
        SubStartPrint()

    End Sub
    Private Sub Button_PublishPrinter_Click(sender As Object, e As EventArgs) Handles Button_PublishPrinter.Click

        On Error Resume Next
        SubPublishPrinter()

    End Sub
    Private Sub Button_PUBLISH_Click(sender As Object, e As EventArgs) Handles Button_PUBLISH.Click

        On Error Resume Next
        SubStartPUBLISH()

    End Sub

    ''' <summary>
    ''' Opens the dialog modally with this form as owner and disposes it once ShowDialog returns.
    ''' </summary>
    Private Sub Button_MiniNastrPublishPDF_Click(sender As Object, e As EventArgs) Handles Button_MiniNastrPublishPDF.Click

        On Error Resume Next
        Me.Enabled = False
        Me.Enabled = False
        Dim FormTempMiniNastrPublishPDFObj As New FormTempMiniNastrPublishPDF
        FormTempMiniNastrPublishPDFObj.ShowDialog(Me)
        FormTempMiniNastrPublishPDFObj.Dispose()

    End Sub

    ''' <summary>
    ''' Each key press in Text_PrintCopy is passed to AutoTolkoCifra with its event arguments.
    ''' </summary>
    Private Sub ProverkaAutoTolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_PrintCopy.KeyPress

        On Error Resume Next
        AutoTolkoCifra(e)

    End Sub

End Class
