' Reorders the rows of FormPrint's Print1Tablica grid according to the sorting radio buttons and
' check boxes on that form, then renumbers the row-number column. Each mode follows one pattern:
' it appends temporary columns at the right end of the grid, copies or derives every row's sort
' keys into them, calls Sort with a torvolio comparer given those column indices, and removes the
' same number of columns again. The by-line modes add a pass over the sorted rows that groups them
' into numbered lines from corner coordinates and frame sizes, then sort again on that line
' number. Option Compare Text makes the string comparisons here ignore case.
Option Compare Text

Module FormPrintModulSortTablPrint
    ''' <summary>
    ''' Takes no arguments and works only through FormPrint. Column index names such as
    ''' StolbecNameDoc must point at existing columns that lie before the temporary columns, because
    ''' every block below addresses temporaries only by counting back from ColumnCount.
    ''' </summary>
    Public Sub SortirovkaPrintTablica()

        ' Any failing statement is skipped and execution goes on with the next one. A cell copy or
        ' number conversion that fails leaves that cell unwritten, but the sort and the column
        ' removal that follow still run, so the grid returns to its original column count.
        On Error Resume Next

        With FormPrint

            ' With zero or one row there is nothing to reorder, so the routine leaves early and
            ' the final renumbering is skipped as well.
            If .Print1Tablica.Rows.Count <= 1 Then
                Exit Sub
            End If

            ' Only the first two rows are checked: if neither has a document name, the table is
            ' treated as holding no drawings and nothing is sorted or renumbered.
            If .Print1Tablica.Item(StolbecNameDoc, 0).Value = "" And .Print1Tablica.Item(StolbecNameDoc, 1).Value = "" Then
                Exit Sub
            End If

            ' The mode blocks are separate If statements, not ElseIf. Each checked option runs in
            ' turn, and each later sort starts from the order the earlier one produced. Here the
            ' keys are task, document, layout, negated Y, then X.
            If .Radio_SortirovkaYX.Checked = True Then
                ' After this increase, ColumnCount-5 through ColumnCount-1 address exactly the
                ' five new columns, which is why every index below is written relative to the new
                ' count.
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5
                'в данной программе используется точка минимальной координаты
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    ' With task sorting off, every row gets the same value 1 in this key, so it
                    ' can never separate two rows and the later keys decide the order.
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    ' Chooses the layout key: the layout number when ordering by layout order,
                    ' otherwise the layout name.
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    Else
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                    End If
                    ' Flipping the sign reverses the relative order of Y values under whatever
                    ' order the comparer applies. For example, Y values 100 and 20 become -100 and
                    ' -20, so the row that is higher on the sheet now holds the smaller key. The
                    ' result is stored back as text.
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = CStr(torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecSortMinCoordY, i3).Value) * -1)
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                Next
                ' The comparer gets 1 followed by the five temporary column indices, in the same
                ' order they were filled above: task, document, layout, Y key, X key.
                .Print1Tablica.Sort(New torvolio.GridRowComparer5YXXY(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                ' Removes the last five columns, which are the temporaries only as long as nothing
                ' between the add and this line changes the column count.
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5
            End If

            ' Same keys as the YX mode, but the Y coordinate is copied unchanged, so Y values sort
            ' in the opposite relative order to that mode.
            If .Radio_SortirovkaYX2.Checked = True Then
                ' то использовать точки как есть (не умножать на -1) 
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5
                'в данной программе используется точка минимальной координаты
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    Else
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordY, i3).Value
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                Next
                .Print1Tablica.Sort(New torvolio.GridRowComparer5YXXY(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5
            End If

            ' Like the YX mode, but X is the fourth key and negated Y is the last, so X decides
            ' first within a layout and Y only breaks ties.
            If .Radio_SortirovkaXY.Checked = True Then

                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5
                'в данной программе используется точка минимальной координаты
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    Else
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                    ' Negation works as in the YX mode. Y values 50 and 300 become -50 and -300,
                    ' which reverses their relative order within equal X.
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = CStr(torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecSortMinCoordY, i3).Value) * -1)
                Next
                .Print1Tablica.Sort(New torvolio.GridRowComparer5YXXY(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5

            End If
            ' X then Y, both copied unchanged, with the same task, document and layout keys in
            ' front.
            If .Radio_SortirovkaXY2.Checked = True Then
                ' то использовать точки как есть (не умножать на -1) 
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5
                'в данной программе используется точка минимальной координаты
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    Else
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordY, i3).Value
                Next
                .Print1Tablica.Sort(New torvolio.GridRowComparer5YXXY(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5
            End If
            ' Orders by task, document, sheet format, layout and sheet number. Format comes before
            ' layout here, so within one document all sheets of one format are grouped across
            ' layouts. No coordinates are used.
            If .Radio_SortirovkaFormat.Checked = True Then

                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecFormatLista, i3).Value
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    Else
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value
                Next
                ' This uses GridRowComparer5 rather than the YXXY comparer used by the coordinate
                ' modes.
                .Print1Tablica.Sort(New torvolio.GridRowComparer5(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5
            End If


            If .Radio_SortirovkaByLine.Checked = True Then
                ' The vertical variant builds lines along X: rows sorted by X are split into a new
                ' line wherever the X jump exceeds a half frame length.
                If .Radio_SortirovkaByLineVertVniz.Checked = True Then

                    ' Only four temporary keys are added and none is a task key, so Check_Zadanie
                    ' has no effect on this mode.
                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 4

                    'в старых чертежах может и не быть номера вкладки или имя пространства пользовательское??? мдя :(
                    For i3 = 0 To .Print1Tablica.RowCount - 1
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                        If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                        Else
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                        End If
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = CStr(torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecSortMinCoordY, i3).Value) * -1)
                    Next
                    ' This first sort only prepares the order for the line-numbering walk below.
                    ' The final order comes from the second sort.
                    .Print1Tablica.Sort(New torvolio.GridRowComparer4YXXY(1, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))

                    ' Line counter, starting at 1 before the first row.
                    Dim LineDo3 As Integer = 1
                    ' The initial jump threshold is half the frame length of the first sorted row.
                    Dim LineDolyaCeloe3 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecPoiskKopiaCeloeRamkaDlina, 0).Value) / 2
                    ' Reference X starts at the first row, so the first row never passes the jump
                    ' test against itself when the threshold is positive.
                    Dim LineDoTochkaX3 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecTochnoMinUgolTochkaX, 0).Value)
                    Dim NameDoc3 As String = .Print1Tablica.Item(StolbecNameDoc, 0).Value
                    Dim NomerVkladka3 As String
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        NomerVkladka3 = .Print1Tablica.Item(StolbecNomerVkladka, 0).Value
                    Else
                        NomerVkladka3 = .Print1Tablica.Item(StolbecNameVkladka, 0).Value
                    End If

                    ' The walk relies on the rows now being grouped by document and layout and
                    ' ordered by X inside each group.
                    For i3 = 0 To .Print1Tablica.Rows.Count - 1

                        Dim v1 As String = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                        Dim v2 As String
                        If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                            v2 = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                        Else
                            v2 = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                        End If
                        Dim v3 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecTochnoMinUgolTochkaX, i3).Value)

                        ' A document or layout change starts a new line. The reference X is set to
                        ' this row, so the jump test below compares the row with itself and adds
                        ' no second increment unless the threshold is zero or negative. Under
                        ' Option Compare Text, names that differ only in case count as the same.
                        If v1 <> NameDoc3 Or v2 <> NomerVkladka3 Then
                            'собьем линию счет при смене документа или обкладки
                            LineDoTochkaX3 = v3
                            LineDo3 = LineDo3 + 1
                            NameDoc3 = v1
                            NomerVkladka3 = v2
                        End If

                        If v3 >= LineDoTochkaX3 + LineDolyaCeloe3 Then
                            LineDo3 = LineDo3 + 1
                        Else
                            LineDo3 = LineDo3
                        End If
                        ' The line number goes into StolbecByLine, a real column, so it survives
                        ' the removal of the temporary columns.
                        .Print1Tablica.Item(StolbecByLine, i3).Value = LineDo3

                        ' The reference moves to every row, not only to line starts, so each row
                        ' is compared with the row just before it.
                        LineDoTochkaX3 = v3

                        Dim LineDpolyaCeloe3 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecPoiskKopiaCeloeRamkaDlina, i3).Value) / 2
                        ' The threshold only grows: it keeps the largest half-length seen so far,
                        ' including the current row, and applies it to later rows.
                        If LineDolyaCeloe3 < LineDpolyaCeloe3 Then
                            LineDolyaCeloe3 = LineDpolyaCeloe3
                        End If
                    Next

                    ' This second sort mixes real and temporary columns. Document and line come
                    ' from real columns, while layout and negated Y come from the temporaries,
                    ' which must still exist here. That is why the removal is placed after it.
                    .Print1Tablica.Sort(New torvolio.GridRowComparer4YXXY(1, StolbecNameDoc, .Print1Tablica.ColumnCount - 3, StolbecByLine, .Print1Tablica.ColumnCount - 1))
                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 4

                End If

                ' The horizontal variant builds lines along Y: rows ordered top-down are split
                ' wherever Y drops by more than a half frame height.
                If .Radio_SortirovkaByLineGorVprav.Checked = True Then

                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 4

                    'в старых чертежах может и не быть номера вкладки или имя пространства пользовательское??? мдя :(
                    For i3 = 0 To .Print1Tablica.RowCount - 1
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                        If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                        Else
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                        End If
                        ' Negated Y is the third key and X the fourth, so rows are ordered by Y
                        ' first and X only breaks ties.
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = CStr(torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecSortMinCoordY, i3).Value) * -1)
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecSortMinCoordX, i3).Value
                    Next

                    .Print1Tablica.Sort(New torvolio.GridRowComparer4YXXY(1, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))

                    ' Unlike the vertical variant, the temporary columns are removed before the
                    ' walk, so the final sort below must use real columns only.
                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 4

                    Dim LineDo4 As Integer = 1

                    ' The initial threshold is half the frame height of the first sorted row.
                    Dim LineDolyaVisota4 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecPoiskKopiaCeloeRamkaVisota, 0).Value) / 2

                    Dim LineDoTochkaY4 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecTochnoMinUgolTochkaY, 0).Value)

                    Dim NameDoc4 As String = .Print1Tablica.Item(StolbecNameDoc, 0).Value

                    Dim NomerVkladka4 As String
                    If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                        NomerVkladka4 = .Print1Tablica.Item(StolbecNomerVkladka, 0).Value
                    Else
                        NomerVkladka4 = .Print1Tablica.Item(StolbecNameVkladka, 0).Value
                    End If

                    For i3 = 0 To .Print1Tablica.Rows.Count - 1

                        Dim v1 As String = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                        Dim v2 As String
                        If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                            v2 = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                        Else
                            v2 = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                        End If
                        ' This pass uses the exact minimum-corner Y, while the sort above used
                        ' StolbecSortMinCoordY.
                        Dim v3 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecTochnoMinUgolTochkaY, i3).Value)

                        ' Resets as in the vertical variant: the new group's first row becomes the
                        ' reference and moves the counter up once.
                        If v1 <> NameDoc4 Or v2 <> NomerVkladka4 Then
                            'собьем линию счет при смене документа или обкладки

                            LineDoTochkaY4 = v3
                            LineDo4 = LineDo4 + 1
                            NameDoc4 = v1
                            NomerVkladka4 = v2
                        End If

                        ' Example: first row Y=500 with height 297 gives a threshold of 148.5. A
                        ' row at Y=490 checks 490 <= 500-148.5=351.5, which is false, so it stays
                        ' on the same line. A row at Y=200 checks 200 <= 490-148.5=341.5, which is
                        ' true, so it starts a new line.
                        If v3 <= LineDoTochkaY4 - LineDolyaVisota4 Then
                            LineDo4 = LineDo4 + 1
                        Else
                            LineDo4 = LineDo4
                        End If
                        .Print1Tablica.Item(StolbecByLine, i3).Value = LineDo4

                        LineDoTochkaY4 = v3

                        Dim LineDpolyaVisota4 As Double = torvolio.API.CDbl_Text(.Print1Tablica.Item(StolbecPoiskKopiaCeloeRamkaVisota, i3).Value) / 2
                        ' Opposite to the vertical variant, the threshold only shrinks here: it
                        ' keeps the smallest half-height seen so far.
                        If LineDolyaVisota4 > LineDpolyaVisota4 Then
                            LineDolyaVisota4 = LineDpolyaVisota4
                        End If
                    Next

                    ' The final order is document, then layout (number or name, the same choice
                    ' used above), then line, then the row's X. The If picks the layout column
                    ' directly because no temporary layout column exists any more.
                    .Print1Tablica.Sort(New torvolio.GridRowComparer4YXXY(1, StolbecNameDoc, If(.Radio_SortirovkaLayoutByOrder.Checked = True, StolbecNomerVkladka, StolbecNameVkladka), StolbecByLine, StolbecSortMinCoordX))

                End If

            End If

            ' List mode. Its two options pick one of four key sets: name only, code only, both, or
            ' neither.
            If .Radio_SortirovkaList.Checked = True Then

                'странно, в старых чертежах нет высот и длин самыходных форматов, а в новых про запас добавлены?? хотя это не мешает... только тормозит расчеты
                .Check_UchetImeniSort.Enabled = True
                .Check_UchetShifrSort.Enabled = True
                If (.Check_UchetImeniSort.Checked = True) Or (.Check_UchetShifrSort.Checked = True) Then
                    ' Name only: task, document, layout, sheet number.
                    If (.Check_UchetImeniSort.Checked = True) And (.Check_UchetShifrSort.Checked = False) Then

                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 4
                        'в данном варианте идет только в лоб гарантием нужной сортировки, уже без просто гарантии в промежутке
                        For i3 = 0 To .Print1Tablica.RowCount - 1
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                            If FormPrint.Check_Zadanie.Checked = False Then
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = 1
                            End If
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                            If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                            Else
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                            End If
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value
                        Next
                        .Print1Tablica.Sort(New torvolio.GridRowComparer4(1, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 4
                    End If

                    ' Code only: task, StolbecShifr, sheet number. Document and layout are left
                    ' out, so sheets with equal codes from different documents interleave by sheet
                    ' number.
                    If (.Check_UchetImeniSort.Checked = False) And (.Check_UchetShifrSort.Checked = True) Then

                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 3
                        'теперь изменим сортировку убрав сортировку по имени
                        For i3 = 0 To .Print1Tablica.RowCount - 1
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                            If FormPrint.Check_Zadanie.Checked = False Then
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = 1
                            End If
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecShifr, i3).Value
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value
                        Next
                        .Print1Tablica.Sort(New torvolio.GridRowComparer3(1, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 3
                    End If

                    ' Both: task, document, layout, code, sheet number, in five temporary columns.
                    If (.Check_UchetImeniSort.Checked = True) And (.Check_UchetShifrSort.Checked = True) Then

                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 5

                        For i3 = 0 To .Print1Tablica.RowCount - 1
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                            If FormPrint.Check_Zadanie.Checked = False Then
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 5, i3).Value = 1
                            End If
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                            If .Radio_SortirovkaLayoutByOrder.Checked = True Then
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                            Else
                                .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNameVkladka, i3).Value
                            End If
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecShifr, i3).Value
                            .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value
                        Next
                        .Print1Tablica.Sort(New torvolio.GridRowComparer5(1, .Print1Tablica.ColumnCount - 5, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                        .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 5

                    End If

                Else
                    ' Neither option is set. The three temporary columns hold task, sheet number
                    ' and document, and ClnColum keeps the widened count for indexing them.
                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 3
                    Dim ClnColum As Integer = .Print1Tablica.ColumnCount
                    'если сортировка списком, то надо добавить колонки, для гаранта что список чертежей будет по номеру при повторах
                    For i3 = 0 To .Print1Tablica.RowCount - 1
                        .Print1Tablica.Item(ClnColum - 3, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                        ' Here the task key is flattened to 1 only when both task sorting and
                        ' publishing by file are off. With either one on, the real task value
                        ' stays in the key.
                        If (FormPrint.Check_Zadanie.Checked = False) And (FormPrint.Check_PublishByFile.Checked = False) Then
                            .Print1Tablica.Item(ClnColum - 3, i3).Value = 1
                        End If

                        .Print1Tablica.Item(ClnColum - 2, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value 'сдесь важно сначало номер пишется, так как сортировка 3-на колонки по цифре... на всякий случай чтоб не слетело
                        .Print1Tablica.Item(ClnColum - 1, i3).Value = .Print1Tablica.Item(StolbecNameDoc, i3).Value
                    Next
                    ' The AsString comparer is used in this branch only, unlike the other list
                    ' branches.
                    .Print1Tablica.Sort(New torvolio.GridRowComparer3AsString(1, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                    .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 3
                End If

            End If

            ' Orders by task and then the page-number column, using two temporary keys.
            If .Radio_SortirovkaStranica.Checked = True Then
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 2



                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerStranici, i3).Value
                Next
                .Print1Tablica.Sort(New torvolio.GridRowComparer2AsString(1, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 2
            End If


            ' Orders by task, document number, layout number and sheet number. The layout number
            ' is used regardless of Radio_SortirovkaLayoutByOrder.
            If .Radio_SortirovkaVkladka.Checked = True Then
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount + 4
                'в старых чертежах может и не быть номера вкладки или имя пространства пользовательское??? мдя :(
                For i3 = 0 To .Print1Tablica.RowCount - 1
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = .Print1Tablica.Item(StolbecZadanie, i3).Value
                    If FormPrint.Check_Zadanie.Checked = False Then
                        .Print1Tablica.Item(.Print1Tablica.ColumnCount - 4, i3).Value = 1
                    End If
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 3, i3).Value = .Print1Tablica.Item(StolbecNomerNameDoc, i3).Value
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 2, i3).Value = .Print1Tablica.Item(StolbecNomerVkladka, i3).Value
                    .Print1Tablica.Item(.Print1Tablica.ColumnCount - 1, i3).Value = .Print1Tablica.Item(StolbecNomerLista, i3).Value
                Next
                .Print1Tablica.Sort(New torvolio.GridRowComparer4(1, .Print1Tablica.ColumnCount - 4, .Print1Tablica.ColumnCount - 3, .Print1Tablica.ColumnCount - 2, .Print1Tablica.ColumnCount - 1))
                .Print1Tablica.ColumnCount = .Print1Tablica.ColumnCount - 4
            End If

            ' Runs after whichever sorts were applied, and also when no mode was selected, so the
            ' row-number column matches the current row order.
            Call torvolio.Grid.SubPereNumerovatStolbec(.Print1Tablica, StolbecNomerStroka)

        End With

    End Sub

End Module
