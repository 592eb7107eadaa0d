' Settings form whose controls are bound to the ParamFormNastrObshii parameter set through
' ModulParamControls and ModulProfilINI. The constructor and every showing of the form apply the
' active language, and each time the form becomes visible the stored parameters are copied into
' the controls. The default and save buttons work through the same parameter set, while the
' printer checkbox drives a button on the shared FormPrint instance.
Imports jalrorio.torvolio
Imports jalrorio.ModulAPICAD
Imports jalrorio.ModulSpisokFileCheck
Imports jalrorio.ModulSpisokFormatAll
Imports jalrorio.ModulSpisokVidSredAll
Public Class FormTempNastrObshii

    Public Sub SubStartForm()
        On Error Resume Next

    End Sub

#Region "Form"
    Public Sub New()
        On Error Resume Next

        InitializeComponent()

        'Change Language on Form
        FormTempNastrObshiiLang.ApplyLanguage(Me, ActivLang)

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next


        FormControl.SetDoubleBuffering(Me)
        ' Places the form at coordinates 0,0 on every load.
        Me.Location = New Point(0, 0)

        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises VisibleChanged, so returning here limits the language and
        ' parameter loading to the moment the form is shown.
        If sender.Visible = False Then
            Exit Sub
        End If

        'Change Language on Form
        Call FormTempNastrObshiiLang.ApplyLanguage(Me, ActivLang)

        Call ModulParamControls.SetParamNastrToFormControls(ParamFormNastrObshii, Me)
    End Sub
#End Region

#Region "Functions"
#End Region

#Region "Controls"

    Private Sub Text_VidelitAddNomerList_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_VidelitAddNomerList.KeyPress
        On Error Resume Next

        Call API.AutoTolkoCifra(e)

    End Sub

    Private Sub Check_PublishPrinter_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PublishPrinter.CheckedChanged
        On Error Resume Next

        ' Writes straight to the shared FormPrint instance, so the printer button there follows
        ' this box at once, not only after saving.
        If Check_PublishPrinter.Checked Then
            ModulAPIPublic.FormPrint.Button_PublishPrinter.Visible = True
        Else
            ModulAPIPublic.FormPrint.Button_PublishPrinter.Visible = False
        End If

    End Sub

    Private Sub Button_IspravitTARGET_Click(sender As Object, e As EventArgs) Handles Button_IspravitTARGET.Click
        On Error Resume Next

        Dim podklusen As Boolean = GetCADPodklusen(True)
        ' When GetCADPodklusen returns False, nothing is reset and no confirmation appears.
        If Not podklusen Then Exit Sub

        Call TARGETSetNul()
        torvolio.TopMostMessageBox.Show("Ok", Button_IspravitTARGET.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next

        Call ModulParamControls.ResetParamNastrAndFormToDefault(ParamFormNastrObshii, Me)

        Call MessageModul.MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next

        ' If SaveFormProfil raises an error, On Error Resume Next skips the assignment and
        ' sohraneno stays False, so no message is shown.
        Dim sohraneno As Boolean = ModulProfilINI.SaveFormProfil(ParamFormNastrObshii, Me)
        If sohraneno Then
            MessageModul.MessageSetingsSave()
        End If

    End Sub
#End Region

End Class
