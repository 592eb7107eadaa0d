' A Windows Forms dialog that fills its controls from ParamFormNastrPrintPDF each time it is
' shown, lets the user pick where output files are saved, and resets or saves those values through
' ResetParamNastrAndFormToDefault and SaveFormProfil. Every handler starts with On Error Resume
' Next, so a failing statement is skipped and the next one runs.
Imports jalrorio.torvolio
Imports jalrorio.torvolio.API
Partial Public Class FormTempNastrPrintPDF
    Inherits Form

    ''' <summary>
    ''' Stays False while InitializeComponent sets initial control states, so the CheckedChanged
    ''' handlers exit instead of reacting to designer values.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next

        InitializeComponent()

        UserFormInitialize = True

        ' The language is applied here and again on every show in Form_VisibleChanged.
        FormTempNastrPrintPDFLang.ApplyLanguage(Me, ActivLang)

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next

    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)

        Me.Location = New Point(0, 0)

        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next

        ' VisibleChanged also fires when the form is hidden; only showing continues.
        If sender.Visible = False Then Exit Sub

        FormTempNastrPrintPDFLang.ApplyLanguage(Me, ActivLang)

        ' Runs on every show, after the language pass, with the stored parameters and this form.
        SetParamNastrToFormControls(ParamFormNastrPrintPDF, Me)

    End Sub

    Private Sub Text_StrokaNameFile_Leave(sender As Object, e As EventArgs) Handles Text_StrokaNameFile.Leave
        On Error Resume Next

        ' Only an exactly empty string is replaced on leaving; whitespace stays as typed.
        If Text_StrokaNameFile.Text = "" Then
            Text_StrokaNameFile.Text = "10-11-1-30-20"
        End If

    End Sub

    Private Sub Text_Razdelitel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_Razdelitel.KeyPress
        On Error Resume Next

        AutoZapretCpecSimvolWindows(e)

    End Sub

    Private Sub TolkoCifraMnogoTire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StrokaNameFile.KeyPress
        On Error Resume Next

        AutoTolkoCifraMnogoTire(e)

    End Sub

    Private Sub Radio_SaveFileVozle_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileVozle.CheckedChanged
        On Error Resume Next

        ' Each radio sets which of the path box, browse button and folder-name box are enabled;
        ' these handlers do not read Checked.
        If UserFormInitialize = False Then Exit Sub

        Text_PutSaveKuda.Enabled = False
        Button_ViborSaveKuda.Enabled = False
        Text_NamePapkaSavePDF.Enabled = False

    End Sub
    Private Sub Radio_SaveFileToFolder_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileToFolder.CheckedChanged
        On Error Resume Next

        If UserFormInitialize = False Then Exit Sub

        Text_PutSaveKuda.Enabled = True
        Button_ViborSaveKuda.Enabled = True
        Text_NamePapkaSavePDF.Enabled = False

    End Sub
    Private Sub Radio_SaveFileToSubFolder_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SaveFileToSubFolder.CheckedChanged
        On Error Resume Next

        If UserFormInitialize = False Then Exit Sub

        Text_PutSaveKuda.Enabled = False
        Button_ViborSaveKuda.Enabled = False
        Text_NamePapkaSavePDF.Enabled = True

    End Sub

    Private Sub Button_ViborSaveKuda_Click(sender As Object, e As EventArgs) Handles Button_ViborSaveKuda.Click
        On Error Resume Next

        ' If this text is not an existing folder, the dialog opens with an empty start path.
        Dim fff As String = Text_PutSaveKuda.Text

        If Unicode.UnicodeNaitiPapku(fff) = False Then fff = ""

        Dim fff2 As String = FolderSelectDialog.ShowOne(Me.Handle, fff, Lang_FolderSelect).FileName

        ' An empty FileName means the dialog was cancelled, and the text box stays unchanged.
        If fff2 = "" Then Exit Sub

        ' The chosen path is checked again before being written back.
        If Unicode.UnicodeNaitiPapku(fff2) Then
            Text_PutSaveKuda.Text = fff2
        Else
            TopMostMessageBox.Show(Lang_FolderNotFound, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Check_UchetAutopovorot_CheckedChanged(sender As Object, e As EventArgs) Handles Check_UchetAutopovorot.CheckedChanged
        On Error Resume Next

        If UserFormInitialize = False Then Exit Sub  'если форма еще не загружена, то выход - это при загрузке формы
        ' The notice appears only after construction and when ZapuskProgrammi is True.
        If ZapuskProgrammi = False Then Exit Sub

        If Me.Check_UchetAutopovorot.Checked Then
            ' The notice text is taken from the TXT_Vnimanie control on this form.
            TopMostMessageBox.Show(TXT_Vnimanie.Text, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next

        ResetParamNastrAndFormToDefault(ParamFormNastrPrintPDF, Me)

        MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next

        ' The confirmation is shown only when SaveFormProfil returns True.
        If SaveFormProfil(ParamFormNastrPrintPDF, Me) = False Then Exit Sub

        MessageSetingsSave()

    End Sub

End Class
