Option Compare Text

Module FormPrintModulPoiskShtamp


    'ПЕРЕМЕННЫЕ ДЛЯ ОПРЕДЕЛЕНИЯ ШТАМПА
    Dim ShtampShirina As Double = 185
    ''' <summary>
    ''' These are the per-form heights of the search band above the frame bottom. They stay 0 until
    ''' SubGetAllParamFormaShtamp runs. If the tolerances are also 0, each search window collapses
    ''' to a strip whose lower and upper Y both equal MinY.
    ''' </summary>
    Dim VisotaTitul As Double = 0
    Dim VisotaForma3 As Double = 0
    Dim VisotaForma5 As Double = 0
    Dim VisotaForma6 As Double = 0
    Dim VisotaUser1 As Double = 0
    Dim VisotaUser2 As Double = 0
    ''' <summary>
    ''' These are the stamp heights used in the length tests (width plus height, and twice that).
    ''' They are loaded from the same Text_StampVisota settings as the Visota fields above, so each
    ''' pair holds equal values; one set positions the windows and the other sizes the expected
    ''' outline.
    ''' </summary>
    Dim StampVisotaTitul As Double
    Dim StampVisotaForm3 As Double
    Dim StampVisotaForm5 As Double
    Dim StampVisotaForm6 As Double
    Dim StampVisotaUser1 As Double
    Dim StampVisotaUser2 As Double
    ''' <summary>
    ''' This is the distance, in unscaled frame units, from the frame's right edge MaxX back to the
    ''' left edge of every search window. The window then runs 3 units to the right of that point.
    ''' </summary>
    Dim OtstupSlevaShtamp As Double
    ''' <summary>
    ''' These are the per-form tolerances, used as the half-height of each band: a window spans from
    ''' height minus tolerance to height plus tolerance. A tolerance of 0 makes the lower and upper
    ''' Y coincide.
    ''' </summary>
    Dim DopuskVisotaTitul As Double
    Dim DopuskVisotaForma3 As Double
    Dim DopuskVisotaForma5 As Double
    Dim DopuskVisotaForma6 As Double
    Dim DopuskVisotaUser1 As Double
    Dim DopuskVisotaUser2 As Double
    ''' <summary>
    ''' These are option snapshots. NE185 accepts any line-type entity in a band without a length
    ''' test. OtstupSnizuRamki enables both the 119–121 length test and the bottom-offset probes.
    ''' OtstupSnizuSprava moves those probes into the frame's right corner.
    ''' </summary>
    Dim OptionShtampShirinaNE185Checked As Boolean
    Dim CheckOtstupSnizuRamkiChecked As Boolean
    Dim OptionOtstupSnizuSpravaChecked As Boolean
    '===========ПОЛУЧАЕМ ВСЕ ПАРАМЕТРЫ ИЗ НАСТРОЕК==========
    Sub SubGetAllParamFormaShtamp()
        ' When a setting fails to convert, Resume Next skips that assignment and the field keeps
        ' its previous or declared value. For example, a bad width entry on first load leaves
        ' ShtampShirina at 185.
        On Error Resume Next
        ' This is the stamp width in frame units. Every width-based length range below is this
        ' value plus or minus a margin, multiplied by MashtabRamki.
        ShtampShirina = torvolio.API.CDbl_Text(ParamFormNastrShtamp.Settings.Text_ShtampShirina.Value)

        ' These six values feed only the outline length tests in FunctionShtampForma, never the
        ' window placement.
        StampVisotaTitul = torvolio.API.CDbl_Text(ParamFormNastrShtampFTitul.Settings.Text_StampVisota.Value)
        StampVisotaForm3 = torvolio.API.CDbl_Text(ParamFormNastrShtampF3.Settings.Text_StampVisota.Value)
        StampVisotaForm5 = torvolio.API.CDbl_Text(ParamFormNastrShtampF5.Settings.Text_StampVisota.Value)
        StampVisotaForm6 = torvolio.API.CDbl_Text(ParamFormNastrShtampF6.Settings.Text_StampVisota.Value)
        StampVisotaUser1 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser1.Settings.Text_StampVisota.Value)
        StampVisotaUser2 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser2.Settings.Text_StampVisota.Value)

        ' A single left offset is shared by all six forms, so their windows differ only in Y.
        OtstupSlevaShtamp = torvolio.API.CDbl_Text(ParamFormNastrShtamp.Settings.Text_PoiskStampOtstup.Value)
        ' These re-read the same height settings as above, this time for the Y position of each
        ' form's search band.
        VisotaTitul = torvolio.API.CDbl_Text(ParamFormNastrShtampFTitul.Settings.Text_StampVisota.Value)
        VisotaForma3 = torvolio.API.CDbl_Text(ParamFormNastrShtampF3.Settings.Text_StampVisota.Value)
        VisotaForma5 = torvolio.API.CDbl_Text(ParamFormNastrShtampF5.Settings.Text_StampVisota.Value)
        VisotaForma6 = torvolio.API.CDbl_Text(ParamFormNastrShtampF6.Settings.Text_StampVisota.Value)
        VisotaUser1 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser1.Settings.Text_StampVisota.Value)
        VisotaUser2 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser2.Settings.Text_StampVisota.Value)

        ' Tolerances are per form, so one form's band can be wider than another's while all bands
        ' share the same X strip.
        DopuskVisotaTitul = torvolio.API.CDbl_Text(ParamFormNastrShtampFTitul.Settings.Text_StampDopusk.Value)
        DopuskVisotaForma3 = torvolio.API.CDbl_Text(ParamFormNastrShtampF3.Settings.Text_StampDopusk.Value)
        DopuskVisotaForma5 = torvolio.API.CDbl_Text(ParamFormNastrShtampF5.Settings.Text_StampDopusk.Value)
        DopuskVisotaForma6 = torvolio.API.CDbl_Text(ParamFormNastrShtampF6.Settings.Text_StampDopusk.Value)
        DopuskVisotaUser1 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser1.Settings.Text_StampDopusk.Value)
        DopuskVisotaUser2 = torvolio.API.CDbl_Text(ParamFormNastrShtampFUser2.Settings.Text_StampDopusk.Value)

        ' Radio and check values are copied once here. FunctionShtampForma and the offset probes
        ' read these copies and never go back to the settings, so changing an option has no effect
        ' until this routine runs again.
        OptionShtampShirinaNE185Checked = ParamFormNastrShtamp.Settings.Radio_ShtampShirinaNE185.Value
        CheckOtstupSnizuRamkiChecked = ParamFormNastrShtamp.Settings.Check_OtstupSnizuRamki.Value
        OptionOtstupSnizuSpravaChecked = ParamFormNastrShtamp.Settings.Radio_OtstupSnizuSprava.Value

    End Sub

    '=============ФУНКЦИЯ ПОИСКА ШТАМПА==========
    Public Function FunctionShtampForma(MaxX As Double, MinY As Double, MashtabRamki As Double, OtstupSnizuRamkiY As String, ByRef ShtampHWND As String, ByRef ShtampObject As TypObjStamp) As String
        ' Returns the name of the first form whose window holds a matching entity: "Forma 3",
        ' "Forma 5", "Forma 6", "User1", "User2" or "Titul". It sets ShtampHWND to that entity's
        ' handle and ShtampObject to its kind. Forms are tried in that order and the first hit
        ' ends the search, so when two windows both hold candidates the earlier form wins. Inside
        ' a window, entities are taken in selection order and each one is checked as a line, then
        ' as a block, then as a table, then as an SPDS format.
        On Error Resume Next

        Dim BPoint(2) As Double
        Dim TPoint(2) As Double
        Dim Mode As Object
        ' This holds the measured length or width of the current candidate and carries over
        ' between candidates and forms. The starting value of 200 only matters if the first read
        ' of a length fails, because Resume Next then leaves the old value in place.
        Dim DlinaPoliliniiY As Double = 200
        ' The handle is reset before anything else, so every exit that finds nothing, including
        ' the fast-search exit, gives the caller "0".
        ShtampHWND = "0"

        ' Fast search skips stamp detection entirely and returns an empty string, which is
        ' distinct from the "0" or "Titul" returned when a search finds nothing.
        If FormPrint.Radio_BistriiPoisk.Checked = True Then Return ""

        Dim _TypeObjStirng As String
        Dim OtstupSnizuRamkiY1 As Double = 0

        ' This is the vertical shift added to every band height. Only the string "10" shifts the
        ' windows up, by 5 frame units; "", "0", "5" and any other string leave the shift at 0.
        ' Example: height 55, tolerance 2, scale 1 and offset "10" give a band from MinY+58 to
        ' MinY+62.
        If OtstupSnizuRamkiY = "" Then OtstupSnizuRamkiY1 = 0
        If OtstupSnizuRamkiY = "0" Then OtstupSnizuRamkiY1 = 0
        If OtstupSnizuRamkiY = "5" Then OtstupSnizuRamkiY1 = 0
        If OtstupSnizuRamkiY = "10" Then OtstupSnizuRamkiY1 = 5

        'ПОИСК ФОРМЫ 3
        If ParamFormNastrShtampF3.Settings.Check_PoiskStampForm3.Value = True Then
            ' Each form block calls GetSelectionSetsClear again and then fills the result with its
            ' own window's contents.
            Dim PickedObjects = GetSelectionSetsClear()
            ' Window X runs from MaxX minus the left offset to a point 3 units further right, both
            ' scaled. Example: MaxX 420, offset 180 and scale 1 give X from 240 to 243; at scale 2
            ' the range is 60 to 66.
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' The Y corners are the band height plus the shift, minus and plus the tolerance, all
            ' multiplied by MashtabRamki. With scale 2 every offset from MinY doubles.
            BPoint(1) = MinY + (VisotaForma3 + OtstupSnizuRamkiY1 - DopuskVisotaForma3) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaForma3 + OtstupSnizuRamkiY1 + DopuskVisotaForma3) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' Select fills PickedObjects using the mode and the two corners, with no type filter.
            ' Every kind of entity therefore comes back and is sorted out by its ObjectName below.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                ' Null entries are skipped. Reading ObjectName on Nothing would raise, and Resume
                ' Next would then continue with the previous entity's name still in
                ' _TypeObjStirng.
                If Item Is Nothing Then Continue For
                ' ObjectName is compared with fixed class-name strings, and Option Compare Text
                ' makes each of those comparisons case-insensitive.
                _TypeObjStirng = Item.ObjectName

                ' Line-type candidates are considered only when the settings say the stamp is
                ' drawn with lines.
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' In Forma 3 the length is read directly, while the later forms pass it
                        ' through CDbl_Text. For a line or polyline it is the entity's total
                        ' length.
                        DlinaPoliliniiY = Item.Length
                        'ПОЛЯ С НЕ СТАДАРТНЫМИ ШТАМПАМИ
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 3"
                        End If

                        'ОПОРЕДЕЛЕНИЕ ОТСТУПА ВНИЗ РАМКИ-----------------------------------
                        If CheckOtstupSnizuRamkiChecked = True Then
                            'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 3"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 3"
                        End If

                        ' Only polyline kinds get the two outline tests below, because those
                        ' compare the length with sums of width and height, which a single line
                        ' cannot match.
                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' This matches a closed outline around the whole stamp. Width 185 and
                            ' height 55 at scale 1 give an upper limit of 2*(185+55)=480 and a
                            ' lower limit of 2*(185+55-10)=460.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaForm3) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaForm3 - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 3"
                            End If

                            ' This matches a polyline along two sides, width plus height. With the
                            ' same numbers it accepts 240 down to 230, because the tolerance
                            ' extends only 10 units below the nominal length and not above it.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaForm3) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaForm3 - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 3"
                            End If
                        End If
                    End If
                End If
                ' Any block reference in the band counts as a stamp when block stamps are enabled.
                ' Its size is not checked, so the first block found wins.
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "Forma 3"
                    End If
                End If
                ' Tables are measured by width instead of length, and two table classes are
                ' recognised.
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        ' ShtampObject is assigned before the width test. A table that then fails
                        ' the test still leaves Table or SPDSTable in the caller's variable unless
                        ' a later hit overwrites it.
                        If _TypeObjStirng = "AcDbTable" Then
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' This table class is given the configured width itself instead of a
                            ' measured one. The test below therefore passes whenever ShtampShirina
                            ' is at least 119 and the scale is positive.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "Forma 3"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "Forma 3"
                    End If
                End If
            Next
        End If


        'ПОИСК ФОРМЫ 5
        If ParamFormNastrShtampF5.Settings.Check_PoiskStampForm5.Value = True Then
            ' This form gets its own selection set, independent of the one used for Forma 3.
            Dim PickedObjects = GetSelectionSetsClear()
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' Example: height 40, tolerance 3, shift 0 and scale 1 give Y from MinY+37 to MinY+43.
            ' An offset of "10" would raise it to MinY+42 through MinY+48.
            BPoint(1) = MinY + (VisotaForma5 + OtstupSnizuRamkiY1 - DopuskVisotaForma5) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaForma5 + OtstupSnizuRamkiY1 + DopuskVisotaForma5) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' The X strip is the same one Forma 3 used; only the Y band moves.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                If Item Is Nothing Then Continue For
                _TypeObjStirng = Item.ObjectName

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' If the conversion fails, Resume Next keeps the previous candidate's
                        ' value, or 200 if none was read yet, and the tests below judge that stale
                        ' number.
                        DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.Length)
                        'ПОЛЯ С НЕ СТАДАРТНЫМИ ШТАМПАМИ
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 5"
                        End If

                        'ОПОРЕДЕЛЕНИЕ ОТСТУПА ВНИЗ РАМКИ-----------------------------------
                        If CheckOtstupSnizuRamkiChecked = True Then
                            'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 5"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 5"
                        End If

                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' With stamp height 40 and width 185 at scale 1, this accepts outlines
                            ' from 2*(225)=450 down to 2*(215)=430.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaForm5) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaForm5 - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 5"
                            End If
                            ' With the same numbers, the two-side length runs from 225 down to
                            ' 215.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaForm5) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaForm5 - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 5"
                            End If
                        End If
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    ' A block reference is returned without any size check, exactly as in Forma 3.
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "Forma 5"
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        If _TypeObjStirng = "AcDbTable" Then
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' Substituting the configured width makes this table class pass the
                            ' width test below whenever the width setting is 119 or more.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "Forma 5"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    ' The SPDS check comes last, so a line, block or table that matched earlier
                    ' for the same entity takes precedence.
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "Forma 5"
                    End If
                End If
            Next

        End If

        'ПОИСК ФОРМЫ 6
        If ParamFormNastrShtampF6.Settings.Check_PoiskStampForm6.Value = True Then
            Dim PickedObjects = GetSelectionSetsClear()
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' Example at scale 0.5: height 60 and tolerance 4 with no shift place the band from
            ' MinY+28 to MinY+32.
            BPoint(1) = MinY + (VisotaForma6 + OtstupSnizuRamkiY1 - DopuskVisotaForma6) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaForma6 + OtstupSnizuRamkiY1 + DopuskVisotaForma6) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' The selection comes from this form's own band and the shared X strip.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                If Item Is Nothing Then Continue For
                _TypeObjStirng = Item.ObjectName

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' The length is converted the same way as in Forma 5, with the same
                        ' stale-value behaviour if the conversion fails.
                        DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.Length)

                        ' With the non-185 option, the first line-type entity in this band is
                        ' taken as Forma 6 without any measuring.
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 6"
                        End If


                        'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                        If CheckOtstupSnizuRamkiChecked = True Then
                            ' At scale 0.5 this accepts lengths from 59.5 to 60.5.
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 6"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Forma 6"
                        End If


                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' With stamp height 60, width 185 and scale 0.5, this accepts
                            ' (245*2)*0.5=245 down to (235*2)*0.5=235.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaForm6) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaForm6 - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 6"
                            End If
                            ' With the same numbers, this accepts 122.5 down to 117.5.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaForm6) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaForm6 - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Forma 6"
                            End If
                        End If
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    ' Blocks are accepted without any size test.
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "Forma 6"
                    End If
                End If

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        If _TypeObjStirng = "AcDbTable" Then
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' The configured width stands in for the measured width of this table
                            ' class.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "Forma 6"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    ' The SPDS format object is returned as Forma 6 when the print form's SPDS
                    ' option is on.
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "Forma 6"
                    End If
                End If
            Next


        End If


        'ПОИСК User1
        If ParamFormNastrShtampFUser1.Settings.Check_PoiskStampUser1.Value = True Then
            Dim PickedObjects = GetSelectionSetsClear()
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' The band uses User1's own height and tolerance, with the same shift and scale as the
            ' other forms.
            BPoint(1) = MinY + (VisotaUser1 + OtstupSnizuRamkiY1 - DopuskVisotaUser1) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaUser1 + OtstupSnizuRamkiY1 + DopuskVisotaUser1) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' The two corners share the strip X of every other form.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                If Item Is Nothing Then Continue For
                _TypeObjStirng = Item.ObjectName

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' This conversion behaves the same way as for Forma 5 and Forma 6.
                        DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.Length)

                        ' The non-185 bypass applies to user forms too, returning the first
                        ' line-type entity found.
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "User1"
                        End If

                        'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                        If CheckOtstupSnizuRamkiChecked = True Then
                            ' The fixed 119–121 range applies to user forms as well, whatever
                            ' stamp height they are configured with.
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User1"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "User1"
                        End If


                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' If the User1 stamp height is left at 0, the outline range becomes
                            ' 2*W down to 2*(W-10): for width 185, from 370 to 350.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaUser1) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaUser1 - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User1"
                            End If
                            ' With height 0 this range is 185 down to 175, and the width test
                            ' above has already taken 184 and 185.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaUser1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaUser1 - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User1"
                            End If
                        End If
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    ' Any block reference in the User1 band is returned as the stamp.
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "User1"
                    End If
                End If

                ' The table handling mirrors the standard forms, with the same fixed lower limit
                ' of 119.
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        If _TypeObjStirng = "AcDbTable" Then
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' The configured width is used in place of a measured width, so this
                            ' table class passes whenever that width is at least 119.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "User1"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    ' The SPDS format object is returned as User1 only when the print form's SPDS
                    ' option is on.
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "User1"
                    End If
                End If
            Next


        End If


        ' The second user-defined form is tried after User1 and before the title sheet.
        If ParamFormNastrShtampFUser2.Settings.Check_PoiskStampUser2.Value = True Then
            Dim PickedObjects = GetSelectionSetsClear()
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' The band is built from User2's height and tolerance. Example: height 30, tolerance
            ' 5, no shift and scale 1 give Y from MinY+25 to MinY+35.
            BPoint(1) = MinY + (VisotaUser2 + OtstupSnizuRamkiY1 - DopuskVisotaUser2) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaUser2 + OtstupSnizuRamkiY1 + DopuskVisotaUser2) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' The selection covers the same X strip as the other forms.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                If Item Is Nothing Then Continue For
                _TypeObjStirng = Item.ObjectName

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' The length is converted through CDbl_Text, as in the other user form.
                        DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.Length)

                        ' With the non-185 option, the first line-type entity found is returned as
                        ' User2.
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "User2"
                        End If
                        'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                        If CheckOtstupSnizuRamkiChecked = True Then
                            ' The fixed 119–121 range is scaled by MashtabRamki only.
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User2"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "User2"
                        End If


                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' With width 185, stamp height 30 and scale 1, this accepts 430 down
                            ' to 410.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaUser2) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaUser2 - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User2"
                            End If
                            ' With the same numbers, this accepts 215 down to 205.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaUser2) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaUser2 - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "User2"
                            End If
                        End If
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    ' A block reference is accepted without a size check.
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "User2"
                    End If
                End If
                ' Tables are tested by width, with the same rules as the other forms.
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        If _TypeObjStirng = "AcDbTable" Then
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' The configured width replaces a measurement for this table class.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "User2"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    ' The SPDS format object is returned as User2 when the print form's SPDS
                    ' option is on.
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "User2"
                    End If
                End If
            Next


        End If

        'ПОИСК ТИТУЛЬНОГО ЛИСТА
        If ParamFormNastrShtampFTitul.Settings.Check_PoiskStampTitul.Value = True Then
            Dim PickedObjects = GetSelectionSetsClear()
            BPoint(0) = MaxX - OtstupSlevaShtamp * MashtabRamki
            ' Example: title height 50, tolerance 2, shift 5 and scale 1 give Y from MinY+53 to
            ' MinY+57.
            BPoint(1) = MinY + (VisotaTitul + OtstupSnizuRamkiY1 - DopuskVisotaTitul) * MashtabRamki
            BPoint(2) = 0
            TPoint(0) = MaxX - (OtstupSlevaShtamp - 3) * MashtabRamki
            TPoint(1) = MinY + (VisotaTitul + OtstupSnizuRamkiY1 + DopuskVisotaTitul) * MashtabRamki
            TPoint(2) = 0
            Mode = ParamMode.Mode1Ramka
            ' This is the last selection made in the function; once it finishes, only the
            ' fallthrough result is left.
            PickedObjects.Select(Mode, BPoint, TPoint)
            For Each Item In PickedObjects
                If Item Is Nothing Then Continue For
                _TypeObjStirng = Item.ObjectName

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanLinia.Value = True Then
                    If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "AcDbLine" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "mcsPseudoLine" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then

                        ' As in Forma 3, the length is read directly here without CDbl_Text.
                        DlinaPoliliniiY = Item.Length

                        ' With the non-185 option, the first line-type entity found is returned as
                        ' Titul.
                        If OptionShtampShirinaNE185Checked = True Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Titul"
                        End If

                        'ОПРЕДЕЛИМ ПОЛНЫЙ ПРОМЕЖУТОК И НАЙДЕМ НЕ СТАНДАРТНЫЙ ОТСТУП ---ШТАМПА (119 - 121мм)
                        If CheckOtstupSnizuRamkiChecked = True Then
                            ' The fixed 119–121 range applies here as well.
                            If DlinaPoliliniiY <= 121 * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Titul"
                            End If
                        End If

                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina - 1) * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            ShtampObject = TypObjStamp.Polyline
                            Return "Titul"
                        End If

                        If _TypeObjStirng = "AcDbPolyline" Or _TypeObjStirng = "mcsPseudoPolyline" Or _TypeObjStirng = "AcDb3dPolyline" Or _TypeObjStirng = "AcDb2dPolyline" Then
                            ' With width 185, title height 50 and scale 1, this accepts 470 down
                            ' to 450.
                            If DlinaPoliliniiY <= ((ShtampShirina + StampVisotaTitul) * 2) * MashtabRamki And DlinaPoliliniiY >= ((ShtampShirina + StampVisotaTitul - 10) * 2) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Titul"
                            End If
                            ' With the same numbers, this accepts 235 down to 225.
                            If DlinaPoliliniiY <= (ShtampShirina + StampVisotaTitul) * MashtabRamki And DlinaPoliliniiY >= (ShtampShirina + StampVisotaTitul - 10) * MashtabRamki Then
                                ShtampHWND = ObjectGetObjectHWND(Item)
                                ShtampObject = TypObjStamp.Polyline
                                Return "Titul"
                            End If
                        End If
                    End If
                End If
                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanBlock.Value = True Then
                    ' A block reference in the title band is returned as the stamp.
                    If _TypeObjStirng = "AcDbBlockReference" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.Block
                        Return "Titul"
                    End If
                End If

                If ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value = True Then
                    If _TypeObjStirng = "AcDbTable" Or _TypeObjStirng = "mcsDbObjectTable2" Then

                        If _TypeObjStirng = "AcDbTable" Then
                            ' AcDbTable is measured by its width property, converted through
                            ' CDbl_Text.
                            DlinaPoliliniiY = torvolio.API.CDbl_Text(Item.width)
                            ShtampObject = TypObjStamp.Table
                        ElseIf _TypeObjStirng = "mcsDbObjectTable2" Then
                            ' The configured width replaces a measurement for this table class.
                            DlinaPoliliniiY = ShtampShirina * MashtabRamki
                            ShtampObject = TypObjStamp.SPDSTable
                        End If
                        'ТАК ЖЕ НАЙДЕМ ШТАМПЫ НАЧИНАЮЩИЕСЯ НА 119 ММ(185) И ЗАКАНЧИВАЮЩИЕСЯ НА 89 (155) ММ И ВЕЛИЧИНОЙ ДОПУСКА 30 мм
                        If DlinaPoliliniiY <= (ShtampShirina + 1) * MashtabRamki And DlinaPoliliniiY >= 119 * MashtabRamki Then
                            ShtampHWND = ObjectGetObjectHWND(Item)
                            Return "Titul"
                        End If
                    End If
                End If
                'ОПРЕДЕЛЕНИЕ ШТАМПА ДЛЯ СПДС ФОРМЫ
                If FormPrint.Check_UchetSPDS.Checked = True Then
                    ' The SPDS format object is returned as Titul when the print form's SPDS
                    ' option is on.
                    If _TypeObjStirng = "mcsDbObjectFormat" Then
                        ShtampHWND = ObjectGetObjectHWND(Item)
                        ShtampObject = TypObjStamp.SPDSFormatTable
                        Return "Titul"
                    End If
                End If
            Next


        End If

        ' This is the fallthrough when no enabled window held a match. With title search on, the
        ' result is "Titul" even though ShtampHWND is still "0", and ShtampObject keeps whatever
        ' value it held or was last assigned. Otherwise the result is "0".
        If ParamFormNastrShtampFTitul.Settings.Check_PoiskStampTitul.Value = True Then
            ' Assigning to the function name sets the value that End Function returns, so this
            ' branch and the Else both end the function with a result.
            FunctionShtampForma = "Titul"
        Else
            FunctionShtampForma = "0"
        End If
    End Function

    '===========ФУНКЦИЯ ПЕРЕБОРА ПОЛИЛИНИЙ ДЛЯ ПОИСКА ОТСТУПА ШТАМА ИНДЕКСА ВНИЗ ИЛИ КОНТУРА РАМКИ И ПОМЕЩЕНИЯ ЭТИХ ПОЛИЛИНИЙ В ВЫДЕЛЕНИЯ
    Public Function FunctionShtampFormaOtstupSnizuRamki(MaxX As Double, MinY As Double, MashtabRamki As Double) As String
        ' Decides the frame's bottom offset by probing for the 5 unit layout first and, only if
        ' that finds nothing, for the 10 unit layout. It returns "5", "10" or "0", the same
        ' strings FunctionShtampForma's OtstupSnizuRamkiY maps to a shift of 0 or 5.
        On Error Resume Next

        'ПРОВЕРКА ДЛЯ БЫСТРОГО ПОИСКА
        If FormPrint.Radio_BistriiPoisk.Checked = True Then Return "0"
        'ЕСЛИ ПОИСК ОТСТУПА НЕ ВЫБРАН ВЫЙДИ
        If CheckOtstupSnizuRamkiChecked = False Then Return "0"

        ' This starts at "0" and is overwritten by the 5 probe's result. The 10 probe runs only
        ' while the value is still "0", so a frame with hits in both windows reports "5".
        Dim otstup As String = "0"

        'Поиск для ЭСКД с отстуом 5мм
        otstup = FunctPoiskOtstup5(MaxX, MinY, MashtabRamki)
        'Поиск для ЭСКД с отстуом 10мм
        If otstup = "0" Then otstup = FunctPoiskOtstup10(MaxX, MinY, MashtabRamki)

        ' The value is one of "5", "10" or "0", and never anything else.
        Return otstup


    End Function

    '=============ФУНКЦИЯ ДЛЯ ПОИСКА ОТСТУПА ВНИЗ В 5ММ===================
    Private Function FunctPoiskOtstup5(MaxX As Double, MinY As Double, MashtabRamki As Double) As String
        ' Selects, through a type and layer filter, inside a small window just above the frame
        ' bottom. It returns "5" if anything is found and "0" otherwise.
        On Error Resume Next
        Dim OtstupX As Double
        Dim OtstupY As Double
        Dim IndexX As Double
        Dim IndexY As Double
        Dim LinePointOtstup1(2) As Double
        Dim LinePointOtstup2(2) As Double
        Dim Mode As Object
        ' This probe uses its own selection set, apart from those used in FunctionShtampForma.
        Dim PickedObjects = GetSelectionSetsClear()

        ' By default the window sits just left of the stamp width: X from MaxX-(W+10)*M to
        ' MaxX-W*M, and Y from MinY+3*M to MinY+7*M. Example: MaxX 420, MinY 0, W 185 and scale 1
        ' give X from 225 to 235 and Y from 3 to 7.
        OtstupX = MaxX - (ShtampShirina + 10) * MashtabRamki
        OtstupY = MinY + 3 * MashtabRamki
        IndexX = MaxX - (ShtampShirina) * MashtabRamki
        IndexY = MinY + 7 * MashtabRamki

        'ПОЛУЧАЕМ КООРДИНАТЫ
        If OptionOtstupSnizuSpravaChecked = True Then
            ' The right-corner option moves the window to the frame's right edge. With the same
            ' numbers X runs from 410 to 417, and Y stays at 3 to 7.
            OtstupX = MaxX - 10 * MashtabRamki
            OtstupY = MinY + 3 * MashtabRamki
            IndexX = MaxX - (3) * MashtabRamki
            IndexY = MinY + 7 * MashtabRamki
        End If

        ' The corner arrays hold X, Y and Z, with Z fixed at 0.
        LinePointOtstup1(0) = OtstupX
        LinePointOtstup1(1) = OtstupY
        LinePointOtstup1(2) = 0
        LinePointOtstup2(0) = IndexX
        LinePointOtstup2(1) = IndexY
        LinePointOtstup2(2) = 0

        ' The mode passed is the same one FunctionShtampForma uses, but here it is combined with a
        ' filter.
        Mode = ParamMode.Mode1Ramka
        ' TypeModeD and DataModeD are parallel filter arrays in which each index pairs a group
        ' code with its value. Every growth step extends both arrays together; otherwise the pairs
        ' would shift out of step.
        Dim TypeModeD(0) As Short
        Dim DataModeD(0) As Object
        ' Code -4 entries are the bracketing operators, and the whole filter is a single OR around
        ' the groups added below.
        TypeModeD(0) = -4
        DataModeD(0) = "<OR"
        ' When AppMarkaCAD is not 5, an extra pair with code 0 and value 0 becomes the OR's first
        ' operand. When it is 5, the OR starts directly with the AND group.
        If AppMarkaCAD <> 5 Then
            ' ReDim Preserve with upper bound Length-1+1, which equals Length, adds one slot and
            ' keeps the earlier entries. The new value is then written at index Length-1.
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 0
            DataModeD(DataModeD.Length - 1) = 0
        End If
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        ' The first AND group requires an entity type (code 0) from the comma list LINE,
        ' LWPOLYLINE, INSERT and, through the NOT pair, a layer (code 8) other than RevShowFormat.
        DataModeD(DataModeD.Length - 1) = "<AND"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = 0
        DataModeD(DataModeD.Length - 1) = "LINE,LWPOLYLINE,INSERT"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "<NOT"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = 8
        DataModeD(DataModeD.Length - 1) = "RevShowFormat"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "NOT>"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "AND>"

        ' With SPDS on, a second AND group is added as another OR operand: a code 301 value
        ' matching one of the listed names, again excluding the RevShowFormat layer.
        If FormPrint.Check_UchetSPDS.Checked = True Then
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "<AND"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 301
            DataModeD(DataModeD.Length - 1) = "Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "<NOT"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 8
            DataModeD(DataModeD.Length - 1) = "RevShowFormat"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "NOT>"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "AND>"
        End If

        ' The OR is closed last. Every opening operator string has a matching closing one, and the
        ' filter is only valid while they balance.
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "OR>"

        ' Select takes the mode, the two corners and both filter arrays. Any filtered entity
        ' inside the window is enough, because only the count is used, not which entity was found.
        PickedObjects.Select(Mode, LinePointOtstup1, LinePointOtstup2, TypeModeD, DataModeD)
        ' A single match reports the 5 unit layout.
        If PickedObjects.Count > 0 Then Return "5"
        Return "0"
    End Function
    '=============ФУНКЦИЯ ДЛЯ ПОИСКА ОТСТУПА ВНИЗ В 10ММ===================
    Private Function FunctPoiskOtstup10(MaxX As Double, MinY As Double, MashtabRamki As Double) As String
        ' Performs the same probe as the 5 unit one, but with the window raised by 5: Y runs from
        ' MinY+8*M to MinY+12*M, and a hit returns "10".
        On Error Resume Next
        Dim OtstupX As Double
        Dim OtstupY As Double
        Dim IndexX As Double
        Dim IndexY As Double
        Dim LinePointOtstup1(2) As Double
        Dim LinePointOtstup2(2) As Double
        Dim Mode As Object
        Dim PickedObjects = GetSelectionSetsClear()


        ' Example: MaxX 420, MinY 0, W 185 and scale 1 give X from 225 to 235 and Y from 8 to 12.
        ' At scale 2, Y runs from 16 to 24.
        OtstupX = MaxX - (ShtampShirina + 10) * MashtabRamki
        OtstupY = MinY + 8 * MashtabRamki
        IndexX = MaxX - (ShtampShirina) * MashtabRamki
        IndexY = MinY + 12 * MashtabRamki

        'ПОЛУЧАЕМ КООРДИНАТЫ
        If OptionOtstupSnizuSpravaChecked = True Then
            ' The right-corner option gives X from 410 to 417 with the same example numbers, and Y
            ' stays at 8 to 12.
            OtstupX = MaxX - 10 * MashtabRamki
            OtstupY = MinY + 8 * MashtabRamki
            IndexX = MaxX - (3) * MashtabRamki
            IndexY = MinY + 12 * MashtabRamki
        End If

        LinePointOtstup1(0) = OtstupX
        LinePointOtstup1(1) = OtstupY
        LinePointOtstup1(2) = 0
        LinePointOtstup2(0) = IndexX
        LinePointOtstup2(1) = IndexY
        LinePointOtstup2(2) = 0

        Mode = ParamMode.Mode1Ramka
        ' The filter is built exactly as in the 5 unit probe. A change to one should be mirrored
        ' in the other, so that both heights are judged against the same kinds of entities.
        Dim TypeModeD(0) As Short
        Dim DataModeD(0) As Object
        TypeModeD(0) = -4
        DataModeD(0) = "<OR"
        ' The same AppMarkaCAD condition decides whether the code 0, value 0 pair opens the OR.
        If AppMarkaCAD <> 5 Then
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 0
            DataModeD(DataModeD.Length - 1) = 0
        End If

        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "<AND"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = 0
        DataModeD(DataModeD.Length - 1) = "LINE,LWPOLYLINE,INSERT"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "<NOT"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = 8
        DataModeD(DataModeD.Length - 1) = "RevShowFormat"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "NOT>"
        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "AND>"

        ' The SPDS group is added under the same print-form option as in the 5 unit probe.
        If FormPrint.Check_UchetSPDS.Checked = True Then
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "<AND"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 301
            DataModeD(DataModeD.Length - 1) = "Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "<NOT"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = 8
            DataModeD(DataModeD.Length - 1) = "RevShowFormat"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "NOT>"
            ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
            ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
            TypeModeD(TypeModeD.Length - 1) = -4
            DataModeD(DataModeD.Length - 1) = "AND>"
        End If

        ReDim Preserve TypeModeD(TypeModeD.Length - 1 + 1)
        ReDim Preserve DataModeD(DataModeD.Length - 1 + 1)
        TypeModeD(TypeModeD.Length - 1) = -4
        DataModeD(DataModeD.Length - 1) = "OR>"

        ' A single match in this higher window reports "10", which FunctionShtampForma turns into
        ' a 5 unit upward shift of its search bands.
        PickedObjects.Select(Mode, LinePointOtstup1, LinePointOtstup2, TypeModeD, DataModeD)
        If PickedObjects.Count > 0 Then Return "10"
        Return "0"
    End Function

End Module
