' Writes new sheet numbers, total-sheet counts and page numbers into drawing stamps in the CAD
' application, one row of the numeration grid at a time. StartNumerationIzmenitCAD walks
' FormNumeration.Tablica and uses each row's stored index to fetch the stamp description from
' FormPrint.Print1Tablica. It then activates the drawing and layout, zooms to the frame and hands
' each enabled number to one of three private subs. Each sub either creates a text object when no
' stamp object is recorded or edits the recorded object according to its type, then writes the
' value back into both grids so they keep matching the drawing.
Option Explicit On
Imports jalrorio.torvolio.API

Module NumerationIzmenitCAD


    ''' <summary>
    ''' Entry point of the run. Rows are processed in grid order, and the only shared state across
    ''' iterations is the pair of cached names for the last activated drawing and layout.
    ''' </summary>
    Public Sub StartNumerationIzmenitCAD(ByRef FormNumeration As FormTempNumeration)

        ' Under On Error Resume Next, a failing statement is skipped and execution goes on with
        ' the next one, so a bad cell or a failed CAD call does not stop the loop.
        On Error Resume Next

        ' Full path of the drawing activated for the previous row; compared with the current row
        ' to avoid reactivating the same document.
        Dim LayoutFirst As String = ""
        ' Layout name activated for the previous row, paired with LayoutFirst.
        Dim LayoutSecond As String = ""

        Dim Print1TablicaTemp As DataGridView = FormNumeration.Tablica

        ' Clears the shared cancel flag before starting, so a cancellation left over from an
        ' earlier run does not end this one at its first row.
        PrervatNumeration = False

        ' Leaves before any progress or grid change when the CAD connection check fails.
        If Not GetCADPodklusen(True) Then Exit Sub

        SubActivateCAD()

        With FormNumeration
            ' The maximum equals the row count and each row reports i + 1, so with 5 rows the bar
            ' steps through 1 to 5 and is full on the last row.
            .ZProgress.Maximum = Print1TablicaTemp.RowCount

            For i As Integer = 0 To Print1TablicaTemp.RowCount - 1

                With FormNumeration
                    .ZProgress.NewValue(i + 1)
                End With

                ' Checked before any work on the row, so cancelling stops between rows and never
                ' halfway through one.
                If PrervatNumerationProverka() Then Exit For

                ' Links this numeration row to its row in FormPrint.Print1Tablica; every stamp
                ' value read below comes from that row. For example, a value of 7 here makes all
                ' the Stolbec... reads use print-table row 7.
                Dim NStrokaTabliciPrint1Tablica As Integer = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(NCStrokaTabliciPrint1Tablica, i).Value)

                ' The per-number flags, new values, text styles and heights come from the
                ' numeration grid, while object locations come from the print grid.
                Dim NCIzmenitNomerLista As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCIzmenitNomerLista, i).Value)
                Dim NCNewNomerList As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCNewNomerList, i).Value)

                Dim NCNomerListStil As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(NCNomerListaStil, i).Value)
                Dim NCNomerListaVisota As Double = CDbl_Text(Print1TablicaTemp.Item(FormNumerationModul.NCNomerListaVisota, i).Value)

                Dim NCIzmenitVsegoListov As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCIzmenitVsegoListov, i).Value)
                Dim NCNewNomerVsegoList As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCNewNomerVsegoList, i).Value)

                Dim NCVsegoListovStil As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCVsegoListovStil, i).Value)
                Dim NCVsegoListovVisota As Double = CDbl_Text(Print1TablicaTemp.Item(FormNumerationModul.NCVsegoListovVisota, i).Value)

                Dim NCIzmenitNomerStranici As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCIzmenitNomerStranici, i).Value)
                Dim NCNewNomerStranica As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCNewNomerStranica, i).Value)

                Dim NCNomerStraniciStil As String = CStr_IsNothingNullEmptyToStr(Print1TablicaTemp.Item(FormNumerationModul.NCNomerStraniciStil, i).Value)
                Dim NCNomerStraniciVisota As Double = CDbl_Text(Print1TablicaTemp.Item(FormNumerationModul.NCNomerStraniciVisota, i).Value)

                Dim NamePrintDoc As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNameDoc, NStrokaTabliciPrint1Tablica).Value)
                Dim NamePrintVkladka As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNameVkladka, NStrokaTabliciPrint1Tablica).Value)
                Dim DrawingFullPut As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, NStrokaTabliciPrint1Tablica).Value)
                Dim RamkaSloi As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecRamkaSloi, NStrokaTabliciPrint1Tablica).Value)
                Dim ShtampForma As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecShtampForma, NStrokaTabliciPrint1Tablica).Value)
                Dim MashtabRamki As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecMashtabRamki, NStrokaTabliciPrint1Tablica).Value)

                ' Object type of the sheet-number stamp field. A value of 0 routes the sub into
                ' its auto-create branch, and 1 to 6 select how the existing object is edited.
                Dim NomerListaObj As TypObjInStamp = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica.Item(StolbecNomerListaObj, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerListaObjHWND As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerListaObjHWND, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerListaNameAtribut As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerListaNameAtribut, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerListaTablX As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerListaTablX, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerListaTablY As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerListaTablY, NStrokaTabliciPrint1Tablica).Value)

                Dim VsegoListovObj As TypObjInStamp = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica.Item(StolbecVsegoListovObj, NStrokaTabliciPrint1Tablica).Value)
                Dim VsegoListovObjHWND As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecVsegoListovObjHWND, NStrokaTabliciPrint1Tablica).Value)
                Dim VsegoListovNameAtributa As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecVsegoListovNameAtribut, NStrokaTabliciPrint1Tablica).Value)
                Dim VsegoListovTablX As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecVsegoListovTablX, NStrokaTabliciPrint1Tablica).Value)
                Dim VsegoListovTablY As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecVsegoListovTablY, NStrokaTabliciPrint1Tablica).Value)

                Dim NomerStraniciObj As TypObjInStamp = CStr_IsNothingNullEmptyTo0(FormPrint.Print1Tablica.Item(StolbecNomerStraniciObj, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerStraniciObjHWND As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerStraniciObjHWND, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerStraniciNameAtributa As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerStraniciNameAtribut, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerStraniciTablX As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerStraniciTablX, NStrokaTabliciPrint1Tablica).Value)
                Dim NomerStraniciTablY As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerStraniciTablY, NStrokaTabliciPrint1Tablica).Value)

                ' Frame corners; they are used for the zoom window, and the lower-left point is
                ' also passed to the subs for the type 4 branch.
                Dim MaxPointX As Double = CDbl_Text(FormPrint.Print1Tablica.Item(StolbecTochnoMaxUgolTochkaX, NStrokaTabliciPrint1Tablica).Value)
                Dim MaxPointY As Double = CDbl_Text(FormPrint.Print1Tablica.Item(StolbecTochnoMaxUgolTochkaY, NStrokaTabliciPrint1Tablica).Value)
                Dim MinPointX As Double = CDbl_Text(FormPrint.Print1Tablica.Item(StolbecTochnoMinUgolTochkaX, NStrokaTabliciPrint1Tablica).Value)
                Dim MinPointY As Double = CDbl_Text(FormPrint.Print1Tablica.Item(StolbecTochnoMinUgolTochkaY, NStrokaTabliciPrint1Tablica).Value)

                Dim OtstupSnizuRamki As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecOtstupSnizuRamki, NStrokaTabliciPrint1Tablica).Value)

                Dim ShtampTablNaprav As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecShtampTablNaprav, NStrokaTabliciPrint1Tablica).Value)

                ' Called for every row before the document check, with the stamp form, frame
                ' corners, bottom offset and frame scale read above.
                SubPoluchitKoordinatiShtamp(ShtampForma, MaxPointX, MaxPointY, MinPointY, OtstupSnizuRamki, CDbl(MashtabRamki))

                'Опредяляем листы

                If LayoutFirst = DrawingFullPut And LayoutSecond = NamePrintVkladka Then
                Else
                    ' Consecutive rows with the same drawing file and layout reuse what is
                    ' already active.
                    If DocActivate(DrawingFullPut) = False OrElse LayoutActivateByName(NamePrintVkladka) = False Then
                        ' Clearing the cache after a failed activation makes the next row try
                        ' activation again, even when it names the same drawing and layout;
                        ' otherwise that row would skip activation and work on whatever is active.
                        LayoutFirst = ""
                        LayoutSecond = ""
                        ' The row is skipped without touching any stamp or grid cell.
                        Continue For
                    End If
                End If

                ' Cached only after activation succeeded or was already in place for this pair.
                LayoutFirst = DrawingFullPut
                LayoutSecond = NamePrintVkladka

                ' Each array has bounds 0 to 2, which gives the three X, Y, Z slots for a point; Z
                ' is set to 0.
                Dim XY1(2) As Double
                Dim XY2(2) As Double

                XY1(0) = MinPointX
                XY1(1) = MinPointY
                XY1(2) = 0
                XY2(0) = MaxPointX
                XY2(1) = MaxPointY
                XY2(2) = 0

                ' Zooms the active view to the frame rectangle from its lower-left to its
                ' upper-right corner before any stamp edits on this row.
                ZoomWindow(XY1, XY2)

                'Измененяем номер листА

                Dim TextStrokaNomer As String = ""

                ' Only a flag cell whose text is exactly "True" enables the change. The local
                ' TextStrokaNomer is never assigned in this loop and reaches each of the three
                ' subs in the font-name position.
                If NCIzmenitNomerLista = "True" Then SubIzmenitNomerLista(FormNumeration, NamePrintVkladka, NomerListaObj, i, NStrokaTabliciPrint1Tablica, NomerListaObjHWND, NomerListaNameAtribut, MinPointX, MinPointY, RamkaSloi, CDbl(MashtabRamki), NCNewNomerList, NCNomerListStil, NCNomerListaVisota, TextStrokaNomer, ShtampTablNaprav, NomerListaTablX, NomerListaTablY)

                'Измененяем номер всего листОВ

                If NCIzmenitVsegoListov = "True" Then SubIzmenitVsegoListov(FormNumeration, NamePrintVkladka, VsegoListovObj, i, NStrokaTabliciPrint1Tablica, VsegoListovObjHWND, VsegoListovNameAtributa, MinPointX, MinPointY, RamkaSloi, CDbl(MashtabRamki), NCNewNomerVsegoList, NCVsegoListovStil, NCVsegoListovVisota, TextStrokaNomer, ShtampTablNaprav, VsegoListovTablX, VsegoListovTablY)

                'Измененяем номер СТранИцы

                If NCIzmenitNomerStranici = "True" Then SubIzmenitNomerStranici(FormNumeration, NamePrintVkladka, NomerStraniciObj, i, NStrokaTabliciPrint1Tablica, NomerStraniciObjHWND, NomerStraniciNameAtributa, MinPointX, MinPointY, RamkaSloi, CDbl(MashtabRamki), NCNewNomerStranica, NCNomerStraniciStil, NCNomerStraniciVisota, TextStrokaNomer, ShtampTablNaprav, NomerStraniciTablX, NomerStraniciTablY)

            Next

            ' Resets the bar after the loop, including after a cancel that left through Exit For.
            With FormNumeration
                .ZProgress.NewValue(0)
            End With

            ' Regeneration runs once after all rows rather than per row; the second call with True
            ' runs only when the SPDS option on FormPrint is checked.
            If FormNumeration.Check_RegenPosle.Checked Then
                RegenActiveViewport(False)
                If FormPrint.Check_UchetSPDS.Checked Then RegenActiveViewport(True)
            End If

        End With


        ' Releases only this local reference; the grid itself still belongs to the form.
        Print1TablicaTemp = Nothing

    End Sub

    ''' <summary>
    ''' Applies one new sheet number to one stamp. It receives the object type as text and converts
    ''' it with CDbl, so the enum value from the caller arrives as its numeric string. The
    ''' independent If blocks compare against distinct values, so at most one of them runs.
    ''' </summary>
    Private Sub SubIzmenitNomerLista(ByRef FormNumeration As FormTempNumeration, ByVal LayoutName As String, ByVal NomerListaObj As String, ByVal RowTablNumeration As Integer, ByVal StrokaTabliciPrint1Tablica As Integer, ByVal NomerListaObjHWND As String, ByVal NomerListaNameAtributa As String, ByVal MinPointX As Double, ByVal MinPointY As Double, ByVal LayerName As String, ByVal MashtabActivRamki As Double, ByVal TextStrokaNomer As String, ByVal TextStilName As String, ByVal TextVisota As Double, ByVal TextFontName As String, ByVal ShtampTablNaprav As String, ByVal NomerListaTablX As String, ByVal NomerListaTablY As String)

        ' Errors from a conversion or CAD call skip only that statement, so the grid writes after
        ' a failed edit still run.
        On Error Resume Next

        Dim ErrorText As String = ""

        ' Unqualified .Item calls below write into FormPrint.Print1Tablica at
        ' StrokaTabliciPrint1Tablica; FormNumeration.Tablica is written at RowTablNumeration with
        ' the same column constants.
        With FormPrint.Print1Tablica

            If CDbl(NomerListaObj) = 0 Then

                ' With type 0 and this box cleared, nothing is created and neither grid changes.
                If FormNumeration.Check_NomerAutoSozdat.Checked Then

                    Dim NewNomerListaHWND As String = ""

                    ' An empty return text means success; the handle of the created object comes
                    ' back through NewNomerListaHWND.
                    ErrorText = NumerationAutoSozdat.AutoSozdatTextNomer(NumerationTypNomer.List, LayoutName, LayerName, MashtabActivRamki, TextStrokaNomer, TextStilName, TextVisota, TextFontName, NewNomerListaHWND)

                    ' Copied before the error check, but the grids receive it only on success.
                    NomerListaObjHWND = NewNomerListaHWND

                    ' Recording the type, handle, style and height means a later run reads this
                    ' row as a text object and edits it by handle instead of creating another one.
                    ' The local NomerListaObj stays 0, so none of the edit branches below run for
                    ' the object just created; it already holds the new text.
                    If ErrorText = "" Then

                        .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer
                        .Item(StolbecNomerListaObj, StrokaTabliciPrint1Tablica).Value = TypObjInStamp.Text
                        .Item(StolbecNomerListaObjHWND, StrokaTabliciPrint1Tablica).Value = NomerListaObjHWND
                        .Item(StolbecNomerListaStil, StrokaTabliciPrint1Tablica).Value = TextStilName
                        .Item(StolbecNomerListaVisota, StrokaTabliciPrint1Tablica).Value = TextVisota

                        With FormNumeration.Tablica
                            .Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
                            .Item(StolbecNomerListaObj, RowTablNumeration).Value = TypObjInStamp.Text
                            .Item(StolbecNomerListaObjHWND, RowTablNumeration).Value = NomerListaObjHWND
                            .Item(StolbecNomerListaStil, RowTablNumeration).Value = TextStilName
                            .Item(StolbecNomerListaVisota, RowTablNumeration).Value = TextVisota
                        End With
                    End If

                End If

            End If

            'NomerListaObj = 1     Текст
            'NomerListaObj = 2     Атрибут
            'NomerListaObj = 3     Таблица
            'NomerListaObj = 4     СПДС Cсофт
            'NomerListaObj = 5     СПДС Формат+Таблица
            'NomerListaObj = 6     СПДС Формат+ТекстВАтрибутах

            If CDbl(NomerListaObj) = 1 Then

                ' Type 1: the stored handle identifies the text object whose contents are
                ' replaced.
                TextIzmenitByHWND(NomerListaObjHWND, TextStrokaNomer)

                ' The print grid and the numeration grid are both updated so their displayed
                ' number matches the drawing.
                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerListaObj) = 2 Then

                ' Type 2: needs both the block handle and the attribute name to find the value to
                ' replace.
                AtributIzmenitByHWND(NomerListaObjHWND, NomerListaNameAtributa, TextStrokaNomer)

                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerListaObj) = 3 Then

                ' Type 3: the stored X and Y strings are converted with CInt to table cell
                ' indices, and the fill direction is passed alongside them.
                TableSetTextCADByHWND(NomerListaObjHWND, ShtampTablNaprav, CInt(NomerListaTablX), CInt(NomerListaTablY), TextStrokaNomer)

                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerListaObj) = 4 Then

                ' Type 4 uses no handle; the object is located from the frame's lower-left point.
                ' The first argument is 0 here, while the sibling subs pass 1 for the total and 2
                ' for the page.
                NumerationSPDSCSOFT.IzmenitNomerSPDSCSOFT(0, TextStrokaNomer, MinPointX, MinPointY)

                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerListaObj) = 5 Then

                ' Type 5: handle, layout name and cell indices together locate the target cell.
                NumerationSPDSFormatTable.IzmenitNomerSPDSFormatTable(NomerListaObjHWND, LayoutName, CInt(NomerListaTablX), CInt(NomerListaTablY), TextStrokaNomer)

                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerListaObj) = 6 Then

                ' Type 6 uses the same attribute call as type 2.
                AtributIzmenitByHWND(NomerListaObjHWND, NomerListaNameAtributa, TextStrokaNomer)

                .Item(StolbecNomerLista, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerLista, RowTablNumeration).Value = TextStrokaNomer
            End If

        End With

    End Sub

    ''' <summary>
    ''' Same flow as SubIzmenitNomerLista for the total-sheets field. The difference is the
    ''' auto-create condition: it depends on the new value being non-empty rather than on the
    ''' auto-create checkbox.
    ''' </summary>
    Private Sub SubIzmenitVsegoListov(ByRef FormNumeration As FormTempNumeration, ByVal LayoutName As String, ByVal VsegoListovObj As String, ByVal RowTablNumeration As Integer, ByVal StrokaTabliciPrint1Tablica As Integer, ByVal VsegoListovObjHWND As String, ByVal VsegoListovNameAtributa As String, ByVal MinPointX As Double, ByVal MinPointY As Double, ByVal LayerName As String, ByVal MashtabActivRamki As Double, ByVal TextStrokaNomer As String, ByVal TextStilName As String, ByVal TextVisota As Double, ByVal TextFontName As String, ByVal ShtampTablNaprav As String, ByVal VsegoListovTablX As String, ByVal VsegoListovTablY As String)

        ' As in the sheet-number sub, a failing statement is skipped and the next one runs.
        On Error Resume Next

        Dim ErrorText As String = ""

        With FormPrint.Print1Tablica

            ' Creation is tried only for a non-empty value. The edit branches below do not check
            ' the text and run for types 1 to 6 even when it is empty.
            If TextStrokaNomer <> "" Then

                If CDbl(VsegoListovObj) = 0 Then

                    Dim NewVsegoListovHWND As String = ""

                    ' NumerationTypNomer.VsegoListov makes the helper create the total-sheets
                    ' text; the returned text and handle are handled as in the sheet-number sub.
                    ErrorText = NumerationAutoSozdat.AutoSozdatTextNomer(NumerationTypNomer.VsegoListov, LayoutName, LayerName, MashtabActivRamki, TextStrokaNomer, TextStilName, TextVisota, TextFontName, NewVsegoListovHWND)

                    VsegoListovObjHWND = NewVsegoListovHWND

                    ' On success both grids record a text object with its handle, style and
                    ' height, so the next run edits it by handle.
                    If ErrorText = "" Then

                        .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer
                        .Item(StolbecVsegoListovObj, StrokaTabliciPrint1Tablica).Value = TypObjInStamp.Text
                        .Item(StolbecVsegoListovObjHWND, StrokaTabliciPrint1Tablica).Value = VsegoListovObjHWND
                        .Item(StolbecVsegoListovStil, StrokaTabliciPrint1Tablica).Value = TextStilName
                        .Item(StolbecVsegoListovVisota, StrokaTabliciPrint1Tablica).Value = TextVisota

                        With FormNumeration.Tablica
                            .Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
                            .Item(StolbecVsegoListovObj, RowTablNumeration).Value = TypObjInStamp.Text
                            .Item(StolbecVsegoListovObjHWND, RowTablNumeration).Value = VsegoListovObjHWND
                            .Item(StolbecVsegoListovStil, RowTablNumeration).Value = TextStilName
                            .Item(StolbecVsegoListovVisota, RowTablNumeration).Value = TextVisota
                        End With
                    End If
                End If
            End If

            'VsegoListovObj = 1     Текст
            'VsegoListovObj = 2     Атрибут
            'VsegoListovObj = 3     Таблица
            'VsegoListovObj = 4     СПДС Cсофт
            'VsegoListovObj = 5     СПДС Формат+Таблица
            'VsegoListovObj = 6     СПДС Формат+ТекстВАтрибутах

            If CDbl(VsegoListovObj) = 1 Then

                ' Type 1 replaces the text of the object with the stored handle; both grids then
                ' get the same value.
                TextIzmenitByHWND(VsegoListovObjHWND, TextStrokaNomer)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(VsegoListovObj) = 2 Then

                ' Type 2: the block handle and the attribute name together select the value to
                ' replace.
                AtributIzmenitByHWND(VsegoListovObjHWND, VsegoListovNameAtributa, TextStrokaNomer)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(VsegoListovObj) = 3 Then

                ' Type 3: table cell chosen by the CInt-converted stored coordinates and the fill
                ' direction.
                TableSetTextCADByHWND(VsegoListovObjHWND, ShtampTablNaprav, CInt(VsegoListovTablX), CInt(VsegoListovTablY), TextStrokaNomer)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(VsegoListovObj) = 4 Then

                ' Selector 1 targets the total-sheets field, located from the frame's lower-left
                ' point.
                NumerationSPDSCSOFT.IzmenitNomerSPDSCSOFT(1, TextStrokaNomer, MinPointX, MinPointY)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(VsegoListovObj) = 5 Then

                ' Type 5: handle, layout name and cell indices locate the target cell.
                NumerationSPDSFormatTable.IzmenitNomerSPDSFormatTable(VsegoListovObjHWND, LayoutName, CInt(VsegoListovTablX), CInt(VsegoListovTablY), TextStrokaNomer)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(VsegoListovObj) = 6 Then

                ' Type 6 repeats the type 2 attribute edit.
                AtributIzmenitByHWND(VsegoListovObjHWND, VsegoListovNameAtributa, TextStrokaNomer)

                .Item(StolbecVsegoListov, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecVsegoListov, RowTablNumeration).Value = TextStrokaNomer
            End If

        End With

    End Sub

    ''' <summary>
    ''' Same flow as SubIzmenitNomerLista for the page-number field, including auto-creation gated
    ''' by the checkbox and one edit branch chosen by the numeric type.
    ''' </summary>
    Private Sub SubIzmenitNomerStranici(ByRef FormNumeration As FormTempNumeration, ByVal LayoutName As String, ByVal NomerStraniciObj As String, ByVal RowTablNumeration As Integer, ByVal StrokaTabliciPrint1Tablica As Integer, ByVal NomerStraniciObjHWND As String, ByVal NomerStraniciNameAtributa As String, ByVal MinPointX As Double, ByVal MinPointY As Double, ByVal LayerName As String, ByVal MashtabActivRamki As Double, ByVal TextStrokaNomer As String, ByVal TextStilName As String, ByVal TextVisota As Double, ByVal TextFontName As String, ByVal ShtampTablNaprav As String, ByVal NomerStraniciTablX As String, ByVal NomerStraniciTablY As String)

        ' As in the sibling subs, errors only skip the statement that raised them.
        On Error Resume Next

        Dim ErrorText As String = ""

        With FormPrint.Print1Tablica

            If CDbl(NomerStraniciObj) = 0 Then

                ' With type 0 and auto-create cleared, the page number is left untouched in both
                ' the drawing and the grids.
                If FormNumeration.Check_NomerAutoSozdat.Checked Then

                    Dim NewNomerStraniciHWND As String = ""

                    ' The handle of the new text arrives through NewNomerStraniciHWND; an empty
                    ' return text signals success.
                    ErrorText = NumerationAutoSozdat.AutoSozdatTextNomer(NumerationTypNomer.Stranica, LayoutName, LayerName, MashtabActivRamki, TextStrokaNomer, TextStilName, TextVisota, TextFontName, NewNomerStraniciHWND)

                    NomerStraniciObjHWND = NewNomerStraniciHWND

                    ' After a successful creation the row is recorded as a text object, so later
                    ' runs take the type 1 path; the local type stays 0, so no edit branch runs
                    ' now.
                    If ErrorText = "" Then

                        .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer
                        .Item(StolbecNomerStraniciObj, StrokaTabliciPrint1Tablica).Value = TypObjInStamp.Text
                        .Item(StolbecNomerStraniciObjHWND, StrokaTabliciPrint1Tablica).Value = NomerStraniciObjHWND
                        .Item(StolbecNomerStraniciStil, StrokaTabliciPrint1Tablica).Value = TextStilName
                        .Item(StolbecNomerStraniciVisota, StrokaTabliciPrint1Tablica).Value = TextVisota

                        With FormNumeration.Tablica
                            .Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
                            .Item(StolbecNomerStraniciObj, RowTablNumeration).Value = TypObjInStamp.Text
                            .Item(StolbecNomerStraniciObjHWND, RowTablNumeration).Value = NomerStraniciObjHWND
                            .Item(StolbecNomerStraniciStil, RowTablNumeration).Value = TextStilName
                            .Item(StolbecNomerStraniciVisota, RowTablNumeration).Value = TextVisota
                        End With
                    End If

                End If


            End If


            'NomerStraniciObj = 1     Текст
            'NomerStraniciObj = 2     Атрибут
            'NomerStraniciObj = 3     Таблица
            'NomerStraniciObj = 4     СПДС Cсофт
            'NomerStraniciObj = 5     СПДС Формат+Таблица
            'NomerStraniciObj = 6     СПДС Формат+ТекстВАтрибутах

            If CDbl(NomerStraniciObj) = 1 Then

                ' Type 1: replace the text of the object with the stored handle, then mirror the
                ' value in both grids.
                TextIzmenitByHWND(NomerStraniciObjHWND, TextStrokaNomer)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerStraniciObj) = 2 Then

                ' Type 2: the attribute is selected by block handle and attribute name.
                AtributIzmenitByHWND(NomerStraniciObjHWND, NomerStraniciNameAtributa, TextStrokaNomer)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerStraniciObj) = 3 Then

                ' Type 3: the stored coordinates go through CInt before selecting the table cell.
                TableSetTextCADByHWND(NomerStraniciObjHWND, ShtampTablNaprav, CInt(NomerStraniciTablX), CInt(NomerStraniciTablY), TextStrokaNomer)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerStraniciObj) = 4 Then

                ' Selector 2 targets the page field, located from the frame's lower-left point.
                NumerationSPDSCSOFT.IzmenitNomerSPDSCSOFT(2, TextStrokaNomer, MinPointX, MinPointY)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerStraniciObj) = 5 Then

                ' Type 5: handle, layout and cell coordinates locate the target cell.
                NumerationSPDSFormatTable.IzmenitNomerSPDSFormatTable(NomerStraniciObjHWND, LayoutName, CInt(NomerStraniciTablX), CInt(NomerStraniciTablY), TextStrokaNomer)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

            If CDbl(NomerStraniciObj) = 6 Then

                ' Type 6 uses the same attribute edit as type 2.
                AtributIzmenitByHWND(NomerStraniciObjHWND, NomerStraniciNameAtributa, TextStrokaNomer)

                .Item(StolbecNomerStranici, StrokaTabliciPrint1Tablica).Value = TextStrokaNomer

                FormNumeration.Tablica.Item(StolbecNomerStranici, RowTablNumeration).Value = TextStrokaNomer
            End If

        End With

    End Sub
End Module
