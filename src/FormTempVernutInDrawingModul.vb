' Pushes the values edited in the print grid back into the CAD drawings, one grid row per stamp
' frame. StartVernutInDrawingModul walks the rows and reads each row's frame geometry and field
' data. For each row it activates the row's document and layout, zooms to the frame, and hands
' each enabled stamp field to SubIzmenitByTable. SubIzmenitByTable chooses the CAD call from the
' field's stored object type. Shared module state links the run to the rest of the program:
' Prervat cancels the run, and the Zagruzka* globals drive the progress display.
Imports jalrorio.torvolio
Imports jalrorio.torvolio.API

Module FormTempVernutInDrawingModul

#Region "Vernut In Drawing Modul"
    ''' <summary>
    ''' Entry point for the whole write-back. It does nothing unless a CAD session is available.
    ''' Rows are processed strictly in grid order, and the run regenerates the active viewport only
    ''' once, after every row is done.
    ''' </summary>
    Public Sub StartVernutInDrawingModul()
        'On Error Resume Next

        Dim DocNameOld As String = ""
        Dim LayoutNameOld As String = ""

        ' Cleared before the loop so that a cancel left over from an earlier run cannot stop this
        ' one on its first row.
        Prervat = False

        ' Leaves before any progress global is touched, so the progress form is never shown when
        ' there is no CAD connection.
        If GetCADPodklusen(True) = False Then Exit Sub

        SubActivateCAD()

        ' Grid is the same grid object that the row reads below address through
        ' FormPrint.Print1Tablica. Here it only supplies the row count.
        Dim Grid = FormPrint.Print1Tablica

        ZagruzkaNameProcess = Lang_Process
        ZagruzkaItemProgressBar = 0 'ловим начальное значение
        ZagruzkaDocName = ""  'Заголовок
        ' The maximum equals the row count, and the counter rises by one per row before the cancel
        ' check, so a full run ends with counter = maximum.
        ZagruzkaMaximum = Grid.RowCount
        ZagruzkaFormShow = True

        '*****************************************
        Dim DocName, LayoutName, LayerName,
            ShtampFullPath, ShtampTablNaprav, ShtampForma, RamkaSloi As String
        Dim MinPointX, MinPointY, MaxPointX, MaxPointY As Double
        Dim MashtabRamki, OtstupSnizuRamki As String

        ' Zero-based row index. ZagruzkaDocName shows it plus one, so the third row displays "3".
        For jj = 0 To Grid.RowCount - 1
            ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1
            ZagruzkaDocName = CStr(jj + 1)
            ' Cancelling stops at the start of the next row, not in the middle of one. Rows
            ' already written stay changed in the drawing.
            If Prervat Then Exit For

            DocName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNameDoc, jj).Value)

            LayoutName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNameVkladka, jj).Value)

            ' This path, not the DocName cell, is the key used to activate the document and to
            ' detect a change of document between rows.
            ShtampFullPath = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecDrawingFullPut, jj).Value)
            RamkaSloi = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecRamkaSloi, jj).Value)

            ShtampForma = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShtampForma, jj).Value)

            MashtabRamki = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecMashtabRamki, jj).Value)

            ' The frame corners come in as numbers through CDbl_Text. They feed the zoom window,
            ' and the lower-left corner is also passed on for SPDS stamp updates.
            MaxPointX = CDbl_Text(FormPrint.Print1Tablica(FormPrintModul.StolbecTochnoMaxUgolTochkaX, jj).Value)
            MaxPointY = CDbl_Text(FormPrint.Print1Tablica(FormPrintModul.StolbecTochnoMaxUgolTochkaY, jj).Value)

            MinPointX = CDbl_Text(FormPrint.Print1Tablica(FormPrintModul.StolbecTochnoMinUgolTochkaX, jj).Value)
            MinPointY = CDbl_Text(FormPrint.Print1Tablica(FormPrintModul.StolbecTochnoMinUgolTochkaY, jj).Value)

            OtstupSnizuRamki = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecOtstupSnizuRamki, jj).Value)

            ShtampTablNaprav = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShtampTablNaprav, jj).Value)

            ' The stamp coordinates are worked out before the zoom and before any field is
            ' written. A row whose frame scale cell is not a number is skipped, and this
            ' happens before any field of the row is touched.
            If Not IsNumeric(MashtabRamki) Then Continue For
            FormPrintModulPoiskShtampParam.SubPoluchitKoordinatiShtamp(ShtampForma, MaxPointX, MaxPointY, MinPointY, OtstupSnizuRamki, CDbl(MashtabRamki))
            '***************

            '*******************************************
            If DocNameOld = ShtampFullPath And LayoutNameOld = LayoutName Then
            Else
                ' The document and layout are switched only when the drawing file or layout name
                ' differs from the previous row. Rows for one layout should therefore sit next to
                ' each other, or the drawing is reactivated on every change. On the first row the
                ' stored names are empty, so activation happens unless both cells are blank.
                If DocActivate(ShtampFullPath) = False OrElse LayoutActivateByName(LayoutName) = False Then
                    ' Clearing both stored names makes the next row attempt activation again, even
                    ' if it names the same file and layout as this failed row.
                    DocNameOld = ""
                    LayoutNameOld = ""
                    Continue For
                End If
            End If
            ' Reached only when the document and layout are unchanged or were activated without
            ' error, so the stored names always describe what is actually active. The pair below
            ' writes the same values again.
            DocNameOld = ShtampFullPath
            LayoutNameOld = LayoutName
            '*******************************************
            DocNameOld = ShtampFullPath
            LayoutNameOld = LayoutName
            '*******************************************
            Dim MinPoint(2), MaxPoint(2) As Double

            ' The zoom takes 3-element (X, Y, Z) arrays. Z is fixed at 0, so only the plan
            ' rectangle of the frame matters.
            MinPoint(0) = MinPointX
            MinPoint(1) = MinPointY
            MinPoint(2) = 0

            MaxPoint(0) = MaxPointX
            MaxPoint(1) = MaxPointY
            MaxPoint(2) = 0

            ' The zoom runs on every row, even when the layout did not change, so that each frame
            ' is brought into view before its fields are written.
            ZoomWindow(MinPoint, MaxPoint)

            '***************************
            Dim ShtampTablName As String = ""

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_Shifr.Value = True Then

                Dim ShifrObj As TypObjInStamp
                Dim ShifrObjHWND, ShifrNameAtributa, ShifrTablX, ShifrTablY, ShifrNewText, ShifrTextFontName, ShifrTextStilName As String
                Dim ShifrTextFontVisota As Double

                ShifrNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifr, jj).Value)

                ' The converted cell value becomes a TypObjInStamp. It decides which CAD update
                ' SubIzmenitByTable performs, and a value of 0 sends it to the automatic-creation
                ' branch.
                ShifrObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrObj, jj).Value)
                ShifrObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrObjHWND, jj).Value)
                ShifrNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrNameAtribut, jj).Value)

                ShifrTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrTablX, jj).Value)
                ShifrTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrTablY, jj).Value)

                ShifrTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                ShifrTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value)
                ' Fallback when this field has no style of its own. It takes the style and height
                ' from the sheet number, then the sheet total, then the title columns, doubling
                ' the borrowed height. For example, a sheet number height of 2.5 gives 5. The
                ' height always comes from the same column as the chosen style.
                If ShifrTextStilName = "" Then
                    ShifrTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    ShifrTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value) * 2
                    If ShifrTextStilName = "" Then
                        ShifrTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                        ShifrTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value) * 2
                        If ShifrTextStilName = "" Then
                            ShifrTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                            ShifrTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value) * 2
                            If ShifrTextStilName = "" Then
                                ' Used when no column has a style. The height is 5 × the frame
                                ' scale, and the scale string converts implicitly, so a scale of
                                ' "100" gives 500.
                                ShifrTextStilName = "RAMKA"
                                ShifrTextFontVisota = 5 * MashtabRamki
                            End If
                        End If
                    End If
                End If

                ' The scale string and the frame lower-left corner go with every field, so the
                ' SPDS and auto-create paths can use them.
                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, ShifrObj, ShifrObjHWND, ShifrNameAtributa, ShifrNewText, ShifrTextStilName, ShifrTextFontVisota, ShifrTablX, ShifrTablY)

            End If

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_NomerLista.Value = True Then

                Dim NomerListaObj As TypObjInStamp
                Dim NomerListaObjHWND, NomerListaNameAtributa, NomerListaTablX, NomerListaTablY, NomerListaNewText, NomerListaTextFontName, NomerListaTextStilName As String
                Dim NomerListaTextFontVisota As Double

                NomerListaNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerLista, jj).Value)

                NomerListaObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaObj, jj).Value)
                NomerListaObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaObjHWND, jj).Value)
                NomerListaNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaNameAtribut, jj).Value)

                NomerListaTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaTablX, jj).Value)
                NomerListaTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaTablY, jj).Value)

                NomerListaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                NomerListaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                ' Fallback order is sheet total, then title, then cipher. The cipher height is
                ' halved, so a cipher height of 5 gives 2.5. A borrowed height replaces this
                ' field's own height even when that height was filled in.
                If NomerListaTextStilName = "" Then
                    NomerListaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                    NomerListaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                    If NomerListaTextStilName = "" Then
                        NomerListaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                        NomerListaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                        If NomerListaTextStilName = "" Then
                            NomerListaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                            NomerListaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                            If NomerListaTextStilName = "" Then
                                NomerListaTextStilName = "RAMKA"
                                ' Last resort: the "RAMKA" style at 2.5 × the scale, so a scale of
                                ' "50" gives 125.
                                NomerListaTextFontVisota = 2.5 * MashtabRamki
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, NomerListaObj, NomerListaObjHWND, NomerListaNameAtributa, NomerListaNewText, NomerListaTextStilName, NomerListaTextFontVisota, NomerListaTablX, NomerListaTablY)

            End If

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_VsegoListov.Value = True Then

                Dim VsegoListovObj As TypObjInStamp
                Dim VsegoListovObjHWND, VsegoListovNameAtributa, VsegoListovTablX, VsegoListovTablY, VsegoListovNewText, VsegoListovTextFontName, VsegoListovTextStilName As String
                Dim VsegoListovTextFontVisota As Double

                VsegoListovNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListov, jj).Value)

                VsegoListovObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovObj, jj).Value)
                VsegoListovObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovObjHWND, jj).Value)
                VsegoListovNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovNameAtribut, jj).Value)

                VsegoListovTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovTablX, jj).Value)
                VsegoListovTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovTablY, jj).Value)

                VsegoListovTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                VsegoListovTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                ' Borrowed heights are taken unchanged, except the cipher height, which is halved.
                ' An empty style in a fallback column simply moves on to the next one.
                If VsegoListovTextStilName = "" Then
                    VsegoListovTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    VsegoListovTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                    If VsegoListovTextStilName = "" Then
                        VsegoListovTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                        VsegoListovTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                        If VsegoListovTextStilName = "" Then
                            VsegoListovTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                            VsegoListovTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                            If VsegoListovTextStilName = "" Then
                                VsegoListovTextStilName = "RAMKA"
                                VsegoListovTextFontVisota = 2.5 * MashtabRamki
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, VsegoListovObj, VsegoListovObjHWND, VsegoListovNameAtributa, VsegoListovNewText, VsegoListovTextStilName, VsegoListovTextFontVisota, VsegoListovTablX, VsegoListovTablY)

            End If

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_Naimenovanie.Value = True Then
                Dim NaimenovanieObj As TypObjInStamp
                Dim NaimenovanieObjHWND, NaimenovanieNameAtributa, NaimenovanieTablX, NaimenovanieTablY, NaimenovanieNewText, NaimenovanieTextFontName, NaimenovanieTextStilName As String
                Dim NaimenovanieTextFontVisota As Double

                NaimenovanieNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanie, jj).Value)

                NaimenovanieObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieObj, jj).Value)
                NaimenovanieObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieObjHWND, jj).Value)
                NaimenovanieNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieNameAtribut, jj).Value)

                NaimenovanieTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieTablX, jj).Value)
                NaimenovanieTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieTablY, jj).Value)

                NaimenovanieTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                NaimenovanieTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                ' As with the other non-cipher fields, the chosen style and height always come
                ' from the same column, so style and size stay consistent.
                If NaimenovanieTextStilName = "" Then
                    NaimenovanieTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    NaimenovanieTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                    If NaimenovanieTextStilName = "" Then
                        NaimenovanieTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                        NaimenovanieTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                        If NaimenovanieTextStilName = "" Then
                            NaimenovanieTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                            NaimenovanieTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                            If NaimenovanieTextStilName = "" Then
                                NaimenovanieTextStilName = "RAMKA"
                                NaimenovanieTextFontVisota = 2.5 * MashtabRamki
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, NaimenovanieObj, NaimenovanieObjHWND, NaimenovanieNameAtributa, NaimenovanieNewText, NaimenovanieTextStilName, NaimenovanieTextFontVisota, NaimenovanieTablX, NaimenovanieTablY)

            End If
            '***************************
            If ParamFormVernutInDrawing.Settings.Check_NomerStranici.Value = True Then

                Dim NomerStraniciObj As TypObjInStamp
                Dim NomerStraniciObjHWND, NomerStraniciNameAtributa, NomerStraniciTablX, NomerStraniciTablY, NomerStraniciNewText, NomerStraniciTextFontName, NomerStraniciTextStilName As String
                Dim NomerStraniciTextFontVisota As Double

                NomerStraniciNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStranici, jj).Value)

                NomerStraniciObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciObj, jj).Value)
                NomerStraniciObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciObjHWND, jj).Value)
                NomerStraniciNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciNameAtribut, jj).Value)

                NomerStraniciTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciTablX, jj).Value)
                NomerStraniciTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciTablY, jj).Value)

                NomerStraniciTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciStil, jj).Value)
                NomerStraniciTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStraniciVisota, jj).Value)
                ' The first non-empty style column wins. For example, with an empty page style and
                ' an empty sheet number style but a sheet total style set, the sheet total style
                ' and its height are used.
                If NomerStraniciTextStilName = "" Then
                    NomerStraniciTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    NomerStraniciTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                    If NomerStraniciTextStilName = "" Then
                        NomerStraniciTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                        NomerStraniciTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                        If NomerStraniciTextStilName = "" Then
                            NomerStraniciTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                            NomerStraniciTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                            If NomerStraniciTextStilName = "" Then
                                NomerStraniciTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                                NomerStraniciTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                                If NomerStraniciTextStilName = "" Then
                                    NomerStraniciTextStilName = "RAMKA"
                                    NomerStraniciTextFontVisota = 2.5 * MashtabRamki
                                End If
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, NomerStraniciObj, NomerStraniciObjHWND, NomerStraniciNameAtributa, NomerStraniciNewText, NomerStraniciTextStilName, NomerStraniciTextFontVisota, NomerStraniciTablX, NomerStraniciTablY)

            End If

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_Revizia.Value = True Then

                Dim ReviziaObj As TypObjInStamp
                Dim ReviziaObjHWND, ReviziaNameAtributa, ReviziaTablX, ReviziaTablY, ReviziaNewText, ReviziaTextFontName, ReviziaTextStilName As String
                Dim ReviziaTextFontVisota As Double

                ReviziaNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecRevizia, jj).Value)

                ReviziaObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaObj, jj).Value)
                ReviziaObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaObjHWND, jj).Value)
                ReviziaNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaNameAtribut, jj).Value)

                ReviziaTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaTablX, jj).Value)
                ReviziaTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaTablY, jj).Value)

                ReviziaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaStil, jj).Value)
                ReviziaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecReviziaVisota, jj).Value)
                ' The fallback is checked only on the style name. An empty style with a non-zero
                ' height in this field's own column still falls through to the next column.
                If ReviziaTextStilName = "" Then
                    ReviziaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    ReviziaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                    If ReviziaTextStilName = "" Then
                        ReviziaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                        ReviziaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                        If ReviziaTextStilName = "" Then
                            ReviziaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                            ReviziaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                            If ReviziaTextStilName = "" Then
                                ReviziaTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                                ReviziaTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                                If ReviziaTextStilName = "" Then
                                    ReviziaTextStilName = "RAMKA"
                                    ReviziaTextFontVisota = 2.5 * MashtabRamki
                                End If
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, ReviziaObj, ReviziaObjHWND, ReviziaNameAtributa, ReviziaNewText, ReviziaTextStilName, ReviziaTextFontVisota, ReviziaTablX, ReviziaTablY)

            End If

            '***************************
            If ParamFormVernutInDrawing.Settings.Check_Izm.Value = True Then

                Dim IzmObj As TypObjInStamp
                Dim IzmObjHWND, IzmNameAtributa, IzmTablX, IzmTablY, IzmNewText, IzmTextFontName, IzmTextStilName As String
                Dim IzmTextFontVisota As Double

                IzmNewText = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzm, jj).Value)

                IzmObj = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmObj, jj).Value)
                IzmObjHWND = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmObjHWND, jj).Value)
                IzmNameAtributa = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmNameAtribut, jj).Value)

                IzmTablX = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmTablX, jj).Value)
                IzmTablY = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmTablY, jj).Value)

                IzmTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmStil, jj).Value)
                IzmTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecIzmVisota, jj).Value)
                ' The final "RAMKA" default scales with the frame, so text created at scale "1"
                ' gets height 2.5.
                If IzmTextStilName = "" Then
                    IzmTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaStil, jj).Value)
                    IzmTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerListaVisota, jj).Value)
                    If IzmTextStilName = "" Then
                        IzmTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovStil, jj).Value)
                        IzmTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecVsegoListovVisota, jj).Value)
                        If IzmTextStilName = "" Then
                            IzmTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieStil, jj).Value)
                            IzmTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecNaimenovanieVisota, jj).Value)
                            If IzmTextStilName = "" Then
                                IzmTextStilName = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrStil, jj).Value)
                                IzmTextFontVisota = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica(FormPrintModul.StolbecShifrVisota, jj).Value) / 2
                                If IzmTextStilName = "" Then
                                    IzmTextStilName = "RAMKA"
                                    IzmTextFontVisota = 2.5 * MashtabRamki
                                End If
                            End If
                        End If
                    End If
                End If

                SubIzmenitByTable(LayoutName, RamkaSloi, MashtabRamki, MinPointX, MinPointY, ShtampTablName, ShtampTablNaprav, IzmObj, IzmObjHWND, IzmNameAtributa, IzmNewText, IzmTextStilName, IzmTextFontVisota, IzmTablX, IzmTablY)

            End If

            '***************
            '***************
            Dim ColAtribut() As Integer = {FormPrintModul.StolbecAtribut1, FormPrintModul.StolbecAtribut2, FormPrintModul.StolbecAtribut3, FormPrintModul.StolbecAtribut4, FormPrintModul.StolbecAtribut5, FormPrintModul.StolbecAtribut6, FormPrintModul.StolbecAtribut7, FormPrintModul.StolbecAtribut8, FormPrintModul.StolbecAtribut9, FormPrintModul.StolbecAtribut10}
            Dim IsCheckAtribut() As Boolean = {ParamFormVernutInDrawing.Settings.Check_Atribut1.Value, ParamFormVernutInDrawing.Settings.Check_Atribut2.Value, ParamFormVernutInDrawing.Settings.Check_Atribut3.Value, ParamFormVernutInDrawing.Settings.Check_Atribut4.Value, ParamFormVernutInDrawing.Settings.Check_Atribut5.Value, ParamFormVernutInDrawing.Settings.Check_Atribut6.Value, ParamFormVernutInDrawing.Settings.Check_Atribut7.Value, ParamFormVernutInDrawing.Settings.Check_Atribut8.Value, ParamFormVernutInDrawing.Settings.Check_Atribut9.Value, ParamFormVernutInDrawing.Settings.Check_Atribut10.Value}

            ' The ten free attributes are written after all the named stamp fields, so they are
            ' written last for the row.
            For ka = 0 To 9
                If IsCheckAtribut(ka) = True Then

                    Dim NewTextByIndex As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(ColAtribut(ka), jj).Value)

                    ' These two columns are shared by all ten attributes. Each holds one
                    ' ";:;"-separated list, and position ka in each list belongs to attribute
                    ' ka+1.
                    Dim BlockHWND As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecAtributBlockHWND, jj).Value)
                    Dim NameAtribut As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecAtributNameAtribut, jj).Value)

                    ' Проверка наличия данных и разделение строк по разделителю ";:;"
                    If Not String.IsNullOrEmpty(BlockHWND) AndAlso Not String.IsNullOrEmpty(NameAtribut) Then
                        ' StringSplitOptions.None keeps empty pieces, so positions stay aligned.
                        ' "A;:;;:;C" splits into three entries, index 1 is empty and is skipped,
                        ' and index 2 is still "C".
                        Dim BlockHWNDMassiv() As String = BlockHWND.Split(New String() {";:;"}, StringSplitOptions.None)
                        Dim NameAtributMassiv() As String = NameAtribut.Split(New String() {";:;"}, StringSplitOptions.None)

                        ' Lists shorter than the attribute index are ignored. With "A;:;B" only
                        ' the first two attributes can be written, and attributes three to ten are
                        ' skipped for that row.
                        If ka < BlockHWNDMassiv.Length AndAlso ka < NameAtributMassiv.Length Then
                            Dim NewBlockHWND As String = BlockHWNDMassiv(ka)
                            Dim NewNameAtribut As String = NameAtributMassiv(ka)

                            If Not String.IsNullOrEmpty(NewBlockHWND) AndAlso Not String.IsNullOrEmpty(NewNameAtribut) Then
                                ' The text comes from the attribute's own column, while the handle
                                ' and attribute name come from the matching position in the shared
                                ' lists.
                                AtributIzmenitByHWND(NewBlockHWND, NewNameAtribut, NewTextByIndex)
                            End If
                        End If
                    End If
                End If
            Next


        Next

        '***************
        If FormPrint.Check_UchetSPDS.Checked = False Then
            RegenActiveViewport(False)
        Else
            RegenActiveViewport(True)
        End If

        ' The progress form is hidden before the message box, so the message is not covered by the
        ' progress display.
        ZagruzkaFormShow = False
        TopMostMessageBox.ShowOk(NamePrograma)
        ' Only the local reference is released. The grid itself stays on the form with its data.
        Grid = Nothing
    End Sub
    ''' <summary>
    ''' Routes one stamp field to the CAD call that matches its stored object type. LayerName
    ''' receives the row's frame layer, MashtabActivRamki the frame scale converted from text, and
    ''' TextFontName the empty table-name string from the caller. The style and height arrive
    ''' already resolved by the caller's fallback chain.
    ''' </summary>
    Private Sub SubIzmenitByTable(LayoutName As String, LayerName As String, MashtabActivRamki As Double, MinPointX As Double, MinPointY As Double, TextFontName As String, ShtampTablNaprav As String, Obj As TypObjInStamp, ObjHWND As String, NameAtributa As String, NewText As String, TextStilName As String, TextVisota As Double, TablX As String, TablY As String)
        'On Error Resume Next

        '*********
        If Obj = 0 Then
            If ParamFormVernutInDrawing.Settings.Check_NomerAutoSozdat.Value = True Then
                Dim OtvetAuto As String
                Dim AutoText As String = ""
                ' The call creates sheet-type numbering on the given layout and layer. It uses the
                ' frame scale, the new text and the resolved style and height.
                OtvetAuto = AutoSozdatTextNomer(FormNumerationModul.NumerationTypNomer.List, LayoutName, LayerName, MashtabActivRamki, NewText, TextStilName, TextVisota, TextFontName, AutoText)
                If OtvetAuto = "" Then
                End If
            End If
        End If
        '*********
        If Obj = TypObjInStamp.Text Then
            ' Plain text objects are found by handle and receive the new text directly. The style
            ' and height are not used on this path.
            TextIzmenitByHWND(ObjHWND, NewText)
        End If
        If Obj = TypObjInStamp.Block Then
            ' Block objects write the new text into the named attribute of the block with the
            ' given handle.
            AtributIzmenitByHWND(ObjHWND, NameAtributa, NewText)
        End If
        If Obj = TypObjInStamp.Tabl Then
            ' Table objects are addressed by handle plus the row's cell X and Y and the stamp
            ' table direction read from the grid.
            TableSetTextCADByHWND(ObjHWND, ShtampTablNaprav, TablX, TablY, NewText)
        End If
        If Obj = TypObjInStamp.SPDS Then
            ' The SPDS path receives no handle. It gets the frame's lower-left corner from the
            ' grid row, with 0 as the first argument.
            IzmenitNomerSPDSCSOFT(0, NewText, MinPointX, MinPointY)
        End If
        If Obj = TypObjInStamp.SPDSFormatTable Then
            ' SPDS format tables need the layout name together with the handle and cell
            ' coordinates.
            IzmenitNomerSPDSFormatTable(ObjHWND, LayoutName, TablX, TablY, NewText)
        End If
        If Obj = TypObjInStamp.RevFormat Then
            ' RevFormat objects are updated exactly like block attributes, by handle and attribute
            ' name.
            AtributIzmenitByHWND(ObjHWND, NameAtributa, NewText)
        End If
    End Sub
#End Region


End Module
