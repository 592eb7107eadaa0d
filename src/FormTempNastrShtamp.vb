''' <summary>
''' Settings page for finding the title block: which shapes to search, the block width, the
''' horizontal offset and the bottom margin. Values are loaded each time the page is shown, saved to
''' the profile, or reset to defaults.
''' </summary>
Public Class FormTempNastrShtamp

    Dim UserFormInitialize As Boolean = False

    Public Sub New()
        ' On Error Resume Next
        InitializeComponent()
        ' Becomes True only after InitializeComponent has finished.
        UserFormInitialize = True

        ' Language
        FormTempNastrShtampLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    ''' <summary>
    ''' Called only from Load, so this language-based default is applied once per form instance.
    ''' </summary>
    Sub SubStartForm()
        ' On Error Resume Next
        If ModulLang.ActivLang = "ru" Or ModulLang.ActivLang = "be" Then Check_OtstupSnizuRamki.Checked = True
    End Sub

    ' ----------------------- Control Form -------------------------
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        ' The form has no border or taskbar entry, so it is pinned to the origin rather than
        ' positioned by the user.
        Me.Location = New Point(0, 0)
        SubStartForm()
    End Sub
    ' ------------------------------------------------
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' On Error Resume Next
        If sender.Visible = False Then Exit Sub ' Только при появлении формы

        ' Language
        FormTempNastrShtampLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Установка значений контролов из ParamNastr
        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrShtamp)(ModulParamControlsForm.ParamFormNastrShtamp, Me)

    End Sub
    ' ------------------------------------------------
    Private Sub TextCifraPusto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_ShtampShirina.Leave, Text_PoiskStampOtstup.Leave
        ' On Error Resume Next
        If sender.text = "" Then sender.text = "0"
    End Sub
    ' ------------------------------------------------
    ' Выбор ширины штампа в маске
    Private Sub OptionShtampShirinaChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_ShtampShirina.CheckedChanged, Radio_ShtampShirinaNE185.CheckedChanged
        ' On Error Resume Next
        If Radio_ShtampShirinaNE185.Checked = True Then
            ' An unknown width disables the width box, but its text is kept, so it comes back when
            ' a fixed width is chosen again.
            Text_ShtampShirina.Enabled = False
        Else
            Text_ShtampShirina.Enabled = True
        End If
    End Sub
    ' ------------------------------------------------
    Private Sub ProverkaAutoTolkoCifra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_ShtampShirina.KeyPress, Text_PoiskStampOtstup.KeyPress
        ' On Error Resume Next
        torvolio.API.AutoTolkoCifra(e)
    End Sub

    ' ------------------------------------------------
    Private Sub Check_OtstupSnizuRamki_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check_OtstupSnizuRamki.CheckedChanged
        ' On Error Resume Next
        If Check_OtstupSnizuRamki.Checked = True Then
            ' The left/right choice and its red markers only matter when automatic bottom margin
            ' detection is on. When it is off they are hidden, not reset.
            Radio_OtstupSnizuSleva.Visible = True
            Radio_OtstupSnizuSprava.Visible = True
            Picture_OtstupSnizuSleva.Visible = True
            Picture_OtstupSnizuSprava.Visible = True
        Else
            Radio_OtstupSnizuSleva.Visible = False
            Radio_OtstupSnizuSprava.Visible = False
            Picture_OtstupSnizuSleva.Visible = False
            Picture_OtstupSnizuSprava.Visible = False
        End If
    End Sub
    ' -----------------------------------------------
    Private Sub Button_Default_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Default.Click
        ' On Error Resume Next

        ' Установка значений ParamNastr по умолчанию, и установка этих значений на контролах 
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrShtamp)(ModulParamControlsForm.ParamFormNastrShtamp, Me)

        ' Сообщение
        MessageModul.MessageSetingsDefault()
    End Sub
    ' ----------------------------------------------
    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Save.Click
        ' On Error Resume Next

        ' Сохраняем значение контролов в профиль INI
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormNastrShtamp, Me) Then

            ' Сообщение
            MessageModul.MessageSetingsSave()

        End If
    End Sub
    ' ----------------------------------------------


End Class
