' Builds and applies a batch edit of one stamp attribute across the drawings listed in
' FormPrint.Print1Tablica. SubStartAtributIzmenit copies, for each print-table row, the current
' value of the chosen field, its attribute name from the stamp settings, a block handle and the
' drawing location into the edit form's grid, then fills the new-value column from
' Control_NomerName.GetName. SubAtributIzmenit then walks that grid, activates each drawing and
' layout, writes the new value into the block by handle and, on success, copies it back into the
' print table. Both subs rely on grid row i matching print-table row i, so SubStartAtributIzmenit
' must run first.
Imports jalrorio.torvolio

Module FormAtributIzmenitModul
    ''' <summary>
    ''' Column indexes of the edit grid, shared by both subs. Column 0 holds the value currently in
    ''' the print table, column 1 the value to write, and column 6 the print-table column number
    ''' used for the write-back. The grid's columns must sit at these positions for both subs to
    ''' read and write the right cells.
    ''' </summary>
    Public AtrIzmColumnStaroe As Integer = 0
    Public AtrIzmColumnNew As Integer = 1
    Public AtrIzmColumnNameFile As Integer = 2
    Public AtrIzmColumnNameVkladka As Integer = 3
    Public AtrIzmColumnBlockHWND As Integer = 4
    Public AtrIzmColumnNameAtribut As Integer = 5
    Public AtrIzmColumnAtribut As Integer = 6
    Public AtrIzmColumnDrawingFullPut As Integer = 7
    Public Sub SubStartAtributIzmenit(ByRef FormAtributIzmenit As FormTempAtributIzmenit)
        ' Any runtime error is ignored and execution continues at the next statement, so a failing
        ' cell read does not stop the fill.
        On Error Resume Next

        Dim NewName As String = ""
        Dim OldName As String = ""
        Dim Blok As String = ""

        ' Clearing first is what lets the row added in each pass get index i, matching the
        ' print-table row being copied.
        FormAtributIzmenit.Tablica.Rows.Clear()
        Dim name_Str As Integer
        ' Stolb selects which print-table field is edited. Values 1 to 10 pick the numbered
        ' attribute columns, and 40, 41, 42, 43 and 45 pick the NomerLista, Naimenovanie, Shifr,
        ' NomerStranici and Revizia columns. A value that converts to zero falls back to 1.
        Dim Stolb As Integer = API.CDbl_Text(FormAtributIzmenit.Combo_NomerAtributa.Text)
        If Stolb = 0 Then Stolb = 1
        For i = 0 To FormPrint.Print1Tablica.RowCount - 1
            'Atribut 
            If Stolb = 1 Then
                ' Numbered attributes always take the block handle from the frame block column.
                ' Attribute k reads settings field Text_ImiaAtribut(k-1); for example, Stolb 3
                ' reads StolbecAtribut3 and Text_ImiaAtribut2.
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut1, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut0.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut1
            End If
            If Stolb = 2 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut2, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut2
            End If
            If Stolb = 3 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut3, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut2.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut3
            End If
            If Stolb = 4 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut4, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut3.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut4
            End If
            If Stolb = 5 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut5, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut4.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut5
            End If
            If Stolb = 6 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut6, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut5.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut6
            End If
            If Stolb = 7 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut7, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut6.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut7
            End If
            If Stolb = 8 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut8, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut7.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut8
            End If
            If Stolb = 9 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut9, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut8.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut9
            End If
            If Stolb = 10 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecAtribut10, i).Value
                OldName = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut9.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecAtribut10
            End If

            'Lista 
            If Stolb = 40 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecNomerLista, i).Value

                OldName = ParamFormNastrShtampBlock.Settings.Text_NomerListaAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecNomerLista

                ' When the stamp is a separate block, the handle from the frame block is replaced
                ' by this field's own object handle column. The same swap is repeated for 41, 42,
                ' 43 and 45.
                If ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value = True Then
                    Blok = FormPrint.Print1Tablica.Item(StolbecNomerListaObjHWND, i).Value
                End If
            End If
            'Naimenovanie
            If Stolb = 41 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecNaimenovanie, i).Value

                OldName = ParamFormNastrShtampBlock.Settings.Text_NaimenovanieAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecNaimenovanie

                If ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value = True Then
                    Blok = FormPrint.Print1Tablica.Item(StolbecNaimenovanieObjHWND, i).Value
                End If
            End If
            'Shifr 
            If Stolb = 42 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecShifr, i).Value

                OldName = ParamFormNastrShtampBlock.Settings.Text_ShifrAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecShifr

                If ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value = True Then
                    Blok = FormPrint.Print1Tablica.Item(StolbecShifrObjHWND, i).Value
                End If
            End If
            'Nomer_Stranici 
            If Stolb = 43 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecNomerStranici, i).Value

                OldName = ParamFormNastrShtampBlock.Settings.Text_NomerStraniciAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecNomerStranici

                If ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value = True Then
                    Blok = FormPrint.Print1Tablica.Item(StolbecNomerStraniciObjHWND, i).Value
                End If
            End If
            'Revizia 
            If Stolb = 45 Then
                NewName = FormPrint.Print1Tablica.Item(StolbecRevizia, i).Value

                OldName = ParamFormNastrShtampBlock.Settings.Text_ReviziaAtribut1.Value
                Blok = FormPrint.Print1Tablica.Item(StolbecRamkaBlockHWND, i).Value
                name_Str = StolbecRevizia

                If ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value = True Then
                    Blok = FormPrint.Print1Tablica.Item(StolbecReviziaObjHWND, i).Value
                End If
            End If

            Dim NameDok As String = FormPrint.Print1Tablica.Item(StolbecNameDoc, i).Value
            Dim NameVkladka As String = FormPrint.Print1Tablica.Item(StolbecNameVkladka, i).Value
            Dim DrawingFullPut As String = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value

            ' Because the grid was cleared, Rows.Add gives the new row index i, so Item(column, i)
            ' addresses the row just added.
            FormAtributIzmenit.Tablica.Rows.Add("")
            ' The value now in the print table goes into column 0. name_Str stores the print-table
            ' column number that SubAtributIzmenit later uses to write the new value back.
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnStaroe, i).Value = NewName
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnNameFile, i).Value = NameDok
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnDrawingFullPut, i).Value = DrawingFullPut
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnNameVkladka, i).Value = NameVkladka
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnBlockHWND, i).Value = Blok
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnNameAtribut, i).Value = OldName
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnAtribut, i).Value = name_Str
        Next i

        ' Numbering starts at the value typed in the start field and rises by one per row. With
        ' start 5 and three rows, the three GetName calls receive 5, 6 and 7.
        Dim Number_name As Integer = API.CDbl_Text(FormAtributIzmenit.Control_NomerName.Text_StartNomer.Text)
        Dim Raz As String = FormAtributIzmenit.Text_Razdelitel.Text

        For i = 0 To FormAtributIzmenit.Tablica.Rows.Count - 1
            Dim PosledovatelnostYes As Boolean = True

            ' PosledovatelnostYes is reset to True before each call. GetName also receives the
            ' print table, the template text, row index i and the separator.
            Dim NewName2 As String = FormAtributIzmenit.Control_NomerName.GetName(FormPrint.Print1Tablica, FormAtributIzmenit.Text_StrokaNameFile.Text, i, Number_name, Raz, PosledovatelnostYes, "", "")
            FormAtributIzmenit.Tablica.Item(AtrIzmColumnNew, i).Value = NewName2
            Number_name = Number_name + 1
            FormAtributIzmenit.Tablica.Refresh()
        Next i
        ' Leaves row 0 selected and the grid focused once both columns are filled.
        Grid.SubVidelitStroku(FormAtributIzmenit.Tablica, 0)
        FormAtributIzmenit.Tablica.Focus()

    End Sub


    Public Sub SubAtributIzmenit(ByRef FormAtributIzmenit As FormTempAtributIzmenit)
        ' Errors are ignored, so a row whose cell read fails still goes through the remaining
        ' steps with whatever values were read.
        On Error Resume Next
        ' Prervat is cleared at the start so an interruption from an earlier run does not stop
        ' this one. It is then checked once per row.
        Prervat = False
        Dim OshibkiCount As Integer = 0

        With FormAtributIzmenit

            ' Without a CAD connection, the sub leaves before touching the progress bar or the
            ' grid.
            If GetCADPodklusen(True) = False Then Exit Sub

            .ZProgress.Maximum = .Tablica.Rows.Count - 1
            For i = 0 To .Tablica.Rows.Count - 1
                .ZProgress.NewValuePlusOdin()

                ' When the flag is set, the loop shows the interrupted message and exits before
                ' handling this row. Rows already written stay written, and the completion message
                ' below still appears.
                If Prervat = True Then
                    MessageProcessPrervan()
                    Exit For
                End If

                ' Highlights the row being processed so progress is visible in the grid.
                Grid.SubVidelitStroku(.Tablica, i)

                Dim NewName As String = .Tablica.Item(AtrIzmColumnNew, i).Value
                Dim NameDok As String = .Tablica.Item(AtrIzmColumnNameFile, i).Value
                Dim NameVkladka As String = .Tablica.Item(AtrIzmColumnNameVkladka, i).Value
                Dim DrawingFullPut As String = .Tablica.Item(AtrIzmColumnDrawingFullPut, i).Value
                Dim Blok As String = .Tablica.Item(AtrIzmColumnBlockHWND, i).Value
                Dim NameAtribut As String = .Tablica.Item(AtrIzmColumnNameAtribut, i).Value
                ' This is a column number in the print table, not in this grid; it was stored by
                ' SubStartAtributIzmenit.
                Dim name_Str As Integer = .Tablica.Item(AtrIzmColumnAtribut, i).Value


                ' Activates the drawing by its full path, then the layout by its tab name, so the
                ' handle lookup that follows runs in that drawing and layout.
                Dim Zapisano As Boolean = DocActivate(DrawingFullPut)
                LayoutActivateByName(NameVkladka)
                ' AtributIzmenitByHWND sits on the left of AndAlso, so it is called even when
                ' activation failed. The row counts as written only if both calls returned True.
                Zapisano = AtributIzmenitByHWND(Blok, NameAtribut, NewName) AndAlso Zapisano
                ' The write-back uses the same row index i, so the print table must keep its row
                ' order between filling this table and running the change. The print table is
                ' updated only if the drawing was activated and the block found by its handle.
                If Zapisano Then
                    FormPrint.Print1Tablica.Item(name_Str, i).Value = NewName
                Else
                    OshibkiCount = OshibkiCount + 1
                End If

            Next i
            ' Failures are reported once, as a count after the loop, instead of row by row. The
            ' completion message follows whether or not any row failed.
            If OshibkiCount > 0 Then
                MsgBox("Attribute was not changed in " & OshibkiCount & " row(s).", MsgBoxStyle.Exclamation)
            End If
            MessageProcessCompleted()
        End With
    End Sub

End Module
