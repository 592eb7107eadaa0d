''' <summary>
''' Adds one entry for a drawing frame object to the shared SpisokLWPOLYLINE list at index
''' NomerLWPOLYLINE, then advances that index. The frame's bounding box, handle, layout name and tab
''' order are gathered first. When the McCOM2Server COM server is available, the matching SymFrame
''' object is looked up and its properties fill the stamp fields: code, stamp form, sheet numbers,
''' title, bottom offset, revision and up to ten configured attributes. Without the server only
''' geometry and a computed scale are stored. Property names come from ParamPoiskSPDS and switches
''' from ParamFormNastrShtampSPDS. If the scale comes out as zero, the routine exits before anything
''' is written to the list and the index stays unchanged.
''' </summary>
Module FormPrintModulPoiskDobavitSPDSCSOFT
    Sub DobavitSPDSCSOFT(ObiektObrabotki As Object, PoiskGde As Integer)
        ' With On Error Resume Next, any failing call or conversion is skipped and the variable it
        ' was assigning keeps its earlier value. For example, if the origin query returns nothing
        ' readable, X1 to Y3 keep the bounding-box values set before it.
        On Error Resume Next
        ' There are ten slots, one per configurable attribute, and they are later joined into
        ' single strings. Slots for skipped attributes stay Nothing.
        Dim MassivShiriyaLiniy(9), MassivNameAtributov(9) As String
        Dim ProverkaBlockVstavki As Boolean = False
        Dim X1, Y1, X3, Y3, MinX, MinY, Mashtab As Double
        Dim BoundingBox As BoundingBox
        BoundingBox = GetBoundingBox(ObiektObrabotki)
        Dim Master, TabOrder, HWND As String
        ' PoiskGde = 1 means model space, stored with tab order "0". Any other value resolves the
        ' layout name and tab order from the owner handle of the object.
        If PoiskGde = 1 Then
            Master = "Model"
            TabOrder = "0"
        Else
            Dim HWNDRAMKAOwner As String = ObjectGetOwnerHWND(ObiektObrabotki)
            Master = LayoutGetNameLayoutByObjectHWND(HWNDRAMKAOwner)
            TabOrder = LayoutGetTabOrderByObjectHWND(HWNDRAMKAOwner)
        End If
        HWND = ObjectGetObjectHWND(ObiektObrabotki)
        ' McCOM2Server is tested right after this call. When it is Nothing, only geometry and a
        ' computed scale are stored.
        SPDSCSOFTGetServer()
        If McCOM2Server IsNot Nothing Then
            Dim PoiskObjectSPDSCSOFT As Object = SPDSCSOFTGetObjectByObjectCAD(ObiektObrabotki)
            ' The bounding-box values act as defaults. They remain when the object is found
            ' directly or when the query below yields nothing readable.
            X1 = BoundingBox.PointX1 : Y1 = BoundingBox.PointY1
            X3 = BoundingBox.PointX3 : Y3 = BoundingBox.PointY3
            MinX = BoundingBox.Width - 0 : MinY = BoundingBox.Height - 0
            If PoiskObjectSPDSCSOFT IsNot Nothing Then
            Else
                LayoutActivateByName(Master)
                ' Coordinates become text using the current culture, so a decimal comma is turned
                ' into a dot: 12,5 becomes OriginX=12.5.
                Dim StrOriginX As String = "OriginX=" & BoundingBox.PointX1 & ""
                Dim StrOriginY As String = "OriginY=" & BoundingBox.PointY1 & ""
                StrOriginX = StrOriginX.Replace(",", ".")
                StrOriginY = StrOriginY.Replace(",", ".")
                ' The frame is searched by its origin. Bounds indices 1,2 and 4,5 are read as two
                ' opposite corners, and width and height are their differences.
                Dim Colection = SPDSCSOFTGetQueryByParam("SymFrame", StrOriginX & ";" & StrOriginY)
                Dim BoundsColection = Colection.Item(1).Bounds
                X1 = BoundsColection(1)
                Y1 = BoundsColection(2)
                X3 = BoundsColection(4)
                Y3 = BoundsColection(5)
                MinX = X3 - X1
                MinY = Y3 - Y1
                Dim Masshtab_Zapas As Integer = 1
                'provereka chtoby nahoditsia na 0,0
                If X1 = 0 And Y1 = 0 And X3 = 0 And Y3 = 0 Then
                    Colection = SPDSCSOFTGetQuery("SymFrame")
                    Dim iii As Integer = 1
                    ' For each frame, the lower-left corner is the smaller value of each
                    ' coordinate pair. It is compared with the bounding box after truncating both
                    ' to whole numbers. If several frames match, the last one wins, and iii holds
                    ' the 1-based item position. Example: Bounds 420.6, 297.4 and 0.8, 0.3 against
                    ' a box starting at 0.5, 0.2 gives xx1 0.8 and yy1 0.3, which truncate to 0
                    ' like the box, so X3 is 420.6, Y3 is 297.4 and MinX is 419.8.
                    For Each itemColection As Object In Colection
                        BoundsColection = itemColection.Bounds
                        Dim xx1, yy1 As Object
                        xx1 = BoundsColection(1)
                        yy1 = BoundsColection(2)
                        If xx1 > BoundsColection(4) Then : xx1 = BoundsColection(4) : End If 'provereka na izmenenie x1 i x3
                        If yy1 > BoundsColection(5) Then : yy1 = BoundsColection(5) : End If 'provereka na izmenenie y1 i y3
                        If Math.Truncate(xx1) = Math.Truncate(BoundingBox.PointX1) And Math.Truncate(yy1) = Math.Truncate(BoundingBox.PointY1) Then
                            X1 = xx1
                            Y1 = yy1
                            X3 = Math.Max(CDbl(BoundsColection(1)), CDbl(BoundsColection(4)))
                            Y3 = Math.Max(CDbl(BoundsColection(2)), CDbl(BoundsColection(5)))
                            MinX = X3 - X1
                            MinY = Y3 - Y1
                            Masshtab_Zapas = iii
                        End If
                        iii += 1
                    Next
                End If
                ' Masshtab_Zapas stays 1 unless the scan found a match, so without a match the
                ' first item of whichever collection was queried last is used.
                PoiskObjectSPDSCSOFT = Colection.Item(Masshtab_Zapas)
            End If
            ' With automatic scale switched on, the frame's own Scale property is used. Otherwise
            ' ProverkaMashtab derives the scale from the box, and a zero result ends the routine
            ' before anything is written and before NomerLWPOLYLINE advances.
            If ParamFormNastrShtampSPDS.Settings.Check_AutoMashtabSPDS.Value Then
                Mashtab = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, "Scale")
            Else
                Mashtab = ProverkaMashtab(BoundingBox, BoundingBox.Width, BoundingBox.Height)
                If Mashtab = 0 Then : Exit Sub : End If
            End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).EtoRamkaSPDSCSFull = "1"
            SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabSPDSCSOFT = Mashtab
            Dim PropValueShifr1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Shifr1)
            Dim PropValueShifr2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Shifr2)
            Dim PropValueShifr3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Shifr3)
            ' The code is the first non-empty value among three configured property names. In the
            ' VB string comparison, a Nothing value counts as empty.
            Dim PropValueShifr As String = PropValueShifr1
            If PropValueShifr = "" And PropValueShifr2 IsNot Nothing Then : PropValueShifr = PropValueShifr2 : End If
            If PropValueShifr = "" And PropValueShifr3 IsNot Nothing Then : PropValueShifr = PropValueShifr3 : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).Shifr = PropValueShifr
            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObj = TypObjInStamp.SPDS
            ' The stamp form is chosen as follows: First sheet false gives Forma 6, true with a
            ' code gives Forma 3, and true without a code keeps Titul. A failed Boolean conversion
            ' leaves False and so also gives Forma 6.
            Dim FormaStamp As String = "Titul"
            Dim PropValueFirstSheet As Boolean = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, "First sheet")
            If PropValueFirstSheet = False Then
                FormaStamp = "Forma 6"
            Else
                If PropValueShifr <> "" Then
                    FormaStamp = "Forma 3"
                End If
            End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampForma = FormaStamp
            Dim PropValueNomerLista1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerLista1)
            Dim PropValueNomerLista2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerLista2)
            Dim PropValueNomerLista3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerLista3)
            ' The sheet number takes the first non-empty of three names and is passed through
            ' UnformatText. The separate-texts setting then blanks it, while its source is still
            ' marked as SPDS.
            Dim PropValueNomerLista As String = PropValueNomerLista1
            If PropValueNomerLista = "" Then : PropValueNomerLista = PropValueNomerLista2 : End If
            If PropValueNomerLista = "" Then : PropValueNomerLista = PropValueNomerLista3 : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerLista = torvolio.RegexCAD.UnformatText(PropValueNomerLista, True)
            If ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimiTekstami.Value Then
                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerLista = ""
            End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObj = TypObjInStamp.SPDS
            Dim PropValueVsegoListov1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.VsegoListov1)
            Dim PropValueVsegoListov2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.VsegoListov2)
            Dim PropValueVsegoListov3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.VsegoListov3)
            ' Total sheets follow the same first-non-empty rule but are stored without
            ' UnformatText.
            Dim PropValueVsegoListov As String = PropValueVsegoListov1
            If PropValueVsegoListov = "" Then : PropValueVsegoListov = PropValueVsegoListov2 : End If
            If PropValueVsegoListov = "" Then : PropValueVsegoListov = PropValueVsegoListov3 : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListov = PropValueVsegoListov
            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObj = TypObjInStamp.SPDS
            Dim PropValueNaimenovanie1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Naimenovanie1)
            Dim PropValueNaimenovanie2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Naimenovanie2)
            Dim PropValueNaimenovanie3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Naimenovanie3)
            ' Title parts are joined rather than chosen between. vbCrLfChr is added only when both
            ' the text built so far and the next part are non-empty, so parts A, empty, C give A,
            ' separator, C with no doubled separator.
            Dim PropValueNaimenovanie As String = PropValueNaimenovanie1
            If PropValueNaimenovanie <> "" And PropValueNaimenovanie2 <> "" Then : PropValueNaimenovanie += vbCrLfChr : End If
            PropValueNaimenovanie += PropValueNaimenovanie2
            If PropValueNaimenovanie <> "" And PropValueNaimenovanie3 <> "" Then : PropValueNaimenovanie += vbCrLfChr : End If
            PropValueNaimenovanie += PropValueNaimenovanie3
            SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie = torvolio.RegexCAD.UnformatText(PropValueNaimenovanie, True)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObj = TypObjInStamp.SPDS
            Dim PropValueNomerStranici1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerStranici1)
            Dim PropValueNomerStranici2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerStranici2)
            Dim PropValueNomerStranici3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.NomerStranici3)
            ' The page number is the first non-empty of three names, stored as it is.
            Dim PropValueNomerStranici As String = PropValueNomerStranici1
            If PropValueNomerStranici = "" Then : PropValueNomerStranici = PropValueNomerStranici2 : End If
            If PropValueNomerStranici = "" Then : PropValueNomerStranici = PropValueNomerStranici3 : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStranici = PropValueNomerStranici
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObj = TypObjInStamp.SPDS
            ' The bottom offset defaults to 5 times the scale and becomes 10 times the scale when
            ' the chosen property text equals the literal below. At scale 100 that gives 500 or
            ' 1000.
            SpisokLWPOLYLINE(NomerLWPOLYLINE).OtstupSnizuRamki = (5 * torvolio.API.CDbl_Text(Mashtab))
            Dim PropValueOtstupSnizu1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.OtstupSnizu1)
            Dim PropValueOtstupSnizu2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.OtstupSnizu2)
            Dim PropValueOtstupSnizu3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.OtstupSnizu3)
            Dim PropValueOtstupSnizu As String = PropValueOtstupSnizu1
            If PropValueOtstupSnizu = "" Then : PropValueOtstupSnizu = PropValueOtstupSnizu2 : End If
            If PropValueOtstupSnizu = "" Then : PropValueOtstupSnizu = PropValueOtstupSnizu3 : End If
            If Object.Equals(PropValueOtstupSnizu, "10 мм") Then
                SpisokLWPOLYLINE(NomerLWPOLYLINE).OtstupSnizuRamki = (10 * torvolio.API.CDbl_Text(Mashtab))
            End If
            Dim PropValueRevizia1 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Revizia1)
            Dim PropValueRevizia2 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Revizia2)
            Dim PropValueRevizia3 As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, ParamPoiskSPDS.Revizia3)
            ' The revision follows the same first-non-empty rule over three names.
            Dim PropValueRevizia As String = PropValueRevizia1
            If PropValueRevizia = "" Then : PropValueRevizia = PropValueRevizia2 : End If
            If PropValueRevizia = "" Then : PropValueRevizia = PropValueRevizia3 : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).Revizia = PropValueRevizia
            SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObj = TypObjInStamp.SPDS
            ' The two arrays pair each of the ten enable flags with its property name by position.
            Dim MasheCheckAtribut() As Boolean = {ParamPoiskSPDS.CheckAtribut1, ParamPoiskSPDS.CheckAtribut2, ParamPoiskSPDS.CheckAtribut3, ParamPoiskSPDS.CheckAtribut4, ParamPoiskSPDS.CheckAtribut5, ParamPoiskSPDS.CheckAtribut6, ParamPoiskSPDS.CheckAtribut7, ParamPoiskSPDS.CheckAtribut8, ParamPoiskSPDS.CheckAtribut9, ParamPoiskSPDS.CheckAtribut10}
            Dim MasheAtribut() As String = {ParamPoiskSPDS.Atribut1, ParamPoiskSPDS.Atribut2, ParamPoiskSPDS.Atribut3, ParamPoiskSPDS.Atribut4, ParamPoiskSPDS.Atribut5, ParamPoiskSPDS.Atribut6, ParamPoiskSPDS.Atribut7, ParamPoiskSPDS.Atribut8, ParamPoiskSPDS.Atribut9, ParamPoiskSPDS.Atribut10}
            For Atribut As Integer = 0 To 9
                If MasheCheckAtribut(Atribut) Then
                    ' Names that are empty or a single dash are treated as unset and skipped, even
                    ' when their flag is on.
                    If MasheAtribut(Atribut) <> "" And MasheAtribut(Atribut) <> "-" Then
                        Dim PropValue As String = SPDSCSOFTGetObjectPropValueByNameProp(PoiskObjectSPDSCSOFT, MasheAtribut(Atribut))
                        Select Case Atribut
                            Case 0
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut1 = PropValue
                            Case 1
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut2 = PropValue
                            Case 2
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut3 = PropValue
                            Case 3
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut4 = PropValue
                            Case 4
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut5 = PropValue
                            Case 5
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut6 = PropValue
                            Case 6
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut7 = PropValue
                            Case 7
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut8 = PropValue
                            Case 8
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut9 = PropValue
                            Case 9
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut10 = PropValue
                        End Select
                        ' The frame's own handle is recorded for each filled attribute, so every
                        ' filled handle slot holds the same value, aligned with the attribute name
                        ' in the same slot.
                        MassivShiriyaLiniy(Atribut) = HWND
                        MassivNameAtributov(Atribut) = MasheAtribut(Atribut)
                        ProverkaBlockVstavki = True
                    End If
                End If
            Next
            If ProverkaBlockVstavki = True Then
                ' String.Join writes Nothing slots as empty text, so each string has ten fields
                ' and nine ";:;" separators. With only the third attribute set, the handle string
                ' is two empty fields, the handle, then seven empty fields.
                SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributBlockHWND = String.Join(";:;", MassivShiriyaLiniy)
                SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributNameAtribut = String.Join(";:;", MassivNameAtributov)
            End If
        Else
            ' Without the server, only the bounding box is used, the scale is always computed, and
            ' the entry is flagged with EtoRamkaSPDSCSFull "0" instead of "1".
            X1 = BoundingBox.PointX1 : Y1 = BoundingBox.PointY1
            X3 = BoundingBox.PointX3 : Y3 = BoundingBox.PointY3
            MinX = BoundingBox.Width - 0 : MinY = BoundingBox.Height - 0
            Mashtab = ProverkaMashtab(BoundingBox, BoundingBox.Width, BoundingBox.Height)
            If Mashtab = 0 Then : Exit Sub : End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).EtoRamkaSPDSCSFull = "0"
            SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabSPDSCSOFT = Mashtab
        End If
        ' Corners are stored in the order (X1,Y1), (X1,Y3), (X3,Y3), (X3,Y1), going round the
        ' rectangle from the two opposite corners.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = X1 : SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = Y1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = X1 : SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = Y3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = X3 : SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = Y3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = X3 : SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = Y1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = MinX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = MinY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 4 'TCHSPDSCSOFT
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = Mashtab
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektObrabotki.Layer
        ' Both handle fields receive the same handle of the processed object.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = HWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaSPDSCSOFTHWND = HWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = Master
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = TabOrder
        ' The index advances only here, after every field of this entry is set, so an early exit
        ' leaves the slot to be overwritten by the next call.
        NomerLWPOLYLINE += 1
    End Sub
End Module
