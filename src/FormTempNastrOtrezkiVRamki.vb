''' <summary>
''' A settings form with two numeric tolerance text boxes. Each time it becomes visible it reapplies
''' the active language and pushes the stored parameter set into its controls. Keystrokes in both
''' boxes go through a shared filter, and a box left empty is refilled with "0". The Default button
''' resets parameters and form, and the Save button writes the form profile. Every handler runs
''' under On Error Resume Next, so any failing step is skipped silently.
''' </summary>
Public Class FormTempNastrOtrezkiVRamki
    Dim UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True

        FormTempNastrOtrezkiVRamkiLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        ' The form is placed at the top-left corner on every load.
        Me.Location = New Point(0, 0)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding the form raises this same event, so only becoming visible goes on to refresh
        ' language and parameters.
        If sender.Visible = False Then Exit Sub
        FormTempNastrOtrezkiVRamkiLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ModulParamControls.SetParamNastrToFormControls(ModulParamControlsForm.ParamFormNastrOtrezkiVRamki, Me)
    End Sub

    Private Sub TextCifraPusto_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Text_DopuskDlini.Leave, Text_DopuskPrirachenie.Leave
        On Error Resume Next
        ' Leaving a box empty puts "0" in it, so the field never stays blank once focus leaves.
        If sender.text = "" Then
            sender.text = "0"
        End If
    End Sub

    Private Sub ProverkaAutoTolkoCifraOdinZapitai_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_DopuskDlini.KeyPress, Text_DopuskPrirachenie.KeyPress
        On Error Resume Next
        torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    Private Sub Button_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ModulParamControls.ResetParamNastrAndFormToDefault(ModulParamControlsForm.ParamFormNastrOtrezkiVRamki, Me)
        MessageModul.MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The save message appears only when SaveFormProfil returns True.
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormNastrOtrezkiVRamki, Me) = True Then MessageModul.MessageSetingsSave()
    End Sub

End Class
