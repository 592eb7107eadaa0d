' Dialog that displays, resets to defaults and saves the setting group
' ParamFormVedomostNaimenovanie. The constructor localizes the texts. On every showing the form
' re-applies the language and copies the stored settings into its controls. The Default button
' restores defaults in both the settings and the controls, Save writes the profile, and closing
' returns focus to the owner.
Imports System.Windows.Forms

Public Class FormTempVedomostNaimenovanie
    Private UserFormInitialize As Boolean = False
    Public Sub New()

        ' Этот вызов является обязательным для конструктора форм Windows Form.
        On Error Resume Next
        InitializeComponent()

        UserFormInitialize = True

        ' Applied again in VisibleChanged, so a language switched while the form is hidden appears
        ' on its next display.
        FormTempVedomostNaimenovanieLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub
    Sub SubStartForm()
        On Error Resume Next


    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)

        torvolio.FormControl.FormLocationCentr(Owner, Me)

        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises this event; only the showing pass reloads texts and
        ' settings.
        If sender.Visible = False Then Exit Sub

        FormTempVedomostNaimenovanieLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ModulParamControls.SetParamNastrToFormControls(ModulParamControlsForm.ParamFormVedomostNaimenovanie, Me)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        If Owner IsNot Nothing Then
            Owner.Enabled = True
            Owner.BringToFront()
            Owner.Activate()
        End If
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ModulParamControls.ResetParamNastrAndFormToDefault(ModulParamControlsForm.ParamFormVedomostNaimenovanie, Me)

        MessageModul.MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        Dim temp As Boolean = ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormVedomostNaimenovanie, Me)

        ' If SaveFormProfil throws, On Error Resume Next skips the assignment and temp stays
        ' False, so no confirmation appears.
        If temp Then MessageModul.MessageSetingsSave()
    End Sub
End Class
