' A small dialog that hosts the full publish print-settings form inside its own panel. The
' constructor builds the controls and sets the localized title. Load centres the dialog over its
' owner and embeds a FormTempNastrPrintPUBLISH filled from the stored publish parameters. Each
' time the dialog is shown again, the title and position are refreshed. Closing re-enables and
' activates the owner. Every handler uses On Error Resume Next, so a failing step is skipped
' silently and the next one still runs.
Imports System.Windows.Forms
Imports jalrorio.torvolio

Public Class FormTempMiniNastrPublishPDF

    Dim UserFormInitialize As Boolean = False

    Public Sub New()

        ' Этот вызов является обязательным для конструктора.
        On Error Resume Next

        InitializeComponent()
        UserFormInitialize = True

        Call FormTempMiniNastrPublishPDFLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

    Public Sub SubStartForm()

        On Error Resume Next

        Dim FormSet As New FormTempNastrPrintPUBLISH

        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrPrintPUBLISH)(ModulParamControlsForm.ParamFormNastrPrintPUBLISH, FormSet)

        ' An embedded form must stop being top-level before it is added to another control's
        ' Controls collection, because adding a top-level form raises an error.
        FormSet.TopLevel = False

        Panel_Parent.Controls.Add(FormSet)

        FormSet.Location = New System.Drawing.Point(0, 0)

        FormSet.BringToFront()

        FormSet.Show()

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        On Error Resume Next

        Call FormControl.SetDoubleBuffering(Me)

        Call FormControl.FormLocationCentr(Me.Owner, Me)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        On Error Resume Next

        ' Hiding also raises this event, so the title and centring are refreshed only when the
        ' dialog becomes visible.
        If sender.Visible = False Then
            Exit Sub
        End If

        FormTempMiniNastrPublishPDFLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Call FormControl.FormLocationCentr(Me.Owner, Me)

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        ' The dialog may have no owner, and then there is nothing to restore.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If

    End Sub

End Class
