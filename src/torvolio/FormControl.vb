Option Strict Off

Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' A module, so that files importing jalrorio.torvolio (or jalrorio.torvolio.FormControl) can
    ''' call its members without the FormControl prefix.
    ''' </summary>
    Public Module FormControl

        '/////////////////////////////////////////////////////////////////
        'SetDoubleBuffering
        '_________________________________________________________________
        ''' <summary>
        ''' Turns on double buffering for the control and every control inside it, at any depth.
        ''' DoubleBuffered is protected, so it is set through reflection.
        ''' </summary>
        Public Sub SetDoubleBuffering(ByVal Ctrl As Control)
            On Error Resume Next
            If Ctrl Is Nothing Then Exit Sub

            GetType(Control).GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(Ctrl, True, Nothing)

            For Each ChildCtrl As Control In Ctrl.Controls
                SetDoubleBuffering(ChildCtrl)
            Next
        End Sub

        '/////////////////////////////////////////////////////////////////
        'FormLocationCentr
        '_________________________________________________________________
        ''' <summary>
        ''' Places Frm over the middle of OwnerForm, kept inside the working area of the owner's
        ''' screen. With no owner, or a minimized one, Frm goes to the middle of the working area of
        ''' the screen it is on.
        ''' </summary>
        Public Sub FormLocationCentr(ByVal OwnerForm As Form, ByVal Frm As Form)
            On Error Resume Next
            If Frm Is Nothing Then Exit Sub

            Dim Oblast As Rectangle
            Dim X As Integer
            Dim Y As Integer

            If OwnerForm Is Nothing OrElse OwnerForm.WindowState = FormWindowState.Minimized Then
                Oblast = Screen.FromControl(Frm).WorkingArea
                X = Oblast.Left + (Oblast.Width - Frm.Width) \ 2
                Y = Oblast.Top + (Oblast.Height - Frm.Height) \ 2
            Else
                Oblast = Screen.FromControl(OwnerForm).WorkingArea
                X = OwnerForm.Left + (OwnerForm.Width - Frm.Width) \ 2
                Y = OwnerForm.Top + (OwnerForm.Height - Frm.Height) \ 2
            End If

            ' The right and bottom edges are checked first, so a form larger than the area keeps
            ' its top-left corner visible.
            If X + Frm.Width > Oblast.Right Then X = Oblast.Right - Frm.Width
            If Y + Frm.Height > Oblast.Bottom Then Y = Oblast.Bottom - Frm.Height
            If X < Oblast.Left Then X = Oblast.Left
            If Y < Oblast.Top Then Y = Oblast.Top

            Frm.StartPosition = FormStartPosition.Manual
            Frm.Location = New Point(X, Y)
        End Sub

        '/////////////////////////////////////////////////////////////////
        'FormTopMostPoverhVsehProgram
        '_________________________________________________________________
        ''' <summary>
        ''' Puts the form above the windows of all programs (True), or lets it go back among them
        ''' (False).
        ''' </summary>
        Public Sub FormTopMostPoverhVsehProgram(ByVal Frm As Form, ByVal PoverhVseh As Boolean)
            On Error Resume Next
            If Frm Is Nothing Then Exit Sub

            Frm.TopMost = PoverhVseh
        End Sub

    End Module

End Namespace
