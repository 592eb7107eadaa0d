' A Windows Forms dialog that loads a saved parameter set into its controls, offers a grid
' (Tablica) with copy, paste, clear and row commands, and hands the real work to
' SubObnovitPereimenovatLeyout and SubStartPereimenovatLeyout. The constructor builds the
' controls, applies the language and binds the grid helpers. Load then recursively attaches change
' handlers to every input control. Each time the form is shown, it reapplies the language, loads
' the stored parameters and calls SubObnovitPereimenovatLeyout, which every hooked control change
' also calls. Cancel only sets the shared Prervat flag, and closing gives focus back to the owner
' form.
Imports jalrorio.torvolio

Public Class FormTempPereimenovatLeyout

    ''' <summary>
    ''' Becomes True only after InitializeComponent has run; ControlsCopyParam does nothing while it
    ''' is False.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    ''' <summary>
    ''' With On Error Resume Next, a failing step is skipped and the rest of the constructor still
    ''' runs.
    ''' </summary>
    Public Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows.
        On Error Resume Next

        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        ' The language is applied here for the first display and again on every show in
        ' Form_VisibleChanged.
        FormTempPereimenovatLeyoutLang.ApplyLanguage(Me, ActivLang)

        ' Only the table's event handlers keep this instance; the local is not used again.
        Dim TableGrid As New TableGridClass(Tablica, True, 20, 4, True, True)
        Control_ButtonTableAuto.Table = Tablica
        ' Whether this prompt is actually shown is decided in Form_Load from the program settings.
        Control_ButtonTableAuto.MeTextZaprosDeleteRow = Lang_DeleteRowsTabl

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The setting is read on each load, so a changed setting applies to every new instance of
        ' the form.
        Control_ButtonTableAuto.MeZaprosDeleteRow = ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value

        Call FormControl.SetDoubleBuffering(Me)

        Call FormControl.FormLocationCentr(Me.Owner, Me)

        ' Runs after the constructor has set UserFormInitialize to True, so the handlers are
        ' attached here.
        Call ControlsCopyParam(Me)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises VisibleChanged, so the parameters are loaded and the refresh
        ' runs only when the form becomes visible.
        If sender.Visible = False Then Exit Sub

        FormTempPereimenovatLeyoutLang.ApplyLanguage(Me, ActivLang)

        SetParamNastrToFormControls(Of ParFormPereimenovatLeyout)(ParamFormPereimenovatLeyout, Me)

        Call SubObnovitPereimenovatLeyout(Me)

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        ' Only an existing owner is re-enabled and activated, so focus goes back to the form that
        ' opened this dialog.
        If Not (Me.Owner Is Nothing) Then

            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()

        End If

    End Sub

#Region "Check Controls Change"

    ''' <summary>
    ''' Walks the control tree depth first, recursing into every child whatever its type, so
    ''' controls inside panels or group boxes are hooked too. It is called only from Form_Load here;
    ''' a second call would attach each handler again, and one change would then refresh twice.
    ''' </summary>
    Public Sub ControlsCopyParam(ByVal Ctrl As Control)
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Not Ctrl Is Nothing Then
            For I = 0 To Ctrl.Controls.Count - 1
                If TypeOf Ctrl.Controls(I) Is CheckBox Then
                    AddHandler CType(Ctrl.Controls(I), CheckBox).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(I) Is RadioButton Then
                    AddHandler CType(Ctrl.Controls(I), RadioButton).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(I) Is TextBox Then
                    ' Text boxes refresh when focus leaves them rather than on every keystroke;
                    ' Enter is handled through KeyPress.
                    AddHandler CType(Ctrl.Controls(I), TextBox).Leave, AddressOf IzmenilsaControl
                    AddHandler CType(Ctrl.Controls(I), TextBox).KeyPress, AddressOf TextKeyEnter
                ElseIf TypeOf Ctrl.Controls(I) Is ComboBox Then
                    AddHandler CType(Ctrl.Controls(I), ComboBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(I) Is CheckedListBox Then
                    AddHandler CType(Ctrl.Controls(I), CheckedListBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(I) Is NumericUpDown Then
                    AddHandler CType(Ctrl.Controls(I), NumericUpDown).ValueChanged, AddressOf IzmenilsaControl
                End If

                ControlsCopyParam(Ctrl.Controls(I))
            Next
        End If

    End Sub

    Private Sub IzmenilsaControl(sender As Object, e As EventArgs)
        On Error Resume Next
        ' An emptied text box becomes "0" before the refresh, so clearing a box and tabbing away
        ' leaves 0 in it.
        If TypeOf sender Is TextBox Then
            sender.text = If(sender.text = "", "0", sender.text)
        End If

        SubObnovitPereimenovatLeyout(Me)

    End Sub

    Private Sub TextKeyEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Character code 13 is the carriage return produced by the Enter key.
        If Convert.ToInt32(e.KeyChar) = 13 Then
            SubObnovitPereimenovatLeyout(Me)
            Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' This Handles-clause handler is attached before the AddHandler calls in Form_Load, so it runs
    ''' first and fills "11-20" before IzmenilsaControl could turn the empty text into "0".
    ''' </summary>
    Private Sub Text_StrokaNameFile_Leave(sender As Object, e As EventArgs) Handles Text_StrokaNameFile.Leave
        On Error Resume Next
        If Text_StrokaNameFile.Text = "" Then
            Text_StrokaNameFile.Text = "11-20"
        End If
    End Sub

    Private Sub Text_Razdelitel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_Razdelitel.KeyPress
        On Error Resume Next
        API.AutoZapretCpecSimvolWindows(e)
    End Sub

    Private Sub TolkoCifraMnogoTire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StrokaNameFile.KeyPress
        On Error Resume Next
        API.AutoTolkoCifraMnogoTire(e)
    End Sub

    Private Sub Menu_ButtonCopy_Click(sender As Object, e As EventArgs) Handles Menu_ButtonCopy.Click
        On Error Resume Next
        ' Copies cell values only, so a paste elsewhere does not bring column headers with it.
        Tablica.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText

        If Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' Passing True keeps the copied data on the clipboard after the application exits.
            Clipboard.SetDataObject(Tablica.GetClipboardContent(), True)
        End If
    End Sub

    Private Sub Menu_ButtonPaste_Click(sender As Object, e As EventArgs) Handles Menu_ButtonPaste.Click
        On Error Resume Next
        ' Pasting needs at least one selected cell and starts at the current cell, not at the
        ' top-left of the selection.
        If Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If System.Windows.Forms.Clipboard.ContainsText() Then
                Dim clipboardText As String = Clipboard.GetText()

                ' Trailing line breaks are trimmed so the last line of the copied text does not
                ' produce an extra empty row.
                clipboardText = clipboardText.TrimEnd(Environment.NewLine.ToCharArray())
                clipboardText = clipboardText.TrimEnd(vbCrLfChr.ToCharArray())

                Dim startColumn As Integer = Tablica.CurrentCell.ColumnIndex
                Dim startRow As Integer = Tablica.CurrentCell.RowIndex

                Dim totalColumns As Integer = Tablica.Columns.Count
                Dim totalRows As Integer = Tablica.Rows.Count

                ' Rows are split on CR LF only, so text with bare LF line breaks stays one row.
                ' Example: "a<Tab>b<CR LF>c" pasted at column 1, row 2 with column 2 hidden puts a
                ' in column 1, b in column 3 and c in column 1 of row 3.
                Dim rowsData As String() = clipboardText.Split({vbCrLf}, StringSplitOptions.None)

                For Each rowData As String In rowsData
                    Dim columnIndex As Integer = startColumn
                    Dim cellsData As String() = rowData.Split({ControlChars.Tab}, StringSplitOptions.None)

                    For Each cellData As String In cellsData
                        ' Cells past the last column are dropped. Hidden columns such as
                        ' ColNomerTab are skipped and receive no pasted values.
                        Do While columnIndex < totalColumns AndAlso Not Tablica.Columns(columnIndex).Visible
                            columnIndex += 1
                        Loop

                        If columnIndex >= totalColumns Then
                            Exit For
                        End If

                        Tablica(columnIndex, startRow).Value = cellData
                        columnIndex += 1
                    Next

                    startRow += 1
                    ' No rows are added; anything past the last grid row is dropped.
                    If startRow >= totalRows Then Exit Sub
                Next
            Else
                Call TopMostMessageBox.Show(Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    Private Sub Menu_ButtonClear_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        For Each cell As DataGridViewCell In Tablica.SelectedCells
            cell.Value = String.Empty
        Next

    End Sub

    Private Sub Menu_ButtonAddRowsVerh_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim I As Integer

        ' An empty grid gets its first row at index 0; otherwise the new row goes above the
        ' current row. The number column is then renumbered.
        If Tablica.RowCount = 0 Then
            I = 0
        Else
            I = Tablica.CurrentRow.Index
        End If

        Tablica.Rows.Insert(I, 1)
        Call Grid.SubPereNumerovatStolbec(Tablica, ShabColumnNomer)

    End Sub

    Private Sub Menu_ButtonAddRowNiz_Click(sender As Object, e As EventArgs)
        On Error Resume Next
        Dim I As Integer

        If Tablica.RowCount = 0 Then
            ' Starting from -1 makes the insert index 0 on an empty grid; otherwise the row goes
            ' directly below the current one.
            I = -1
        Else
            I = Tablica.CurrentRow.Index
        End If

        Tablica.Rows.Insert(I + 1, 1)
        Call Grid.SubPereNumerovatStolbec(Tablica, ShabColumnNomer)

    End Sub

    Private Sub Menu_ButtonDeleteRow_Click(sender As Object, e As EventArgs) Handles Menu_ButtonDeleteRow.Click
        On Error Resume Next
        Grid.SubDeleteRows(Tablica, True)

        ' Renumbering after the delete keeps the number column continuous.
        Call Grid.SubPereNumerovatStolbec(Tablica, ShabColumnNomer)

    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next

        ResetParamNastrAndFormToDefault(Of ParFormPereimenovatLeyout)(ParamFormPereimenovatLeyout, Me)

        MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next

        ' The confirmation is shown only when saving the profile succeeds.
        If SaveFormProfil(ParamFormPereimenovatLeyout, Me) Then

            MessageSetingsSave()

        End If

    End Sub

    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        On Error Resume Next
        SubObnovitPereimenovatLeyout(Me)
    End Sub

    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        On Error Resume Next
        SubStartPereimenovatLeyout(Me)
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ' Only the shared Prervat flag is set here; a running operation stops only if it reads the
        ' flag. DoEvents then processes the queued window messages.
        Prervat = True

        Application.DoEvents()
        Application.DoEvents()
    End Sub

End Class ' FormTempPereimenovatLeyout
