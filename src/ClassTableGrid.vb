' Adds behavior to a DataGridView. TableGridClass subscribes to the grid's events in its
' constructor, and TableGridPaintClass draws a continuation of the grid in the blank area below
' the last row. Header cell painting records each column's right edge into a shared list, and the
' Paint handler then draws dotted column lines and row lines from that list. Resizing, column
' width changes and finishing a scroll clear the list and invalidate the grid, so the next paint
' rebuilds it. Every handler does nothing while the grid is disabled.
Imports jalrorio.torvolio.API

Public Class TableGridClass
    Private TableGridPaint As TableGridPaintClass
    Private TableObj As DataGridView
    ''' <summary>
    ''' Holds the last scroll event type; while it is ThumbTrack the Paint handler skips the extra
    ''' grid lines until EndScroll repaints.
    ''' </summary>
    Private TableScrollType As ScrollEventType

    Public NumOtstupX As Integer = 20
    Public NumOtstupY As Integer = 2
    Private ZComboBoxEditOpen As Boolean = True
    Private ZTablicaMSGDataError As Boolean = False
    Private ZSortCompareLogicalW As Boolean = True

    Public Property MeComboBoxEditOpen() As Boolean
        Get
            Return ZComboBoxEditOpen
        End Get
        Set(value As Boolean)
            ZComboBoxEditOpen = value
        End Set
    End Property

    Public Property MeTablicaMSGDataError() As Boolean
        Get
            Return ZTablicaMSGDataError
        End Get
        Set(value As Boolean)
            ZTablicaMSGDataError = value
        End Set
    End Property

    Public Property MeSortCompareLogicalW() As Boolean
        Get
            Return ZSortCompareLogicalW
        End Get
        Set(value As Boolean)
            ZSortCompareLogicalW = value
        End Set
    End Property

    Public Sub New(ByVal Table As DataGridView, ByVal NumRowHeader As Boolean, ByVal NumGorOtstup As Integer, ByVal NumVertOtstup As Integer, ByVal StrelkaSort As Boolean, ByVal DelSelect As Boolean)
        TableObj = Table
        ' The background gets the cell back color so the drawn empty rows blend with the real
        ' cells.
        TableObj.BackgroundColor = TableObj.DefaultCellStyle.BackColor
        TableGridPaint = New TableGridPaintClass(TableObj)

        AddHandler TableObj.Paint, AddressOf TablePaint
        AddHandler TableObj.CellPainting, AddressOf TableCellPainting
        ' Registered after TableCellPainting, so header edges are recorded before this handler
        ' marks header cells as handled.
        If StrelkaSort Then AddHandler TableObj.CellPainting, AddressOf StrelkaSort_CellPainting
        AddHandler TableObj.ColumnWidthChanged, Sub() UpdPaintTable()
        AddHandler TableObj.SizeChanged, Sub() UpdPaintTable()
        AddHandler TableObj.CellClick, AddressOf ComboBoxEditOpen
        AddHandler TableObj.DataError, AddressOf TablicaMSGDataError
        AddHandler TableObj.SortCompare, AddressOf SortCompareLogicalW
        If NumRowHeader Then AddHandler TableObj.RowPostPaint, AddressOf RowPostPaint
        ' The constructor arguments replace the field defaults of 20 and 2 for the row-number
        ' offset.
        NumOtstupX = NumGorOtstup
        NumOtstupY = NumVertOtstup
        If DelSelect Then AddHandler TableObj.KeyDown, AddressOf TableKeyDown

        ' подключаем скроллбары
        Dim HScrollBar As HScrollBar = TableObj.Controls.OfType(Of HScrollBar)().FirstOrDefault()
        Dim VScrollBar As VScrollBar = TableObj.Controls.OfType(Of VScrollBar)().FirstOrDefault()
        If HScrollBar IsNot Nothing Then AddHandler HScrollBar.Scroll, AddressOf TablePaintScroll
        If VScrollBar IsNot Nothing Then AddHandler VScrollBar.Scroll, AddressOf TablePaintScroll
    End Sub

    Private Sub TableCellPainting(s As Object, e As DataGridViewCellPaintingEventArgs)
        'Обработка ячеек таблицы для рисования рамок
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        ' The extra drawing only happens while the client area is taller than the grid's preferred
        ' height.
        If TableObj.ClientRectangle.Height > TableObj.PreferredSize.Height Then
            TableGridPaint.TableCellPainting(e)
        End If
    End Sub

    Private Sub TablePaint(s As Object, e As System.Windows.Forms.PaintEventArgs)
        'Обработка таблицы для рисования рамок
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        If TableScrollType = ScrollEventType.ThumbTrack Then Exit Sub
        If TableObj.ClientRectangle.Height > TableObj.PreferredSize.Height Then
            TableGridPaint.TablePaint(e)
        End If
    End Sub

    Private Sub UpdPaintTable()
        'Обновление таблицы
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        If TableObj.ClientRectangle.Height > TableObj.PreferredSize.Height Then
            TableGridPaint.UpdatePaintTable()
        End If
    End Sub

    Protected Sub TablePaintScroll(ByVal s As Object, ByVal e As ScrollEventArgs)
        'Обработка таблицы при перемещении скроллбара
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        TableScrollType = e.Type
        If TableObj.ClientRectangle.Height > TableObj.PreferredSize.Height Then
            If e.Type = ScrollEventType.EndScroll Then
                TableGridPaint.UpdatePaintTable()
            End If
        End If
    End Sub

    Public Sub RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs)
        'Обработка рисования номера строки в таблице
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        Using b = New SolidBrush(TableObj.RowHeadersDefaultCellStyle.ForeColor)
            ' Row numbers are 1-based: row index 0 is drawn as 1, offset by NumOtstupX and
            ' NumOtstupY from the row's top-left corner.
            e.Graphics.DrawString((e.RowIndex + 1).ToString(), e.InheritedRowStyle.Font, b, e.RowBounds.Location.X + NumOtstupX, e.RowBounds.Location.Y + NumOtstupY)
        End Using
    End Sub

    Private Sub ComboBoxEditOpen(sender As Object, e As DataGridViewCellEventArgs)
        'Для показа списка ComboBox при открытии строки таблицы
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        If TableObj.CurrentCell Is Nothing Then
            Exit Sub
        End If
        If ZComboBoxEditOpen Then
            ' The type match is exact, so subclasses of DataGridViewComboBoxCell are not opened;
            ' BeginEdit followed by DroppedDown opens the list with a single click.
            If TableObj.CurrentCell.GetType.Equals(GetType(DataGridViewComboBoxCell)) Then
                TableObj.BeginEdit(True)
                DirectCast(TableObj.EditingControl, DataGridViewComboBoxEditingControl).DroppedDown = True
            End If
        End If
    End Sub

    Private Sub TablicaMSGDataError(sender As Object, e As DataGridViewDataErrorEventArgs)
        'Обработка ошибок
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        ' With the flag False the error is marked cancelled; with True the event args are left as
        ' the grid set them.
        If Not ZTablicaMSGDataError Then
            e.Cancel = True
        End If
    End Sub

    Private Sub StrelkaSort_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
        'Обработка при нажатии на заголовк таблицы для сортировки
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        Dim dgv = DirectCast(sender, DataGridView)
        Dim SortedBrush As Color = Color.Blue
        ' Only column header cells are handled (row -1, column 0 or more); the top-left cell is
        ' left to default painting.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            e.PaintBackground(e.CellBounds, False)
            e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)
            If dgv.SortedColumn?.Index = e.ColumnIndex Then
                Dim darrow As String = If(dgv.SortOrder = SortOrder.Ascending, "▲", "▼")
                ' Draws ▲ for ascending and ▼ otherwise, in blue, right-aligned and vertically
                ' centered; Handled stops the grid painting the header again over it.
                TextRenderer.DrawText(e.Graphics, darrow, e.CellStyle.Font, e.CellBounds, SortedBrush, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub TableKeyDown(sender As Object, e As KeyEventArgs)
        'Обработка кнопки Del
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        If e.KeyData = Keys.Delete Then
            If Not TableObj.CurrentRow Is Nothing Then
                torvolio.Grid.ClearSelectedCells(TableObj)
            End If
        End If
    End Sub

    Private Sub SortCompareLogicalW(sender As Object, e As DataGridViewSortCompareEventArgs)
        'Сортировка таблицы Logical
        On Error Resume Next
        If Not TableObj.Enabled Then Exit Sub
        ' With the flag off the event is not handled, and the grid's default comparison is used.
        If Not ZSortCompareLogicalW Then Exit Sub
        Dim Vax1 As String = CStr_IsNothingNullEmptyToStr(e.CellValue1)
        Dim Vax2 As String = CStr_IsNothingNullEmptyToStr(e.CellValue2)
        ' StrCmpLogicalW compares digit runs as numbers, so "item2" sorts before "item10"; its
        ' negative, zero or positive result becomes the sort order.
        e.SortResult = NativeMethods.StrCmpLogicalW(Vax1, Vax2)
        e.Handled = True
    End Sub

End Class

Public Class TableGridPaintClass

    ''' <summary>
    ''' The right-edge X of each header cell in painting order, rebuilt on every header paint pass
    ''' and read by TablePaint.
    ''' </summary>
    Private ColX As New List(Of Integer)
    Private Table As DataGridView

    Public Sub New(ByVal TableObj As DataGridView)
        Table = TableObj
    End Sub

    Public Sub TableCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
        'Обновление координат X столбцов таблицы
        On Error Resume Next
        If e.RowIndex = -1 Then
            ' The first header cell painted starts a new pass: the top-left cell when row headers
            ' show, otherwise column 0. Example: cells 41, 100 and 80 wide give edges 41, 141 and
            ' 221.
            If e.ColumnIndex = If(Table.RowHeadersVisible, -1, 0) Then ColX.Clear()
            ColX.Add(e.CellBounds.X + e.CellBounds.Width)
        End If
    End Sub

    Public Sub UpdatePaintTable()
        'Обновление таблицы
        ColX.Clear()
        Table.Invalidate()
    End Sub

    Public Sub TablePaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        'Рисование таблицы
        On Error Resume Next
        With Table
            Dim BorderRectangle As System.Drawing.Rectangle = .ClientRectangle
            Dim ClientRectLeft As Integer = BorderRectangle.Left
            Dim ClientRectWidth As Integer = BorderRectangle.Right
            Dim ClientRectBottom As Integer = BorderRectangle.Bottom
            Dim ClientRectHeight As Integer = BorderRectangle.Height
            ' YOffset is where the last row ends: the header height plus every row height, e.g. 23
            ' + 3 × 22 = 89.
            Dim YOffset As Integer = 0
            If .ColumnHeadersVisible Then YOffset += .ColumnHeadersHeight
            For i As Integer = 0 To .Rows.Count - 1
                YOffset += .Rows(i).Height
            Next

            Using PenVerticalGridLines As New Pen(.GridColor, 1) With {.DashStyle = Drawing2D.DashStyle.Dot}
                Using PenHorizontalGridLines As New Pen(.GridColor, 1) With {.DashStyle = Drawing2D.DashStyle.Solid}
                    e.Graphics.DrawRectangle(PenHorizontalGridLines, ClientRectLeft, 0, ClientRectWidth - 1, ClientRectHeight - 1)
                    For j As Integer = 0 To ColX.Count - 1
                        ' Vertical lines run one pixel left of each recorded edge, from the end of
                        ' the rows down to the bottom.
                        e.Graphics.DrawLine(PenVerticalGridLines, ColX(j) - 1, YOffset, ColX(j) - 1, ClientRectHeight)
                    Next
                    Dim y As Integer
                    ' Horizontal lines are drawn every 22 pixels, the first solid and the rest
                    ' dotted; with YOffset 89 and bottom 200 they fall at 89, 111, 133, 155, 177
                    ' and 199.
                    For y = YOffset To ClientRectBottom - 1 Step 22
                        e.Graphics.DrawLine(If(y = YOffset, PenHorizontalGridLines, PenVerticalGridLines), ClientRectLeft, y, ClientRectWidth, y)
                    Next
                End Using
            End Using
        End With
    End Sub

End Class
