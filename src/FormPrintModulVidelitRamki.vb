' Draws or clears X-shaped markers over the print frames listed in the print table, on a separate
' non-plotting layer in each open CAD drawing. VidelitRamki is the entry point. It checks the CAD
' connection and clears the layer from every open document through SkritRamki. When showing, it
' then calls PokazatRamki, which groups table rows by drawing path and draws two diagonals per
' frame, plus optional sheet-number text. Afterwards it may zoom to the markers, show a notice,
' and bring this form or CAD to the front, according to settings. Every routine runs under On
' Error Resume Next, so a failing CAD call is skipped and the loops carry on.
Imports jalrorio.torvolio

Module FormPrintModulVidelitRamki

    Sub VidelitRamki(Pokazat As Boolean, ShowMsg As Boolean)
        On Error Resume Next

        Dim StilTextForRamki As String = "RevShowFormat"

        ' Showing with an empty table exits before touching CAD, but hiding still goes ahead so
        ' that leftover markers can be removed.
        If Pokazat = True Then If FormPrint.Print1Tablica.RowCount = 0 Then Exit Sub

        If ModulStart.GetCADPodklusen(True) = False Then Exit Sub

        FormPrint.NewProgressBar.NewValue(0)
        FormPrint.NewProgressBar.Visible = True

        If Pokazat = True Then
            ' Clearing before drawing keeps markers from an earlier run from stacking up on the
            ' same layer.
            SkritRamki(StilTextForRamki)
            FormPrint.NewProgressBar.NewValue(0)
            PokazatRamki(StilTextForRamki)
        Else
            SkritRamki(StilTextForRamki)
        End If

        FormPrint.NewProgressBar.NewValue(0)
        FormPrint.NewProgressBar.Visible = False

        ' This also runs after hiding; the layer has just been deleted, so the selection normally
        ' comes back empty and the zoom returns without changing the view.
        If ParamFormNastrObshii.Settings.Check_VidelitZoomAll.Value = True Then ZoomToLinesOnLayer(StilTextForRamki)

        If ShowMsg = True Then
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieVidelitRamki.Value = True Then
                ' The notice is skipped while an automatic print run is in progress.
                If FormAutoPrintModulPrint.StartAutoPrint = False Then
                    If Pokazat = True Then TopMostMessageBox.Show(LangAllModul.Lang_VidelitRamkiCreate, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If Pokazat = False Then TopMostMessageBox.Show(LangAllModul.Lang_VidelitRamkiDelete, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

        ' The option chosen for the current action (show or hide) brings that window to the front.
        If (Pokazat = True And ParamFormNastrObshii.Settings.Radio_VidelitActiveRevers.Value = True) Or (Pokazat = False And ParamFormNastrObshii.Settings.Radio_NeVidelitActiveRevers.Value = True) Then API.SubActivationProgram(FormPrint)

        ' The two activation checks are independent, so if both options are set, the form is
        ' activated first and CAD last.
        If (Pokazat = True And ParamFormNastrObshii.Settings.Radio_VidelitActiveCAD.Value = True) Or (Pokazat = False And ParamFormNastrObshii.Settings.Radio_NeVidelitActiveCAD.Value = True) Then SubActivateCAD()
    End Sub

    Private Sub PokazatRamki(LayerName As String)

        On Error Resume Next

        Dim StilText As String = "ReversNPage"
        Dim StilFont As String = "ISOCPEUR"
        Dim ToLeft As Integer = 0
        Dim WidthFactor As Double = 1
        Dim TextHeight As Integer = 5
        Dim TextLayer As String = "5"


        With FormPrint.Print1Tablica

            ' Collects the distinct drawing paths; the array starts with one slot and grows only
            ' after that slot is filled, so rows with paths A, B, A give {A, B}.
            Dim UnicalName(0) As String
            Dim UnikalRow As Integer = 0
            For i = 0 To .RowCount - 1
                Dim FindNameBegin As String = .Item(FormPrintModul.StolbecDrawingFullPut, i).Value
                If Array.IndexOf(UnicalName, FindNameBegin) < 0 Then
                    If UnikalRow > 0 Then ReDim Preserve UnicalName(UnicalName.Length)

                    UnicalName(UnikalRow) = FindNameBegin
                    UnikalRow += 1
                End If
            Next
            Array.Sort(UnicalName)

            For i = 0 To UnicalName.Length - 1
                ' The maximum is reset on each outer pass because the inner row loop rescales the
                ' same progress bar.
                FormPrint.NewProgressBar.Maximum = UnicalName.Length
                FormPrint.NewProgressBar.NewValue(i)

                Dim FindNameBegin As String = UnicalName(i)

                ' Paths that GetAppDocument cannot match to an open document return Nothing and
                ' are skipped.
                ThisDrawing = GetAppDocument(FindNameBegin)
                If ThisDrawing Is Nothing Then Continue For

                DocActivate(FindNameBegin)

                LayerAdd(LayerName, LayerOnTrue, LayerLockFalse, LayerFreezeFalse, "1", "50", LayerPlotFalse, LayerActivateFalse)
                TextStylesAdd(StilText, StilFont, FontJirniiFalse, FontKursivFalse, 5, 1, 0)

                FormPrint.NewProgressBar.Maximum = .RowCount - 1

                ' Every row is rescanned for each drawing, and only rows whose path matches the
                ' current drawing are drawn.
                For j = 0 To .RowCount - 1
                    FormPrint.NewProgressBar.NewValue(j)

                    Dim FindNameInTable As String = .Item(FormPrintModul.StolbecDrawingFullPut, j).Value

                    If FindNameBegin = FindNameInTable Then

                        Dim FindVkladka As String = .Item(FormPrintModul.StolbecNameVkladka, j).Value
                        ' The stored point is the frame's upper-right corner, and the frame
                        ' extends toward smaller X and Y. For corner (420, 297), length 420 and
                        ' height 297, the lines run (420,297)-(0,0) and (420,0)-(0,297), forming
                        ' an X.
                        Dim CDblUgolX As Double = API.CDbl_Text(.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaX, j).Value)
                        Dim CDblUgolY As Double = API.CDbl_Text(.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaY, j).Value)
                        Dim CDblDlina As Double = API.CDbl_Text(.Item(FormPrintModul.StolbecPoiskKopiaCeloeRamkaDlina, j).Value)
                        Dim CDblVisota As Double = API.CDbl_Text(.Item(FormPrintModul.StolbecPoiskKopiaCeloeRamkaVisota, j).Value)
                        Dim CDblo_NomerLista As String = API.CStr_IsNothingNullEmptyToStr(.Item(FormPrintModul.StolbecNomerLista, j).Value)

                        LineAddByLayoutName(FindVkladka, CDblUgolX, CDblUgolY, CDblUgolX - CDblDlina, CDblUgolY - CDblVisota, LayerName, 1, "", "")
                        LineAddByLayoutName(FindVkladka, CDblUgolX, CDblUgolY - CDblVisota, CDblUgolX - CDblDlina, CDblUgolY, LayerName, 1, "", "")

                        If ParamFormNastrObshii.Settings.Check_VidelitAddNomerList.Value = True Then
                            ' The setting is converted to a number and kept as an Integer; the
                            ' frame height is divided by it, so height 297 with setting 10 gives
                            ' 29.7.
                            Dim TextMasht As Integer = API.CDbl_Text(ParamFormNastrObshii.Settings.Text_VidelitAddNomerList.Value)

                            Dim WidthAll As Double = CDblDlina
                            Dim HeightAll As Double = CDblVisota / TextMasht

                            ' The text is centred in the frame: with the numbers above, it goes at
                            ' (210, 148.5).
                            TextAddByNameLayout(FindVkladka, CDblUgolX - CDblDlina / 2, CDblUgolY - CDblVisota / 2, WidthAll, TextHeight, CDblo_NomerLista, HeightAll, ToLeft, WidthFactor, StilText, LayerName, TextLayer)

                        End If

                    End If
                Next
                ' Layer "0" is made current so the marker layer is not left active, and the marker
                ' layer is locked once drawing is done.
                LayerActivate("0")
                LayerSetLock(LayerName, LayerLockTrue)
            Next
        End With
    End Sub

    Private Sub SkritRamki(LayerName As String)
        On Error Resume Next

        FormPrint.NewProgressBar.Maximum = AppCAD.Documents.Count
        FormPrint.NewProgressBar.NewValue(0)

        ' The loop assigns each open document to ThisDrawing, the same variable PokazatRamki sets
        ' for each drawing it processes.
        For Each ThisDrawing In AppCAD.Documents
            FormPrint.NewProgressBar.NewValuePlusOdin()

            If LayerNameSushestvuet(LayerName) = True Then
                ' Only documents that have the layer are activated, and DoEvents lets the
                ' activation be processed before any objects are removed.
                DocActivateThisDrawing()
                System.Windows.Forms.Application.DoEvents()

                ' The current layer is switched to "0" first, because CAD will not delete the
                ' layer that is current.
                LayerActivate("0")
                LayerDeleteAllObject(LayerName)
                LayerDelete(LayerName)
            End If
        Next
    End Sub

    Sub ZoomToLinesOnLayer(LayerName As String)
        On Error Resume Next

        Dim NameLayout As String = LayoutGetActiveName()

        Dim SelectionSet = GetSelectionSetsRandomNameAdd(True)

        ' These are DXF group codes: 0 for entity type, 8 for layer, and 410 for layout name, so
        ' only LINE entities on this layer in the active layout are picked.
        Dim FilterType(2) As Short
        Dim FilterDxfData(2)

        FilterType(0) = 0
        FilterDxfData(0) = "LINE"
        FilterType(1) = 8
        FilterDxfData(1) = LayerName
        FilterType(2) = 410
        FilterDxfData(2) = NameLayout

        Dim ParamMode1 As Object = ParamMode.Mode5All
        ' For the CAD kinds numbered 7 and 8, a different selection-mode value is passed.
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then ParamMode1 = ParamMode.Mode11All

        SelectionSet.Select(ParamMode1, , , FilterType, FilterDxfData)

        If SelectionSet.Count = 0 Then Exit Sub

        Dim firstItem = True
        Dim minX As Double, minY As Double, maxX As Double, maxY As Double

        For Each myObject In SelectionSet

            If myObject Is Nothing Then Continue For

            Dim pnt1 = myObject.StartPoint
            Dim pnt2 = myObject.EndPoint

            Dim x1 As Double = pnt1(0), y1 As Double = pnt1(1)
            Dim x2 As Double = pnt2(0), y2 As Double = pnt2(1)

            ' The first line seeds the box with its start point as the minimum and its end point
            ' as the maximum; later lines widen it with both of their endpoints.
            If firstItem = True Then
                minX = x1
                minY = y1
                maxX = x2
                maxY = y2
                firstItem = False
            Else
                If x1 < minX Then minX = x1
                If y1 < minY Then minY = y1
                If x1 > maxX Then maxX = x1
                If y1 > maxY Then maxY = y1
                If x2 < minX Then minX = x2
                If y2 < minY Then minY = y2
                If x2 > maxX Then maxX = x2
                If y2 > maxY Then maxY = y2

            End If

        Next

        Dim myPoint1(2) As Double, myPoint2(2) As Double
        myPoint1(0) = minX
        myPoint1(1) = minY
        myPoint1(2) = 0
        myPoint2(0) = maxX
        myPoint2(1) = maxY
        myPoint2(2) = 0
        Dim deltaX As Double, deltaY As Double
        ' A 5% margin is added on each side, and a zero extent gets a margin of 1 instead. For X
        ' from 0 to 420, deltaX is 21 and the window spans -21 to 441.
        deltaX = (maxX - minX) * 0.05
        deltaY = (maxY - minY) * 0.05
        If deltaX = 0 Then deltaX = 1
        If deltaY = 0 Then deltaY = 1
        myPoint1(0) = myPoint1(0) - deltaX
        myPoint1(1) = myPoint1(1) - deltaY
        myPoint2(0) = myPoint2(0) + deltaX
        myPoint2(1) = myPoint2(1) + deltaY
        ZoomWindow(myPoint1, myPoint2)
    End Sub

End Module
