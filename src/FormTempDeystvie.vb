''' <summary>
''' Окно действий: перед поиском, после поиска, перед печатью и после печати. Настройки четырёх
''' панелей ZControlDeystvie* и флажков Check_Start* хранит ParamFormDeystvie, выполняет DeystvieModul.
''' </summary>
Public Class FormTempDeystvie
    Dim UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next
        InitializeComponent()

        UserFormInitialize = True

        FormTempDeystvieLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub
        FormTempDeystvieLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ModulParamControls.SetParamNastrToFormControls(Of ParFormDeystvie)(ParamFormDeystvie, Me)
    End Sub
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormDeystvie)(ParamFormDeystvie, Me)
        MessageModul.MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        If ModulProfilINI.SaveFormProfil(ParamFormDeystvie, Me) = True Then MessageModul.MessageSetingsSave()
    End Sub

End Class
