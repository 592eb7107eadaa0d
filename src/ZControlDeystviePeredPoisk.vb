''' <summary>
''' контрол панели: делать-перед-поиском
''' </summary>
Public Class ZControlDeystviePeredPoisk

    ''' <summary>
    ''' Set to True in the constructor once InitializeComponent has run; nothing in this class reads
    ''' it.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    Public Sub New()

        ' On Error Resume Next means a failure inside InitializeComponent does not stop the
        ' constructor, so the language step below still runs.
        On Error Resume Next

        ' Этот вызов является обязательным для конструктора. Обязательный вызов конструктора компонентов.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True
        ' Runs after InitializeComponent because it works on this control's child controls, which
        ' only exist once the designer code has created them.
        ZControlDeystviePeredPoiskLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next

        ' Applied on Load rather than in the constructor, so it acts on the fully built control.
        torvolio.FormControl.SetDoubleBuffering(Me)

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it only runs for controls whose KeyPress is attached to it
    ''' elsewhere; it hands the key event straight to torvolio.API.AutoTolkoCifra.
    ''' </summary>
    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs)
        On Error Resume Next
        torvolio.API.AutoTolkoCifra(e)
    End Sub

    Private Sub Check_PeredPoiskVidelitRamki_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PeredPoiskVidelitRamki.CheckedChanged
        On Error Resume Next
        ' Both radio buttons follow the checkbox: unchecking disables them but keeps whichever one
        ' was selected, so re-checking restores the earlier choice.
        Radio_PeredPoiskVidelitRamki.Enabled = Check_PeredPoiskVidelitRamki.Checked
        Radio_PeredPoiskNEVidelitRamki.Enabled = Check_PeredPoiskVidelitRamki.Checked
    End Sub

    Private Sub Check_PeredPoiskViewports_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PeredPoiskViewports.CheckedChanged
        On Error Resume Next
        ' Same pattern as the frame options: the viewport on/off radios are usable only while
        ' their checkbox is ticked.
        Radio_PeredPoiskViewportsON.Enabled = Check_PeredPoiskViewports.Checked
        Radio_PeredPoiskViewportsOFF.Enabled = Check_PeredPoiskViewports.Checked
    End Sub

    Private Sub Button_PeredPoiskLisp_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskLisp.Click
        On Error Resume Next
        ' Toggles the Lisp panel, and the button image shows the current state: PanelClose16 while
        ' the panel is open, PanelExpand17 while it is hidden. The script and command-string
        ' buttons use the same scheme.
        If Panel_PeredPoiskLisp.Visible = False Then
            Panel_PeredPoiskLisp.Visible = True
            Button_PeredPoiskLisp.Image = My.Resources.Resources.PanelClose16
        Else
            Panel_PeredPoiskLisp.Visible = False
            Button_PeredPoiskLisp.Image = My.Resources.Resources.PanelExpand17
        End If
    End Sub

    Private Sub Button_GetFileLisp1_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskGetFileLisp1.Click

        On Error Resume Next
        ' Starts empty so that a cancelled dialog leaves it empty and the handler exits without
        ' touching the text box.
        Dim curPath As String = ""
        Dim openNewFile As New OpenFileDialog
        With openNewFile
            ' The text before the bar is what the dialog shows; the pattern after it limits the
            ' list to .lsp files.
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With
        ' показываем диалоговое окно
        If openNewFile.ShowDialog() = DialogResult.OK Then
            ' With Multiselect off, FileNames holds exactly the one chosen file, so index 0 is it.
            curPath = openNewFile.FileNames(0)
        End If

        ' An empty path means the dialog was cancelled, so the previously entered path stays in
        ' the text box.
        If curPath = "" Then
            Exit Sub
        Else
            Text_PeredPoiskPutLispFile1.Text = curPath
        End If

    End Sub

    ''' <summary>
    ''' Same as the first Lisp picker, but it writes the chosen path into the second Lisp text box.
    ''' </summary>
    Private Sub Button_GetFileLisp2_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskGetFileLisp2.Click

        On Error Resume Next
        Dim curPath As String = ""
        Dim openNewFile As New OpenFileDialog
        With openNewFile
            .Filter = "Lisp (*.lsp) |*.lsp"
            .Multiselect = False
        End With
        ' показываем диалоговое окно
        If openNewFile.ShowDialog() = DialogResult.OK Then
            curPath = openNewFile.FileNames(0)
        End If

        If curPath = "" Then
            Exit Sub
        Else
            Text_PeredPoiskPutLispFile2.Text = curPath
        End If

    End Sub

    Private Sub Button_PeredPoiskScript_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskScript.Click
        On Error Resume Next
        If Panel_PeredPoiskScript.Visible = False Then
            Panel_PeredPoiskScript.Visible = True
            Button_PeredPoiskScript.Image = My.Resources.Resources.PanelClose16
        Else
            Panel_PeredPoiskScript.Visible = False
            Button_PeredPoiskScript.Image = My.Resources.Resources.PanelExpand17
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the Lisp pickers, with the filter set to .scr script files and the result going
    ''' to the first script text box.
    ''' </summary>
    Private Sub Button_GetFileScript1_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskGetFileScript1.Click

        On Error Resume Next
        Dim curPath As String = ""
        Dim openNewFile As New OpenFileDialog
        With openNewFile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With
        ' показываем диалоговое окно
        If openNewFile.ShowDialog() = DialogResult.OK Then
            curPath = openNewFile.FileNames(0)
        End If

        If curPath = "" Then
            Exit Sub
        Else
            Text_PeredPoiskPutScriptFile1.Text = curPath
        End If

    End Sub

    ''' <summary>
    ''' Second script picker; it differs from the first only in the text box it fills.
    ''' </summary>
    Private Sub Button_GetFileScript2_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskGetFileScript2.Click

        On Error Resume Next
        Dim curPath As String = ""
        Dim openNewFile As New OpenFileDialog
        With openNewFile
            .Filter = "Script (*.scr) |*.scr"
            .Multiselect = False
        End With
        ' показываем диалоговое окно
        If openNewFile.ShowDialog() = DialogResult.OK Then
            curPath = openNewFile.FileNames(0)
        End If

        If curPath = "" Then
            Exit Sub
        Else
            Text_PeredPoiskPutScriptFile2.Text = curPath
        End If

    End Sub

    Private Sub Button_PeredPoiskComStr_Click(sender As Object, e As EventArgs) Handles Button_PeredPoiskComStr.Click
        On Error Resume Next
        If Panel_PeredPoiskComStr.Visible = False Then
            Panel_PeredPoiskComStr.Visible = True
            Button_PeredPoiskComStr.Image = My.Resources.Resources.PanelClose16
        Else
            Panel_PeredPoiskComStr.Visible = False
            Button_PeredPoiskComStr.Image = My.Resources.Resources.PanelExpand17
        End If
    End Sub

    Private Sub ShowHelpCommands(sender As Object, e As EventArgs) Handles Button_PeredPoiskSample.Click
        On Error Resume Next

        Dim forma As New FormTempHelpCommands
        ' ShowDialog blocks until the help window closes. A form shown modally is not disposed
        ' when it closes, so Dispose follows explicitly.
        forma.ShowDialog()
        forma.Dispose()

    End Sub

End Class
