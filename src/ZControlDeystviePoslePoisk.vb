''' <summary>
''' A settings control for actions after a search. Checkboxes enable or disable their paired radio
''' buttons, and toggle buttons show or hide the Lisp, script and command-string panels while
''' swapping their icons. Browse buttons copy a chosen .lsp or .scr path into the matching text box.
''' The constructor builds the controls and then applies the active language. Each handler uses On
''' Error Resume Next, so a failing statement is skipped and the following ones still run.
''' </summary>
Public Class ZControlDeystviePoslePoisk
    ''' <summary>
    ''' Set to True only after InitializeComponent returns; nothing in this class reads it.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False

    Public Sub New()

        ' Because of On Error Resume Next, an exception inside InitializeComponent does not abort
        ' the constructor: the flag is still set and the language is still applied.
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        UserFormInitialize = True
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Call ZControlDeystviePoslePoiskLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        ' Double buffering is turned on when the control loads, not in the constructor.
        Call torvolio.FormControl.SetDoubleBuffering(Me)

    End Sub

    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs)
        On Error Resume Next

        ' The key arguments are passed on as they are; any filtering is done by AutoTolkoCifra.
        Call torvolio.API.AutoTolkoCifra(e)
    End Sub


    Private Sub Check_PeredPoiskVidelitRamki_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoslePoiskVidelitRamki.CheckedChanged
        On Error Resume Next

        ' Both radio buttons are usable only while the checkbox is checked; unchecking disables
        ' them but keeps whichever one is selected.
        Radio_PoslePoiskVidelitRamki.Enabled = Check_PoslePoiskVidelitRamki.Checked
        Radio_PoslePoiskNEVidelitRamki.Enabled = Check_PoslePoiskVidelitRamki.Checked
    End Sub

    Private Sub Check_PeredPoiskViewports_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoslePoiskViewports.CheckedChanged
        On Error Resume Next

        Radio_PoslePoiskViewportsON.Enabled = Check_PoslePoiskViewports.Checked
        Radio_PoslePoiskViewportsOFF.Enabled = Check_PoslePoiskViewports.Checked
    End Sub

    Private Sub Button_PeredPoiskLisp_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskLisp.Click
        On Error Resume Next
        ' Flips the panel's visibility. The icon then shows the next action: PanelClose16 while
        ' open, PanelExpand17 while hidden.
        If Not Panel_PoslePoiskLisp.Visible Then
            Panel_PoslePoiskLisp.Visible = True
            Button_PoslePoiskLisp.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePoiskLisp.Visible = False
            Button_PoslePoiskLisp.Image = My.Resources.PanelExpand17
        End If
    End Sub
    Private Sub Button_GetFileLisp1_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskGetFileLisp1.Click
        On Error Resume Next
        Dim DirFile As String = ""

        Dim OFD As New OpenFileDialog With
        {.Filter = "Lisp (*.lsp) |*.lsp",
         .Multiselect = False}
        ' With Multiselect off, FileNames(0) is the single chosen file; Cancel leaves DirFile
        ' empty.
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DirFile = OFD.FileNames(0)
        End If

        ' Returning early on an empty path keeps the previous text box value when the dialog is
        ' cancelled instead of blanking it.
        If DirFile = "" Then
            Exit Sub
        End If

        Text_PoslePoiskPutLispFile1.Text = DirFile

    End Sub
    ''' <summary>
    ''' Same steps as the first Lisp browse button, but it fills the second Lisp path box.
    ''' </summary>
    Private Sub Button_GetFileLisp2_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskGetFileLisp2.Click
        On Error Resume Next
        Dim DirFile As String = ""

        Dim OFD As New OpenFileDialog With
        {.Filter = "Lisp (*.lsp) |*.lsp",
         .Multiselect = False}
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DirFile = OFD.FileNames(0)
        End If

        If DirFile = "" Then
            Exit Sub
        End If

        Text_PoslePoiskPutLispFile2.Text = DirFile

    End Sub

    Private Sub Button_PeredPoiskScript_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskScript.Click
        On Error Resume Next
        If Not Panel_PoslePoiskScript.Visible Then
            Panel_PoslePoiskScript.Visible = True
            Button_PoslePoiskScript.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePoiskScript.Visible = False
            Button_PoslePoiskScript.Image = My.Resources.PanelExpand17
        End If
    End Sub
    ''' <summary>
    ''' Same browse pattern with a *.scr filter; it fills the first script path box.
    ''' </summary>
    Private Sub Button_GetFileScript1_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskGetFileScript1.Click
        On Error Resume Next
        Dim DirFile As String = ""

        Dim OFD As New OpenFileDialog With
        {.Filter = "Script (*.scr) |*.scr",
         .Multiselect = False}
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DirFile = OFD.FileNames(0)
        End If

        If DirFile = "" Then
            Exit Sub
        End If

        Text_PoslePoiskPutScriptFile1.Text = DirFile

    End Sub
    Private Sub Button_GetFileScript2_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskGetFileScript2.Click
        On Error Resume Next
        Dim DirFile As String = ""

        Dim OFD As New OpenFileDialog With
        {.Filter = "Script (*.scr) |*.scr",
         .Multiselect = False}
        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DirFile = OFD.FileNames(0)
        End If

        If DirFile = "" Then
            Exit Sub
        End If

        Text_PoslePoiskPutScriptFile2.Text = DirFile

    End Sub

    ''' <summary>
    ''' Same show/hide toggle and icon swap, applied to the command-string panel.
    ''' </summary>
    Private Sub Button_PeredPoiskComStr_Click(sender As Object, e As EventArgs) Handles Button_PoslePoiskComStr.Click
        On Error Resume Next
        If Not Panel_PoslePoiskComStr.Visible Then
            Panel_PoslePoiskComStr.Visible = True
            Button_PoslePoiskComStr.Image = My.Resources.PanelClose16
        Else
            Panel_PoslePoiskComStr.Visible = False
            Button_PoslePoiskComStr.Image = My.Resources.PanelExpand17
        End If
    End Sub
    Private Sub ShowHelpCommands(sender As Object, e As EventArgs) Handles Button_PoslePoiskSample.Click
        On Error Resume Next

        ' The help form is shown modally and disposed once ShowDialog returns, since a dialog
        ' closed this way is hidden rather than disposed.
        Dim frm As New FormTempHelpCommands : frm.ShowDialog() : frm.Dispose()
    End Sub
    Private Sub Check_PoslePoiskStartPrintPublish_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoslePoiskStartPrintPublish.CheckedChanged
        On Error Resume Next

        ' The Print and Publish choices are enabled only while the checkbox is checked.
        Radio_PoslePoiskStartPrint.Enabled = Check_PoslePoiskStartPrintPublish.Checked
        Radio_PoslePoiskStartPublish.Enabled = Check_PoslePoiskStartPrintPublish.Checked
    End Sub
End Class
