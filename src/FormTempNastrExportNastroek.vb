''' <summary>
''' Form that explains how to carry the program's settings over to another computer, with a button
''' that opens the settings folder. Its captions come from FormTempNastrExportNastroekLang, which
''' the constructor applies once and which is applied again each time the form becomes visible.
''' </summary>
Public Class FormTempNastrExportNastroek

    Private UserFormInitialize As Boolean = False

    Sub New()
        On Error Resume Next

        ' Этот вызов является обязательным для дизайнера.
        InitializeComponent()
        UserFormInitialize = True

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        FormTempNastrExportNastroekLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Sub SubStartForm()
        On Error Resume Next

    End Sub


    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        torvolio.FormControl.SetDoubleBuffering(Me)


        Me.Location = New Point(0, 0)
        SubStartForm()
    End Sub

    Private Sub Button_OpenFolderSetings_Click(sender As Object, e As EventArgs) Handles Button_OpenFolderSetings.Click
        On Error Resume Next

        ' The folder is opened only when this check finds it; otherwise a message names the path
        ' that was not found.
        If torvolio.Unicode.UnicodeNaitiPapku(PutPapkaSaveOpenINI) Then
            torvolio.FileParam.ProcessStartOpenFile(PutPapkaSaveOpenINI)
        Else
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_FolderNotFound & " " & PutPapkaSaveOpenINI, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next

        ' Hiding the form also raises this event. Captions are refreshed only when it is shown,
        ' which picks up a language change made while it was hidden.
        If sender.Visible = False Then
            Exit Sub
        End If

        FormTempNastrExportNastroekLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

End Class
