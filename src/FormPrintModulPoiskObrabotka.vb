' Turns the collected four-corner polyline records in SpisokLWPOLYLINE into print-table rows and
' keeps a growing copy of them for later reuse. ObrabotatParametryLWPOLYLINE walks the records in
' up to three passes. The first computes geometry and sort keys, the second optionally searches
' for stamp text by switching layouts and zooming, and the third hands each record to
' ZapolnitTablicuOknoPrint. That routine adds one FormPrint.Print1Tablica row for each matching
' template row in FormShablon.Tablica. On a fresh search SozdatTempPOLYLINE then appends the
' records to TempSpisokLWPOLYLINE, and StartTempPOLYLINE later copies that cache back and reruns
' the processing in update mode. All passes share the module-level Zagruzka* progress fields and
' stop early whenever Prervat is set.
Option Compare Text

Imports jalrorio.torvolio

''' <summary>
''' Option Compare Text makes every string = and &lt;&gt; in this module case-insensitive, so the
''' "Model" layout check, the layer-name marker test, the "Нет"/"None" checks and the format match
''' against the template table all ignore letter case.
''' </summary>
Module FormPrintModulPoiskObrabotka
    ''' <summary>
    ''' Processes every record in SpisokLWPOLYLINE in place. Temp_Obnovit = False means a fresh
    ''' search: the optional drawing-identity arguments are written onto each record, the stamp pass
    ''' runs and the records are cached at the end. Temp_Obnovit = True, as passed by
    ''' StartTempPOLYLINE, recomputes geometry and refills the grid only, and keeps the stamp and
    ''' drawing fields already on the records.
    ''' </summary>
    Public Sub ObrabotatParametryLWPOLYLINE(ByVal Temp_Obnovit As Boolean,
                                            Optional ByVal NomerNameDocObiekta As String = "",
                                            Optional ByVal DrawingSave As String = "",
                                            Optional ByVal DrawingFolder As String = "",
                                            Optional ByVal DrawingFullPut As String = "",
                                            Optional ByVal DrawingNameRashirenie As String = "",
                                            Optional ByVal DrawingName As String = "",
                                            Optional ByVal DrawingRashirenie As String = "")
        ' With On Error Resume Next a failing statement is skipped and the loop carries on, so one
        ' bad record or failed call does not stop the passes; a field whose assignment failed
        ' keeps its previous value.
        On Error Resume Next

        Dim i111, i112, i121, i122 As Double
        ' Each array has indices 0 to 4, but only index 1 (corner 1 against corner 2) and index 4
        ' (corner 1 against corner 4) are filled.
        Dim DlinaX(4), DlinaY(4) As Double
        Dim RamkaDlina, RamkaVisota As Double
        Dim MaxUgolTochkaX, MaxUgolTochkaY As Double
        Dim MinUgolTochkaX, MinUgolTochkaY As Double
        Dim MinCoordX, MinCoordY As Double
        Dim Otstup As String
        Dim TempPointX3, TempPointY3, TempPointX4, TempPointY4 As Double
        Dim OrientaciaLista As String
        Dim MashtabLine As Double

        '########## Переменные параметров ####################
        Dim AutoMashtab As Boolean = ParamFormNastrShtampSPDS.Settings.Check_AutoMashtabSPDS.Value
        Dim MashtabRamkiPoBlocky As Boolean = FormPrint.Check_MashtabPoBlock.Checked
        Dim SortirovkaPoNizu As Boolean = FormPrint.Check_SortirovkaPoNizu.Checked
        Dim SortirovkaPoVerhu As Boolean = FormPrint.Check_SortirovkaPoVerhu.Checked
        ' Combo index 1 selects rounding to multiples of 10 and index 2 to multiples of 100; any
        ' other index, including -1 when nothing is selected, leaves the sort coordinates only
        ' truncated.
        Dim Dopusk As Integer = FormPrint.Combo_Dopusk.SelectedIndex
        Dim UchetDopuska As Boolean = ParamFormNastrObshii.Settings.Check_UchetMashtabDopusk.Value
        '####################################################

        Dim Max As Integer = SpisokLWPOLYLINE.Length - 1
        ' An empty list (Length 0, so Max = -1) returns before the progress display is shown.
        If Max = -1 Then Exit Sub

        ' First pass: progress starts at 0 and counts up to Max + 1, one step per record.
        ZagruzkaNameProcess = Lang_Process
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ZagruzkaMaximum = Max + 1
        ZagruzkaFormShow = True
        For ii = 0 To Max
            ' Prervat aborts the whole call, hiding progress and skipping the grid fill and
            ' caching; records already processed keep their new values while later ones are
            ' untouched.
            If Prervat Then ZagruzkaFormShow = False : Exit Sub
            ZagruzkaItemProgressBar += 1
            ZagruzkaDocName = SpisokLWPOLYLINE(ii).NameDoc

            MashtabLine = SpisokLWPOLYLINE(ii).MashtabRamki
            ' The scale defaults to the record's MashtabRamki. When RamkaObject is 4 and automatic
            ' scale is enabled, it is replaced by MashtabSPDSCSOFT, and the RamkaObject 2 case
            ' keeps MashtabRamki.
            If SpisokLWPOLYLINE(ii).RamkaObject = 4 And AutoMashtab = True Then MashtabLine = SpisokLWPOLYLINE(ii).MashtabSPDSCSOFT
            If SpisokLWPOLYLINE(ii).RamkaObject = 2 And MashtabRamkiPoBlocky = True Then MashtabLine = SpisokLWPOLYLINE(ii).MashtabRamki
            ' Writing the chosen scale back makes the stamp pass, which reads MashtabRamki, and
            ' the grid's scale column use the same value as the format lookup below.
            SpisokLWPOLYLINE(ii).MashtabRamki = MashtabLine

            i111 = SpisokLWPOLYLINE(ii).PointX1
            i112 = SpisokLWPOLYLINE(ii).PointY1
            i121 = SpisokLWPOLYLINE(ii).PointX2
            i122 = SpisokLWPOLYLINE(ii).PointY2
            TempPointX3 = SpisokLWPOLYLINE(ii).PointX3
            TempPointY3 = SpisokLWPOLYLINE(ii).PointY3
            TempPointX4 = SpisokLWPOLYLINE(ii).PointX4
            TempPointY4 = SpisokLWPOLYLINE(ii).PointY4
            RamkaDlina = SpisokLWPOLYLINE(ii).RamkaDlina
            RamkaVisota = SpisokLWPOLYLINE(ii).RamkaVisota

            ' Each length is Sqrt(d*d), which is the absolute difference along one axis, so these
            ' are axis extents between corner pairs rather than true edge lengths of a rotated
            ' shape.
            DlinaX(1) = Math.Sqrt((i111 - i121) * (i111 - i121))
            DlinaY(1) = Math.Sqrt((i112 - i122) * (i112 - i122))
            DlinaX(4) = Math.Sqrt((i111 - TempPointX4) * (i111 - TempPointX4))
            DlinaY(4) = Math.Sqrt((i112 - TempPointY4) * (i112 - TempPointY4))
            OrientaciaLista = "Album"
            ' Decides which corner pair runs along which axis. If corners 1 and 2 share X (within
            ' 1 unit after rounding to 3 decimals), the 1-2 pair gives the height and 1-4 the
            ' width; otherwise 1-2 gives the width and 1-4 the height. Example: corners
            ' (0,0),(0,297),(420,297),(420,0) take this branch with height 297 and width 420, and
            ' since 297 <= 420 the result is "Album".
            If Math.Abs(Math.Round(i111, 3) - Math.Round(i121, 3)) < 1 Then
                ' Equal width and height count as "Album" because the comparison is <=.
                If DlinaY(1) <= DlinaX(4) Then
                    OrientaciaLista = "Album"
                Else
                    OrientaciaLista = "Portrait"
                End If
                ' The lengths read from the record earlier are replaced in both branches, so the
                ' width and height used below always come from the corner coordinates.
                RamkaDlina = DlinaX(4)
                RamkaVisota = DlinaY(1)
            Else
                If DlinaY(4) <= DlinaX(1) Then
                    OrientaciaLista = "Album"
                Else
                    OrientaciaLista = "Portrait"
                End If
                RamkaDlina = DlinaX(1)
                RamkaVisota = DlinaY(4)
            End If
            SpisokLWPOLYLINE(ii).OrientaciaLista = OrientaciaLista

            '############ Нахождение максимальних и минимальних углов ###########
            MaxUgolTochkaX = i111
            If i121 > MaxUgolTochkaX Then MaxUgolTochkaX = i121
            If TempPointX3 > MaxUgolTochkaX Then MaxUgolTochkaX = TempPointX3
            If TempPointX4 > MaxUgolTochkaX Then MaxUgolTochkaX = TempPointX4
            MaxUgolTochkaY = i112
            If i122 > MaxUgolTochkaY Then MaxUgolTochkaY = i122
            If TempPointY3 > MaxUgolTochkaY Then MaxUgolTochkaY = TempPointY3
            If TempPointY4 > MaxUgolTochkaY Then MaxUgolTochkaY = TempPointY4
            MinUgolTochkaX = i111
            If i121 < MinUgolTochkaX Then MinUgolTochkaX = i121
            If TempPointX3 < MinUgolTochkaX Then MinUgolTochkaX = TempPointX3
            If TempPointX4 < MinUgolTochkaX Then MinUgolTochkaX = TempPointX4
            MinUgolTochkaY = i112
            If i122 < MinUgolTochkaY Then MinUgolTochkaY = i122
            If TempPointY3 < MinUgolTochkaY Then MinUgolTochkaY = TempPointY3
            If TempPointY4 < MinUgolTochkaY Then MinUgolTochkaY = TempPointY4

            ' The format name is looked up from the measured width, height and chosen scale;
            ' ZapolnitTablicuOknoPrint later matches this exact string against the template
            ' table's format column.
            SpisokLWPOLYLINE(ii).FormatLista = FunctionShablonGetStringFormat(RamkaDlina, RamkaVisota, MashtabLine)

            '###################################################
            MinCoordX = Math.Truncate(MinUgolTochkaX)
            MinCoordY = Math.Truncate(MinUgolTochkaY)

            If SortirovkaPoNizu Then
                MinCoordX = Math.Truncate(MinUgolTochkaX)
                MinCoordY = Math.Truncate(MinUgolTochkaY)
            End If
            If SortirovkaPoVerhu Then
                MinCoordX = Math.Truncate(MaxUgolTochkaX)
                MinCoordY = Math.Truncate(MaxUgolTochkaY)
            End If

            '################## Причисление допуска к координатам ##################
            If Dopusk = 1 Then
                If UchetDopuska Then
                    MinCoordX = Math.Truncate(MinCoordX / (10 * MashtabLine)) * (10 * MashtabLine)
                    MinCoordY = Math.Truncate(MinCoordY / (10 * MashtabLine)) * (10 * MashtabLine)
                Else
                    MinCoordX = Math.Truncate(MinCoordX / 10) * 10
                    MinCoordY = Math.Truncate(MinCoordY / 10) * 10
                End If
            End If

            If Dopusk = 2 Then
                If UchetDopuska Then
                    MinCoordX = Math.Truncate(MinCoordX / (100 * MashtabLine)) * (100 * MashtabLine)
                    MinCoordY = Math.Truncate(MinCoordY / (100 * MashtabLine)) * (100 * MashtabLine)
                Else
                    MinCoordX = Math.Truncate(MinCoordX / 100) * 100
                    MinCoordY = Math.Truncate(MinCoordY / 100) * 100
                End If
            End If
            '########################################################################

            SpisokLWPOLYLINE(ii).SortMinCoordX = MinCoordX
            SpisokLWPOLYLINE(ii).SortMinCoordY = MinCoordY

            SpisokLWPOLYLINE(ii).MaxUgolTochkaX = MaxUgolTochkaX
            SpisokLWPOLYLINE(ii).MaxUgolTochkaY = MaxUgolTochkaY
            SpisokLWPOLYLINE(ii).MinUgolTochkaX = MinUgolTochkaX
            SpisokLWPOLYLINE(ii).MinUgolTochkaY = MinUgolTochkaY

            ' Math.Round with no mode argument uses banker's rounding, so 2.5 becomes 2 and 3.5
            ' becomes 4; these whole values feed the grid's copy-search columns.
            SpisokLWPOLYLINE(ii).CeloeMaxZnacX = Math.Round(MaxUgolTochkaX)
            SpisokLWPOLYLINE(ii).CeloeMaxZnacY = Math.Round(MaxUgolTochkaY)
            SpisokLWPOLYLINE(ii).CeloeMinZnacX = Math.Round(MinUgolTochkaX)
            SpisokLWPOLYLINE(ii).CeloeMinZnacY = Math.Round(MinUgolTochkaY)
            SpisokLWPOLYLINE(ii).CeloeRamkaDlina = Math.Round(RamkaDlina)
            SpisokLWPOLYLINE(ii).CeloeRamkaVisota = Math.Round(RamkaVisota)

            ' Every processed record gets line number "1" and the current PublicNomerZadanie,
            ' overwriting whatever a cached record carried.
            SpisokLWPOLYLINE(ii).ByLineNomer = "1"
            SpisokLWPOLYLINE(ii).ZadanieNomer = PublicNomerZadanie

            ' Only a fresh search stamps the caller's drawing identity on each record; in update
            ' mode the values restored from the cache stay. When the optional arguments are
            ' omitted they are empty strings, so these fields become empty.
            If Temp_Obnovit = False Then
                SpisokLWPOLYLINE(ii).NameDoc = DrawingNameRashirenie
                SpisokLWPOLYLINE(ii).NomerNameDoc = NomerNameDocObiekta
                SpisokLWPOLYLINE(ii).DrawingSave = DrawingSave
                SpisokLWPOLYLINE(ii).DrawingFolder = DrawingFolder
                SpisokLWPOLYLINE(ii).DrawingFullPut = DrawingFullPut
                SpisokLWPOLYLINE(ii).DrawingNameRashirenie = DrawingNameRashirenie
                SpisokLWPOLYLINE(ii).DrawingName = DrawingName
                SpisokLWPOLYLINE(ii).DrawingRashirenie = DrawingRashirenie
            End If
        Next

        ' Second pass, fresh search only: for each record it switches layout, zooms and reads
        ' stamp data.
        If Temp_Obnovit = False Then
            Dim PolniiPoisk As Boolean = FormPrint.Radio_PolniiPoisk.Checked
            Dim ShtampOtdelnimBlokom As Boolean = ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value
            Dim ShtampOtdelnimiTekstami As Boolean = ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimiTekstami.Value
            Dim PredLayout As String
            Dim KopiaPredLayout As String

            ZagruzkaNameProcess = Lang_PoiskInShtamp
            ZagruzkaMaximum = Max + 1
            ZagruzkaItemProgressBar = 0
            ZagruzkaFormShow = True
            KopiaPredLayout = ""
            ' RamkaObject 9 records are skipped before the Prervat check and before the progress
            ' counter moves, so the bar can end short of ZagruzkaMaximum.
            For iii As Integer = 0 To Max
                If SpisokLWPOLYLINE(iii).RamkaObject = 9 Then Continue For
                If Prervat Then ZagruzkaFormShow = False : Exit Sub

                ZagruzkaItemProgressBar += 1
                ZagruzkaDocName = SpisokLWPOLYLINE(iii).NameDoc

                ' Reads the scale that the first pass wrote back, not the record's original value.
                Dim MashtabRamki As Double = SpisokLWPOLYLINE(iii).MashtabRamki

                Dim Xrm1, Yrm1 As Double
                Dim Xrm2, Yrm2 As Double

                Xrm1 = SpisokLWPOLYLINE(iii).MinUgolTochkaX
                Yrm1 = SpisokLWPOLYLINE(iii).MinUgolTochkaY
                Xrm2 = SpisokLWPOLYLINE(iii).MaxUgolTochkaX
                Yrm2 = SpisokLWPOLYLINE(iii).MaxUgolTochkaY

                PredLayout = SpisokLWPOLYLINE(iii).LayoutName

                ' RamkaObject 4 or 5 records flagged EtoRamkaSPDSCSFull = "1" skip layout
                ' switching, zooming and stamp reading when neither separate-stamp option is on,
                ' and go straight to the layer-name check. KopiaPredLayout is not updated for
                ' them, so the next record compares against the last layout actually switched to.
                If SpisokLWPOLYLINE(iii).RamkaObject = 4 _
                            And SpisokLWPOLYLINE(iii).EtoRamkaSPDSCSFull = "1" _
                            And ShtampOtdelnimBlokom = False _
                            And ShtampOtdelnimiTekstami = False Then
                    GoTo 777777
                End If
                If SpisokLWPOLYLINE(iii).RamkaObject = 5 _
                            And SpisokLWPOLYLINE(iii).EtoRamkaSPDSCSFull = "1" _
                            And ShtampOtdelnimBlokom = False _
                            And ShtampOtdelnimiTekstami = False Then
                    GoTo 777777
                End If

                ' Layout switching happens only when the layout differs from the last one switched
                ' to. KopiaPredLayout starts empty, so the first handled record always switches,
                ' and records grouped by layout cause fewer switches. LayoutActivateByName runs
                ' only in full search, UCSSetWorld runs on every change, and ViewportMSpace(False)
                ' runs for any layout other than "Model".
                If PredLayout <> KopiaPredLayout Then
                    If PolniiPoisk Then LayoutActivateByName(PredLayout)
                    UCSSetWorld()
                    If PredLayout <> "Model" Then ViewportMSpace(False)
                    KopiaPredLayout = PredLayout
                End If

                If PolniiPoisk Then
                    ' Indices 0, 1 and 2 are X, Y and Z; the first array gets the minimum corner
                    ' and the second the maximum corner, both at Z = 0.
                    Dim XYLeftTopOfBox1(2), XYRightBottomOfBox1(2) As Double
                    XYLeftTopOfBox1(0) = Xrm1
                    XYLeftTopOfBox1(1) = Yrm1
                    XYLeftTopOfBox1(2) = 0
                    XYRightBottomOfBox1(0) = Xrm2
                    XYRightBottomOfBox1(1) = Yrm2
                    XYRightBottomOfBox1(2) = 0
                    ZoomWindow(XYLeftTopOfBox1, XYRightBottomOfBox1)
                End If

                If PolniiPoisk Then
                    ' The offset and the stamp lookup both use the corner with the greatest X and
                    ' least Y, together with the record's scale. The offset is stored on the
                    ' record before FunctionShtampForma receives it.
                    Otstup = FunctionShtampFormaOtstupSnizuRamki(Xrm2, Yrm1, MashtabRamki)
                    SpisokLWPOLYLINE(iii).OtstupSnizuRamki = Otstup
                    ' ShtampHWND starts empty, and whatever it holds after FunctionShtampForma is
                    ' stored on the record and passed to GetTekstAll along with the record index.
                    Dim ShtampHWND As String = ""
                    Dim ShtampForma As String
                    Dim SHtampObject As TypObjStamp
                    ShtampForma = FunctionShtampForma(Xrm2, Yrm1, MashtabRamki, Otstup, ShtampHWND, SHtampObject)
                    SpisokLWPOLYLINE(iii).ShtampForma = ShtampForma
                    SpisokLWPOLYLINE(iii).ShtampHWND = ShtampHWND
                    SpisokLWPOLYLINE(iii).ShtampObject = SHtampObject
                    ' ShtampTablNaprav is read from the shared ParamPoiskText after
                    ' FunctionShtampForma, so it reflects that object's state at this point in the
                    ' loop.
                    SpisokLWPOLYLINE(iii).ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav

                    SubPoluchitKoordinatiShtamp(ShtampForma,
                                           Xrm2, Yrm2, Yrm1, Otstup, MashtabRamki)
                    GetTekstAll(iii, ShtampHWND)
                End If

777777:
                ' Every record that is not RamkaObject 9 reaches this label, including those that
                ' jumped here. A record whose layer name equals the marker string on this line,
                ' compared case-insensitively, gets its layer name recomputed from its bounding
                ' box and has its four object-handle fields cleared.
                If SpisokLWPOLYLINE(iii).RamkaLayerName = "ReversSiberiaFormat" Then
                    SpisokLWPOLYLINE(iii).RamkaLayerName = FunctionPoluchitSloiRamkiSPDSExtension(Xrm2, Yrm2, Xrm1, Yrm1)
                    SpisokLWPOLYLINE(iii).NomerListaObjHWND = ""
                    SpisokLWPOLYLINE(iii).VsegoListovObjHWND = ""
                    SpisokLWPOLYLINE(iii).NaimenovanieObjHWND = ""
                    SpisokLWPOLYLINE(iii).ShifrObjHWND = ""
                End If
            Next
        End If


        ' The third pass runs in both modes and hands every record, including RamkaObject 9, to
        ' ZapolnitTablicuOknoPrint, which may add zero or more rows per record.
        ZagruzkaNameProcess = Lang_AddTablicaFormati
        ZagruzkaMaximum = Max + 1
        ZagruzkaItemProgressBar = 0
        ZagruzkaFormShow = True
        For ii = 0 To Max
            If Prervat Then ZagruzkaFormShow = False : Exit Sub
            '############################ Процесс Прогресса ###########################
            ZagruzkaItemProgressBar += 1
            ZagruzkaDocName = SpisokLWPOLYLINE(ii).NameDoc

            '####################### Заполнение таблицы Форматы #######################
            ZapolnitTablicuOknoPrint(ii)
        Next

        ' Caching follows only a fresh search, so the update-mode run started by StartTempPOLYLINE
        ' does not append the same records to the cache again.
        If Temp_Obnovit = False Then SozdatTempPOLYLINE()

        ZagruzkaFormShow = False
    End Sub

    ''' <summary>
    ''' Appends a grid row to FormPrint.Print1Tablica for each FormShablon.Tablica row whose format
    ''' column equals the record's FormatLista. A record with no matching template row adds nothing,
    ''' and several matching rows add several grid rows for the same record. Existing grid rows are
    ''' not checked, so calling it twice for one record duplicates its rows.
    ''' </summary>
    Public Sub ZapolnitTablicuOknoPrint(ByVal ItemLW As Integer)
        ' An error on any single cell assignment is skipped, leaving that cell at its default
        ' while the rest of the row is still filled.
        On Error Resume Next

        With FormPrint.Print1Tablica
            '\\\\\\\\\\\\\\\\\ Перенос найденного формата в таблицу печати /////////////////////
            For i As Integer = 0 To FormShablon.Tablica.RowCount - 1
                If SpisokLWPOLYLINE(ItemLW).FormatLista = FormShablon.Tablica(ShabColumnFormat, i).Value Then
                    .Rows.Add("")
                    ' The new row is always the last one, so its index is Count - 1, and the
                    ' number column shows that index 1-based.
                    Dim RowDopustIndex As Integer = .Rows.Count - 1

                    torvolio.Grid.SubVidelitStroku(FormPrint.Print1Tablica, RowDopustIndex)
                    .Item(StolbecNomerStroka, RowDopustIndex).Value = RowDopustIndex + 1
                    .Item(StolbecByLine, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ByLineNomer
                    .Item(StolbecZadanie, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ZadanieNomer
                    .Item(StolbecNameDoc, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NameDoc
                    .Item(StolbecNameVkladka, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).LayoutName
                    .Item(StolbecFormatLista, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).FormatLista
                    ' Quantity always starts at "1". Sheet, printer, style, scale, offset, flip
                    ' and growth come from the matched template row, while geometry and stamp
                    ' fields come from the record.
                    .Item(StolbecKolichestvo, RowDopustIndex).Value = "1"
                    .Item(StolbecPechatNaListe, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnList, i).Value
                    .Item(StolbecPrinter, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnPrinter, i).Value
                    .Item(StolbecStilPechati, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnStyle, i).Value
                    ' The print flag is True only when printer and style are both non-empty and
                    ' none of sheet, printer and style is "Нет" or "None". The sheet column is not
                    ' tested for empty, so an empty sheet alone does not clear the flag.
                    If .Item(StolbecPrinter, RowDopustIndex).Value <> "" _
                                    And .Item(StolbecPechatNaListe, RowDopustIndex).Value <> "Нет" _
                                    And .Item(StolbecPechatNaListe, RowDopustIndex).Value <> "None" _
                                    And .Item(StolbecPrinter, RowDopustIndex).Value <> "Нет" _
                                    And .Item(StolbecPrinter, RowDopustIndex).Value <> "None" _
                                    And .Item(StolbecStilPechati, RowDopustIndex).Value <> "" _
                                    And .Item(StolbecStilPechati, RowDopustIndex).Value <> "None" _
                                    And .Item(StolbecStilPechati, RowDopustIndex).Value <> "Нет" Then
                        .Item(StolbecPechatIliNet, RowDopustIndex).Value = True
                    Else
                        .Item(StolbecPechatIliNet, RowDopustIndex).Value = False
                    End If
                    .Item(StolbecMashtabPechati, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnScale, i).Value
                    .Item(StolbecSmecheniePechati, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnSmechenie, i).Value
                    .Item(StolbecOrientaciaLista, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).OrientaciaLista
                    .Item(StolbecPerevorotLista, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnPerevorot, i).Value
                    .Item(StolbecPrirostLista, RowDopustIndex).Value = FormShablon.Tablica(ShabColumnPrirost, i).Value
                    .Item(StolbecPokazatRamku, RowDopustIndex).Value = Lang_Pokazat
                    .Item(StolbecRamkaSloi, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaLayerName
                    .Item(StolbecRamkaObject, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaObject
                    .Item(StolbecSortMinCoordX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).SortMinCoordX
                    .Item(StolbecSortMinCoordY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).SortMinCoordY
                    ' The two print points are corner 1 and corner 3, the diagonal pair, each
                    ' passed through torvolio.API.GetFullStrInt. The exact bounding-box corners go
                    ' through the same call, while the rounded copy-search values are stored as
                    ' they are.
                    .Item(StolbecPrintPointX1, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).PointX1)
                    .Item(StolbecPrintPointY1, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).PointY1)
                    .Item(StolbecPrintPointX2, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).PointX3)
                    .Item(StolbecPrintPointY2, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).PointY3)
                    .Item(StolbecTochnoMaxUgolTochkaX, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).MaxUgolTochkaX)
                    .Item(StolbecTochnoMaxUgolTochkaY, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).MaxUgolTochkaY)
                    .Item(StolbecTochnoMinUgolTochkaX, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).MinUgolTochkaX)
                    .Item(StolbecTochnoMinUgolTochkaY, RowDopustIndex).Value = torvolio.API.GetFullStrInt(SpisokLWPOLYLINE(ItemLW).MinUgolTochkaY)
                    .Item(StolbecPoiskKopiaCeloeMaxZnacX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeMaxZnacX
                    .Item(StolbecPoiskKopiaCeloeMaxZnacY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeMaxZnacY
                    .Item(StolbecPoiskKopiaCeloeMinZnacX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeMinZnacX
                    .Item(StolbecPoiskKopiaCeloeMinZnacY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeMinZnacY
                    .Item(StolbecPoiskKopiaCeloeRamkaDlina, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeRamkaDlina
                    .Item(StolbecPoiskKopiaCeloeRamkaVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).CeloeRamkaVisota
                    .Item(StolbecShtampForma, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShtampForma
                    ' Attribute and title-block fields are copied one to one from the record; for
                    ' records that skipped the stamp pass they hold whatever the record already
                    ' carried.
                    .Item(StolbecAtribut1, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut1
                    .Item(StolbecAtribut2, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut2
                    .Item(StolbecAtribut3, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut3
                    .Item(StolbecAtribut4, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut4
                    .Item(StolbecAtribut5, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut5
                    .Item(StolbecAtribut6, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut6
                    .Item(StolbecAtribut7, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut7
                    .Item(StolbecAtribut8, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut8
                    .Item(StolbecAtribut9, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut9
                    .Item(StolbecAtribut10, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Atribut10
                    .Item(StolbecAtributBlockHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).AtributBlockHWND
                    .Item(StolbecAtributNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).AtributNameBlock
                    .Item(StolbecAtributNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).AtributNameAtribut
                    .Item(StolbecNameBlok, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NameBlok
                    .Item(StolbecNameBlokU, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NameBlokU
                    .Item(StolbecNomerLista, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerLista
                    .Item(StolbecNomerListaObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaObj
                    .Item(StolbecNomerListaObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaObjHWND
                    .Item(StolbecNomerListaNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaNameBlock
                    .Item(StolbecNomerListaNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaNameAtribut
                    .Item(StolbecNomerListaStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaStil
                    .Item(StolbecNomerListaVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaVisota
                    .Item(StolbecNomerListaTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaTablX
                    .Item(StolbecNomerListaTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerListaTablY
                    .Item(StolbecVsegoListov, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListov
                    .Item(StolbecVsegoListovObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovObj
                    .Item(StolbecVsegoListovObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovObjHWND
                    .Item(StolbecVsegoListovNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovNameBlock
                    .Item(StolbecVsegoListovNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovNameAtribut
                    .Item(StolbecVsegoListovStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovStil
                    .Item(StolbecVsegoListovVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovVisota
                    .Item(StolbecVsegoListovTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovTablX
                    .Item(StolbecVsegoListovTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).VsegoListovTablY
                    .Item(StolbecNaimenovanie, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Naimenovanie
                    .Item(StolbecNaimenovanieObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieObj
                    .Item(StolbecNaimenovanieObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieObjHWND
                    .Item(StolbecNaimenovanieNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieNameBlock
                    .Item(StolbecNaimenovanieNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieNameAtribut
                    .Item(StolbecNaimenovanieStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieStil
                    .Item(StolbecNaimenovanieVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieVisota
                    .Item(StolbecNaimenovanieTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieTablX
                    .Item(StolbecNaimenovanieTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NaimenovanieTablY
                    .Item(StolbecShifr, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Shifr
                    .Item(StolbecShifrObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrObj
                    .Item(StolbecShifrObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrObjHWND
                    .Item(StolbecShifrNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrNameBlock
                    .Item(StolbecShifrNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrNameAtribut
                    .Item(StolbecShifrStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrStil
                    .Item(StolbecShifrVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrVisota
                    .Item(StolbecShifrTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrTablX
                    .Item(StolbecShifrTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShifrTablY
                    .Item(StolbecNomerStranici, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStranici
                    .Item(StolbecNomerStraniciObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciObj
                    .Item(StolbecNomerStraniciObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciObjHWND
                    .Item(StolbecNomerStraniciNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciNameBlock
                    .Item(StolbecNomerStraniciNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciNameAtribut
                    .Item(StolbecNomerStraniciStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciStil
                    .Item(StolbecNomerStraniciVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciVisota
                    .Item(StolbecNomerStraniciTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciTablX
                    .Item(StolbecNomerStraniciTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerStraniciTablY
                    .Item(StolbecRevizia, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Revizia
                    .Item(StolbecReviziaObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaObj
                    .Item(StolbecReviziaObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaObjHWND
                    .Item(StolbecReviziaNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaNameBlock
                    .Item(StolbecReviziaNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaNameAtribut
                    .Item(StolbecReviziaStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaStil
                    .Item(StolbecReviziaVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaVisota
                    .Item(StolbecReviziaTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaTablX
                    .Item(StolbecReviziaTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ReviziaTablY
                    .Item(StolbecIzm, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).Izm
                    .Item(StolbecIzmObj, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmObj
                    .Item(StolbecIzmObjHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmObjHWND
                    .Item(StolbecIzmNameBlock, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmNameBlock
                    .Item(StolbecIzmNameAtribut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmNameAtribut
                    .Item(StolbecIzmStil, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmStil
                    .Item(StolbecIzmVisota, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmVisota
                    .Item(StolbecIzmTablX, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmTablX
                    .Item(StolbecIzmTablY, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).IzmTablY
                    .Item(StolbecRamkaHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaHWND
                    .Item(StolbecRamkaBlockHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaBlockHWND
                    .Item(StolbecRamkaREVERSFORMATHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaREVERSFORMATHWND
                    .Item(StolbecRamkaSPDSCSOFTHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaSPDSCSOFTHWND
                    .Item(StolbecRamkaTablicaHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).RamkaTablicaHWND
                    .Item(StolbecOtstupSnizuRamki, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).OtstupSnizuRamki
                    .Item(StolbecMashtabRamki, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).MashtabRamki
                    .Item(StolbecMashtabSPDSCSOFT, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).MashtabSPDSCSOFT
                    .Item(StolbecShtampObject, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShtampObject
                    .Item(StolbecShtampHWND, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShtampHWND
                    .Item(StolbecShtampTablNaprav, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav
                    .Item(StolbecNomerNameDoc, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerNameDoc
                    .Item(StolbecNomerVkladka, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).NomerVkladka
                    .Item(StolbecDrawingSave, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingSave
                    .Item(StolbecDrawingFolder, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingFolder
                    .Item(StolbecDrawingFullPut, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingFullPut
                    .Item(StolbecDrawingNameRashirenie, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingNameRashirenie
                    .Item(StolbecDrawingName, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingName
                    .Item(StolbecDrawingRashirenie, RowDopustIndex).Value = SpisokLWPOLYLINE(ItemLW).DrawingRashirenie
                End If
            Next
            '//////////////////////////////////////////////////////////////////////////////////
        End With
    End Sub

    ''' <summary>
    ''' Appends every record of SpisokLWPOLYLINE to TempSpisokLWPOLYLINE, starting at the shared
    ''' counter NomerTempPOLYLINE and leaving the counter at the next free index. After each call
    ''' the cache's upper bound equals NomerTempPOLYLINE, so the cache ends with one default-valued
    ''' slot.
    ''' </summary>
    Private Sub SozdatTempPOLYLINE()
        On Error Resume Next

        Dim njj As Integer = SpisokLWPOLYLINE.Length - 1

        ' A missing cache becomes a one-element array, which supplies the first slot that the
        ' resize below counts on.
        If TempSpisokLWPOLYLINE Is Nothing Then
            ReDim TempSpisokLWPOLYLINE(0)
        End If
        ' Growing by njj (record count minus one) on top of the trailing slot gives exactly enough
        ' room when Length - 1 equals NomerTempPOLYLINE. Example: empty cache, counter 0, 3
        ' records. The upper bound becomes 2, indices 0 to 2 are written, the counter reaches 3
        ' and the final ReDim adds default slot 3. A second call with 2 records then grows to
        ' upper bound 4, writes 3 and 4, and ends at upper bound 5.
        ReDim Preserve TempSpisokLWPOLYLINE(TempSpisokLWPOLYLINE.Length - 1 + njj)
        For njj1 As Integer = 0 To njj
            TempSpisokLWPOLYLINE(NomerTempPOLYLINE) = SpisokLWPOLYLINE(njj1)
            TempSpisokLWPOLYLINE(NomerTempPOLYLINE).NameDoc = TempSpisokLWPOLYLINE(NomerTempPOLYLINE).NameDoc
            NomerTempPOLYLINE += 1
        Next
        ' Resizing to the counter restores the single trailing default slot; StartTempPOLYLINE
        ' later skips that slot because its NameDoc is empty.
        ReDim Preserve TempSpisokLWPOLYLINE(NomerTempPOLYLINE)
    End Sub

    ''' <summary>
    ''' Rebuilds SpisokLWPOLYLINE from the cache. When the update-table setting is on, it clears the
    ''' print grid and refills it through ObrabotatParametryLWPOLYLINE(True); the duplicate search
    ''' runs in either case.
    ''' </summary>
    Public Sub StartTempPOLYLINE()
        On Error Resume Next

        ' With nothing cached there is nothing to restore, so both the grid and the list are left
        ' as they are.
        If TempSpisokLWPOLYLINE Is Nothing Then Exit Sub

        Dim maxTemp As Integer = TempSpisokLWPOLYLINE.Length - 1
        ' When the cache's upper bound is exactly 100000, the routine returns before touching the
        ' grid or the list.
        If maxTemp = 100000 Then Exit Sub
        ' Clearing happens before the reprocessing below refills the grid; with the setting off
        ' the grid is neither cleared nor refilled.
        If ParamFormNastrObshii.Settings.Check_UpdateTablPrint.Value = True Then FormPrint.Print1Tablica.Rows.Clear()
        ' ReDim without Preserve gives a fresh array of default records the same size as the
        ' cache.
        ReDim SpisokLWPOLYLINE(maxTemp)
        For hp As Integer = 0 To maxTemp
            ' A Nothing string compares equal to "" in VB, so the trailing default slot and any
            ' record without a document name stay as default records in the rebuilt list.
            If TempSpisokLWPOLYLINE(hp).NameDoc <> "" Then
                SpisokLWPOLYLINE(hp) = TempSpisokLWPOLYLINE(hp)
            End If
        Next
        ' Update mode recomputes geometry, sort keys and format and refills the grid, but skips
        ' the stamp pass and does not cache again.
        If ParamFormNastrObshii.Settings.Check_UpdateTablPrint.Value = True _
                                Then Call ObrabotatParametryLWPOLYLINE(True)
        ' Runs whether or not the grid was refilled above.
        Call PoiskDublicatTablePrint()
        ZagruzkaFormShow = False
    End Sub

End Module
