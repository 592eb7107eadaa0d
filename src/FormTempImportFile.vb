Imports jalrorio.torvolio

Public Class FormTempImportFile
    Private UserFormInitialize As Boolean = False

    Public Sub New()

        ' Этот вызов является обязательным для конструктора.
        On Error Resume Next

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        InitializeComponent()
        UserFormInitialize = True
        Call FormTempImportFileLang.ApplyLanguage(Me, ActivLang)
    End Sub

    Public Sub SubStartForm()
        'Dеиствия при загрузки формы.
        On Error Resume Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Действия при загрузки формы.
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        Call SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'Действия при команде показать форму.
        On Error Resume Next
        If sender.Visible = False Then
            Exit Sub
        End If
        ' Reapplied on every showing so a language change made while the form was hidden takes
        ' effect.
        Call FormTempImportFileLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Действия при закрытии формы.
        On Error Resume Next
        ' Hide does not raise FormClosing, so the owner is re-enabled only when the form is really
        ' closed.
        If Me.Owner Is Nothing = False Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    Private Sub Button_OpenAutoImport_Click(sender As Object, e As EventArgs) Handles Button_OpenAutoImport.Click
        'Открыть в браузере страницу autoimportcad.html

        On Error Resume Next
        Dim SaitPrimer As String
        ' Path.Combine adds a separator only when SaitPrograma does not already end with one; the
        ' result is passed on to be opened.
        SaitPrimer = System.IO.Path.Combine(ModulAPIPublic.SaitPrograma, "autoimportcad.html")
        Call FileParam.ProcessStartOpenFile(SaitPrimer)

    End Sub

End Class
