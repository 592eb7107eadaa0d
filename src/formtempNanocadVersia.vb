''' <summary>
''' Shows a localized WinForms dialog whose Apply and Update buttons pass the form instance to
''' SubApply and SubStartNanoCADVersia. The constructor switches the thread's UI culture to
''' ModulLang.ActivLang, falling back to "en" when that is empty, so InitializeComponent loads
''' resources for that language. The Finally block then restores the caller's culture even if
''' creating the culture throws. Loading enables double buffering and then calls SubStartForm. On
''' closing, any owner window is re-enabled, brought to the front and activated, and every handler
''' ignores runtime errors through On Error Resume Next.
''' </summary>
Public Class FormTempNanoCADVersia
    Private UserFormInitialize As Boolean = False
    Public Sub New()

        Dim currentThreadCulture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Try
            If String.IsNullOrEmpty(ModulLang.ActivLang) Then ModulLang.ActivLang = "en"
            ' Вызываем с заданной локализацией
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.CreateSpecificCulture(ModulLang.ActivLang)
        Finally
            InitializeComponent()
            ' Возвращаем прежнюю локализацию после загрузки формы
            Threading.Thread.CurrentThread.CurrentUICulture = currentThreadCulture
            UserFormInitialize = True
        End Try

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)

        SubStartForm()

    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then

        Else

        End If

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        If Me.Owner IsNot Nothing Then

            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()

        End If

    End Sub

    Private Sub Command_Apply_Click(eventSender As Object, eventArgs As EventArgs) Handles Command_Apply.Click
        On Error Resume Next
        SubApply(Me)

    End Sub

    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        On Error Resume Next
        SubStartNanoCADVersia(Me)

    End Sub

End Class
