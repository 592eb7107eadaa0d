' A settings window for creating text: when it is built and each time it becomes visible, it
' applies the active language and fills its controls from ParamFormSozdatText. Its buttons reset
' those settings to defaults, save them as a profile, or start the run through SubStartSozdatText
' with this form. Keystroke filters limit what the separator and file-name pattern boxes accept.
' Closing re-enables and activates the owner form, if there is one. Every handler uses On Error
' Resume Next, so failing steps are skipped without notice.
Imports System.Windows.Forms

Public Class FormTempSozdatText
    Dim UserFormInitialize As Boolean = False
    Sub New()
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        FormTempSozdatTextLang.ApplyLanguage(Me, ActivLang)
    End Sub
    Sub SubStartForm()
        On Error Resume Next
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Work is done only when the form is shown, not hidden, so settings are reloaded into the
        ' controls on every showing.
        If sender.Visible = False Then Exit Sub
        FormTempSozdatTextLang.ApplyLanguage(Me, ActivLang)
        SetParamNastrToFormControls(ParamFormSozdatText, Me)
    End Sub
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
    Private Sub Text_StrokaNameFile_Leave(sender As Object, e As EventArgs) Handles Text_StrokaNameFile.Leave
        On Error Resume Next
        ' A blank pattern is refilled with the default pattern on leaving the box, so it is never
        ' left empty.
        If Text_StrokaNameFile.Text = "" Then Text_StrokaNameFile.Text = "10-11-1-30-20"
    End Sub
    Private Sub Text_Razdelitel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_Razdelitel.KeyPress
        On Error Resume Next
        torvolio.API.AutoZapretCpecSimvolWindows(e)
    End Sub
    Private Sub TolkoCifraMnogoTire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StrokaNameFile.KeyPress
        On Error Resume Next
        torvolio.API.AutoTolkoCifraMnogoTire(e)
    End Sub
    '-----------------------------------------------------------------------------------------      
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ResetParamNastrAndFormToDefault(ParamFormSozdatText, Me)
        MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The confirmation appears only when SaveFormProfil reports success.
        If SaveFormProfil(ParamFormSozdatText, Me) Then MessageSetingsSave()
    End Sub
    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        On Error Resume Next
        SubStartSozdatText(Me, False)
    End Sub
End Class
