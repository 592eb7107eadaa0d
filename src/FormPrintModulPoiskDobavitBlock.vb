''' <summary>
''' Collects candidate frame rectangles from one block reference into the shared SpisokLWPOLYLINE
''' list. It either takes the block's own bounding box as the frame, or searches the block
''' definition for polylines with 4 to 7 vertices. DobavitBlock resolves the layout name and tab
''' number once and passes them down to every sub. It then dispatches to the by-extents or the
''' by-polyline path, optionally also visiting visible block references one level down. Each
''' accepted frame fills slot NomerLWPOLYLINE, reads attributes when present, then advances that
''' counter. The subs share the globals ZagruzkaNameProcess, ZagruzkaBlockNomer, ZagruzkaBlockVsego,
''' Prervat, ZagruzkaFormShow and AppMarkaCAD.
''' </summary>
Module FormPrintModulPoiskDobavitBlock
    ''' <summary>
    ''' Entry point for one block reference. The Tolko flags each narrow which blocks are accepted,
    ''' and the matching Spisok strings hold the allowed layers and block names. BlockByGabarit
    ''' picks the extents path over the polyline path, and UchetVlojeniiBlock adds the nested walk
    ''' for whichever path runs.
    ''' </summary>
    Public Sub DobavitBlock(DrawingFullPut As String,
                            UchetVlojeniiBlock As Boolean,
                            BlockByGabarit As Boolean,
                            TolkoVSloe As Boolean,
                            TolkoDinamicBlock As Boolean,
                            TolkoSAtributami As Boolean,
                            TolkoByNameBlock As Boolean,
                            MashtabByBlock As Boolean,
                            ObiektBlock As Object,
                            SpisokTolkoSloi As String,
                            SpisokTolkoNameBlock As String,
                            BlokiIgnorNameSloi As String,
                            PoiskGde As Integer,
                            TXTPoiskFormatovInBlock As String,
                            TXTPoiskFormatovInBlockInBlock As String)
        ' Any failing property read or call moves on to the next statement here. An exception
        ' raised inside a called sub returns control to this level, so the following step still
        ' runs.
        On Error Resume Next

        ' The progress label shows the caller's text until a called sub appends a block name to
        ' it.
        ZagruzkaNameProcess = TXTPoiskFormatovInBlock
        Dim NameVkladkiObiekta As String
        Dim NomerVkladkiObiekta As String
        ' PoiskGde 1 means the object is searched in model space, so the layout is fixed as
        ' "Model" with tab "0". Otherwise the owner's handle is resolved to the layout's name and
        ' tab order, which are stamped on every entry this call produces.
        If PoiskGde = 1 Then
            NameVkladkiObiekta = "Model"
            NomerVkladkiObiekta = "0"
        Else
            Dim Object_OwnerHWND As String = ObjectGetOwnerHWND(ObiektBlock)
            NameVkladkiObiekta = LayoutGetNameLayoutByObjectHWND(Object_OwnerHWND)
            NomerVkladkiObiekta = LayoutGetTabOrderByObjectHWND(Object_OwnerHWND)
        End If

        ' Extents path: the block's bounding box itself becomes the frame, so no polyline inside
        ' it is examined.
        If BlockByGabarit = True Then
            Call GetBlockByGabarit(DrawingFullPut, TolkoVSloe, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, ObiektBlock, SpisokTolkoNameBlock, SpisokTolkoSloi, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlock)
            ' The nested walk runs after the outer block is handled, so outer entries take lower
            ' slot numbers than nested ones.
            If UchetVlojeniiBlock = True Then
                Call GetBlockInBlockByGabarit(DrawingFullPut, TolkoVSloe, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, ObiektBlock, SpisokTolkoNameBlock, SpisokTolkoSloi, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlockInBlock)
            End If

        End If

        ' Polyline path: frames are polylines found inside the block definition, placed in drawing
        ' coordinates through the block's insertion point, scale and rotation.
        If BlockByGabarit = False Then
            ' The outer block's layer is tested here because GetPolylineParamInBlock takes no
            ' layer list. The test is a substring search of the list text, so layer "Frame" passes
            ' with a list "Frame;Title". The nested call below runs whether or not this test
            ' passes, and it checks each nested reference's layer on its own.
            If TolkoVSloe = False OrElse SpisokTolkoSloi.Contains(CStr(ObiektBlock.Layer)) Then Call GetPolylineParamInBlock(DrawingFullPut, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, ObiektBlock, SpisokTolkoNameBlock, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlock)
            If UchetVlojeniiBlock = True Then
                Call GetBlockInBlockByPolyline(DrawingFullPut, TolkoVSloe, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, ObiektBlock, SpisokTolkoNameBlock, SpisokTolkoSloi, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlock, TXTPoiskFormatovInBlockInBlock)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Records the block reference's bounding box as one frame entry. The optional arguments
    ''' default to a top-level block, with offset 0 and factor 1. The nested caller passes the
    ''' parent's insertion point and X scale so the child's box lands in the parent's space.
    ''' </summary>
    Private Sub GetBlockByGabarit(DrawingFullPut As String,
                                  TolkoVSloe As Boolean,
                                  TolkoDinamicBlock As Boolean,
                                  TolkoSAtributami As Boolean,
                                  TolkoByNameBlock As Boolean,
                                  MashtabByBlock As Boolean,
                                  ObiektBlock As Object,
                                  SpisokTolkoNameBlock As String,
                                  SpisokTolkoSloi As String,
                                  BlokiIgnorNameSloi As String,
                                  NameVkladkiObiekta As String,
                                  NomerVkladkiObiekta As String,
                                  TXTPoiskFormatovInBlock As String,
                                  Optional BlokinBlockInserPointX As Double = 0,
                                  Optional BlokinBlockInserPointY As Double = 0,
                                  Optional MashtabBlokInBlock As Double = 1)

        ' The ignore list is checked first and against the block's own layer; like the other list
        ' tests it matches substrings.
        Dim RamkaLayerName As String = ObiektBlock.Layer

        If BlokiIgnorNameSloi.Contains(RamkaLayerName) Then Return
        If TolkoVSloe = True Then
            If SpisokTolkoSloi.Contains(RamkaLayerName) = False Then Return
        End If

        ' Every filter returns before the slot is touched, so a rejected block leaves
        ' SpisokLWPOLYLINE and the counter unchanged.
        If TolkoDinamicBlock Then
            If ObiektBlock.IsDynamicBlock = False Then Return
        End If

        Dim Object_HasAttributes As Boolean
        If TolkoSAtributami Then
            Object_HasAttributes = ObiektBlock.HasAttributes
            If Object_HasAttributes = False Then Return
        End If

        Dim BlocName As String = ""
        If TolkoByNameBlock Then
            BlocName = ObiektBlock.EffectiveName
            If SpisokTolkoNameBlock.Contains(BlocName) = False Then Return
        End If

        ' The block's X scale is used as the scale for both axes.
        Dim Object_XScaleFactor As Double = ObiektBlock.XScaleFactor
        Dim BlokinBlockBoundingBox As BoundingBox = GetBoundingBox(ObiektBlock)
        Dim MashtabKoeff As Double
        ' With MashtabByBlock the scale is the block's X scale times the parent factor, for
        ' example 2 × 0.5 = 1. A product of 0 rejects the block.
        If MashtabByBlock Then
            MashtabKoeff = Object_XScaleFactor * MashtabBlokInBlock
            If MashtabKoeff = 0 Then Exit Sub
        Else
            ' ProverkaMashtab receives the unscaled box together with the width and height
            ' multiplied by the parent factor, and decides the scale from them. A result of 0
            ' means no match, and the block is dropped.
            MashtabKoeff = ProverkaMashtab(BlokinBlockBoundingBox, BlokinBlockBoundingBox.Width * MashtabBlokInBlock, BlokinBlockBoundingBox.Height * MashtabBlokInBlock)
            If MashtabKoeff = 0 Then Return
        End If

        Dim BlocNameU As String = ObiektBlock.Name
        ' EffectiveName is read here only when the name filter did not already read it.
        If TolkoByNameBlock = False Then BlocName = ObiektBlock.EffectiveName

        ZagruzkaNameProcess = TXTPoiskFormatovInBlock & BlocName
        ' When AppMarkaCAD is 5, the progress label shows Name instead of EffectiveName.
        If AppMarkaCAD = 5 Then ZagruzkaNameProcess = TXTPoiskFormatovInBlock & BlocNameU

        ' Each corner is multiplied by the parent factor and shifted by the parent insertion
        ' point; the parent's rotation is not applied. Example: corner X 10, factor 2, insertion X
        ' 100 gives 120. At top level the values are copied unchanged.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = BlokinBlockBoundingBox.PointX1 * MashtabBlokInBlock + BlokinBlockInserPointX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = BlokinBlockBoundingBox.PointY1 * MashtabBlokInBlock + BlokinBlockInserPointY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = BlokinBlockBoundingBox.PointX2 * MashtabBlokInBlock + BlokinBlockInserPointX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = BlokinBlockBoundingBox.PointY2 * MashtabBlokInBlock + BlokinBlockInserPointY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = BlokinBlockBoundingBox.PointX3 * MashtabBlokInBlock + BlokinBlockInserPointX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = BlokinBlockBoundingBox.PointY3 * MashtabBlokInBlock + BlokinBlockInserPointY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = BlokinBlockBoundingBox.PointX4 * MashtabBlokInBlock + BlokinBlockInserPointX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = BlokinBlockBoundingBox.PointY4 * MashtabBlokInBlock + BlokinBlockInserPointY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = BlokinBlockBoundingBox.Width * MashtabBlokInBlock
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = BlokinBlockBoundingBox.Height * MashtabBlokInBlock
        ' Both paths in this module mark their entries with RamkaObject 2.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 2
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabKoeff
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = RamkaLayerName

        ' The same block handle is stored as the object, frame and frame-block handle of the
        ' entry.
        Dim Objekt_HWND As String = ObjectGetObjectHWND(ObiektBlock)
        SpisokLWPOLYLINE(NomerLWPOLYLINE).ObjectHWND = Objekt_HWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = Objekt_HWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaBlockHWND = Objekt_HWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NameBlok = BlocName
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NameBlokU = BlocNameU
        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = NameVkladkiObiekta
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladkiObiekta

        ' HasAttributes is read here only when the attribute filter did not already read it.
        If TolkoSAtributami = False Then
            Object_HasAttributes = ObiektBlock.HasAttributes
        End If

        If Object_HasAttributes Then
            ' When the setting is on, the drawing and the block's layout are activated before
            ' attributes are read.
            If ParamFormNastrShtampBlock.Settings.Check_ActivateLayoutPoiskAtribut.Value = True Then
                DocActivate(DrawingFullPut)
                LayoutActivateByName(NameVkladkiObiekta)
            End If
            ' SubGetAllAttribut runs first, and SubNaitiTekstVAttribut then receives the current
            ' slot index. Both must run before the increment below so they refer to this entry.
            Call SubGetAllAttribut(ObiektBlock)
            Call SubNaitiTekstVAttribut(NomerLWPOLYLINE, Objekt_HWND, BlocNameU)
        End If

        ' This sub has no error handler of its own. An exception anywhere above ends it early at
        ' the caller's Resume Next, and this increment is then skipped.
        NomerLWPOLYLINE = NomerLWPOLYLINE + 1

    End Sub

    ''' <summary>
    ''' Visits the block references directly inside this block's definition and records each visible
    ''' one by its extents. The outer block's insertion point and X scale become the offset and
    ''' factor for every child.
    ''' </summary>
    Private Sub GetBlockInBlockByGabarit(DrawingFullPut As String,
                                         TolkoVSloe As Boolean,
                                         TolkoDinamicBlock As Boolean,
                                         TolkoSAtributami As Boolean,
                                         TolkoByNameBlock As Boolean,
                                         MashtabByBlock As Boolean,
                                         ObiektBlock As Object,
                                         SpisokTolkoNameBlock As String,
                                         SpisokTolkoSloi As String,
                                         BlokiIgnorNameSloi As String,
                                         NameVkladkiObiekta As String,
                                         NomerVkladkiObiekta As String,
                                         TXTPoiskFormatovInBlockInBlock As String)
        On Error Resume Next
        Dim BlocNameU As String = CStr(ObiektBlock.Name)
        Dim BlocName As String = CStr(ObiektBlock.EffectiveName)
        ZagruzkaNameProcess = TXTPoiskFormatovInBlockInBlock & BlocName
        ' AppMarkaCAD 5 shows Name in the progress label; other values show EffectiveName.
        If AppMarkaCAD = 5 Then ZagruzkaNameProcess = TXTPoiskFormatovInBlockInBlock & BlocNameU

        Dim ReturnAttributes As System.Object
        ' AppMarkaCAD 3 looks up the definition by EffectiveName, and every other value looks it
        ' up by Name. The returned collection is iterated as the definition's entities.
        If AppMarkaCAD = 3 Then
            ReturnAttributes = BlockGetObjectByName(BlocName)
        Else
            ReturnAttributes = BlockGetObjectByName(BlocNameU)
        End If

        ' The progress counters are reset for this definition, with the total set to Count − 1.
        ZagruzkaBlockNomer = 0
        Dim ZagruzkaBlockVseo As Integer = ReturnAttributes.Count - 1
        ZagruzkaBlockVsego = ZagruzkaBlockVseo

        ' Only the outer block's X scale and insertion point are passed down; its rotation is not
        ' read on this path.
        Dim Object_XScaleFactor As Double = ObiektBlock.XScaleFactor
        Dim BlokinBlockInserPoint As Object = ObiektBlock.insertionPoint
        Dim BlokinBlockInserPointX As Double = BlokinBlockInserPoint(0)
        Dim BlokinBlockInserPointY As Double = BlokinBlockInserPoint(1)

        For Each ObiektBlokinBlock As Object In ReturnAttributes
            If ObiektBlokinBlock Is Nothing Then Continue For
            ' Prervat aborts the whole walk at once, and the loading form is flagged hidden.
            If Prervat Then
                ZagruzkaFormShow = False
                Return
            End If

            ' The counter advances for every non-null entity, including those skipped by the type
            ' and visibility tests below.
            ZagruzkaBlockNomer = ZagruzkaBlockNomer + 1

            ' Only visible block references are passed on; all other entity types in the
            ' definition are ignored.
            If CStr(ObiektBlokinBlock.ObjectName) <> "AcDbBlockReference" Then Continue For
            If CBool(ObiektBlokinBlock.Visible) = False Then Continue For

            ' Each child goes through the full filter set of GetBlockByGabarit, including the
            ' layer and ignore lists, and the child's own layer is what gets tested.
            Call GetBlockByGabarit(DrawingFullPut, TolkoVSloe, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, ObiektBlokinBlock, SpisokTolkoNameBlock, SpisokTolkoSloi, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlockInBlock, BlokinBlockInserPointX, BlokinBlockInserPointY, Object_XScaleFactor)
        Next

    End Sub

    ''' <summary>
    ''' Visits the block references inside this block's definition and searches each one's own
    ''' definition for frame polylines. Polylines two levels below the top block are therefore
    ''' found.
    ''' </summary>
    Private Sub GetBlockInBlockByPolyline(DrawingFullPut As String,
                                          TolkoVSloe As Boolean,
                                          TolkoDinamicBlock As Boolean,
                                          TolkoSAtributami As Boolean,
                                          TolkoByNameBlock As Boolean,
                                          MashtabByBlock As Boolean,
                                          ObiektBlock As Object,
                                          SpisokTolkoNameBlock As String,
                                          SpisokTolkoSloi As String,
                                          BlokiIgnorNameSloi As String,
                                          NameVkladkiObiekta As String,
                                          NomerVkladkiObiekta As String,
                                          TXTPoiskFormatovInBlock As String,
                                          TXTPoiskFormatovInBlockInBlock As String)
        On Error Resume Next
        ' The dynamic, attribute and name filters are applied to the outer block. Its layer is not
        ' tested on this path.
        If TolkoDinamicBlock Then
            If ObiektBlock.IsDynamicBlock = False Then Return
        End If

        Dim Object_HasAttributes As Boolean
        If TolkoSAtributami Then
            Object_HasAttributes = ObiektBlock.HasAttributes
            If Object_HasAttributes = False Then Return
        End If

        Dim BlocName As String = ""
        If TolkoByNameBlock Then
            BlocName = ObiektBlock.EffectiveName
            If SpisokTolkoNameBlock.Contains(BlocName) = False Then Return
        End If

        Dim BlocNameU As String = CStr(ObiektBlock.Name)
        If TolkoByNameBlock = False Then BlocName = ObiektBlock.EffectiveName

        ZagruzkaNameProcess = TXTPoiskFormatovInBlockInBlock & BlocName
        If AppMarkaCAD = 5 Then ZagruzkaNameProcess = TXTPoiskFormatovInBlockInBlock & BlocNameU

        Dim ReturnAttributes As Object
        ' The definition is chosen by the same AppMarkaCAD rule as in the extents walk.
        If AppMarkaCAD = 3 Then
            ReturnAttributes = BlockGetObjectByName(BlocName)
        Else
            ReturnAttributes = BlockGetObjectByName(BlocNameU)
        End If
        ZagruzkaBlockNomer = 0
        Dim ZagruzkaBlockVseo As Integer = ReturnAttributes.Count - 1
        ZagruzkaBlockVsego = ZagruzkaBlockVseo

        ' The outer block's insertion point and X scale become the offset and factor handed to
        ' each nested search.
        Dim Object_XScaleFactor As Double = ObiektBlock.XScaleFactor
        Dim BlokinBlockInserPoint As Object = ObiektBlock.insertionPoint
        Dim BlokinBlockInserPointX As Double = BlokinBlockInserPoint(0)
        Dim BlokinBlockInserPointY As Double = BlokinBlockInserPoint(1)

        For Each ObiektBlokinBlock As Object In ReturnAttributes
            If ObiektBlokinBlock Is Nothing Then Continue For
            ' Prervat aborts the whole walk at once, and the loading form is flagged hidden.
            If Prervat Then
                ZagruzkaFormShow = False
                Return
            End If

            ' The nested search below resets ZagruzkaBlockNomer and ZagruzkaBlockVsego for its own
            ' definition. During this loop the counters therefore mostly reflect the innermost
            ' definition.
            ZagruzkaBlockNomer = ZagruzkaBlockNomer + 1

            ' Only visible block references are searched; all other entity types in the definition
            ' are ignored.
            If CStr(ObiektBlokinBlock.ObjectName) <> "AcDbBlockReference" Then Continue For
            If CBool(ObiektBlokinBlock.Visible) = False Then Continue For

            Dim BlokinObiektBlokinBlok As Object = ObiektBlokinBlock

            ' The layer filter is tested on the nested reference itself, since
            ' GetPolylineParamInBlock takes no layer list.
            Dim ObiektInBlokinBlownName As String = ObiektBlokinBlock.Layer
            If TolkoVSloe Then
                If SpisokTolkoSloi.Contains(ObiektInBlokinBlownName) = False Then Continue For
            End If

            ' The nested search receives the plain-block label text rather than the nested one, so
            ' the progress label switches back while it runs.
            Call GetPolylineParamInBlock(DrawingFullPut, TolkoDinamicBlock, TolkoSAtributami, TolkoByNameBlock, MashtabByBlock, BlokinObiektBlokinBlok, SpisokTolkoNameBlock, BlokiIgnorNameSloi, NameVkladkiObiekta, NomerVkladkiObiekta, TXTPoiskFormatovInBlock, BlokinBlockInserPointX, BlokinBlockInserPointY, Object_XScaleFactor)
        Next

    End Sub

    ''' <summary>
    ''' Scans one block definition for closed-looking polylines and records each one that fits as a
    ''' frame in drawing coordinates. It applies the block's X scale, the parent factor and offset,
    ''' and the block's rotation about its insertion point.
    ''' </summary>
    Private Sub GetPolylineParamInBlock(DrawingFullPut As String,
                                        TolkoDinamicBlock As Boolean,
                                        TolkoSAtributami As Boolean,
                                        TolkoByNameBlock As Boolean,
                                        MashtabByBlock As Boolean,
                                        ObiektBlock As Object,
                                        SpisokTolkoNameBlock As String,
                                        BlokiIgnorNameSloi As String,
                                        NameVkladkiObiekta As String,
                                        NomerVkladkiObiekta As String,
                                        TXTPoiskFormatovInBlock As String,
                                        Optional BlokInBlockInserPointX As Double = 0,
                                        Optional BlokInBlockInserPointY As Double = 0,
                                        Optional MashtabBlokInBlock As Double = 1)
        On Error Resume Next
        If TolkoDinamicBlock Then
            ' These filters repeat the ones in the nested caller because top-level calls reach
            ' here directly from DobavitBlock.
            If ObiektBlock.IsDynamicBlock = False Then Return
        End If

        Dim Object_HasAttributes As Boolean
        If TolkoSAtributami Then
            Object_HasAttributes = ObiektBlock.HasAttributes
            If Object_HasAttributes = False Then Return
        End If

        Dim BlocName As String = ""
        If TolkoByNameBlock Then
            BlocName = ObiektBlock.EffectiveName
            If SpisokTolkoNameBlock.Contains(BlocName) = False Then Return
        End If

        ' The reference's bounding box is used only for the minimum-size test below.
        Dim BlokinBlockBoundingBox As BoundingBox = GetBoundingBox(ObiektBlock)
        Dim Object_XScaleFactor As Double = ObiektBlock.XScaleFactor
        ' Rotation is read in radians and used for every polyline in the definition.
        Dim Object_Rotation As Double = ObiektBlock.Rotation
        ' Skips blocks too small to hold the smallest template in either direction, allowing 2
        ' units of slack. Example: with MinRazmerVsehShablonov 210 and X scale 1, an extent
        ' under 208 is skipped.
        If BlokinBlockBoundingBox.Width < (MinRazmerVsehShablonov - 2) * Object_XScaleFactor Then Exit Sub
        If BlokinBlockBoundingBox.Height < (MinRazmerVsehShablonov - 2) * Object_XScaleFactor Then Exit Sub

        Dim BlocNameU As String = ObiektBlock.Name
        If TolkoByNameBlock = False Then BlocName = ObiektBlock.EffectiveName

        ZagruzkaNameProcess = TXTPoiskFormatovInBlock & BlocName
        ' AppMarkaCAD 5 shows Name in the progress label; other values show EffectiveName.
        If AppMarkaCAD = 5 Then ZagruzkaNameProcess = TXTPoiskFormatovInBlock & BlocNameU

        Dim ReturnAttributes As Object
        ' The definition is chosen by the same AppMarkaCAD rule as in the walks above.
        If AppMarkaCAD = 3 Then
            ReturnAttributes = BlockGetObjectByName(BlocName)
        Else
            ReturnAttributes = BlockGetObjectByName(BlocNameU)
        End If

        ' The insertion point is scaled by the parent factor and shifted by the parent offset.
        ' Example: insertion (50, 20), factor 2 and offset (100, 0) give (200, 40).
        Dim BlockinBlockInserPoint As Object = ObiektBlock.insertionPoint
        Dim BlockinBlockInserPointX As Double = BlockinBlockInserPoint(0) * MashtabBlokInBlock + BlokInBlockInserPointX
        Dim BlockinBlockInserPointY As Double = BlockinBlockInserPoint(1) * MashtabBlokInBlock + BlokInBlockInserPointY

        ' The progress counters are reset to this definition's entity count.
        ZagruzkaBlockNomer = 0
        Dim ZagruzkaBlockVseo As Integer = ReturnAttributes.Count - 1
        ZagruzkaBlockVsego = ZagruzkaBlockVseo

        For Each ObiektPolylineBlockinBlock As Object In ReturnAttributes
            If ObiektPolylineBlockinBlock Is Nothing Then Continue For
            ' Prervat stops the scan at once, and the loading form is flagged hidden.
            If Prervat Then
                ZagruzkaFormShow = False
                Return
            End If

            ZagruzkaBlockNomer = ZagruzkaBlockNomer + 1

            Select Case CStr(ObiektPolylineBlockinBlock.ObjectName)
                ' Only these four polyline object names are examined; every other entity is
                ' skipped.
                Case "AcDbPolyline", "AcDb3dPolyline", "AcDb2dPolyline", "mcsPseudoPolyline"

                    If CBool(ObiektPolylineBlockinBlock.Visible) = False Then Continue For

                    ' Lightweight polylines store x,y pairs, so the coordinate count is halved.
                    ' "/" divides as floating point before the result is stored as Integer.
                    ' Example: 8 coordinates give 4 vertices.
                    Dim ObiektPolyline_CoordinatesLen As Integer = ObiektPolylineBlockinBlock.Coordinates.Length / 2
                    ' Heavy 2D and 3D polylines store x,y,z per vertex, so they are counted by threes.
                    If CStr(ObiektPolylineBlockinBlock.ObjectName) = "AcDb3dPolyline" Or CStr(ObiektPolylineBlockinBlock.ObjectName) = "AcDb2dPolyline" Then ObiektPolyline_CoordinatesLen = ObiektPolylineBlockinBlock.Coordinates.Length \ 3
                    ' Only 4 to 7 vertices are kept. A rectangle with 4 vertices passes, and so
                    ' does one whose first vertex is repeated at the end (5 vertices). A 3-vertex
                    ' shape is skipped.
                    If ObiektPolyline_CoordinatesLen < 4 Or ObiektPolyline_CoordinatesLen > 7 Then Continue For
                    Dim PolylineBoundingBox As BoundingBox = GetBoundingBox(ObiektPolylineBlockinBlock)

                    ' Each corner is multiplied by the block's X scale and the parent factor, then
                    ' shifted by the computed insertion point. Example: X 420, scale 1, factor 1
                    ' and insertion X 200 give 620.
                    PolylineBoundingBox.PointX1 = PolylineBoundingBox.PointX1 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointX
                    PolylineBoundingBox.PointY1 = PolylineBoundingBox.PointY1 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointY
                    PolylineBoundingBox.PointX2 = PolylineBoundingBox.PointX2 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointX
                    PolylineBoundingBox.PointY2 = PolylineBoundingBox.PointY2 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointY
                    PolylineBoundingBox.PointX3 = PolylineBoundingBox.PointX3 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointX
                    PolylineBoundingBox.PointY3 = PolylineBoundingBox.PointY3 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointY
                    PolylineBoundingBox.PointX4 = PolylineBoundingBox.PointX4 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointX
                    PolylineBoundingBox.PointY4 = PolylineBoundingBox.PointY4 * Object_XScaleFactor * MashtabBlokInBlock + BlockinBlockInserPointY
                    ' Width and height are scaled the same way, so they match the scaled corners.
                    PolylineBoundingBox.Width = PolylineBoundingBox.Width * Object_XScaleFactor * MashtabBlokInBlock
                    PolylineBoundingBox.Height = PolylineBoundingBox.Height * Object_XScaleFactor * MashtabBlokInBlock

                    Dim MashtabKoeff As Double
                    ' With MashtabByBlock, ProverkaMashtabByBlock serves only as an
                    ' accept-or-reject test. The stored factor is then the product of the block's
                    ' X scale and the parent factor.
                    If MashtabByBlock Then
                        MashtabKoeff = ProverkaMashtabByBlock(Object_XScaleFactor * MashtabBlokInBlock, PolylineBoundingBox.Width, PolylineBoundingBox.Height)
                        If MashtabKoeff = 0 Then Continue For
                        MashtabKoeff = Object_XScaleFactor * MashtabBlokInBlock
                    Else
                        ' Otherwise ProverkaMashtab derives the factor from the scaled size, and 0
                        ' rejects this polyline.
                        MashtabKoeff = ProverkaMashtab(PolylineBoundingBox, PolylineBoundingBox.Width, PolylineBoundingBox.Height)
                        If MashtabKoeff = 0 Then Continue For
                    End If

                    Dim RamkaLayerName As String = ObiektPolylineBlockinBlock.Layer
                    ' The ignore list is tested on the polyline's layer, while the entry records
                    ' the block's layer further down.
                    If BlokiIgnorNameSloi.Contains(RamkaLayerName) Then Continue For
                    ' An unrotated block takes the scaled box as is, with no further transform.
                    If Object_Rotation = 0 Then
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = PolylineBoundingBox.PointX1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = PolylineBoundingBox.PointY1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = PolylineBoundingBox.PointX2
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = PolylineBoundingBox.PointY2
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = PolylineBoundingBox.PointX3
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = PolylineBoundingBox.PointY3
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = PolylineBoundingBox.PointX4
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = PolylineBoundingBox.PointY4
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = PolylineBoundingBox.Width
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = PolylineBoundingBox.Height
                    Else
                        ' Rotations within 0.01 radian of 90° or 270° simply swap width and
                        ' height.
                        If Math.Abs(Object_Rotation - Math.PI / 2) < 0.01 Or Math.Abs(Object_Rotation - (3 * Math.PI / 2)) < 0.01 Then
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = PolylineBoundingBox.Height
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = PolylineBoundingBox.Width
                        Else
                            ' Other angles use the extent of the rotated box. Example: at 30° with
                            ' width 420 and height 297, the length is 420·0.866 + 297·0.5 ≈ 512.2
                            ' and the height is 420·0.5 + 297·0.866 ≈ 467.2.
                            Dim PolylineBoundingBoxWidth = Math.Abs(PolylineBoundingBox.Width * Math.Cos(Object_Rotation)) + Math.Abs(PolylineBoundingBox.Height * Math.Sin(Object_Rotation))
                            Dim PolylineBoundingBoxHeight = Math.Abs(PolylineBoundingBox.Width * Math.Sin(Object_Rotation)) + Math.Abs(PolylineBoundingBox.Height * Math.Cos(Object_Rotation))
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = PolylineBoundingBoxWidth
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = PolylineBoundingBoxHeight
                        End If
                        ' In every rotated case each corner is turned about the computed insertion
                        ' point. Example: at 90°, a point 10 units right of the insertion point
                        ' moves to 10 units above it.
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = BlockinBlockInserPointX + (PolylineBoundingBox.PointX1 - BlockinBlockInserPointX) * Math.Cos(Object_Rotation) - (PolylineBoundingBox.PointY1 - BlockinBlockInserPointY) * Math.Sin(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = BlockinBlockInserPointY + (PolylineBoundingBox.PointX1 - BlockinBlockInserPointX) * Math.Sin(Object_Rotation) + (PolylineBoundingBox.PointY1 - BlockinBlockInserPointY) * Math.Cos(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = BlockinBlockInserPointX + (PolylineBoundingBox.PointX2 - BlockinBlockInserPointX) * Math.Cos(Object_Rotation) - (PolylineBoundingBox.PointY2 - BlockinBlockInserPointY) * Math.Sin(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = BlockinBlockInserPointY + (PolylineBoundingBox.PointX2 - BlockinBlockInserPointX) * Math.Sin(Object_Rotation) + (PolylineBoundingBox.PointY2 - BlockinBlockInserPointY) * Math.Cos(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = BlockinBlockInserPointX + (PolylineBoundingBox.PointX3 - BlockinBlockInserPointX) * Math.Cos(Object_Rotation) - (PolylineBoundingBox.PointY3 - BlockinBlockInserPointY) * Math.Sin(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = BlockinBlockInserPointY + (PolylineBoundingBox.PointX3 - BlockinBlockInserPointX) * Math.Sin(Object_Rotation) + (PolylineBoundingBox.PointY3 - BlockinBlockInserPointY) * Math.Cos(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = BlockinBlockInserPointX + (PolylineBoundingBox.PointX4 - BlockinBlockInserPointX) * Math.Cos(Object_Rotation) - (PolylineBoundingBox.PointY4 - BlockinBlockInserPointY) * Math.Sin(Object_Rotation)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = BlockinBlockInserPointY + (PolylineBoundingBox.PointX4 - BlockinBlockInserPointX) * Math.Sin(Object_Rotation) + (PolylineBoundingBox.PointY4 - BlockinBlockInserPointY) * Math.Cos(Object_Rotation)
                    End If
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 2
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabKoeff
                    ' In this branch the factor equals MashtabKoeff numerically, but it is stored
                    ' after a round trip through its text form.
                    If MashtabByBlock Then SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = CDbl(CStr(Object_XScaleFactor * MashtabBlokInBlock))
                    ' The recorded layer is the block reference's layer, not the polyline's.
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektBlock.Layer

                    ' The handle belongs to the block, so several qualifying polylines in one
                    ' block produce entries that share a handle. Each of those entries also
                    ' triggers its own attribute read.
                    Dim Objekt_HWND As String = ObjectGetObjectHWND(ObiektBlock)
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).ObjectHWND = Objekt_HWND
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = Objekt_HWND
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaBlockHWND = Objekt_HWND
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).NameBlok = BlocName
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).NameBlokU = BlocNameU
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = NameVkladkiObiekta
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladkiObiekta

                    If TolkoSAtributami = False Then
                        Object_HasAttributes = ObiektBlock.HasAttributes
                    End If

                    ' The layout is activated only when the setting is on. The attributes must be
                    ' read before the counter moves so that they attach to this slot.
                    If Object_HasAttributes Then
                        If ParamFormNastrShtampBlock.Settings.Check_ActivateLayoutPoiskAtribut.Value = True Then
                            DocActivate(DrawingFullPut)
                            LayoutActivateByName(NameVkladkiObiekta)
                        End If
                        Call SubGetAllAttribut(ObiektBlock)
                        Call SubNaitiTekstVAttribut(NomerLWPOLYLINE, Objekt_HWND, BlocNameU)
                    End If

                    ' The counter advances once per accepted polyline, so one block can add
                    ' several entries.
                    NomerLWPOLYLINE = NomerLWPOLYLINE + 1

            End Select
        Next
    End Sub

End Module
