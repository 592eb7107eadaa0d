' Computes sequential page numbers for each row of the numbering form's table from the
' page-numbering settings, and fills a per-row help column naming the setting that affects the
' row. StartNumerationStranica runs the numbering pass, then the help pass, then copies each row's
' current page number into NCOldNomerStranica. Settings come from checkboxes and text fields on
' Control_StranicaNumeration, and each row's type, second-sheet count and flag come from table
' cells. Every routine uses On Error Resume Next, so a failing cell or control access skips that
' statement and processing continues.
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.ConvertString
Imports jalrorio.FormNumerationModul
Imports jalrorio.FormPrintModul


Module ZNumerationStranicaModul

    ''' <summary>
    ''' Entry point for page numbering. New numbers land in NCStranicaPoPoriadku and help captions
    ''' in NCHelpStranica, while each row's StolbecNomerStranici value is copied to
    ''' NCOldNomerStranica.
    ''' </summary>
    Public Sub StartNumerationStranica(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next

        With FormNumeration

            Call StranicaPoPoriadku(FormNumeration)
            Call SetStranicaHelpText(FormNumeration)

            ' Snapshots the number each row already held. The column read here is written by
            ' neither pass above.
            For i As Integer = 0 To .Tablica.Rows.Count - 1
                Dim OldNomerStranica As String = CStr_IsNothingNullEmptyToStr(.Tablica(StolbecNomerStranici, i).Value)
                .Tablica(NCOldNomerStranica, i).Value = OldNomerStranica
            Next
        End With
    End Sub

    ''' <summary>
    ''' Walks the rows in table order with one running counter ii that begins at the start value. A
    ''' row's NCTypFormat value decides whether it gets a number, stays blank, or resets the
    ''' counter. With start 1 and types 0, 2, 2: no options gives 1, 2, 3; skipping titles gives
    ''' blank, 1, 2; skipping titles but counting the number gives blank, 2, 3.
    ''' </summary>
    Private Sub StranicaPoPoriadku(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        Dim Start As Integer = CStr_IsNothingNullEmptyTo0(FormNumeration.Control_StranicaNumeration.Text_StranicaNachalo.Text)
        Dim NomerStranica As String = ""

        Dim ii As Integer = Start
        With FormNumeration
            For i As Integer = 0 To .Tablica.Rows.Count - 1
                Dim TypFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypNextFormat, i).Value)
                Dim CountVtorihListov As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCCountVtorihListov, i).Value)
                ' The flag counts as set only when the cell's text equals "True".
                Dim EstVtoriiListi As Boolean = IIf(CStr_IsNothingNullEmptyToStr(.Tablica(NCEstVtoriiListi, i).Value) = "True", True, False)
                Dim LineCount As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCLineCount, i).Value)

                ' The options are re-read for every row, but nothing in the loop changes them.
                Dim CheckPropuskTitul As Boolean = .Control_StranicaNumeration.Check_StranicaPropuskTitul.Checked
                Dim CheckPropuskTitul_UchetNomer As Boolean = .Control_StranicaNumeration.Check_StranicaPropuskTitulUchetNomer.Checked
                Dim CheckZanovoTitul As Boolean = .Control_StranicaNumeration.Check_StranicaZanovoTitul.Checked
                Dim CheckStranicaZanovoF6 As Boolean = .Control_StranicaNumeration.Check_StranicaZanovoF6.Checked

                ' Cleared for each row, so a row that gets no number writes an empty cell and
                ' skips the format, prefix and suffix steps.
                NomerStranica = ""

                ' For title rows, restart-from-title resets the counter before the title is
                ' handled. With start 1 and types 0, 2, 0, 2, this yields 1, 2, 1, 2.
                If TypFormat = 0 Then
                    If CheckZanovoTitul Then
                        ii = Start
                    End If

                    If CheckPropuskTitul Then
                        If CheckPropuskTitul_UchetNomer Then
                            ii = ii + 1
                        End If
                    Else
                        NomerStranica = CStr(ii)
                        ii = ii + 1
                    End If
                ElseIf TypFormat = 1 Then
                    ' A type 1 row restarts the count only when the option is on, its flag is set
                    ' and it has at least one second sheet. The restarted row itself receives the
                    ' start value.
                    If CheckStranicaZanovoF6 And EstVtoriiListi And CountVtorihListov > 0 Then
                        ii = Start
                    End If
                    NomerStranica = CStr(ii)
                    ii = ii + 1
                ElseIf TypFormat = 2 Then
                    NomerStranica = CStr(ii)
                    ii = ii + 1
                End If

                ' Only non-empty numbers are formatted, using the pattern chosen in the format
                ' combo.
                If NomerStranica <> "" Then
                    NomerStranica = ConvertStrToNomerFormatNol(NomerStranica, .Control_StranicaNumeration.Combo_StranicaFormat000.Text)
                End If

                ' Prefix and suffix are applied after formatting and only to numbered rows, so
                ' skipped titles stay blank. With prefix "p-" and a formatted number "3", the cell
                ' becomes "p-3".
                If .Control_StranicaNumeration.Check_StranicaPrefiks.Checked Then
                    If NomerStranica <> "" Then
                        NomerStranica = .Control_StranicaNumeration.Text_StranicaPrefiks.Text & NomerStranica
                    End If
                End If

                If .Control_StranicaNumeration.Check_StranicaSuffiks.Checked Then
                    If NomerStranica <> "" Then
                        NomerStranica = NomerStranica + .Control_StranicaNumeration.Text_StranicaSuffiks.Text
                    End If
                End If

                .Tablica(NCStranicaPoPoriadku, i).Value = NomerStranica
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills NCHelpStranica with the caption of the option that affects each row, so the help text
    ''' is in whatever language those captions are in. Later assignments overwrite earlier ones: on
    ''' a title row, the restart-from-title caption replaces the skip captions, which replace the
    ''' restart-for-subsequent caption. Rows that match no rule keep whatever the cell already held.
    ''' </summary>
    Private Sub SetStranicaHelpText(ByRef FormNumeration As FormTempNumeration)
        On Error Resume Next
        With FormNumeration
            Dim CheckPropuskTitul As Boolean = .Control_StranicaNumeration.Check_StranicaPropuskTitul.Checked
            Dim CheckPropuskTitul_UchetNomer As Boolean = .Control_StranicaNumeration.Check_StranicaPropuskTitulUchetNomer.Checked
            Dim CheckZanovoTitul As Boolean = .Control_StranicaNumeration.Check_StranicaZanovoTitul.Checked
            Dim CheckStranicaZanovoF6 As Boolean = .Control_StranicaNumeration.Check_StranicaZanovoF6.Checked

            For i As Integer = 0 To .Tablica.Rows.Count - 1
                Dim TypFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, i).Value)
                Dim TypOldFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypOldFormat, i).Value)
                Dim TypNextFormat As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypNextFormat, i).Value)
                Dim LineNew As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCLineNew, i).Value)
                Dim LineCount As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCLineCount, i).Value)
                Dim CountVtorihListov As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCCountVtorihListov, i).Value)

                ' This caption depends only on the option and a positive second-sheet count, for
                ' rows of any type.
                If CheckStranicaZanovoF6 Then
                    If CountVtorihListov > 0 Then
                        .Tablica(NCHelpStranica, i).Value = .Control_StranicaNumeration.Check_StranicaZanovoF6.Text
                    End If
                End If

                If TypFormat = 0 Then
                    ' When both skip options are checked, the counting sub-option's caption is
                    ' used instead of the plain skip caption.
                    If CheckPropuskTitul Then
                        If CheckPropuskTitul_UchetNomer Then
                            .Tablica(NCHelpStranica, i).Value = .Control_StranicaNumeration.Check_StranicaPropuskTitulUchetNomer.Text
                        Else
                            .Tablica(NCHelpStranica, i).Value = .Control_StranicaNumeration.Check_StranicaPropuskTitul.Text
                        End If
                    End If
                    If CheckZanovoTitul Then
                        .Tablica(NCHelpStranica, i).Value = .Control_StranicaNumeration.Check_StranicaZanovoTitul.Text
                    End If
                End If
            Next
        End With
    End Sub

End Module
