' Writes the total sheet count into the NCVsegoPoPoriadku column of the numbering grid.
' StartNumerationVsego cuts the rows into ranges: by line when Check_SplitByLine is set, and into
' runs of equal NCGruppa when group splitting or a per-F3 radio is chosen. It passes each range
' and its count to VsegoTolkoNaPervi or VsegoNaVseh, depending on the radio button. Both writers
' reload the shared ActivCount from the count they receive and format each non-empty total with
' the chosen format, prefix and suffix. Finally each row's StolbecVsegoListov value is copied into
' NCOldNomerVsegoList.
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.ConvertString

Module ZNumerationVsegoModul
    ''' <summary>
    ''' Running total shared by both writers. Each call overwrites it with its LineCount argument,
    ''' so no value carries over from one range to the next.
    ''' </summary>
    Dim ActivCount As Integer
    ''' <summary>
    ''' Set by VsegoTolkoNaPervi after it writes the first printed row, so the rest of that range is
    ''' skipped. It is reset to False at the start of every call.
    ''' </summary>
    Dim PropustitOstalnoe As Boolean

    Public Sub StartNumerationVsego(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next

        Dim form = FormNumeration
        Dim StartRowLine, EndRowLine As Integer
        StartRowLine = 0
        ' Without line splitting, the range is the whole table. With an empty table EndRowLine is
        ' -1 and the row loop never runs.
        EndRowLine = form.Tablica.Rows.Count - 1
        Dim activpoisk As Boolean = True
        Dim ostait, lastgruppa, ostaitglo As Integer
        ostait = 0
        ostaitglo = form.Tablica.Rows.Count - 1
        ' ostait, ostaitglo and lastgruppa keep the current group range across iterations of both
        ' loops, so one group's bounds stay in force until a different group number or a range
        ' start is reached.
        lastgruppa = 0

        For row As Integer = 0 To form.Tablica.Rows.Count - 1
            ' Empty or missing cells read as 0. When no group split applies, NCLineCount of this
            ' row becomes the count passed to the writers.
            Dim StolbecLine As Integer = CStr_IsNothingNullEmptyTo0(form.Tablica.Item(NCLine, row).Value)
            Dim StolbecNewLine As Integer = CStr_IsNothingNullEmptyTo0(form.Tablica.Item(NCLineNew, row).Value)
            Dim StolbecLineCount As Integer = CStr_IsNothingNullEmptyTo0(form.Tablica.Item(NCLineCount, row).Value)

            Dim StartRowLineBreak As Integer = 0
            Dim EndRowLineBreak As Integer = form.Tablica.Rows.Count - 1

            If form.Check_SplitByLine.Checked = True Then
                ' A line starts on a row flagged NCLineNew = 1, or on the first row seen while
                ' activpoisk is True. Its end is the start plus NCLineCount minus one, clamped to
                ' the last row. For example, a start of 4 with a count of 3 gives rows 4 to 6, and
                ' with only 6 rows the end clamps to 5.
                If StolbecNewLine = 1 Or activpoisk = True Then
                    StartRowLine = row
                    EndRowLine = StartRowLine + StolbecLineCount - 1
                    activpoisk = False
                    If EndRowLine >= form.Tablica.Rows.Count Then
                        EndRowLine = form.Tablica.Rows.Count - 1
                    End If
                End If
                StartRowLineBreak = StartRowLine
                EndRowLineBreak = EndRowLine
            Else
                StartRowLineBreak = 0
                EndRowLineBreak = form.Tablica.Rows.Count - 1
            End If

            ' A row past the current line's end that is not flagged as a new line falls outside
            ' the range and is not processed.
            If row >= StartRowLineBreak And row <= EndRowLineBreak Then
                Dim StartRowVsego = StartRowLineBreak
                Dim EndRowVsego = EndRowLineBreak
                For direction As Integer = StartRowLineBreak To EndRowLineBreak
                    Dim Stolbec_NC_NCGruppa As Integer = CStr_IsNothingNullEmptyTo0(form.Tablica.Item(NCGruppa, direction).Value)
                    If form.Check_SplitByGruppa.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaKajdiPervi.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaVsehKajdiPervi.Checked = True Then
                        Dim StartRowLineGruppa As Integer = 1

                        ' The run is counted up to the first differing value or the end of the
                        ' current line.
                        For i = direction + 1 To EndRowLineBreak
                            Dim rowgruppa As Integer = CStr_IsNothingNullEmptyTo0(form.Tablica.Item(NCGruppa, i).Value)
                            If rowgruppa = Stolbec_NC_NCGruppa Then
                                StartRowLineGruppa = StartRowLineGruppa + 1
                            Else
                                Exit For
                            End If
                        Next

                        ' The range is recomputed when the group number differs from the
                        ' previous one, or when a line starts.
                        If lastgruppa <> Stolbec_NC_NCGruppa OrElse direction = StartRowLineBreak Then
                            ostait = direction
                            ' Example: groups 1,1,2,2,2 in rows 0 to 4 give range 0–1 with count
                            ' 2. After the jump at the end of the loop they give range 2–4 with
                            ' count 3.
                            ostaitglo = ostait + StartRowLineGruppa - 1
                            If ostaitglo >= form.Tablica.Rows.Count Then
                                ostaitglo = form.Tablica.Rows.Count - 1
                            End If
                        End If
                        StartRowVsego = ostait
                        EndRowVsego = ostaitglo
                        lastgruppa = Stolbec_NC_NCGruppa
                        ' In group mode the count passed on is the length of the run, replacing
                        ' the row's NCLineCount.
                        StolbecLineCount = StartRowLineGruppa
                    Else
                        ' Without group splitting, the range stays the whole line or the whole
                        ' table, and the count stays this row's NCLineCount.
                        StartRowVsego = StartRowVsego
                        EndRowVsego = EndRowVsego
                    End If

                    ' The only-first and each-first modes write the total on the first printed row
                    ' of the range. The all and all-per-F3 modes write it on every row.
                    If form.Control_VsegoNumeration.Radio_VsegoTolkoNaPervi.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaKajdiPervi.Checked = True Then
                        VsegoTolkoNaPervi(FormNumeration, StartRowVsego, EndRowVsego, StolbecLineCount)
                    End If

                    If form.Control_VsegoNumeration.Radio_VsegoNaVseh.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaVsehKajdiPervi.Checked = True Then
                        VsegoNaVseh(FormNumeration, StartRowVsego, EndRowVsego, StolbecLineCount)
                    End If

                    If form.Check_SplitByGruppa.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaKajdiPervi.Checked = True Or form.Control_VsegoNumeration.Radio_VsegoNaVsehKajdiPervi.Checked = True Then
                        ' Setting the loop variable to the end of the range makes Next continue
                        ' with the row after the group. Without group splitting one call covers
                        ' the whole range, so the loop exits.
                        direction = EndRowVsego
                    Else
                        Exit For
                    End If
                Next

                If form.Check_SplitByLine.Checked = True Then
                    ' The same jump applies to lines: the outer loop resumes with the row after
                    ' the line just processed.
                    row = EndRowLineBreak
                End If

            End If
        Next


        form.Tablica.SuspendLayout()
        For rowIndex As Integer = 0 To form.Tablica.Rows.Count - 1
            ' Empty or missing values are copied as empty strings.
            Dim NomerVsegoListov As String = CStr_IsNothingNullEmptyToStr(form.Tablica.Item(StolbecVsegoListov, rowIndex).Value)
            form.Tablica.Item(NCOldNomerVsegoList, rowIndex).Value = NomerVsegoListov
        Next
        form.Tablica.ResumeLayout()


        form = Nothing


    End Sub

    ''' <summary>
    ''' Writes the total on the first printed row of StartRowLine..EndRowLine. Each type-0 row
    ''' before it subtracts one and gets an empty cell. The first type-1 row gets what remains.
    ''' Later rows are skipped and keep their previous NCVsegoPoPoriadku value. Example: count 5 and
    ''' types 0,0,1,2,2 leave rows 0 and 1 blank, put "3" on row 2 and leave rows 3 and 4 untouched.
    ''' </summary>
    Public Sub VsegoTolkoNaPervi(ByRef FormNumeration As FormTempNumeration, StartRowLine As Integer, EndRowLine As Integer, LineCount As Integer)
        On Error Resume Next

        Dim NewNomer As String = ""
        PropustitOstalnoe = False
        ActivCount = LineCount

        Dim Form = FormNumeration
        Form.Tablica.SuspendLayout()

        For rowIndex As Integer = StartRowLine To EndRowLine


            Dim NCTypFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypFormat, rowIndex).Value)
            Dim NCTypOldFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypOldFormat, rowIndex).Value)
            Dim NCTypNextFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypNextFormat, rowIndex).Value)
            Dim NCCountVtorihListov_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCCountVtorihListov, rowIndex).Value)
            Dim NCEstVtoriiListi_Cel As Boolean = IIf(CStr_IsNothingNullEmptyToStr(Form.Tablica.Item(NCEstVtoriiListi, rowIndex).Value) = "True", True, False)

            Dim PoPoriadkuRadioStolbec As Boolean = Form.Control_ListNumeration.Radio_ListPoPoriadku.Checked
            Dim ListPropuskTitulStolbec As Boolean = Form.Control_ListNumeration.Check_ListPropuskTitul.Checked
            Dim ListPropuskTitulUchetNomerStolbec As Boolean = Form.Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Checked
            Dim ListZanovoPosleTitulStolbec As Boolean = Form.Control_ListNumeration.Check_ListZanovoPosleTitul.Checked
            Dim ListZanovoF6Stolbec As Boolean = Form.Control_ListNumeration.Check_ListZanovoF6.Checked
            Dim ListLinia1KolStolbec As Boolean = Form.Control_ListNumeration.Check_ListLinia1Kol.Checked

            NewNomer = ""

            ' The skip also bypasses the write at the end of the loop, so these cells are not
            ' cleared. Type-0 rows after the first printed row no longer reduce the count.
            If PropustitOstalnoe = True Then Continue For

            If NCTypFormat_Cel = 0 Then 'Не печатаем - уменьшаем нумерацию

                ActivCount = ActivCount - 1

            ElseIf NCTypFormat_Cel = 1 Then 'Печатаем - первый

                ' The Integer is converted implicitly to a String, so 3 becomes "3".
                NewNomer = ActivCount

                PropustitOstalnoe = True

            ElseIf NCTypFormat_Cel = 2 Then 'Печатаем - продолжение

            End If

            ' A type-2 row before any type-1 row, or any other type value, leaves NewNomer empty.
            ' That cell is cleared and gets no prefix or suffix.
            If NewNomer <> "" Then
                ' The format is applied first, then the prefix is prepended and the suffix
                ' appended. For example, prefix "(" and suffix ")" wrap the formatted number.
                NewNomer = ConvertStrToNomerFormatNol(NewNomer, Form.Control_VsegoNumeration.Combo_VsegoFormat000.Text)
            End If
            If Form.Control_VsegoNumeration.Check_VsegoPrefiks.Checked = True Then
                If NewNomer <> "" Then NewNomer = Form.Control_VsegoNumeration.Text_VsegoPrefiks.Text & NewNomer
            End If
            If Form.Control_VsegoNumeration.Check_VsegoSuffiks.Checked = True Then
                If NewNomer <> "" Then NewNomer = NewNomer & Form.Control_VsegoNumeration.Text_VsegoSuffiks.Text
            End If

            Form.Tablica.Item(NCVsegoPoPoriadku, rowIndex).Value = NewNomer

        Next

        Form.Tablica.ResumeLayout()

        Form = Nothing
    End Sub

    ''' <summary>
    ''' Writes a total on every row of the range. When Check_VsegoNaVsehPropuskTitul is set, a first
    ''' pass subtracts one for each type-0 row anywhere in the range and those rows are blanked.
    ''' Otherwise each row of type 0, 1 or 2 gets LineCount unchanged. Example: count 5 with types
    ''' 0,1,2,2,2 gives row 0 blank and rows 1 to 4 "4" when skipping, and "5" on all five rows
    ''' otherwise.
    ''' </summary>
    Public Sub VsegoNaVseh(ByRef FormNumeration As FormTempNumeration, StartRowLine As Integer, EndRowLine As Integer, LineCount As Integer)
        On Error Resume Next

        Dim NewNomer As String = ""
        ActivCount = LineCount
        Dim Form = FormNumeration
        Form.Tablica.SuspendLayout()

        Dim ActivCheckPropuskTitul As Boolean = Form.Control_VsegoNumeration.Check_VsegoNaVsehPropuskTitul.Checked

        ' The subtraction runs as a separate pass first so that rows before a type-0 row already
        ' show the reduced total.
        If ActivCheckPropuskTitul = True Then

            For rowIndex As Integer = StartRowLine To EndRowLine

                Dim NCTypFormat_CelPropusk As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypFormat, rowIndex).Value)

                If NCTypFormat_CelPropusk = 0 Then 'Не печатаем - уменьшаем нумерацию

                    ActivCount = ActivCount - 1

                End If


            Next

        End If
        For rowIndex As Integer = StartRowLine To EndRowLine

            Dim NCTypFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypFormat, rowIndex).Value)
            Dim NCTypOldFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypOldFormat, rowIndex).Value)
            Dim NCTypNextFormat_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCTypNextFormat, rowIndex).Value)
            Dim NCCountVtorihListov_Cel As Integer = CStr_IsNothingNullEmptyTo0(Form.Tablica.Item(NCCountVtorihListov, rowIndex).Value)
            Dim NCEstVtoriiListi_Cel As Boolean = IIf(CStr_IsNothingNullEmptyToStr(Form.Tablica.Item(NCEstVtoriiListi, rowIndex).Value) = "True", True, False)

            NewNomer = ""

            If NCTypFormat_Cel = 0 Then 'Не печатаем - уменьшаем нумерацию

                If ActivCheckPropuskTitul = True Then
                    NewNomer = ""
                Else
                    NewNomer = ActivCount
                End If

            ElseIf NCTypFormat_Cel = 1 Then 'Печатаем - первый

                NewNomer = ActivCount

            ElseIf NCTypFormat_Cel = 2 Then 'Печатаем - продолжение

                NewNomer = ActivCount
            End If

            ' A row whose type is not 0, 1 or 2 keeps an empty NewNomer and is cleared.
            If NewNomer <> "" Then
                NewNomer = ConvertStrToNomerFormatNol(NewNomer, Form.Control_VsegoNumeration.Combo_VsegoFormat000.Text)
            End If

            If Form.Control_VsegoNumeration.Check_VsegoPrefiks.Checked = True Then
                If NewNomer <> "" Then NewNomer = Form.Control_VsegoNumeration.Text_VsegoPrefiks.Text & NewNomer
            End If
            If Form.Control_VsegoNumeration.Check_VsegoSuffiks.Checked = True Then
                If NewNomer <> "" Then NewNomer = NewNomer & Form.Control_VsegoNumeration.Text_VsegoSuffiks.Text
            End If

            ' Every row in the range is overwritten, unlike in VsegoTolkoNaPervi, where the
            ' skipped rows keep their old text.
            Form.Tablica.Item(NCVsegoPoPoriadku, rowIndex).Value = NewNomer

        Next

        Form.Tablica.ResumeLayout()

        Form = Nothing
    End Sub


End Module
