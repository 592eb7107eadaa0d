''' <summary>
''' Assigns sheet numbers to the rows of the FormTempNumeration grid Tablica and writes an
''' explanatory caption for each row. StartNumerationList cuts the rows into ranges: by line when
''' Check_SplitByLine is checked, and further into runs of equal group number when
''' Check_SplitByGruppa is checked. It hands each range to ListPoPoriadku, ListStochkoi or
''' ListPoNameLeyout, whichever matches the checked radio button, and all three write into the
''' NCListPoPoriadku column. The first two share the module counters ActivNomer and
''' ActivListTochkaMal and reset them at the first row of each range. SetListHelpText then fills
''' NCHelpList, and ListNomDrobVsego, a separate entry point, can append a total to each number once
''' numbering has run.
''' </summary>
Module ZNumerationListModul
    ''' <summary>
    ''' Running main sheet number shared by ListPoPoriadku and ListStochkoi; each resets it to the
    ''' start value at the first row of the range it is given, so it carries meaning only inside one
    ''' range.
    ''' </summary>
    Dim ActivNomer As Integer
    ''' <summary>
    ''' Part after the dot in ListStochkoi numbers; it restarts at 1 at each range start and each
    ''' time ActivNomer moves on.
    ''' </summary>
    Dim ActivListTochkaMal As Integer

    Dim ActivListPerviNomer As Integer

    ''' <summary>
    ''' Works out a row range for each line and, optionally, for each group inside it, then calls
    ''' the chosen numbering procedure on that range. Under the line split the outer counter i is
    ''' pushed to the end of each handled range. With On Error Resume Next a failing statement is
    ''' skipped and the loop carries on.
    ''' </summary>
    Sub StartNumerationList(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next

        With FormNumeration


            ' Bounds of the current line range, kept outside the loop so rows that do not open a
            ' new line reuse them; EstGruppa starts True so the first row opens a range even if
            ' its NomerLineNew is not 1.
            Dim ObshiiTMA As Integer = 0
            Dim ObshiiEta As Integer = .Tablica.Rows.Count - 1
            Dim EstGruppa As Boolean = True

            ' Bounds of the current group range, kept across iterations in the same way;
            ' NomerGruppi holds the group number last seen.
            Dim ObshiiTMAGruppa As Integer = 0
            Dim ObshiiEtaGruppa As Integer = .Tablica.Rows.Count - 1

            Dim NomerGruppi As Integer = Integer.MinValue

            For i As Integer = 0 To .Tablica.Rows.Count - 1

                ' A row with NomerLineNew = 1 opens a new line range, and that range is CountLine
                ' rows long.
                Dim NomerLine As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCLine, i).Value)
                Dim NomerLineNew As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCLineNew, i).Value)
                Dim CountLine As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCLineCount, i).Value)


                Dim TekTMA As Integer = 0
                Dim TekEta As Integer = .Tablica.Rows.Count - 1

                If .Check_SplitByLine.Checked = True Then
                    If NomerLineNew = 1 OrElse EstGruppa = True Then
                        ObshiiTMA = i
                        ' Example: i = 4 and CountLine = 3 give rows 4 to 6; with only 5 rows the
                        ' end is clamped to 4.
                        ObshiiEta = ObshiiTMA + CountLine - 1
                        EstGruppa = False
                        If ObshiiEta >= .Tablica.Rows.Count Then
                            ObshiiEta = .Tablica.Rows.Count - 1
                        End If
                    End If
                    ' Rows that do not start a line keep the range opened by the last row that
                    ' did.
                    TekTMA = ObshiiTMA
                    TekEta = ObshiiEta
                Else
                    ' Without the line split the range is the whole table.
                    TekTMA = 0
                    TekEta = .Tablica.Rows.Count - 1
                End If

                ' Under the line split, a row past TekEta that does not open a new line fails this
                ' test and gets nothing from this pass.
                If i >= TekTMA AndAlso i <= TekEta Then

                    ' By default the whole line range goes to one call; the group split narrows it
                    ' below.
                    Dim TempTMA As Integer = TekTMA
                    Dim TempEta As Integer = TekEta

                    For iGruppa As Integer = TekTMA To TekEta
                        Dim TekNomerGruppa As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCGruppa, iGruppa).Value)

                        If .Check_SplitByGruppa.Checked = True Then
                            Dim HTekCountGruppa As Integer = 1

                            ' Counts the unbroken run of rows with the same group number, starting
                            ' at iGruppa. Example: groups 2, 2, 2, 5 from row 0 give 3. The count
                            ' stops at TekEta, the end of the current range.
                            For j = iGruppa + 1 To TekEta
                                Dim nn As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCGruppa, j).Value)
                                If nn = TekNomerGruppa Then
                                    HTekCountGruppa += 1
                                Else
                                    Exit For
                                End If
                            Next

                            ' A new group range opens when the group number differs from the
                            ' last one seen, or when a later line starts. NomerGruppi starts below
                            ' any group number, so the first group always opens its own range.
                            If NomerGruppi <> TekNomerGruppa OrElse (.Check_SplitByLine.Checked = True AndAlso iGruppa = TekTMA AndAlso iGruppa > 0) Then
                                ' Example: groups 3, 3, 7, 7, 7, 7 in rows 10 to 15 give range 10
                                ' to 11 at row 10 and 12 to 15 at row 12.
                                ObshiiTMAGruppa = iGruppa
                                ObshiiEtaGruppa = ObshiiTMAGruppa + HTekCountGruppa - 1
                                If ObshiiEtaGruppa >= .Tablica.Rows.Count Then
                                    ObshiiEtaGruppa = .Tablica.Rows.Count - 1
                                End If
                            End If
                            TempTMA = ObshiiTMAGruppa
                            TempEta = ObshiiEtaGruppa
                            NomerGruppi = TekNomerGruppa

                            ' The run length replaces the line's row count, so the one-row rule in
                            ' the numbering procedures is judged per group.
                            CountLine = HTekCountGruppa

                        Else
                            TempTMA = TempTMA
                            TempEta = TempEta
                        End If

                        ' Each procedure restarts its counters at TempTMA and writes rows TempTMA
                        ' to TempEta, so every range is numbered on its own.
                        If .Control_ListNumeration.Radio_ListPoPoriadku.Checked = True Then
                            ListPoPoriadku(FormNumeration, TempTMA, TempEta, CountLine)
                        End If

                        If .Control_ListNumeration.Radio_ListStochkoi.Checked = True Then
                            ListStochkoi(FormNumeration, TempTMA, TempEta, CountLine)
                        End If

                        If .Control_ListNumeration.Radio_ListPoNameLeyout.Checked = True Then
                            ListPoNameLeyout(FormNumeration, TempTMA, TempEta)
                        End If

                        ' Setting iGruppa to the range end makes Next resume at the first row of
                        ' the following group; without the group split one call covers the whole
                        ' range, so the loop stops.
                        If .Check_SplitByGruppa.Checked = True Then
                            iGruppa = TempEta
                        Else
                            Exit For
                        End If
                    Next
                    ' Jumping i to the end of the line range makes the outer Next continue with
                    ' the row after it.
                    If .Check_SplitByLine.Checked = True Then
                        i = TekEta
                    End If
                End If
            Next

            ' Captions come after numbering; SetListHelpText reads row types, line data and
            ' options, not the numbers written above.
            SetListHelpText(FormNumeration)

            ' Copies each row's StolbecNomerLista value, as text, into NCOldNomerList.
            For i As Integer = 0 To .Tablica.Rows.Count - 1
                Dim OldNomer As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNomerLista, i).Value)
                .Tablica.Item(NCOldNomerList, i).Value = OldNomer
            Next
        End With
    End Sub

    ''' <summary>
    ''' Plain sequential numbering of rows StartRowLine to EndRowLine by TypFormat: type 0 and type
    ''' 2 rows take the next number, type 1 rows too unless blanked, and any other type stays blank.
    ''' LineCount is the size of the line or group range and only feeds the one-row rule.
    ''' </summary>
    Private Sub ListPoPoriadku(ByRef FormNumeration As FormTempNumeration, StartRowLine As Integer, EndRowLine As Integer, LineCount As Integer)
        On Error Resume Next

        Dim Nomer$ = ""

        With FormNumeration
            For i As Integer = StartRowLine To EndRowLine
                Dim TypFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypNextFormat, i).Value)

                Dim CountVtorihListov As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCCountVtorihListov, i).Value)
                ' The cell is compared as text, so only a value whose string form is exactly
                ' "True" counts.
                Dim EstVtorViLi As Boolean =
                    IIf(torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCEstVtoriiListi, i).Value) = "True",
                True, False)


                Dim Poporyadky As Boolean = .Control_ListNumeration.Radio_ListPoPoriadku.Checked
                Dim ListPTitul As Boolean = .Control_ListNumeration.Check_ListPropuskTitul.Checked
                Dim ListPTitulUchetnomer As Boolean = .Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Checked
                Dim ListZanovoPTitul As Boolean = .Control_ListNumeration.Check_ListZanovoPosleTitul.Checked
                Dim ListZanovoF6 As Boolean = .Control_ListNumeration.Check_ListZanovoF6.Checked
                Dim ListLinia1Kol As Boolean = .Control_ListNumeration.Check_ListLinia1Kol.Checked
                Dim ListNachalo As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Control_ListNumeration.Text_ListNachalo.Text)

                ' Each range starts counting from Text_ListNachalo.
                If i = StartRowLine Then
                    ActivNomer = ListNachalo
                End If

                ' Cleared per row, so a row whose TypFormat is not 0, 1 or 2 is stored blank and
                ' does not move the counter.
                Nomer = ""

                ' Example with start 1: with Check_ListPropuskTitul off the type 0 row gets 1 and
                ' the counter moves to 2; with it on the row is blank and the counter moves only
                ' if Check_ListPropuskTitulUchetNomer is on. Check_ListZanovoPosleTitul then puts
                ' the counter back to 1, so the next row also gets 1.
                If TypFormat = 0 Then
                    If ListPTitul = True Then
                        If ListPTitulUchetnomer = True Then
                            ActivNomer += 1
                        End If
                    Else
                        Nomer = ActivNomer
                        ActivNomer += 1
                    End If
                    If ListZanovoPTitul = True Then
                        ActivNomer = ListNachalo
                    End If
                ElseIf TypFormat = 1 Then
                    ' Restart for a type 1 row whose NCEstVtoriiListi reads "True" and whose
                    ' NCCountVtorihListov is above 0, when Check_ListZanovoF6 is on.
                    If ListZanovoF6 = True And EstVtorViLi = True And CountVtorihListov > 0 Then
                        ActivNomer = ListNachalo
                    End If

                    Nomer = ActivNomer
                    ActivNomer += 1

                    ' Unless Check_ListLinia1Kol is on, a type 1 row is blanked and its number
                    ' handed back when its range has one row, or when the previous row is type 0
                    ' and the next is neither 1 nor 2. Example: counter 5 and LineCount 1 give
                    ' Nomer 5 and counter 6, then a blank row and counter 5 again.
                    If ListLinia1Kol = False Then
                        If LineCount = 1 Or (TypOldFormat = 0 And Not TypNextFormat = 1 And Not TypNextFormat = 2) Then
                            Nomer = ""
                            ActivNomer -= 1
                        End If
                    End If

                ElseIf TypFormat = 2 Then
                    Nomer = ActivNomer
                    ActivNomer += 1
                Else
                End If

                ' Only non-empty numbers go through the pattern from Combo_ListFormat000, and the
                ' prefix and suffix below likewise leave blank rows blank.
                If Not Nomer = "" Then
                    Nomer = torvolio.ConvertString.ConvertStrToNomerFormatNol(Nomer, .Control_ListNumeration.Combo_ListFormat000.Text)
                End If

                If .Control_ListNumeration.Check_ListPrefiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = .Control_ListNumeration.Text_ListPrefiks.Text & Nomer
                End If

                If .Control_ListNumeration.Check_ListSuffiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = Nomer & .Control_ListNumeration.Text_ListSuffiks.Text
                End If


                ' Overwrites the column for every row in the range, blank ones included.
                .Tablica.Item(NCListPoPoriadku, i).Value = Nomer
            Next
        End With
    End Sub

    ''' <summary>
    ''' Dotted numbering "major.minor" over StartRowLine to EndRowLine, with ActivNomer as the major
    ''' part and ActivListTochkaMal as the minor part. The minor part grows while the next row is
    ''' type 2, and both parts roll over when the next row is type 0 or 1. Results go into the same
    ''' NCListPoPoriadku column that ListPoPoriadku uses.
    ''' </summary>
    Private Sub ListStochkoi(ByRef FormNumeration As FormTempNumeration, StartRowLine As Integer, EndRowLine As Integer, LineCount As Integer)
        On Error Resume Next

        Dim Nomer$ = ""

        With FormNumeration
            For i As Integer = StartRowLine To EndRowLine

                Dim TypFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypNextFormat, i).Value)

                Dim CountVtorihListov As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCCountVtorihListov, i).Value)
                Dim EstVtorViLi As Boolean =
                    IIf(torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCEstVtoriiListi, i).Value) = "True",
                True, False)


                Dim Poporyadky As Boolean = .Control_ListNumeration.Radio_ListPoPoriadku.Checked
                Dim ListPTitul As Boolean = .Control_ListNumeration.Check_ListPropuskTitul.Checked
                Dim ListPTitulUchetnomer As Boolean = .Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Checked
                Dim ListZanovoPTitul As Boolean = .Control_ListNumeration.Check_ListZanovoPosleTitul.Checked
                Dim ListZanovoF6 As Boolean = .Control_ListNumeration.Check_ListZanovoF6.Checked
                Dim ListLinia1Kol As Boolean = .Control_ListNumeration.Check_ListLinia1Kol.Checked
                Dim ListSOnlyF6 As Boolean = .Control_ListNumeration.Check_ListStochkoiOnlyForm6.Checked
                Dim ListNachalo As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Control_ListNumeration.Text_ListNachalo.Text)

                ' Both parts restart per range: the major part at Text_ListNachalo, the minor part
                ' at 1.
                If i = StartRowLine Then
                    ActivNomer = ListNachalo
                    ActivListTochkaMal = 1
                End If

                Nomer = ""

                If TypFormat = 0 Then
                    If ListPTitul = True Then
                        If ListPTitulUchetnomer = True Then
                            ActivNomer += 1
                        End If
                    Else
                        ' Type 0 rows follow the same skip and restart rules as in ListPoPoriadku
                        ' but carry the current minor part, which they leave unchanged.
                        Nomer = ActivNomer & "." & ActivListTochkaMal
                        ActivNomer += 1
                    End If
                    If ListZanovoPTitul = True Then ActivNomer = ListNachalo
                ElseIf TypFormat = 1 Then
                    If ListZanovoF6 = True And EstVtorViLi = True And CountVtorihListov > 0 Then
                        ActivNomer = ListNachalo
                    End If

                    ' Example with start 1, Check_ListLinia1Kol on and rows of type 1, 2, 2, 1:
                    ' the first row gets 1.1 and minor becomes 2; the type 2 rows get 1.2 and 1.3.
                    ' The second type 2 row, followed by type 1, resets minor to 1 and moves major
                    ' to 2, so the last row gets 2.1.
                    Nomer = ActivNomer & "." & ActivListTochkaMal

                    If TypNextFormat = 1 Or TypNextFormat = 0 Then
                        ' With Check_ListStochkoiOnlyForm6, a type 1 row directly followed by type
                        ' 0 or 1 gets the bare major number.
                        If ListSOnlyF6 = True Then
                            Nomer = ActivNomer
                        End If
                        ActivListTochkaMal = 1
                        ActivNomer += 1
                    End If

                    If TypNextFormat = 2 Then
                        ActivListTochkaMal += 1
                    End If

                    ' Same one-row rule as in ListPoPoriadku: the number is blanked and the major
                    ' part is stepped back by one.
                    If ListLinia1Kol = False Then
                        If LineCount = 1 Or (TypOldFormat = 0 And Not TypNextFormat = 1 And Not TypNextFormat = 2) Then
                            Nomer = ""
                            ActivNomer -= 1
                        End If
                    End If


                ElseIf TypFormat = 2 Then
                    ' A type 2 row takes the current pair and raises the minor part; the block
                    ' closes when the next row is type 0 or 1.
                    Nomer = ActivNomer & "." & ActivListTochkaMal
                    ActivListTochkaMal += 1
                    If TypNextFormat = 1 Or TypNextFormat = 0 Then
                        ActivListTochkaMal = 1
                        ActivNomer += 1
                    End If
                Else
                End If

                If Not Nomer = "" Then
                    Nomer = torvolio.ConvertString.ConvertStrToNomerFormatNol(Nomer, .Control_ListNumeration.Combo_ListFormat000.Text)
                End If


                If .Control_ListNumeration.Check_ListPrefiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = .Control_ListNumeration.Text_ListPrefiks.Text & Nomer
                End If

                If .Control_ListNumeration.Check_ListSuffiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = Nomer & .Control_ListNumeration.Text_ListSuffiks.Text
                End If


                .Tablica.Item(NCListPoPoriadku, i).Value = Nomer
            Next
        End With
    End Sub

    ''' <summary>
    ''' Takes each row's number from the text in StolbecNameVkladka. When
    ''' torvolio.API.IsSodergitNumber accepts the text, the value from
    ''' torvolio.API.ExtractNumberFromText with 0 is used; otherwise the row is blank. No counters
    ''' are involved, so the range bounds only choose which rows are written.
    ''' </summary>
    Private Sub ListPoNameLeyout(ByRef FormNumeration As FormTempNumeration, StartRowLine As Integer, EndRowLine As Integer)
        On Error Resume Next

        Dim Nomer$ = ""

        With FormNumeration
            For i As Integer = StartRowLine To EndRowLine
                Dim TypFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypNextFormat, i).Value)

                Dim CountVtorihListov As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCCountVtorihListov, i).Value)
                Dim EstVtorViLi As Boolean =
                    IIf(torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCEstVtoriiListi, i).Value) = "True",
                True, False)

                Dim Poporyadky As Boolean = .Control_ListNumeration.Radio_ListPoPoriadku.Checked
                Dim ListPTitul As Boolean = .Control_ListNumeration.Check_ListPropuskTitul.Checked
                Dim ListPTitulUchetnomer As Boolean = .Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Checked
                Dim ListZanovoPTitul As Boolean = .Control_ListNumeration.Check_ListZanovoPosleTitul.Checked
                Dim ListZanovoF6 As Boolean = .Control_ListNumeration.Check_ListZanovoF6.Checked
                Dim ListLinia1Kol As Boolean = .Control_ListNumeration.Check_ListLinia1Kol.Checked
                Dim ListNachalo As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Control_ListNumeration.Text_ListNachalo.Text)

                Dim OldStrNomer$ = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNameVkladka, i).Value)
                If torvolio.API.IsSodergitNumber(OldStrNomer) Then
                    Dim TempNomer$ = torvolio.API.ExtractNumberFromText(OldStrNomer, 0)
                    Nomer = TempNomer
                Else
                    Nomer = ""
                End If

                If Not Nomer = "" Then
                    Nomer = torvolio.ConvertString.ConvertStrToNomerFormatNol(Nomer, .Control_ListNumeration.Combo_ListFormat000.Text)
                End If

                If .Control_ListNumeration.Check_ListPrefiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = .Control_ListNumeration.Text_ListPrefiks.Text & Nomer
                End If

                If .Control_ListNumeration.Check_ListSuffiks.Checked = True Then
                    If Not Nomer = "" Then Nomer = Nomer & .Control_ListNumeration.Text_ListSuffiks.Text
                End If


                ' Formatting, prefix and suffix above are applied as in ListPoPoriadku before the
                ' value lands in the shared NCListPoPoriadku column.
                .Tablica.Item(NCListPoPoriadku, i).Value = Nomer
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills NCHelpList for every row with the caption text of the option that explains its number.
    ''' The checks run in a fixed order and each later assignment overwrites an earlier one, so the
    ''' order sets the priority; the last two blocks only fill a cell that is still empty.
    ''' </summary>
    Private Sub SetListHelpText(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next

        With FormNumeration
            Dim Poporyadky As Boolean = .Control_ListNumeration.Radio_ListPoPoriadku.Checked
            Dim ListPTitul As Boolean = .Control_ListNumeration.Check_ListPropuskTitul.Checked
            Dim ListPTitulUchetnomer As Boolean = .Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Checked
            Dim ListZanovoPTitul As Boolean = .Control_ListNumeration.Check_ListZanovoPosleTitul.Checked
            Dim ListZanovoF6 As Boolean = .Control_ListNumeration.Check_ListZanovoF6.Checked
            Dim ListLinia1Kol As Boolean = .Control_ListNumeration.Check_ListLinia1Kol.Checked

            Dim PoNameLeyout As Boolean = .Control_ListNumeration.Radio_ListPoNameLeyout.Checked
            Dim Stochkoi As Boolean = .Control_ListNumeration.Radio_ListStochkoi.Checked


            For i As Integer = 0 To .Tablica.Rows.Count - 1
                Dim TypFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCTypNextFormat, i).Value)

                Dim NomerLineNew As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCLineNew, i).Value)
                Dim CountLine As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCLineCount, i).Value)

                Dim CountVtorihListov As Integer = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(NCCountVtorihListov, i).Value)


                ' Lowest priority: rows with NCCountVtorihListov above 0 under Check_ListZanovoF6.
                If ListZanovoF6 = True Then
                    If CountVtorihListov > 0 Then
                        .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListZanovoF6.Text
                    End If
                End If

                ' A row that starts a line under the line split shows that option's caption.
                If .Check_SplitByLine.Checked = True And NomerLineNew = 1 Then
                    .Tablica.Item(NCHelpList, i).Value = .Check_SplitByLine.Text
                End If

                If TypFormat = 0 Then
                    If PoNameLeyout = True Then
                        ' In the PoNameLeyout mode type 0 rows skip the captions of the type 0
                        ' options, which ListPoNameLeyout does not read.
                        GoTo MY1
                    End If

                    If ListPTitul = True Then
                        If ListPTitulUchetnomer = True Then
                            .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListPropuskTitulUchetNomer.Text
                        Else
                            .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListPropuskTitul.Text
                        End If
                    End If
                    If ListZanovoPTitul = True Then
                        .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListZanovoPosleTitul.Text
                    End If

                End If
MY1:
                ' In ListPoPoriadku mode with the line split, every row shows the split caption,
                ' replacing anything set above. Rows in a one-row line, or with a previous type 0
                ' row in a line of at most two rows, show the Check_ListLinia1Kol caption instead.
                If .Control_ListNumeration.Radio_ListPoPoriadku.Checked = True Then
                    If .Check_SplitByLine.Checked = True Then
                        .Tablica.Item(NCHelpList, i).Value = .Check_SplitByLine.Text
                        If ListLinia1Kol = False Then
                            If CountLine = 1 Or (TypOldFormat = 0 And CountLine <= 2) Then
                                .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListLinia1Kol.Text
                            End If
                        End If
                    End If
                End If


                ' In dotted mode, only a type 1 row followed by type 0 or 1, in a one-row line
                ' under the line split, gets the Check_ListLinia1Kol caption here.
                If Stochkoi = True Then
                    If TypFormat = 1 Then
                        If TypNextFormat = 1 Or TypNextFormat = 0 Then
                            If .Check_SplitByLine.Checked = True Then
                                If ListLinia1Kol = False Then
                                    If CountLine = 1 Then
                                        .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Check_ListLinia1Kol.Text
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Fallback: a row with no caption yet gets the dotted mode's own caption.
                    If .Tablica.Item(NCHelpList, i).Value = "" Then
                        .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Radio_ListStochkoi.Text
                    End If

                End If

                ' Same fallback for the PoNameLeyout mode.
                If PoNameLeyout = True Then
                    If .Tablica.Item(NCHelpList, i).Value = "" Then
                        .Tablica.Item(NCHelpList, i).Value = .Control_ListNumeration.Radio_ListPoNameLeyout.Text
                    End If
                End If


            Next
        End With
    End Sub

    ''' <summary>
    ''' When Check_ListNomDrobVsego is on, turns each number in NCListPoPoriadku into "number/total"
    ''' using NCVsegoPoPoriadku; for example 5 and 12 give 5/12. It appends to whatever the cell
    ''' holds, so it belongs after a fresh numbering pass; a second call would add another "/total".
    ''' </summary>
    Sub ListNomDrobVsego(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next

        With FormNumeration
            ' Layout is suspended during the rewrite and resumed after it, also when the checkbox
            ' is off.
            .Tablica.SuspendLayout()

            If .Control_ListNumeration.Check_ListNomDrobVsego.Checked = True Then
                For i As Integer = 0 To .Tablica.Rows.Count - 1
                    Dim HPoPoriadky As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCListPoPoriadku, i).Value)
                    ' Rows with no number or no total are left as they are.
                    If HPoPoriadky = "" Then Continue For
                    Dim HVsego As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(NCVsegoPoPoriadku, i).Value)
                    If HVsego = "" Then Continue For
                    .Tablica.Item(NCListPoPoriadku, i).Value = HPoPoriadky & "/" & HVsego
                Next
            End If
            .Tablica.ResumeLayout()
        End With
    End Sub

End Module
