' Shows the layouts or plot configurations read from CAD drawings in the grid Tablica, lets the
' user tick rows and edit cells, and hands the form to helper modules that write the chosen print
' settings back. GetTableCAD fills the grid, either from the active drawing or from all drawings.
' The user marks rows through the check column or the header checkbox, and can fill, copy or paste
' cells. Each setting has a Check button and an All button; both dispatch to
' ModulPropLayoutsSetLayouts or ModulPropLayoutsSetPlotConfigurations, depending on which radio
' button is checked, and the Check button passes False where the All button passes True. The grid
' and the form's controls are the only state these handlers share, and the helpers read them
' through the passed form.
Imports kdmreverscadx64

Public Class FormTempPropLayouts


    ''' <summary>
    ''' Checkbox drawn over the grid's top-left header cell; clicking it writes its own state into
    ''' the check cell of every row at once.
    ''' </summary>
    Private HeaderCheckBox As New CheckBox
    ''' <summary>
    ''' Set to True once InitializeComponent has run in the constructor.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    '------------Начало вставить в форму-------------
    Private EditingComboBox As ComboBox

    ''' <summary>
    ''' Order matters here: InitializeComponent must run first, because the language setup, the grid
    ''' setup and the toolbar binding all touch designer-created controls. With On Error Resume
    ''' Next, a failing step is skipped silently and construction goes on.
    ''' </summary>
    Public Sub New()
        'стандартно для Vb
        On Error Resume Next
        'инициализация и обновление формы - стандартно для Vb
        InitializeComponent()
        UserFormInitialize = True
        'настройка языка на форме
        FormTempPropLayoutsLang.ApplyLanguage(Me, ModulLang.ActivLang)
        'создание таблицы
        Dim Table = New TableGridClass(Tablica, True, 20, 4, True, True) 'настройка таблицы
        ' Binds the shared row toolbar to this grid, so its row operations act on Tablica. The
        ' delete-row options below are set after the binding.
        ControlButtonTableAuto.Table = Tablica 'связь с стандартной тулзой
        'тулза настраивается
        ControlButtonTableAuto.MeZaprosDeleteRow = False
        ControlButtonTableAuto.MeTextZaprosDeleteRow = LangAllModul.Lang_DeleteRowsTabl
    End Sub

    'Стартовый вызов при запуске формы
    Sub SubStartForm()
        On Error Resume Next
    End Sub

    '-----------Работа с формой------------

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        'стандартно
        torvolio.FormControl.SetDoubleBuffering(Me)
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)

        ' Column and row index -1 together select the corner header cell. Its display rectangle
        ' gives the anchor for the header checkbox. For example, a corner at (0,0) puts the 18x18
        ' box at (15,10).
        Dim LocCheckBox As Point = Tablica.GetCellDisplayRectangle(-1, -1, True).Location
        HeaderCheckBox.Location = New Point(LocCheckBox.X + 16 - 1, LocCheckBox.Y + 10)
        HeaderCheckBox.BackColor = Color.White
        HeaderCheckBox.Size = New Size(18, 18)
        AddHandler HeaderCheckBox.Click, AddressOf HeaderCheckBox_Clicked
        ' The checkbox is added to the grid's own Controls, so its location is in grid coordinates
        ' rather than form coordinates.
        Tablica.Controls.Add(HeaderCheckBox)

        ' The new-name column is made visible on every load, whatever state Check_ColLayoutNewName
        ' is in at that moment.
        Tablica.Columns(LColLayoutNewName).Visible = True

        SubStartForm()
    End Sub
    ''' <summary>
    ''' Runs each time the form is shown again, not just the first time. It leaves early when the
    ''' form is being hidden, so the language and the stored control settings are re-applied only on
    ''' show.
    ''' </summary>
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub
        FormTempPropLayoutsLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ' Copies the stored ParamFormPropLayouts settings onto the form's controls; this follows
        ' the language step.
        ModulParamControls.SetParamNastrToFormControls(ModulParamControlsForm.ParamFormPropLayouts, Me)
    End Sub
    ''' <summary>
    ''' Re-enables the owner form and brings it forward, so focus returns to it after this dialog
    ''' closes.
    ''' </summary>
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        'стандартно
        If Not Me.Owner Is Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    'размножить столбик по первой строке
    Private Sub Button_AllByPerviRow_Click(sender As Object, e As EventArgs) Handles Button_AllByPerviRow.Click
        ' Fills the current cell's column with the value from row 0. For example, if the current
        ' column is the printer column and row 0 holds printer P, rows 1 to n all get P, and each
        ' of them has its paper list rebuilt for P.
        On Error Resume Next
        ' With no rows there is no row 0 to copy from.
        If Tablica.Rows.Count = 0 Then Exit Sub
        Dim IndCol As Integer = Tablica.CurrentCell.ColumnIndex
        Dim ZapisVal As Object = Tablica.Item(IndCol, 0).Value
        ' Starts at 1 because row 0 is the source.
        For i As Integer = 1 To Tablica.Rows.Count - 1 Step 1
            Tablica.Item(IndCol, i).Value = ZapisVal
            ' Read after the write above, so the paper list is rebuilt for whatever printer the
            ' row holds now. Rows whose printer cell converts to an empty string are skipped.
            Dim ErrorPrinterStr As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Tablica.Item(LColPrinterName, i).Value)
            If ErrorPrinterStr = "" Then Continue For
            AddBumagaComboBox(Me, i, ErrorPrinterStr)
        Next
        'стандартно
        torvolio.TopMostMessageBox.ShowOk(ModulAPIPublic.NamePrograma)
    End Sub

    ''' <summary>
    ''' Every column checkbox below works the same way: it shows or hides one grid column together
    ''' with that column's Check/All button pair, so a hidden column never leaves its buttons
    ''' visible.
    ''' </summary>
    Private Sub Check_ColLayoutNewName_Click(sender As Object, e As EventArgs) Handles Check_ColLayoutNewName.Click
        'стандартно
        Button_LayoutNewNameCheck.Visible = sender.Checked
        Button_LayoutNewNameAll.Visible = sender.Checked
        Tablica.Columns(FormTempPropLayoutsModul.LColLayoutNewName).Visible = sender.Checked
    End Sub

    ''' <summary>
    ''' The printer checkbox also hides or shows the printer error column, so the two columns are
    ''' always shown together.
    ''' </summary>
    Private Sub Check_ColPrinterName_Click(sender As Object, e As EventArgs) Handles Check_ColPrinterName.Click
        'стандартно
        Button_PrinterNameCheck.Visible = sender.Checked
        Button_PrinterNameAll.Visible = sender.Checked
        Tablica.Columns(LColPrinterName).Visible = sender.Checked
        Tablica.Columns(LColErrorPrinter).Visible = sender.Checked
    End Sub

    Private Sub Check_ColPaperName_Click(sender As Object, e As EventArgs) Handles Check_ColPaperName.Click
        'стандартно
        Button_PaperNameCheck.Visible = sender.Checked
        Button_PaperNameAll.Visible = sender.Checked
        Tablica.Columns(LColPaperName).Visible = sender.Checked
    End Sub
    Private Sub Check_ColPrintStil_Click(sender As Object, e As EventArgs) Handles Check_ColPrintStil.Click
        'стандартно
        Button_PrintStilCheck.Visible = sender.Checked
        Button_PrintStilAll.Visible = sender.Checked
        Tablica.Columns(LColPrintStil).Visible = sender.Checked
    End Sub

    Private Sub Check_ColOblastPrint_Click(sender As Object, e As EventArgs) Handles Check_ColOblastPrint.Click
        'стандартно
        Button_OblastPrintCheck.Visible = sender.Checked
        Button_OblastPrintAll.Visible = sender.Checked
        Tablica.Columns(LColOblastPrint).Visible = sender.Checked
    End Sub

    Private Sub Check_ColOrientation_Click(sender As Object, e As EventArgs) Handles Check_ColOrientation.Click
        'стандартно
        Button_OrientationCheck.Visible = sender.Checked
        Button_OrientationAll.Visible = sender.Checked
        Tablica.Columns(LColOrientation).Visible = sender.Checked
    End Sub

    Private Sub Check_ColPerevorot_Click(sender As Object, e As EventArgs) Handles Check_ColPerevorot.Click
        'стандартно
        Button_PerevorotCheck.Visible = sender.Checked
        Button_PerevorotAll.Visible = sender.Checked
        Tablica.Columns(LColPerevorot).Visible = sender.Checked
    End Sub

    Private Sub Check_ColCentrovka_Click(sender As Object, e As EventArgs) Handles Check_ColCentrovka.Click
        'стандартно
        Button_CentrovkaCheck.Visible = sender.Checked
        Button_CentrovkaAll.Visible = sender.Checked
        Tablica.Columns(LColCentrovka).Visible = sender.Checked
    End Sub

    Private Sub Check_ColEdinica_Click(sender As Object, e As EventArgs) Handles Check_ColEdinica.Click
        'стандартно
        Button_EdinicaCheck.Visible = sender.Checked
        Button_EdinicaAll.Visible = sender.Checked
        Tablica.Columns(LColEdinica).Visible = sender.Checked
    End Sub

    Private Sub Check_ColSmechenieX_Click(sender As Object, e As EventArgs) Handles Check_ColSmechenieX.Click
        'стандартно
        Button_SmechenieXCheck.Visible = sender.Checked
        Button_SmechenieXAll.Visible = sender.Checked
        Tablica.Columns(LColSmechenieX).Visible = sender.Checked
    End Sub

    ''' <summary>
    ''' Same show/hide pattern as the other column checkboxes, for the Y-offset column.
    ''' </summary>
    Private Sub Check_ColSmechenieY_Click(sender As Object, e As EventArgs) Handles Check_ColSmechenieY.Click
        Button_SmechenieYCheck.Visible = sender.Checked
        Button_SmechenieYAll.Visible = sender.Checked
        Tablica.Columns(LColSmechenieY).Visible = sender.Checked
    End Sub

    Private Sub Check_ColUchetStilPrint_Click(sender As Object, e As EventArgs) Handles Check_ColUchetStilPrint.Click
        'стандартно
        Button_UchetStilPrintCheck.Visible = sender.Checked
        Button_UchetStilPrintAll.Visible = sender.Checked
        Tablica.Columns(LColUchetStilPrint).Visible = sender.Checked
    End Sub

    Private Sub Check_ColSkritObjList_Click(sender As Object, e As EventArgs) Handles Check_ColSkritObjList.Click
        'стандартно
        Button_SkritObjListCheck.Visible = sender.Checked
        Button_SkritObjListAll.Visible = sender.Checked
        Tablica.Columns(LColSkritObjList).Visible = sender.Checked
    End Sub

    ''' <summary>
    ''' The drawing-name column has no apply buttons, so only the column itself is toggled.
    ''' </summary>
    Private Sub Check_ColDoc_Click(sender As Object, e As EventArgs) Handles Check_ColDoc.Click
        'стандартно
        Tablica.Columns(LColDocName).Visible = sender.Checked
    End Sub
    ''' <summary>
    ''' EndEdit runs first so that a check cell still in edit mode is committed and cannot overwrite
    ''' the value written in the loop. Each row's background follows its new state: yellow when
    ''' checked, white when not.
    ''' </summary>
    Private Sub HeaderCheckBox_Clicked(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next '--------- стандарт из Интернет
        Tablica.EndEdit()
        For Each Row As DataGridViewRow In Tablica.Rows
            ' TryCast yields Nothing if the cell is not a checkbox cell; the error from the next
            ' line is then skipped under On Error Resume Next.
            Dim Check As DataGridViewCheckBoxCell = TryCast(Row.Cells(LColCheck), DataGridViewCheckBoxCell)
            Check.Value = HeaderCheckBox.Checked
            If Check.Value = True Then
                Row.DefaultCellStyle.BackColor = Color.Yellow
            Else
                Row.DefaultCellStyle.BackColor = Color.White
            End If
        Next
    End Sub
    ''' <summary>
    ''' Keeps a row's colour in step with its check cell. With Shift or Ctrl held, it also copies
    ''' the clicked row's new check value to every row whose check cell is selected.
    ''' </summary>
    Private Sub Tablica_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Tablica.CellContentClick
        On Error Resume Next
        ' Row index -1 is the column header, which has no check value.
        If e.RowIndex = -1 Then Exit Sub
        If Tablica.Rows.Count = 0 Then Exit Sub
        If e.ColumnIndex = LColCheck Then
            ' CellContentClick fires before the checkbox edit is committed, so the cell still
            ' holds the old value. Committing here lets the lines below read the state the user
            ' just set.
            Tablica.CommitEdit(0)
            ' The value is read from the current row. The colour, however, is applied to
            ' e.RowIndex, the row that was clicked.
            Dim RowIndex As Integer = Tablica.CurrentRow.Index
            If Tablica(LColCheck, RowIndex).Value = True Then
                sender.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Yellow
            Else
                sender.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.White
            End If
            ' Example: the check cells of rows 2, 3 and 5 are selected, and the user Shift-clicks
            ' row 3 to check it. The loop collects rows 2, 3 and 5 and sets all three to True.
            If My.Computer.Keyboard.ShiftKeyDown Or My.Computer.Keyboard.CtrlKeyDown Then
                Dim ListRowSel As New List(Of Integer)
                Dim Result As Boolean
                For i = 0 To Tablica.Rows.Count - 1
                    If Tablica.Rows(i).Cells(LColCheck).Selected Then
                        ListRowSel.Add(i)
                    End If
                Next
                ' The clicked row's committed value becomes the single value written to every
                ' selected row.
                Result = Tablica(LColCheck, RowIndex).Value
                For i = ListRowSel.Count - 1 To 0 Step -1
                    Tablica(LColCheck, ListRowSel(i)).Value = Result
                Next
            End If

        End If
    End Sub
    ''' <summary>
    ''' DataGridView reuses one ComboBox editing control between edits. Removing the handler before
    ''' adding it keeps exactly one subscription, so the handler runs once per commit rather than
    ''' once per edit shown so far.
    ''' </summary>
    Private Sub Tablica_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tablica.EditingControlShowing
        On Error Resume Next
        If TypeOf (e.Control) Is ComboBox Then
            ' Stored in the field EditingComboBox; the selection handler itself works through its
            ' sender argument.
            EditingComboBox = CType(e.Control, ComboBox)
            RemoveHandler EditingComboBox.SelectionChangeCommitted, AddressOf EditingComboBox_SelectionChangeCommitted
            AddHandler EditingComboBox.SelectionChangeCommitted, AddressOf EditingComboBox_SelectionChangeCommitted
        End If
    End Sub
    ''' <summary>
    ''' Acts only when the committed combo belongs to the printer column. The paper list for that
    ''' row is rebuilt from the newly chosen printer, the printer name is written to the cell, and
    ''' the edit is ended so the new value is committed at once.
    ''' </summary>
    Private Sub EditingComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        If Tablica.Rows.Count = 0 Then Exit Sub
        If Tablica.CurrentCell.ColumnIndex = LColPrinterName Then
            ' The sender is the grid's combo editing control, which is why EditingControlRowIndex
            ' is available on it through late binding.
            Dim PrinterName As String = sender.Text
            AddBumagaComboBox(Me, sender.EditingControlRowIndex, PrinterName)
            Tablica.Item(LColPrinterName, sender.EditingControlRowIndex).Value = sender.Text
            Tablica.EndEdit()
        End If
    End Sub

    '-------------Таблица---------
    Private Sub Menu_ShablonButtonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_ButtonCopy.Click
        On Error Resume Next
        'контекстная кнопка список
        Tablica.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        ' Nothing is copied when no cell is selected.
        If Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then Clipboard.SetDataObject(Tablica.GetClipboardContent(), True)
    End Sub
    Private Sub Menu_ShablonButtonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menu_ButtonPaste.Click
        ' Pastes tab- and CRLF-separated text, such as a spreadsheet block, starting at the
        ' current cell. Pasting never adds rows or columns, and it only writes editable text-box
        ' columns.
        On Error Resume Next
        'контекстная кнопка список
        If Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If Clipboard.ContainsText() Then
                Dim data As String = Clipboard.GetText()
                ' Trailing line breaks are stripped, so the final CRLF in text copied
                ' from a spreadsheet does not become an empty last row.
                data = data.TrimEnd(Environment.NewLine.ToCharArray())
                data = data.TrimEnd(vbCrLfChr.ToCharArray)
                ' The current cell is the top-left target, even if other cells are selected.
                Dim firstColumn As Integer = Tablica.CurrentCell.ColumnIndex
                Dim firstRow As Integer = Tablica.CurrentCell.RowIndex
                Dim maxColCount As Integer = Tablica.Columns.Count
                Dim maxRowCount As Integer = Tablica.Rows.Count
                ' Example: the text a TAB b CRLF c TAB d, pasted at row 2, writes a and b to row 2
                ' and c and d to row 3, each pair going into the next visible editable text
                ' columns.
                Dim rowsInClipboard As String() = data.Split(New String() {vbCrLf}, StringSplitOptions.None)
                For Each rowInClipboard In rowsInClipboard
                    ' Hidden columns such as ColErrorPrinter are skipped and receive no pasted
                    ' values.
                    Dim columnIndex As Integer = firstColumn
                    Dim arrCellValues As String() = rowInClipboard.Split(New Char() {vbTab.Chars(0)}, StringSplitOptions.None)
                    For Each cellValue In arrCellValues
                        ' Steps past hidden columns, so pasted values line up with what the user
                        ' sees.
                        Do While columnIndex < maxColCount AndAlso Not Tablica.Columns(columnIndex).Visible
                            columnIndex += 1
                        Loop
                        'start pastring if column not read only and pasting cell type is TextBox
                        If Not Tablica.Columns(columnIndex).ReadOnly AndAlso Tablica.Columns(columnIndex).CellType.Name = "DataGridViewTextBoxCell" Then
                            'double check if a selected cell is a last column, escape pasting operation
                            If columnIndex >= maxColCount Then Exit For
                            'copy/paste operation
                            Tablica.Item(columnIndex, firstRow).Value = cellValue
                            ' The column advances only after a write. A value that lands on a
                            ' read-only or non-text column is therefore not written, and the next
                            ' value is tried against that same column.
                            columnIndex += 1
                        End If
                    Next
                    ' Moves to the next grid row for the next clipboard line; the loop stops once
                    ' the last grid row has been filled.
                    firstRow += 1
                    'double check if a selected cell is a last row, escape pasting operation
                    If firstRow >= maxRowCount Then Exit For
                Next
            Else
                ' Shown when the clipboard holds no text, for example when it holds only an image.
                torvolio.TopMostMessageBox.Show("Error", ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub


    '-------------------------Форма: Кнопки Менюшные--------------

    'Button_GetActiveDrawing
    Private Sub Button_GetActiveDrawing_Click(sender As Object, e As EventArgs) Handles Button_GetActiveDrawing.Click
        On Error Resume Next
        ' False loads only the active drawing.
        GetTableCAD(Me, False)
    End Sub

    Private Sub Button_GetAllDrawing_Click(sender As Object, e As EventArgs) Handles Button_GetAllDrawing.Click
        On Error Resume Next
        ' The drawing-name column and its checkbox are switched on before loading all drawings, so
        ' rows from different drawings can be told apart.
        Check_ColDoc.Checked = True
        Tablica.Columns(LColDocName).Visible = True
        GetTableCAD(Me, True)
    End Sub

    ''' <summary>
    ''' Every Check/All handler below uses the same dispatch. The radio buttons choose which helper
    ''' module receives the form, and the helper reads the grid itself. Both If blocks are tested
    ''' independently.
    ''' </summary>
    Private Sub Button_NewNameCheck_Click(sender As Object, e As EventArgs) Handles Button_LayoutNewNameCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.RenameCheck(Me)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.RenameCheck(Me)
        End If
    End Sub
    Private Sub Button_NewNameAll_Click(sender As Object, e As EventArgs) Handles Button_LayoutNewNameAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.RenameAll(Me)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.RenameAll(Me)
        End If
    End Sub


    ''' <summary>
    ''' From here on, each setting's Check handler passes False and its All handler passes True to
    ''' the same helper method.
    ''' </summary>
    Private Sub Button_PrinterNameCheck_Click(sender As Object, e As EventArgs) Handles Button_PrinterNameCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPrinterName(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPrinterName(Me, False)
        End If
    End Sub
    Private Sub Button_PrinterNameAll_Click(sender As Object, e As EventArgs) Handles Button_PrinterNameAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPrinterName(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPrinterName(Me, True)
        End If
    End Sub


    Private Sub Button_PaperNameCheck_Click(sender As Object, e As EventArgs) Handles Button_PaperNameCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewBumagaName(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewBumagaName(Me, False)
        End If
    End Sub
    Private Sub Button_PaperNameAll_Click(sender As Object, e As EventArgs) Handles Button_PaperNameAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewBumagaName(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewBumagaName(Me, True)
        End If
    End Sub

    Private Sub Button_PrintStilCheck_Click(sender As Object, e As EventArgs) Handles Button_PrintStilCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewStyleSheet(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewStyleSheet(Me, False)
        End If
    End Sub
    Private Sub Button_PrintStilAll_Click(sender As Object, e As EventArgs) Handles Button_PrintStilAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewStyleSheet(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewStyleSheet(Me, True)
        End If
    End Sub

    Private Sub Button_OblastPrintCheck_Click(sender As Object, e As EventArgs) Handles Button_OblastPrintCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewOblastPrint(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewOblastPrint(Me, False)
        End If
    End Sub
    Private Sub Button_OblastPrintAll_Click(sender As Object, e As EventArgs) Handles Button_OblastPrintAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewOblastPrint(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewOblastPrint(Me, True)
        End If
    End Sub

    Private Sub Button_OrientationCheck_Click(sender As Object, e As EventArgs) Handles Button_OrientationCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewOrientation(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewOrientation(Me, False)
        End If
    End Sub
    Private Sub Button_OrientationAll_Click(sender As Object, e As EventArgs) Handles Button_OrientationAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewOrientation(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewOrientation(Me, True)
        End If
    End Sub

    Private Sub Button_PerevorotCheck_Click(sender As Object, e As EventArgs) Handles Button_PerevorotCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPerevorot(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPerevorot(Me, False)
        End If
    End Sub
    Private Sub Button_PerevorotAll_Click(sender As Object, e As EventArgs) Handles Button_PerevorotAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPerevorot(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPerevorot(Me, True)
        End If
    End Sub

    Private Sub Button_CentrovkaCheck_Click(sender As Object, e As EventArgs) Handles Button_CentrovkaCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewCenterPlot(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewCenterPlot(Me, False)
        End If
    End Sub
    Private Sub Button_CentrovkaAll_Click(sender As Object, e As EventArgs) Handles Button_CentrovkaAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewCenterPlot(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewCenterPlot(Me, True)
        End If
    End Sub

    Private Sub Button_EdinicaCheck_Click(sender As Object, e As EventArgs) Handles Button_EdinicaCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPaperUnits(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPaperUnits(Me, False)
        End If
    End Sub
    Private Sub Button_EdinicaAll_Click(sender As Object, e As EventArgs) Handles Button_EdinicaAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewPaperUnits(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewPaperUnits(Me, True)
        End If
    End Sub

    Private Sub Button_SmechenieXCheck_Click(sender As Object, e As EventArgs) Handles Button_SmechenieXCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSmechenieX(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSmechenieX(Me, False)
        End If
    End Sub
    Private Sub Button_SmechenieXAll_Click(sender As Object, e As EventArgs) Handles Button_SmechenieXAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSmechenieX(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSmechenieX(Me, True)
        End If
    End Sub

    Private Sub Button_SmechenieYCheck_Click(sender As Object, e As EventArgs) Handles Button_SmechenieYCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSmechenieY(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSmechenieY(Me, False)
        End If
    End Sub
    Private Sub Button_SmechenieYAll_Click(sender As Object, e As EventArgs) Handles Button_SmechenieYAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSmechenieY(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSmechenieY(Me, True)
        End If
    End Sub

    Private Sub Button_UchetStilPrintCheck_Click(sender As Object, e As EventArgs) Handles Button_UchetStilPrintCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewUchetStilPrint(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewUchetStilPrint(Me, False)
        End If
    End Sub
    Private Sub Button_UchetStilPrintAll_Click(sender As Object, e As EventArgs) Handles Button_UchetStilPrintAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewUchetStilPrint(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewUchetStilPrint(Me, True)
        End If
    End Sub


    Private Sub Button_SkritObjListCheck_Click(sender As Object, e As EventArgs) Handles Button_SkritObjListCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSkritObjList(Me, False)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSkritObjList(Me, False)
        End If
    End Sub
    Private Sub Button_SkritObjListAll_Click(sender As Object, e As EventArgs) Handles Button_SkritObjListAll.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.NewSkritObjList(Me, True)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.NewSkritObjList(Me, True)
        End If
    End Sub

    ''' <summary>
    ''' Passes the whole form to NewSortTabOrder; the sort itself is done there.
    ''' </summary>
    Private Sub Button_Sort_Click(sender As Object, e As EventArgs) Handles Button_Sort.Click
        On Error Resume Next
        NewSortTabOrder(Me)
    End Sub

    ''' <summary>
    ''' Removal is dispatched by the same radio-button choice as the setting buttons.
    ''' </summary>
    Private Sub Button_DeleteCheck_Click(sender As Object, e As EventArgs) Handles Button_DeleteCheck.Click
        On Error Resume Next
        If Radio_GetIzLayouts.Checked Then
            ModulPropLayoutsSetLayouts.DeleteCheck(Me)
        End If
        If Radio_GetIzPlotConfigurations.Checked Then
            ModulPropLayoutsSetPlotConfigurations.DeleteCheck(Me)
        End If
    End Sub

End Class
