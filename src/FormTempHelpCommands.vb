Public Class FormTempHelpCommands

    Private UserFormInitialize As Boolean = False

    Public Sub New()
        MyBase.New()

        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True

        FormTempHelpCommandsLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Owner, Me)
    End Sub

End Class
