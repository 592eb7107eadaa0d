Imports jalrorio.torvolio

Public Class FormTempSozdatListi
    ''' <summary>
    ''' ControlsCopyParam does nothing until this is True. It is set only after InitializeComponent
    ''' has built the controls.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    Public Sub New()

        On Error Resume Next

        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True
        FormTempSozdatListiLang.ApplyLanguage(Me, ActivLang)

        Dim TableGridClass1 As New TableGridClass(Tablica, True, 20, 4, True, True)
    End Sub
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        ControlsCopyParam(Me)
    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' VisibleChanged also fires on hide. Settings are reloaded and the table refilled only
        ' when the form is shown.
        If sender.Visible = False Then Exit Sub

        FormTempSozdatListiLang.ApplyLanguage(Me, ActivLang)

        SetParamNastrToFormControls(Of ParFormSozdatListi)(ParamFormSozdatListi, Me)
        ZapolnitTablSozdatListi(Me)
    End Sub
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        ' Closing is where the owner is re-enabled and brought back to the front.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
    ''' <summary>
    ''' Walks every nested control recursively and hooks each input's change event to refill the
    ''' table. Form_Load calls it once.
    ''' </summary>
    Public Sub ControlsCopyParam(ByVal Ctrl As Control)
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        If Not Ctrl Is Nothing Then
            For i = 0 To Ctrl.Controls.Count - 1
                Dim CurrentControl As Control = Ctrl.Controls.Item(i)
                If TypeOf CurrentControl Is CheckBox Then
                    AddHandler CType(CurrentControl, CheckBox).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf CurrentControl Is RadioButton Then
                    AddHandler CType(CurrentControl, RadioButton).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf CurrentControl Is TextBox Then
                    AddHandler CType(CurrentControl, TextBox).Leave, AddressOf IzmenilsaControl
                    AddHandler CType(CurrentControl, TextBox).KeyPress, AddressOf TextKeyEnter
                ElseIf TypeOf CurrentControl Is ComboBox Then
                    AddHandler CType(CurrentControl, ComboBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf CurrentControl Is CheckedListBox Then
                    AddHandler CType(CurrentControl, CheckedListBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf CurrentControl Is NumericUpDown Then
                    AddHandler CType(CurrentControl, NumericUpDown).ValueChanged, AddressOf IzmenilsaControl
                End If
                ControlsCopyParam(Ctrl.Controls.Item(i))
            Next
        End If
    End Sub
    Private Sub IzmenilsaControl(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error Resume Next
        If TypeOf sender Is TextBox Then _
            sender.text = If(sender.text = "", "0", sender.text)
        ZapolnitTablSozdatListi(Me)
    End Sub
    Private Sub TextKeyEnter(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Character code 13 is Enter.
        If (Convert.ToInt32(e.KeyChar) = 13) Then ZapolnitTablSozdatListi(Me)
    End Sub

    Private Sub Text_StrokaNameFile_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_StrokaNameFile.Leave
        On Error Resume Next
        ' Bound by Handles, so it runs before IzmenilsaControl: an emptied name string gets the
        ' default pattern instead of "0".
        If Text_StrokaNameFile.Text = "" Then Text_StrokaNameFile.Text = "10-11-1-30-20"
    End Sub
    Private Sub Text_Razdelitel_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Text_Razdelitel.KeyPress
        On Error Resume Next
        API.AutoZapretCpecSimvolWindows(e)
    End Sub

    Private Sub TolkoCifraMnogoTire_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Text_StrokaNameFile.KeyPress
        On Error Resume Next
        API.AutoTolkoCifraMnogoTire(e)
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ResetParamNastrAndFormToDefault(Of ParFormSozdatListi)(ParamFormSozdatListi, Me)
        MessageSetingsDefault()
    End Sub
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        If SaveFormProfil(ParamFormSozdatListi, Me) Then
            MessageSetingsSave()
        End If
    End Sub
    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        On Error Resume Next
        ZapolnitTablSozdatListi(Me)
    End Sub
    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        On Error Resume Next
        StartLayoutAdd(Me)
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ' Cancel only raises Prervat and does not close the form.
        Prervat = True
        Application.DoEvents()
        Application.DoEvents()
    End Sub

End Class
