' Holds options for ProverkaNomer: the constructor applies the active language and wraps Tablica
' in a TableGridClass. Each time the form is shown, it reapplies the language and loads
' ParamFormProverkaNomer into its controls. When the user closes it, the form is only hidden, so
' the same instance is reused. The buttons run ProverkaNomer, show the frame for Tablica, reset
' the settings to defaults or save the profile. Every handler uses On Error Resume Next, so errors
' are skipped silently.
Imports jalrorio.torvolio

Public Class FormTempProverkaNomer

    Dim UserFormInitialize As Boolean = False 'Форма полностью инициализированна
    Public Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        On Error Resume Next
        InitializeComponent()
        'Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True
        FormTempProverkaNomerLang.ApplyLanguage(Me, ActivLang)

        Dim TablicaClass = New TableGridClass(Tablica, True, 20, 4, False, False)
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding also raises VisibleChanged, so this exit limits the reload to the moment the form
        ' appears.
        If sender.Visible = False Then Exit Sub

        FormTempProverkaNomerLang.ApplyLanguage(Me, ActivLang)
        ' Runs on every show, so control edits left from an earlier showing are replaced by the
        ' stored parameter values.
        ModulParamControls.SetParamNastrToFormControls(Of ParFormProverkaNomer)(ParamFormProverkaNomer, Me)
    End Sub
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Runs before the close-reason check, so the owner is restored whether the form is hidden
        ' or really closes.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
        ' Only user closes are turned into a hide; other close reasons let the form close
        ' normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            sender.Hide()
        End If
    End Sub
    Private Sub Button_PokazatRamku_Click(sender As Object, e As EventArgs) Handles Button_PokazatRamku.Click
        On Error Resume Next
        SubPokazatRamkuProverkaNomer(Tablica)
    End Sub
    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        On Error Resume Next
        ProverkaNomer(True, False)
    End Sub
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormProverkaNomer)(ParamFormProverkaNomer, Me)
        MessageSetingsDefault()

    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The save message appears only when SaveFormProfil returns True.
        If ModulProfilINI.SaveFormProfil(ParamFormProverkaNomer, Me) = True Then MessageSetingsSave()
    End Sub
End Class
