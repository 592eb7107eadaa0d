' Shows a waiting window while a PDF publish runs in the CAD application, and polls that
' application on a timer until it reports the publish finished or the user cancels. Each time the
' form becomes visible, SubPrintPUBLISHProverkaDostupnostiCAD resets the tick counter and the
' last-read MODEMACRO value, starts the timer and brings the form to the top. Each tick shows a
' running count, reads MODEMACRO back from CAD, and hides the form once that value is
' "StopPUBLISH" or the shared ModulAPIPublic.Prervat flag is set. Cancel sets that flag, and
' closing hands focus back to the owner.
Imports jalrorio.torvolio

Public Class FormTempPrintPUBLISHProverka


    Public Sub New()

        On Error Resume Next

        InitializeComponent()

        ' Set only after InitializeComponent; nothing in this class reads it.
        UserFormInitialize = True
        FormTempPrintPUBLISHProverkaLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Private TXT_NomerPublishNomer As Integer = 0
    Private MODEMACRO As String = ""
    Dim UserFormInitialize As Boolean = False

    Public Sub SubStartForm()
        On Error Resume Next

    End Sub

    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)
        Me.Location = New System.Drawing.Point(0, 0)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next

        ' VisibleChanged also fires when the form hides, so the restart below runs only when it
        ' becomes visible.
        If sender.Visible = False Then Exit Sub

        FormTempPrintPUBLISHProverkaLang.ApplyLanguage(Me, ModulLang.ActivLang)
        Me.Location = New System.Drawing.Point(0, 0)

        Call SubPrintPUBLISHProverkaDostupnostiCAD()

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        If Not Owner Is Nothing Then
            Owner.Enabled = True
            Owner.BringToFront()
            Owner.Activate()
        End If

    End Sub

    Public Sub SubPrintPUBLISHProverkaDostupnostiCAD()
        On Error Resume Next

        TXT_NomerPublishNomer = 0
        MODEMACRO = ""

        ' Resetting MODEMACRO to an empty string first means the first tick always counts and
        ' shows "1" rather than stopping on a value left from an earlier publish.
        TimerProverka.Enabled = True

        Application.DoEvents()
        Application.DoEvents()

        API.SubActivationProgram(Me)
        FormControl.FormTopMostPoverhVsehProgram(Me, True)

    End Sub

    Private Sub TimerProverka_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProverka.Tick

        On Error Resume Next

        ' Skips a tick that was already queued when the timer was switched off.
        If TimerProverka.Enabled = False Then Exit Sub

        ' MODEMACRO was read at the end of the previous tick, so the form hides one tick after CAD
        ' first reports "StopPUBLISH".
        If MODEMACRO = "StopPUBLISH" Then
            Me.Hide()
            TimerProverka.Enabled = False
        Else
            TXT_NomerPublishNomer += 1

            TXT_NomerPublish.Text = CStr(TXT_NomerPublishNomer)
            TXT_NomerPublish.Update()

            Me.Refresh()

            ' Prervat is shared state, so a cancel from this form's button or from other code ends
            ' the wait.
            If ModulAPIPublic.Prervat Then
                Me.Hide()
                TimerProverka.Enabled = False
            End If
        End If

        ' Read after the checks, so the value is tested on the next tick.
        MODEMACRO = ModulAPICAD.GetVariableMODEMACRO()

    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next

        ' The flag is left set for other code to observe after the form closes.
        ModulAPIPublic.Prervat = True

        Me.Hide()
        Me.Close()
    End Sub
End Class
