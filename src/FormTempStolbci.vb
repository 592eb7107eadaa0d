''' <summary>
''' Lets the user reorder and tick the rows of the Tablica grid and then apply that setup through
''' FormStolbciModul. The constructor sets up Tablica with a TableGridClass. Each time the form is
''' shown, FormStolbciModul refills the grid from the print table. The up and down buttons move rows
''' and renumber the display-index column, and a click in the selection column flips its checkbox.
''' Applying copies the grid into StructStolbci, pushes it to the print table and saves it, so
''' SetTableToStruct has to run before those calls.
''' </summary>
Public Class FormTempStolbci
    Private UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        UserFormInitialize = True

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        FormTempStolbciLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Dim objTable As New TableGridClass(Me.Tablica, False, 20, 4, False, False)

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' VisibleChanged also fires when the form is hidden, so the early exit makes the language
        ' and grid refresh run only when the form becomes visible.
        If sender.Visible = False Then Exit Sub

        FormTempStolbciLang.ApplyLanguage(Me, ModulLang.ActivLang)
        FormStolbciModul.SetPrintTablicaToStolbci(Tablica)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' Brings focus back to the owner and re-enables it, so the owner is usable again after
        ' this form closes.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    Private Sub Button_PeremestitVverh_Click(sender As Object, e As EventArgs) Handles Button_PeremestitVverh.Click
        On Error Resume Next
        torvolio.Grid.SubUpRows(Tablica)
        ' After a move, the display-index column is renumbered so its numbers follow the new row
        ' order.
        torvolio.Grid.SubPereNumerovatStolbec(Tablica, FormStolbciModul.StolbciColumnDisplayIndex)
    End Sub

    Private Sub Button_PeremestitVniz_Click(sender As Object, e As EventArgs) Handles Button_PeremestitVniz.Click
        On Error Resume Next
        torvolio.Grid.SubDownRows(Tablica)
        torvolio.Grid.SubPereNumerovatStolbec(Tablica, FormStolbciModul.StolbciColumnDisplayIndex)
    End Sub

    Private Sub StolbciTablica_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tablica.CellClick
        On Error Resume Next
        ' The header row has index -1 and is skipped. Only the selection column toggles. CBool of
        ' an empty cell is False, so the first click sets it to True.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex <> FormStolbciModul.StolbciColumnVibor Then Exit Sub

        With Tablica
            Dim Row As DataGridViewRow = .Rows.Item(e.RowIndex)
            With Row.Cells(FormStolbciModul.StolbciColumnVibor)
                .Value = Not CBool(.Value)
            End With
        End With
    End Sub

    Private Sub Button_Reset_Click(sender As Object, e As EventArgs) Handles Button_Reset.Click
        On Error Resume Next
        FormStolbciModul.ResetTableStolbci()
    End Sub

    Private Sub Button_Primenit_Click(sender As Object, e As EventArgs) Handles Button_Primenit.Click
        ' The grid must be copied into StructStolbci before it is applied and saved. If the copy
        ' fails nothing is applied, and the message is shown only when the copy and save succeeded.
        On Error Resume Next
        SetTableToStruct()
        If Err.Number <> 0 Then Exit Sub
        FormStolbciModul.SetStolbciToPrintTablica()
        FormStolbciModul.SaveTableStolbci()
        If Err.Number <> 0 Then Exit Sub

        torvolio.TopMostMessageBox.ShowOk(ModulAPIPublic.NamePrograma)
    End Sub

    Public Sub SetTableToStruct()
        On Error Resume Next
        ' The array is resized to one entry per grid row. With no rows the upper bound is -1,
        ' which gives an empty array.
        ReDim FormStolbciModul.StructStolbci(Tablica.Rows.Count - 1)

        For i = 0 To Tablica.Rows.Count - 1
            ' DisplayIndex comes from the row's current position, so the order after up/down moves
            ' is what gets stored. For example, the third row gets 2.
            FormStolbciModul.StructStolbci(i).DisplayIndex = i
            FormStolbciModul.StructStolbci(i).Text = Tablica.Item(FormStolbciModul.StolbciColumnText, i).Value.ToString
            FormStolbciModul.StructStolbci(i).Vibor = Tablica.Item(FormStolbciModul.StolbciColumnVibor, i).Value
            FormStolbciModul.StructStolbci(i).Sirina = Tablica.Item(FormStolbciModul.StolbciColumnSirina, i).Value
            FormStolbciModul.StructStolbci(i).ColIndex = Tablica.Item(FormStolbciModul.StolbciColumnIndex, i).Value
        Next i
    End Sub
End Class
