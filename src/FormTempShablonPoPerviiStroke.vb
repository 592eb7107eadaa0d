''' <summary>
''' A dialog that copies the value in row 0 of one column of the grid Tablica on
''' ModulAPIPublic.FormShablon into every other row of that column. Each of the seven buttons passes
''' its own column index from FormShablonModul to ShablonPoPerviiStroke, which does the copy and
''' then shows a confirmation box. Captions come from FormTempShablonPoPerviiStrokeLang, both when
''' the form is built and each time it becomes visible. On closing, the owner form is set enabled
''' again and brought to the front.
''' </summary>
Public Class FormTempShablonPoPerviiStroke

    Public Sub New()
        MyBase.New()

        On Error Resume Next
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        Call InitializeComponent()
        ' This runs after InitializeComponent because ApplyLanguage writes to the buttons, which
        ' must already exist.
        FormTempShablonPoPerviiStrokeLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        Call SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        On Error Resume Next

        ' Captions are applied again only when the form is shown. A language change made while the
        ' form was hidden appears the next time it opens.
        If (sender.Visible = False) Then Exit Sub
        FormTempShablonPoPerviiStrokeLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        On Error Resume Next

        ' The Owner check matters because a form shown without an owner has Owner = Nothing.
        If (Me.Owner IsNot Nothing) Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If

    End Sub

    Private Sub Button_Print_Click(sender As Object, e As EventArgs) Handles Button_Print.Click

        On Error Resume Next

        ' Every button handler differs only in the column index it passes, so the copy logic lives
        ' in one place.
        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnPrinter)

    End Sub

    Private Sub Button_List_Click(sender As Object, e As EventArgs) Handles Button_List.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnList)

    End Sub

    Private Sub Button_Stil_Click(sender As Object, e As EventArgs) Handles Button_Stil.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnStyle)

    End Sub

    Private Sub Button_Mashtab_Click(sender As Object, e As EventArgs) Handles Button_Mashtab.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnScale)

    End Sub

    Private Sub Button_Smeshenie_Click(sender As Object, e As EventArgs) Handles Button_Smeshenie.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnSmechenie)

    End Sub

    Private Sub Button_Perevorot_Click(sender As Object, e As EventArgs) Handles Button_Perevorot.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnPerevorot)

    End Sub

    Private Sub Button_Prirost_Click(sender As Object, e As EventArgs) Handles Button_Prirost.Click

        On Error Resume Next

        Call ShablonPoPerviiStroke(FormShablonModul.ShabColumnPrirost)

    End Sub

    Private Sub ShablonPoPerviiStroke(ByVal Column As Integer)

        On Error Resume Next

        ' The value is read once from row 0 and written as the same string to each row. Row 0
        ' itself is never changed.
        Dim TempValue As String = CStr(ModulAPIPublic.FormShablon.Tablica(Column, 0).Value)

        ' The loop starts at 1 to skip the source row. With RowCount = 4, rows 1, 2 and 3 receive
        ' row 0's value; with RowCount 0 or 1 nothing is written. Under On Error Resume Next, a
        ' failed cell assignment is skipped and the loop goes on.
        For IndexS As Integer = 1 To ModulAPIPublic.FormShablon.Tablica.RowCount - 1
            ModulAPIPublic.FormShablon.Tablica(Column, IndexS).Value = TempValue
        Next

        ' The message is shown after the loop ends, even when there was only one row and nothing
        ' was copied.
        torvolio.TopMostMessageBox.ShowOk(ModulAPIPublic.NamePrograma)

    End Sub

End Class
