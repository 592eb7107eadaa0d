' Settings form that binds its controls to the shared ParamFormNastrPoiskFormat parameter object.
' The constructor and every showing apply the active language, and each showing also copies the
' stored parameters into the controls. The three scale text boxes filter keystrokes through a
' shared helper and are refilled with "0" when left empty. The Default and Save buttons reset or
' persist those parameters and then report it.
Imports jalrorio.torvolio
Imports System.Windows.Forms

Public Class FormTempNastrPoiskFormat


    Private UserFormInitialize As Boolean = False


    Public Sub SubStartForm()

        On Error Resume Next


    End Sub



    Public Sub New()

        On Error Resume Next

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        Call FormTempNastrPoiskFormatLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)
        ' Each load pins the form to the top-left corner.
        Me.Location = New Point(0, 0)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        On Error Resume Next

        ' Hiding also raises VisibleChanged, so controls are refreshed from the stored parameters
        ' only when the form appears.
        If sender.Visible = False Then Exit Sub

        Call FormTempNastrPoiskFormatLang.ApplyLanguage(Me, ModulLang.ActivLang)
        Call ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrPoiskFormat)(ModulParamControlsForm.ParamFormNastrPoiskFormat, Me)

    End Sub

    Private Sub TextCifraPusto_Leave(sender As Object, e As EventArgs) Handles Text_ProverkaMashtabX.Leave, Text_ProverkaMashtabY.Leave, Text_ProverkaMashtabRadius.Leave

        On Error Resume Next

        ' A box left blank becomes "0", while "12" stays unchanged.
        If sender.text = "" Then sender.text = "0"

    End Sub

    Private Sub ProverkaAutoTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_ProverkaMashtabX.KeyPress, Text_ProverkaMashtabY.KeyPress, Text_ProverkaMashtabRadius.KeyPress

        On Error Resume Next

        API.AutoTolkoCifraOdinZapitai(sender, e)

    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click

        On Error Resume Next

        ' The parameter object and the controls are reset together so they stay matching.
        Call ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrPoiskFormat)(ModulParamControlsForm.ParamFormNastrPoiskFormat, Me)

        Call MessageModul.MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        On Error Resume Next

        ' The confirmation only appears when SaveFormProfil returns True.
        If Not ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormNastrPoiskFormat, Me) Then Exit Sub

        Call MessageModul.MessageSetingsSave()

    End Sub


End Class
