' Builds a sheet-list ledger from the rows of FormPrint.Print1Tablica and can then draw that
' ledger as a table in the connected CAD program. StartVedomost copies the source grid into the
' form's TempTablica, sorts and filters it, and fills the visible Tablica with one row per kept
' row. Continuation sheets are folded into the sheet above them. Each cell's final text is built
' by three ZNomerName formatters, and long names can be split across extra rows. VedomostExportCAD
' then turns Tablica into a CAD table, prepares the table style and text styles, and can write
' into attributes of the block references whose handles the rows carry. Every routine runs under
' On Error Resume Next, so a failing statement is skipped silently and the rest still runs.
Imports jalrorio.torvolio
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.Grid
Friend Module FormVedomostModul

    ''' <summary>
    ''' Formatters for the sheet, name and note columns. They are created on first use in
    ''' SubSozdatVedomost and kept at module level, so later runs reuse the same objects and only
    ''' reapply settings to them.
    ''' </summary>
    Dim FormVedomostControl_NomerNameList As ZNomerName
    Dim FormVedomostControl_NomerNameNaimenovanie As ZNomerName
    Dim FormVedomostControl_NomerNamePrimechanie As ZNomerName


    ''' <summary>
    ''' Column indexes into the form's Tablica. The CAD export loop writes grid columns 0 to 2 as
    ''' table columns 0 to 2, and the attribute step reads column 0 as the sheet number, so changing
    ''' these values changes what those hard-coded indexes mean.
    ''' </summary>
    Public VedomostColumnList As Integer = 0
    Public VedomostColumnName As Integer = 1
    Public VedomostColumnPrimechanie As Integer = 2
    Public VedomostColumnShifr As Integer = 3
    Public VedomostColumnNumPoisk As Integer = 4
    Public VedomostColumnObjectHWND As Integer = 5

    ''' <summary>
    ''' Entry point that rebuilds the ledger. The copy must run before the build, because every
    ''' later step reads TempTablica rather than the source grid.
    ''' </summary>
    Public Sub StartVedomost(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        FormVedomost.Tablica.Rows.Clear()
        SubSozdatTEMP(FormVedomost)
        SubSozdatVedomost(FormVedomost)

        SubVidelitStroku(FormVedomost.Tablica, 0)
    End Sub

    ''' <summary>
    ''' Copies every cell of the source grid into TempTablica, so sorting and deleting rows never
    ''' touches FormPrint's data.
    ''' </summary>
    Private Sub SubSozdatTEMP(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        With FormVedomost
            .TempTablica.SuspendLayout()
            ' With the blank new-row placeholder turned off, RowCount equals the number of copied
            ' rows. The later loops that run to RowCount - 1 depend on that.
            .TempTablica.AllowUserToAddRows = False
            .TempTablica.Rows.Clear()
            .TempTablica.ColumnCount = FormPrint.Print1Tablica.ColumnCount

            ' Rows.Add("") creates the row with an empty first cell, and the inner loop then
            ' overwrites every column, including column 0.
            For N_Str = 0 To FormPrint.Print1Tablica.RowCount - 1
                .TempTablica.Rows.Add("")

                For n_sst = 0 To FormPrint.Print1Tablica.ColumnCount - 1
                    .TempTablica(n_sst, N_Str).Value = FormPrint.Print1Tablica(n_sst, N_Str).Value
                Next

            Next

            .TempTablica.ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Sorts and filters TempTablica, mirrors it into Tablica, and can fold continuation sheets
    ''' into the row above them. It then rewrites the three visible columns through the formatters
    ''' and can split long names. TempTablica and Tablica must keep matching row indexes until the
    ''' formatter loop, because GetName is given TempTablica with the Tablica row index.
    ''' </summary>
    Private Sub SubSozdatVedomost(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        With FormVedomost

            ' Sorting is optional. With the cipher option checked, the sort key pair includes
            ' StolbecShifr ahead of the sheet-number column.
            If .Check_SortByNomerList.Checked = True Then
                If .Check_UchetShifr.Checked = True Then
                    .TempTablica.Sort(New GridRowComparer2AsString(1, StolbecShifr, StolbecNomerLista))
                Else
                    .TempTablica.Sort(New GridRowComparer1AsString(1, StolbecNomerLista))
                End If
            End If


            Dim IsNotShirt As Boolean

            Dim SpisokStrok As List(Of Integer) = New List(Of Integer)()

            ' First pass: it only collects the indexes of rows to drop, so the loop does not shift
            ' rows while it is still indexing them.
            For N_Str = 0 To FormVedomost.TempTablica.RowCount - 1
                Dim TempNomerList As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecNomerLista, N_Str).Value)
                Dim TempNaimenovanie As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecNaimenovanie, N_Str).Value)

                ' Keep rules. "All" keeps every row. A row with both sheet number and name is
                ' kept. A row with a number but no name is kept only if the no-name option is
                ' checked. A row with a name but no number is kept only if the no-number option is
                ' checked. A row with neither stays False and is dropped unless "all" is checked.
                Dim IsSortForNaimenovanie As Boolean = False
                If .Check_UchetVseh.Checked = True Then
                    IsSortForNaimenovanie = True
                ElseIf TempNaimenovanie <> "" And TempNomerList <> "" Then
                    IsSortForNaimenovanie = True
                ElseIf TempNaimenovanie = "" And TempNomerList <> "" Then
                    IsSortForNaimenovanie = .Check_UchetBezNaimenovania.Checked
                ElseIf TempNomerList = "" And TempNaimenovanie <> "" Then
                    IsSortForNaimenovanie = .Check_UchetBezNomer.Checked
                End If

                If IsSortForNaimenovanie = False Then
                    SpisokStrok.Add(N_Str)
                End If
            Next

            ' Удаление отсеиваемых строк
            For N_Spisok As Integer = SpisokStrok.Count - 1 To 0 Step -1
                ' Indexes are removed from highest to lowest. For example, to drop rows 1 and 3,
                ' row 3 goes first; removing row 1 first would move old row 3 to index 2.
                .TempTablica.Rows.RemoveAt(SpisokStrok(N_Spisok))
            Next

            ' Fills Tablica with exactly one row per remaining TempTablica row, at the same index.
            ' The note column starts empty, and the form-type value is copied into the search
            ' column for the folding pass below.
            .Tablica.Rows.Clear()


            'Заполнение ведомости
            For N_Str = 0 To FormVedomost.TempTablica.RowCount - 1
                Dim TempNomerList As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecNomerLista, N_Str).Value)
                Dim TempObjHWND As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecNomerListaObjHWND, N_Str).Value)
                Dim TempNaimenovanie As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecNaimenovanie, N_Str).Value)
                Dim TempShifr As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecShifr, N_Str).Value)
                Dim TempMesto_f_19 As String = CStr_IsNothingNullEmptyToStr(.TempTablica(StolbecShtampForma, N_Str).Value)

                .Tablica.Rows.Add("")
                .Tablica(VedomostColumnList, N_Str).Value = TempNomerList
                .Tablica(VedomostColumnName, N_Str).Value = TempNaimenovanie
                .Tablica(VedomostColumnPrimechanie, N_Str).Value = ""
                .Tablica(VedomostColumnNumPoisk, N_Str).Value = TempMesto_f_19
                .Tablica(VedomostColumnObjectHWND, N_Str).Value = TempObjHWND
                .Tablica(VedomostColumnShifr, N_Str).Value = TempShifr
            Next

            ' Folding pass, walking from the bottom up. Rows of type "Forma 6" or "User2", and
            ' "Titul" when it is not treated as Form 3, are removed from both grids. The nearest
            ' non-continuation row above them takes their sheet number as a range and their
            ' handles. Example: sheets "3" (main), "4" and "5" (Forma 6) with handles h3, h4, h5
            ' become one row "3-5" with handles "h3:h4:h5".
            If .Check_UchetNomerPosleduusihListov.Checked = True Then
                Dim NomerListPodshivki As String = ""
                Dim ObjectHWNDPodshivki As String = ""

                ' The loop runs downward, so removing the row at N_Str does not shift any row that
                ' is still to be visited.
                For N_Str = .Tablica.Rows.Count - 1 To 0 Step -1
                    ' Rows without a sheet number are skipped without resetting the collected
                    ' range. Continuation rows below such a row therefore still attach to the next
                    ' numbered main row above it.
                    If .Tablica(VedomostColumnList, N_Str).Value = "" Then Continue For

                    Dim NomerForma As String = CStr_IsNothingNullEmptyToStr(.Tablica(VedomostColumnNumPoisk, N_Str).Value)

                    If NomerForma = "Forma 6" Or NomerForma = "User2" Or (NomerForma = "Titul" And .Check_TitulAsForm3.Checked = False) Then
                        ' The number is captured only once per run. Because the walk goes upward,
                        ' it holds the bottom-most continuation sheet, which becomes the end of
                        ' the range.
                        If NomerListPodshivki = "" Then
                            NomerListPodshivki = CStr_IsNothingNullEmptyToStr(.Tablica(VedomostColumnList, N_Str).Value)
                        End If
                        Dim ObjectHWND As String = CStr_IsNothingNullEmptyToStr(.Tablica(VedomostColumnObjectHWND, N_Str).Value)
                        If ObjectHWND <> "" Then
                            ' Handles are prepended, so after the upward walk the joined list
                            ' reads top to bottom, for example "h4:h5".
                            ObjectHWNDPodshivki = If(ObjectHWNDPodshivki = "", ObjectHWND, ObjectHWND & ":" & ObjectHWNDPodshivki)
                        End If

                        ' Rows are removed from both grids together to keep their row indexes
                        ' aligned. Continuation rows with no main row above them are removed and
                        ' their number and handles are not carried anywhere.
                        .TempTablica.Rows.RemoveAt(N_Str)
                        .Tablica.Rows.RemoveAt(N_Str)
                    Else

                        ' This is a main row with pending continuations. Its own number becomes
                        ' the start of the range, and both grids get the new value so the
                        ' formatters read it from TempTablica.
                        If NomerListPodshivki <> "" Then
                            Dim TextNomerList As String = CStr_IsNothingNullEmptyToStr(.Tablica(VedomostColumnList, N_Str).Value)
                            Dim NumberList As String = TextNomerList & "-" & NomerListPodshivki
                            .Tablica(VedomostColumnList, N_Str).Value = NumberList
                            .TempTablica(StolbecNomerLista, N_Str).Value = NumberList

                            Dim ObjectHWND As String = CStr_IsNothingNullEmptyToStr(.Tablica(VedomostColumnObjectHWND, N_Str).Value)

                            ' With no handle of its own, the row takes only the collected handles.
                            ' With neither, its handle cell is left unchanged.
                            If ObjectHWND <> "" And ObjectHWNDPodshivki <> "" Then
                                Dim TextObjectHWND As String = ObjectHWND & ":" & ObjectHWNDPodshivki
                                .Tablica(VedomostColumnObjectHWND, N_Str).Value = TextObjectHWND
                                .TempTablica(StolbecNomerListaObjHWND, N_Str).Value = TextObjectHWND
                            ElseIf ObjectHWNDPodshivki <> "" Then
                                .Tablica(VedomostColumnObjectHWND, N_Str).Value = ObjectHWNDPodshivki
                                .TempTablica(StolbecNomerListaObjHWND, N_Str).Value = ObjectHWNDPodshivki
                            End If

                            ' Clearing both values ends this run, so continuation rows further up
                            ' start a new range for a different main row.
                            NomerListPodshivki = ""
                            ObjectHWNDPodshivki = ""
                        End If
                    End If
                Next

            End If

            IsNotShirt = Not .Check_PerenosStrok.Checked

            ' These checks turn a Nothing text into "", so the values passed to GetName are never
            ' Nothing.
            Dim RazdeliteliList As String = .Text_StrokaList.Text
            If String.IsNullOrEmpty(RazdeliteliList) = True Then RazdeliteliList = ""
            Dim RazdelitelList As String = .Text_RazdelitelList.Text
            If String.IsNullOrEmpty(RazdelitelList) = True Then RazdelitelList = ""
            Dim StartNomerList As Integer = 1
            ' The start number comes from the stored settings rather than from a form control. The
            ' Double from CDbl_Text is converted implicitly to Integer, so a fractional value is
            ' rounded.
            StartNomerList = CDbl_Text(ParamFormVedomostList.Settings.Text_StartNomer.Value)

            Dim RazdeliteliNaimenovanie As String = .Text_StrokaNaimenovanie.Text
            If String.IsNullOrEmpty(RazdeliteliNaimenovanie) = True Then RazdeliteliNaimenovanie = ""
            Dim RazdelitelNaimenovanie As String = .Text_RazdelitelNaimenovanie.Text
            If String.IsNullOrEmpty(RazdelitelNaimenovanie) = True Then RazdelitelNaimenovanie = ""
            Dim StartNomerNaimenovanie As Integer = 1
            StartNomerNaimenovanie = CDbl_Text(ParamFormVedomostNaimenovanie.Settings.Text_StartNomer.Value)

            Dim RazdeliteliPrimechanie As String = .Text_StrokaPrimechanie.Text
            If String.IsNullOrEmpty(RazdeliteliPrimechanie) = True Then RazdeliteliPrimechanie = ""
            Dim RazdelitelPrimechanie As String = .Text_RazdelitelPrimechanie.Text
            If String.IsNullOrEmpty(RazdelitelPrimechanie) = True Then RazdelitelPrimechanie = ""
            Dim StartNomerPrimechanie As Integer = 1
            StartNomerPrimechanie = CDbl_Text(ParamFormVedomostPrimechanie.Settings.Text_StartNomer.Value)

            If FormVedomostControl_NomerNameList Is Nothing Then FormVedomostControl_NomerNameList = New ZNomerName()
            If FormVedomostControl_NomerNameNaimenovanie Is Nothing Then FormVedomostControl_NomerNameNaimenovanie = New ZNomerName()
            If FormVedomostControl_NomerNamePrimechanie Is Nothing Then FormVedomostControl_NomerNamePrimechanie = New ZNomerName()

            ' The saved settings are reapplied to each formatter on every build, because the
            ' formatter objects outlive one call.
            SetParamNastrToFormControls(ParamFormVedomostList, FormVedomostControl_NomerNameList)
            SetParamNastrToFormControls(ParamFormVedomostNaimenovanie, FormVedomostControl_NomerNameNaimenovanie)
            SetParamNastrToFormControls(ParamFormVedomostPrimechanie, FormVedomostControl_NomerNamePrimechanie)

            ' Rewrites the three visible columns of each row with text built from the matching
            ' TempTablica row. Each counter rises by one per row, so with a start of 1, row 0 gets
            ' 1 and row 1 gets 2.
            For N_Str = 0 To .Tablica.Rows.Count - 1

                Dim TextList As String = FormVedomostControl_NomerNameList.GetName(FormVedomost.TempTablica, RazdeliteliList, N_Str, StartNomerList, RazdelitelList, IsNotShirt, "", "")
                .Tablica(VedomostColumnList, N_Str).Value = TextList

                Dim TextNaimenovanie As String = FormVedomostControl_NomerNameNaimenovanie.GetName(FormVedomost.TempTablica, RazdeliteliNaimenovanie, N_Str, StartNomerNaimenovanie, RazdelitelNaimenovanie, IsNotShirt, "", "")
                .Tablica(VedomostColumnName, N_Str).Value = TextNaimenovanie

                Dim TextPrimechanie As String = FormVedomostControl_NomerNamePrimechanie.GetName(FormVedomost.TempTablica, RazdeliteliPrimechanie, N_Str, StartNomerPrimechanie, RazdelitelPrimechanie, IsNotShirt, "", "")
                .Tablica(VedomostColumnPrimechanie, N_Str).Value = TextPrimechanie

                StartNomerList = StartNomerList + 1
                StartNomerNaimenovanie = StartNomerNaimenovanie + 1
                StartNomerPrimechanie = StartNomerPrimechanie + 1
            Next

            ' The grid is refreshed before splitting, so the splitting step reads the cell values
            ' just written.
            If .Check_RazdelitStroku.Checked = True Then
                .Tablica.Refresh()
                AutoPerenosStrok(FormVedomost)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Splits long names into extra Tablica rows by using the form's Text_AutoPerenos text box to
    ''' measure wrapping. Only the name column of inserted rows is filled. TempTablica gets no
    ''' inserted rows, so after this step the two grids' row indexes no longer line up.
    ''' </summary>
    Private Sub AutoPerenosStrok(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        With FormVedomost
            .Text_AutoPerenos.Text = ""
            .Text_AutoPerenos.Refresh()
            ' Base wrap width in pixels, taken from the row text height. The threshold checks run
            ' in ascending order and each overwrites the last, so the highest matching one wins.
            ' For example, height 3.2 ends at 353 and height 1.5 stays at 300.
            .Text_AutoPerenos.Width = 300

            Dim Visota As Double = CDbl_Text(FormVedomost.Contr_VedomostStroki.Text_StrokiVisotaText.Text)

            If Visota >= 1.8 Then .Text_AutoPerenos.Width = 600
            If Visota >= 2.0 Then .Text_AutoPerenos.Width = 533
            If Visota >= 2.5 Then .Text_AutoPerenos.Width = 446
            If Visota >= 3.0 Then .Text_AutoPerenos.Width = 353
            If Visota >= 3.5 Then .Text_AutoPerenos.Width = 320
            If Visota >= 4.0 Then .Text_AutoPerenos.Width = 260
            If Visota >= 5.0 Then .Text_AutoPerenos.Width = 206
            Dim Procenti As Integer

            Procenti = .Text_AutoPerenos.Width
            Dim NewProcent As Integer = .Slider_RazdelitStroku.Value
            ' The width is scaled by the slider percentage and truncated to Integer. For example,
            ' 353 / 100 * 80 = 282.4, which becomes 282.
            Procenti = Procenti / 100 * NewProcent
            .Text_AutoPerenos.Width = Procenti

            ' If the scaled width is 10 or less, 20 is used instead.
            If Procenti <= 10 Then .Text_AutoPerenos.Width = 20

            .Text_AutoPerenos.Refresh()

            ' The upper bound is evaluated once, before rows are inserted, so it is set to ten
            ' times the starting count. The inner check then limits work to rows that currently
            ' exist. For example, 4 starting rows allow up to 31 rows to be visited.
            For N_Str As Integer = 0 To (.Tablica.Rows.Count - 1) * 10
                If N_Str <= .Tablica.Rows.Count - 1 Then

                    .Text_AutoPerenos.Text = ""
                    .Text_AutoPerenos.Refresh()

                    .Text_AutoPerenos.Text = CStr_IsNothingNullEmptyToStr(.Tablica(FormVedomostModul.VedomostColumnName, N_Str).Value)
                    .Text_AutoPerenos.Refresh()

                    ' The index of the line holding the last character, plus one, gives the number
                    ' of wrapped lines.
                    Dim str_col As Integer = .Text_AutoPerenos.GetLineFromCharIndex(.Text_AutoPerenos.Text.Length) + 1
                    Dim N_nom_strok = N_Str

                    ' Single-line names are left as they are. The loop also visits each inserted
                    ' row on a later pass and measures its text again.
                    If str_col > 1 Then
                        For n_f12 As Integer = 0 To str_col - 1
                            Dim s1 As Integer = .Text_AutoPerenos.GetFirstCharIndexFromLine(n_f12)
                            Dim s2 As Integer = .Text_AutoPerenos.GetFirstCharIndexFromLine(n_f12 + 1)

                            ' For the last line there is no following line, and
                            ' GetFirstCharIndexFromLine returns -1, so the text length is used as
                            ' the end instead.
                            If n_f12 = str_col - 1 Then s2 = .Text_AutoPerenos.Text.Length
                            Dim TempString As String = .Text_AutoPerenos.Text.Substring(s1 + 1 - 1, s2 - s1)
                            ' Trailing newline characters are removed, so explicit line breaks in
                            ' the name do not end up in the cell.
                            TempString = TempString.TrimEnd(Environment.NewLine.ToCharArray)

                            ' The first line replaces the original cell. Each later line goes into
                            ' a new row inserted directly below the previous piece, so the pieces
                            ' stay in order.
                            If n_f12 = 0 Then .Tablica(FormVedomostModul.VedomostColumnName, N_nom_strok).Value = TempString
                            If n_f12 > 0 Then
                                N_nom_strok = N_nom_strok + 1
                                Dim TekushayaStroka As Integer = N_nom_strok
                                .Tablica.Rows.Insert(TekushayaStroka)
                                .Tablica(FormVedomostModul.VedomostColumnName, N_nom_strok).Value = TempString
                            End If
                        Next
                    End If
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' Draws Tablica as a CAD table at a picked point. It prepares the table style, adds the table,
    ''' and writes the title, header and data rows. It then deletes unused trailing rows, scales the
    ''' table, sets breaks, and can update block attributes. The progress values set in
    ''' PoiskZagruzkaModule drive a progress form that is hidden again at the end.
    ''' </summary>
    Public Sub VedomostExportCAD(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        ' Stops before any CAD work when the connection check fails.
        If Not GetCADPodklusen(True) Then Exit Sub
        With FormVedomost
            TopMostMessageBox.Show(Lang_GetInsertPoint, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            SubActivateCAD()
            Dim TmpPoint1_X As Double = 0.0, TmpPoint1_Y As Double = 0.0, TmpPoint1_N As Boolean = False
            Dim TmpPoint1 = GetPoint(TmpPoint1_X, TmpPoint1_Y, TmpPoint1_N)
            ' The pick was cancelled or failed. The progress form has not been shown yet, so
            ' nothing needs to be hidden.
            If TmpPoint1_N = True OrElse TmpPoint1 Is Nothing Then Exit Sub

            ' Progress starts at 1 and is advanced once per data row. The maximum is reset to the
            ' row count before the data loop.
            PoiskZagruzkaModule.ZagruzkaNameProcess = Lang_Process
            PoiskZagruzkaModule.ZagruzkaItemProgressBar = 1
            PoiskZagruzkaModule.ZagruzkaDocName = ""
            PoiskZagruzkaModule.ZagruzkaMaximum = 1
            PoiskZagruzkaModule.ZagruzkaFormShow = True

            ' Initial table size: one row per ledger row plus one.
            Dim StolbiResize As Integer = .Tablica.Rows.Count + 1

            Dim VisotaNominal As Double = CDbl_Text(.Contr_VedomostName.Text_NazvanieVisotaStrok.Text)
            Dim VisotaZagolovok As Double = CDbl_Text(.Contr_VedomostZagolovok.Text_ZagolovokVisotaStrok.Text)
            Dim VisotaStroka As Double = CDbl_Text(.Contr_VedomostStroki.Text_StrokiVisotaStrok.Text)

            ' Alignment codes start at 5 for all three columns. When per-column alignment is
            ' enabled, the left, centre and right radios select 4, 5 and 6.
            Dim Tacenno_1 As Integer = 5
            Dim Tacenno_2 As Integer = 5
            Dim Tacenno_3 As Integer = 5

            If FormVedomost.Contr_GeomParam.Check_ViravnivanieCol.Checked = True Then
                If .Contr_GeomParam.Radio_ViravListLevo.Checked = True Then Tacenno_1 = 4
                If .Contr_GeomParam.Radio_ViravListCentr.Checked = True Then Tacenno_1 = 5
                If .Contr_GeomParam.Radio_ViravListPrav.Checked = True Then Tacenno_1 = 6

                If .Contr_GeomParam.Radio_ViravNameLevo.Checked = True Then Tacenno_2 = 4
                If .Contr_GeomParam.Radio_ViravNameCentr.Checked = True Then Tacenno_2 = 5
                If .Contr_GeomParam.Radio_ViravNamePrav.Checked = True Then Tacenno_2 = 6

                If .Contr_GeomParam.Radio_ViravPrimLevo.Checked = True Then Tacenno_3 = 4
                If .Contr_GeomParam.Radio_ViravPrimCentr.Checked = True Then Tacenno_3 = 5
                If .Contr_GeomParam.Radio_ViravPrimPrav.Checked = True Then Tacenno_3 = 6
            End If

            Dim NazvanieStiliTaid = .Combo_TableStyleName.Text
            Dim IsZamenit = .Check_TableStyleZamenit.Checked
            ' An existing style is reused and rebuilt only when replacement is checked. A new
            ' style is always built. Either way it is then made active before the table is added.
            Dim IsEst As Boolean = TableStyleEstByName(NazvanieStiliTaid)

            Dim TableStyle As Object

            If IsEst = True Then
                TableStyle = TableStyleGetByNameAdd(NazvanieStiliTaid)
                If IsZamenit = True Then CreateTableStyle(FormVedomost, TableStyle)
            Else
                TableStyle = TableStyleAdd(NazvanieStiliTaid)
                CreateTableStyle(FormVedomost, TableStyle)
            End If

            TableStyleSetActiveByName(NazvanieStiliTaid)

            ' The table has three columns, matching ledger columns 0 to 2, and is sized for the
            ' ledger rows plus one, at the data row height.
            Dim tb As Object = TableAdd(TmpPoint1, StolbiResize, 3, VisotaStroka, 10)

            ' CAD-specific setup that is undone in the matching Select after filling. Types 1 and
            ' 4 suspend table regeneration. Type 2 names the style on the table and maximizes the
            ' window.
            Select Case AppMarkaCAD

                Case 1
                    tb.RegenerateTableSuppressed = True

                Case 2
                    tb.StyleName = NazvanieStiliTaid
                    WindowState(CADEnum.acMax)

                Case 4
                    tb.RegenerateTableSuppressed = True

                Case 5, 6, 7

            End Select

            Dim StolbecList As Double = CDbl_Text(.Contr_GeomParam.Text_ShirinaStolbecList.Text)
            Dim StolbecNazvanie As Double = CDbl_Text(.Contr_GeomParam.Text_ShirinaStolbecName.Text)
            Dim StolbecPrimechanie As Double = CDbl_Text(.Contr_GeomParam.Text_ShirinaStolbecPrim.Text)
            tb.SetColumnWidth(0, StolbecList)
            tb.SetColumnWidth(1, StolbecNazvanie)
            tb.SetColumnWidth(2, StolbecPrimechanie)

            ' FontIter1 is the CAD row being written. Row 0 holds the title and row 1 holds the
            ' header texts from the grid's column headers.
            Dim FontIter1 As Integer = 0
            Dim FontText As String = .Text_Nazvanie.Text
            tb.SetText(FontIter1, 0, FontText)
            tb.SetRowHeight(FontIter1, VisotaNominal)
            FontIter1 = FontIter1 + 1

            Dim Stroka1 As String = .Tablica.Columns(VedomostColumnList).HeaderText
            Dim Stroka2 As String = .Tablica.Columns(VedomostColumnName).HeaderText
            Dim Stroka3 As String = .Tablica.Columns(VedomostColumnPrimechanie).HeaderText

            tb.SetText(FontIter1, 0, Stroka1)
            tb.SetText(FontIter1, 1, Stroka2)
            tb.SetText(FontIter1, 2, Stroka3)

            tb.SetRowHeight(FontIter1, VisotaZagolovok)
            FontIter1 = FontIter1 + 1
            ' Extra rows are inserted so that every ledger row has room. Surplus empty rows are
            ' deleted after filling. For example, with 10 ledger rows, 11 initial rows plus 22
            ' inserted gives 33 rows, data fills rows 2 to 11, and rows 12 to 32 are removed
            ' later.
            tb.InsertRows(FontIter1 + 1, VisotaStroka, StolbiResize * 2)

            PoiskZagruzkaModule.ZagruzkaMaximum = .Tablica.Rows.Count
            For n_strok As Integer = 0 To .Tablica.Rows.Count - 1
                PoiskZagruzkaModule.ZagruzkaItemProgressBar = PoiskZagruzkaModule.ZagruzkaItemProgressBar + 1

                ' Only non-empty cells are written. Row height and the per-column alignment are
                ' still applied to every data row.
                For n_Stolbec = 0 To 2
                    Dim FontText1 = CStr_IsNothingNullEmptyToStr(.Tablica(n_Stolbec, n_strok).Value)
                    If FontText1 <> "" Then
                        tb.SetText(FontIter1, n_Stolbec, FontText1)
                    End If
                Next

                tb.SetRowHeight(FontIter1, VisotaStroka)
                tb.SetCellAlignment(FontIter1, 0, Tacenno_1)
                tb.SetCellAlignment(FontIter1, 1, Tacenno_2)
                tb.SetCellAlignment(FontIter1, 2, Tacenno_3)
                FontIter1 = FontIter1 + 1
            Next

            ' When style text heights are overridden, the codes 2, 4 and 1 receive the title,
            ' header and data heights, in the order the variables pair them.
            If .Check_VisotaTextNoStyle.Checked Then
                Dim NZ_Val_Text_NazvanieVisotaText As Double = CDbl_Text(.Contr_VedomostName.Text_NazvanieVisotaText.Text)
                Dim NZ_Val_Text_ZagolovokVisotaText As Double = CDbl_Text(.Contr_VedomostZagolovok.Text_ZagolovokVisotaText.Text)
                Dim NZ_Val_Text_StrokiVisotaText As Double = CDbl_Text(.Contr_VedomostStroki.Text_StrokiVisotaText.Text)
                tb.SetTextHeight(2, NZ_Val_Text_NazvanieVisotaText)
                tb.SetTextHeight(4, NZ_Val_Text_ZagolovokVisotaText)
                tb.SetTextHeight(1, NZ_Val_Text_StrokiVisotaText)
            End If

            ' Despite the names, TempStolbi is the last row index and TempStroki is the last
            ' column index. The loop walks rows from the bottom up and checks each row's columns
            ' from right to left.
            Dim TempStolbi As Integer = tb.Rows - 1
            Dim TempStroki As Integer = tb.Columns - 1

            For n_Stolbi = 0 To TempStolbi
                Dim n_T1 = ""
                For n_Stroki = 0 To TempStroki
                    n_T1 = tb.GetText(TempStolbi - n_Stolbi, TempStroki - n_Stroki)
                    If n_T1 <> "" Then Exit For
                Next
                If (n_T1 <> "") Then Exit For
                ' The walk stops at the first row that holds any text. Empty rows below it are
                ' deleted one at a time. Row 0, reached when the whole table is empty, is never
                ' deleted.
                If (TempStolbi <> n_Stolbi) Then
                    tb.DeleteRows(TempStolbi - n_Stolbi, 1)
                End If
            Next

            ' Scaling is centred on the picked insertion point, so the table's anchor stays where
            ' the user clicked.
            Dim NZ_Val_Mashtab = CDbl_Text(.Text_Mashtab.Text)
            tb.ScaleEntity(TmpPoint1, NZ_Val_Mashtab)

            ' Table breaks are optional. The left, centre and right radios set flow direction
            ' codes 4, 2 and 1.
            If .Contr_GeomParam.Check_Razriv.Checked = True Then
                tb.BreaksEnabled = True
                tb.BreakSpacing = CDbl_Text(.Contr_GeomParam.Text_RazrivInterval.Text)
                tb.TableBreakHeight = CDbl_Text(.Contr_GeomParam.Text_RazrivVisota.Text)
                If .Contr_GeomParam.Check_PovtorVerh.Checked = True Then tb.RepeatTopLabels = True
                If .Contr_GeomParam.Radio_RazrivVlevo.Checked = True Then tb.TableBreakFlowDirection = 4
                If .Contr_GeomParam.Radio_RazrivCentr.Checked = True Then tb.TableBreakFlowDirection = 2
                If .Contr_GeomParam.Radio_RazrivVpravo.Checked = True Then tb.TableBreakFlowDirection = 1
            End If

            ' Undoes the setup above. Types 1 and 4 turn regeneration back on, type 2 restores the
            ' window state, and type 3 regenerates the active viewport.
            Select Case AppMarkaCAD

                Case 1
                    tb.RegenerateTableSuppressed = False

                Case 2
                    WindowState(CADEnum.acComp)

                Case 3
                    RegenActiveViewport(False)

                Case 4
                    tb.RegenerateTableSuppressed = False

                Case 5, 6, 7, 8

            End Select

            ' The attribute step runs after the table is finished and reads handles from the same
            ' Tablica rows.
            If .Contr_VedomostAddText.Check_VstavitText.Checked Then
                SubIzmenitAtributi(FormVedomost)
            End If

            ' The progress form is hidden. Because of On Error Resume Next, a failure earlier in
            ' this routine does not skip this line.
            PoiskZagruzkaModule.ZagruzkaFormShow = False

        End With


    End Sub

    ''' <summary>
    ''' Fills a table style from the form. The three text styles (title, header, rows) are created
    ''' when missing, and overwritten when present if the same replace checkbox is checked. The
    ''' routine then sets margins, centred alignment, and grid line visibility and weights.
    ''' </summary>
    Private Sub CreateTableStyle(ByRef FormVedomost As FormTempVedomost, ByVal ObjTableStyle As Object)
        On Error Resume Next
        With FormVedomost

            Dim TextStyleNazvanie As String = .Contr_VedomostName.Combo_NazvanieTextStyle.Text
            Dim TextStyleZagolovok As String = .Contr_VedomostZagolovok.Combo_ZagolovokTextStyle.Text
            Dim TextStyleStroki As String = .Contr_VedomostStroki.Combo_StrokiTextStyle.Text

            Dim TextFontNazvanie As String = .Contr_VedomostName.Combo_NazvanieTextFont.Text
            Dim TextFontZagolovok As String = .Contr_VedomostZagolovok.Combo_ZagolovokTextFont.Text
            Dim TextFontStroki As String = .Contr_VedomostStroki.Combo_StrokiTextFont.Text

            ' Oblique angles are entered in degrees and converted to radians. For example, 15
            ' becomes about 0.2618.
            Dim UgolNakloneniaNazvanie As Double = CDbl_Text(.Contr_VedomostName.Text_NazvanieUgolNaklon.Text) * Math.PI / 180
            Dim UgolNakloneniaZagolovok As Double = CDbl_Text(.Contr_VedomostZagolovok.Text_ZagolovokUgolNaklon.Text) * Math.PI / 180
            Dim UgolNakloneniaStroki As Double = CDbl_Text(.Contr_VedomostStroki.Text_StrokiUgolNaklon.Text) * Math.PI / 180

            ' The compression values are passed to TextStylesAdd unchanged, in the argument slot
            ' after the text height.
            Dim UgolSzatiaNazvanie As Double = CDbl_Text(.Contr_VedomostName.Text_NazvanieStepenSzatia.Text)
            Dim UgolSzatiaZagolovok As Double = CDbl_Text(.Contr_VedomostZagolovok.Text_ZagolovokStepenSzatia.Text)
            Dim UgolSzatiaStroki As Double = CDbl_Text(.Contr_VedomostStroki.Text_StrokiStepenSzatia.Text)

            Dim IsKursivNazvanie As Boolean = .Contr_VedomostName.Check_NazvanieTextKursiv.Checked
            Dim IsKursivZagolovok As Boolean = .Contr_VedomostZagolovok.Check_ZagolovokTextKursiv.Checked
            Dim IsKursivStroki As Boolean = .Contr_VedomostStroki.Check_StrokiTextKursiv.Checked

            Dim IsJirniNazvanie As Boolean = .Contr_VedomostName.Check_NazvanieTextJirni.Checked
            Dim IsJirniZagolovok As Boolean = .Contr_VedomostZagolovok.Check_ZagolovokTextJirni.Checked
            Dim IsJirniStroki As Boolean = .Contr_VedomostStroki.Check_StrokiTextJirni.Checked

            Dim TextHeightNazvanie As Double = CDbl_Text(.Contr_VedomostName.Text_NazvanieVisotaText.Text)
            Dim TextHeightZagolovok As Double = CDbl_Text(.Contr_VedomostZagolovok.Text_ZagolovokVisotaText.Text)
            Dim TextHeightStroki As Double = CDbl_Text(.Contr_VedomostStroki.Text_StrokiVisotaText.Text)

            ' An existing text style is left untouched unless replacement is checked. In that case
            ' TextStylesAdd is called again with the form's values.
            If TextStylesEstByName(TextStyleNazvanie) = False Then
                TextStylesAdd(TextStyleNazvanie, TextFontNazvanie, IsJirniNazvanie, IsKursivNazvanie, TextHeightNazvanie, UgolSzatiaNazvanie, UgolNakloneniaNazvanie)
            Else
                Dim IsZamen As Boolean = .Check_TableStyleZamenit.Checked
                If IsZamen Then TextStylesAdd(TextStyleNazvanie, TextFontNazvanie, IsJirniNazvanie, IsKursivNazvanie, TextHeightNazvanie, UgolSzatiaNazvanie, UgolNakloneniaNazvanie)
            End If

            If TextStylesEstByName(TextStyleZagolovok) = False Then
                TextStylesAdd(TextStyleZagolovok, TextFontZagolovok, IsJirniZagolovok, IsKursivZagolovok, TextHeightZagolovok, UgolSzatiaZagolovok, UgolNakloneniaZagolovok)
            Else
                Dim IsZamen As Boolean = .Check_TableStyleZamenit.Checked
                If IsZamen Then TextStylesAdd(TextStyleZagolovok, TextFontZagolovok, IsJirniZagolovok, IsKursivZagolovok, TextHeightZagolovok, UgolSzatiaZagolovok, UgolNakloneniaZagolovok)
            End If

            If TextStylesEstByName(TextStyleStroki) = False Then
                TextStylesAdd(TextStyleStroki, TextFontStroki, IsJirniStroki, IsKursivStroki, TextHeightStroki, UgolSzatiaStroki, UgolNakloneniaStroki)
            Else
                Dim IsZamen As Boolean = .Check_TableStyleZamenit.Checked
                If IsZamen Then TextStylesAdd(TextStyleStroki, TextFontStroki, IsJirniStroki, IsKursivStroki, TextHeightStroki, UgolSzatiaStroki, UgolNakloneniaStroki)
            End If


            ' Border weights come from the combo text through ConvertTolchinaLinii. The outer
            ' weight is used for every border line set below, except the inner horizontal lines of
            ' the data rows.
            Dim NZ_Val_TextOtstupHorizont As Double = CDbl_Text(.Contr_GeomParam.Text_OtstupGorizont.Text)
            Dim NZ_Val_TextOtstupVertikal As Double = CDbl_Text(.Contr_GeomParam.Text_OtstupVertical.Text)
            Dim NZ_Val_LineWeightPrimGranici As Double = ConvertTolchinaLinii(.Contr_GeomParam.Combo_GraniciVneshnie.Text)
            Dim NZ_Val_LineWeightInsideGranici As Double = ConvertTolchinaLinii(.Contr_GeomParam.Combo_GraniciVnutr.Text)

            ObjTableStyle.SetTextStyle(TableStyleTyp.Nazvanie, TextStyleNazvanie)
            ObjTableStyle.SetTextStyle(TableStyleTyp.Zagolovok, TextStyleZagolovok)
            ObjTableStyle.SetTextStyle(TableStyleTyp.Stroki, TextStyleStroki)
            ' All three parts are centred in the style. Per-column alignment chosen on the form is
            ' applied later to each data cell during export.
            ObjTableStyle.SetAlignment(TableStyleTyp.Nazvanie, TableStyleAlig.Centr)
            ObjTableStyle.SetAlignment(TableStyleTyp.Zagolovok, TableStyleAlig.Centr)
            ObjTableStyle.SetAlignment(TableStyleTyp.Stroki, TableStyleAlig.Centr)
            ObjTableStyle.HorzCellMargin = NZ_Val_TextOtstupHorizont
            ObjTableStyle.VertCellMargin = NZ_Val_TextOtstupVertikal

            ' The title part's top, left and right grid lines are hidden.
            ObjTableStyle.SetGridVisibility(AcGridLineType.acHorzTop, TableStyleTyp.Nazvanie, False)
            ObjTableStyle.SetGridVisibility(AcGridLineType.acVertLeft, TableStyleTyp.Nazvanie, False)
            ObjTableStyle.SetGridVisibility(AcGridLineType.acVertRight, TableStyleTyp.Nazvanie, False)
            ' Data rows get the inner weight only on inside horizontal lines. The raw value 4 and
            ' the vertical lines get the outer weight, and all header lines use the outer weight.
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acHorzInside, TableStyleTyp.Stroki, NZ_Val_LineWeightInsideGranici)
            ObjTableStyle.SetGridLineWeight(4, TableStyleTyp.Stroki, NZ_Val_LineWeightPrimGranici)

            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertLeft, TableStyleTyp.Stroki, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertInside, TableStyleTyp.Stroki, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertRight, TableStyleTyp.Stroki, NZ_Val_LineWeightPrimGranici)

            ObjTableStyle.SetGridLineWeight(AcGridLineType.acHorzTop, TableStyleTyp.Zagolovok, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acHorzBottom, TableStyleTyp.Zagolovok, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertLeft, TableStyleTyp.Zagolovok, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertInside, TableStyleTyp.Zagolovok, NZ_Val_LineWeightPrimGranici)
            ObjTableStyle.SetGridLineWeight(AcGridLineType.acVertRight, TableStyleTyp.Zagolovok, NZ_Val_LineWeightPrimGranici)

        End With
    End Sub

    ''' <summary>
    ''' Writes text into one named, visible attribute of each block reference listed in a row's
    ''' handle cell. The text can have the row's sheet number appended, so a folded row such as
    ''' "3-5" marks every sheet in its range.
    ''' </summary>
    Private Sub SubIzmenitAtributi(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        Dim NewArray(0, 0) As Object
        With FormVedomost

            For N_Str = 0 To .Tablica.Rows.Count - 1
                ' Rows with an empty handle cell are skipped.
                If .Tablica(VedomostColumnObjectHWND, N_Str).Value <> "" Then

                    ' The ":" separator matches the one used when handles are joined during
                    ' folding, so each handle of a folded row is processed.
                    For Each ParamHWND As String In CType(.Tablica(VedomostColumnObjectHWND, N_Str).Value.Split(New String() {":"}, StringSplitOptions.None), String())

                        Dim TempNameObj As Object = GetObjectHWNDToObject(ParamHWND)
                        Dim TempType As String = TempNameObj.ObjectName
                        ' Only block references with attributes are changed. Other object types
                        ' are passed over.
                        If TempType = "AcDbBlockReference" Then


                            If TempNameObj.HasAttributes = True Then
                                Dim NStr As String = FormVedomost.Contr_VedomostAddText.Text_ImiaAtribut.Text
                                Dim NZVStr As String = FormVedomost.Contr_VedomostAddText.Text_VstavitStroka.Text
                                ' With the number option, the sheet number is appended after the
                                ' entered text. For example, text "Sheet " and number "3-5" give
                                ' "Sheet 3-5".
                                If FormVedomost.Contr_VedomostAddText.Check_DobavitNomerLista.Checked = True Then
                                    NZVStr = NZVStr & FormVedomost.Tablica(VedomostColumnList, N_Str).Value
                                End If
                                Dim AttArr As Object = TempNameObj.GetAttributes

                                ' Normal attributes are matched by tag against the entered name.
                                ' Hidden attributes are ignored.
                                If (AttArr.Length - 1 > -1) Then

                                    Dim AttributeValues(AttArr.Length - 1, 2) As Object

                                    For i As Integer = 0 To AttArr.Length - 1 Step 1
                                        If AttArr(i).Visible Then
                                            Dim TempStr As String = AttArr(i).TagString
                                            If NStr = TempStr Then
                                                ' Clearing runs first. If the range-only option then
                                                ' blocks writing, the attribute is left empty.
                                                If FormVedomost.Contr_VedomostAddText.Check_OchistitAtribut.Checked Then
                                                    AttArr(i).TextString() = ""
                                                End If
                                                ' With the range-only option, text is written only
                                                ' when column 0 holds a "-", which is true of rows
                                                ' that took continuation sheets during folding.
                                                If FormVedomost.Contr_VedomostAddText.Check_DobavitTolkoEstSledusii.Checked Then
                                                    If FormVedomost.Tablica(0, N_Str).Value.Contains("-") = True Then
                                                        AttArr(i).TextString() = NZVStr
                                                    End If
                                                Else
                                                    AttArr(i).TextString() = NZVStr
                                                End If
                                            End If
                                        End If
                                    Next

                                End If

                                ' Constant attributes with the same tag are always given the text.
                                ' The clear and range-only options are not checked for them.
                                AttArr = TempNameObj.GetConstantAttributes

                                If (AttArr.Length - 1 > -1) Then

                                    Dim AttributeValues(AttArr.Length - 1, 2) As Object

                                    For i As Integer = 0 To AttArr.Length - 1 Step 1
                                        If AttArr(i).Visible Then
                                            Dim TempStr As String = AttArr(i).TagString
                                            If NStr = TempStr Then
                                                AttArr(i).TextString() = NZVStr
                                            End If
                                        End If
                                    Next

                                End If

                            End If

                        End If

                    Next

                End If

            Next

        End With

    End Sub

End Module
