' Runs a three-page help wizard. The constructor builds the controls and applies the active
' language. Load chooses Russian or English step pictures and opens page 1, and Next/Back switch
' pages by docking a panel and bringing it to the front. ActiveOkno records the current page and
' drives which buttons are enabled. Each time the form is shown, it applies the language and the
' saved ParamFormStartHelp settings; on closing, it returns focus to the owner and saves the
' profile.
Imports jalrorio.torvolio

Public Class FormTempStartHelp


    ''' <summary>
    ''' Current page number, from 1 to 3. SubStartForm sets it to 1, and only the Next/Back handlers
    ''' change it after that.
    ''' </summary>
    Private ActiveOkno As Integer
    Private UserFormInitialize As Boolean = False
    Public Sub New()
        MyBase.New()

        ' From here on, a failing statement is skipped and execution continues with the next one.
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True

        FormTempStartHelpLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Public Sub SubStartForm()
        Panel_Help1.Dock = DockStyle.Fill
        Panel_Help1.BringToFront()
        ActiveOkno = 1
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call torvolio.FormControl.SetDoubleBuffering(Me)
        Call torvolio.FormControl.FormLocationCentr(MyBase.Owner, Me)
        ' Only the exact code "ru" shows the Russian pictures; any other language shows the
        ' English ones.
        If ModulLang.ActivLang = "ru" Then
            PictureStep1rus.Visible = True
            PictureStep1eng.Visible = False
            PictureStep2rus.Visible = True
            PictureStep2eng.Visible = False
            PictureStep3rus.Visible = True
            PictureStep3eng.Visible = False
            PictureStep31rus.Visible = True
            PictureStep31eng.Visible = False
        Else
            PictureStep1rus.Visible = False
            PictureStep1eng.Visible = True
            PictureStep2rus.Visible = False
            PictureStep2eng.Visible = True
            PictureStep3rus.Visible = False
            PictureStep3eng.Visible = True
            PictureStep31rus.Visible = False
            PictureStep31eng.Visible = True
        End If
        Call SubStartForm()

    End Sub
    
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises this event, so settings are applied only when it becomes
        ' visible.
        If sender.Visible = False Then Exit Sub
        
        FormTempStartHelpLang.ApplyLanguage(Me, ModulLang.ActivLang)
        SetParamNastrToFormControls(ParamFormStartHelp, Me)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' Re-enables and activates the owner so it regains focus after this form closes.
        If MyBase.Owner IsNot Nothing Then
            MyBase.Owner.Enabled = True
            MyBase.Owner.BringToFront()
            MyBase.Owner.Activate()
        End If

        Call SaveFormProfil(ParamFormStartHelp, Me)

    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ' Page 2 is tested before page 1 so one click moves one page: from 1, the first test fails
        ' and the second sets 2, with no jump to 3.
        If ActiveOkno = 2 Then
            Panel_Help3.Dock = DockStyle.Fill
            Panel_Help3.BringToFront()
            ActiveOkno = 3
        End If
        If ActiveOkno = 1 Then
            Panel_Help2.Dock = DockStyle.Fill
            Panel_Help2.BringToFront()
            ActiveOkno = 2
        End If

        ' Back is disabled on page 1 and Next on page 3, so ActiveOkno stays between 1 and 3.
        If ActiveOkno = 1 Then
            Button_Back.Enabled = False
        Else
            Button_Back.Enabled = True
        End If

        If ActiveOkno = 3 Then
            Button_Next.Enabled = False
        Else
            Button_Next.Enabled = True
        End If

    End Sub

    Private Sub Button_Back_Click(sender As Object, e As EventArgs) Handles Button_Back.Click
        ' Page 2 is tested before page 3 so one click moves back one page: from 3, only the second
        ' block runs and sets 2.
        If ActiveOkno = 2 Then
            Panel_Help1.Dock = DockStyle.Fill
            Panel_Help1.BringToFront()
            ActiveOkno = 1
        End If
        If ActiveOkno = 3 Then
            Panel_Help2.Dock = DockStyle.Fill
            Panel_Help2.BringToFront()
            ActiveOkno = 2
        End If

        If ActiveOkno = 1 Then
            Button_Back.Enabled = False
        Else
            Button_Back.Enabled = True
        End If

        If ActiveOkno = 3 Then
            Button_Next.Enabled = False
        Else
            Button_Next.Enabled = True
        End If
    End Sub

End Class
