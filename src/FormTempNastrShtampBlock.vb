Imports System.Drawing
Imports System.Windows.Forms

Public Class FormTempNastrShtampBlock

    Public Sub New()
        On Error Resume Next
        InitializeComponent()
        ' Applies the active language right after the designer builds the controls, so captions
        ' are already translated before the form is first shown.
        Call FormTempNastrShtampBlockLang.ApplyLanguage(Me, ActivLang)
    End Sub

    ''' <summary>
    ''' Empty for now; Form_Load calls it after setting double buffering and moving the form to the
    ''' top-left corner.
    ''' </summary>
    Sub SubStartForm()
        On Error Resume Next

    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        MyBase.Location = New Point(0, 0)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Only a change to visible does anything: the language is reapplied and the stored
        ' ParamFormNastrShtampBlock values are loaded back into the controls.
        If sender.Visible = False Then Exit Sub
        Call FormTempNastrShtampBlockLang.ApplyLanguage(Me, ActivLang)
        Call SetParamNastrToFormControls(Of ParFormNastrShtampBlock)(ParamFormNastrShtampBlock, Me)
    End Sub

    Private Sub Button_Default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the stored parameters and the form's controls to defaults before the message
        ' is shown.
        Call ResetParamNastrAndFormToDefault(Of ParFormNastrShtampBlock)(ParamFormNastrShtampBlock, Me)
        Call MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The save message appears only when SaveFormProfil returns True.
        If SaveFormProfil(ParamFormNastrShtampBlock, Me) = True Then
            Call MessageSetingsSave()
        End If
    End Sub
End Class
