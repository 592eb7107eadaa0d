' Builds the options for actions to run before printing, on a class whose controls come from
' designer code. Two check boxes each enable or disable a pair of radio buttons. Three toggle
' buttons show or hide the Lisp, script and command-string panels. Browse buttons fill path text
' boxes with a chosen .lsp or .scr file, and a sample button opens a help dialog. Every handler
' starts with On Error Resume Next, so a failing statement is skipped and the next one still runs.
Imports jalrorio.torvolio

Public Class ZControlDeystviePeredPrint
    ''' <summary>
    ''' This is False while InitializeComponent runs and True afterwards, so code that reads it can
    ''' tell events raised during designer setup from later ones.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    Public Sub New()
        MyBase.New()
        On Error Resume Next
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UserFormInitialize = True


        'translate
        ZControlDeystviePeredPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only for controls it is attached to in some other
    ''' way; all key filtering is left to API.AutoTolkoCifra.
    ''' </summary>
    Private Sub TolkoCifra_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        On Error Resume Next
        API.AutoTolkoCifra(e)
    End Sub
    Private Sub Check_PeredPoiskVidelitRamki_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check_PeredPrintVidelitRamki.CheckedChanged
        On Error Resume Next
        ' The radio pair is usable only while the check box is ticked; disabling them does not
        ' clear their Checked state, so the last choice is kept.
        Radio_PeredPrintVidelitRamki.Enabled = Check_PeredPrintVidelitRamki.Checked
        Radio_PeredPrintNEVidelitRamki.Enabled = Check_PeredPrintVidelitRamki.Checked
    End Sub
    Private Sub Check_PeredPoiskViewports_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Check_PeredPrintViewports.CheckedChanged
        On Error Resume Next
        Radio_PeredPrintViewportsON.Enabled = Check_PeredPrintViewports.Checked
        Radio_PeredPrintViewportsOFF.Enabled = Check_PeredPrintViewports.Checked
    End Sub
    Private Sub Button_PeredPoiskLisp_Click(sender As System.Object, e As System.EventArgs) Handles Button_PeredPrintLisp.Click
        On Error Resume Next
        ' The button image shows the next action: PanelClose16 while the panel is open and
        ' PanelExpand17 while it is hidden.
        If Panel_PeredPrintLisp.Visible = False Then
            Panel_PeredPrintLisp.Visible = True
            Button_PeredPrintLisp.Image = My.Resources.PanelClose16
        Else
            Panel_PeredPrintLisp.Visible = False
            Button_PeredPrintLisp.Image = My.Resources.PanelExpand17
        End If
    End Sub
    Private Sub Button_GetFileLisp1_Click(sender As Object, e As EventArgs) Handles Button_PeredPrintGetFileLisp1.Click
        On Error Resume Next
        Dim put As String = ""
        Dim GetFile As New OpenFileDialog
        With GetFile
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With

        ' With Multiselect off, FileNames(0) is the single chosen file; on Cancel, put stays
        ' empty.
        If GetFile.ShowDialog() = DialogResult.OK Then
            put = GetFile.FileNames(0)
        End If

        ' An empty path means the dialog was cancelled, so the text box keeps its earlier value
        ' instead of being cleared.
        If put = "" Then
            Exit Sub
        End If
        Text_PeredPrintPutLispFile1.Text = put
    End Sub
    Private Sub Button_GetFileLisp2_Click(sender As Object, e As EventArgs) Handles Button_PeredPrintGetFileLisp2.Click
        On Error Resume Next
        Dim put As String = ""
        Dim GetFile As New OpenFileDialog
        With GetFile
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With

        ' This works like the first Lisp picker but fills the second path box.
        If GetFile.ShowDialog() = DialogResult.OK Then
            put = GetFile.FileNames(0)
        End If

        If put = "" Then
            Exit Sub
        End If
        Text_PeredPrintPutLispFile2.Text = put
    End Sub
    Private Sub Button_PeredPoiskScript_Click(sender As System.Object, e As System.EventArgs) Handles Button_PeredPrintScript.Click
        On Error Resume Next
        If Panel_PeredPrintScript.Visible = False Then
            Panel_PeredPrintScript.Visible = True
            Button_PeredPrintScript.Image = My.Resources.PanelClose16
        Else
            Panel_PeredPrintScript.Visible = False
            Button_PeredPrintScript.Image = My.Resources.PanelExpand17
        End If
    End Sub
    Private Sub Button_GetFileScript1_Click(sender As Object, e As EventArgs) Handles Button_PeredPrintGetFileScript1.Click
        On Error Resume Next
        Dim put As String = ""
        Dim GetFile As New OpenFileDialog
        With GetFile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With

        ' The script pickers work like the Lisp ones but filter on *.scr.
        If GetFile.ShowDialog() = DialogResult.OK Then
            put = GetFile.FileNames(0)
        End If

        If put = "" Then
            Exit Sub
        End If
        Text_PeredPrintPutScriptFile1.Text = put
    End Sub
    Private Sub Button_GetFileScript2_Click(sender As Object, e As EventArgs) Handles Button_PeredPrintGetFileScript2.Click
        On Error Resume Next
        Dim put As String = ""
        Dim GetFile As New OpenFileDialog
        With GetFile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With

        If GetFile.ShowDialog() = DialogResult.OK Then
            put = GetFile.FileNames(0)
        End If

        If put = "" Then
            Exit Sub
        End If
        Text_PeredPrintPutScriptFile2.Text = put
    End Sub
    Private Sub Button_PeredPoiskComStr_Click(sender As System.Object, e As System.EventArgs) Handles Button_PeredPrintComStr.Click
        On Error Resume Next
        ' This toggles the command-string panel in the same way as the Lisp and script panels.
        If Panel_PeredPrintComStr.Visible = False Then
            Panel_PeredPrintComStr.Visible = True
            Button_PeredPrintComStr.Image = My.Resources.PanelClose16
        Else
            Panel_PeredPrintComStr.Visible = False
            Button_PeredPrintComStr.Image = My.Resources.PanelExpand17
        End If
    End Sub
    Private Sub ShowHelpCommands(sender As Object, e As EventArgs) Handles Button_PeredPrintSample.Click
        On Error Resume Next
        Dim Dialog As New FormTempHelpCommands
        ' ShowDialog blocks until the help form closes, and a form shown modally is not disposed
        ' on close, so Dispose is called here explicitly.
        Dialog.ShowDialog()
        Dialog.Dispose()
    End Sub
End Class
