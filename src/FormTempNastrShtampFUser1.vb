''' <summary>
''' Settings page for finding texts in the user sheet 1 title block. Values are kept per
''' profile.
''' </summary>
Public Class FormTempNastrShtampFUser1
    Dim UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        UserFormInitialize = True

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        FormTempNastrShtampFUser1Lang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        ' The window has no border and no taskbar entry, and it is pinned to the top-left corner
        ' on load.
        Location = New Point(0, 0)
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hiding also raises this event, so the stored values are reloaded only on show.
        If sender.Visible = False Then Exit Sub
        FormTempNastrShtampFUser1Lang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Runs on every show, so edits that were not saved are replaced by the stored settings.
        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrShtampFUser1)(ParamFormNastrShtampFUser1, Me)
    End Sub
    ''' <summary>
    ''' Only an exactly empty box is replaced with "0", so a cleared field is never saved blank. The
    ''' same boxes are listed in the KeyPress handler below.
    ''' </summary>
    Private Sub TextCifraPusto_Leave(sender As Object, e As EventArgs) Handles Text_StampVisota.Leave, Text_StampDopusk.Leave, Text_ShifrX.Leave, Text_ShifrY.Leave,
         Text_ShifrRadX.Leave, Text_ShifrRadY.Leave, Text_NomerListaX.Leave, Text_NomerListaY.Leave,
         Text_NomerListaRadX.Leave, Text_NomerListaRadY.Leave, Text_VsegoListovX.Leave, Text_VsegoListovY.Leave,
         Text_VsegoListovRadX.Leave, Text_VsegoListovRadY.Leave, Text_NaimenovanieX.Leave, Text_NaimenovanieY.Leave,
         Text_NaimenovanieRadX.Leave, Text_NaimenovanieRadY.Leave, Text_NomerStraniciX.Leave, Text_NomerStraniciY.Leave,
         Text_NomerStraniciRadX.Leave, Text_NomerStraniciRadY.Leave, Text_ReviziaX.Leave, Text_ReviziaY.Leave,
         Text_ReviziaRadX.Leave, Text_ReviziaRadY.Leave, Text_IzmX.Leave, Text_IzmY.Leave,
         Text_IzmRadX.Leave, Text_IzmRadY.Leave, Text_User1X.Leave, Text_User1Y.Leave,
         Text_User1RadX.Leave, Text_User1RadY.Leave, Text_User2X.Leave, Text_User2Y.Leave,
         Text_User2RadX.Leave, Text_User2RadY.Leave, Text_User3X.Leave, Text_User3Y.Leave,
         Text_User3RadX.Leave, Text_User3RadY.Leave, Text_User4X.Leave, Text_User4Y.Leave,
         Text_User4RadX.Leave, Text_User4RadY.Leave, Text_User5X.Leave, Text_User5Y.Leave,
         Text_User5RadX.Leave, Text_User5RadY.Leave, Text_User6X.Leave, Text_User6Y.Leave,
         Text_User6RadX.Leave, Text_User6RadY.Leave, Text_User7X.Leave, Text_User7Y.Leave,
         Text_User7RadX.Leave, Text_User7RadY.Leave, Text_User8X.Leave, Text_User8Y.Leave,
         Text_User8RadX.Leave, Text_User8RadY.Leave, Text_User9X.Leave, Text_User9Y.Leave,
         Text_User9RadX.Leave, Text_User9RadY.Leave, Text_User10X.Leave, Text_User10Y.Leave,
         Text_User10RadX.Leave, Text_User10RadY.Leave
        On Error Resume Next
        If sender.text = "" Then
            sender.text = "0"
        End If
    End Sub
    Private Sub ProverkaAutoTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StampVisota.KeyPress, Text_StampDopusk.KeyPress, Text_ShifrX.KeyPress, Text_ShifrY.KeyPress,
         Text_ShifrRadX.KeyPress, Text_ShifrRadY.KeyPress, Text_NomerListaX.KeyPress, Text_NomerListaY.KeyPress,
         Text_NomerListaRadX.KeyPress, Text_NomerListaRadY.KeyPress, Text_VsegoListovX.KeyPress, Text_VsegoListovY.KeyPress,
         Text_VsegoListovRadX.KeyPress, Text_VsegoListovRadY.KeyPress, Text_NaimenovanieX.KeyPress, Text_NaimenovanieY.KeyPress,
         Text_NaimenovanieRadX.KeyPress, Text_NaimenovanieRadY.KeyPress, Text_NomerStraniciX.KeyPress, Text_NomerStraniciY.KeyPress,
         Text_NomerStraniciRadX.KeyPress, Text_NomerStraniciRadY.KeyPress, Text_ReviziaX.KeyPress, Text_ReviziaY.KeyPress,
         Text_ReviziaRadX.KeyPress, Text_ReviziaRadY.KeyPress, Text_IzmX.KeyPress, Text_IzmY.KeyPress,
         Text_IzmRadX.KeyPress, Text_IzmRadY.KeyPress, Text_User1X.KeyPress, Text_User1Y.KeyPress,
         Text_User1RadX.KeyPress, Text_User1RadY.KeyPress, Text_User2X.KeyPress, Text_User2Y.KeyPress,
         Text_User2RadX.KeyPress, Text_User2RadY.KeyPress, Text_User3X.KeyPress, Text_User3Y.KeyPress,
         Text_User3RadX.KeyPress, Text_User3RadY.KeyPress, Text_User4X.KeyPress, Text_User4Y.KeyPress,
         Text_User4RadX.KeyPress, Text_User4RadY.KeyPress, Text_User5X.KeyPress, Text_User5Y.KeyPress,
         Text_User5RadX.KeyPress, Text_User5RadY.KeyPress, Text_User6X.KeyPress, Text_User6Y.KeyPress,
         Text_User6RadX.KeyPress, Text_User6RadY.KeyPress, Text_User7X.KeyPress, Text_User7Y.KeyPress,
         Text_User7RadX.KeyPress, Text_User7RadY.KeyPress, Text_User8X.KeyPress, Text_User8Y.KeyPress,
         Text_User8RadX.KeyPress, Text_User8RadY.KeyPress, Text_User9X.KeyPress, Text_User9Y.KeyPress,
         Text_User9RadX.KeyPress, Text_User9RadY.KeyPress, Text_User10X.KeyPress, Text_User10Y.KeyPress,
         Text_User10RadX.KeyPress, Text_User10RadY.KeyPress

        On Error Resume Next
        ' This is the shared key filter for every numeric box on the page.
        torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub
    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the stored parameters and the controls. The message that follows is always
        ' shown.
        ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrShtampFUser1)(ParamFormNastrShtampFUser1, Me)
        MessageModul.MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The saved message appears only when SaveFormProfil returns True. On failure nothing is
        ' shown.
        If ModulProfilINI.SaveFormProfil(ParamFormNastrShtampFUser1, Me) = True Then MessageModul.MessageSetingsSave()
    End Sub

End Class
