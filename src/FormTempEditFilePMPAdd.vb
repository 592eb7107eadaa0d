' Collects paper formats (name, width, height, margins) in a grid, turns each row into PMP text
' blocks and hands them to the owning FormTempEditFilePMP. Rows come from typing, from the Add
' button, from tab-separated clipboard text or from a fixed list of A-series sizes.
' Button_Start_Click validates every row, and CreateBlocks writes the generated texts into further
' columns of the same grid. CopyTable then copies those columns into the owner's Tablica and
' TableDescription before the dialog closes. Output syntax follows the global VersionPMP, while
' locale, units and orientation come from Combo_Locale, the mm/inch radio buttons and the
' width-height comparison. Most handlers run under On Error Resume Next, so a failing statement is
' skipped and execution continues with the next one.
Imports jalrorio.torvolio
Public Class FormTempEditFilePMPAdd
    Dim UserFormInitialize As Boolean = False
    Public Sub New()

        ' On Error Resume Next lets construction finish even if localization, grid setup or
        ' control wiring throws.
        On Error Resume Next

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        '=== Локализуем форму =======================================================
        FormTempEditFilePMPAddLang.ApplyLanguage(Me, ModulLang.ActivLang)

        '=== Настраиваем таблицу ===================================================
        Dim TableGrid As New TableGridClass(Tablica, True, 20, 4, True, True)

        '=== Настраиваем контрол ZButtonTableAuto ==================================
        Control_ButtonTableAuto.Table = Tablica
        ' Only the prompt text is set here; whether the prompt is used is read from settings in
        ' Form_Load.
        Control_ButtonTableAuto.MeTextZaprosDeleteRow = LangAllModul.Lang_DeleteRowsTabl
    End Sub

#Region "Запуск начальных настроек формы и шрифтов"
    ''' <summary>
    ''' Called at the end of Form_Load; the chosen Combo_Locale item text is later matched against
    ''' "Cyrillic" and "Latin" in CreateBlocks.
    ''' </summary>
    Public Sub SubStartForm()

        On Error Resume Next

        '=== Выбираем первый индекс комбо-бокс =====================================
        If ModulLang.ActivLang = "ru" Then
            Combo_Locale.SelectedIndex = 0
        Else
            Combo_Locale.SelectedIndex = 1
        End If

        ' The seeded row has width 210 less than height 297, so CreateBlocks treats it as
        ' portrait; the single margin "5" applies to all four sides.
        Tablica.Rows.Add("FORMAT A4", "210", "297", "5")
    End Sub
#End Region

#Region "Запуск / Выход / Отображение формы"
    ''' <summary>
    ''' Order on load: read the delete-prompt setting, enable double buffering, centre over Owner,
    ''' then seed the combo and the default row.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error Resume Next

        ' Read at load rather than in the constructor, so each new instance picks up the current
        ' program setting.
        Control_ButtonTableAuto.MeZaprosDeleteRow = ModulParamControlsForm.ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value

        '=== Устанавливаем двойную буферизацию на форму ============================
        FormControl.SetDoubleBuffering(Me)

        '=== Размещаем форму в центре родительской формы ===========================
        FormControl.FormLocationCentr(Me.Owner, Me)

        '=== Запускаем начальные настройки формы и шрифтов ========================
        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' Hiding the form also raises VisibleChanged; leaving here means localization and
        ' restoring saved control values run only when the form becomes visible.
        If sender.Visible = False Then Exit Sub

        '=== Локализуем форму =======================================================
        FormTempEditFilePMPAddLang.ApplyLanguage(Me, ModulLang.ActivLang)

        '=== Восстанавливаем параметры элементов формы ==============================
        ModulParamControls.SetParamNastrToFormControls(Of ParFormEditFilePMPAdd)(ModulParamControlsForm.ParamFormEditFilePMPAdd, Me)
    End Sub
    ''' <summary>
    ''' Re-enables and focuses the owner so the parent form is usable again after this dialog
    ''' closes; skipped when no owner is set.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
#End Region

#Region "Меню копировать / вставить"
    ''' <summary>
    ''' Each context-menu handler forwards the clicked item as sender to a shared SubContMenu
    ''' routine, which does the actual work.
    ''' </summary>
    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click
        On Error Resume Next
        SubContMenuCopy(sender)
    End Sub
    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click
        On Error Resume Next
        SubContMenuCopyAll(sender)
    End Sub
    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click
        On Error Resume Next
        SubContMenuPaste(sender)
    End Sub

    Private Sub Menu_ButtonAddRowsVerh_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowsVerh.Click
        On Error Resume Next
        SubContMenuAddRowsVerh(sender)
    End Sub
    Private Sub ContMenu_AddRowNiz_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowNiz.Click
        On Error Resume Next
        SubContMenuAddRowNiz(sender)
    End Sub
    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click
        On Error Resume Next
        SubContMenuDeleteRow(sender)
    End Sub
    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click
        On Error Resume Next
        SubContMenuClear(sender)
    End Sub

    ''' <summary>
    ''' Columns 1 to 3 (width, height, margins) get the key filter; the name column 0 is left
    ''' unrestricted.
    ''' </summary>
    Private Sub Tablica_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles Tablica.EditingControlShowing
        On Error Resume Next
        Dim columnIndex As Integer = Tablica.CurrentCell.ColumnIndex
        ' Assigning TC to the WithEvents field attaches TC_KeyPress to that editing control;
        ' setting it to Nothing detaches the handler for other columns.
        If columnIndex = 1 Or columnIndex = 2 Or columnIndex = 3 Then
            TC = CType(e.Control, DataGridViewTextBoxEditingControl)
        Else
            TC = Nothing
        End If
    End Sub

    Private WithEvents TC As DataGridViewTextBoxEditingControl
    Private Sub TC_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TC.KeyPress
        On Error Resume Next
        ' The key filtering itself is left to API.AutoTolkoCifraOdinZapitai, which receives the
        ' editing control and the KeyPressEventArgs.
        API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    ''' <summary>
    ''' Custom header painting so the sort direction mark is drawn in red at the right edge of the
    ''' sorted column's header.
    ''' </summary>
    Private Sub Tablica_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles Tablica.CellPainting
        Dim DataGridView As DataGridView = CType(sender, DataGridView)
        Dim newBackColor As Color = Color.Red
        ' RowIndex -1 selects header cells; ColumnIndex > -1 excludes the top-left corner cell,
        ' which keeps the default painting.
        If e.RowIndex = -1 AndAlso e.ColumnIndex > -1 Then
            Using gridBrush As Brush = New SolidBrush(Me.BackColor)
                e.PaintBackground(e.CellBounds, False)
                e.Paint(e.CellBounds, DataGridViewPaintParts.ContentForeground)

                'ソート状態を示す三角マークを描画する
                If DataGridView.SortedColumn?.Index = e.ColumnIndex Then
                    Dim sortMark As String
                    If DataGridView.SortOrder = SortOrder.Ascending Then
                        '昇順
                        sortMark = "▲"
                    Else
                        '降順
                        sortMark = "▼"
                    End If
                    TextRenderer.DrawText(e.Graphics, sortMark,
                                            e.CellStyle.Font, e.CellBounds,
                                            newBackColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
                End If
                ' Marking the event handled stops the grid's own header painting, so only the
                ' background, the header text and the custom mark appear.
                e.Handled = True
            End Using
        End If

    End Sub

#End Region

#Region "Меню добавления форматов через кнопку и вставка из Clipboard формата ГОСТ"
    Private Sub Button_AddRow_Click(sender As Object, e As EventArgs) Handles Button_AddRow.Click
        On Error Resume Next
        ' The new row is empty; Button_Start_Click rejects it until name, width, height and
        ' margins are filled in.
        Tablica.Rows.Add()
    End Sub

    ''' <summary>
    ''' Pastes tab-separated text into the grid starting at the current cell's row, always from
    ''' column 0.
    ''' </summary>
    Private Sub Button_InsertClipboard_Click(sender As Object, e As EventArgs) Handles Button_InsertClipboard.Click
        On Error Resume Next

        With Tablica
            '=== Вставляем значние в таблицу =======================================
            If .GetCellCount(DataGridViewElementStates.Selected) > 0 Then
                If Clipboard.ContainsText Then
                    Dim CopyText As String = Clipboard.GetText
                    ' Trailing line breaks are trimmed so the split below does not produce an
                    ' empty last line that would add a blank row.
                    CopyText = CopyText.TrimEnd(Environment.NewLine.ToCharArray)
                    CopyText = CopyText.TrimEnd(vbCrLfChr.ToCharArray)

                    Dim ColumnStart As Integer = 0
                    Dim RowsStart As Integer = .CurrentCell.RowIndex
                    Dim ColumnMax As Integer = 4

                    ' Lines are split only on CR+LF; each line's fields are split on tabs.
                    Dim rows = CopyText.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    For Each r In rows
                        ' Pasting past the last row grows the grid one row at a time, e.g. two
                        ' lines pasted while the last row is current overwrite that row and add
                        ' one new row.
                        If RowsStart >= .Rows.Count Then Tablica.Rows.Add()
                        Dim Col = ColumnStart
                        Dim Columns = r.Split(New String() {vbTab}, StringSplitOptions.None)
                        For Each c As String In Columns
                            ' Fields beyond the fourth column are dropped, e.g. a line with six
                            ' tab-separated values fills columns 0 to 3 only.
                            If Col >= ColumnMax Then Exit For
                            .Item(Col, RowsStart).Value = c
                            Col = Col + 1
                        Next
                        RowsStart = RowsStart + 1
                    Next
                Else
                    TopMostMessageBox.Show(LangAllModul.Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' Appends 24 rows after any existing ones; every row has width greater than height, so all
    ''' become landscape, and all margins are "0".
    ''' </summary>
    Private Sub Button_InsertGOST_Click(sender As Object, e As EventArgs) Handles Button_InsertGOST.Click
        On Error Resume Next
        With Tablica
            .Rows.Add("A0", "1189", "841", "0")
            .Rows.Add("A0x2", "1682", "1189", "0")
            .Rows.Add("A0x3", "2523", "1189", "0")
            .Rows.Add("A1", "841", "594", "0")
            .Rows.Add("A1x3", "1783", "841", "0")
            .Rows.Add("A1x4", "2378", "841", "0")
            .Rows.Add("A2", "594", "420", "0")
            .Rows.Add("A2x3", "1261", "594", "0")
            .Rows.Add("A2x4", "1682", "594", "0")
            .Rows.Add("A2x5", "2102", "594", "0")
            .Rows.Add("A3", "420", "297", "0")
            .Rows.Add("A3x3", "891", "420", "0")
            .Rows.Add("A3x4", "1189", "420", "0")
            .Rows.Add("A3x5", "1486", "420", "0")
            .Rows.Add("A3x6", "1783", "420", "0")
            .Rows.Add("A3x7", "2080", "420", "0")
            .Rows.Add("A4", "297", "210", "0")
            .Rows.Add("A4x3", "630", "297", "0")
            .Rows.Add("A4x4", "841", "297", "0")
            .Rows.Add("A4x5", "1051", "297", "0")
            .Rows.Add("A4x6", "1261", "297", "0")
            .Rows.Add("A4x7", "1471", "297", "0")
            .Rows.Add("A4x8", "1682", "297", "0")
            .Rows.Add("A4x9", "1892", "297", "0")
        End With
    End Sub

#End Region

#Region "Старт создания блоков и добавления форматов в файл PMP"
    Private Sub Button_Start_Click(sender As Object, e As EventArgs) Handles Button_Start.Click
        On Error Resume Next
        ' An empty grid ends the action silently without any message.
        If Tablica.RowCount = 0 Then Exit Sub

        '=== Проверяем данные на правильность =====================================
        Dim ErrorZapolnenieTable As Boolean
        ' Every row is checked and one flag is kept, so a single error message covers all faulty
        ' rows.
        For RowTable As Integer = 0 To Tablica.RowCount - 1
            Dim Cell_Name As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(0, RowTable).Value)
            If Cell_Name = "" Then ErrorZapolnenieTable = True
            Dim Cell_Widht As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(1, RowTable).Value)
            If Cell_Widht = "" Or Not API.IsTolkoNumber(Cell_Widht) Then ErrorZapolnenieTable = True
            Dim Cell_Height As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(2, RowTable).Value)
            If Cell_Height = "" Or Not API.IsTolkoNumber(Cell_Height) Then ErrorZapolnenieTable = True
            Dim Cell_Pole As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(3, RowTable).Value)
            ' VB's And binds tighter than Or, so the margin passes as one API.IsTolkoNumber value
            ' or as exactly four colon-separated parts that each pass it, e.g. "5" or "10:5:3:2"
            ' but not "1:2:3".
            If Cell_Pole = "" Or Not (API.IsTolkoNumber(Cell_Pole) Or Cell_Pole.Split(":"c).Length = 4 And Array.TrueForAll(Cell_Pole.Split(":"c), AddressOf API.IsTolkoNumber)) Then ErrorZapolnenieTable = True
        Next
        If ErrorZapolnenieTable Then
            TopMostMessageBox.Show(LangAllModul.Lang_ErrorData, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '=== Создаем текстовые переменные для добавления в файл PMP ===============
        CreateBlocks()

        '=== Копируем с таблицы в форму ===========================================
        Dim FormEditFilePMP As FormTempEditFilePMP = CType(Me.Owner, FormTempEditFilePMP)
        CopyTable(FormEditFilePMP)
        Me.Owner = FormEditFilePMP
        Me.Close()
    End Sub

    ''' <summary>
    ''' For each row, builds the size block text, the description name and the description block,
    ''' and stores them in the ColAddPMPBlockSize, ColAddPMPNameDescription and
    ''' ColAddPMPBlockDescription columns.
    ''' </summary>
    Private Sub CreateBlocks()
        On Error Resume Next
        '=== Проверяем строки таблицы =============================================
        If Tablica.RowCount = 0 Then Exit Sub
        For RowTable As Integer = 0 To Tablica.RowCount - 1
            Dim Name As String = CStr(Tablica.Item(ColAddPMPName, RowTable).Value)
            Dim Width As Double = API.CDbl_Text(CStr(Tablica.Item(ColAddPMPWidth, RowTable).Value))
            Dim Height As Double = API.CDbl_Text(CStr(Tablica.Item(ColAddPMPHeight, RowTable).Value))
            Dim Pole As String = CStr(Tablica.Item(ColAddPMPPole, RowTable).Value)
            ' Koeff is 25.4 when inches are chosen and stays 1 for millimetres or when neither
            ' radio button is checked; it scales only the margin, bounds and area numbers.
            Dim Koeff As Double = 1
            If Radio_MM.Checked Then Koeff = 1
            If Radio_Inch.Checked Then Koeff = 25.4

            '=== Размеры в миллиметрах для названия блоков ========================
            Dim WidthMM As String = API.CStr_TolkoTochka(String.Format("{0:0.00}", Width))
            Dim HeightMM As String = API.CStr_TolkoTochka(String.Format("{0:0.00}", Height))

            '=== Переводим поля в double ========== Count=1 - одинаковые =============
            Dim PoleText() As String = Pole.Split(New String() {":"}, StringSplitOptions.None)
            Dim IndexText1 As Double
            Dim IndexText2 As Double
            Dim IndexText3 As Double
            Dim IndexText4 As Double
            If PoleText.Length = 4 Then
                IndexText1 = API.CDbl_Text(PoleText(0))
                IndexText2 = API.CDbl_Text(PoleText(1))
                IndexText3 = API.CDbl_Text(PoleText(2))
                IndexText4 = API.CDbl_Text(PoleText(3))
            Else
                Dim PoleDouble As Double = API.CDbl_Text(Pole)
                IndexText1 = PoleDouble
                IndexText2 = PoleDouble
                IndexText3 = PoleDouble
                IndexText4 = PoleDouble
            End If

            '=== Обозначения бумаги для отображения в файле PMP =======================
            Dim Cod_PredopredelennyeMedia As String = ""
            ' The media_group value depends only on the unit choice.
            If Radio_MM.Checked Then Cod_PredopredelennyeMedia = CStr(15)
            If Radio_Inch.Checked Then Cod_PredopredelennyeMedia = CStr(14)

            Dim Cod_Locale As String = ""
            Dim Media_MM As String
            Dim Media_Inch As String
            Dim Cod_MediaNazvanie As String = ""

            Dim MediaOrientaciya As String = ""
            Dim MediaOrientaciyaTRUE As String = ""
            Dim ShirinaCifrovoe_Oboznachenie As String = ""
            Dim DlinaCifrovoe_Oboznachenie As String = ""

            '=== Задаем локализацию для добавления в файл PMP ====================
            If Combo_Locale.Text = "Cyrillic" Then
                Media_MM = "мм"
                Media_Inch = "Дюймы"
                If Radio_MM.Checked Then Cod_Locale = "UserDefinedMetric" : Cod_MediaNazvanie = Media_MM
                If Radio_Inch.Checked Then Cod_Locale = "UserDefinedImperial" : Cod_MediaNazvanie = Media_Inch
                ' Only width strictly greater than height counts as landscape; a square format is
                ' written as portrait with FALSE.
                If Width > Height Then MediaOrientaciya = "Альбомная" : MediaOrientaciyaTRUE = "TRUE" Else MediaOrientaciya = "Книжная" : MediaOrientaciyaTRUE = "FALSE"
                ShirinaCifrovoe_Oboznachenie = "Шир." : DlinaCifrovoe_Oboznachenie = "Дл."
            End If
            If Combo_Locale.Text = "Latin" Then
                Media_MM = "mm"
                Media_Inch = "Inches"
                If Radio_MM.Checked Then Cod_Locale = "UserDefinedMetric" : Cod_MediaNazvanie = Media_MM
                If Radio_Inch.Checked Then Cod_Locale = "UserDefinedImperial" : Cod_MediaNazvanie = Media_Inch
                If Width > Height Then MediaOrientaciya = "Landscape" : MediaOrientaciyaTRUE = "TRUE" Else MediaOrientaciya = "Portrait" : MediaOrientaciyaTRUE = "FALSE"
                ShirinaCifrovoe_Oboznachenie = "Wide" : DlinaCifrovoe_Oboznachenie = "Long"
            End If

            '=== Создаем переменные для NameBlock и BlockDescription =============
            Dim NameBlock As String = ""      '=== Переменная содержит имя блоков
            Dim NameDescription As String = "" '=== Переменная содержит Description для PMPPROGRAMMS

            ' The random number from 0 to 999998 is appended after "_" to both the name and the
            ' description, so two rows with equal size and locale still get different names.
            Randomize()
            Dim Nomer As Object = Fix(Rnd() * 999999)

            '=== Текст для добавления в файл PMP ======= Проверяем версию пмп файла
            If VersionPMP = 2 Then
                NameBlock &= "0{"
                NameBlock &= vbLf & "    caps_type=2"
                NameBlock &= vbLf & "    name=" & Chr(34) & Cod_Locale & " (" & WidthMM & " x " & HeightMM & Cod_MediaNazvanie & ")_" & Nomer
                NameBlock &= vbLf & "    localized_name=" & Chr(34) & Name

                ' Example in mm with width 297, height 210 and margin 5: right 5, left 5, top
                ' 297-5=292, bottom 210-5=205.
                Dim PrintablO_RightStr As String = String.Format("{0:0}", IndexText3 * Koeff)
                Dim PrintablO_LeftStr As String = String.Format("{0:0}", IndexText2 * Koeff)
                Dim PrintablO_TophStr As String = String.Format("{0:0}", (Width - IndexText4) * Koeff)
                Dim PrintablO_BottomStr As String = String.Format("{0:0}", (Height - IndexText1) * Koeff)
                ' Same example: (297-5-5)*(210-5-5)*1 = 287*200 = 57400.
                Dim FormatAreaMediaStr As String = String.Format("{0:0}", (Width - IndexText3 - IndexText4) * (Height - IndexText1 - IndexText2) * Koeff)

                ' With Latin and mm this gives e.g. "UserDefinedMetric Landscape 297.00Wide x
                ' 210.00Long - (5, 5) x (292, 205) =57400 mm_" followed by the random number.
                NameDescription = Cod_Locale & " " & MediaOrientaciya & " " & WidthMM & ShirinaCifrovoe_Oboznachenie & " x " & HeightMM & DlinaCifrovoe_Oboznachenie & " - (" &
                                  PrintablO_RightStr & ", " & PrintablO_LeftStr & ") x " & "(" & PrintablO_TophStr & ", " & PrintablO_BottomStr & ") =" & FormatAreaMediaStr & " " & Cod_MediaNazvanie & "_" & Nomer

                NameBlock &= vbLf & "    media_description_name=" & Chr(34) & NameDescription
                NameBlock &= vbLf & "    media_group=" & Cod_PredopredelennyeMedia
                NameBlock &= vbLf & "    landscape_mode=" & MediaOrientaciyaTRUE
                NameBlock &= vbLf & "   }"
            ElseIf VersionPMP = 3 Then
                NameBlock &= "0" & Chr(34) & " : "
                NameBlock &= vbLf & "     {"
                NameBlock &= vbLf & "      " & Chr(34) & "caps_type" & Chr(34) & " : 2,"
                ' Version 3 writes the orientation flag in lower case, as true or false.
                NameBlock &= vbLf & "      " & Chr(34) & "landscape_mode" & Chr(34) & " : " & MediaOrientaciyaTRUE.ToLower & ","
                NameBlock &= vbLf & "      " & Chr(34) & "localized_name" & Chr(34) & " : " & Chr(34) & Name & Chr(34) & ","

                Dim PrintablO_RightStr As String = String.Format("{0:0}", IndexText3 * Koeff)
                Dim PrintablO_LeftStr As String = String.Format("{0:0}", IndexText2 * Koeff)
                Dim PrintablO_TophStr As String = String.Format("{0:0}", (Width - IndexText4) * Koeff)
                Dim PrintablO_BottomStr As String = String.Format("{0:0}", (Height - IndexText1) * Koeff)
                Dim FormatAreaMediaStr As String = String.Format("{0:0}", (Width - IndexText3 - IndexText4) * (Height - IndexText1 - IndexText2) * Koeff)

                NameDescription = Cod_Locale & " " & MediaOrientaciya & " " & WidthMM & ShirinaCifrovoe_Oboznachenie & " x " & HeightMM & DlinaCifrovoe_Oboznachenie & " - (" &
                                  PrintablO_RightStr & ", " & PrintablO_LeftStr & ") x " & "(" & PrintablO_TophStr & ", " & PrintablO_BottomStr & ") =" & FormatAreaMediaStr & " " & Cod_MediaNazvanie & "_" & Nomer

                NameBlock &= vbLf & "      " & Chr(34) & "media_description_name" & Chr(34) & " : " & Chr(34) & NameDescription & Chr(34) & ","
                NameBlock &= vbLf & "      " & Chr(34) & "media_group" & Chr(34) & " : " & Cod_PredopredelennyeMedia & ","
                NameBlock &= vbLf & "      " & Chr(34) & "name" & Chr(34) & " : " & Chr(34) & Cod_Locale & " (" & WidthMM & " x " & HeightMM & Cod_MediaNazvanie & ")_" & Nomer & Chr(34)
                NameBlock &= vbLf & "     }"

                Tablica.Item(ColAddPMPBlockSize, RowTable).Value = NameBlock

            End If
            ' Written for every version, so rows under an unhandled VersionPMP get an empty block
            ' text.
            Tablica.Item(ColAddPMPBlockSize, RowTable).Value = NameBlock

            ' The description block reuses NameDescription as its name, linking it to the size
            ' block that carries the same text.
            Dim BlockDescriptionFile As String = ""
            If VersionPMP = 2 Then
                BlockDescriptionFile &= "0{"
                BlockDescriptionFile &= vbLf & "    caps_type=2"

                BlockDescriptionFile &= vbLf & "    name=" & Chr(34) & NameDescription

                ' Media bounds are the full sheet scaled by Koeff, e.g. 297 and 210 in mm become
                ' "297.0" and "210.0" via GetFormatCifra.
                Dim maxX As String = GetFormatCifra(Width * Koeff)
                Dim maxY As String = GetFormatCifra(Height * Koeff)

                BlockDescriptionFile &= vbLf & "    media_bounds_urx=" & maxX
                BlockDescriptionFile &= vbLf & "    media_bounds_ury=" & maxY

                ' The lower-left printable corner uses the third and second margin parts, e.g. 5
                ' and 5 give "5.0" and "5.0".
                Dim leftX As String = GetFormatCifra(IndexText3 * Koeff)
                Dim leftY As String = GetFormatCifra(IndexText2 * Koeff)

                BlockDescriptionFile &= vbLf & "    printable_bounds_llx=" & leftX
                BlockDescriptionFile &= vbLf & "    printable_bounds_lly=" & leftY

                ' The upper-right values are the printable width and height, e.g. 297-5-5=287 and
                ' 210-5-5=200.
                Dim rightX As String = GetFormatCifra((Width - IndexText3 - IndexText4) * Koeff)
                Dim rightY As String = GetFormatCifra((Height - IndexText1 - IndexText2) * Koeff)

                BlockDescriptionFile &= vbLf & "    printable_bounds_urx=" & rightX
                BlockDescriptionFile &= vbLf & "    printable_bounds_ury=" & rightY

                ' Area is scaled by Koeff twice because it is a product of two lengths, e.g.
                ' 287*200*1*1 gives "57400.0".
                Dim area As String = GetFormatCifra((Width - IndexText3 - IndexText4) * (Height - IndexText1 - IndexText2) * Koeff * Koeff)

                BlockDescriptionFile &= vbLf & "    printable_area=" & area

                BlockDescriptionFile &= vbLf & "    dimensional=TRUE"

                BlockDescriptionFile &= vbLf & "   }"
            ElseIf VersionPMP = 3 Then
                BlockDescriptionFile &= "0" & Chr(34) & " : "
                BlockDescriptionFile &= vbLf & "     {"
                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "caps_type" & Chr(34) & " : 2,"

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "dimensional" & Chr(34) & " : true,"

                Dim maxX As String = GetFormatCifra(Width * Koeff)
                Dim maxY As String = GetFormatCifra(Height * Koeff)

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "media_bounds_urx" & Chr(34) & " : " & maxX & ","
                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "media_bounds_ury" & Chr(34) & " : " & maxY & ","

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "name" & Chr(34) & " : " & Chr(34) & NameDescription & Chr(34) & ","

                Dim area As String = GetFormatCifra((Width - IndexText3 - IndexText4) * (Height - IndexText1 - IndexText2) * Koeff * Koeff)

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "printable_area" & Chr(34) & " : " & area & ","

                Dim leftX As String = GetFormatCifra(IndexText3 * Koeff)
                Dim leftY As String = GetFormatCifra(IndexText2 * Koeff)

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "printable_bounds_llx" & Chr(34) & " : " & leftX & ","
                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "printable_bounds_lly" & Chr(34) & " : " & leftY & ","

                Dim rightX As String = GetFormatCifra((Width - IndexText3 - IndexText4) * Koeff)
                Dim rightY As String = GetFormatCifra((Height - IndexText1 - IndexText2) * Koeff)

                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "printable_bounds_urx" & Chr(34) & " : " & rightX & ","
                BlockDescriptionFile &= vbLf & "      " & Chr(34) & "printable_bounds_ury" & Chr(34) & " : " & rightY

                BlockDescriptionFile &= vbLf & "     }"
            End If
            ' Stored in the grid so CopyTable can read them after this loop finishes.
            Tablica.Item(ColAddPMPNameDescription, RowTable).Value = NameDescription
            Tablica.Item(ColAddPMPBlockDescription, RowTable).Value = BlockDescriptionFile
        Next
    End Sub
    ''' <summary>
    ''' Whole values get one decimal, e.g. 420 becomes "420.0"; others get ten decimals, e.g. 12.7
    ''' becomes "12.7000000000"; the result passes through API.CStr_TolkoTochka.
    ''' </summary>
    Private Function GetFormatCifra(Value As Double) As String

        Dim Parcent As String
        If Fix(Value) = Value Then
            Parcent = API.CStr_TolkoTochka(String.Format("{0:0.0}", CDbl(Value)))
        Else
            Parcent = API.CStr_TolkoTochka(String.Format("{0:0.0000000000}", CDbl(Value)))
        End If
        Return Parcent
    End Function

    ''' <summary>
    ''' Each source row adds one row to the owner's Tablica and one to its TableDescription, so both
    ''' owner tables grow in step.
    ''' </summary>
    Private Sub CopyTable(ByRef FormEditFilePMP As FormTempEditFilePMP)

        On Error Resume Next

        '=== Проверяем строки таблицы =============================================
        If Tablica.RowCount = 0 Then Exit Sub
        For RowTable As Integer = 0 To Tablica.RowCount - 1
            ' Rows.Add returns the new row's index, which addresses the cells filled next.
            Dim NewRowTable As Integer = FormEditFilePMP.Tablica.Rows.Add
            FormEditFilePMP.Tablica.Item(ColFormatNamePMP, NewRowTable).Value = Tablica.Item(ColAddPMPName, RowTable).Value
            FormEditFilePMP.Tablica.Item(ColFormatWidthPMP, NewRowTable).Value = Tablica.Item(ColAddPMPWidth, RowTable).Value
            FormEditFilePMP.Tablica.Item(ColFormatHeightPMP, NewRowTable).Value = Tablica.Item(ColAddPMPHeight, RowTable).Value
            FormEditFilePMP.Tablica.Item(ColBlockSizePMP, NewRowTable).Value = Tablica.Item(ColAddPMPBlockSize, RowTable).Value
            FormEditFilePMP.Tablica.Item(ColBlockDescriptionPMP, NewRowTable).Value = Tablica.Item(ColAddPMPBlockDescription, RowTable).Value

            ' The description row carries the description name and the same description block text
            ' stored in the Tablica row above.
            Dim NewRowDescription As Integer = FormEditFilePMP.TableDescription.Rows.Add
            FormEditFilePMP.TableDescription.Item(ColDescriptionNamePMP, NewRowDescription).Value = Tablica.Item(ColAddPMPNameDescription, RowTable).Value
            FormEditFilePMP.TableDescription.Item(ColDescriptionItemPMP, NewRowDescription).Value = Tablica.Item(ColAddPMPBlockDescription, RowTable).Value
        Next
    End Sub

#End Region

End Class
