''' <summary>
''' A Windows Forms settings dialog for stamp layout values, where each field has X, Y, RadX and
''' RadY numeric text boxes plus a few size boxes. Whenever the form becomes visible it reapplies
''' the active language and fills its controls from the shared
''' ModulParamControlsForm.ParamFormNastrShtampF3 object. While the user edits, keystrokes pass
''' through a shared numeric filter, and a box left empty becomes "0". Default resets the shared
''' object and the controls, and Save passes both to SaveFormProfil. Every routine uses On Error
''' Resume Next, so a failing step is skipped and the next one still runs.
''' </summary>
Public Class FormTempNastrShtampF3

    ''' <summary>
    ''' Set to True in the constructor right after the designer controls are built.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False
    ''' <summary>
    ''' Translates the captions as soon as the controls exist, so the first display already uses
    ''' ActivLang; the language is applied again on every show.
    ''' </summary>
    Public Sub New()
        On Error Resume Next
        Call InitializeComponent()
        UserFormInitialize = True
        FormTempNastrShtampF3Lang.ApplyLanguage(Me, ActivLang)
    End Sub

    Sub SubStartForm()
        On Error Resume Next
    End Sub
#Region " EVENT FORM"
    ''' <summary>
    ''' Enables double buffering on the form and pins it to the top-left corner, coordinates 0,0.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        Me.Location = New Point(0, 0)

        Call SubStartForm()
    End Sub


    ''' <summary>
    ''' VisibleChanged fires on hide as well as on show, so the early exit limits the refresh to
    ''' showing. Any edits left unsaved before the form was hidden are replaced by the shared values
    ''' when it appears again.
    ''' </summary>
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' sender is typed Object, so Visible is resolved by late binding at run time.
        If sender.Visible = False Then Exit Sub
        FormTempNastrShtampF3Lang.ApplyLanguage(Me, ActivLang)
        ModulParamControls.SetParamNastrToFormControls(Of ParFormNastrShtampF3)(ModulParamControlsForm.ParamFormNastrShtampF3, Me)
    End Sub

    ''' <summary>
    ''' One Leave handler serves every numeric box on the form, so a new box needs adding to this
    ''' Handles list to get the same behaviour.
    ''' </summary>
    Private Sub TextCifraPusto_Leave(ByVal sender As Object, ByVal e As EventArgs) _
        Handles Text_VsegoListovY.Leave,
        Text_NaimenovanieY.Leave,
        Text_ShifrY.Leave,
        Text_ShifrX.Leave,
        Text_NomerStraniciY.Leave,
        Text_NomerStraniciX.Leave,
        Text_NaimenovanieX.Leave,
        Text_NomerListaY.Leave,
        Text_NomerListaX.Leave,
        Text_VsegoListovX.Leave,
        Text_StampDopusk.Leave,
        Text_StampVisota.Leave,
        Text_ShifrRadX.Leave,
        Text_NomerListaRadX.Leave,
        Text_VsegoListovRadX.Leave,
        Text_NaimenovanieRadX.Leave,
        Text_NomerStraniciRadX.Leave,
        Text_ReviziaX.Leave,
        Text_ReviziaY.Leave,
        Text_ReviziaRadX.Leave,
        Text_User1X.Leave,
        Text_User1Y.Leave,
        Text_User1RadX.Leave,
        Text_User2X.Leave,
        Text_User2Y.Leave,
        Text_User2RadX.Leave,
        Text_User3X.Leave,
        Text_User3Y.Leave,
        Text_User3RadX.Leave,
        Text_User4X.Leave,
        Text_User4Y.Leave,
        Text_User4RadX.Leave,
        Text_User5X.Leave,
        Text_User5Y.Leave,
        Text_User5RadX.Leave,
        Text_User6X.Leave,
        Text_User6Y.Leave,
        Text_User6RadX.Leave,
        Text_User7X.Leave,
        Text_User7Y.Leave,
        Text_User7RadX.Leave,
        Text_User8X.Leave,
        Text_User8Y.Leave,
        Text_User8RadX.Leave,
        Text_User9X.Leave,
        Text_User9Y.Leave,
        Text_User9RadX.Leave,
        Text_User10X.Leave,
        Text_User10Y.Leave,
        Text_User10RadX.Leave,
        Text_ShifrRadY.Leave,
        Text_NaimenovanieRadY.Leave,
        Text_NomerStraniciRadY.Leave,
        Text_User1RadY.Leave,
        Text_NomerListaRadY.Leave,
        Text_ReviziaRadY.Leave,
        Text_VsegoListovRadY.Leave,
        Text_User10RadY.Leave,
        Text_User9RadY.Leave,
        Text_User8RadY.Leave,
        Text_User7RadY.Leave,
        Text_User6RadY.Leave,
        Text_User5RadY.Leave,
        Text_User4RadY.Leave,
        Text_User3RadY.Leave,
        Text_User2RadY.Leave

        On Error Resume Next
        ' Only an exactly empty string is replaced. For example, clearing Text_ShifrX and tabbing
        ' away leaves "0", but a single space is kept as typed.
        If sender.text = "" Then sender.text = "0"
    End Sub

    ''' <summary>
    ''' Every numeric box, including the size boxes, routes its key presses here. The sender and the
    ''' event args are handed to torvolio.API.AutoTolkoCifraOdinZapitai, which can act on the
    ''' pressed key.
    ''' </summary>
    Private Sub ProverkaAutoTolkoCifraOdinZapitai_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) _
        Handles Text_StampDopusk.KeyPress,
        Text_StampVisota.KeyPress,
        Text_ShifrY.KeyPress,
        Text_ShifrX.KeyPress,
        Text_ShifrRadX.KeyPress,
        Text_NaimenovanieY.KeyPress,
        Text_NaimenovanieX.KeyPress,
        Text_NaimenovanieRadX.KeyPress,
        Text_NomerStraniciY.KeyPress,
        Text_NomerStraniciX.KeyPress,
        Text_NomerStraniciRadX.KeyPress,
        Text_NomerListaY.KeyPress,
        Text_NomerListaX.KeyPress,
        Text_NomerListaRadX.KeyPress,
        Text_VsegoListovY.KeyPress,
        Text_VsegoListovX.KeyPress,
        Text_VsegoListovRadX.KeyPress,
        Text_ReviziaX.KeyPress,
        Text_ReviziaY.KeyPress,
        Text_ReviziaRadX.KeyPress,
        Text_User1X.KeyPress,
        Text_User1Y.KeyPress,
        Text_User1RadX.KeyPress,
        Text_User2Y.KeyPress,
        Text_User2RadX.KeyPress,
        Text_User3Y.KeyPress,
        Text_User3RadX.KeyPress,
        Text_User4X.KeyPress,
        Text_User4Y.KeyPress,
        Text_User4RadX.KeyPress,
        Text_User5X.KeyPress,
        Text_User5Y.KeyPress,
        Text_User5RadX.KeyPress,
        Text_User6X.KeyPress,
        Text_User6Y.KeyPress,
        Text_User6RadX.KeyPress,
        Text_User7X.KeyPress,
        Text_User7Y.KeyPress,
        Text_User7RadX.KeyPress,
        Text_User8X.KeyPress,
        Text_User8Y.KeyPress,
        Text_User8RadX.KeyPress,
        Text_User9X.KeyPress,
        Text_User9Y.KeyPress,
        Text_User9RadX.KeyPress,
        Text_User10X.KeyPress,
        Text_User10Y.KeyPress,
        Text_User10RadX.KeyPress,
        Text_ShifrRadY.KeyPress,
        Text_NaimenovanieRadY.KeyPress,
        Text_NomerStraniciRadY.KeyPress,
        Text_User1RadY.KeyPress,
        Text_NomerListaRadY.KeyPress,
        Text_ReviziaRadY.KeyPress,
        Text_VsegoListovRadY.KeyPress,
        Text_User10RadY.KeyPress,
        Text_User9RadY.KeyPress,
        Text_User8RadY.KeyPress,
        Text_User7RadY.KeyPress,
        Text_User6RadY.KeyPress,
        Text_User5RadY.KeyPress,
        Text_User4RadY.KeyPress,
        Text_User3X.KeyPress,
        Text_User3X.KeyPress,
        Text_User3RadY.KeyPress,
        Text_User2X.KeyPress,
        Text_User2X.KeyPress,
        Text_User2RadY.KeyPress

        On Error Resume Next
        Call torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    ''' <summary>
    ''' The reset applies to both the shared parameter object and the visible controls. Because
    ''' errors are skipped, the default-settings message appears even if the reset fails.
    ''' </summary>
    Private Sub Button_Default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        Call ModulParamControls.ResetParamNastrAndFormToDefault(Of ParFormNastrShtampF3) _
            (ModulParamControlsForm.ParamFormNastrShtampF3, Me)
        Call MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' SaveFormProfil returns a Boolean, and the confirmation message is shown only when it
        ' returns True.
        If SaveFormProfil(ModulParamControlsForm.ParamFormNastrShtampF3, Me) Then
            Call MessageSetingsSave()
        End If
    End Sub
#End Region

End Class
