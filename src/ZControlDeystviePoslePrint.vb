' Settings control whose handlers manage its own input widgets and open dialogs: two check boxes
' each enable or disable a pair of radio buttons, three buttons expand or collapse a panel and
' swap their icon, four buttons pick a file and copy its path into a text box, and one button
' shows a modal help form. The constructor builds the designer controls before applying the active
' language, since that pass works on those controls. Every handler starts with On Error Resume
' Next, so a failing statement is skipped and the next one still runs.
Imports jalrorio.torvolio
Imports System.Windows.Forms

Public Class ZControlDeystviePoslePrint

    ''' <summary>
    ''' Becomes True once the constructor has created the designer controls.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False
    Public Sub New()
        On Error Resume Next
        '' This call is required by the designer.
        InitializeComponent()

        UserFormInitialize = True
        ' Must follow InitializeComponent, because the controls it translates do not exist before
        ' that call.
        ZControlDeystviePoslePrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        Call FormControl.SetDoubleBuffering(Me)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it only runs for controls attached to it with AddHandler or in the
    ''' designer; it passes the key event to API.AutoTolkoCifra.
    ''' </summary>
    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs)
        On Error Resume Next
        Call API.AutoTolkoCifra(e)
    End Sub

    Private Sub Check_PeredPoiskVidelitRamki_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoslePrintVidelitRamki.CheckedChanged
        On Error Resume Next
        ' Unchecking greys out both radio buttons but does not change which one is selected, so
        ' the earlier choice returns when the box is checked again.
        Radio_PoslePrintVidelitRamki.Enabled = Check_PoslePrintVidelitRamki.Checked
        Radio_PoslePrintNEVidelitRamki.Enabled = Check_PoslePrintVidelitRamki.Checked
    End Sub

    Private Sub Check_PeredPoiskViewports_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoslePrintViewports.CheckedChanged
        On Error Resume Next
        ' Same enable rule as the frame radio pair, applied to the viewport ON/OFF pair.
        Radio_PoslePrintViewportsON.Enabled = Check_PoslePrintViewports.Checked
        Radio_PoslePrintViewportsOFF.Enabled = Check_PoslePrintViewports.Checked
    End Sub

    Private Sub Button_PeredPoiskLisp_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintLisp.Click
        On Error Resume Next
        ' The panel's Visible property is the toggle state; opening shows the close icon and
        ' closing shows the expand icon, so the image names the next action.
        If Panel_PoslePrintLisp.Visible = False Then
            Panel_PoslePrintLisp.Visible = True
            Button_PoslePrintLisp.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePrintLisp.Visible = False
            Button_PoslePrintLisp.Image = My.Resources.PanelExpand17
        End If
    End Sub

    Private Sub Button_GetFileLisp1_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintGetFileLisp1.Click
        On Error Resume Next
        ' Starts empty so a cancelled dialog hits the early exit and leaves the existing path in
        ' the text box untouched.
        Dim FileList As String = ""
        Dim openfile As New OpenFileDialog()
        With openfile
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With
        If openfile.ShowDialog() = DialogResult.OK Then
            ' Multiselect is off, so FileNames holds a single entry and index 0 is the chosen
            ' file.
            FileList = openfile.FileNames(0)
        End If
        If FileList = "" Then Exit Sub
        Text_PoslePrintPutLispFile1.Text = FileList
    End Sub

    ''' <summary>
    ''' Same flow as the first Lisp picker, but fills the second Lisp path box.
    ''' </summary>
    Private Sub Button_GetFileLisp2_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintGetFileLisp2.Click
        On Error Resume Next
        Dim FileList As String = ""
        Dim openfile As New OpenFileDialog()
        With openfile
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With
        If openfile.ShowDialog() = DialogResult.OK Then
            FileList = openfile.FileNames(0)
        End If
        If FileList = "" Then Exit Sub
        Text_PoslePrintPutLispFile2.Text = FileList
    End Sub

    Private Sub Button_PeredPoiskScript_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintScript.Click
        On Error Resume Next
        If Panel_PoslePrintScript.Visible = False Then
            Panel_PoslePrintScript.Visible = True
            Button_PoslePrintScript.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePrintScript.Visible = False
            Button_PoslePrintScript.Image = My.Resources.PanelExpand17
        End If
    End Sub

    ''' <summary>
    ''' Same flow with the .scr filter, filling the first script path box.
    ''' </summary>
    Private Sub Button_GetFileScript1_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintGetFileScript1.Click
        On Error Resume Next
        Dim FileList As String = ""
        Dim openfile As New OpenFileDialog()
        With openfile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With
        If openfile.ShowDialog() = DialogResult.OK Then
            FileList = openfile.FileNames(0)
        End If
        If FileList = "" Then Exit Sub
        Text_PoslePrintPutScriptFile1.Text = FileList
    End Sub

    ''' <summary>
    ''' Same as the first script picker, writing to the second script path box.
    ''' </summary>
    Private Sub Button_GetFileScript2_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintGetFileScript2.Click
        On Error Resume Next
        Dim FileList As String = ""
        Dim openfile As New OpenFileDialog()
        With openfile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With
        If openfile.ShowDialog() = DialogResult.OK Then
            FileList = openfile.FileNames(0)
        End If
        If FileList = "" Then Exit Sub
        Text_PoslePrintPutScriptFile2.Text = FileList
    End Sub

    Private Sub Button_PeredPoiskComStr_Click(sender As Object, e As EventArgs) Handles Button_PoslePrintComStr.Click
        On Error Resume Next
        ' Same toggle as the Lisp panel, for the command string panel.
        If Panel_PoslePrintComStr.Visible = False Then
            Panel_PoslePrintComStr.Visible = True
            Button_PoslePrintComStr.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePrintComStr.Visible = False
            Button_PoslePrintComStr.Image = My.Resources.PanelExpand17
        End If
    End Sub

    Private Sub ShowHelpCommands(sender As Object, e As EventArgs) Handles Button_PoslePrintSample.Click
        On Error Resume Next
        Dim FormHelpCommands As New FormTempHelpCommands
        ' ShowDialog blocks until the help form closes; a form shown modally is not disposed on
        ' close, so Dispose is called here.
        FormHelpCommands.ShowDialog()
        FormHelpCommands.Dispose()
    End Sub

End Class
