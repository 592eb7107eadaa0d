' Builds a working numbering table on FormTempNumeration from the rows of FormPrint.Print1Tablica,
' then works out new sheet, page and total-sheet numbers for each row, with the text style and
' height to insert them with. StartObrabotkaNomerov lays out the grid, copies every source row and
' groups rows into lines by the vertical position of their frames, then calls PredObrabotkaTabl.
' PredObrabotkaTabl classifies each row's stamp form, records the types of neighbouring rows, runs
' the grouping and numbering routines and ends by calling VpisatNomera. The three methods run as
' one chain and share the column indices held in the NC* variables set during layout, so the later
' steps depend on the layout having run first. Each method uses On Error Resume Next, so a failing
' statement is skipped and processing goes on.
Imports jalrorio.torvolio.API
Imports jalrorio.ModulAPI
Imports jalrorio.torvolio

Module NumerationAddSozdatNovii
    ''' <summary>
    ''' Set by PredObrabotkaTabl: False at the start of each pass, True once any row is classified
    ''' as PosledF6U2.
    ''' </summary>
    Public VoobseEstPosledusi As Boolean
    ''' <summary>
    ''' Rebuilds the grid from scratch on every call by clearing rows and columns. It first copies
    ''' the column count of Print1Tablica so that copied values keep the same column indices, then
    ''' appends the working columns after them.
    ''' </summary>
    Public Sub StartObrabotkaNomerov(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        With FormNumeration
            ' Layout is suspended while columns and rows are rebuilt, and resumed at the end of
            ' the With block.
            .Tablica.SuspendLayout()
            'обработка таблицы нумерации
            .Tablica.Rows.Clear()
            .Tablica.Columns.Clear()
            ' The source columns come first, so index ib in the copy loop below addresses the same
            ' data in both grids.
            .Tablica.ColumnCount = FormPrint.Print1Tablica.ColumnCount
            Dim StCount As Integer = .Tablica.ColumnCount
            With .Tablica
                ' Makes room for the working columns added below; each one takes its index from
                ' the running StCount counter.
                .ColumnCount = .ColumnCount + 35
            End With

            'Добавляем необходимые колонки
            StCount = StCount + 1
            ' The index is kept in NCLine so that later code and the other methods address this
            ' column through the variable, not through a fixed number; every NC* assignment below
            ' follows the same pattern.
            NCLine = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_Line.Text
            .Tablica.Columns(StCount).Width = 50

            StCount = StCount + 1
            NCGruppa = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_Gruppa.Text
            .Tablica.Columns(StCount).Width = 50

            StCount = StCount + 1
            NCNameForma = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablFormat.Text
            .Tablica.Columns(StCount).Width = 80

            StCount = StCount + 1
            NCOldNomerList = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablStarNoLista.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            NCNewNomerList = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablNewNoLista.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            NCHelpList = StCount
            ' Header "?" column; it is shown only when Check_ColShowHelp is ticked together with
            ' sheet renumbering.
            .Tablica.Columns(StCount).HeaderText = "?"
            .Tablica.Columns(StCount).Width = 20


            StCount = StCount + 1
            NCOldNomerStranica = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablStarNoStranici.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            NCNewNomerStranica = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablNewNoStranici.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            NCHelpStranica = StCount
            .Tablica.Columns(StCount).HeaderText = "?"
            .Tablica.Columns(StCount).Width = 20

            StCount = StCount + 1
            NCOldNomerVsegoList = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablStarVsegoListov.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            NCNewNomerVsegoList = StCount
            .Tablica.Columns(StCount).HeaderText = .TXT_TablNewVsegoListov.Text
            .Tablica.Columns(StCount).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            StCount = StCount + 1
            ' Holds the source row index of each copied row, so that results can be related back
            ' to Print1Tablica.
            NCStrokaTabliciPrint1Tablica = StCount
            ' From here on the columns have fixed internal headers; they stay hidden because all
            ' columns are hidden below and only the user-facing ones are shown again.
            .Tablica.Columns(StCount).HeaderText = "StrokaPrint1Tablica"

            StCount = StCount + 1
            NCIzmenitNomerLista = StCount
            .Tablica.Columns(StCount).HeaderText = "IzmenitNomerLista"

            StCount = StCount + 1
            NCNomerListaStil = StCount
            .Tablica.Columns(StCount).HeaderText = "NomerListaStil"

            StCount = StCount + 1
            NCNomerListaVisota = StCount
            .Tablica.Columns(StCount).HeaderText = "NomerListaVisota"

            StCount = StCount + 1
            NCIzmenitVsegoListov = StCount
            .Tablica.Columns(StCount).HeaderText = "IzmenitVsegoListov"

            StCount = StCount + 1
            NCVsegoListovStil = StCount
            .Tablica.Columns(StCount).HeaderText = "VsegoListovStil"

            StCount = StCount + 1
            NCVsegoListovVisota = StCount
            .Tablica.Columns(StCount).HeaderText = "VsegoListovVisota"

            StCount = StCount + 1
            NCIzmenitNomerStranici = StCount
            .Tablica.Columns(StCount).HeaderText = "IzmenitNomerStranici"

            StCount = StCount + 1
            NCNomerStraniciStil = StCount
            .Tablica.Columns(StCount).HeaderText = "NomerStraniciStil"

            StCount = StCount + 1
            NCNomerStraniciVisota = StCount
            .Tablica.Columns(StCount).HeaderText = "NomerStraniciVisota"


            StCount = StCount + 1
            NCLineNew = StCount
            .Tablica.Columns(StCount).HeaderText = "NewLine"

            StCount = StCount + 1
            NCLineCount = StCount
            .Tablica.Columns(StCount).HeaderText = "LineCount"

            StCount = StCount + 1
            NCListPoPoriadku = StCount
            .Tablica.Columns(StCount).HeaderText = "ListPoPoriadku"

            StCount = StCount + 1
            NCListPerviNomer = StCount
            .Tablica.Columns(StCount).HeaderText = "ListPerviNomer"

            StCount = StCount + 1
            NCStranicaPoPoriadku = StCount
            .Tablica.Columns(StCount).HeaderText = "StranicaPoPoriadku"

            StCount = StCount + 1
            NCVsegoPoPoriadku = StCount
            .Tablica.Columns(StCount).HeaderText = "VsegoPoPoriadku"

            StCount = StCount + 1
            NCPoPoriadku = StCount
            .Tablica.Columns(StCount).HeaderText = "PoPoriadku"

            StCount = StCount + 1
            NCTypFormat = StCount
            .Tablica.Columns(StCount).HeaderText = "TypFormat"

            StCount = StCount + 1
            NCTypOldFormat = StCount
            .Tablica.Columns(StCount).HeaderText = "TypOldFormat"

            StCount = StCount + 1
            NCTypNextFormat = StCount
            .Tablica.Columns(StCount).HeaderText = "TypNextFormat"

            StCount = StCount + 1
            NCNameVkladka = StCount
            .Tablica.Columns(StCount).HeaderText = "NameVkladka"

            StCount = StCount + 1
            NCEstVtoriiListi = StCount
            .Tablica.Columns(StCount).HeaderText = "EstVtoriiListi"

            StCount = StCount + 1
            NCCountVtorihListov = StCount
            .Tablica.Columns(StCount).HeaderText = "VsegoVtorihListov"

            StCount = StCount + 1
            ' The last working column is a button column inserted at index NCPokazatRamku. Its
            ' Name is set from the index, and every cell shows the same square glyph because
            ' UseColumnTextForButtonValue is True.
            NCPokazatRamku = StCount
            Dim NewClBut As New DataGridViewButtonColumn
            With NewClBut
                .Name = NCPokazatRamku
                .HeaderText = "⬜"
                .Text = "⬜"
                .UseColumnTextForButtonValue = True
            End With
            .Tablica.Columns.Insert(NCPokazatRamku, NewClBut)
            .Tablica.Columns(StCount).Width = 30
            ' Sorting is turned off on every column so the rows keep their copied order, which the
            ' line grouping and the previous/next lookups read by position.
            For Each Col As Windows.Forms.DataGridViewColumn In .Tablica.Columns
                Col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            'Отключение видимости всех колонок
            For i = 0 To .Tablica.ColumnCount - 1
                .Tablica.Columns(i).Visible = False
            Next


            ' Only the columns the user asked for are shown again: the line and group columns
            ' follow the split checkboxes, and the frame button and form name follow the
            ' column-display options.
            If .Check_SplitByLine.Checked = True Then
                .Tablica.Columns(NCLine).Visible = True
            End If

            If .Check_SplitByGruppa.Checked = True Then
                .Tablica.Columns(NCGruppa).Visible = True
            End If

            If .Check_ColShowFormat.Checked = True Then
                .Tablica.Columns(NCPokazatRamku).Visible = True
            End If

            If .Check_ColShowForma.Checked = True Then
                .Tablica.Columns(NCNameForma).Visible = True
            End If

            ' The old and new sheet numbers become visible only when sheet renumbering is on. With
            ' Check_ColumnColor ticked, the sheet pair gets MistyRose, the page pair LightYellow
            ' and the total pair PaleGreen, so the three kinds can be told apart.
            If .Control_ListNumeration.Check_ListIzmenit.Checked = True Then
                .Tablica.Columns(NCOldNomerList).Visible = True
                .Tablica.Columns(NCNewNomerList).Visible = True

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCOldNomerList).DefaultCellStyle.BackColor = Color.MistyRose
                End If

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCNewNomerList).DefaultCellStyle.BackColor = Color.MistyRose
                End If

                If .Check_ColShowHelp.Checked = True Then
                    .Tablica.Columns(NCHelpList).Visible = True
                End If
            Else

            End If

            ' Same pattern for page numbers, including a help column of their own.
            If .Control_StranicaNumeration.Check_StranicaIzmenit.Checked = True Then
                .Tablica.Columns(NCOldNomerStranica).Visible = True
                .Tablica.Columns(NCNewNomerStranica).Visible = True

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCOldNomerStranica).DefaultCellStyle.BackColor = Color.LightYellow
                End If

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCNewNomerStranica).DefaultCellStyle.BackColor = Color.LightYellow
                End If

                If .Check_ColShowHelp.Checked = True Then
                    .Tablica.Columns(NCHelpStranica).Visible = True
                End If
            Else

            End If

            ' The total-sheet pair has no help column to show.
            If .Control_VsegoNumeration.Check_VsegoIzmenit.Checked = True Then
                .Tablica.Columns(NCOldNomerVsegoList).Visible = True
                .Tablica.Columns(NCNewNomerVsegoList).Visible = True

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCOldNomerVsegoList).DefaultCellStyle.BackColor = Color.PaleGreen
                End If

                If .Check_ColumnColor.Checked = True Then
                    .Tablica.Columns(NCNewNomerVsegoList).DefaultCellStyle.BackColor = Color.PaleGreen
                End If
            Else

            End If

            'Перебрасываем все из таблицы 1
            .Tablica.Rows.Clear()
            ' StStroka starts at 0 and goes up by one for each added row, so it always equals i;
            ' each new row receives every source cell by column index, plus its source row number.
            Dim StStroka As Integer
            For i = 0 To FormPrint.Print1Tablica.RowCount - 1
                ' The empty first cell written here is overwritten by the copy loop.
                .Tablica.Rows.Add("")
                .Tablica.Item(NCStrokaTabliciPrint1Tablica, StStroka).Value = i
                For ib = 0 To FormPrint.Print1Tablica.ColumnCount - 1
                    .Tablica.Item(ib, StStroka).Value = FormPrint.Print1Tablica.Item(ib, i).Value
                Next
                StStroka = StStroka + 1
            Next


            ' When splitting by line, a new line begins wherever a row's frame corner lies lower
            ' than the previous row's corner by at least half of row 0's frame height.
            If .Check_SplitByLine.Checked = True Then

                Dim StNumLine As Integer = 1
                ' Half the frame height of row 0 is the one threshold used for all rows; for
                ' example, a height of 297 gives 148.5.
                Dim RamkaTochnoMinY = CDbl_Text(.Tablica.Item(FormPrintModul.StolbecPoiskKopiaCeloeRamkaVisota, 0).Value) / 2
                Dim FirstTochnoMinUgolTochkaX = CDbl_Text(.Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaX, 0).Value)
                Dim FirstTochnoMinUgolTochkaY = CDbl_Text(.Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaY, 0).Value)
                For i = 0 To .Tablica.Rows.Count - 1
                    Dim SecondTochnoMinUgolTochkaX = CDbl_Text(.Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaX, i).Value)
                    Dim SecondTochnoMinUgolTochkaY = CDbl_Text(.Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaY, i).Value)

                    ' Y is compared with the previous row, not with the first one. With a previous
                    ' Y of 500 and a threshold of 148.5, a row at Y 300 (300 <= 351.5) starts a
                    ' new line, while a row at Y 420 stays on the current line.
                    If SecondTochnoMinUgolTochkaY <= FirstTochnoMinUgolTochkaY - RamkaTochnoMinY Then
                        StNumLine = StNumLine + 1
                        .Tablica.Item(NCLineNew, i).Value = 1
                    Else
                        StNumLine = StNumLine
                        .Tablica.Item(NCLineNew, i).Value = 0
                        ' Row 0 is compared with itself, so it never passes the test, but it is
                        ' still flagged as the start of a line; its line number stays 1.
                        If i = 0 Then
                            .Tablica.Item(NCLineNew, i).Value = 1
                        End If
                    End If
                    ' NCLineCount holds the line number for now; the counting loop below
                    ' overwrites it.
                    .Tablica.Item(NCLine, i).Value = StNumLine

                    'Вычисляем номер строки в колонке
                    .Tablica.Item(NCLineCount, i).Value = StNumLine
                    ' Carries this row's Y forward so the next row is measured against it.
                    FirstTochnoMinUgolTochkaY = SecondTochnoMinUgolTochkaY
                Next
            Else
                For i = 0 To .Tablica.Rows.Count - 1
                    If i = 0 Then
                        .Tablica.Item(NCLineNew, i).Value = 1
                    End If
                    .Tablica.Item(NCLine, i).Value = 1
                    .Tablica.Item(NCLineCount, i).Value = .Tablica.Rows.Count
                Next
            End If

            Dim StRow As Double = 1

            ' Turns the start flags into line sizes. At each flagged row, StRow counts that row
            ' plus the unflagged rows that follow it, up to the next flag; unflagged rows reuse
            ' the count from their line start. For flags 1,0,0,1,0 the rows get 3,3,3,2,2.
            For i = 0 To .Tablica.Rows.Count - 1
                Dim StLineNew As Integer = CDbl_Text(.Tablica.Item(NCLineNew, i).Value)

                If StLineNew = 1 Then
                    StRow = 1
                    For j = i + 1 To .Tablica.Rows.Count - 1
                        Dim StLineNewSecond As Integer = CDbl_Text(.Tablica.Item(NCLineNew, j).Value)
                        If StLineNewSecond = 1 Then
                            Exit For
                        Else
                            StRow = StRow + 1
                        End If
                    Next
                Else

                End If


                .Tablica.Item(NCLineCount, i).Value = StRow
            Next

            .Tablica.ResumeLayout()

        End With
        ' Called after the layout is resumed, so every NC* index is set before the numbering steps
        ' read it.
        PredObrabotkaTabl(FormNumeration)
    End Sub
    ''' <summary>
    ''' Classifies each row by the stamp form name in column StolbecShtampForma and colours the form
    ''' cell. It numbers the rows in order and records each row's previous and next types, then runs
    ''' the grouping and numbering routines in a fixed order and ends with VpisatNomera.
    ''' </summary>
    Public Sub PredObrabotkaTabl(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        With FormNumeration
            .Tablica.SuspendLayout()


            'Назначим типы форматов
            Dim StListaNomerNachalo As Integer = CDbl_Text(.Control_ListNumeration.Text_ListNachalo.Text)
            Dim StStranicaNomerNachalo As Integer = CDbl_Text(.Control_StranicaNumeration.Text_StranicaNachalo.Text)
            ' Reset before the scan so a value from an earlier pass does not carry over.
            VoobseEstPosledusi = False
            For i = 0 To .Tablica.Rows.Count - 1
                Dim StrokaTaskImya As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecShtampForma, i).Value)
                ' A name that matches none of the known forms keeps type 0, which equals Titul,
                ' but its cell is not coloured.
                Dim TypFormat As Integer = 0
                If StrokaTaskImya = "Titul" Then
                    TypFormat = TypFormatNumeration.Titul
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.PowderBlue
                End If

                ' Forma 3, Forma 5 and User1 share PerviiF3F5U1 and the BurlyWood colour; Forma 6
                ' and User2 share PosledF6U2 and the Bisque colour.
                If StrokaTaskImya = "Forma 3" Then
                    TypFormat = TypFormatNumeration.PerviiF3F5U1
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.BurlyWood
                End If

                If StrokaTaskImya = "Forma 5" Then
                    TypFormat = TypFormatNumeration.PerviiF3F5U1
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.BurlyWood
                End If

                If StrokaTaskImya = "Forma 6" Then
                    TypFormat = TypFormatNumeration.PosledF6U2
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.Bisque
                End If

                If StrokaTaskImya = "User1" Then
                    TypFormat = TypFormatNumeration.PerviiF3F5U1
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.BurlyWood
                End If

                If StrokaTaskImya = "User2" Then
                    TypFormat = TypFormatNumeration.PosledF6U2
                    .Tablica.Rows(i).Cells(NCNameForma).Style.BackColor = Color.Bisque
                End If

                If TypFormat = TypFormatNumeration.PosledF6U2 Then
                    VoobseEstPosledusi = True
                End If


                .Tablica.Item(NCNameForma, i).Value = StrokaTaskImya
                ' NCPoPoriadku holds a 1-based position, so the row at index 0 gets 1.
                .Tablica.Item(NCPoPoriadku, i).Value = i + 1
                .Tablica.Item(NCTypFormat, i).Value = TypFormat
            Next


            ' Each row stores its neighbours' types. The first row's previous type and the last
            ' row's next type are empty strings, so a single row gets "" for both.
            For i = 0 To .Tablica.Rows.Count - 1
                If i = 0 Then
                    .Tablica.Rows(i).Cells(NCTypOldFormat).Value = ""
                Else
                    .Tablica.Rows(i).Cells(NCTypOldFormat).Value = .Tablica.Rows(i - 1).Cells(NCTypFormat).Value
                End If

                If i = .Tablica.Rows.Count - 1 Then
                    .Tablica.Rows(i).Cells(NCTypNextFormat).Value = ""
                Else
                    .Tablica.Rows(i).Cells(NCTypNextFormat).Value = .Tablica.Rows(i + 1).Cells(NCTypFormat).Value
                End If
            Next

            ' These routines run in this order, and only after the type and neighbour columns have
            ' been filled in for all rows.
            GetGrupiFormat(FormNumeration)
            GetCountVtorihListov(FormNumeration)
            StartNumerationList(FormNumeration)
            StartNumerationStranica(FormNumeration)
            StartNumerationVsego(FormNumeration)

            'номер Лист /Всего
            If .Control_ListNumeration.Check_ListNomDrobVsego.Checked = True Then
                ListNomDrobVsego(FormNumeration)
            End If

            .Tablica.ResumeLayout()
        End With
        ' Called after ResumeLayout, once all numbering columns have been written.
        VpisatNomera(FormNumeration)
    End Sub
    ''' <summary>
    ''' Numbering category of a stamp form, stored in NCTypFormat as its integer value.
    ''' </summary>
    Public Enum TypFormatNumeration
        Titul = 0
        PerviiF3F5U1 = 1
        PosledF6U2 = 2
    End Enum

    ''' <summary>
    ''' Walks every row with a progress bar. For each kind of renumbering that is turned on, it
    ''' copies the computed number into the new-number column, marks the row as changed when there
    ''' is a number, and picks the text style and height to insert it with.
    ''' </summary>
    Public Sub VpisatNomera(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        With FormNumeration
            ' Clears any earlier interruption so a new run is not stopped at once.
            ' PrervatNumerationProverka is checked on every row, and the loop ends when it returns
            ' True, keeping the rows already processed.
            PrervatNumeration = False

            ' The maximum equals the row count and each row reports i + 1, so the last row reaches
            ' the maximum.
            FormNumeration.ZProgress.Maximum = .Tablica.RowCount

            For i = 0 To .Tablica.RowCount - 1
                FormNumeration.ZProgress.NewValue(i + 1)
                If PrervatNumerationProverka() = True Then Exit For
                ' Frame scale of the row; it is used only for the last fallback height.
                Dim StranicaMashtab As Double = CDbl_Text(.Tablica.Item(StolbecMashtabRamki, i).Value)
                Dim NomerListaStil As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNomerListaStil, i).Value)
                Dim NomerListaVisota As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNomerListaVisota, i).Value)
                Dim NomerStraniciStil As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNomerStraniciStil, i).Value)
                Dim NomerStraniciVisota As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNomerStraniciVisota, i).Value)
                Dim VsegoListovStil As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecVsegoListovStil, i).Value)
                Dim VsegoListovVisota As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecVsegoListovVisota, i).Value)

                Dim NaimenovanieStil As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNaimenovanieStil, i).Value)
                Dim NaimenovanieVisota As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNaimenovanieVisota, i).Value)

                Dim ShifrStil As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecShifrStil, i).Value)
                Dim ShifrVisota As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecShifrVisota, i).Value)

                Dim StilVstavli As String = ""
                Dim VisotaVstavki = 0.0


                If .Control_ListNumeration.Check_ListIzmenit.Checked = True Then

                    Dim ListPoPoriadkuTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCListPoPoriadku, i).Value)
                    Dim ListNewNomerTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCOldNomerList, i).Value)

                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    StilVstavli = NomerListaStil
                    VisotaVstavki = CDbl_Text(NomerListaVisota)

                    ' If the sheet-number field has no style, the first non-empty style among
                    ' total sheets, name and code is used, each with its own height. The code
                    ' height is halved, so 7 becomes 3.5. With no style at all, the style is
                    ' "RAMKA" at 2.5 times the frame scale, for example 10 for a scale of 4.
                    If StilVstavli = "" Then
                        StilVstavli = VsegoListovStil
                        VisotaVstavki = CDbl_Text(VsegoListovVisota)
                        If StilVstavli = "" Then
                            StilVstavli = NaimenovanieStil
                            VisotaVstavki = CDbl_Text(NaimenovanieVisota)
                            If StilVstavli = "" Then
                                StilVstavli = ShifrStil
                                VisotaVstavki = CDbl_Text(ShifrVisota) / 2
                                If StilVstavli = "" Then
                                    StilVstavli = "RAMKA"
                                    VisotaVstavki = CDbl_Text("2.5") * StranicaMashtab
                                End If
                            End If
                        End If
                    End If

                    ' The row is marked for change when either the in-order number or the old
                    ' number is non-empty; otherwise the flag cell is left as it was.
                    If ListPoPoriadkuTxt <> "" Or ListNewNomerTxt <> "" Then
                        .Tablica.Item(NCIzmenitNomerLista, i).Value = "True"
                    End If

                    ' The new number is the in-order value, written even when it is empty.
                    .Tablica.Item(NCNewNomerList, i).Value = ListPoPoriadkuTxt

                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    .Tablica.Item(NCNomerListaStil, i).Value = StilVstavli
                    .Tablica.Item(NCNomerListaVisota, i).Value = VisotaVstavki
                End If

                If .Control_StranicaNumeration.Check_StranicaIzmenit.Checked = True Then
                    Dim StranicaPoPoriadkuTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCStranicaPoPoriadku, i).Value)
                    Dim StranicaNewNomerTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCOldNomerStranica, i).Value)

                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    StilVstavli = NomerStraniciStil
                    VisotaVstavki = CDbl_Text(NomerStraniciVisota)

                    ' Page numbers fall back first to the sheet-number style, then to the same
                    ' chain as sheets: total, name, code (height halved), then "RAMKA".
                    If StilVstavli = "" Then
                        StilVstavli = NomerListaStil
                        VisotaVstavki = CDbl_Text(NomerListaVisota)
                        If StilVstavli = "" Then
                            StilVstavli = VsegoListovStil
                            VisotaVstavki = CDbl_Text(VsegoListovVisota)
                            If StilVstavli = "" Then
                                StilVstavli = NaimenovanieStil
                                VisotaVstavki = CDbl_Text(NaimenovanieVisota)
                                If StilVstavli = "" Then
                                    StilVstavli = ShifrStil
                                    VisotaVstavki = CDbl_Text(ShifrVisota) / 2
                                    If StilVstavli = "" Then
                                        StilVstavli = "RAMKA"
                                        VisotaVstavki = CDbl_Text("2.5") * StranicaMashtab
                                    End If
                                End If
                            End If
                        End If
                    End If

                    If StranicaPoPoriadkuTxt <> "" Or StranicaNewNomerTxt <> "" Then
                        .Tablica.Item(NCIzmenitNomerStranici, i).Value = "True"
                    End If

                    .Tablica.Item(NCNewNomerStranica, i).Value = StranicaPoPoriadkuTxt

                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    .Tablica.Item(NCNomerStraniciStil, i).Value = StilVstavli
                    .Tablica.Item(NCNomerStraniciVisota, i).Value = VisotaVstavki
                End If

                If .Control_VsegoNumeration.Check_VsegoIzmenit.Checked = True Then
                    Dim VsegoListovPoPoriadkuTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCVsegoPoPoriadku, i).Value)

                    Dim VsegoOldNomerTxt As String = CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCOldNomerVsegoList, i).Value)

                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    StilVstavli = VsegoListovStil
                    VisotaVstavki = CDbl_Text(VsegoListovVisota)

                    ' Totals use their own style first, then the sheet-number style, then name,
                    ' code (height halved) and "RAMKA".
                    If StilVstavli = "" Then
                        StilVstavli = NomerListaStil
                        VisotaVstavki = CDbl_Text(NomerListaVisota)
                        If StilVstavli = "" Then
                            StilVstavli = NaimenovanieStil
                            VisotaVstavki = CDbl_Text(NaimenovanieVisota)
                            If StilVstavli = "" Then
                                StilVstavli = ShifrStil
                                VisotaVstavki = CDbl_Text(ShifrVisota) / 2
                                If StilVstavli = "" Then
                                    StilVstavli = "RAMKA"
                                    VisotaVstavki = 2.5 * StranicaMashtab
                                End If
                            End If
                        End If
                    End If

                    ' Same marking rule as for sheets: set only when either number text is
                    ' non-empty.
                    If VsegoListovPoPoriadkuTxt <> "" Or VsegoOldNomerTxt <> "" Then
                        .Tablica.Item(NCIzmenitVsegoListov, i).Value = "True"
                    End If

                    .Tablica.Item(NCNewNomerVsegoList, i).Value = VsegoListovPoPoriadkuTxt


                    'Вычисляем стиль и высоту вставки заменяемых текстов в штампе
                    .Tablica.Item(NCVsegoListovStil, i).Value = StilVstavli
                    .Tablica.Item(NCVsegoListovVisota, i).Value = VisotaVstavki
                End If
            Next

            ' Resets the progress bar once all rows are done or the run has been interrupted.
            FormNumeration.ZProgress.NewValue(0)

        End With
    End Sub
End Module
