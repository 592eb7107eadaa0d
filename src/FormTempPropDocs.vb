''' <summary>
''' A form that edits document properties in two grids: a template grid (TablicaShablon) whose rows
''' can carry formulas, and a drawing grid (TablicaDrawing) that is read from and written back
''' through module routines that take the form itself. Form_Load runs SubStartForm, which makes sure
''' the template list file exists and then loads the first template; later combo choices reload a
''' template, guarded by UserFormInitialize and MoznoIzmenitPropFileShablon. Every edit to the
''' template grid ends in UpdateFormulaStrelki, which reruns StartFormulaShablon, shades formula
''' rows and repaints. While Check_FormulaShablon is on, CellPainting draws coloured arrows from the
''' semicolon-separated Tag strings of the name and value cells. Every routine uses On Error Resume
''' Next, so a failing statement is skipped and the next one runs.
''' </summary>
Public Class FormTempPropDocs

    ''' <summary>
    ''' Kept as a field so Check_Formula_CheckedChanged can change NumOtstupX later; the drawing
    ''' grid's wrapper lives only in the constructor.
    ''' </summary>
    Dim TableGridShablon As TableGridClass
    ''' <summary>
    ''' Becomes True only after InitializeComponent, so the combo and checkbox handlers return at
    ''' once for events raised while the designer code builds the controls.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False

    Public Sub New()

        ' Any failing step, such as a missing column or control, is skipped and the constructor
        ' carries on with the next line.
        On Error Resume Next

        Me.InitializeComponent()

        UserFormInitialize = True

        ' переведем форму
        FormTempPropDocsLang.ApplyLanguage(Me, ModulLang.ActivLang)

        TableGridShablon = New TableGridClass(TablicaShablon, True, 20, 4, True, True)

        ' Built with the same arguments as the template wrapper but not stored, since nothing
        ' later in the form changes it.
        Dim TableGridDrawing As New TableGridClass(TablicaDrawing, True, 20, 4, True, True)

        ' Each button control is bound to its own grid and given the delete-row prompt text;
        ' whether it actually prompts is set in Form_Load from the program settings.
        ControlButtonTableAuto_Drawing.Table = TablicaDrawing
        ControlButtonTableAuto_Drawing.MeTextZaprosDeleteRow = Lang_DeleteRowsTabl

        ControlButtonTableAuto_Shablon.Table = TablicaShablon
        ControlButtonTableAuto_Shablon.MeTextZaprosDeleteRow = Lang_DeleteRowsTabl

    End Sub

    Public Sub SubStartForm()

        On Error Resume Next

        ' The template list file sits in the settings folder; its presence decides whether a
        ' standard template must be created first.
        Dim FileName As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFilePropFileShablonListIni)

        ' When the list file is not found, a standard table is put into the template grid and
        ' saved, so GetSpisokShablon below always has a file to read. Selecting index 0 here
        ' raises SelectedIndexChanged, which only reloads if MoznoIzmenitPropFileShablon is True
        ' at that moment.
        If Not torvolio.Unicode.UnicodeNaitiFail(FileName) Then
            Combo_UserPropShablon.SelectedIndex = 0
            FormPropDocsModul.SetTablicaStandart(Me)
            SavePropFileTablShablon(Me)
        End If

        ' Cuts the grid to a single row before the list and first template are loaded.
        TablicaShablon.RowCount = 1

        ' Formula and HWND columns start hidden; Check_FormulaShablon is the only control in this
        ' form that shows them.
        TablicaShablon.Columns(PropFileColumnFormula).Visible = False
        TablicaShablon.Columns(PropFileColumnHWND).Visible = False

        ' The handler below reloads only while this flag is True, so it is off while the list is
        ' filled and on afterwards, for the user's choice. The first template is loaded explicitly.
        MoznoIzmenitPropFileShablon = False
        GetSpisokShablon(Me)

        Combo_UserPropShablon.SelectedIndex = 0
        MoznoIzmenitPropFileShablon = True
        ' Unlike the combo handler, this initial load does not call UpdateFormulaStrelki, so row
        ' shading waits for the first edit or template change.
        GetPropFileTablShablon(Me, Combo_UserPropShablon.Text)

    End Sub

#Region " Form_Load  "


#Region " Form_Load "
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error Resume Next

        ' Both grids read the same setting, so the delete-row confirmation is either on for both
        ' tables or off for both.
        Me.ControlButtonTableAuto_Drawing.MeZaprosDeleteRow = ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value
        Me.ControlButtonTableAuto_Shablon.MeZaprosDeleteRow = ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value

        torvolio.FormControl.SetDoubleBuffering(Me)

        ' Centred on the owner before SubStartForm fills the grids.
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()

    End Sub
#End Region

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        On Error Resume Next

        ' Hiding does nothing; every time the form is shown, the language is reapplied and the
        ' saved ParamFormPropDocs values are pushed back into the controls.
        If sender.Visible = False Then Exit Sub

        FormTempPropDocsLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ModulParamControls.SetParamNastrToFormControls(Of ParFormPropDocs)(ParamFormPropDocs, Me)

    End Sub
#End Region

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        On Error Resume Next

        ' Closing re-enables, raises and activates the owner; a form with no owner just closes.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click

        On Error Resume Next

        ' The confirmation appears only when SaveFormProfil reports success.
        If ModulProfilINI.SaveFormProfil(ParamFormPropDocs, Me) Then
            MessageModul.MessageSetingsSave()
        End If

    End Sub

    ''' <summary>
    ''' Compares the cell texts the way Explorer orders file names, so "Item2" sorts before "Item10"
    ''' instead of after it; marking the event handled stops the grid's own text comparison.
    ''' </summary>
    Private Sub Print1Tablica_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs)

        On Error Resume Next

        e.SortResult = NativeMethods.StrCmpLogicalW(e.CellValue1.ToString, e.CellValue2.ToString)
        e.Handled = True

    End Sub

#Region " Принять свойства по выбранному шаблону "
    Private Sub Combo_Shablon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_UserPropShablon.SelectedIndexChanged

        On Error Resume Next

        ' Ignores index changes raised before the constructor has finished.
        If Not Me.UserFormInitialize Then Exit Sub

        ' Also ignores them while SubStartForm fills the list, so the combo is not reloaded for
        ' each added item.
        If Not MoznoIzmenitPropFileShablon Then Exit Sub

        GetPropFileTablShablon(Me, Combo_UserPropShablon.Text)

        ' The newly loaded rows get their formula shading and arrows.
        Me.UpdateFormulaStrelki()

    End Sub
#End Region

#Region " Управление Шаблонами настроек "
    Private Sub Button_SozdatShablon_Click(sender As Object, e As EventArgs) Handles _
                    Button_ShablonSozdat.Click

        On Error Resume Next

        AddPropFileShablon(Me)

    End Sub

    Private Sub Button_UdalitShablon_Click(sender As Object, e As EventArgs) Handles _
                    Button_ShablonUdalit.Click

        On Error Resume Next
        DeletePropFileShablon(Me)

    End Sub

    Private Sub Button_SaveShablon_Click(sender As Object, e As EventArgs) Handles Button_ShablonSave.Click

        On Error Resume Next

        SavePropFileTablShablon(Me)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)

    End Sub
#End Region

#Region " Обновляем таблицу Шаблона "
    Private Sub Check_Formula_CheckedChanged(sender As Object, e As EventArgs) Handles Check_FormulaShablon.CheckedChanged
        On Error Resume Next

        If Not Me.UserFormInitialize Then Exit Sub

        ' Showing the formula columns widens the row header from 40 to 70 and NumOtstupX from 15
        ' to 45, both by 30, leaving room for the arrows PostPaint draws near the left edge.
        If Check_FormulaShablon.Checked Then
            TablicaShablon.Columns(PropFileColumnFormula).Visible = True
            TablicaShablon.Columns(PropFileColumnHWND).Visible = True
            TablicaShablon.RowHeadersWidth = 70
            TableGridShablon.NumOtstupX = 45
        Else
            TablicaShablon.Columns(PropFileColumnFormula).Visible = False
            TablicaShablon.Columns(PropFileColumnHWND).Visible = False
            TablicaShablon.RowHeadersWidth = 40
            TableGridShablon.NumOtstupX = 15
        End If

        ' Recomputes formulas and shading so the arrows match the new column layout.
        UpdateFormulaStrelki()

    End Sub
#End Region

#Region " Изменили значение ячейки "
    Private Sub TablicaShablon_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles TablicaShablon.CellEndEdit

        On Error Resume Next
        UpdateFormulaStrelki()

    End Sub
#End Region

    ''' <summary>
    ''' Runs StartFormulaShablon on the template grid, invalidates it so CellPainting redraws the
    ''' arrows from the current Tags, then shades every row: grey when its formula cell holds any
    ''' text, white otherwise.
    ''' </summary>
    Public Sub UpdateFormulaStrelki()

        On Error Resume Next

        With TablicaShablon

            ' An empty grid is left alone, so StartFormulaShablon is never called with no rows.
            If .RowCount = 0 Then Exit Sub

            StartFormulaShablon(Me)

            TablicaShablon.Invalidate()

            For i As Integer = 0 To .RowCount - 1

                Dim Str As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Item(PropFileColumnFormula, i).Value)

                If Str <> "" Then

                    .Rows(i).DefaultCellStyle.BackColor = Color.Gainsboro

                Else

                    .Rows(i).DefaultCellStyle.BackColor = Color.White

                End If

            Next
        End With

    End Sub

#Region " Рисуем формулы по столбцам Шаблона "
    Private Sub TablicaShablon_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles TablicaShablon.CellPainting

        On Error Resume Next

        ' Arrows are drawn only while the formula columns are shown; the header row (RowIndex -1)
        ' is skipped because PostPaint reads cells by e.RowIndex.
        If Check_FormulaShablon.Checked Then
            If e.RowIndex >= 0 Then
                PostPaint(e)
            End If
        End If

    End Sub
#End Region

#Region " PostPaint "
    ''' <summary>
    ''' Reads the Tags of the row's name and value cells independently. A Tag is split on ";": field
    ''' 1 is the number text that is drawn and field 2 is the colour as an ARGB integer. An "if"
    ''' marker draws a left-pointing arrow 2 px above the cell top, and a "then" marker a
    ''' right-pointing one at the cell top. Only the matching column's text takes the colour, but
    ''' the arrow is drawn for every painted cell of the row at the same fixed X.
    ''' </summary>
    Private Sub PostPaint(e As DataGridViewCellPaintingEventArgs)

        On Error Resume Next

        e.CellStyle.ForeColor = Color.Black

        Randomize()
        Dim CcColor As New Random

        Dim StrNamCell As String = torvolio.API.CStr_IsNothingNullEmptyToStr(TablicaShablon.Item(PropFileColumnName, e.RowIndex).Tag)

        If StrNamCell <> "" Then
            Dim NameColorStr As String = StrNamCell.Split(";")(2)
            Dim ColorEx As Color = Color.FromArgb(NameColorStr)

            If StrNamCell.Contains("ifNAMRowNom;") Then
                If e.ColumnIndex = PropFileColumnName Then e.CellStyle.ForeColor = ColorEx
                Dim NFont As Integer = 3
                Dim NY As Integer = e.CellBounds.Y - 2
                ' For a Tag such as "ifNAMRowNom;3;" followed by a colour, this yields 3, which
                ' DrawStrelka writes as the text "3".
                Dim STR As Integer = CInt(StrNamCell.Split(";")(1))
                DrawStrelka(1, STR, ColorEx, e.Graphics, NFont, NY)
            End If

            If StrNamCell.Contains("thenNAMRowNom;") Then
                If e.ColumnIndex = PropFileColumnName Then e.CellStyle.ForeColor = ColorEx
                Dim NFont As Integer = 3
                Dim NY As Integer = e.CellBounds.Y
                Dim STR As Integer = CInt(StrNamCell.Split(";")(1))
                DrawStrelka(2, STR, ColorEx, e.Graphics, NFont, NY)
            End If

        End If

        ' The value cell's Tag uses the same layout, with VAL in place of NAM in its markers.
        Dim StrVALCell As String = torvolio.API.CStr_IsNothingNullEmptyToStr(TablicaShablon.Item(PropFileColumnValue, e.RowIndex).Tag)

        If StrVALCell <> "" Then

            Dim NameColorStr As String = StrVALCell.Split(";")(2)
            Dim ColorEx As Color = Color.FromArgb(NameColorStr)

            If StrVALCell.Contains("ifVALRowNom;") Then
                If e.ColumnIndex = PropFileColumnValue Then e.CellStyle.ForeColor = ColorEx
                Dim NFont As Integer = 3
                Dim NY As Integer = e.CellBounds.Y - 2
                Dim STR As Integer = CInt(StrVALCell.Split(";")(1))
                DrawStrelka(1, STR, ColorEx, e.Graphics, NFont, NY)
            End If

            If StrVALCell.Contains("thenVALRowNom;") Then
                If e.ColumnIndex = PropFileColumnValue Then e.CellStyle.ForeColor = ColorEx
                Dim NFont As Integer = 3
                Dim NY As Integer = e.CellBounds.Y
                Dim STR As Integer = CInt(StrVALCell.Split(";")(1))
                DrawStrelka(2, STR, ColorEx, e.Graphics, NFont, NY)
            End If

        End If

    End Sub
#End Region

#Region " DrawStrelka "
    ''' <summary>
    ''' Draws Str at StartX + 3, centred vertically in a row of RowTemplate height, then a 15 px
    ''' shaft with a 10 px wide filled triangle to the right of the text. Text width is taken as 10
    ''' px per character: with StartX 3 and Str "3", the shaft starts at 3 + 3 + 10 = 16 and ends at
    ''' 31. Napravl 1 puts the tip at the left end, any other value at the right end.
    ''' </summary>
    Public Sub DrawStrelka(ByVal Napravl As Integer, ByVal Str As String, ByVal ObjColor As Color, ByVal G As Graphics, ByVal StartX As Integer, ByVal StartY As Integer)

        Dim TextFont As New Font(TablicaShablon.Font.Name, TablicaShablon.Font.Size, FontStyle.Regular)
        Dim RowHeight = TablicaShablon.RowTemplate.Height
        Dim TempBrush As New SolidBrush(ObjColor)
        ' вписываем Str в ячейку в режиме без выравнивания
        Dim Hor As Integer = StartX + 3
        Dim Vert As Integer = StartY + (RowHeight - TextFont.Height) / 2

        G.DrawString(Str, TextFont, TempBrush, Hor, Vert)

        Dim Pen1 As New Pen(ObjColor, 3)
        Dim Pen2 As New Pen(ObjColor, 1)

        Dim MyBrush As New SolidBrush(ObjColor)

        Dim StartXX As Integer = StartX + (3 + Str.Length * 10)
        ' An empty Str would start the shaft at 6; it is pushed to at least 15.
        If StartXX < 15 Then StartXX = 15
        Dim p1 As New Point(StartXX, StartY + RowHeight / 2)
        Dim p2 As New Point(StartXX + 15, p1.Y)

        Using myPath As New Drawing2D.GraphicsPath

            If Napravl = 1 Then

                myPath.AddLine(p1.X - 1, p1.Y, p1.X + 10 - 1, p1.Y + 5)
                myPath.AddLine(p1.X + 10 - 1, p1.Y + 5, p1.X + 10 - 1, p1.Y - 5)
                myPath.AddLine(p1.X + 10 - 1, p1.Y - 5, p1.X - 1, p1.Y)

            Else

                myPath.AddLine(p2.X, p2.Y, p2.X - 10, p2.Y + 5)
                myPath.AddLine(p2.X - 10, p2.Y + 5, p2.X - 10, p1.Y - 5)
                myPath.AddLine(p2.X - 10, p1.Y - 5, p2.X, p2.Y)

            End If

            G.DrawLine(Pen1, p1, p2)

            G.DrawPath(Pen2, myPath)
            G.FillPath(MyBrush, myPath)

        End Using

    End Sub
#End Region

#Region "Обработка удаления строки по клавише Del."
    Private Sub TablicaShablon_KeyDown(sender As Object, e As KeyEventArgs) Handles TablicaShablon.KeyDown

        On Error Resume Next

        ' KeyData includes modifier keys, so only a plain Delete clears cells; Shift+Delete and
        ' Ctrl+Delete do not match.
        If e.KeyData = Keys.Delete Then

            If TablicaShablon.CurrentRow Is Nothing Then Return
            ' The values of the selected cells are cleared; the rows themselves stay.
            For Each SelCell As DataGridViewCell In TablicaShablon.SelectedCells
                SelCell.Value = ""
            Next
            ' Cleared formula cells lose their grey shading here.
            UpdateFormulaStrelki()

        End If

    End Sub
#End Region

    Private Sub ControlButtonTableAuto_Shablon_MePosleClickAllButton(sender As Object, e As ZButtonTableAuto.PosleClickAllButtonEventArgs) Handles ControlButtonTableAuto_Shablon.MePosleClickAllButton

        On Error Resume Next

        ' After the Add button, the row just below the current row gets the string from GetHWND;
        ' if that index is past the last row, the error is skipped and nothing is written.
        If e.ButtonName = "Add" Then

            Dim HWNDStr As String = GetHWND(Me)
            TablicaShablon(PropFileColumnHWND, TablicaShablon.CurrentRow.Index + 1).Value = HWNDStr

        End If

        ' Runs after every button of the control, not only Add, so deletions and moves are
        ' reshaded too.
        UpdateFormulaStrelki()

    End Sub

#Region "Copy Paste TablicaDrawing "
    Private Sub Menu_ButtonCopy_Click(sender As Object, e As EventArgs) Handles Menu_ButtonCopy.Click

        On Error Resume Next

        ' Only cell values are copied, without column headers, so a copy from one grid pastes
        ' straight into the other.
        TablicaDrawing.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If TablicaDrawing.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(TablicaDrawing.GetClipboardContent(), True)
        End If

    End Sub

    Private Sub Menu_ButtonPaste_Click(sender As Object, e As EventArgs) Handles Menu_ButtonPaste.Click

        On Error Resume Next

        ' Pasting needs a selected cell, although the data lands from the current cell onward.
        If TablicaDrawing.GetCellCount(DataGridViewElementStates.Selected) > 0 Then

            If Clipboard.ContainsText() Then

                Dim clbddata As String = Clipboard.GetText()
                ' Trailing line breaks are trimmed so a final newline does not add an empty line
                ' that would blank the start cell of the next row.
                clbddata = clbddata.TrimEnd(System.Environment.NewLine.ToCharArray)
                clbddata = clbddata.TrimEnd(vbCrLfChr.ToCharArray)
                Dim r() As String
                Dim v() As String
                Dim startRow As Integer
                Dim startCol As Integer
                Dim c As Integer
                Dim maxRows As Integer
                startCol = TablicaDrawing.CurrentCell.ColumnIndex
                startRow = TablicaDrawing.CurrentCell.RowIndex
                c = TablicaDrawing.Columns.Count
                maxRows = TablicaDrawing.Rows.Count

                ' Rows are split on CRLF (or LF, as Mono's grid copies them) and cells on tab,
                ' starting at the current cell rather than at the selection. Cells past the last
                ' column are dropped and no rows are added. With 2 columns and column 1 current,
                ' "a<tab>b" writes only "a".
                r = clbddata.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)

                For i As Integer = 0 To r.Length - 1
                    v = r(i).Split(New Char() {vbTab}, StringSplitOptions.None)

                    Dim cna As Integer = startCol

                    For ii As Integer = 0 To v.Length - 1
                        If cna >= c Then
                            Exit For
                        End If
                        TablicaDrawing.Item(cna, startRow).Value = v(ii)
                        cna = cna + 1

                    Next

                    startRow = startRow + 1
                    ' The paste stops at the last row; no rows are added for extra clipboard
                    ' lines.
                    If startRow >= maxRows Then Exit Sub

                Next

            Else
                ' Clipboard content that is not text only shows a warning.
                torvolio.TopMostMessageBox.Show("Error", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

    End Sub
#End Region

#Region "Copy Paste Menu_CopyPaste "
    ' The items of Menu_CopyPaste copy and paste the drawing property table, like its own menu.
    Private Sub Menu_CopyPasteCopy_Click(sender As Object, e As EventArgs) Handles Menu_CopyPasteCopy.Click
        On Error Resume Next
        Menu_ButtonCopy_Click(sender, e)
    End Sub

    Private Sub Menu_CopyPastePaste_Click(sender As Object, e As EventArgs) Handles Menu_CopyPastePaste.Click
        On Error Resume Next
        Menu_ButtonPaste_Click(sender, e)
    End Sub
#End Region

#Region "Copy Paste TablicaShablon "
    Private Sub Menu_ShablonButtonCopy_Click(sender As Object, e As EventArgs) Handles Menu_ShablonButtonCopy.Click

        On Error Resume Next

        TablicaShablon.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If TablicaShablon.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(TablicaShablon.GetClipboardContent(), True)
        End If

    End Sub

    Private Sub Menu_ShablonButtonPaste_Click(sender As Object, e As EventArgs) Handles Menu_ShablonButtonPaste.Click

        On Error Resume Next

        If TablicaShablon.GetCellCount(DataGridViewElementStates.Selected) > 0 Then

            If Clipboard.ContainsText() Then

                Dim clbddata As String = Clipboard.GetText()
                clbddata = clbddata.TrimEnd(System.Environment.NewLine.ToCharArray)
                clbddata = clbddata.TrimEnd(vbCrLfChr.ToCharArray)
                Dim r() As String
                Dim v() As String
                Dim startRow As Integer
                Dim startCol As Integer
                Dim c As Integer
                Dim maxRows As Integer
                ' Works like the drawing grid's paste, as described there.
                startCol = TablicaShablon.CurrentCell.ColumnIndex
                startRow = TablicaShablon.CurrentCell.RowIndex
                c = TablicaShablon.Columns.Count
                maxRows = TablicaShablon.Rows.Count

                r = clbddata.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)

                For i As Integer = 0 To r.Length - 1
                    v = r(i).Split(New Char() {vbTab}, StringSplitOptions.None)

                    Dim cna As Integer = startCol

                    For ii As Integer = 0 To v.Length - 1
                        If cna >= c Then
                            Exit For
                        End If
                        TablicaShablon.Item(cna, startRow).Value = v(ii)
                        cna = cna + 1

                    Next

                    startRow = startRow + 1
                    ' Leaves only the loop, unlike the drawing paste, so UpdateFormulaStrelki
                    ' below still reshades the pasted rows.
                    If startRow >= maxRows Then Exit For

                Next

            Else
                torvolio.TopMostMessageBox.Show("Error", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

        UpdateFormulaStrelki()

    End Sub
#End Region

    Private Sub Button_GetPropDrawing_Click(sender As Object, e As EventArgs) Handles Button_GetPropDrawing.Click

        On Error Resume Next

        GetPropFile(Me)

    End Sub

    Private Sub Button_SaveDrawing_Click(sender As Object, e As EventArgs) Handles Button_SaveDrawing.Click

        On Error Resume Next

        ' The drawing grid is checked for repeated names before SetPropFile; on a duplicate
        ' nothing is written.
        If DuplicateTablicaDrawing(Me) Then
            torvolio.TopMostMessageBox.Show(Lang_NeUnicalName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        SetPropFile(Me)

    End Sub

    Private Sub Button_GetPropWordExcel_Click(sender As Object, e As EventArgs) Handles Button_GetPropWordExcel.Click

        On Error Resume Next

        GetPropWordExcelFile(Me)

    End Sub

    Private Sub Button_SaveWordExcel_Click(sender As Object, e As EventArgs) Handles Button_SaveWordExcel.Click

        On Error Resume Next

        ' Same duplicate check before the Word/Excel file is created from the drawing grid.
        If DuplicateTablicaDrawing(Me) Then
            torvolio.TopMostMessageBox.Show(Lang_NeUnicalName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        CreatePropWordExcelFile(Me)

    End Sub

    Private Sub Button_ToShablon_Click(sender As Object, e As EventArgs) Handles Button_ToShablon.Click

        On Error Resume Next

        With Me.TablicaDrawing
            ' An empty drawing grid leaves the template untouched instead of clearing it.
            If .RowCount = 0 Then Exit Sub

            Me.TablicaShablon.Rows.Clear()

            For i As Integer = 0 To .RowCount - 1
                Dim PropName As Object = .Item(PropFileColumnName, i).Value
                Dim PropTextZnach As Object = .Item(PropFileColumnValue, i).Value
                ' Rows.Add fills columns in order, so only the first two columns get values and
                ' the formula and HWND columns of the new rows stay empty.
                Me.TablicaShablon.Rows.Add(PropName, PropTextZnach)
            Next
        End With

    End Sub

    Private Sub Button_AddToActive_Click(sender As Object, e As EventArgs) Handles Button_AddToActive.Click

        On Error Resume Next
        AddToDrawing(Me)

    End Sub

    Private Sub Button_AddToAllOpen_Click(sender As Object, e As EventArgs) Handles Button_AddToAllOpen.Click

        On Error Resume Next
        AddToAllOpen(Me)

    End Sub

    Private Sub Button_AddToWordExcel_Click(sender As Object, e As EventArgs) Handles Button_AddToWordExcel.Click

        On Error Resume Next

        ' The template is checked rather than the drawing grid, because its rows replace the
        ' drawing grid before CreatePropWordExcelFile runs.
        If DuplicateTablicaShablon(Me) Then
            torvolio.TopMostMessageBox.Show(Lang_NeUnicalName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.TablicaDrawing.Rows.Clear()

        With Me.TablicaShablon
            For i As Integer = 0 To .RowCount - 1
                Dim PropName As Object = .Item(PropFileColumnName, i).Value
                Dim PropTextZnach As Object = .Item(PropFileColumnValue, i).Value
                ' As in Button_ToShablon_Click, only names and values are copied; formulas stay in
                ' the template.
                Me.TablicaDrawing.Rows.Add(PropName, PropTextZnach)
            Next
        End With

        CreatePropWordExcelFile(Me)


    End Sub

End Class
