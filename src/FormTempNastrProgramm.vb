' A settings window for the program that refreshes its controls from the stored program parameters
' each time it becomes visible. Its buttons open the program folder, show start help, news or
' update info, reset settings to defaults, or save them and set autostart. Every handler uses On
' Error Resume Next, so a failing statement is skipped silently and the next one runs.
Imports System.Windows.Forms
Imports jalrorio.torvolio

Public Class FormTempNastrProgramm

    Public Sub New()
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора форм Windows.

        InitializeComponent()

        ' Field initializers run before this constructor body, so the False initializer below does
        ' not overwrite this True.
        UserFormInitialize = True


        FormTempNastrProgrammLang.ApplyLanguage(Me, ActivLang)

    End Sub

    Private UserFormInitialize As Boolean = False

    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        ' Each load pins the window to the screen's top-left corner.
        Me.Location = New Point(0, 0)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding also raises VisibleChanged, so the refresh below runs only when the form is shown
        ' and each showing reflects the current parameters.
        If sender.Visible = False Then Exit Sub

        FormTempNastrProgrammLang.ApplyLanguage(Me, ActivLang)

        SetParamNastrToFormControls(Of ParFormNastrProgramm)(ParamFormNastrProgramm, Me)
    End Sub
    Private Sub Button_OpenFolderProgram_Click(sender As Object, e As EventArgs) Handles Button_OpenFolderProgram.Click
        On Error Resume Next

        ' When the folder is not found, the message shows the searched path after the localized
        ' text.
        If Unicode.UnicodeNaitiPapku(MeFolderPath) Then
            FileParam.ProcessStartOpenFile(MeFolderPath)
        Else
            TopMostMessageBox.Show($"{Lang_FolderNotFound} {MeFolderPath}", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#Region "Start Help and News"
    Private Sub Button_ShowStartHelp_Click(sender As Object, e As EventArgs) Handles Button_ShowStartHelp.Click
        On Error Resume Next
        ' Only one help window exists at a time; while an undisposed one remains, the click does
        ' nothing.
        If FormStartHelp Is Nothing OrElse FormStartHelp.IsDisposed Then
            FormStartHelp = New FormTempStartHelp
            FormStartHelp.Show(Me)
        End If
    End Sub
    Private Sub Button_ShowNews_Click(sender As Object, e As EventArgs) Handles Button_ShowNews.Click
        On Error Resume Next
        ShowNews(False)
    End Sub
    Private Sub Button_ShowUpdate_Click(sender As Object, e As EventArgs) Handles Button_ShowUpdate.Click
        On Error Resume Next
        ShowUpdate(False)
    End Sub
#End Region

    '--------------------------------------------
    '  - ПАРАМЕТРЫ на этой форме
    '--------------------------------------------

    ' Кнопка по умолчанию настройки
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ResetParamNastrAndFormToDefault(Of ParFormNastrProgramm)(ParamFormNastrProgramm, Me)
        MessageSetingsDefault()
    End Sub

    ' Кнопка Сохранить настройки
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next

        Dim PutPrg As String = Application.ExecutablePath

        ' Autostart is added or removed from the checkbox state before saving and regardless of
        ' whether the save succeeds.
        If Check_Avtozapusk.Checked = True Then
            Sistema.StartupAddToFolderStartup(PutPrg)
        Else
            Sistema.StartupDeleteToFolderStartup(PutPrg)
        End If

        ' The confirmation appears only when SaveFormProfil returns True.
        If SaveFormProfil(ParamFormNastrProgramm, Me) Then MessageSetingsSave()

    End Sub
End Class
