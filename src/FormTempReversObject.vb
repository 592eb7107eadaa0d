' Lets the user edit two check-box settings for reverse objects and run add, remove, view and
' add-to-table actions against them. The settings live in the shared ParamFormReversObject
' instance. They are written into the controls each time the form becomes visible, and read back
' from the controls before every action button runs. Default and Save buttons reset or persist
' that same instance. Every handler uses On Error Resume Next, so a failing step is skipped and
' the following steps still run.
Imports System.Windows.Forms
Imports jalrorio.torvolio

Public Class FormTempReversObject
    Private UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        UserFormInitialize = True
        ' Добавьте все инициализирующие настройки после вызова InitializeComponent().
        FormTempReversObjectLang.ApplyLanguage(Me, ActivLang)
    End Sub

    Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        SetDoubleBuffering(Me)
        FormLocationCentr(Me.Owner, Me)
        Call SubStartForm()
    End Sub

    ''' <summary>
    ''' Runs on every show rather than once at load, so reopening the form re-applies the language
    ''' and refreshes the controls from the stored settings; the hide transition returns early.
    ''' </summary>
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub

        FormTempReversObjectLang.ApplyLanguage(Me, ActivLang)

        SetParamNastrToFormControls(Of ParFormReversObject)(ParamFormReversObject, Me)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' Owner can be Nothing when the form is shown without one; the check keeps the re-enable
        ' and focus calls from touching a null reference.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    ''' <summary>
    ''' Each action button first copies the on-screen values into ParamFormReversObject, so the
    ''' action works with what the user currently sees rather than the last saved or loaded values.
    ''' </summary>
    Private Sub Button_AddReversObject_Click(sender As Object, e As EventArgs) Handles Button_AddReversObject.Click
        On Error Resume Next
        SetFormControlsToNastr(Of ParFormReversObject)(ParamFormReversObject, Me)
        SubAddReversObject()
    End Sub

    Private Sub Button_RemoveReversObject_Click(sender As Object, e As EventArgs) Handles Button_RemoveReversObject.Click
        On Error Resume Next
        SetFormControlsToNastr(Of ParFormReversObject)(ParamFormReversObject, Me)
        SubRemoveReversObject()
    End Sub

    Private Sub Button_ViewReversObject_Click(sender As Object, e As EventArgs) Handles Button_ViewReversObject.Click
        On Error Resume Next
        SetFormControlsToNastr(Of ParFormReversObject)(ParamFormReversObject, Me)
        SubViewReversObject()
    End Sub

    Private Sub Button_AddTableReversObject_Click(sender As Object, e As EventArgs) Handles Button_AddTableReversObject.Click
        On Error Resume Next
        SetFormControlsToNastr(Of ParFormReversObject)(ParamFormReversObject, Me)
        SubAddTableReversObject(False)
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the settings object and the controls, so the screen and the stored values
        ' agree afterwards.
        ResetParamNastrAndFormToDefault(Of ParFormReversObject)(ParamFormReversObject, Me)
        Call MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The confirmation message appears only when SaveFormProfil returns True; a False result
        ' gives no feedback.
        If SaveFormProfil(ParamFormReversObject, Me) Then
            Call MessageSetingsSave()
        End If
    End Sub

End Class
