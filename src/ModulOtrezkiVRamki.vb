''' <summary>
''' Finds line segments whose lengths match template frame sizes at a given scale, then turns each
''' closed outline they form into a rectangle polyline. SubStartLineToFormat collects the scales
''' from FormPrint. When AppMarkaCAD is 2 it calls SubStartOtrzkiVramki once for each nonzero scale;
''' otherwise it makes one call to SubStartGIBRIDOtrzkiVramki. For each chosen layout,
''' SubStartOtrzkiVramki zooms to extents and sweeps the visible area with vertical, then
''' horizontal, crossing selections. It keeps segments whose scaled length is a template size, drops
''' coincident ones using the shared MassivPoiskDublikatov array, builds regions from the rest and
''' replaces each region with a closed polyline on its bounding box. Progress and cancellation go
''' through the shared Zagruzka fields and prervat.
''' </summary>
Module ModulOtrezkiVRamki
    ''' <summary>
    ''' Shared scratch list of normalised segment coordinates, rebuilt for every layout. Entry i
    ''' always describes selobj(i) of the same pass, and the duplicate search depends on that index
    ''' alignment.
    ''' </summary>
    Public MassivPoiskDublikatov() As TypeMassivPoiskDublikatov

    ''' <summary>
    ''' One segment reduced to its extent: sX and sY are the smaller x and y of its two ends, eX and
    ''' eY the larger, each rounded to 3 decimals. EtoDublicat is set when an earlier entry has the
    ''' same four values.
    ''' </summary>
    Public Structure TypeMassivPoiskDublikatov
        Public sX As Double
        Public sY As Double
        Public eX As Double
        Public eY As Double
        Public EtoDublicat As Boolean
        Public ObjHWND As String
        Public Index As Integer
    End Structure

    ''' <summary>
    ''' Runs one scale through every selected layout. MashtabRamki divides each segment length
    ''' before it is compared with template sizes, and multiplies the smallest template size to give
    ''' the sweep spacing. Under On Error Resume Next a failing statement is skipped and the next
    ''' one runs. When prervat is set, the next check hides the progress form and leaves without
    ''' calling SubActivateCAD.
    ''' </summary>
    Sub SubStartOtrzkiVramki(MashtabRamki As Double)
        On Error Resume Next
        Dim ik As Integer = 0
        Dim sP(0 To 2) As Double
        Dim eP(0 To 2) As Double
        Dim mshP(0 To 2) As Double
        Dim meP(0 To 2) As Double
        Dim s_dlinaLine As Double
        Dim layoutOtrezki As Object
        Dim zams_sr1 As Object
        Dim zams_sr2 As Object
        Dim MinRazmerRamki As Integer
        Dim sP1(0 To 2) As Double
        Dim eP1(0 To 2) As Double
        Dim check_shablones As Integer
        Dim LayerName As String = "RevOtrezkiFormat"
        Dim selectionset As Object
        Dim countpoint As Integer

        ' Created before any layout is processed; the same layer is added again later, just before
        ' its contents in the layout are deleted.
        LayerAdd(LayerName, True, False, False, 1, "30", False, True)

        For Each Layout As Object In ThisDrawing.Layouts

            Dim NameYacheiki As String
            NameYacheiki = Layout.Name

            'запускаем в выбраных вкладках
            If FormPrint.Check_VModeli.Checked = True And FormPrint.Check_VListe.Checked = False Then
                ' With only the model box ticked, every layout except Model is skipped. With only
                ' the sheet box ticked, Model is skipped below. With both or neither ticked, all
                ' layouts are processed.
                If NameYacheiki <> "Model" Then Continue For
            End If
            If FormPrint.Check_VModeli.Checked = False And FormPrint.Check_VListe.Checked = True Then
                If NameYacheiki = "Model" Then Continue For
            End If

            ' Activated first so that the zoom and the view variables read below describe this
            ' layout.
            LayoutActivateByName(NameYacheiki)

            ZagruzkaNameProcess = Lang_PoiskOtrezkiCreatePolyline
            ZagruzkaItemProgressBar = 0
            ZagruzkaDocName = ""
            ' Progress runs from 0 to 10 for each layout; five later steps each add 1.
            ZagruzkaMaximum = 10
            ZagruzkaFormShow = True
            'выполняем если есть рамки
            MinRazmerRamki = GetMinRazmerVsehShablonov()

            ' Определяем видимое окно

            ZoomExtents()

            ' VIEWCTR gives the centre of the view after the zoom and VIEWSIZE its height in
            ' drawing units; the width comes from the viewport's width-to-height ratio. Example: a
            ' viewport 16 wide and 9 high with VIEWSIZE 450 gives width 800, so with centre (0,0)
            ' the box runs from (-400,-225) to (400,225).
            Dim VisibleCentr = ThisDrawing.GetVariable("VIEWCTR")
            If AppMarkaCAD = 1 Then
                VisibleCentr = ThisDrawing.Utility.TranslateCoordinates(VisibleCentr, 0, 0, False)
            End If
            Dim ViewSIZE As Double = ThisDrawing.GetVariable("VIEWSIZE")
            Dim SizeHeightOknaZoom As Double = ThisDrawing.ActiveViewport.height
            Dim SizeWidthOknaZoom As Double = ThisDrawing.ActiveViewport.width
            Dim ViewWidth As Double
            ViewWidth = SizeWidthOknaZoom * ViewSIZE / SizeHeightOknaZoom
            Dim tx As Double = VisibleCentr(0) - (ViewWidth / 2)
            Dim ty As Double = VisibleCentr(1) - (ViewSIZE / 2)
            Dim xx1 As Double = VisibleCentr(0) + (ViewWidth / 2)
            Dim yy1 As Double = VisibleCentr(1) + (ViewSIZE / 2)


            'ищем горизонтальные
            selectionset = GetSelectionSetsRandomNameAdd(True)
            ' The selection set gathers objects across every Select call of both sweeps, so its
            ' final count is everything collected for this layout.
            countpoint = 0
            ZagruzkaNameProcess = Lang_PoiskOtrezki
            ZagruzkaItemProgressBar += 1
            Dim countray As Integer = 0
            ' Sweep spacing in drawing units is the smallest template size times the scale,
            ' rounded by CInt. Example: 210 at scale 2 gives 420, so any frame at least 420 wide
            ' is cut by some vertical sweep line, and any frame that tall by some horizontal one.
            Dim DlinaZoneLineVideimoiObl = CInt(MinRazmerRamki * MashtabRamki)
            Dim px As Double = tx
            ' The Integer counter only decides how many passes run; the actual x position is px,
            ' advanced by the spacing. Example: tx -1000, xx1 1000 and step 420 give passes at
            ' -1000, -580, -160, 260 and 680.
            For ipx As Integer = tx To xx1 Step DlinaZoneLineVideimoiObl

                sP(0) = px
                sP(1) = ty
                sP(2) = 0.0
                eP(0) = px
                eP(1) = yy1
                eP(2) = 0.0

                ' The filter uses DXF group codes: -4 opens or closes a logical group, 0 is the
                ' entity type, 60 visibility, 410 the layout name and 90 the vertex count. It
                ' accepts LINE entities in this layout, or LWPOLYLINE and SPDSPSEUDOPOLYLINE with
                ' at most 2 vertices. The visibility test is left out when AppMarkaCAD is 2. Every
                ' ReDim Preserve grows both arrays together, so codes and values stay paired by
                ' index.
                Dim filtercode2(0 To 0) As Short
                Dim filterdata2(0 To 0) As Object
                filtercode2(0) = -4
                filterdata2(0) = "<OR"
                If AppMarkaCAD <> 5 And AppMarkaCAD <> 7 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 0
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<AND"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 0
                filterdata2(filterdata2.Length - 1) = "LINE"
                If AppMarkaCAD <> 2 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 60
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 410
                filterdata2(filterdata2.Length - 1) = NameYacheiki

                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "AND>"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<AND"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 0
                filterdata2(filterdata2.Length - 1) = "LWPOLYLINE,SPDSPSEUDOPOLYLINE"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<="
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 90
                filterdata2(filterdata2.Length - 1) = 2
                If AppMarkaCAD <> 2 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 60
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 410
                filterdata2(filterdata2.Length - 1) = NameYacheiki

                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "AND>"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "OR>"

                check_shablones = 1
                ' Mode 1 is a crossing selection between sP and eP. Both corners share one x, so
                ' it picks the matching objects that lie across that vertical line within the
                ' visible height.
                selectionset.Select(check_shablones, sP, eP, filtercode2, filterdata2)

                px += DlinaZoneLineVideimoiObl
                countray = countray + 1
                ' Cancel check between passes, so a long sweep can be stopped partway.
                If prervat = True Then
                    ZagruzkaFormShow = False
                    Exit Sub
                End If
            Next

            Dim py As Double = ty

            ZagruzkaNameProcess = Lang_PoiskOtrezki
            ZagruzkaItemProgressBar += 1

            ' Horizontal sweep with the same spacing, from ty up to yy1; each pass spans tx to xx1
            ' and adds to the same selection set. Its filter below is identical to the vertical
            ' sweep's and is rebuilt for each pass.
            For ipy As Integer = ty To yy1 Step DlinaZoneLineVideimoiObl
                sP(0) = tx
                sP(1) = py
                sP(2) = 0.0
                eP(0) = xx1
                eP(1) = py
                eP(2) = 0.0
                Dim filtercode2(0 To 0) As Short
                Dim filterdata2(0 To 0) As Object
                filtercode2(0) = -4
                filterdata2(0) = "<OR"
                If AppMarkaCAD <> 5 And AppMarkaCAD <> 7 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 0
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<AND"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 0
                filterdata2(filterdata2.Length - 1) = "LINE"
                If AppMarkaCAD <> 2 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 60
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 410
                filterdata2(filterdata2.Length - 1) = NameYacheiki

                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "AND>"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<AND"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 0
                filterdata2(filterdata2.Length - 1) = "LWPOLYLINE,SPDSPSEUDOPOLYLINE"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "<="
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 90
                filterdata2(filterdata2.Length - 1) = 2
                If AppMarkaCAD <> 2 Then
                    ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                    filtercode2(filtercode2.Length - 1) = 60
                    filterdata2(filterdata2.Length - 1) = 0
                End If
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = 410
                filterdata2(filterdata2.Length - 1) = NameYacheiki

                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "AND>"
                ReDim Preserve filtercode2(0 To filtercode2.Length - 1 + 1), filterdata2(0 To filterdata2.Length - 1 + 1)
                filtercode2(filtercode2.Length - 1) = -4
                filterdata2(filterdata2.Length - 1) = "OR>"

                check_shablones = 1
                selectionset.Select(check_shablones, sP, eP, filtercode2, filterdata2)

                py += DlinaZoneLineVideimoiObl
                countray = countray + 1
                If prervat = True Then
                    ZagruzkaFormShow = False
                    Exit Sub
                End If
            Next
            ' Total of what both sweeps collected; an object is counted once even if several sweep
            ' lines cross it.
            countpoint = selectionset.Count

            ' Nothing was crossed, so the progress form is hidden and the next layout starts.
            If countpoint = 0 Then ZagruzkaFormShow = False : Continue For

            Dim countOkrujena As Integer = 0
            Dim countokonso As Integer = 0
            Dim selobj() As Object
            ' selobj is sized for every collected object, filled from the front with matches only,
            ' then trimmed to countOkrujena.
            ik = selectionset.Count - 1
            ReDim selobj(0 To ik)
            For Each selobjlayout In selectionset

                If selobjlayout Is Nothing Then Continue For
                ' Length divided by the scale and rounded by CInt gives the size compared with the
                ' templates. Example: an 839.8 unit line at scale 2 gives 419.9, rounded to 420.
                ' It is kept when 420 is at least the minimum size and appears in
                ' ListAllRazmerovVsehShablonovInt.
                s_dlinaLine = selobjlayout.Length
                s_dlinaLine = s_dlinaLine / MashtabRamki
                If CInt(s_dlinaLine) >= MinRazmerRamki Then
                    Dim VidPap As Integer = FormShablonModul.ListAllRazmerovVsehShablonovInt.IndexOf(CInt(s_dlinaLine))
                    If VidPap >= 0 Then
                        selobj(countOkrujena) = selobjlayout
                        countOkrujena += 1
                    End If

                End If
                If prervat = True Then
                    ZagruzkaFormShow = False
                    Exit Sub
                End If
                countokonso += 1
            Next
            ' No segment matched a template size, so this layout is skipped.
            If countOkrujena = 0 Then

                ZagruzkaFormShow = False
                Continue For
            End If

            '------------------------------------------------------------------------------------
            'сравниваем совпадающие
            '------------------------------------------------------------------------------------
            ReDim Preserve selobj(0 To countOkrujena - 1)

            'в отдельном массиве пишем все объекты
            ik = 0

            ' From here on, selobj holds only the matching segments.
            ZagruzkaNameProcess = Lang_PoiskOtrezkiCreateMassiv
            ZagruzkaItemProgressBar += 1

            If prervat = True Then

                ZagruzkaFormShow = False
                Exit Sub
            End If


            ' layspX holds a segment's first point and layspY its second.
            Dim layspX(0 To 2) As Double
            Dim layspY(0 To 2) As Double

            For i = 0 To selobj.Length - 1
                ' Polylines give their two vertices through Coordinate(0) and Coordinate(1); the
                ' filter already limited them to at most 2 vertices. Other objects give startPoint
                ' and endPoint.
                Dim Otvetchik As String = selobj(i).ObjectName
                If Otvetchik = "AcDbPolyline" Or Otvetchik = "AcDb2dPolyline" Or Otvetchik = "mcsPseudoPolyline" Then

                    Dim Ishp = selobj(i).Coordinate(0)
                    layspX(0) = Ishp(0)
                    layspX(1) = Ishp(1)
                    Dim IshHSDPer = selobj(i).Coordinate(1)
                    layspY(0) = IshHSDPer(0)
                    layspY(1) = IshHSDPer(1)
                Else
                    layspX = selobj(i).startPoint
                    layspY = selobj(i).endPoint
                End If

                sP1(0) = layspX(0)
                sP1(1) = layspX(1)
                sP1(2) = 0.0
                eP1(0) = layspY(0)
                eP1(1) = layspY(1)
                eP1(2) = 0.0
                mshP(0) = layspX(0)
                mshP(1) = layspX(1)
                mshP(2) = 0.0
                meP(0) = layspY(0)
                meP(1) = layspY(1)
                meP(2) = 0.0
                zams_sr1 = sP1
                zams_sr2 = eP1
                ReDim Preserve zams_sr1(2)
                ReDim Preserve zams_sr2(2)

                ' Each axis is ordered on its own, so the stored pair is the lower and upper
                ' corner of the segment's extent. For a horizontal or vertical edge these are
                ' simply its ends in increasing order. Example: (100,5) to (20,5) is stored as
                ' (20,5) to (100,5), so it matches the same edge drawn the other way.
                If zams_sr1(0) > zams_sr2(0) Then
                    mshP(0) = zams_sr2(0)
                    meP(0) = zams_sr1(0)
                End If
                If zams_sr1(1) > zams_sr2(1) Then
                    mshP(1) = zams_sr2(1)
                    meP(1) = zams_sr1(1)
                End If

                ' ik starts again at 0, so the first ReDim Preserve cuts any array left from an
                ' earlier layout or call down to one element. Afterwards the array has exactly one
                ' entry for each element of selobj.
                ReDim Preserve MassivPoiskDublikatov(0 To ik)
                ' Rounding to 3 decimals makes coordinates that differ only past the third decimal
                ' compare equal.
                MassivPoiskDublikatov(ik).sX = Math.Round(mshP(0), 3)
                MassivPoiskDublikatov(ik).sY = Math.Round(mshP(1), 3)
                MassivPoiskDublikatov(ik).eX = Math.Round(meP(0), 3)
                MassivPoiskDublikatov(ik).eY = Math.Round(meP(1), 3)
                MassivPoiskDublikatov(ik).EtoDublicat = False
                ik += 1
            Next
            'ищем дубликаты
            Dim selobj2(0 To ik)
            ' selobj2 is sized one past the entry count and trimmed later; ln1 counts the unique
            ' segments placed in it.
            Dim ln1 As Integer = 0
            ZagruzkaNameProcess = Lang_PoiskOtrezkiPoiskDublikatov
            ZagruzkaItemProgressBar += 1
            ' Pairwise pass: each entry not yet marked is copied, and every later entry with the
            ' same four rounded values is marked. The first occurrence wins. Example: if entries 0
            ' and 3 are equal, 0 is kept and 3 is skipped when the loop reaches it.
            For i = 0 To MassivPoiskDublikatov.Length - 1
                If MassivPoiskDublikatov(i).EtoDublicat = False Then
                    selobj2(ln1) = selobj(i)
                    ln1 += 1

                    For j = i + 1 To MassivPoiskDublikatov.Length - 1
                        If MassivPoiskDublikatov(i).sX = MassivPoiskDublikatov(j).sX And MassivPoiskDublikatov(i).sY = MassivPoiskDublikatov(j).sY And MassivPoiskDublikatov(i).eX = MassivPoiskDublikatov(j).eX And MassivPoiskDublikatov(i).eY = MassivPoiskDublikatov(j).eY Then
                            MassivPoiskDublikatov(j).EtoDublicat = True
                        End If
                    Next
                End If
            Next

            ' The first entry is never marked, so ln1 is at least 1 here.
            ReDim Preserve selobj2(0 To ln1 - 1)

            ' Earlier objects on this layer in this layout are deleted before new rectangles are
            ' drawn, so repeated runs do not pile up outlines.
            LayerAdd("RevOtrezkiFormat", LayerOnTrue, LayerLockFalse, LayerFreezeFalse, 1, LayerLineWeightNone, LayerPlotFalse, LayerActivateTrue)
            LayerVkladkaDeleteAllObject(NameYacheiki, LayerName)

            Dim tss1 As Object
            tss1 = Nothing
            ' AddRegion forms regions from closed loops made by the unique segments in this
            ' layout's block; segments that close no loop produce none. The returned regions drive
            ' the rectangle loop below.
            tss1 = ThisDrawing.Layouts(NameYacheiki).Block.AddRegion(selobj2)

            ZagruzkaNameProcess = Lang_CreatePolyline
            ZagruzkaItemProgressBar += 1
            If countpoint = 0 Then ZagruzkaFormShow = False : Continue For


            ' ActiveSpace 1 is model space in the ActiveX enumeration; any other value uses paper
            ' space.
            If ThisDrawing.ActiveSpace = 1 Then layoutOtrezki = ThisDrawing.ModelSpace Else layoutOtrezki = ThisDrawing.PaperSpace

            Dim selectionSetnewOtr() As Object
            ik = countpoint - 1
            ' Collects each created polyline in order, indexed by ikSelectionSetnewOtr.
            ReDim selectionSetnewOtr(0 To ik)
            Dim ikSelectionSetnewOtr As Integer = 0
            Dim LayerWidth As Integer = ConvertTolchinaLinii("0.20")
            For cm As Integer = 0 To tss1.Length - 1
                Dim SelectionSetOomn = tss1(cm)

                ' The region's bounding-box corners become the four vertices of a closed polyline
                ' with line width LayerWidth, in the order GetBoundingBox returns them.
                Dim Boxes As BoundingBox = GetBoundingBox(SelectionSetOomn)
                Dim vertices(0 To 7) As Double
                vertices(0) = Boxes.PointX1
                vertices(1) = Boxes.PointY1
                vertices(2) = Boxes.PointX2
                vertices(3) = Boxes.PointY2
                vertices(4) = Boxes.PointX3
                vertices(5) = Boxes.PointY3
                vertices(6) = Boxes.PointX4
                vertices(7) = Boxes.PointY4
                ' The same eight numbers, joined with semicolons, are passed as the bulges
                ' argument.
                Dim bulges As String = String.Join(";", vertices)

                Dim funcselobj As Object = AddPolylineByParam(layoutOtrezki, vertices, bulges, True, LayerWidth)
                selectionSetnewOtr(ikSelectionSetnewOtr) = funcselobj

                ikSelectionSetnewOtr += 1
                ' Once its rectangle exists the region is erased, leaving only the polyline.
                tss1(cm).Erase()

                If prervat = True Then

                    ZagruzkaFormShow = False
                    Exit Sub
                End If


            Next

        Next
        ' Reached only after every layout has run without a cancel.
        ZagruzkaFormShow = False

        SubActivateCAD()
    End Sub

    ''' <summary>
    ''' "Lines to format" (Mnu_LineToFormat): the step the search runs first when
    ''' Check_PoiskOtrezkiVramki is ticked, on its own. Lines of the active drawing whose lengths
    ''' match the templates (settings page "Line segments to frames") at the scales chosen on
    ''' FormPrint become polylines on the layer RevOtrezkiFormat, which a later search finds.
    ''' </summary>
    Public Sub SubStartLineToFormat()
        On Error Resume Next

        ' The printer parameters are loaded on first use, whenever ProverkaSpisokPrinterov is
        ' False.
        If ProverkaSpisokPrinterov = False Then GetAllParamPrinterPerviZapusk()

        ' Nothing else runs when GetCADPodklusen(True) returns False.
        If GetCADPodklusen(True) = False Then Exit Sub

        ' The template choice on FormShablon is set to match FormPrint's before any sweep runs.
        If FormShablon.Combo_Shabloni.Text <> FormPrint.Combo_Shabloni.Text Then
            FormShablon.Combo_Shabloni.Text = FormPrint.Combo_Shabloni.Text
        End If

        ' The same scale list NaitiLinii builds before this step.
        ListSpisokMashtab.Clear()
        ' The active scale is always included, followed by each ticked extra scale, all parsed by
        ' CDbl_Text.
        With FormPrint
            ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_ActivMashtab.Text))
            If .Check_Mashtab1.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab1.Text))
            If .Check_Mashtab2.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab2.Text))
            If .Check_Mashtab3.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab3.Text))
            If .Check_Mashtab4.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab4.Text))
            If .Check_Mashtab5.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab5.Text))
        End With
        ' Ascending order, so sweeps run from the smallest scale up. Example: active 100 with 50
        ' and 25 ticked gives 25, 50, 100.
        ListSpisokMashtab.Sort()

        ' Saved so it can be restored at the end, because each sweep activates the layouts in
        ' turn.
        Dim ActiveLayot As String = LayoutGetActiveName()
        ' The sweep builds its crossing lines in XY at z = 0, so the world UCS and a top view are
        ' set first.
        UCSSetWorld()
        VidSetTOP()

        ' As in NaitiLinii: nanoCAD goes through the COM sweep once per scale, the others through
        ' the LISP version.
        If AppMarkaCAD = 2 Then
            ' Below 2010, an error message is shown and no sweep runs.
            If AppCADVersia < 2010 Then
                torvolio.TopMostMessageBox.Show(MessageLang.MSGPoiskLineOnlyNano10, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' One full pass over all selected layouts for each scale, in sorted order.
            For NomerMashtab = 0 To ListSpisokMashtab.Count - 1
                Dim MashtabZnacheniie As Double = ListSpisokMashtab(NomerMashtab)
                ' A zero scale would make the sweep step 0 and divide segment lengths by 0, so it
                ' is skipped.
                If MashtabZnacheniie = 0 Then Continue For
                SubStartOtrzkiVramki(MashtabZnacheniie)
            Next
        Else
            ' One call with no scale argument for every other AppMarkaCAD value.
            SubStartGIBRIDOtrzkiVramki()
        End If

        ' The layout that was active at the start is restored, and the progress form is hidden.
        LayoutActivateByName(ActiveLayot)
        ZagruzkaFormShow = False

        ' The completion notice appears only when that notification setting is on.
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieSozdatRamki.Value = True Then torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

End Module
