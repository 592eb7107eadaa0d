''' <summary>
''' Edits print templates for a form whose main table, Tablica, holds one row per template entry
''' with printer, sheet format, print style, scale, offset, rotation, increment and size columns.
''' Almost every action is handed to FormShablonModul and torvolio helpers, and every reordering,
''' insertion or deletion of rows is followed by renumbering the ShabColumnNomer column. Printer,
''' sheet format and print style are picked through three combo boxes that are moved over the
''' double-clicked cell, written back into that cell and then hidden again. These columns depend on
''' each other in order: a format needs a printer, a style needs a format, and the numeric options
''' need all three. Closing the form by the user only hides it, and each time it is shown again the
''' language and saved settings are applied afresh.
''' </summary>
Public Class FormTempShablon
	''' <summary>
	''' Becomes True right after InitializeComponent, so SelectedIndexChanged events raised while
	''' the designer fills the controls are ignored by the handlers that check it.
	''' </summary>
	Private UserFormInitialize As Boolean = False
	Public Sub New()
		' Этот вызов является обязательным для конструктора форм.
		On Error Resume Next
		InitializeComponent()
		' Добавьте все инициализирующие действия после вызова InitializeComponent().
		UserFormInitialize = True
		' The language is applied and the stored ParamFormShablon settings are copied into the
		' controls here, and again in Form_VisibleChanged, because the same instance is hidden and
		' reshown rather than recreated.
		FormTempShablonLang.ApplyLanguage(Me, ModulLang.ActivLang)
		' Wraps Tablica in a TableGridClass with the given options; the instance is kept only in
		' this local variable.
		Dim TableDgvSource = New TableGridClass(Me.Tablica, False, 20, 4, True, True)
		SetParamNastrToFormControls(Of ParFormShablon)(ParamFormShablon, Me)
	End Sub
	Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
		On Error Resume Next
		torvolio.FormControl.SetDoubleBuffering(Me)
		torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
	End Sub
	Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
		On Error Resume Next
		' Reacts only when the form becomes visible, so hiding it does not overwrite the controls
		' with stored settings.
		If sender.Visible = False Then Exit Sub
		FormTempShablonLang.ApplyLanguage(Me, ModulLang.ActivLang)
		SetParamNastrToFormControls(Of ParFormShablon)(ParamFormShablon, Me)
	End Sub
	Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		On Error Resume Next
		' The owner is re-enabled and brought forward on every close, including the user close
		' that is turned into a hide below.
		Dim locOwner As Form = Me.Owner
		If locOwner IsNot Nothing Then
			locOwner.Enabled = True
			locOwner.BringToFront()
			locOwner.Activate()
		End If
		' A user close is cancelled and the form hidden, so its controls and table keep their
		' state for the next showing; any other close reason lets the form really close.
		If e.CloseReason = CloseReason.UserClosing Then
			e.Cancel = True
			sender.Hide()
			Exit Sub
		End If
	End Sub

	Private Sub Combo_Shabloni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_Shabloni.SelectedIndexChanged
		On Error Resume Next
		If Not UserFormInitialize Then Exit Sub
		' Switching templates loads the selected template's table only when FormShablonModul
		' allows a change at this moment.
		If Not FormShablonModul.MoznoIzmenitShablon Then Exit Sub
		FormShablonModul.GetActivTablicaShablonIni(Combo_Shabloni.Text)
	End Sub

	Private Sub Button_SozdatShablon_Click(sender As Object, e As EventArgs) Handles Button_SozdatShablon.Click
		On Error Resume Next
		FormShablonModul.AddShablon()
	End Sub

	Private Sub Button_UdalitShablon_Click(sender As Object, e As EventArgs) Handles Button_UdalitShablon.Click
		On Error Resume Next
		FormShablonModul.DeleteShablon()
	End Sub

	Private Sub Text_DopuskRazmerovRamok_TextChanged(sender As Object, e As EventArgs) Handles Text_DopuskRazmerovRamok.TextChanged
		On Error Resume Next
		' In VB an empty string equals Nothing, so clearing the box puts "1" back at once and the
		' field is never left empty.
		If sender.text = Nothing Then sender.text = "1"
	End Sub
	Private Sub TolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_DopuskRazmerovRamok.KeyPress
		On Error Resume Next
		torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
	End Sub

	Private Sub Button_ObnovtSpisokPrinterov_Click(sender As Object, e As EventArgs) Handles Button_ObnovtSpisokPrinterov.Click
		On Error Resume Next
		FormShablonModul.UpdateSpisokPrinterov()
	End Sub

	Private Sub Check_UpdatePrinter_CheckedChanged(sender As Object, e As EventArgs) Handles Check_UpdatePrinter.CheckedChanged
		On Error Resume Next
		' The printer combo and its button are usable only while the box is checked.
		Me.Combo_UpdatePrinter.Enabled = Me.Check_UpdatePrinter.Checked
		Me.Button_UpdatePrinter.Enabled = Me.Check_UpdatePrinter.Checked
	End Sub
	Private Sub Check_UpdatePrinter_Click(sender As Object, e As EventArgs) Handles Check_UpdatePrinter.Click
		On Error Resume Next
		' The printer list is loaded on the click that turns the box on, not on every change of
		' Checked.
		If Me.Check_UpdatePrinter.Checked Then FormShablonModul.GetComboSpisokPrinterov()
	End Sub
	Private Sub Button_UpdatePrinter_Click(sender As Object, e As EventArgs) Handles Button_UpdatePrinter.Click
		On Error Resume Next
		FormShablonModul.GetComboSpisokPrinterov()
		' After the list is reloaded, the first printer is selected.
		Me.Combo_UpdatePrinter.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Each of the four video buttons hands a fixed link to ProcessStartOpenFile, which opens it
	''' outside the program.
	''' </summary>
	Private Sub Button_VideoAutoCADRutube_Click(sender As Object, e As EventArgs) Handles Button_VideoAutoCADRutube.Click
		On Error Resume Next
		Dim locResult As String = "https://rutube.ru/video/00000000000000000000000000000a01"
		torvolio.FileParam.ProcessStartOpenFile(locResult)
	End Sub
	Private Sub Button_VideoAutoCADYoutube_Click(sender As Object, e As EventArgs) Handles Button_VideoAutoCADYoutube.Click
		On Error Resume Next
		Dim locResult As String = "https://youtu.be/exampleVid1"
		torvolio.FileParam.ProcessStartOpenFile(locResult)
	End Sub
	Private Sub Button_VideoNanoCADRutube_Click(sender As Object, e As EventArgs) Handles Button_VideoNanoCADRutube.Click
		On Error Resume Next
		Dim locResult As String = "https://rutube.ru/video/00000000000000000000000000000a02"
		torvolio.FileParam.ProcessStartOpenFile(locResult)
	End Sub
	Private Sub Button_VideoNanoCADYoutube_Click(sender As Object, e As EventArgs) Handles Button_VideoNanoCADYoutube.Click
		On Error Resume Next
		Dim locResult As String = "https://youtu.be/exampleVid2"
		torvolio.FileParam.ProcessStartOpenFile(locResult)
	End Sub

	Private Sub Button_MoveFullUp_Click(sender As Object, e As EventArgs) Handles Button_MoveFullUp.Click
		On Error Resume Next
		torvolio.Grid.SubFullUpRows(Me.Tablica)
		' Rows keep sequential numbers after any move, because the number column is rebuilt after
		' each reordering.
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub
	Private Sub Button_MoveFullDown_Click(sender As Object, e As EventArgs) Handles Button_MoveFullDown.Click
		On Error Resume Next
		torvolio.Grid.SubFullDownRows(Me.Tablica)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub

	Private Sub Button_MoveUP_Click(sender As Object, e As EventArgs) Handles Button_MoveUP.Click
		On Error Resume Next
		torvolio.Grid.SubUpRows(Me.Tablica)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub
	Private Sub Button_MoveDown_Click(sender As Object, e As EventArgs) Handles Button_MoveDown.Click
		On Error Resume Next
		torvolio.Grid.SubDownRows(Me.Tablica)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub

	Private Sub Button_SozdatStroku_Click(sender As Object, e As EventArgs) Handles Button_SozdatStroku.Click
		On Error Resume Next
		' Creating a row through the button behaves exactly like the context-menu item that
		' inserts below the current row.
		Menu_ButtonAddRowNiz_Click(sender, e)
	End Sub
	Private Sub Button_UdalitStroku_Click(sender As Object, e As EventArgs) Handles Button_UdalitStroku.Click
		On Error Resume Next
		torvolio.Grid.SubDeleteRows(Me.Tablica, True)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub

	Private Sub Combo_NamePrinter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_NamePrinter.SelectedIndexChanged
		On Error Resume Next
		If Not UserFormInitialize Then Exit Sub
		' The Visible check skips index changes made while the combo is hidden, such as the
		' preselection loop in Tablica_DoubleClick, which runs before GridEditCombo shows the
		' combo.
		If Not Me.Combo_NamePrinter.Visible Then Exit Sub
		' The chosen printer goes into the cell under the combo, and the combo is hidden before
		' its format list is rebuilt.
		Me.Tablica.Item(Me.Tablica.CurrentCell.ColumnIndex, Me.Tablica.CurrentRow.Index).Value = Me.Combo_NamePrinter.Text
		Me.Combo_NamePrinter.Visible = False

		FormShablonModulGetParam.GetFileListFormatov(Combo_NamePrinter.Text)
		FormPrintModul.SubDobavitFormatiRazbivkiNaListi(Combo_FormatLista)
		' The column right after the printer column is given the first format of the newly loaded
		' list, so a printer change never leaves a format from the old printer; if the list is
		' empty, the error is skipped by On Error Resume Next.
		Me.Tablica.Item(Me.Tablica.CurrentCell.ColumnIndex + 1, Me.Tablica.CurrentRow.Index).Value = Me.Combo_FormatLista.Items(0).ToString
		Me.Tablica.Focus()
	End Sub
	Private Sub Combo_NamePrinter_Leave(sender As Object, e As EventArgs) Handles Combo_NamePrinter.Leave
		Me.Combo_NamePrinter.Visible = False
	End Sub

	Private Sub Button_Format_Lista_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_FormatLista.SelectedIndexChanged
		On Error Resume Next
		If Not UserFormInitialize Then Exit Sub
		' Writes the chosen format into the current cell only when the user picked it from the
		' shown combo.
		If Not Me.Combo_FormatLista.Visible Then Exit Sub
		Me.Tablica.Item(Me.Tablica.CurrentCell.ColumnIndex, Me.Tablica.CurrentRow.Index).Value = Me.Combo_FormatLista.Text
		Me.Combo_FormatLista.Visible = False
	End Sub
	Private Sub Button_Format_Lista_Leave(sender As Object, e As EventArgs) Handles Combo_FormatLista.Leave
		On Error Resume Next
		Me.Combo_FormatLista.Visible = False
	End Sub

	Private Sub Button_Stil_Peshati_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_StilPeshati.SelectedIndexChanged
		On Error Resume Next
		If Not UserFormInitialize Then Exit Sub
		' Writes the chosen print style into the current cell only when the user picked it from
		' the shown combo.
		If Not Me.Combo_StilPeshati.Visible Then Exit Sub
		Me.Tablica.Item(Me.Tablica.CurrentCell.ColumnIndex, Me.Tablica.CurrentRow.Index).Value = Me.Combo_StilPeshati.Text
		Me.Combo_StilPeshati.Visible = False
	End Sub
	Private Sub Button_Stil_Peshati_Leave(sender As Object, e As EventArgs) Handles Combo_StilPeshati.Leave
		On Error Resume Next
		Me.Combo_StilPeshati.Visible = False
	End Sub

	Private Sub Tablica_MouseEnter(sender As Object, e As EventArgs) Handles Tablica.MouseEnter
		On Error Resume Next
		Me.Tablica.Focus()
	End Sub

	''' <summary>
	''' Double-clicking a cell opens the matching editor for its column: a combo for printer, format
	''' or style, or a dialog for scale, offset, rotation and increment; any other column does
	''' nothing.
	''' </summary>
	Private Sub Tablica_DoubleClick(sender As Object, e As EventArgs) Handles Tablica.DoubleClick
		On Error Resume Next
		Dim I As Integer = Me.Tablica.CurrentRow.Index
		Dim K As Integer = Me.Tablica.CurrentCell.ColumnIndex

		' Empty cells read as "", and Lang_No, "", "Нет" and "None" are all treated below as
		' "nothing selected".
		Dim locPrinter As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnPrinter, I).Value)
		Dim locList As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnList, I).Value)
		Dim locStyle As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnStyle, I).Value)

		If K = ShabColumnPrinter Then
			' Preselects the item equal to the cell text; if several items match, the last one
			' wins, and if none matches, the previous selection stays.
			For M = 0 To Me.Combo_NamePrinter.Items.Count - 1
				If Me.Combo_NamePrinter.Items(M).ToString = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(K, I).Value) Then
					Me.Combo_NamePrinter.SelectedIndex = M
				End If
			Next
			GridEditCombo(Combo_NamePrinter)
		End If

		If K = ShabColumnList Then
			If locPrinter = Lang_No Or locPrinter = "" Or locPrinter = "Нет" Or locPrinter = "None" Then
				torvolio.TopMostMessageBox.Show(MessageLang.MSGNotSelectPrinter, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If

			' The format list is built for the printer in the column just left of the current one,
			' so the format column must directly follow the printer column.
			FormShablonModulGetParam.GetFileListFormatov(torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(K - 1, I).Value))
			FormPrintModul.SubDobavitFormatiRazbivkiNaListi(Combo_FormatLista)

			For M = 0 To Me.Combo_FormatLista.Items.Count - 1
				If Me.Combo_FormatLista.Items(M).ToString = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(K, I).Value) Then
					Me.Combo_FormatLista.SelectedIndex = M
				End If
			Next
			GridEditCombo(Combo_FormatLista)
		End If

		If K = ShabColumnStyle Then
			If locPrinter = Lang_No Or locPrinter = "" Or locPrinter = "Нет" Or locPrinter = "None" Or locList = Lang_No Or locList = "" Or locList = "Нет" Or locList = "None" Then
				torvolio.TopMostMessageBox.Show(MessageLang.MSGNotSelectList, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If
			For M = 0 To Me.Combo_StilPeshati.Items.Count - 1
				If Me.Combo_StilPeshati.Items(M).ToString = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(K, I).Value) Then
					Me.Combo_StilPeshati.SelectedIndex = M
				End If
			Next
			GridEditCombo(Combo_StilPeshati)
		End If

		If K = ShabColumnScale Or K = ShabColumnSmechenie Or K = ShabColumnPerevorot Or K = ShabColumnPrirost Then
			' The numeric options open only when printer, format and style are all set in this
			' row.
			If locPrinter = Lang_No Or locPrinter = "" Or locPrinter = "Нет" Or locPrinter = "None" Or locList = Lang_No Or locList = "" Or locList = "Нет" Or locList = "None" Or locStyle = Lang_No Or locStyle = "" Or locStyle = "Нет" Or locStyle = "None" Then
				torvolio.TopMostMessageBox.Show(MessageLang.MSGNotSelectStilList, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If
			Dim ShablonZnachMashtab As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnScale, I).Value)
			Dim ShablonZnachCentrirovat As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnSmechenie, I).Value)
			Dim ShablonZnachPerevorot As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnPerevorot, I).Value)
			Dim ShablonZnachPrirost As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Me.Tablica.Item(ShabColumnPrirost, I).Value)
			' The dialog receives the current four values; after it closes, its results are read
			' from the ShablonViborParam variables, which are not fields of this form.
			Dim FShablonViborParam As New FormTempShablonViborParam
			FShablonViborParam.Znachenie_Poluchit(ShablonZnachPerevorot, ShablonZnachCentrirovat, ShablonZnachMashtab, ShablonZnachPrirost)
			FShablonViborParam.ShowDialog(Me)
			FShablonViborParam.Dispose()
			' Each cell is overwritten only when its result differs from "0" for scale and offset,
			' or "777" for rotation and increment; otherwise the cell keeps its value.
			If ShablonViborParamMashtab <> "0" Then Me.Tablica.Item(ShabColumnScale, I).Value = ShablonViborParamMashtab
			If ShablonViborParamCentrirovat <> "0" Then Me.Tablica.Item(ShabColumnSmechenie, I).Value = ShablonViborParamCentrirovat
			If ShablonViborParamPerevorot <> "777" Then Me.Tablica.Item(ShabColumnPerevorot, I).Value = ShablonViborParamPerevorot
			If ShablonViborParamPrirost <> "777" Then Me.Tablica.Item(ShabColumnPrirost, I).Value = ShablonViborParamPrirost
		End If
	End Sub

	Private Sub Tablica_EditingControlShowing(sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tablica.EditingControlShowing
		On Error Resume Next
		' A WithEvents field gets its handler removed when reassigned, so setting TC to Nothing
		' for other columns stops the digit filter from applying outside the width and height
		' columns.
		Select Case Me.Tablica.CurrentCell.ColumnIndex
			Case ShabColumnSirina, ShabColumnVisota
				TC = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
			Case Else
				TC = Nothing
		End Select
	End Sub
	Private WithEvents TC As DataGridViewTextBoxEditingControl
	Private Sub TC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TC.KeyPress
		On Error Resume Next
		torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
	End Sub
	''' <summary>
	''' Places the combo exactly over the current cell, widens its drop-down to fit its longest
	''' item, then opens and focuses it.
	''' </summary>
	Private Sub GridEditCombo(ByRef Combo As ComboBox)
		On Error Resume Next
		Dim R As Rectangle = Me.Tablica.GetCellDisplayRectangle(Me.Tablica.CurrentCell.ColumnIndex, Me.Tablica.CurrentCell.RowIndex, False)
		' The cell rectangle is relative to the grid, so the grid's Left and Top are added; this
		' lines up only when the combo shares the grid's parent.
		Combo.SetBounds(Me.Tablica.Left + R.X, Me.Tablica.Top + R.Y, R.Width, R.Height)
		Dim L As Integer
		Dim maxLen As Integer = 0
		Dim maxText As String = ""
		' The longest item is chosen by character count, not by pixel width.
		For Each Line As String In Combo.Items
			L = Line.Length
			If L > maxLen Then
				maxLen = L
				maxText = Line.ToString
			End If
		Next
		If maxLen > 0 Then
			Dim Size As Size = TextRenderer.MeasureText(maxText, Combo.Font)
			' The drop-down is the measured text plus 22 pixels; for example, a longest item
			' measuring 150 pixels gives a width of 172.
			Combo.DropDownWidth = Size.Width + 22
		End If
		Combo.DroppedDown = True
		Combo.Visible = True
		Combo.Focus()
	End Sub

	Private Sub Button_VsePoPerviiStroke_Click(sender As Object, e As EventArgs) Handles Button_VsePoPerviiStroke.Click
		On Error Resume Next
		Me.Enabled = False
		Dim FShablonPoPerviiStroke As New FormTempShablonPoPerviiStroke
		FShablonPoPerviiStroke.ShowDialog(Me)
		FShablonPoPerviiStroke.Dispose()
	End Sub

	Private Sub Button_SbrosAutoCAD_Click(sender As Object, e As EventArgs) Handles Button_SbrosAutoCAD.Click
		On Error Resume Next
		FormShablonModul.SetTablicaAutoCAD()
	End Sub
	Private Sub Button_SbrosNanoCAD_Click(sender As Object, e As EventArgs) Handles Button_SbrosNanoCAD.Click
		On Error Resume Next
		FormShablonModul.SetTablicaNanoCAD()
	End Sub
	Private Sub Button_SbrosShabloni_Click(sender As Object, e As EventArgs) Handles Button_SbrosShabloni.Click
		On Error Resume Next
		FormShablonModul.SetTablicaStandart()
	End Sub

	Private Sub Button_CopyPastExcel_Click(sender As Object, e As EventArgs) Handles Button_CopyPastExcel.Click
		On Error Resume Next
		FormShablonModul.VstavitIzExcel()
	End Sub

	Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
		On Error Resume Next
		FormShablonModul.SaveFormShablon()
		MessageModul.MessageSetingsSave()
		' If the saved template is the one currently selected on the print form, that form's table
		' is rebuilt from it.
		If Combo_Shabloni.Text = ModulAPIPublic.FormPrint.Combo_Shabloni.Text Then FormPrintModul.SubObnovitTablPoShablonu()
	End Sub
	Private Sub Menu_ButtonCopy_Click(sender As Object, e As EventArgs) Handles Menu_ButtonCopy.Click
		On Error Resume Next
		' Copies only cell values, without header text; the True argument keeps the data on the
		' clipboard after the program exits.
		Me.Tablica.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
		If Me.Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
			Clipboard.SetDataObject(Me.Tablica.GetClipboardContent(), True)
		End If
	End Sub
	Private Sub Menu_ButtonPaste_Click(sender As Object, e As EventArgs) Handles Menu_ButtonPaste.Click
		On Error Resume Next
		If Me.Tablica.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
			If Clipboard.ContainsText Then
				Dim locClipboard = Clipboard.GetText()
				' Trailing line breaks are removed first, so copied blocks that end in a newline
				' do not produce an extra empty row.
				locClipboard = locClipboard.TrimEnd(Environment.NewLine.ToCharArray)
				locClipboard = locClipboard.TrimEnd(ModulAPIPublic.vbCrLfChr.ToCharArray)
				Dim locCurrentColumn As Integer = Me.Tablica.CurrentCell.ColumnIndex
				Dim locCurrentRow As Integer = Me.Tablica.CurrentCell.RowIndex
				Dim locMaxColumn As Integer = Me.Tablica.Columns.Count
				Dim locMaxRow As Integer = Me.Tablica.Rows.Count
				' Clipboard text is split into rows on CrLf and into cells on tabs and laid out
				' from the current cell. For example, "a<Tab>b", CrLf, "c<Tab>d" pasted at column
				' 2, row 5 fills (2,5)=a, (3,5)=b, (2,6)=c, (3,6)=d.
				For Each iRow As String In locClipboard.Split(New String() {vbCrLf}, StringSplitOptions.None)
					Dim cColumn As Integer = locCurrentColumn
					For Each iCol As String In iRow.Split(New Char() {ControlChars.Tab}, StringSplitOptions.None)
						' Values past the last column are dropped, and pasting stops at the last
						' row, since no rows are added.
						If cColumn >= locMaxColumn Then Exit For
						Me.Tablica.Item(cColumn, locCurrentRow).Value = iCol
						cColumn += 1
					Next
					locCurrentRow += 1
					If locCurrentRow >= locMaxRow Then Exit Sub
				Next
			Else
				torvolio.TopMostMessageBox.Show(Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
			End If
		End If
	End Sub
	Private Sub Menu_ButtonClear_Click(sender As Object, e As EventArgs) Handles Menu_ButtonClear.Click
		On Error Resume Next
		' Clears values only; the selected rows and their numbering stay.
		For Each dCell As DataGridViewCell In Me.Tablica.SelectedCells
			dCell.Value = String.Empty
		Next
	End Sub
	Private Sub Menu_ButtonAddRowsVerh_Click(sender As Object, e As EventArgs) Handles Menu_ButtonAddRowsVerh.Click
		On Error Resume Next
		Dim I As Integer
		If Me.Tablica.RowCount = 0 Then
			I = 0 'пустой грид, добавляем строку в конец
		Else
			I = Me.Tablica.CurrentRow.Index  'грид не пустой, добавляем строку в текущую позицию перед
		End If
		' Inserting at the current index moves the current row down, so the new row appears above
		' it; the numbers are rebuilt after the insert.
		Me.Tablica.Rows.Insert(I, 1)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub
	Private Sub Menu_ButtonAddRowNiz_Click(sender As Object, e As EventArgs) Handles Menu_ButtonAddRowNiz.Click
		On Error Resume Next
		Dim I As Integer
		If Me.Tablica.RowCount = 0 Then
			I = -1 'пустой грид, добавляем строку в начало
		Else
			I = Me.Tablica.CurrentRow.Index  'грид не пустой, добавляем строку в текущую позицию после
		End If
		' Inserting at the current index plus one puts the new row below the current one; with an
		' empty grid, -1 + 1 also gives position 0.
		Me.Tablica.Rows.Insert(I + 1, 1)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub
	Private Sub Menu_ButtonDeleteRow_Click(sender As Object, e As EventArgs) Handles Menu_ButtonDeleteRow.Click
		On Error Resume Next
		torvolio.Grid.SubDeleteRows(Me.Tablica, True)
		torvolio.Grid.SubPereNumerovatStolbec(Me.Tablica, ShabColumnNomer)
	End Sub

End Class
