' Runs simple linking rules stored in the template grid's formula column and marks the cells that
' each rule connects. Rows are addressed by tags such as "(k37q)", which GetHWND keeps unique
' within the HWND column. StartFormulaShablon first clears the Tag of every name and value cell,
' then passes each row's formula text to StartParserFormula. For each rule whose condition holds,
' the parser writes a result into the target row and stores matching Tag strings on both linked
' cells. The two Tags of one rule share a color that GetNameRandomColor picks by stepping through
' a fixed palette with the module counter ActivNomerColor.
Imports System.Drawing

Module FormTempPropDocsFormulaModul

    ''' <summary>
    ''' Current position in the color palette. It is never reset between runs, so each run continues
    ''' the rotation where the last one stopped, and it advances only when a rule fires.
    ''' </summary>
    Private ActivNomerColor As Integer = 1

    ''' <summary>
    ''' Builds a letter, a digit, a digit and a letter inside parentheses, e.g. "(k37q)", which
    ''' allows 26*10*10*26 = 67,600 tags.
    ''' </summary>
    Public Function GetHWND(ByRef FormPropDocs As FormTempPropDocs) As String

        Dim VALID_CHARS As String
        Dim VALID_NUMBS As String
        Dim STARX As String
        Dim STARY As String
        Dim TT As String

        Dim A1 As String
        Dim A2 As String
        Dim A3 As String
        Dim A4 As String
        Dim AA As String
        Dim IsActiv As Boolean

        On Error Resume Next

TTTT:
        Dim RANDow As New Random()
        VALID_CHARS = "abcdefghijklmnopqrstuvwxyz"
        VALID_NUMBS = "0123456789"

        STARX = VALID_CHARS.Substring(RANDow.Next(0, 26), 1)
        STARY = VALID_NUMBS.Substring(RANDow.Next(0, 10), 1)

        TT = VALID_NUMBS.Substring(RANDow.Next(0, 10), 1)

        A1 = VALID_CHARS.Substring(RANDow.Next(0, 26), 1)
        A2 = STARX
        A3 = STARY
        A4 = TT

        ' The order is STARX, STARY, TT, A1, so the first drawn letter comes first and the second
        ' drawn letter comes last.
        AA = "(" & A2 & A3 & A4 & A1 & ")"

        With FormPropDocs.TablicaShablon
            IsActiv = False
            If .RowCount > 0 Then
                Dim T1 As Integer
                Dim Znach As String
                For T1 = 0 To .RowCount - 1
                    Znach = torvolio.API.CStr_IsNothingNullEmptyToStr(.Item(PropFileColumnHWND, T1).Value)
                    If Znach = AA Then IsActiv = True
                Next T1
            End If
            ' If any template row already holds this tag in the HWND column, a fresh tag is drawn,
            ' so the returned tag is unique among the current rows.
            If IsActiv = True Then GoTo TTTT
        End With

        Return AA
    End Function

    ''' <summary>
    ''' Does nothing unless Check_FormulaShablon is ticked and the template grid has rows.
    ''' </summary>
    Public Sub StartFormulaShablon(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next

        With FormPropDocs
            If .Check_FormulaShablon.Checked = True Then

                With .TablicaShablon
                    If .RowCount = 0 Then Exit Sub
                    Dim S1 As Integer
                    For S1 = 0 To .Rows.Count - 1
                        ' Tags from the previous run are wiped first, so only links found in this
                        ' run stay marked.
                        .Item(PropFileColumnValue, S1).Tag = ""
                        .Item(PropFileColumnName, S1).Tag = ""
                    Next S1

                    Dim s2 As Integer
                    Dim Znach As String
                    ' Rules run in row order and see values that earlier rules have already
                    ' changed. A later rule can therefore overwrite an earlier output, or test a
                    ' value that was just set.
                    For s2 = 0 To .RowCount - 1
                        Znach = torvolio.API.CStr_IsNothingNullEmptyToStr(.Item(PropFileColumnFormula, s2).Value)

                        If Znach <> "" Then
                            StartParserFormula(FormPropDocs.TablicaShablon, Znach)
                        End If
                    Next s2

                End With

            End If
        End With

    End Sub

    ''' <summary>
    ''' Each line of StrFormula is one rule. Worked example used below:
    ''' ifNAM(a12b)="Foo"thenVAL(c34d)="Bar".
    ''' </summary>
    Private Sub StartParserFormula(Tabl As DataGridView, StrFormula As String)
        On Error Resume Next

        StrFormula = StrFormula.Trim(" "c)
        Dim TempArStr() As String = StrFormula.Split(New String() {vbCrLf}, StringSplitOptions.None)
        Dim i As Integer
        For i = 0 To TempArStr.Length - 1 Step 1
            Dim TIndex As Integer

            Dim FormulaStr As String
            FormulaStr = TempArStr(i)
            FormulaStr = FormulaStr.Trim(" "c)

            Dim Znach2 As String
            ' A line whose first five characters are not ifNAM or ifVAL is passed over.
            Znach2 = FormulaStr.Substring(0, 5)
            If Znach2 = "ifNAM" Or Znach2 = "ifVAL" Then

                Dim PosIndex As Integer
                Dim StrZnachIfNam As String
                Const TIfNam As Integer = 5
                ' In the example the "=" is at index 11, so the condition tag is Substring(5, 6) =
                ' "(a12b)".
                TIndex = FormulaStr.IndexOf("=", TIfNam)
                StrZnachIfNam = FormulaStr.Substring(TIfNam, TIndex - TIfNam)

                Dim TIndex2 As Integer
                Dim StrZnachNam As String
                ' The character right after "=" is skipped, whatever it is. thenNAM is searched
                ' for first and thenVAL only if thenNAM is absent. The compared text also drops
                ' the character before the keyword: start 13, length 17-13-1 = 3, giving "Foo".
                PosIndex = TIndex + 1 + 1
                TIndex2 = FormulaStr.IndexOf("thenNAM", PosIndex + 1)
                If TIndex2 = -1 Then
                    TIndex2 = FormulaStr.IndexOf("thenVAL", PosIndex + 1)
                End If
                StrZnachNam = FormulaStr.Substring(PosIndex, TIndex2 - PosIndex - 1)

                Dim StrThenZnachNam As String
                Dim PosIndex9 As Integer
                Const TThenNam As Integer = 7
                StrThenZnachNam = FormulaStr.Substring(TIndex2, TThenNam)

                Dim TIndex3 As Integer
                Dim StrZnachOutput As String
                ' The output tag begins right after the seven-character keyword, at index 24, and
                ' ends before the "=" at 30, giving "(c34d)".
                PosIndex9 = TIndex2 + TThenNam
                TIndex3 = FormulaStr.IndexOf("=", PosIndex9)
                StrZnachOutput = FormulaStr.Substring(PosIndex9, TIndex3 - PosIndex9)

                Dim TIndex4 As Integer
                Dim DL As Integer
                Dim StrZnachRezult As String
                ' The result likewise drops the character after "=" and the line's last character:
                ' start 32, length 35-32 = 3, giving "Bar".
                PosIndex = TIndex3 + 1 + 1
                DL = FormulaStr.Length
                TIndex4 = DL - 1
                StrZnachRezult = FormulaStr.Substring(PosIndex, TIndex4 - PosIndex)

                Dim RowIfNAM As Int32
                Dim FindRowIfNam As Boolean = False
                Dim s1 As Integer
                ' Both tags are looked up in the HWND column and the first matching row is used. A
                ' rule whose condition tag or output tag is not found is skipped.
                For s1 = 0 To Tabl.RowCount - 1
                    Dim Znach1 As String
                    Znach1 = torvolio.API.CStr_IsNothingNullEmptyToStr(Tabl.Item(PropFileColumnHWND, s1).Value)
                    If Znach1 = StrZnachIfNam Then
                        RowIfNAM = s1
                        FindRowIfNam = True
                        Exit For
                    End If
                Next s1

                If FindRowIfNam = False Then Continue For

                Dim RowOutput As Int32
                Dim FindRowOutput As Boolean = False
                Dim s2 As Int32
                For s2 = 0 To Tabl.RowCount - 1
                    Dim Znach1 As String
                    Znach1 = torvolio.API.CStr_IsNothingNullEmptyToStr(Tabl.Item(PropFileColumnHWND, s2).Value)
                    If Znach1 = StrZnachOutput Then
                        RowOutput = s2
                        FindRowOutput = True
                        Exit For
                    End If
                Next s2

                If FindRowOutput = False Then Continue For

                Dim ColumnIfNAM As Int32

                Dim IfNAMString As String
                IfNAMString = ""
                ' ifNAM tests the condition row's name and ifVAL its value. Separately, thenNAM or
                ' thenVAL decides which cell of the output row gets the result.
                If Znach2 = "ifNAM" Then
                    ColumnIfNAM = PropFileColumnName
                    IfNAMString = torvolio.API.CStr_IsNothingNullEmptyToStr(Tabl.Item(ColumnIfNAM, RowIfNAM).Value)
                End If
                If Znach2 = "ifVAL" Then
                    ColumnIfNAM = PropFileColumnValue
                    IfNAMString = torvolio.API.CStr_IsNothingNullEmptyToStr(Tabl.Item(ColumnIfNAM, RowIfNAM).Value)
                End If

                Dim ColumnThen As Int32
                If StrThenZnachNam = "thenNAM" Then
                    ColumnThen = PropFileColumnName
                End If
                If StrThenZnachNam = "thenVAL" Then
                    ColumnThen = PropFileColumnValue
                End If

                ' The rule fires only when the condition cell's text equals the extracted text.
                ' Otherwise the output row and the color counter stay unchanged.
                If IfNAMString = StrZnachNam Then
                    Dim A As String
                    A = GetNameRandomColor()
                    Tabl.Item(ColumnThen, RowOutput).Value = StrZnachRezult
                    If Znach2 = "ifNAM" Then
                        ' The Tag format is kind;1-based row of the linked cell;ARGB color. For
                        ' condition row 0 linked to output row 4 with red, the Tag is
                        ' "ifNAMRowNom;5;-65536". The output cell gets the same color, so the pair
                        ' matches.
                        Tabl.Item(ColumnIfNAM, RowIfNAM).Tag = "ifNAMRowNom;" & CStr(RowOutput + 1) & ";" & A
                    End If
                    If Znach2 = "ifVAL" Then
                        Tabl.Item(ColumnIfNAM, RowIfNAM).Tag = "ifVALRowNom;" & CStr(RowOutput + 1) & ";" & A
                    End If

                    If StrThenZnachNam = "thenNAM" Then
                        Tabl.Item(ColumnThen, RowOutput).Tag = "thenNAMRowNom;" & CStr(RowIfNAM + 1) & ";" & A
                    End If
                    If StrThenZnachNam = "thenVAL" Then
                        Tabl.Item(ColumnThen, RowOutput).Tag = "thenVALRowNom;" & CStr(RowIfNAM + 1) & ";" & A
                    End If
                    ActivNomerColor = ActivNomerColor + 1
                End If

            End If
        Next i
    End Sub

    ''' <summary>
    ''' Returns the chosen color's ToArgb integer as a string. Counter values 1 to 10 pick ten
    ''' colors, and 11 falls through to navy. Any value above 11 is first reset to 1, so after
    ''' eleven fired rules the rotation starts again at red.
    ''' </summary>
    Private Function GetNameRandomColor() As String

        If ActivNomerColor > 11 Then
            ActivNomerColor = 1
        End If

        If ActivNomerColor = 1 Then
            Return Color.FromArgb(255, 0, 0).ToArgb
        End If

        If ActivNomerColor = 2 Then
            Return Color.FromArgb(0, 255, 0).ToArgb
        End If

        If ActivNomerColor = 3 Then
            Return Color.FromArgb(0, 0, 255).ToArgb
        End If

        If ActivNomerColor = 4 Then
            Return Color.FromArgb(0, 255, 255).ToArgb
        End If

        If ActivNomerColor = 5 Then
            Return Color.FromArgb(255, 0, 255).ToArgb
        End If

        If ActivNomerColor = 6 Then
            Return Color.FromArgb(128, 0, 0).ToArgb
        End If

        If ActivNomerColor = 7 Then
            Return Color.FromArgb(128, 128, 0).ToArgb
        End If

        If ActivNomerColor = 8 Then
            Return Color.FromArgb(0, 128, 0).ToArgb
        End If

        If ActivNomerColor = 9 Then
            Return Color.FromArgb(128, 0, 128).ToArgb
        End If

        If ActivNomerColor = 10 Then
            Return Color.FromArgb(0, 128, 128).ToArgb
        End If

        Return Color.FromArgb(0, 0, 128).ToArgb
    End Function

End Module
