' Shows modal dialogs that stay above other windows by giving each one a throwaway 1x1 owner form
' marked TopMost. Show and ShowOk pass that owner to MessageBox.Show. The three video functions
' build a fixed 400x200 form with labels, two link buttons and closing buttons, attach it to the
' owner with AddOwnedForm and return the result of ShowDialog. Placement follows the shared
' StartMainForm: centered on screen when it is Nothing or not visible, otherwise on the monitor
' that holds it. Each call blocks until the user answers, then disposes the forms it created.
Imports System.Diagnostics.Process
Imports System.Drawing
Imports System.Windows.Forms

Namespace torvolio
Public Class TopMostMessageBox


    ''' <summary>
    ''' Returns the button the user pressed, as reported by MessageBox.Show. The box takes its
    ''' screen and z-order from the owner HForm, so HForm has to be fully configured before that
    ''' call and disposed only after it returns.
    ''' </summary>
    Public Shared Function Show(ByVal Message As String, ByVal Title As String,
                                ByVal Buttons As MessageBoxButtons,
                                ByVal Icon As MessageBoxIcon) As DialogResult
        ' Any error in this function is skipped and execution continues with the next statement.
        ' If the MessageBox.Show line itself fails, the result stays at the default
        ' DialogResult.None.
        On Error Resume Next
        Dim HForm As New Form
        HForm.Size = New Size(1, 1)
        ' Manual is the starting value so the Location assigned in the Else branch is honored; the
        ' If branch switches to CenterScreen instead.
        HForm.StartPosition = FormStartPosition.Manual


        If (StartMainForm Is Nothing) Or Not StartMainForm.Visible Then
            HForm.StartPosition = FormStartPosition.CenterScreen
        Else
            Dim scr As Screen = Screen.FromHandle(StartMainForm.Handle)
            ' The owner sits 100 px right and down from the top-left corner of StartMainForm's
            ' monitor, so the box opens on the same monitor as the main window. For example, a
            ' second monitor whose bounds start at (1920, 0) gives (2020, 100).
            HForm.Location = scr.Bounds.Location + New Point(100, 100)
        End If

        HForm.Focus()
        HForm.BringToFront()
        ' Focus and BringToFront run before the owner has a visible window. The TopMost flag is
        ' what carries over to the box, since a window owned by a topmost window stays above
        ' non-topmost ones.
        HForm.TopMost = True 'установка невидимой метки TopMost

        Show = MessageBox.Show(HForm, Message, Title, Buttons, Icon) 'отобразить MessageBox

        ' Dispose runs only after MessageBox.Show has returned, so the owner window outlives the
        ' box it owns.
        HForm.Dispose()
    End Function
    ''' <summary>
    ''' Uses the same owner setup and placement as Show, with the text fixed to "OK", an OK button
    ''' and the Information icon; only Title varies. The result comes from MessageBox.Show, or stays
    ''' None when an error is skipped.
    ''' </summary>
    Public Shared Function ShowOk(ByVal Title As String) As DialogResult
        On Error Resume Next
        Dim HForm As New Form
        HForm.Size = New Size(1, 1)
        HForm.StartPosition = FormStartPosition.Manual


        If (StartMainForm Is Nothing) Or Not StartMainForm.Visible Then
            HForm.StartPosition = FormStartPosition.CenterScreen
        Else
            Dim scr As Screen = Screen.FromHandle(StartMainForm.Handle)
            HForm.Location = scr.Bounds.Location + New Point(100, 100)
        End If

        HForm.Focus()
        HForm.BringToFront()
        HForm.TopMost = True 'установка невидимой метки TopMost

        ShowOk = MessageBox.Show(HForm, "OK", Title, MessageBoxButtons.OK, MessageBoxIcon.Information) 'отобразить MessageBox

        HForm.Dispose()
    End Function

    ''' <summary>
    ''' Builds its own form so it can hold extra buttons. Only Yes and No carry a DialogResult, so a
    ''' click on either closes the dialog and becomes the return value. The link buttons leave the
    ''' dialog open, and closing it through the title bar returns DialogResult.Cancel.
    ''' </summary>
    Public Shared Function ShowCadNotOpenVideo(ByVal Message As String, ByVal Title As String,
                                    ByVal HelpText As String, ByVal YesText As String, ByVal NoText As String,
                                    ByVal UrlRutube As String, ByVal UrlYoutube As String) As DialogResult
        ' Errors while creating and placing the two forms are skipped, statement by statement,
        ' until On Error GoTo 0 below.
        On Error Resume Next
        Dim HForm As New Form
        HForm.Size = New Size(1, 1)
        HForm.StartPosition = FormStartPosition.Manual
        HForm.Location = New Point(-100, -100) 'выставляется невидимой
        HForm.Focus()
        HForm.BringToFront()
        HForm.TopMost = True 'установка невидимой метки TopMost

        'создание новой формы
        Dim NewForm As New Form
        NewForm.Text = Title
        ' The control coordinates below are absolute and laid out for this 400x200 size, which the
        ' centering math also uses. FixedDialog and the disabled maximize and minimize boxes keep
        ' the user from resizing away from that layout.
        NewForm.Size = New Size(400, 200)
        NewForm.FormBorderStyle = FormBorderStyle.FixedDialog
        NewForm.MaximizeBox = False
        NewForm.MinimizeBox = False
        NewForm.ControlBox = True  'In System Menu
        NewForm.StartPosition = FormStartPosition.Manual

        If (StartMainForm Is Nothing) Or Not StartMainForm.Visible Then
            NewForm.StartPosition = FormStartPosition.CenterScreen
        Else
            ' Расчет координат для формы
            Dim formLeft As Integer = StartMainForm.Location.X + (StartMainForm.Width - NewForm.Width) \ 2
            ' Centers the dialog over StartMainForm. For example, a main form at (100, 50) sized
            ' 1000x600 gives left 100 + (1000 - 400) \ 2 = 400 and top 50 + (600 - 200) \ 2 = 250;
            ' the integer division \ drops any half pixel.
            Dim formTop As Integer = StartMainForm.Location.Y + (StartMainForm.Height - NewForm.Height) \ 2

            ' Получение экрана, на котором находится форма
            Dim currentScreen As Screen = Screen.FromHandle(StartMainForm.Handle)

            ' Проверка на выход за границы экрана
            formLeft = Math.Max(currentScreen.WorkingArea.Left, Math.Min(formLeft, currentScreen.WorkingArea.Right - NewForm.Width))
            ' The clamps keep the dialog inside the working area of StartMainForm's monitor. Min
            ' pulls the right or bottom edge back inside, then Max restores the left or top edge.
            ' With a working area from x 0 to 1920, formLeft 1700 becomes 1520, and formLeft -50
            ' becomes 0.
            formTop = Math.Max(currentScreen.WorkingArea.Top, Math.Min(formTop, currentScreen.WorkingArea.Bottom - NewForm.Height))
            ' Установка положения формы
            NewForm.Location = New Point(formLeft, formTop)
        End If
        ' Error skipping ends here, so a failure while building the controls or showing the dialog
        ' reaches the caller instead of being passed over.
        On Error GoTo 0

        Dim label1 As New Label
        label1.Text = Message
        label1.Location = New Point(20, 35)
        label1.AutoSize = True

        Dim label2 As New Label
        label2.Text = HelpText
        ' The help text sits at x 250 as a caption just above the column of link buttons that
        ' starts at y 35. AutoSize fits each label to its text.
        label2.Location = New Point(250, 15)
        label2.AutoSize = True

        Dim ButtonRutube As New Button
        ButtonRutube.Text = "RUTUBE"
        ButtonRutube.Location = New Point(250, 35)
        ButtonRutube.Size = New Size(100, 25)
        ButtonRutube.UseVisualStyleBackColor = True
        ' The handler below reads the URL back from the clicked button's Tag, so both link buttons
        ' can share the same handler body.
        ButtonRutube.Tag = UrlRutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonRutube.Click, Sub(sender As Object, e As EventArgs)
                                           Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                           ' Convert.ToString turns a Nothing Tag into an empty
                                           ' string, and empty URLs are ignored. Passing Nothing
                                           ' or "" for a URL therefore makes that button do
                                           ' nothing.
                                           If Not String.IsNullOrEmpty(url) Then
                                               FileParam.ProcessStartOpenFile(url)
                                           End If
                                       End Sub

        Dim ButtonYoutube As New Button
        ButtonYoutube.Text = "Youtube"
        ButtonYoutube.Location = New Point(250, 65)
        ButtonYoutube.Size = New Size(100, 25)
        ButtonYoutube.UseVisualStyleBackColor = True
        ButtonYoutube.Tag = UrlYoutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonYoutube.Click, Sub(sender As Object, e As EventArgs)
                                            Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                            If Not String.IsNullOrEmpty(url) Then
                                                FileParam.ProcessStartOpenFile(url)
                                            End If
                                        End Sub

        Dim ButtonYes As New Button
        ButtonYes.Text = YesText
        ButtonYes.Location = New Point(90, 130)
        ButtonYes.Size = New Size(85, 25)
        ButtonYes.UseVisualStyleBackColor = True
        ' Setting DialogResult on a button makes a click close the modal form and return that
        ' value from ShowDialog without any Click handler.
        ButtonYes.DialogResult = DialogResult.Yes '6

        Dim ButtonNo As New Button
        ButtonNo.Text = NoText
        ButtonNo.Location = New Point(190, 130)
        ButtonNo.Size = New Size(85, 25)
        ButtonNo.UseVisualStyleBackColor = True
        ButtonNo.DialogResult = DialogResult.No '7

        NewForm.Controls.AddRange({label1, label2, ButtonRutube, ButtonYoutube, ButtonYes, ButtonNo})

        NewForm.ShowInTaskbar = False 'Not Show In Taskbar
        HForm.AddOwnedForm(NewForm) ' sets NewForm.Owner = HForm
        HForm.Visible = False

        ' Blocks until a DialogResult button or the close box ends the dialog; the value from
        ' ShowDialog is returned unchanged.
        ShowCadNotOpenVideo = NewForm.ShowDialog(HForm) 'отобразить MessageBox

        ' A form shown with ShowDialog is hidden, not disposed, when it closes, so it is disposed
        ' here, and its owner after it.
        NewForm.Dispose()
        HForm.Dispose()
    End Function

    ''' <summary>
    ''' Built the same way as ShowCadNotOpenVideo, but with a single OK button and the help text on
    ''' the row of the link buttons. Returns OK from the button or Cancel from the close box.
    ''' </summary>
    Public Shared Function ShowCadNotConnectVideo(ByVal Message As String, ByVal Title As String,
                               ByVal HelpText As String,
                               ByVal UrlRutube As String, ByVal UrlYoutube As String) As DialogResult
        On Error Resume Next
        Dim HForm As New Form
        HForm.Size = New Size(1, 1)
        HForm.StartPosition = FormStartPosition.Manual
        HForm.Location = New Point(-100, -100) 'выставляется невидимой
        HForm.Focus()
        HForm.BringToFront()
        HForm.TopMost = True 'установка невидимой метки TopMost

        'создание новой формы
        Dim NewForm As New Form
        NewForm.Text = Title
        NewForm.Size = New Size(400, 200)
        NewForm.FormBorderStyle = FormBorderStyle.FixedDialog
        NewForm.MaximizeBox = False
        NewForm.MinimizeBox = False
        NewForm.ControlBox = True  'In System Menu
        NewForm.StartPosition = FormStartPosition.Manual

        If (StartMainForm Is Nothing) Or Not StartMainForm.Visible Then
            NewForm.StartPosition = FormStartPosition.CenterScreen
        Else
            ' Расчет координат для формы
            Dim formLeft As Integer = StartMainForm.Location.X + (StartMainForm.Width - NewForm.Width) \ 2
            Dim formTop As Integer = StartMainForm.Location.Y + (StartMainForm.Height - NewForm.Height) \ 2

            ' Получение экрана, на котором находится форма
            Dim currentScreen As Screen = Screen.FromHandle(StartMainForm.Handle)

            ' Проверка на выход за границы экрана
            formLeft = Math.Max(currentScreen.WorkingArea.Left, Math.Min(formLeft, currentScreen.WorkingArea.Right - NewForm.Width))
            ' With a working area from y 0 to 1040, formTop 900 becomes Min(900, 840) = 840, so
            ' the bottom edge stays on screen.
            formTop = Math.Max(currentScreen.WorkingArea.Top, Math.Min(formTop, currentScreen.WorkingArea.Bottom - NewForm.Height))
            ' Установка положения формы
            NewForm.Location = New Point(formLeft, formTop)
        End If
        On Error GoTo 0

        Dim label1 As New Label
        label1.Text = Message
        label1.Location = New Point(20, 35)
        label1.AutoSize = True

        Dim label2 As New Label
        label2.Text = HelpText
        ' The help text starts at x 20 and y 80, to the left of the link buttons at x 90 and 220
        ' on the row at y 75.
        label2.Location = New Point(20, 80)
        label2.AutoSize = True

        Dim ButtonRutube As New Button
        ButtonRutube.Text = "RUTUBE"
        ButtonRutube.Location = New Point(90, 75)
        ButtonRutube.Size = New Size(100, 25)
        ButtonRutube.UseVisualStyleBackColor = True
        ButtonRutube.Tag = UrlRutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonRutube.Click, Sub(sender As Object, e As EventArgs)
                                           Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                           If Not String.IsNullOrEmpty(url) Then
                                               FileParam.ProcessStartOpenFile(url)
                                           End If
                                       End Sub

        Dim ButtonYoutube As New Button
        ButtonYoutube.Text = "Youtube"
        ButtonYoutube.Location = New Point(220, 75)
        ButtonYoutube.Size = New Size(100, 25)
        ButtonYoutube.UseVisualStyleBackColor = True
        ButtonYoutube.Tag = UrlYoutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonYoutube.Click, Sub(sender As Object, e As EventArgs)
                                            Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                            If Not String.IsNullOrEmpty(url) Then
                                                FileParam.ProcessStartOpenFile(url)
                                            End If
                                        End Sub

        Dim ButtonOK As New Button
        ButtonOK.Text = "OK"
        ButtonOK.Location = New Point(150, 120)
        ButtonOK.Size = New Size(85, 25)
        ButtonOK.UseVisualStyleBackColor = True
        ' This is the only button with a DialogResult, so apart from the close box (Cancel) it is
        ' the only way to close the dialog.
        ButtonOK.DialogResult = DialogResult.OK

        NewForm.Controls.AddRange({label1, label2, ButtonRutube, ButtonYoutube, ButtonOK})

        NewForm.ShowInTaskbar = False 'Not Show In Taskbar
        HForm.AddOwnedForm(NewForm) ' sets NewForm.Owner = HForm


        HForm.Visible = False

        ShowCadNotConnectVideo = NewForm.ShowDialog(HForm) 'отобразить MessageBox

        NewForm.Dispose()
        HForm.Dispose()
    End Function

    ''' <summary>
    ''' Same as ShowCadNotConnectVideo except that the message label starts at y 3, near the top
    ''' edge. That leaves room for several lines of Message above the button row at y 75.
    ''' </summary>
    Public Shared Function ShowVideoOk(ByVal Message As String, ByVal Title As String,
                               ByVal HelpText As String, ByVal UrlRutube As String, ByVal UrlYoutube As String) As DialogResult
        On Error Resume Next
        Dim HForm As New Form
        HForm.Size = New Size(1, 1)
        HForm.StartPosition = FormStartPosition.Manual
        HForm.Location = New Point(-100, -100) 'выставляется невидимой
        HForm.Focus()
        HForm.BringToFront()
        HForm.TopMost = True 'установка невидимой метки TopMost

        'создание новой формы
        Dim NewForm As New Form
        NewForm.Text = Title
        NewForm.Size = New Size(400, 200)
        NewForm.FormBorderStyle = FormBorderStyle.FixedDialog
        NewForm.MaximizeBox = False
        NewForm.MinimizeBox = False
        NewForm.ControlBox = True  'In System Menu
        NewForm.StartPosition = FormStartPosition.Manual

        ' A Nothing or hidden StartMainForm sends the dialog to the screen center. Otherwise it is
        ' centered over the main form and clamped to that monitor.
        If (StartMainForm Is Nothing) Or Not StartMainForm.Visible Then
            NewForm.StartPosition = FormStartPosition.CenterScreen
        Else
            ' Расчет координат для формы
            Dim formLeft As Integer = StartMainForm.Location.X + (StartMainForm.Width - NewForm.Width) \ 2
            Dim formTop As Integer = StartMainForm.Location.Y + (StartMainForm.Height - NewForm.Height) \ 2

            ' Получение экрана, на котором находится форма
            Dim currentScreen As Screen = Screen.FromHandle(StartMainForm.Handle)

            ' Проверка на выход за границы экрана
            formLeft = Math.Max(currentScreen.WorkingArea.Left, Math.Min(formLeft, currentScreen.WorkingArea.Right - NewForm.Width))
            formTop = Math.Max(currentScreen.WorkingArea.Top, Math.Min(formTop, currentScreen.WorkingArea.Bottom - NewForm.Height))
            ' Установка положения формы
            NewForm.Location = New Point(formLeft, formTop)
        End If
        On Error GoTo 0

        Dim label1 As New Label
        label1.Text = Message
        label1.Location = New Point(20, 3)
        label1.AutoSize = True

        Dim label2 As New Label
        label2.Text = HelpText
        label2.Location = New Point(20, 80)
        label2.AutoSize = True

        Dim ButtonRutube As New Button
        ButtonRutube.Text = "RUTUBE"
        ButtonRutube.Location = New Point(90, 75)
        ButtonRutube.Size = New Size(100, 25)
        ButtonRutube.UseVisualStyleBackColor = True
        ButtonRutube.Tag = UrlRutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonRutube.Click, Sub(sender As Object, e As EventArgs)
                                           Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                           If Not String.IsNullOrEmpty(url) Then
                                               FileParam.ProcessStartOpenFile(url)
                                           End If
                                       End Sub

        Dim ButtonYoutube As New Button
        ButtonYoutube.Text = "Youtube"
        ButtonYoutube.Location = New Point(220, 75)
        ButtonYoutube.Size = New Size(100, 25)
        ButtonYoutube.UseVisualStyleBackColor = True
        ButtonYoutube.Tag = UrlYoutube 'сохраняем ссылку URL в Tag
        AddHandler ButtonYoutube.Click, Sub(sender As Object, e As EventArgs)
                                            Dim url As String = Convert.ToString(CType(sender, Button).Tag)
                                            If Not String.IsNullOrEmpty(url) Then
                                                FileParam.ProcessStartOpenFile(url)
                                            End If
                                        End Sub

        Dim ButtonOK As New Button
        ButtonOK.Text = "OK"
        ButtonOK.Location = New Point(150, 120)
        ButtonOK.Size = New Size(85, 25)
        ButtonOK.UseVisualStyleBackColor = True
        ButtonOK.DialogResult = DialogResult.OK

        NewForm.Controls.AddRange({label1, label2, ButtonRutube, ButtonYoutube, ButtonOK})

        NewForm.ShowInTaskbar = False 'Not Show In Taskbar
        HForm.AddOwnedForm(NewForm) ' sets NewForm.Owner = HForm


        HForm.Visible = False

        ShowVideoOk = NewForm.ShowDialog(HForm) 'отобразить MessageBox

        NewForm.Dispose()
        HForm.Dispose()
    End Function

End Class
End Namespace
