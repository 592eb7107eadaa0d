Option Strict Off

Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' Row editing for the program's tables (DataGridView without a data source). A module, so
    ''' that files importing jalrorio.torvolio (or jalrorio.torvolio.Grid) can call its members
    ''' without the Grid prefix.
    ''' "Selected rows" below means every row holding at least one selected cell; with no selected
    ''' cell, the current row. The new-row placeholder is never counted.
    ''' </summary>
    Public Module Grid

        '/////////////////////////////////////////////////////////////////
        'SubVidelitStroku
        '_________________________________________________________________
        ''' <summary>
        ''' Clears the selection, makes row Stroka current (keeping the current column when it is
        ''' visible, otherwise the first visible column), selects the whole row and scrolls to it.
        ''' A row index outside the table only clears the selection.
        ''' </summary>
        Public Sub SubVidelitStroku(ByVal Tablica As DataGridView, ByVal Stroka As Integer)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Tablica.ClearSelection()
            If Stroka < 0 Or Stroka > Tablica.Rows.Count - 1 Then Exit Sub

            Dim Stolbec As Integer = -1
            If Tablica.CurrentCell IsNot Nothing Then
                If Tablica.Columns(Tablica.CurrentCell.ColumnIndex).Visible Then Stolbec = Tablica.CurrentCell.ColumnIndex
            End If
            If Stolbec = -1 Then
                Dim PerviiStolbec As DataGridViewColumn = Tablica.Columns.GetFirstColumn(DataGridViewElementStates.Visible)
                If PerviiStolbec IsNot Nothing Then Stolbec = PerviiStolbec.Index
            End If

            If Stolbec > -1 Then Tablica.CurrentCell = Tablica.Item(Stolbec, Stroka)
            Tablica.Rows(Stroka).Selected = True
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubPereNumerovatStolbec
        '_________________________________________________________________
        ''' <summary>
        ''' Writes the 1-based row number into column Stolbec of every row: row 0 gets 1, row 1
        ''' gets 2, and so on.
        ''' </summary>
        Public Sub SubPereNumerovatStolbec(ByVal Tablica As DataGridView, ByVal Stolbec As Integer)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            For i As Integer = 0 To Tablica.Rows.Count - 1
                If Tablica.Rows(i).IsNewRow Then Continue For
                Tablica.Item(Stolbec, i).Value = i + 1
            Next
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubDeleteRows
        '_________________________________________________________________
        ''' <summary>
        ''' Deletes rows without asking (callers ask first). VseVidelennie True deletes all selected
        ''' rows; False deletes only the current row. Afterwards the row now standing where the
        ''' first deleted row was (or the last row) is selected with SubVidelitStroku.
        ''' </summary>
        Public Sub SubDeleteRows(ByVal Tablica As DataGridView, ByVal VseVidelennie As Boolean)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Dim Stroki As List(Of Integer)
            If VseVidelennie Then
                Stroki = GetVidelennieStroki(Tablica)
            Else
                Stroki = New List(Of Integer)
                If Tablica.CurrentRow IsNot Nothing Then
                    If Not Tablica.CurrentRow.IsNewRow Then Stroki.Add(Tablica.CurrentRow.Index)
                End If
            End If
            If Stroki.Count = 0 Then Exit Sub

            ' From the bottom up, so the indexes still to be deleted do not shift.
            For i As Integer = Stroki.Count - 1 To 0 Step -1
                Tablica.Rows.RemoveAt(Stroki(i))
            Next

            Dim KolvoStrok As Integer = GetKolvoStrok(Tablica)
            If KolvoStrok > 0 Then
                SubVidelitStroku(Tablica, Math.Min(Stroki(0), KolvoStrok - 1))
            End If
        End Sub

        '/////////////////////////////////////////////////////////////////
        'ProverkaCopyItem
        '_________________________________________________________________
        ''' <summary>
        ''' Makes a name unique against the rows above Stroka: if Name &amp; Rasshirenie already
        ''' stands in column Stolbec of a row 0..Stroka-1 (compared ignoring case), "(1)", "(2)", ...
        ''' is added to Name until it is free. Returns the name without Rasshirenie, e.g. "A" with
        ''' "A.dwg" and "A(1).dwg" above gives "A(2)"; a free name comes back unchanged.
        ''' </summary>
        Public Function ProverkaCopyItem(ByVal Tablica As DataGridView,
                                         ByVal Stroka As Integer,
                                         ByVal Stolbec As Integer,
                                         ByVal Name As String,
                                         ByVal Rasshirenie As String) As String
            On Error Resume Next
            ProverkaCopyItem = Name
            If Tablica Is Nothing Then Exit Function

            Dim ImenaVishe As New List(Of String)
            For i As Integer = 0 To Math.Min(Stroka, Tablica.Rows.Count) - 1
                ImenaVishe.Add(API.CStr_IsNothingNullEmptyToStr(Tablica.Item(Stolbec, i).Value).ToLower())
            Next

            Dim NewName As String = Name
            Dim Nomer As Integer = 1
            Do While ImenaVishe.Contains((NewName & Rasshirenie).ToLower())
                NewName = Name & "(" & Nomer & ")"
                Nomer += 1
            Loop

            ProverkaCopyItem = NewName
        End Function

        '/////////////////////////////////////////////////////////////////
        'SubUpRows
        '_________________________________________________________________
        ''' <summary>
        ''' Moves the selected rows up by one, keeping their order and their selection. Nothing
        ''' moves when a selected row is already the first.
        ''' </summary>
        Public Sub SubUpRows(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Dim Stroki As List(Of Integer) = GetVidelennieStroki(Tablica)
            If Stroki.Count = 0 Then Exit Sub
            If Stroki(0) = 0 Then Exit Sub

            Dim NewStroki As New List(Of Integer)
            For Each Stroka As Integer In Stroki
                NewStroki.Add(Stroka - 1)
            Next
            SubPeremestitStroki(Tablica, Stroki, NewStroki)
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubDownRows
        '_________________________________________________________________
        ''' <summary>
        ''' Moves the selected rows down by one, keeping their order and their selection. Nothing
        ''' moves when a selected row is already the last.
        ''' </summary>
        Public Sub SubDownRows(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Dim Stroki As List(Of Integer) = GetVidelennieStroki(Tablica)
            If Stroki.Count = 0 Then Exit Sub
            If Stroki(Stroki.Count - 1) = GetKolvoStrok(Tablica) - 1 Then Exit Sub

            Dim NewStroki As New List(Of Integer)
            For Each Stroka As Integer In Stroki
                NewStroki.Add(Stroka + 1)
            Next
            SubPeremestitStroki(Tablica, Stroki, NewStroki)
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubFullUpRows
        '_________________________________________________________________
        ''' <summary>
        ''' Moves the selected rows to the top of the table, in their order, keeping their
        ''' selection. The other rows keep their order below them.
        ''' </summary>
        Public Sub SubFullUpRows(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Dim Stroki As List(Of Integer) = GetVidelennieStroki(Tablica)
            If Stroki.Count = 0 Then Exit Sub

            Dim NewStroki As New List(Of Integer)
            For i As Integer = 0 To Stroki.Count - 1
                NewStroki.Add(i)
            Next
            SubPeremestitStroki(Tablica, Stroki, NewStroki)
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubFullDownRows
        '_________________________________________________________________
        ''' <summary>
        ''' Moves the selected rows to the bottom of the table, in their order, keeping their
        ''' selection. The other rows keep their order above them.
        ''' </summary>
        Public Sub SubFullDownRows(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            Dim Stroki As List(Of Integer) = GetVidelennieStroki(Tablica)
            If Stroki.Count = 0 Then Exit Sub

            Dim KolvoStrok As Integer = GetKolvoStrok(Tablica)
            Dim NewStroki As New List(Of Integer)
            For i As Integer = 0 To Stroki.Count - 1
                NewStroki.Add(KolvoStrok - Stroki.Count + i)
            Next
            SubPeremestitStroki(Tablica, Stroki, NewStroki)
            If ParamFormNastrProgramm.Settings.Check_ScrollFullTabl.Value = True Then Tablica.FirstDisplayedScrollingRowIndex = NewStroki(0)
        End Sub

        '/////////////////////////////////////////////////////////////////
        'SubSortColumnVklucit
        '_________________________________________________________________
        ''' <summary>
        ''' Turns sorting by a header click on (True: every column Automatic) or off (False: every
        ''' column NotSortable).
        ''' </summary>
        Public Sub SubSortColumnVklucit(ByVal Tablica As DataGridView, ByVal Vklucit As Boolean)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            For Each Column As DataGridViewColumn In Tablica.Columns
                If Vklucit Then
                    Column.SortMode = DataGridViewColumnSortMode.Automatic
                Else
                    Column.SortMode = DataGridViewColumnSortMode.NotSortable
                End If
            Next
        End Sub

        '/////////////////////////////////////////////////////////////////
        'ClearSelectedCells
        '_________________________________________________________________
        ''' <summary>
        ''' Empties every selected cell: text cells get "", check-box cells get False.
        ''' </summary>
        Public Sub ClearSelectedCells(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            For Each dCell As DataGridViewCell In Tablica.SelectedCells
                If TypeOf dCell Is DataGridViewCheckBoxCell Then
                    dCell.Value = False
                Else
                    dCell.Value = String.Empty
                End If
            Next
        End Sub

        '/////////////////////////////////////////////////////////////////
        'NumerovatHeaderRow
        '_________________________________________________________________
        ''' <summary>
        ''' Visible row headers get their numbers painted by TableGridClass.RowPostPaint from the
        ''' row index, so a repaint renumbers them. With the row headers hidden, column 0 holds the
        ''' row numbers (the sheet table's No column) and is renumbered 1..N.
        ''' </summary>
        Public Sub NumerovatHeaderRow(ByVal Tablica As DataGridView)
            On Error Resume Next
            If Tablica Is Nothing Then Exit Sub

            If Not Tablica.RowHeadersVisible Then SubPereNumerovatStolbec(Tablica, 0)
            Tablica.Invalidate()
        End Sub

#Region "Vnutrennie"
        ''' <summary>
        ''' Indexes of the selected rows, ascending, without repeats.
        ''' </summary>
        Private Function GetVidelennieStroki(ByVal Tablica As DataGridView) As List(Of Integer)
            On Error Resume Next
            Dim Stroki As New List(Of Integer)

            For Each dCell As DataGridViewCell In Tablica.SelectedCells
                If dCell.RowIndex < 0 Then Continue For
                If Tablica.Rows(dCell.RowIndex).IsNewRow Then Continue For
                If Not Stroki.Contains(dCell.RowIndex) Then Stroki.Add(dCell.RowIndex)
            Next
            ' A row selected through its header with no cell selected.
            For Each dRow As DataGridViewRow In Tablica.SelectedRows
                If dRow.IsNewRow Then Continue For
                If Not Stroki.Contains(dRow.Index) Then Stroki.Add(dRow.Index)
            Next

            If Stroki.Count = 0 AndAlso Tablica.CurrentRow IsNot Nothing Then
                If Not Tablica.CurrentRow.IsNewRow Then Stroki.Add(Tablica.CurrentRow.Index)
            End If

            Stroki.Sort()
            Return Stroki
        End Function

        ''' <summary>
        ''' Number of rows without the new-row placeholder.
        ''' </summary>
        Private Function GetKolvoStrok(ByVal Tablica As DataGridView) As Integer
            If Tablica.NewRowIndex > -1 Then
                Return Tablica.Rows.Count - 1
            Else
                Return Tablica.Rows.Count
            End If
        End Function

        ''' <summary>
        ''' Moves the rows Stroki (ascending) to the places NewStroki (ascending, same count), the
        ''' other rows keeping their order, and selects the same cells of the moved rows again,
        ''' the current cell staying on the same row object.
        ''' </summary>
        Private Sub SubPeremestitStroki(ByVal Tablica As DataGridView, ByVal Stroki As List(Of Integer), ByVal NewStroki As List(Of Integer))
            On Error Resume Next

            ' The selected columns of each moved row, and the current cell, are remembered before
            ' the rows leave the table.
            Dim Videlenie As New List(Of List(Of Integer))
            For k As Integer = 0 To Stroki.Count - 1
                Dim Stolbci As New List(Of Integer)
                For Each dCell As DataGridViewCell In Tablica.Rows(Stroki(k)).Cells
                    If dCell.Selected Then Stolbci.Add(dCell.ColumnIndex)
                Next
                Videlenie.Add(Stolbci)
            Next
            Dim TekStolbec As Integer = -1
            Dim TekStroka As DataGridViewRow = Nothing
            If Tablica.CurrentCell IsNot Nothing Then
                TekStolbec = Tablica.CurrentCell.ColumnIndex
                TekStroka = Tablica.CurrentRow
            End If

            Dim Peremeshaemie As New List(Of DataGridViewRow)
            For k As Integer = 0 To Stroki.Count - 1
                Peremeshaemie.Add(Tablica.Rows(Stroki(k)))
            Next
            For k As Integer = Stroki.Count - 1 To 0 Step -1
                Tablica.Rows.RemoveAt(Stroki(k))
            Next
            ' Inserting in ascending order puts each row at its final index, because every row
            ' before it is already in place.
            For k As Integer = 0 To Peremeshaemie.Count - 1
                Tablica.Rows.Insert(NewStroki(k), Peremeshaemie(k))
            Next

            If TekStroka IsNot Nothing AndAlso TekStroka.Index > -1 AndAlso TekStolbec > -1 Then
                Tablica.CurrentCell = Tablica.Item(TekStolbec, TekStroka.Index)
            End If
            Tablica.ClearSelection()
            For k As Integer = 0 To Peremeshaemie.Count - 1
                For Each Stolbec As Integer In Videlenie(k)
                    Tablica.Item(Stolbec, NewStroki(k)).Selected = True
                Next
            Next
        End Sub
#End Region

    End Module

End Namespace
