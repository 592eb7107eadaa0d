' Settings form for automatic folder printing, bound to the shared parameter object
' ModulParamControlsForm.ParamFormNastrAutoFolderPrint. Each time the form is shown, it applies
' the active language and copies the stored parameters into the controls. The save button writes
' them back through ModulProfilINI, and the default button resets both the object and the
' controls. Two buttons fill path fields from a folder dialog, the radio buttons enable the
' save-location fields that match the chosen option, and the auto-print checkbox is mirrored onto
' FormPrint.
Partial Public Class FormTempNastrAutoFolderPrint

    ''' <summary>
    ''' Stays False while InitializeComponent runs, so guarded handlers return early while the
    ''' designer sets initial states; it becomes True right after.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    Sub New()
        On Error Resume Next

        InitializeComponent()

        UserFormInitialize = True

        ' Language is applied here and again on every showing, so a change of ActivLang between
        ' showings takes effect.
        FormTempNastrAutoFolderPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Public Sub SubStartForm()

        On Error Resume Next

    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        torvoLio.FormControl.SetDoubleBuffering(Me)

        Me.Location = New Point(0, 0)

        SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        On Error Resume Next

        ' VisibleChanged also fires on hiding; only showing reloads, so unsaved edits in the
        ' controls are replaced by the stored parameters each time the form opens.
        If sender.Visible = False Then Exit Sub
        FormTempNastrAutoFolderPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrAutoFolderPrint)(ModulParamControlsForm.ParamFormNastrAutoFolderPrint, Me)

    End Sub

    Private Sub TextCifraPusto_Leave(sender As Object, e As EventArgs) Handles Text_PeriodProverka.Leave

        On Error Resume Next

        ' Leaving the period field empty puts "0" back, while the KeyPress handler limits typed
        ' keys to digits.
        If sender.text = "" Then sender.text = "0"

    End Sub

    Private Sub Check_AutoFolderPrint_CheckedChanged(sender As Object, e As EventArgs) Handles Check_AutoFolderPrint.CheckedChanged

        On Error Resume Next

        If UserFormInitialize = False Then Exit Sub 'обновление формы - выход

        ' Both states are copied, so unchecking here also unchecks the matching checkbox on
        ' FormPrint.
        If Check_AutoFolderPrint.Checked = True Then
            FormPrint.Check_AutoFolderPrint.Checked = True
        Else
            FormPrint.Check_AutoFolderPrint.Checked = False
        End If

    End Sub

    Private Sub Button_ViborPutFolderPrint_Click(sender As Object, e As EventArgs) Handles Button_ViborPutFolderPrint.Click

        On Error Resume Next

        Dim strPutFolder = ""

        strPutFolder = Text_PutFolderPrint.Text

        ' The dialog starts at the current path only when the path check passes; otherwise it
        ' starts with an empty path.
        If torvoLio.Unicode.UnicodeNaitiPapku(strPutFolder) = False Then strPutFolder = ""

        Dim OpenFileDialogOne = torvoLio.FolderSelectDialog.ShowOne(Me.Handle, strPutFolder, Lang_FolderSelect)

        Dim OpenFileNameNew = OpenFileDialogOne.FileName
        ' An empty name means the dialog returned nothing, and the field keeps its old text.
        If OpenFileNameNew = "" Then Exit Sub

        ' The chosen path is checked again; if the check fails, an error box is shown and the
        ' field is left unchanged.
        If torvoLio.Unicode.UnicodeNaitiPapku(OpenFileNameNew) = True Then
            Text_PutFolderPrint.Text = OpenFileNameNew
        Else
            torvoLio.TopMostMessageBox.Show(Lang_FolderNotFound, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub ProverkaAutoTolkoCifra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PeriodProverka.KeyPress

        On Error Resume Next

        torvoLio.API.AutoTolkoCifra(e)

    End Sub

    Private Sub Radio_SaveFileVozle_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileVozle.CheckedChanged

        On Error Resume Next
        ' Of the four save options, only SaveFileToFolder enables the destination path and its
        ' button, and only SaveFileToSubFolder enables the folder name field.
        If (UserFormInitialize = False) Then Exit Sub 'обновление формы - выход

        Text_PutSaveKuda.Enabled = False
        Button_ViborSaveKuda.Enabled = False
        Text_NamePapkaSave.Enabled = False

    End Sub

    Private Sub Radio_SaveFileToFolder_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileToFolder.CheckedChanged

        Text_PutSaveKuda.Enabled = True
        Button_ViborSaveKuda.Enabled = True
        Text_NamePapkaSave.Enabled = False

    End Sub

    Private Sub Radio_SaveFileToSubFolder_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileToSubFolder.CheckedChanged

        Text_PutSaveKuda.Enabled = False
        Button_ViborSaveKuda.Enabled = False
        Text_NamePapkaSave.Enabled = True

    End Sub

    Private Sub Radio_SaveFileDelete_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileDelete.CheckedChanged

        Text_PutSaveKuda.Enabled = False
        Button_ViborSaveKuda.Enabled = False
        Text_NamePapkaSave.Enabled = False

    End Sub

    Private Sub Button_ViborSaveKuda_Click(sender As Object, e As EventArgs) Handles Button_ViborSaveKuda.Click

        On Error Resume Next

        Dim strPutFolder = ""

        strPutFolder = Text_PutSaveKuda.Text

        ' This follows the same flow as the print folder button but fills the save destination
        ' field.
        If torvoLio.Unicode.UnicodeNaitiPapku(strPutFolder) = False Then strPutFolder = ""

        Dim OpenFileDialogOne = torvoLio.FolderSelectDialog.ShowOne(Me.Handle, strPutFolder, Lang_FolderSelect)

        Dim OpenFileNameNew = OpenFileDialogOne.FileName
        If OpenFileNameNew = "" Then Exit Sub

        If torvoLio.Unicode.UnicodeNaitiPapku(OpenFileNameNew) = True Then
            Text_PutSaveKuda.Text = OpenFileNameNew
        Else
            torvoLio.TopMostMessageBox.Show(Lang_FolderNotFound, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click

        On Error Resume Next

        ' This resets the parameter object and the form controls together, then shows the defaults
        ' message.
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrAutoFolderPrint)(ModulParamControlsForm.ParamFormNastrAutoFolderPrint, Me)

        MessageModul.MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        On Error Resume Next

        ' The confirmation appears only when SaveFormProfil returns True; otherwise nothing is
        ' shown.
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormNastrAutoFolderPrint, Me) = True Then MessageModul.MessageSetingsSave()

    End Sub

End Class
