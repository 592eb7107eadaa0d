' A settings form that, each time it becomes visible, reapplies the active language and copies
' ParamFormNastrUvedomlenie into its controls. The Default button resets the parameters and the
' form and then shows a message, while the Save button shows its message only after a successful
' save.
Imports jalrorio.torvolio

Public Class FormTempNastrUvedomlenie

    Private UserFormInitialize As Boolean = False

    Sub New()

        ' With On Error Resume Next, a failure in InitializeComponent or ApplyLanguage does not
        ' abort construction; execution simply continues with the next statement.
        On Error Resume Next

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True
        FormTempNastrUvedomlenieLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

    Public Sub SubStartForm()

        On Error Resume Next

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)

        Me.Location = New Point(0, 0)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        On Error Resume Next

        ' Hiding the form also raises VisibleChanged, so the handler exits early to avoid
        ' reapplying the language and values.
        If sender.Visible = False Then Exit Sub

        FormTempNastrUvedomlenieLang.ApplyLanguage(Me, ModulLang.ActivLang)

        SetParamNastrToFormControls(Of ParFormNastrUvedomlenie)(ParamFormNastrUvedomlenie, Me)

    End Sub
    '--------------------------------------------------------------
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click

        On Error Resume Next

        ResetParamNastrAndFormToDefault(Of ParFormNastrUvedomlenie)(ParamFormNastrUvedomlenie, Me)

        Call MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        On Error Resume Next

        ' The confirmation appears only when SaveFormProfil returns True.
        If SaveFormProfil(ParamFormNastrUvedomlenie, Me) Then
            Call MessageSetingsSave()
        End If

    End Sub

End Class
