Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Public Class FormTempNastrCsSPDS

    Public Sub New()
        On Error Resume Next
        InitializeComponent()
        Call FormTempNastrCsSPDSLang.ApplyLanguage(Me, ActivLang)
    End Sub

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
        ' Runs only when the form becomes visible. Language and stored settings are then reapplied
        ' to the controls, so hiding the form changes nothing.
        If sender.Visible = False Then Exit Sub
        Call FormTempNastrCsSPDSLang.ApplyLanguage(Me, ActivLang)
        Call SetParamNastrToFormControls(Of ParFormNastrShtampSPDS)(ParamFormNastrShtampSPDS, Me)
    End Sub

    Private Sub Button_ProveritSPDS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_ProveritSPDS.Click
        On Error Resume Next
        Call FOknoNastrCsSPDSModul.SubProveritSPDS()
    End Sub

    Private Sub Button_HelpSPDS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_HelpSPDS.Click
        On Error Resume Next
        ' The help file is resolved relative to the application's startup folder, not the current
        ' directory.
        Dim helpPath As String = Path.Combine(Application.StartupPath, "Help\helpcsoft.pdf")
        torvolio.FileParam.ProcessStartOpenFile(helpPath)
    End Sub

    Private Sub Button_Default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the stored parameters and the form controls.
        Call ResetParamNastrAndFormToDefault(Of ParFormNastrShtampSPDS)(ParamFormNastrShtampSPDS, Me)
        Call MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The confirmation message appears only when the save returns True.
        If SaveFormProfil(ParamFormNastrShtampSPDS, Me) = True Then
            Call MessageSetingsSave()
        End If
    End Sub
End Class
