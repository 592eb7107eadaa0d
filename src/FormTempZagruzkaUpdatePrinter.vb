' Shows progress while the printer list is refreshed: the TempZagruzkaUpdatePrinterClass polling
' thread creates this form, shows and hides it, and writes the printer name and progress into it.
' The constructor, and each time the form becomes visible, applies the ActivLang texts through
' FormTempZagruzkaUpdatePrinterLang. At load and on each show, FormLocationCentr is called with
' FormShablon when that form exists and is visible; otherwise CenterScreen is used. Cancel reports
' the stop through shared flags.
Imports jalrorio.torvolio

Public Class FormTempZagruzkaUpdatePrinter
    Private UserFormInitialize As Boolean = False
    Public Sub New()

        On Error Resume Next

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все код инициализации после вызова InitializeComponent().
        UserFormInitialize = True

        ' Установка языка ДО отображения окна
        FormTempZagruzkaUpdatePrinterLang.ApplyLanguage(Me, ActivLang)

        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        'Включаем двойную буфиризацию 1-го контрола
        SetDoubleBuffering(Me)
        'делаем форму поверх всех окон
        FormTopMostPoverhVsehProgram(Me, True)

        If Not FormShablon Is Nothing Then
            If FormShablon.Visible Then
                FormLocationCentr(FormShablon, Me)
            Else
                Me.StartPosition = FormStartPosition.CenterScreen
            End If
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Runs only when the form becomes visible, so the language and placement are refreshed
        ' each time the polling thread shows the form again.
        If sender.Visible = False Then Exit Sub
        FormTempZagruzkaUpdatePrinterLang.ApplyLanguage(Me, ActivLang)
        If Not FormShablon Is Nothing Then
            If FormShablon.Visible Then
                FormLocationCentr(FormShablon, Me)
            Else
                Me.StartPosition = FormStartPosition.CenterScreen
            End If
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        Prervat = True
        Application.DoEvents()
        TXT_NamePrinter.Text = Lang_ProcessStop
        Application.DoEvents()
        ' This flag is cleared last. The polling thread sees it on its next pass and hides the
        ' form, so the stop text has already been set and painted by then.
        ZagruzkaUpdatePrinterShow = False
    End Sub
End Class
