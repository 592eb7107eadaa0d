' Shows news text in a localized dialog, opens links in it or the program site, and on OK can save
' the text to a file. The constructor switches the thread's UI culture to ActivLang only while the
' controls are built, and closing hands focus back to the owner form.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Threading

Public Class FormTempNews

    '  Переменные
    Public NameIniFileNewsIni As String = "News.ini"
    '
    Private UserFormInitialize As Boolean = False

    Public Sub New()

        ' Keeps the caller's UI culture so it can be restored once this form's controls exist.
        Dim startupCulture = Thread.CurrentThread.CurrentUICulture
        Try
            If String.IsNullOrEmpty(ActivLang) Then
                ' An unset language falls back to English.
                ActivLang = "en"
            End If
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(ActivLang)
        Finally
            InitializeComponent()
            Thread.CurrentThread.CurrentUICulture = startupCulture
            UserFormInitialize = True
        End Try
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(CType(Me, Form))
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)

        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next

        If sender.Visible = False Then
        End If
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        ' Skipped when the dialog has no owner.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
    Private Sub Rich_News_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles Rich_News.LinkClicked
        On Error Resume Next
        Dim Saite = e.LinkText
        torvolio.FileParam.ProcessStartOpenFile(Saite)
    End Sub
    Private Sub Button_Ok_Click(sender As Object, e As EventArgs) Handles Button_Ok.Click
        On Error Resume Next
        ' Only a ticked box saves, e.g. PutPapkaSaveOpenINI\News.ini, overwritten as UTF-16.
        If Me.Check_AplyNews.CheckState = CheckState.Checked Then
            Dim INIFullName = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFileNewsIni)
            File.WriteAllText(INIFullName, Me.Rich_News.Text, Encoding.Unicode)
        End If
        Me.Close()
    End Sub
    Private Sub Button_Open_Click(sender As Object, e As EventArgs) Handles Button_Open.Click
        On Error Resume Next

        Dim Saite As String = SaitPrograma
        torvolio.FileParam.ProcessStartOpenFile(Saite)
    End Sub

End Class
