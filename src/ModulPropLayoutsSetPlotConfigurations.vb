''' <summary>
''' Applies edits made in the FormTempPropLayouts grid Tablica to drawing layouts: it renames
''' layouts, deletes them, or copies plot settings from grid columns onto each layout's plot
''' configuration. Every public method walks the rows in order and skips rows whose document or key
''' cells are empty. Before acting on a row, it points the shared ThisDrawing at that row's
''' document, found from the LColDocHWND text. Rows are chosen by the check column, by all rows in
''' RenameAll, or by all rows when AllCheck is True. NewPrinterName applies every setting column at
''' once, while each later New… method applies one column with the same comparisons.
''' </summary>
Module ModulPropLayoutsSetPlotConfigurations
    ''' <summary>
    ''' Deletes the layouts of checked rows after a Yes/No prompt, and a No answer returns before
    ''' anything changes. Rows are walked from last to first because a successful delete removes the
    ''' row with RemoveAt, which shifts every later index down by one. Walking backwards keeps the
    ''' indexes still to be visited valid. A row stays in the grid when
    ''' PlotConfigurationsDeleteByName returns False.
    ''' </summary>
    Sub DeleteCheck(ByRef FormPropLayouts As FormTempPropLayouts)
        ' With On Error Resume Next, a statement that raises an error is passed over and execution
        ' goes on with the next statement, so one failing row does not end the loop.
        On Error Resume Next
        ' OldHWND holds the document text of the previous processed row. It starts empty, so the
        ' first row that has a document always triggers a lookup.
        Dim OldHWND As String = ""
        If torvolio.TopMostMessageBox.Show(Lang_DeleteLayouts, NamePrograma,
                                     MessageBoxButtons.YesNo,
                                     MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        For ii = FormPropLayouts.Tablica.Rows.Count - 1 To 0 Step -1
            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If CheckBox = True Then
                Dim DocHWND As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
                ' Rows without a document or a layout name are passed over and stay in the grid.
                If DocHWND = "" Then Continue For
                ' ThisDrawing is looked up only when the document text differs from the previous
                ' processed row, so a run of rows from one document shares one lookup. The delete
                ' below runs after ThisDrawing has been set to this row's document.
                If OldHWND <> DocHWND Then
                    ThisDrawing = DocGetDocumentByHWND(DocHWND)
                End If
                OldHWND = DocHWND

                Dim LayoutName As String =
                         torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value)
                If LayoutName = "" Then Continue For
                ' Example: with five rows and rows 1 and 3 checked, the loop visits 4, 3
                ' (removed), 2, 1 (removed), 0. Removing row 3 does not move row 1, so the right
                ' row is removed next.
                If PlotConfigurationsDeleteByName(LayoutName) Then _
                    FormPropLayouts.Tablica.Rows.RemoveAt(ii)
            End If
        Next
        ' The message is shown once after the loop, whether or not any delete succeeded.
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Renames every row whose new-name cell differs from its current name, ignoring the check
    ''' column. ProverkaDublicatAddNomer runs first, so the new-name column has already been made
    ''' unique against the current names and against each other before any rename is attempted.
    ''' </summary>
    Sub RenameAll(ByRef FormPropLayouts As FormTempPropLayouts)
        On Error Resume Next
        Dim OldHWND As String = ""
        ProverkaDublicatAddNomer(FormPropLayouts)
        ' The progress bar has one step per grid row and is reset to zero before and after the
        ' loop. Skipped rows still advance it, because the step is taken before any skip test.
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            ' As in DeleteCheck, ThisDrawing changes only when the document text changes between
            ' processed rows, and the rename below runs after that switch.
            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value)
            If LayoutName = "" Then Continue For

            Dim NewLayoutName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, ii).Value)
            If NewLayoutName = "" Then Continue For

            ' Equal names mean there is nothing to do. After a successful rename, the old-name
            ' cell takes the new name, so the grid shows the layout's current name and a repeat
            ' run skips the row.
            If LayoutName <> NewLayoutName Then
                If PlotConfigurationsRenameByName(LayoutName, NewLayoutName) Then _
                    FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value = NewLayoutName
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Makes the new-name column unique. The list starts as a copy of every row's current name,
    ''' with one entry per row, so list index ii and row index ii always refer to the same row. Each
    ''' differing new name is passed through CpecSimvolZamenaCAD and then suffixed (1), (2), … until
    ''' it matches no entry. The result replaces that row's entry and cell, so later rows are
    ''' checked against names already handed out.
    ''' </summary>
    Private Sub ProverkaDublicatAddNomer(ByRef FormPropLayouts As FormTempPropLayouts)
        On Error Resume Next
        Dim List_NewLayoutName As New List(Of String)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            Dim LNName As String =
                     torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value)
            ' Empty current names are added as well, which keeps the list aligned with the rows.
            List_NewLayoutName.Add(LNName)
        Next
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            Dim LayoutName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value)
            If LayoutName = "" Then Continue For

            Dim NewLayoutName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, ii).Value)
            ' An empty target is skipped, as in the rename loop.
            If NewLayoutName = "" Then Continue For

            ' The difference test uses the raw cell text, before CpecSimvolZamenaCAD is applied.
            If LayoutName <> NewLayoutName Then
                Dim RezStr As String = torvolio.API.CpecSimvolZamenaCAD(NewLayoutName)
                Dim number As Integer = 1
                Dim RezStr2 As String = RezStr
                ' Worked example: current names X and Y, and both rows ask for C. Row 0 finds C
                ' absent from [X, Y], keeps C, and the list becomes [C, Y]. Row 1 finds C taken
                ' and C(1) free, giving [C, C(1)]. A request equal to another row's current name,
                ' such as row 0 asking for Y, becomes Y(1).
                While List_NewLayoutName.Contains(RezStr2)
                    ' The suffix is always appended to the base RezStr, not to the last attempt,
                    ' so attempts run C(1), C(2) rather than C(1)(2).
                    RezStr2 = RezStr & "(" & number & ")"
                    number += 1
                End While
                ' Replacing this row's own entry frees its old name for later rows. RenameAll then
                ' renames in the same ascending order, so the earlier row leaves that name before
                ' a later row takes it.
                List_NewLayoutName(ii) = RezStr2
                ' Writing the adjusted name back into the cell is what RenameAll reads next, so
                ' the suffixed name is the one sent to PlotConfigurationsRenameByName.
                FormPropLayouts.Tablica.Item(LColLayoutNewName, ii).Value = RezStr2
            End If
        Next
    End Sub
    ''' <summary>
    ''' Does the same per-row rename as RenameAll, but only for checked rows and without calling
    ''' ProverkaDublicatAddNomer first. New names therefore reach PlotConfigurationsRenameByName
    ''' exactly as typed, and the old-name cell changes only when that call returns True.
    ''' </summary>
    Sub RenameCheck(ByRef FormPropLayouts As FormTempPropLayouts)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        ' Unchecked rows still advance the progress bar and are otherwise left alone.
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim CheckBox As Boolean =
                FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If CheckBox = True Then
                Dim DocHWND As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
                If DocHWND = "" Then Continue For
                If OldHWND <> DocHWND Then
                    ThisDrawing = DocGetDocumentByHWND(DocHWND)
                End If
                OldHWND = DocHWND

                Dim LayoutName As String =
                     torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value)
                If LayoutName = "" Then Continue For

                Dim NewLayoutName As String =
                        torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, ii).Value)
                If NewLayoutName = "" Then Continue For

                If LayoutName <> NewLayoutName Then
                    If PlotConfigurationsRenameByName(LayoutName, NewLayoutName) Then _
                        FormPropLayouts.Tablica.Item(LColLayoutName, ii).Value = NewLayoutName
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Writes every setting column of a row onto the plot configuration found for that row's
    ''' LColLayoutHWND text, for checked rows, or for all rows when AllCheck is True. All cells are
    ''' read before the check test. Settings are applied in a fixed order: printer, paper, style,
    ''' plot area, orientation, Perevorot, centring, units, origin, plot-style use and hidden
    ''' objects.
    ''' </summary>
    Sub NewPrinterName(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim PrinterName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrinterName, ii).Value)
            ' A row with no printer text is skipped entirely, so none of its other columns are
            ' applied.
            If PrinterName = "" Then Continue For

            Dim PaperName As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPaperName, ii).Value)

            ' The paper cell is a combo box. The position of the shown paper name in its Items
            ' list is used below as a position among the keys of PrinterCanonicalToLocale for this
            ' printer, so both must list papers in the same order.
            Dim PaperCombobox As DataGridViewComboBoxCell = FormPropLayouts.Tablica.Rows(ii) _
                .Cells(LColPaperName)
            ' A paper name missing from the combo box gives -1, which leaves the configuration's
            ' paper unchanged.
            Dim NewPapetIndex As Integer = PaperCombobox.Items.IndexOf(PaperName)

            Dim PrintStil As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrintStil, ii).Value)

            Dim OblastPrint As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOblastPrint, ii).Value)

            Dim Orientation As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOrientation, ii).Value)

            ' Boolean columns are read as text and converted by Visual Basic's String to Boolean
            ' conversion, which accepts text such as True or False.
            Dim Perevorot As Boolean =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPerevorot, ii).Value)

            Dim Centrovka As Boolean =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColCentrovka, ii).Value)

            Dim Edinica As String =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColEdinica, ii).Value)

            ' Offsets are read as numbers, and each is compared with the matching coordinate of
            ' the current PlotOrigin further down.
            Dim SmechenieX As Double =
                    torvolio.API.CStr_IsNothingNullEmptyTo0(
                        FormPropLayouts.Tablica.Item(LColSmechenieX, ii).Value)
            Dim SmechenieY As Double =
                    torvolio.API.CStr_IsNothingNullEmptyTo0(
                        FormPropLayouts.Tablica.Item(LColSmechenieY, ii).Value)

            Dim UchetStilPrint As Boolean =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(
                        FormPropLayouts.Tablica.Item(LColUchetStilPrint, ii).Value)
            Dim SkritObjList As Boolean =
                    torvolio.API.CStr_IsNothingNullEmptyToStr(
                        FormPropLayouts.Tablica.Item(LColSkritObjList, ii).Value)

            ' The check cell is converted to Boolean directly, and AllCheck True makes every row
            ' count as checked.
            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                ' A Nothing result leaves the row unchanged, and the printer is set before the
                ' paper.
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    'Задаем новый принтер
                    Zxc.ConfigName = PrinterName

                    'новая бумага
                    If NewPapetIndex >= 0 Then
                        ' Example: a paper name at position 2 in the combo box picks the key at
                        ' position 2 of PrinterCanonicalToLocale(PrinterName). That key, not the
                        ' shown text, becomes CanonicalMediaName.
                        Dim ssss = PrinterCanonicalToLocale.Item(PrinterName).Keys(NewPapetIndex)
                        PaperName = ssss
                        Zxc.CanonicalMediaName = PaperName
                    End If

                    'Новый стил печати
                    If PrintStil = "None" Then PrintStil = ""
                    ' The text None in the style column has been turned into an empty string just
                    ' above. The style sheet is written even when it already matches.
                    Zxc.StyleSheet = PrintStil

                    'новая область печати
                    Dim OblastPrintObj As Integer = Zxc.PlotType
                    Dim OblastPrintInt As Integer
                    ' Plot area text maps to codes 0 to 5 in the order Display, Extents, Limits,
                    ' View, Window, Layout. The resulting code is written here without comparing
                    ' it to the current one.
                    Select Case OblastPrint
                        Case "Display" : OblastPrintInt = 0
                        Case "Extents" : OblastPrintInt = 1
                        Case "Limits" : OblastPrintInt = 2
                        Case "View" : OblastPrintInt = 3
                        Case "Window" : OblastPrintInt = 4
                        Case "Layout" : OblastPrintInt = 5
                    End Select
                    Zxc.PlotType = OblastPrintInt

                    'Новая ориентация
                    Dim BumagaX As Double, BumagaY As Double
                    ' Orientation is judged from paper size and current rotation. Paper wider than
                    ' tall counts as landscape, and equal sides do not. Landscape paper at
                    ' rotation 0 or 2, or other paper at rotation 1 or 3, reads as Album, and the
                    ' other combinations read as Portrait. NanoPaperObj2 is True at rotations 2
                    ' and 3 in every branch and False at 0 and 1.
                    PlotGetPaperSize(Zxc, BumagaX, BumagaY)
                    Dim bool_PlotPaperLandscape As Boolean = IIf(BumagaX > BumagaY, True, False)
                    Dim PlotPaperRotation As Integer = Zxc.PlotRotation
                    Dim NanoPaperObj1 As String = "Album"
                    Dim NanoPaperObj2 As Boolean
                    If bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        NanoPaperObj1 = "Album"
                        If PlotPaperRotation = 2 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        NanoPaperObj1 = "Portrait"
                        If PlotPaperRotation = 3 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        NanoPaperObj1 = "Portrait"
                        If PlotPaperRotation = 2 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        NanoPaperObj1 = "Album"
                        If PlotPaperRotation = 3 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    End If

                    ' When the reading already matches the cell, nothing changes. Otherwise 0 and
                    ' 1 swap, and 2 and 3 swap, which flips the Album/Portrait reading for the
                    ' same paper. Example: 297 × 210 paper at rotation 0 reads Album, and a
                    ' Portrait cell sets rotation 1. Text other than Album or Portrait matches no
                    ' branch.
                    If Orientation = NanoPaperObj1 Then
                    ElseIf Orientation = "Album" And PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 1
                    ElseIf Orientation = "Album" And PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 0
                    ElseIf Orientation = "Album" And PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 3
                    ElseIf Orientation = "Album" And PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 2
                    ElseIf Orientation = "Portrait" And PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 1
                    ElseIf Orientation = "Portrait" And PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 0
                    ElseIf Orientation = "Portrait" And PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 3
                    ElseIf Orientation = "Portrait" And PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 2
                    End If

                    ' The rotation is read again so the step below starts from the updated value.
                    ' NanoPaperObj2 came from the old rotation but still holds, because the
                    ' orientation step never moves a value between the {0, 1} and {2, 3} groups.
                    PlotPaperRotation = Zxc.PlotRotation
                    ' When Perevorot differs from NanoPaperObj2, the rotation moves by two (0↔2,
                    ' 1↔3). That changes which group it is in while keeping the Album/Portrait
                    ' reading, since 0 and 2, and also 1 and 3, read alike. Example: rotation 1
                    ' with Perevorot True becomes 3.
                    If Perevorot = NanoPaperObj2 Then
                    ElseIf PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 2
                    ElseIf PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 3
                    ElseIf PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 0
                    ElseIf PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 1
                    End If

                    ' Centring is compared with the current flag and written only for plot area
                    ' codes 0 to 4, so with code 5 (Layout) the flag is kept. PlotType here is the
                    ' value set above, so the new plot area decides.
                    Dim CentrovkaObj As Boolean = Zxc.CenterPlot
                    If Centrovka = CentrovkaObj Then
                    Else
                        Dim ll = Zxc.PlotType
                        Select Case ll
                            Case 0, 1, 2, 3, 4
                                Zxc.CenterPlot = Centrovka
                        End Select
                    End If

                    'Новая единица измерения
                    Dim EdinicaLL As Integer = Zxc.PaperUnits
                    ' inch maps to 0 and mm to 1, and PaperUnits is written only when the mapped
                    ' code differs from the current one.
                    Dim EdinicaObj As Integer
                    If Edinica = "inch" Then EdinicaObj = 0
                    If Edinica = "mm" Then EdinicaObj = 1
                    If EdinicaObj = EdinicaLL Then
                    Else
                        Zxc.PaperUnits = EdinicaObj
                    End If

                    'Новое смещение
                    Dim kkkk = Zxc.PlotOrigin
                    ' PlotOrigin is read as an array with X in element 0 and Y in element 1. Each
                    ' differing coordinate is written into that same array and the array is
                    ' assigned back, so the Y write carries any X change already made.
                    Dim pomeshenX As Double = kkkk(0)
                    Dim pomeshenY As Double = kkkk(1)
                    If SmechenieX = pomeshenX Then
                    Else
                        kkkk(0) = SmechenieX
                        Zxc.PlotOrigin = kkkk
                    End If
                    If SmechenieY = pomeshenY Then
                    Else
                        kkkk(1) = SmechenieY
                        Zxc.PlotOrigin = kkkk
                    End If

                    'Новая учитывать стиль печати
                    Dim UchetStilPrintObj As Boolean = Zxc.PlotWithPlotStyles
                    ' The plot-style flag and the hidden-object flag below are each written only
                    ' when they differ from the configuration's current value.
                    If UchetStilPrint = UchetStilPrintObj Then
                    Else
                        Zxc.PlotWithPlotStyles = UchetStilPrint
                    End If

                    'Новая скрыть обьекты (в видовом экране)
                    Dim SkritObjListObj As Boolean = Zxc.PlotHidden
                    If SkritObjList = SkritObjListObj Then
                    Else
                        Zxc.PlotHidden = SkritObjList
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Applies only the printer and paper columns. The printer is written only when it differs, and
    ''' the paper is resolved by combo-box position exactly as in NewPrinterName. Rows with an empty
    ''' printer or paper cell are skipped before the check test, so AllCheck cannot bring them in.
    ''' </summary>
    Sub NewBumagaName(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim PrinterName As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrinterName, ii).Value)
            If PrinterName = "" Then Continue For

            Dim PaperName As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPaperName, ii).Value)
            If PaperName = "" Then Continue For

            Dim PaperCombobox As DataGridViewComboBoxCell = FormPropLayouts.Tablica.Rows(ii) _
                .Cells(LColPaperName)
            Dim NewPapetIndex As Integer = PaperCombobox.Items.IndexOf(PaperName)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then

                    ' Comparing first avoids rewriting ConfigName when the row already names the
                    ' current printer, while the paper below is written whenever its position is
                    ' found.
                    If Zxc.ConfigName <> PrinterName Then
                        Zxc.ConfigName = PrinterName
                    End If

                    If NewPapetIndex >= 0 Then
                        Dim ssss = PrinterCanonicalToLocale.Item(PrinterName).Keys(NewPapetIndex)
                        PaperName = ssss
                        Zxc.CanonicalMediaName = PaperName
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Writes the style column onto each checked layout, or onto every layout with AllCheck, and it
    ''' writes without comparing to the current value. Both None and an empty cell end up as an
    ''' empty style sheet.
    ''' </summary>
    Sub NewStyleSheet(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim StyleSheet As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrintStil, ii).Value)
            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then

                    If StyleSheet = "None" Then StyleSheet = ""
                    Zxc.StyleSheet = StyleSheet
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
   End Sub
    ''' <summary>
    ''' Sets only the plot area code, using the same text-to-code table as NewPrinterName, and skips
    ''' the write when the code already matches. Continue For in the equal branch just ends the row,
    ''' since nothing else follows in the loop body.
    ''' </summary>
    Sub NewOblastPrint(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim OblastPrint = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOblastPrint, ii).Value)
            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim OblastPrintObj As Integer = Zxc.PlotType
                    Dim OblastPrintInt As Integer
                    Select Case OblastPrint
                        Case "Display" : OblastPrintInt = 0
                        Case "Extents" : OblastPrintInt = 1
                        Case "Limits" : OblastPrintInt = 2
                        Case "View" : OblastPrintInt = 3
                        Case "Window" : OblastPrintInt = 4
                        Case "Layout" : OblastPrintInt = 5
                    End Select

                    If OblastPrintInt = OblastPrintObj Then
                        Continue For
                    Else
                        Zxc.PlotType = OblastPrintInt
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the Album/Portrait column, using the same reading of paper size and rotation as
    ''' NewPrinterName. Every change stays inside the {0, 1} or {2, 3} pair, so the Perevorot state
    ''' of the layout is kept.
    ''' </summary>
    Sub NewOrientation(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim Obj = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOrientation, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim BumagaX As Double, BumagaY As Double
                    PlotGetPaperSize(Zxc, BumagaX, BumagaY)
                    Dim bool_PlotPaperLandscape As Boolean = IIf(BumagaX > BumagaY, True, False)
                    Dim PlotPaperRotation As Integer = Zxc.PlotRotation
                    ' Album is the starting value, so a rotation outside 0 to 3 reads as Album and
                    ' then matches none of the change branches.
                    Dim NanoPaperObj1 As String = "Album"
                    If bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        NanoPaperObj1 = "Album"
                    ElseIf bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        NanoPaperObj1 = "Portrait"
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        NanoPaperObj1 = "Portrait"
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        NanoPaperObj1 = "Album"
                    End If

                    ' Example: 210 × 297 paper at rotation 2 is not landscape and reads Portrait,
                    ' so an Album cell sets rotation 3.
                    If Obj = NanoPaperObj1 Then
                        Continue For
                    ElseIf Obj = "Album" And PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 1
                    ElseIf Obj = "Album" And PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 0
                    ElseIf Obj = "Album" And PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 3
                    ElseIf Obj = "Album" And PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 2
                    ElseIf Obj = "Portrait" And PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 1
                    ElseIf Obj = "Portrait" And PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 0
                    ElseIf Obj = "Portrait" And PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 3
                    ElseIf Obj = "Portrait" And PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 2
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the Perevorot column. NanoPaperObj2 is True for rotation 2 or 3 and False for 0
    ''' or 1 in each of the four branches. A mismatch shifts the rotation by two, which keeps the
    ''' Album/Portrait reading unchanged.
    ''' </summary>
    Sub NewPerevorot(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            ' The cell text is converted to Boolean like the other flag columns, and it is
            ' compared with the rotation-derived value below.
            Dim PerevorotObj As Boolean = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPerevorot, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim BumagaX As Double, BumagaY As Double
                    PlotGetPaperSize(Zxc, BumagaX, BumagaY)
                    Dim bool_PlotPaperLandscape As Boolean = IIf(BumagaX > BumagaY, True, False)
                    Dim PlotPaperRotation As Integer = Zxc.PlotRotation
                    Dim NanoPaperObj2 As Boolean
                    If bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        If PlotPaperRotation = 2 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        If PlotPaperRotation = 3 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 0 Or PlotPaperRotation = 2) Then
                        If PlotPaperRotation = 2 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    ElseIf Not bool_PlotPaperLandscape And (PlotPaperRotation = 1 Or PlotPaperRotation = 3) Then
                        If PlotPaperRotation = 3 Then
                            NanoPaperObj2 = True
                        Else
                            NanoPaperObj2 = False
                        End If
                    End If

                    ' Example: rotation 0 reads False, so a True cell sets rotation 2. Rotation 3
                    ' reads True, so a False cell sets rotation 1.
                    If PerevorotObj = NanoPaperObj2 Then
                        Continue For
                    ElseIf PlotPaperRotation = 0 Then
                        Zxc.PlotRotation = 2
                    ElseIf PlotPaperRotation = 1 Then
                        Zxc.PlotRotation = 3
                    ElseIf PlotPaperRotation = 2 Then
                        Zxc.PlotRotation = 0
                    ElseIf PlotPaperRotation = 3 Then
                        Zxc.PlotRotation = 1
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the centring flag, and only when the current plot area code is 0 to 4.
    ''' Configurations with code 5 keep their centring even when the cell differs.
    ''' </summary>
    Sub NewCenterPlot(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim CentrovkaObj As Boolean = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColCentrovka, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim CentrovkaLL As Boolean = Zxc.CenterPlot
                    If CentrovkaObj = CentrovkaLL Then
                        Continue For
                    Else
                        Dim ll = Zxc.PlotType
                        Select Case ll
                            Case 0, 1, 2, 3, 4
                                Zxc.CenterPlot = CentrovkaObj
                        End Select
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the units column, mapping inch to 0 and mm to 1, and writes PaperUnits only on
    ''' a difference.
    ''' </summary>
    Sub NewPaperUnits(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim Obj = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColEdinica, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    'Новая единица измерения
                    Dim EdinicaLL As Integer = Zxc.PaperUnits
                    Dim EdinicaObj As Integer
                    If Obj = "inch" Then EdinicaObj = 0
                    If Obj = "mm" Then EdinicaObj = 1
                    If EdinicaObj = EdinicaLL Then
                        Continue For
                    Else
                        Zxc.PaperUnits = EdinicaObj
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the X offset. Element 0 of the PlotOrigin array is replaced and the array is
    ''' assigned back, leaving Y as it was read. Example: origin (5, 10) and a cell of 7 give (7,
    ''' 10).
    ''' </summary>
    Sub NewSmechenieX(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim SmechenieXObj As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieX, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim kkkk = Zxc.PlotOrigin
                    Dim pomeshenX As Double = kkkk(0)
                    Dim pomeshenY As Double = kkkk(1)
                    ' An equal X ends the row without touching PlotOrigin.
                    If SmechenieXObj = pomeshenX Then
                        Continue For
                    Else
                        kkkk(0) = SmechenieXObj
                        Zxc.PlotOrigin = kkkk
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Mirror of NewSmechenieX for the Y offset in element 1. Example: origin (5, 10) and a cell of
    ''' 3 give (5, 3).
    ''' </summary>
    Sub NewSmechenieY(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim SmechenieYObj As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieY, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    Dim kkkk = Zxc.PlotOrigin
                    Dim pomeshenX As Double = kkkk(0)
                    Dim pomeshenY As Double = kkkk(1)
                    ' An equal Y ends the row without touching PlotOrigin.
                    If SmechenieYObj = pomeshenY Then
                        Continue For
                    Else
                        kkkk(1) = SmechenieYObj
                        Zxc.PlotOrigin = kkkk
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the plot-style-use flag, reading the cell as text converted to Boolean, and
    ''' writes PlotWithPlotStyles only when it differs from the current value.
    ''' </summary>
    Sub NewUchetStilPrint(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim UchetStilPrintObj As Boolean = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColUchetStilPrint, ii).Value)

            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    'Новая учитывать стиль печати
                    Dim UchetStilPrintObj2 As Boolean = Zxc.PlotWithPlotStyles
                    If UchetStilPrintObj = UchetStilPrintObj2 Then
                        Continue For
                    Else
                        Zxc.PlotWithPlotStyles = UchetStilPrintObj
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    ''' <summary>
    ''' Applies only the hidden-objects flag, with the same text-to-Boolean reading, and writes
    ''' PlotHidden only when it differs from the current value.
    ''' </summary>
    Sub NewSkritObjList(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllCheck As Boolean)
        On Error Resume Next
        Dim OldHWND As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For ii = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String =
                torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, ii).Value)
            If DocHWND = "" Then Continue For

            ' As in every method here, the document switch happens before the configuration lookup
            ' for the row.
            If OldHWND <> DocHWND Then
                ThisDrawing = DocGetDocumentByHWND(DocHWND)
            End If
            OldHWND = DocHWND

            Dim LayoutHWND As String =
    torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, ii).Value)

            Dim SkritObjListObj As Boolean = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColSkritObjList, ii).Value)
            Dim CheckBox As Boolean = FormPropLayouts.Tablica.Item(LColCheck, ii).Value
            If AllCheck Then CheckBox = True
            If CheckBox Then
                Dim Zxc = PlotConfigurationsGetByObjectHWND(LayoutHWND)
                If Zxc IsNot Nothing Then
                    'Новая скрыть обьекты (в видовом экране)
                    Dim SkritObjListObj2 As Boolean = Zxc.PlotHidden
                    If SkritObjListObj = SkritObjListObj2 Then
                        Continue For
                    Else
                        Zxc.PlotHidden = SkritObjListObj
                    End If
                End If
            End If
        Next
        ' The progress bar is returned to zero and the message is shown once, after all rows have
        ' been processed.
        FormPropLayouts.Progress_Table.NewValue(0)
        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub


End Module
