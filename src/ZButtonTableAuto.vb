' A user control that sits next to a DataGridView assigned through Table and offers buttons to
' insert, delete and reorder its rows. Each click handler either inserts a row itself or passes
' the grid to a Grid routine, then raises MePosleClickAllButton with a name that tells the host
' which button was pressed. Delete can ask for confirmation first when MeZaprosDeleteRow is True,
' and raises ZAfterDelete once rows are removed. Boolean properties show or hide each button, and
' MeButtonSpacing resizes the spacer rows of the layout. Table has to be assigned before the
' buttons can affect a grid, and every handler ignores runtime errors through On Error Resume
' Next.
Imports jalrorio.torvolio

Public Class ZButtonTableAuto

    Public Class PosleClickAllButtonEventArgs
        Inherits EventArgs
        Public Property ButtonName As String
    End Class

    Public Class AfterDeleteEventArgs
        Inherits EventArgs
        Public Property DelOdinStr As Boolean
    End Class

    Public Class ListDeleteRowsEventArgs
        Inherits EventArgs
        Public Property ZRowDelete As List(Of Integer)
    End Class

    Public Sub New()
        ' If InitializeComponent raises an error, it is ignored and construction continues.
        On Error Resume Next
        InitializeComponent()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)


    End Sub

    Public Event MePosleClickAllButton As EventHandler(Of PosleClickAllButtonEventArgs)
    Public Event ZAfterDelete As EventHandler(Of AfterDeleteEventArgs)
    Public Event ZDeleteRows As EventHandler(Of ListDeleteRowsEventArgs)

    ''' <summary>
    ''' Holds the grid that every button handler works on. It stays Nothing until Table is set.
    ''' </summary>
    Private Tablica As DataGridView = Nothing

    Public Property Table As DataGridView
        Get
            Return Tablica
        End Get
        Set(value As DataGridView)
            Tablica = value
        End Set
    End Property

    ''' <summary>
    ''' When True, Delete shows a Yes/No question before removing rows. When False, it deletes at
    ''' once.
    ''' </summary>
    Private ZaprosDeleteRow As Boolean
    Public Property MeZaprosDeleteRow As Boolean
        Get
            Return ZaprosDeleteRow
        End Get
        Set(value As Boolean)
            ZaprosDeleteRow = value
        End Set
    End Property

    Private TextZaprosDeleteRow As String
    Public Property MeTextZaprosDeleteRow As String
        Get
            Return TextZaprosDeleteRow
        End Get
        Set(value As String)
            TextZaprosDeleteRow = value
        End Set
    End Property

    Private ButtonSpacing As Integer = 10
    Public Property MeButtonSpacing As Integer
        Get
            Return ButtonSpacing
        End Get
        Set(value As Integer)
            ' A negative value is clamped, so -5 becomes 0. The spacer rows are then resized
            ' immediately instead of waiting for the next layout.
            If value < 0 Then value = 0
            ButtonSpacing = value
            UpdateLayoutSpacing()
        End Set
    End Property

#Region "My_CheckBox"
    ''' <summary>
    ''' The visibility properties have no backing field. They read and write the Visible state of
    ''' the matching button directly.
    ''' </summary>
    Public Property MeAdd As Boolean
        Get
            Return Button_Add.Visible
        End Get
        Set(value As Boolean)
            Button_Add.Visible = value
        End Set
    End Property

    Public Property MeDelete As Boolean
        Get
            Return Button_Delete.Visible
        End Get
        Set(value As Boolean)
            Button_Delete.Visible = value
        End Set
    End Property

    Public Property MeMoveUP As Boolean
        Get
            Return Button_MoveUP.Visible
        End Get
        Set(value As Boolean)
            Button_MoveUP.Visible = value
        End Set
    End Property

    Public Property MeMoveDown As Boolean
        Get
            Return Button_MoveDown.Visible
        End Get
        Set(value As Boolean)
            Button_MoveDown.Visible = value
        End Set
    End Property

    Public Property MeMoveFullUp As Boolean
        Get
            Return Button_MoveFullUp.Visible
        End Get
        Set(value As Boolean)
            Button_MoveFullUp.Visible = value
        End Set
    End Property

    Public Property MeMoveFullDown As Boolean
        Get
            Return Button_MoveFullDown.Visible
        End Get
        Set(value As Boolean)
            Button_MoveFullDown.Visible = value
        End Set
    End Property
#End Region

#Region "Button_Click"
    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        On Error Resume Next
        Dim currentrow As Integer

        ' An empty grid gives -1, so the new row goes at index 0. Otherwise it goes directly below
        ' the current row, so a current row of 3 inserts at 4.
        currentrow = If(Tablica.RowCount = 0, -1, Tablica.CurrentRow.Index)

        Tablica.Rows.Insert(currentrow + 1, 1)

        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "Add"
        })

    End Sub

    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        On Error Resume Next
        ' With no rows, the handler returns before raising MePosleClickAllButton, so the host gets
        ' no "Delete" notification in that case.
        If Tablica.Rows.Count = 0 Then Exit Sub

        ' ZAfterDelete is raised only after the rows have been deleted.
        If ZaprosDeleteRow = True Then
            ' If the user answers No, nothing is deleted and ZAfterDelete is not raised.
            ' MePosleClickAllButton below still fires.
            If TopMostMessageBox.Show(Lang_DeleteRowsTabl, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Grid.SubDeleteRows(Tablica, True)
                RaiseEvent ZAfterDelete(Me, New AfterDeleteEventArgs() With {
                    .DelOdinStr = True
                    })
            End If
        Else
            Grid.SubDeleteRows(Tablica, True)
            RaiseEvent ZAfterDelete(Me, New AfterDeleteEventArgs() With {
                    .DelOdinStr = True
                    })
        End If

        ' This is raised whether or not rows were actually deleted, so a handler cannot use it to
        ' tell that a deletion happened.
        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "Delete"
        })

    End Sub

    Private Sub Button_MoveUP_Click(sender As Object, e As EventArgs) Handles Button_MoveUP.Click
        On Error Resume Next
        ' The actual move is left entirely to Grid, and the notification follows whether or not
        ' any row changed position.
        Grid.SubUpRows(Tablica)

        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "MoveUP"
        })

    End Sub

    Private Sub Button_MoveDown_Click(sender As Object, e As EventArgs) Handles Button_MoveDown.Click
        On Error Resume Next
        Grid.SubDownRows(Tablica)

        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "MoveDown"
        })

    End Sub

    Private Sub Button_MoveFullUp_Click(sender As Object, e As EventArgs) Handles Button_MoveFullUp.Click
        On Error Resume Next
        Grid.SubFullUpRows(Tablica)

        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "MoveFullUp"
        })

    End Sub

    Private Sub Button_MoveFullDown_Click(sender As Object, e As EventArgs) Handles Button_MoveFullDown.Click
        On Error Resume Next
        Grid.SubFullDownRows(Tablica)

        RaiseEvent MePosleClickAllButton(Me, New PosleClickAllButtonEventArgs() With {
            .ButtonName = "MoveFullDown"
        })

    End Sub
#End Region

    Private Sub UpdateLayoutSpacing()
        On Error Resume Next
        ' Guards against the layout panel not existing yet when the spacing property is set.
        If TableLayout_All Is Nothing Then Exit Sub

        ' The spacer rows sit at the even indexes 2 to 10, between the buttons. At least 11 row
        ' styles must exist so that index 10 is valid; otherwise the spacing is left unchanged.
        If TableLayout_All.RowStyles.Count >= 11 Then
            TableLayout_All.RowStyles(2).Height = ButtonSpacing
            TableLayout_All.RowStyles(4).Height = ButtonSpacing
            TableLayout_All.RowStyles(6).Height = ButtonSpacing
            TableLayout_All.RowStyles(8).Height = ButtonSpacing
            TableLayout_All.RowStyles(10).Height = ButtonSpacing
        End If

        ' AutoSize followed by PerformLayout lets the control resize itself to the new spacer
        ' heights. This also runs when the row count check above skipped the resize.
        Me.AutoSize = True
        Me.PerformLayout()
    End Sub

End Class
