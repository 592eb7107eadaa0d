''' <summary>
''' Shows a progress window while a search runs, and lets the user stop it. The constructor builds
''' the controls and applies the active language, and Load sets the title, topmost mode and
''' position. VisibleChanged runs each time the form is shown: it re-translates the labels and
''' re-centres the form on FormPrint. Cancel sets the shared ModulAPIPublic.Prervat flag, replaces
''' the progress fields with the stop message and clears ZagruzkaFormShow.
''' </summary>
Public Class FormTempPoiskZagruzka

    Private UserFormInitialize As Boolean = False
    Public Sub New()
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        ' The flag is set here, but none of this class's handlers reads it.
        UserFormInitialize = True
        FormTempPoiskZagruzkaLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        Me.Text = ModulAPIPublic.NamePrograma
        ' The topmost mode is set on both branches, so the form never keeps a state left from an
        ' earlier show.
        If ParamFormNastrProgramm.Settings.Check_PoverhVsehFZagruzka.Value = True Then
            torvolio.FormControl.FormTopMostPoverhVsehProgram(Me, True)
        Else
            torvolio.FormControl.FormTopMostPoverhVsehProgram(Me, False)
        End If
        Call torvolio.FormControl.FormLocationCentr(FormPrint, Me)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' A hide also raises this event, so the work below runs only when the form becomes
        ' visible.
        If sender.Visible = False Then
            Exit Sub
        End If
        FormTempPoiskZagruzkaLang.ApplyLanguage(Me, ModulLang.ActivLang)
        Call torvolio.FormControl.FormLocationCentr(FormPrint, Me)
    End Sub
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ' The stop request travels only through this shared flag, which the running process is
        ' expected to check.
        ModulAPIPublic.Prervat = True
        Application.DoEvents()
        Dim String_ As String = LangAllModul.Lang_ProcessStop
        Me.TXT_Dokument.Text = String_
        Me.TXT_Vsego.Text = String_
        Me.TXT_Nomer.Text = String_
        Me.TXT_BlockVsego.Text = String_
        Me.TXT_BlockNomer.Text = String_
        Application.DoEvents()
        ZagruzkaFormShow = False
    End Sub
End Class
