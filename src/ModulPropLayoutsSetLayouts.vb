' Applies edits made in a grid of drawing layouts back to the layouts, then shows a completion
' message. Each public routine walks the rows of FormPropLayouts.Tablica. A row carries a document
' handle, a layout name or layout handle, and the wanted plot settings. The shared ThisDrawing is
' switched to a row's document only when its handle differs from the previous row's, so rows
' grouped by document need one lookup per group. RenameAll runs ProverkaDublicatAddNomer before
' renaming so that new names don't collide, and routines taking AllCheck treat every row as
' checked when it is True.
Imports System.Reflection
Imports Microsoft.Win32
Imports Ionic.Zip
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet
Imports ClosedXML.Excel
Imports jalrorio.torvolio
Imports jalrorio.torvolio.API

''' <summary>
''' Holds no state of its own; the only state carried from row to row is each routine's local
''' LastDocHwnd and the shared ThisDrawing it drives.
''' </summary>
Module ModulPropLayoutsSetLayouts
    ''' <summary>
    ''' Deletes the layouts of checked rows after a Yes/No confirmation and removes a grid row only
    ''' when its layout was deleted, so rows whose LayoutDeleteByName returns False stay visible;
    ''' unlike the other routines it uses no progress bar.
    ''' </summary>
    Public Sub DeleteCheck(ByRef FormPropLayouts As FormTempPropLayouts)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        ' Answering No returns before any row is read, leaving both the drawing and the grid
        ' untouched.
        If TopMostMessageBox.Show(Lang_DeleteLayouts, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Walks from the last row to the first because RemoveAt shifts every later row up by one;
        ' going backwards means only already-visited rows move. With five rows, removing row 3
        ' leaves rows 0 to 2 at the indexes the loop still has to visit.
        For row = FormPropLayouts.Tablica.Rows.Count - 1 To 0 Step -1
            ' The check cell's value is converted to Boolean implicitly; a cell holding Nothing
            ' converts to False, so rows never ticked are skipped.
            Dim CellCheck As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If CellCheck Then
                Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
                If DocHWND = "" Then Continue For
                ' ThisDrawing is reassigned only when the document handle changes between
                ' consecutive rows; rows of one document that sit together share a single
                ' DocGetDocumentByHWND lookup, while interleaved documents repeat it.
                If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
                LastDocHwnd = DocHWND
                Dim LayoutName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, row).Value)
                ' A blank layout name leaves the row in the grid, since no delete is attempted for
                ' it.
                If LayoutName = "" Then Continue For
                ' The row is removed only after the layout call reports success, which keeps the
                ' grid in step with the drawing.
                If LayoutDeleteByName(LayoutName) Then
                    FormPropLayouts.Tablica.Rows.RemoveAt(row)
                End If
            End If
        Next
        ' The completion message appears even when no row was checked or every delete failed.
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Renames the layout of every row, checked or not, to the text in the new-name column.
    ''' ProverkaDublicatAddNomer runs first and may rewrite those new names with a numbered suffix,
    ''' so the names applied are the de-duplicated ones. After a successful rename the current-name
    ''' cell takes the new name, so a second run sees those rows as unchanged and makes no calls for
    ''' them.
    ''' </summary>
    Public Sub RenameAll(ByRef FormPropLayouts As FormTempPropLayouts)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        ProverkaDublicatAddNomer(FormPropLayouts)
        ' The progress bar is sized to the row count and stepped once per row before any skip
        ' test, so skipped rows still count toward it.
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            ' The document switch happens before the name checks, so a row with a blank name still
            ' changes ThisDrawing.
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, row).Value)
            If LayoutName = "" Then Continue For
            Dim LayoutNewName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, row).Value)
            If LayoutNewName = "" Then Continue For
            ' A row whose current name already equals the wanted one makes no rename call.
            If LayoutName <> LayoutNewName Then
                If LayoutRename(LayoutName, LayoutNewName) Then
                    FormPropLayouts.Tablica.Item(LColLayoutName, row).Value = LayoutNewName
                End If
            End If
        Next
        ' Resumes the grid's layout and re-enables it; RenameCheck does the same, while
        ' DeleteCheck and the New* routines leave both untouched.
        FormPropLayouts.Tablica.ResumeLayout()
        FormPropLayouts.Tablica.Enabled = True
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Makes each row's wanted new name unique against the names currently in the table and the
    ''' names already given to earlier rows. BlocksName holds one entry per row, indexed like the
    ''' grid; when a row gets its new name its slot is overwritten, which frees its old name for
    ''' later rows and reserves the new one. Example: rows A to B and B to A: row 0 finds B taken by
    ''' row 1 and gets B(1); the list becomes B(1), B, so row 1's A is free and kept.
    ''' </summary>
    Private Sub ProverkaDublicatAddNomer(ByRef FormPropLayouts As FormTempPropLayouts)
        'On Error Resume Next
        Dim BlocksName As New List(Of String)
        ' The first pass records every current name, blanks included, so index row in BlocksName
        ' always matches grid row row.
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            Dim LayoutNameHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, row).Value)
            BlocksName.Add(LayoutNameHwnd)
        Next

        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            Dim LayoutName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, row).Value)
            If LayoutName = "" Then Continue For
            Dim LayoutNewName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, row).Value)
            ' An empty new-name cell is skipped, as in RenameAll and RenameCheck.
            If LayoutNewName = "" Then Continue For
            ' The comparison uses the raw cell text; CpecSimvolZamenaCAD is applied only
            ' afterwards, to the name that goes into the list and back into the cell.
            If LayoutName <> LayoutNewName Then
                Dim LayoutNewNameOld As String = torvolio.API.CpecSimvolZamenaCAD(LayoutNewName)
                Dim Nomer As Integer = 1
                Dim LayoutNewNameAdd As String = LayoutNewNameOld
                ' The unsuffixed name is tested first, so a free name is kept as is; each retry
                ' appends a fresh number to the same base, giving Plan(1), then Plan(2), not
                ' Plan(1)(2).
                Do Until Not BlocksName.Contains(LayoutNewNameAdd)
                    LayoutNewNameAdd = LayoutNewNameOld & "(" & Nomer & ")"
                    Nomer = Nomer + 1
                Loop
                ' Writing the result to both the list and the grid cell makes later rows see it as
                ' taken and gives RenameAll the final target name.
                BlocksName(row) = LayoutNewNameAdd
                FormPropLayouts.Tablica.Item(LColLayoutNewName, row).Value = LayoutNewNameAdd
            End If
        Next
    End Sub
    ''' <summary>
    ''' Renames only checked rows through LayoutRenameAddNomer, passing True as its third argument,
    ''' and does not run ProverkaDublicatAddNomer, so new names go through as typed. On success the
    ''' current-name cell is set to the new-name cell's text.
    ''' </summary>
    Public Sub RenameCheck(ByRef FormPropLayouts As FormTempPropLayouts)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            ' Nothing in the check cell converts to False, so such a row is skipped.
            Dim CellCheck As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If CellCheck Then
                Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
                If DocHWND = "" Then Continue For
                If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
                LastDocHwnd = DocHWND
                Dim LayoutName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutName, row).Value)
                If LayoutName = "" Then Continue For
                Dim LayoutNewName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutNewName, row).Value)
                If LayoutNewName = "" Then Continue For
                If LayoutName <> LayoutNewName Then
                    ' The name cell changes only when the call returns True; a False result leaves
                    ' the grid showing the old name.
                    If LayoutRenameAddNomer(LayoutName, LayoutNewName, True) Then
                        FormPropLayouts.Tablica.Item(LColLayoutName, row).Value = LayoutNewName
                    End If
                End If
            End If
        Next
        FormPropLayouts.Tablica.ResumeLayout()
        FormPropLayouts.Tablica.Enabled = True
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Writes the whole set of plot settings from each selected row to its layout: printer, paper,
    ''' style table, plot area, orientation and flip, centring, paper units, plot offset, plot-style
    ''' use and PlotHidden. Layouts are found by object handle, not by name. Order matters here: the
    ''' plot type is set before the centring check reads it back, and the orientation is applied
    ''' before the flip so the flip works from the rotated value.
    ''' </summary>
    Public Sub NewPrinterName(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            ' The document switch happens before the check test, so unchecked rows also change
            ' ThisDrawing.
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PrinterName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrinterName, row).Value)
            ' A blank printer cell skips the whole row, so none of its other settings are applied
            ' either, even with AllCheck True.
            If PrinterName = "" Then Continue For
            Dim PaperName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPaperName, row).Value)           'MediaName
            ' The paper cell is a combo box; the media is chosen by the position of the selected
            ' text in the cell's item list, not by the text itself.
            Dim MyComboColumn As DataGridViewComboBoxCell = CType(FormPropLayouts.Tablica.Rows(row).Cells(LColPaperName), DataGridViewComboBoxCell)
            ' IndexOf gives -1 when the text is not among the items, and then the layout's media
            ' is left as it is.
            Dim i = MyComboColumn.Items.IndexOf(PaperName)
            Dim PrintStil As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrintStil, row).Value)
            Dim PrintLayout As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOblastPrint, row).Value)
            Dim Orientation As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOrientation, row).Value)
            Dim Perevorot As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPerevorot, row).Value)
            Dim Centrovka As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColCentrovka, row).Value)
            Dim PaperUnits As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColEdinica, row).Value)
            Dim PaperSmX As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieX, row).Value)
            Dim PaperSmY As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieY, row).Value)
            Dim PrintStilUchet As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColUchetStilPrint, row).Value)
            Dim SkritList As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColSkritObjList, row).Value)
            ' All cells are read before this test; AllCheck True overrides an unticked box, so
            ' every row with a printer is processed.
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                ' A layout handle that does not resolve yields Nothing, and the row is then
                ' skipped without error.
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    ' ConfigName is written before CanonicalMediaName, and the media key is taken
                    ' from the collection returned for this same printer, so both values refer to
                    ' one device.
                    l.ConfigName = PrinterName
                    If i >= 0 Then
                        ' The combo's item list and the Keys of the printer's collection must be
                        ' in the same order, because index i from one picks the entry from the
                        ' other. Example: if the chosen text is the third combo item, i is 2 and
                        ' the third key becomes CanonicalMediaName.
                        Dim valueNameMedia As String = PrinterCanonicalToLocale(PrinterName).Keys(i)
                        PaperName = valueNameMedia
                        l.CanonicalMediaName = PaperName 'CanonicalMediaName
                    End If
                    ' The literal None in the style cell means no style table and is written as an
                    ' empty string.
                    If PrintStil = "None" Then PrintStil = ""
                    l.StyleSheet = PrintStil
                    Dim AcPlotStyleDef As Integer = l.PlotType
                    Dim NPlotType As Integer
                    ' Area names map to plot type numbers 0 to 5; a text matching none of them
                    ' leaves NPlotType at 0, so the layout gets the Display type.
                    Select Case PrintLayout
                        Case "Display"
                            NPlotType = 0
                        Case "Extents"
                            NPlotType = 1
                        Case "Limits"
                            NPlotType = 2
                        Case "View"
                            NPlotType = 3
                        Case "Window"
                            NPlotType = 4
                        Case "Layout"
                            NPlotType = 5
                    End Select
                    ' Unlike NewOblastPrint, the plot type is written here without first comparing
                    ' it to the current one.
                    l.PlotType = NPlotType
                    Dim BaseX As Double
                    Dim BaseY As Double
                    ' PlotGetPaperSize fills BaseX and BaseY for the layout; PaperEdit is True
                    ' only when BaseX is strictly larger, so equal sides count as not PaperEdit.
                    PlotGetPaperSize(l, BaseX, BaseY)
                    Dim PaperEdit As Boolean = IIf(BaseX > BaseY, True, False)
                    Dim PlotRotat As Integer = l.PlotRotation
                    Dim OldPaperOriental As String = "Album"
                    Dim NewPerevorot As Boolean
                    ' The current orientation follows from paper shape and rotation together:
                    ' rotations 0 and 2 keep the shape's own orientation, and 1 and 3 swap it;
                    ' rotations 2 and 3 are read as flipped. Example: BaseX 297, BaseY 210,
                    ' rotation 1 gives Portrait, not flipped. A rotation outside 0 to 3 keeps the
                    ' defaults Album and not flipped.
                    If PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        OldPaperOriental = "Album"
                        If PlotRotat = 2 Then
                            NewPerevorot = True
                        Else
                            NewPerevorot = False
                        End If
                    ElseIf PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        OldPaperOriental = "Portrait"
                        If PlotRotat = 3 Then
                            NewPerevorot = True
                        Else
                            NewPerevorot = False
                        End If
                    ElseIf Not PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        OldPaperOriental = "Portrait"
                        If PlotRotat = 2 Then
                            NewPerevorot = True
                        Else
                            NewPerevorot = False
                        End If
                    ElseIf Not PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        OldPaperOriental = "Album"
                        If PlotRotat = 3 Then
                            NewPerevorot = True
                        Else
                            NewPerevorot = False
                        End If
                    End If
                    ' When the wanted orientation differs, 0 and 1 swap and 2 and 3 swap, so the
                    ' flipped state survives; the same swap serves both targets since there are
                    ' only two. An orientation text that is neither Album nor Portrait matches no
                    ' branch and changes nothing.
                    If Orientation = OldPaperOriental Then
                        'Not Change
                    ElseIf Orientation = "Album" And PlotRotat = 0 Then
                        l.PlotRotation = 1
                    ElseIf Orientation = "Album" And PlotRotat = 1 Then
                        l.PlotRotation = 0
                    ElseIf Orientation = "Album" And PlotRotat = 2 Then
                        l.PlotRotation = 3
                    ElseIf Orientation = "Album" And PlotRotat = 3 Then
                        l.PlotRotation = 2
                    ElseIf Orientation = "Portrait" And PlotRotat = 0 Then
                        l.PlotRotation = 1
                    ElseIf Orientation = "Portrait" And PlotRotat = 1 Then
                        l.PlotRotation = 0
                    ElseIf Orientation = "Portrait" And PlotRotat = 2 Then
                        l.PlotRotation = 3
                    ElseIf Orientation = "Portrait" And PlotRotat = 3 Then
                        l.PlotRotation = 2
                    End If
                    ' Flipping swaps 0 and 2, or 1 and 3. The step works from PlotRotation as set
                    ' by the orientation step above.
                    PlotRotat = l.PlotRotation
                    ' NewPerevorot still describes the layout after the orientation step, because
                    ' that step keeps rotations below 2 below 2. Example: wide paper at rotation
                    ' 0, row wants Portrait and flipped: the orientation step gives 1, then the
                    ' flip step gives 3.
                    If Perevorot = NewPerevorot Then
                        'Not Change
                    Else
                        If PlotRotat = 0 Then
                            l.PlotRotation = 2
                        ElseIf PlotRotat = 1 Then
                            l.PlotRotation = 3
                        ElseIf PlotRotat = 2 Then
                            l.PlotRotation = 0
                        ElseIf PlotRotat = 3 Then
                            l.PlotRotation = 1
                        End If
                    End If
                    Dim CenterPlot As Boolean = l.CenterPlot
                    If Centrovka = CenterPlot Then
                        'Not Change
                    Else
                        ' Centring is written only when the plot type, as set above, is 0 to 4;
                        ' with type 5, from the Layout area, a requested change is dropped.
                        Select Case l.PlotType
                            Case 0, 1, 2, 3, 4
                                l.CenterPlot = Centrovka
                        End Select
                    End If
                    Dim PaperUnitsStyle As Integer = l.PaperUnits
                    Dim PaperUnitsNew As Integer
                    ' Only inch and mm are recognised; any other text leaves PaperUnitsNew at 0,
                    ' the inch value, so the layout can be switched to inches.
                    If PaperUnits = "inch" Then 'AUnitsFormat.Inches
                        PaperUnitsNew = 0
                    End If
                    If PaperUnits = "mm" Then
                        PaperUnitsNew = 1 'AUnitsFormat.Millimeters
                    End If
                    If PaperUnitsNew = PaperUnitsStyle Then
                        'Not Change
                    Else
                        l.PaperUnits = PaperUnitsNew
                    End If
                    '####################################################################
                    Dim LayotOrigin As Object = l.PlotOrigin
                    ' PlotOrigin is used as a late-bound two-element pair, with X at index 0 and Y
                    ' at index 1.
                    Dim OldSmePX As Double = LayotOrigin(0)
                    Dim OldSmePY As Double = LayotOrigin(1)
                    If PaperSmX = OldSmePX Then
                        'Not Change
                    Else
                        LayotOrigin(0) = PaperSmX
                        ' The whole pair is assigned back after one element changes; if both X and
                        ' Y differ, the second assignment also carries the X change, because
                        ' LayotOrigin still holds it.
                        l.PlotOrigin = LayotOrigin
                    End If
                    If PaperSmY = OldSmePY Then
                        'Not Change
                    Else
                        LayotOrigin(1) = PaperSmY
                        l.PlotOrigin = LayotOrigin
                    End If
                    '####################################################################
                    Dim PlotWithPlotStyles As Boolean = l.PlotWithPlotStyles
                    ' The plot-style flag and the hidden-objects flag below are, like the other
                    ' settings, written only when the row differs from the layout.
                    If PrintStilUchet = PlotWithPlotStyles Then
                        'Not Change
                    Else
                        l.PlotWithPlotStyles = PrintStilUchet
                    End If
                    '#######################################################################
                    Dim PlotHidden As Boolean = l.PlotHidden
                    If SkritList = PlotHidden Then
                        'Not Change
                    Else
                        l.PlotHidden = SkritList
                    End If
                End If
            End If
        Next
        ' Only the progress bar is reset here; the grid's layout and enabled state are left as the
        ' caller set them.
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Applies only the printer and paper of selected rows. Unlike NewPrinterName it also skips
    ''' rows with a blank paper cell and rewrites ConfigName only when it differs from the row's
    ''' printer. The media is then chosen by the same index lookup against PrinterCanonicalToLocale.
    ''' </summary>
    Public Sub NewBumagaName(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PrinterName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrinterName, row).Value)
            If PrinterName = "" Then Continue For
            Dim PaperName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPaperName, row).Value)
            ' A blank paper cell skips the row, so a printer change alone is not applied from this
            ' routine.
            If PaperName = "" Then Continue For
            Dim MyComboColumn As DataGridViewComboBoxCell = CType(FormPropLayouts.Tablica.Rows(row).Cells(LColPaperName), DataGridViewComboBoxCell)
            Dim i = MyComboColumn.Items.IndexOf(PaperName)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    ' The printer is compared before writing, but the media below is written
                    ' whenever its index is found, even if it equals the current one.
                    If l.ConfigName <> PrinterName Then l.ConfigName = PrinterName
                    If i >= 0 Then
                        Dim valueNameMedia As String = PrinterCanonicalToLocale(PrinterName).Keys(i)
                        PaperName = valueNameMedia
                        l.CanonicalMediaName = PaperName 'CanonicalMediaName
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets the plot style table of each selected row's layout from the style column, writing it
    ''' without comparing it to the current one. Unlike NewPrinterName, a blank printer cell does
    ''' not skip the row here.
    ''' </summary>
    Public Sub NewStyleSheet(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PrintStil As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPrintStil, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    If PrintStil = "None" Then PrintStil = ""
                    l.StyleSheet = PrintStil
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets the plot area type of selected rows from the area column, using the same name-to-number
    ''' table as NewPrinterName, and writes it only when it differs from the layout's PlotType. An
    ''' unknown area text maps to 0, so such a row sets the layout to Display.
    ''' </summary>
    Public Sub NewOblastPrint(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PrintLayout As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOblastPrint, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim AcPlotStyleDef As Integer = l.PlotType
                    Dim NPlotType As Integer
                    Select Case PrintLayout
                        Case "Display"
                            NPlotType = 0
                        Case "Extents"
                            NPlotType = 1
                        Case "Limits"
                            NPlotType = 2
                        Case "View"
                            NPlotType = 3
                        Case "Window"
                            NPlotType = 4
                        Case "Layout"
                            NPlotType = 5
                    End Select
                    If NPlotType = AcPlotStyleDef Then
                        'Not Change
                    Else
                        l.PlotType = NPlotType
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets the Album or Portrait orientation of selected rows without touching the flip. The
    ''' current orientation is worked out from paper shape and rotation as in NewPrinterName; a
    ''' change swaps rotation 0 with 1 and 2 with 3, which keeps any flip.
    ''' </summary>
    Public Sub NewOrientation(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim Orientation As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColOrientation, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim BaseX As Double
                    Dim BaseY As Double
                    PlotGetPaperSize(l, BaseX, BaseY)
                    ' PaperEdit is True only when BaseX exceeds BaseY; with equal sides it is
                    ' False.
                    Dim PaperEdit As Boolean = IIf(BaseX > BaseY, True, False)
                    Dim PlotRotat As Integer = l.PlotRotation
                    ' Despite its name, OldPerevorot holds an orientation text here and stays
                    ' Album when the rotation is outside 0 to 3. Example: BaseX 210, BaseY 297 at
                    ' rotation 0 reads as Portrait, and asking for Album sets rotation 1.
                    Dim OldPerevorot As String = "Album"
                    If PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        OldPerevorot = "Album"
                    ElseIf PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        OldPerevorot = "Portrait"
                    ElseIf Not PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        OldPerevorot = "Portrait"
                    ElseIf Not PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        OldPerevorot = "Album"
                    End If
                    If Orientation = OldPerevorot Then
                        'Not Change
                    ElseIf Orientation = "Album" And PlotRotat = 0 Then
                        l.PlotRotation = 1
                    ElseIf Orientation = "Album" And PlotRotat = 1 Then
                        l.PlotRotation = 0
                    ElseIf Orientation = "Album" And PlotRotat = 2 Then
                        l.PlotRotation = 3
                    ElseIf Orientation = "Album" And PlotRotat = 3 Then
                        l.PlotRotation = 2
                    ElseIf Orientation = "Portrait" And PlotRotat = 0 Then
                        l.PlotRotation = 1
                    ElseIf Orientation = "Portrait" And PlotRotat = 1 Then
                        l.PlotRotation = 0
                    ElseIf Orientation = "Portrait" And PlotRotat = 2 Then
                        l.PlotRotation = 3
                    ElseIf Orientation = "Portrait" And PlotRotat = 3 Then
                        l.PlotRotation = 2
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets or clears the flip of selected rows while keeping the orientation. Rotations 2 and 3
    ''' count as flipped whatever the paper shape, and a change swaps 0 with 2 and 1 with 3.
    ''' </summary>
    Public Sub NewPerevorot(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim Perevorot As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColPerevorot, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim BaseX As Double
                    Dim BaseY As Double
                    PlotGetPaperSize(l, BaseX, BaseY)
                    Dim PaperEdit As Boolean = IIf(BaseX > BaseY, True, False)
                    Dim PlotRotat As Integer = l.PlotRotation
                    Dim OldPerevorot As Boolean
                    ' All four branches reduce to flipped when the rotation is 2 or 3. A rotation
                    ' outside 0 to 3 leaves OldPerevorot False and matches no swap branch below,
                    ' so that layout is left unchanged.
                    If PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        If PlotRotat = 2 Then
                            OldPerevorot = True
                        Else
                            OldPerevorot = False
                        End If
                    ElseIf PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        If PlotRotat = 3 Then
                            OldPerevorot = True
                        Else
                            OldPerevorot = False
                        End If
                    ElseIf Not PaperEdit And (PlotRotat = 0 Or PlotRotat = 2) Then
                        If PlotRotat = 2 Then
                            OldPerevorot = True
                        Else
                            OldPerevorot = False
                        End If
                    ElseIf Not PaperEdit And (PlotRotat = 1 Or PlotRotat = 3) Then
                        If PlotRotat = 3 Then
                            OldPerevorot = True
                        Else
                            OldPerevorot = False
                        End If
                    End If
                    ' Example: rotation 1 and the row asks for a flip; the layout is read as not
                    ' flipped, so the rotation becomes 3.
                    If Perevorot = OldPerevorot Then
                        'Not Change
                    ElseIf PlotRotat = 0 Then
                        l.PlotRotation = 2
                    ElseIf PlotRotat = 1 Then
                        l.PlotRotation = 3
                    ElseIf PlotRotat = 2 Then
                        l.PlotRotation = 0
                    ElseIf PlotRotat = 3 Then
                        l.PlotRotation = 1
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets plot centring for selected rows when it differs from the layout's CenterPlot, but only
    ''' for plot types 0 to 4. Layouts of type 5 keep their centring whatever the row says.
    ''' </summary>
    Public Sub NewCenterPlot(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim Centrovka As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColCentrovka, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim CenterPlot As Boolean = l.CenterPlot
                    If Centrovka = CenterPlot Then
                        'Not Change
                    Else
                        Select Case l.PlotType
                            Case 0, 1, 2, 3, 4
                                l.CenterPlot = Centrovka
                        End Select
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets paper units for selected rows: inch maps to 0, and mm to 1. Any other text also yields
    ''' 0, and the value is written only when it differs from the layout's PaperUnits.
    ''' </summary>
    Public Sub NewPaperUnits(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PaperUnits As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColEdinica, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim PaperUnitsStyle As Integer = l.PaperUnits
                    Dim PaperUnitsNew As Integer
                    If PaperUnits = "inch" Then 'AUnitsFormat.Inches
                        PaperUnitsNew = 0
                    End If
                    If PaperUnits = "mm" Then
                        PaperUnitsNew = 1 'AUnitsFormat.Millimeters
                    End If
                    If PaperUnitsNew = PaperUnitsStyle Then
                        'Not Change
                    Else
                        l.PaperUnits = PaperUnitsNew
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Changes only the X part of the plot offset for selected rows. It reads the current
    ''' PlotOrigin pair, replaces element 0 when it differs from the row's X value, and assigns the
    ''' pair back, so Y is written with the value just read.
    ''' </summary>
    Public Sub NewSmechenieX(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PaperSmX As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieX, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim LayotOrigin As Object = l.PlotOrigin
                    Dim OldSmeX As Double = LayotOrigin(0)
                    Dim OldSmeY As Double = LayotOrigin(1)
                    If PaperSmX = OldSmeX Then
                        'Not Change
                    Else
                        LayotOrigin(0) = PaperSmX
                        l.PlotOrigin = LayotOrigin
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Counterpart of NewSmechenieX for Y: element 1 of the PlotOrigin pair is replaced when it
    ''' differs, and the pair is written back, so X goes back as it was read.
    ''' </summary>
    Public Sub NewSmechenieY(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PaperSmY As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica.Item(LColSmechenieY, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim LayotOrigin As Object = l.PlotOrigin
                    Dim OldSme As Double = LayotOrigin(0)
                    Dim OldSmeY As Double = LayotOrigin(1)
                    If PaperSmY = OldSmeY Then
                        'Not Change
                    Else
                        LayotOrigin(1) = PaperSmY
                        l.PlotOrigin = LayotOrigin
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets whether each selected layout plots with its plot styles. The row's cell is read as text
    ''' and converted implicitly to Boolean, and PlotWithPlotStyles is written only when that value
    ''' differs.
    ''' </summary>
    Public Sub NewUchetStilPrint(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim PrintStilUchet As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColUchetStilPrint, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim PlotWithPlotStyles As Boolean = l.PlotWithPlotStyles
                    If PrintStilUchet = PlotWithPlotStyles Then
                        'Not Change
                    Else
                        l.PlotWithPlotStyles = PrintStilUchet
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    ''' <summary>
    ''' Sets PlotHidden for selected rows from the row's cell, writing it only when it differs from
    ''' the layout's current value; no other plot setting is touched.
    ''' </summary>
    Public Sub NewSkritObjList(ByRef FormPropLayouts As FormTempPropLayouts, AllCheck As Boolean)
        'On Error Resume Next
        Dim LastDocHwnd As String = ""
        FormPropLayouts.Progress_Table.Maximum = FormPropLayouts.Tablica.Rows.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        For row As Integer = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim DocHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColDocHWND, row).Value)
            If DocHWND = "" Then Continue For
            If LastDocHwnd <> DocHWND Then ThisDrawing = DocGetDocumentByHWND(DocHWND)
            LastDocHwnd = DocHWND
            Dim LayoutHwnd As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColLayoutHWND, row).Value)
            Dim SkritList As Boolean = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica.Item(LColSkritObjList, row).Value)
            Dim CheckAktive As Boolean = FormPropLayouts.Tablica.Item(LColCheck, row).Value
            If AllCheck Then CheckAktive = True
            If CheckAktive Then
                Dim l = LayoutGetByObjectHWND(LayoutHwnd)
                If l IsNot Nothing Then
                    Dim PlotHidden As Boolean = l.PlotHidden
                    If SkritList = PlotHidden Then
                        'Not Change
                    Else
                        l.PlotHidden = SkritList
                    End If
                End If
            End If
        Next
        FormPropLayouts.Progress_Table.NewValue(0)
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
End Module
