''' <summary>
''' A settings form that reruns FormAtributIzmenitModul.SubStartAtributIzmenit(Me) after most edits
''' to its controls. The Update button reruns the same routine, and the Start button calls
''' SubAtributIzmenit instead. The constructor builds the controls, sets UserFormInitialize and
''' attaches the table helper. Load wires change handlers into every nested control through
''' ControlsCopyParam, and each time the form is shown it reloads language and
''' ParamFormAtributIzmenit values into the controls. Cancel raises the shared Prervat flag, and
''' closing hands activation back to the owner.
''' </summary>
Public Class FormTempAtributIzmenit
    ''' <summary>
    ''' Stays False until InitializeComponent has finished, so ControlsCopyParam and the combo
    ''' handler do nothing before the controls exist.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False

    Sub New()
        ' With On Error Resume Next, a failing step is skipped and construction carries on with
        ' the next line.
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        Call FormTempAtributIzmenitLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Dim New_Table As New TableGridClass(Tablica, True, 20, 4, True, True)
        ' The table button control works on the same Tablica grid and uses the shared language
        ' text for its delete-rows prompt.
        Control_ButtonTableAuto.Table = Tablica
        Control_ButtonTableAuto.MeTextZaprosDeleteRow = LangAllModul.Lang_DeleteRowsTabl
    End Sub
    Sub SubStartForm()
        On Error Resume Next
        Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Whether deleting table rows asks first comes from the program settings and is read on
        ' each Load.
        Control_ButtonTableAuto.MeZaprosDeleteRow = ModulParamControlsForm.ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value

        'Включение двойной буфферизации
        torvolio.FormControl.SetDoubleBuffering(Me)

        'Расположение формы по центру
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)

        ' Handlers are attached here, after the constructor has set UserFormInitialize, and before
        ' the first SubStartForm run.
        Call ControlsCopyParam(Me)
        Call SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hiding the form does nothing; only showing it reapplies language and stored settings.
        If sender.Visible = False Then Exit Sub
        Call FormTempAtributIzmenitLang.ApplyLanguage(Me, ModulLang.ActivLang)
        Call ModulParamControls.SetParamNastrToFormControls(ParamFormAtributIzmenit, Me)

    End Sub
    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' Re-enables and activates the owner window, if there is one, so focus returns to it when
        ' this form closes.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first, so controls inside group boxes and panels are wired too.
    ''' A TextBox gets two handlers: leaving it reruns the routine, and pressing Enter in it does
    ''' the same.
    ''' </summary>
    Sub ControlsCopyParam(ByVal Ctrl As Windows.Forms.Control)
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        If Ctrl IsNot Nothing Then
            For i = 0 To Ctrl.Controls.Count - 1

                If TypeOf Ctrl.Controls(i) Is CheckBox Then
                    AddHandler CType(Ctrl.Controls(i), CheckBox).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(i) Is RadioButton Then
                    AddHandler CType(Ctrl.Controls(i), RadioButton).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(i) Is TextBox Then
                    AddHandler CType(Ctrl.Controls(i), TextBox).Leave, AddressOf IzmenilsaControl
                    AddHandler CType(Ctrl.Controls(i), TextBox).KeyPress, AddressOf TextKeyEnter
                ElseIf TypeOf Ctrl.Controls(i) Is ComboBox Then
                    AddHandler CType(Ctrl.Controls(i), ComboBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(i) Is CheckedListBox Then
                    AddHandler CType(Ctrl.Controls(i), CheckedListBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(i) Is NumericUpDown Then
                    AddHandler CType(Ctrl.Controls(i), NumericUpDown).ValueChanged, AddressOf IzmenilsaControl
                End If

                Call ControlsCopyParam(Ctrl.Controls(i))
            Next i
        End If

    End Sub
    Private Sub IzmenilsaControl(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        ' An emptied text box is set to "0" before the rerun, so the routine never reads an empty
        ' field.
        If TypeOf sender Is TextBox Then sender.text = If(sender.text = "", "0", sender.text)
        Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
    End Sub
    Private Sub TextKeyEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Convert.ToInt32 turns the typed character into its code, and Enter is 13, which equals
        ' Keys.Enter. The key itself is not suppressed.
        If Convert.ToInt32(e.KeyChar) = Keys.Enter Then
            Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
        End If
    End Sub
    Private Sub ComboNomerAtributa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Combo_NomerAtributa.SelectedIndexChanged
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        ' Also waits for the shared ZapuskProgrammi flag, so the routine does not run during
        ' program start.
        If ZapuskProgrammi = False Then Exit Sub
        Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
    End Sub
    Private Sub Text_StrokaNameFile_Leave(sender As Object, e As System.EventArgs) Handles Text_StrokaNameFile.Leave
        On Error Resume Next
        ' An empty name pattern falls back to this fixed default when focus leaves the box.
        If Text_StrokaNameFile.Text = "" Then Text_StrokaNameFile.Text = "10-11-1-30-20"
    End Sub
    Private Sub Text_Razdelitel_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Text_Razdelitel.KeyPress
        On Error Resume Next
        ' Key filtering is delegated to torvolio.API, which acts on the event arguments.
        Call torvolio.API.AutoZapretCpecSimvolWindows(e)
    End Sub
    Private Sub TolkoCifraMnogoTire_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Text_StrokaNameFile.KeyPress
        On Error Resume Next
        Call torvolio.API.AutoTolkoCifraMnogoTire(e)
    End Sub

    Private Sub Text_StrokaNameFile_TextChanged(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        If ZapuskProgrammi = False Then Exit Sub
        Dim Rezult As String
        ' The current pattern is the prompt's default. An empty reply, which includes pressing
        ' Cancel, leaves everything unchanged.
        Rezult = InputBox(TXT_StrokaNameFile.Text, Group_NameFile.Text, Text_StrokaNameFile.Text)
        If Rezult = "" Then Exit Sub
        Dim ii, ascii, pos As Integer
        pos = Rezult.Length
        ' Any character other than '-' (45) or a digit (48–57) has all its occurrences turned into
        ' spaces, and the spaces are then stripped. Because each replacement keeps the length, the
        ' fixed bound pos stays valid. Example: "10a-2 b" becomes "10 -2  " and then "10-2".
        For ii = 1 To pos
            ascii = AscW(Rezult.Chars(ii - 1))
            If ascii <> 45 Then
                If ascii < 48 Or ascii > 57 Then
                    Rezult = Rezult.Replace(Rezult.Substring(ii - 1, 1), " ")
                End If
            End If
        Next ii
        Rezult = Rezult.Replace(" ", "")
        ' If nothing valid remains, the field keeps its old text.
        If Rezult = "" Then Exit Sub
        Text_StrokaNameFile.Text = Rezult
        Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
    End Sub
    Private Sub Button_Default_Click(sender As System.Object, e As System.EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets both the stored parameters and the controls to defaults, then shows a notice.
        Call ModulParamControls.ResetParamNastrAndFormToDefault(ParamFormAtributIzmenit, Me)
        Call MessageModul.MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As System.Object, e As System.EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The saved notice appears only when SaveFormProfil returns True.
        If ModulProfilINI.SaveFormProfil(ParamFormAtributIzmenit, Me) Then Call MessageModul.MessageSetingsSave()
    End Sub
    Private Sub Button_Update_Click(sender As System.Object, e As System.EventArgs) Handles Button_Update.Click
        On Error Resume Next
        Call FormAtributIzmenitModul.SubStartAtributIzmenit(Me)
    End Sub
    Private Sub Button_Start_Click(sender As System.Object, e As System.EventArgs) Handles Button_START.Click
        On Error Resume Next
        Call FormAtributIzmenitModul.SubAtributIzmenit(Me)
    End Sub
    Private Sub Button_Cancel_Click(sender As System.Object, e As System.EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ' Sets the shared Prervat flag, then pumps pending window messages twice so they are
        ' processed at once.
        Prervat = True
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
