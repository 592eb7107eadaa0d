Imports jalrorio.torvolio

Public Class FormTempNumeration
    'Флаг показывающий запущенна ли пользовательская форма, 
    'Что в таком случае позволяет точно говорить про то, что новые строки в таблице появились путем изменения ее состава формой инициализации пользовательской формы
    'А не, например, пользователь в руки мышкой процедуру создания строки таблицы запустил
    'Это сделано для удобства, чтобы процедура отсеивала все случае измения настроек таблицы после того как она была полностью заполнена
    'Т.к. сейчас процедура инициализации формы переводит флаг в 1 и только в этом случае процедура заполнения таблицы начинает работать то этот флаг существуют только для этого
    Private UserFormInitialize As Boolean = False

#Region "Обработка нажатий кнопок пользователем"
    Public Sub New()
        ' With On Error Resume Next a failing step is skipped and the next one still runs, so an
        ' error while applying the language does not stop the defaults from being set.
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        ' Добавьте код инициализации после вызова InitializeComponent().
        UserFormInitialize = True
        FormTempNumerationLang.ApplyLanguage(Me, ModulLang.ActivLang) 'получение текста для формы из библиотеки на выбранном языке
        '        the text for the form from the library in the selected language
        Control_ListNumeration.Check_ListIzmenit.Checked = True 'Перевожу галочку по умолчанию в соответствии ставлю соответствующие значения по умолчанию
        Control_ListNumeration.Check_ListPropuskTitul.Checked = True
        Control_ListNumeration.Combo_ListFormat000.SelectedIndex = 0
        Control_StranicaNumeration.Combo_StranicaFormat000.SelectedIndex = 0
        Control_VsegoNumeration.Check_VsegoIzmenit.Checked = True
        '-----------------------------------------------------------
        Dim Grid As New TableGridClass(Tablica, True, 20, 4, True, True)
        Control_ButtonTableAuto.Table = Tablica
        Control_ButtonTableAuto.MeTextZaprosDeleteRow = LangAllModul.Lang_DeleteRowsTabl
    End Sub

    'Sub выполняется один раз при инициализации пользовательской формы
    Public Sub SubStartForm() 'Процедуры, которые выполняются один раз при открытии формы (Используется только для процедур, которые произайдят уже после выполнения процедуры ИНИЦИАЛИЗАЦИИ ФОРМЫ
        On Error Resume Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        Control_ButtonTableAuto.MeZaprosDeleteRow = ModulParamControlsForm.ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value
        '500 Стандартный метод задания двойной буферизаци
        FormControl.SetDoubleBuffering(Me) 'Применение двойной буферизации ко всем формам
        FormControl.FormLocationCentr(Me.Owner, Me) 'Центрирование формы относительно основного окна
        ' Handlers are attached here, after the defaults set in New, so those defaults do not
        ' trigger a table refresh. Load runs once per instance, so hiding and reshowing the form
        ' does not attach them twice.
        ControlsCopyParam(Me)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        'сделана так, чтобы запусалось только при показе формы.
        'Если форма была по каким-то причинам открыта то при открытии будет запущена процедура еще раз.
        If sender.Visible = False Then Exit Sub 'только при показе формы))
        FormTempNumerationLang.ApplyLanguage(Me, ModulLang.ActivLang) 'получение текста для формы из библиотеки на выбранном языке
        '       the text for the form from the library in the selected language
        'Взведение значений формы и настроек таблицы
        ModulParamControls.SetParamNastrToFormControls(ParamFormNumeration, Me)
        'явный запуск процедуры обновления при заходе
        FormNumerationModul.UpdateTablNomera(Me)
    End Sub

    ''' <summary>
    ''' The owner is re-enabled before the close is decided, so it comes back even when the close is
    ''' turned into a hide. A user close only hides the form and keeps the instance with its control
    ''' values; other close reasons let it really close.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        If Not Owner Is Nothing Then
            Owner.Enabled = True
            Owner.BringToFront()
            Owner.Activate()
        End If

        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            sender.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Acts only on the NCPokazatRamku column and takes the row from the current cell.
    ''' </summary>
    Private Sub Tablica_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tablica.CellClick
        'При клике на строке таблицы показываем выбранный формат
        If e.ColumnIndex = FormNumerationModul.NCPokazatRamku Then
            FormPrintModul.SubPokazatVibranuyRamku(Tablica.CurrentCell.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Recurses into every container, including the numbering user controls, so nested inputs also
    ''' refresh the table. Each call adds handlers again, so a second call over the same controls
    ''' would make every change refresh twice.
    ''' </summary>
    Public Sub ControlsCopyParam(Ctrl As Control)
        'Процедура заходит в каждый компонент(объект) формы (рекурсивная процедура)
        'рекурсивно !!! локальные переменные тлько локальные для каждого запуска, а не для всей процедуры
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Not IsNothing(Ctrl) Then
            Dim i As Integer
            Dim Ctrli As Control
            For i = 0 To Ctrl.Controls.Count - 1
                Ctrli = Ctrl.Controls(i)
                If TypeOf Ctrli Is CheckBox Then
                    AddHandler CType(Ctrli, CheckBox).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrli Is RadioButton Then
                    AddHandler CType(Ctrli, RadioButton).Click, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrli Is TextBox Then
                    AddHandler CType(Ctrli, TextBox).Leave, AddressOf IzmenilsaControl
                    AddHandler CType(Ctrli, TextBox).KeyPress, AddressOf TextKeyEnter
                ElseIf TypeOf Ctrli Is ComboBox Then
                    AddHandler CType(Ctrli, ComboBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrli Is CheckedListBox Then
                    AddHandler CType(Ctrli, CheckedListBox).SelectedIndexChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrli Is NumericUpDown Then
                    AddHandler CType(Ctrli, NumericUpDown).ValueChanged, AddressOf IzmenilsaControl
                End If
                ControlsCopyParam(Ctrl.Controls(i)) 'рекурсивный вызов процедуры для каждого имеющегося в форме контрола
            Next i
        End If
    End Sub

    Private Sub IzmenilsaControl(sender As Object, e As EventArgs)
        On Error Resume Next
        'Обрабатывает изменение пользователем любого контрола формы
        If TypeOf sender Is TextBox Then
            ' This runs on Leave. An emptied box becomes "0", so the refresh never sees empty
            ' text. Only the exact empty string is replaced; spaces stay as they are.
            sender.text = If(sender.text = "", "0", sender.text)
        End If
        FormNumerationModul.UpdateTablNomera(Me)
    End Sub

    Private Sub TextKeyEnter(sender As Object, e As KeyPressEventArgs)
        ' 13 is the Enter key. This refreshes at once but does not replace empty text with "0" as
        ' leaving the box does.
        If Convert.ToInt32(e.KeyChar) = 13 Then FormNumerationModul.UpdateTablNomera(Me)
    End Sub


    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        ' Header text is left out so the copied text has the same Tab/CRLF shape that Paste reads
        ' back.
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            ' True keeps the data on the clipboard after the program exits.
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        ' Every cell stays selected after the copy.
        MyDataGrid.SelectAll()
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If Clipboard.ContainsText() Then
                Dim InputStr As String
                'получаем строку из буфера обмена и убираем символы переноса строки в конце
                'get a string from the clipboard and remove the newline characters at the end
                InputStr = Clipboard.GetText()
                ' A copied block usually ends with a line break. Trimming it stops the split below
                ' from yielding a trailing empty row, which would blank the first cell of the next
                ' table row.
                InputStr = InputStr.TrimEnd(Environment.NewLine.ToCharArray)
                InputStr = InputStr.TrimEnd(vbCrLfChr.ToCharArray)
                'делим строку на массив строк
                'splits the string into an array of strings
                'делим каждую строку на массив значений столбцов
                'each row is divided into an array of column values
                'вставляем значения из массивов в ячейки таблицы, начиная с текущей ячейки
                'insert values from arrays into table cells starting with the current cell
                Dim NCol As Integer, NRow As Integer, ColCount As Integer, RowCount As Integer
                ' Paste starts at the current cell, not at the top-left of the selection. Rows
                ' split only on CRLF and cells on Tab. Columns past the last are dropped, a row
                ' past the last ends the paste, and no rows are added. Example: a block of 2 rows
                ' by 3 columns pasted at column ColCount-2 fills two columns in two rows.
                NCol = MyDataGrid.CurrentCell.ColumnIndex
                NRow = MyDataGrid.CurrentCell.RowIndex
                ColCount = MyDataGrid.Columns.Count
                RowCount = MyDataGrid.Rows.Count
                For Each strRow As String In InputStr.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    Dim c As Integer = NCol
                    For Each strCell As String In strRow.Split(New Char() {ControlChars.Tab}, StringSplitOptions.None)
                        If c >= ColCount Then Exit For
                        MyDataGrid(c, NRow).Value = strCell
                        c += 1
                    Next
                    NRow += 1
                    If NRow >= RowCount Then Exit Sub
                Next
            Else
                TopMostMessageBox.Show(Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        ' Row headers are renumbered after deletion so they stay 1..N.
        Grid.SubDeleteRows(MyDataGrid, True)
        Grid.NumerovatHeaderRow(MyDataGrid)
    End Sub

    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        Grid.ClearSelectedCells(MyDataGrid)
    End Sub

    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs)
        On Error Resume Next
        API.AutoTolkoCifra(e)
    End Sub

    Private Sub Button_UdalitNomera_Click(sender As Object, e As EventArgs) Handles Button_UdalitNomera.Click
        On Error Resume Next
        Dim UdalitNomerLista As Boolean = Check_UdalitNomerLista.Checked
        Dim UdalitVsegoListov As Boolean = Check_UdalitVsegoListov.Checked
        Dim UdalitNomerStranici As Boolean = Check_UdalitNomerStranici.Checked
        ' With all three boxes unchecked, only the notice is shown and nothing is deleted.
        If Not UdalitNomerLista And Not UdalitVsegoListov And Not UdalitNomerStranici Then
            TopMostMessageBox.Show(TXT_NumerNoElementDelete.Text, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        'удаляем номера
        NumerationUdalit.NumerationDelete(Me, UdalitNomerLista, UdalitVsegoListov, UdalitNomerStranici)
        'обновляем интерфейс формы
        FormNumerationModul.UpdateTablNomera(Me)
        'уведомление о завершении нумерации
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieNumeration.Value Then TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ModulParamControls.ResetParamNastrAndFormToDefault(ParamFormNumeration, Me)
        MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The save message appears only when SaveFormProfil returns True.
        If SaveFormProfil(ParamFormNumeration, Me) Then MessageSetingsSave()
    End Sub

    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        On Error Resume Next
        FormNumerationModul.UpdateTablNomera(Me)
    End Sub

    ''' <summary>
    ''' The table is refreshed after numbering so it shows the new numbers and a second run starts
    ''' from them.
    ''' </summary>
    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        On Error Resume Next
        'Запускаем процедуру нумерации
        NumerationIzmenitCAD.StartNumerationIzmenitCAD(Me)
        'Обновляем таблицу после номерования, чтобы сразу можно было производить нумерацию снова
        FormNumerationModul.UpdateTablNomera(Me)
        'уведомление о завершении нумерации
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieNumeration.Value Then TopMostMessageBox.Show(TXT_NumerNumerationComplete.Text, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Only raises the PrervatNumeration flag and pumps pending messages; the form is neither
    ''' closed nor hidden.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        PrervatNumeration = True
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region

End Class
