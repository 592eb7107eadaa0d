' Displays license details and lets the user save or reset this form's settings. Each time the
' form is shown, it reapplies the language, loads the stored settings into the controls, refreshes
' the license data and copies it into the text boxes.
Imports jalrorio.torvolio
Public Class FormTempNastrLicense
    Private UserFormInitialize As Boolean = False
    Sub New()
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        FormTempNastrLicenseLang.ApplyLanguage(Me, ActivLang)
    End Sub

    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        Me.Location = New System.Drawing.Point(0, 0)
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises VisibleChanged, so only the change to visible does the
        ' reload.
        If sender.Visible = False Then Exit Sub
        FormTempNastrLicenseLang.ApplyLanguage(Me, ActivLang)
        SetParamNastrToFormControls(Of ParFormNastrLicense)(ParamFormNastrLicense, Me)
        ' Runs before the License values are read, so the boxes show what it leaves in them.
        GetParamLicense()
        TXT_StartData.Text = LicenseStartData
        TXT_EndData.Text = LicenseEndData
        TXT_LifeTime.Text = LicenseLifeTime
        TXT_EndDay.Text = LicenseEndDay
        TXT_SN.Text = LicenseSerialNumber
    End Sub

    Private Sub Button_ShowKey_Click(sender As Object, e As EventArgs) Handles Button_ShowKey.Click
        On Error Resume Next
        TXT_SN.Visible = True
        ' The late-bound call hides the clicked button itself once the serial number is revealed.
        sender.hide
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ResetParamNastrAndFormToDefault(Of ParFormNastrLicense)(ParamFormNastrLicense, Me)
        MessageSetingsDefault()

    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The confirmation message appears only when the save reports success.
        If SaveFormProfil(ParamFormNastrLicense, Me) Then MessageSetingsSave()
    End Sub

End Class
