' An About dialog. The constructor builds its controls under the UI culture named by
' ModulLang.ActivLang and then restores the thread's previous culture. On load it centres itself
' on its owner and fills the title and text fields from the program-wide name, version, e-mail and
' site values. Closing re-enables and reactivates the owner, and clicking the site field opens
' that site value.
Option Explicit On
Imports jalrorio.torvolio

Public Class FormTempAbout

    Private UserFormInitialize As Boolean = False

    Public Sub New()

        ' Saved so the culture switch only affects the resources loaded by InitializeComponent.
        Dim oldCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentUICulture
        Try
            ' An empty language is written back as "en", so SubStartForm later chooses the English
            ' title.
            If String.IsNullOrEmpty(ModulLang.ActivLang) Then
                ModulLang.ActivLang = "en"
            End If
            ' If the culture cannot be created, Finally still builds and restores, but the
            ' exception leaves New.
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(ModulLang.ActivLang)
        Finally
            ' Этот вызов является обязательным для конструктора форм Windows Forms.
            ' Добавьте все инициализирующие действия после вызова InitializeComponent().
            InitializeComponent()
            System.Threading.Thread.CurrentThread.CurrentUICulture = oldCulture
            UserFormInitialize = True
        End Try

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
        ' Only "ru" and "be" get the Russian title; for example "de" falls to "About program".
        Select Case (ModulLang.ActivLang)
            Case "ru", "be"
                Text = "О программе"
                Text_Email.Text = EmailPrograma
                TXT_Site.Text = SaitPrograma
            Case Else
                Text = "About program"
                Text_Email.Text = EmailPrograma
                TXT_Site.Text = SaitPrograma
        End Select
        TXT_Name.Text = NamePrograma
        TXT_Versia.Text = VersionPrograma
        TXT_AboutRUS.Text = NamePrograma & " © Иванов Иван Иванович. Все права сохранены."
        TXT_AboutENG.Text = NamePrograma & " © Ivan Ivanov. All rights reserved."
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Owner, Me)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then
        End If
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' The owner is re-enabled and brought forward whether or not it had been disabled.
        If Owner IsNot Nothing Then
            Owner.Enabled = True
            Owner.BringToFront()
            Owner.Activate()
        End If
    End Sub

    Private Sub TXT_Site_Click(sender As Object, e As EventArgs) Handles TXT_Site.Click
        On Error Resume Next
        Dim saitfile As String = SaitPrograma
        FileParam.ProcessStartOpenFile(saitfile)
    End Sub
End Class
