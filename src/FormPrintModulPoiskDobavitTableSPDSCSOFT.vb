' Finds the drawing frame behind a graphic object and records it as the next entry of
' SpisokLWPOLYLINE, then advances NomerLWPOLYLINE. When the SPDS CSOFT server is available, the
' frame is tied to an SPDS table, and stamp field texts are read from the row and column cells
' configured for that table's name. Without the server, only the object's bounding box and scale
' are stored. GetParamSPDSFormatTable fills DictionarySPDSFormatTable from FormatTable.ini, so it
' must run before DobavitTableSPDSCSOFT, or the name lookup never matches and no stamp fields are
' read. Both subs use On Error Resume Next, so a failing call is skipped and its target keeps its
' earlier value.
Imports jalrorio.torvolio
Imports kdmreverscadx64

Module FormPrintModulPoiskDobavitTableSPDSCSOFT
    '========================================================================================================================================
    'Поиск параметров SPDS CSOFT по объекту графики у которого были найденные параметры штампа
    Public Sub DobavitTableSPDSCSOFT(ByVal ObiektObrabotki As Object, ByVal PoiskGde As Integer)
        ' Because of Resume Next, a failed COM or table call does not stop the sub. Most paths
        ' still reach the end and write an entry with whatever values were set last.
        On Error Resume Next
        Dim X0, Y0, X1, Y1 As Double

        ' PointX1/PointY1 and PointX3/PointY3 serve as the two opposite corners of the frame, and
        ' Width/Height as its size. They are the default rectangle for every path.
        Dim GBB As BoundingBox = GetBoundingBox(ObiektObrabotki)
        Dim MashtabPoiska As Double
        Dim ShiftX, ShiftY As Double
        ' This one handle string is later stored as the handle of every stamp field and of the
        ' frame itself, whichever branch runs.
        Dim ShifrObjHWND As String = ObjectGetObjectHWND(ObiektObrabotki)
        Dim LayoutName, NomerVkladka As String
        ' A PoiskGde of 1 means model space, stored as layout "Model" with tab "0". Any other
        ' value takes the name and tab order of the layout that owns the object.
        If PoiskGde = 1 Then
            LayoutName = "Model"
            NomerVkladka = "0"
        Else
            Dim LayoutHWND As String = ObjectGetOwnerHWND(ObiektObrabotki)
            LayoutName = LayoutGetNameLayoutByObjectHWND(LayoutHWND)
            NomerVkladka = LayoutGetTabOrderByObjectHWND(LayoutHWND)
        End If

        ' Start from the bounding box. The SPDS branch below replaces these values only when a
        ' table with usable bounds is found.
        X0 = GBB.PointX1
        Y0 = GBB.PointY1
        X1 = GBB.PointX3
        Y1 = GBB.PointY3
        ShiftX = GBB.Width
        ShiftY = GBB.Height

        '==================================================================================
        'Критерий - DBText объекта SPDS-CSOFT  (Бокс или Таблица)
        SPDSCSOFTGetServer()
        ' Only when the server is present after the call above does the sub try to bind the object
        ' to an SPDS table. Otherwise the Else branch stores plain geometry with
        ' EtoRamkaSPDSCSFull "0".
        If McCOM2Server IsNot Nothing Then
            ' A direct match from the CAD object to the SPDS object skips both searches below, and
            ' the bounding-box rectangle is kept as the frame.
            Dim CS As Object = SPDSCSOFTGetObjectByObjectCAD(ObiektObrabotki)
            Dim TablicaNaidena As Boolean = False
            If CS IsNot Nothing Then
                'ОК. Объект найден
            Else
                ' The owning layout is activated before the table queries that follow run.
                LayoutActivateByName(LayoutName)
                ' The query text becomes "OriginX=x;OriginY=y" from the lower-left box corner.
                ' Commas are replaced so that a comma decimal separator still yields a dot, e.g.
                ' 100,5 becomes 100.5.
                Dim PointOrigin As String = "OriginX=" & CStr(GBB.PointX1) & ""
                Dim PointCenter As String = "OriginY=" & CStr(GBB.PointY1) & ""
                PointOrigin = PointOrigin.Replace(",", ".")
                PointCenter = PointCenter.Replace(",", ".")
                Dim Query As Object = SPDSCSOFTGetQueryByParam("SymTable", "" & PointOrigin & ";" & PointCenter & "")
                ' If the query has no first item, this and the reads from MassivPoint fail under
                ' Resume Next. X0..Y1 then keep the bounding-box corners, and the zero check below
                ' does not trigger unless those corners are all zero.
                Dim MassivPoint As Object = Query.Item(1).Bounds
                ' Indices 1,2 and 4,5 of Bounds are used as two corners. For example, 1=10, 2=20,
                ' 4=110, 5=80 gives ShiftX 100 and ShiftY 60.
                X0 = MassivPoint(1)
                Y0 = MassivPoint(2)
                X1 = MassivPoint(4)
                Y1 = MassivPoint(5)
                ShiftX = X1 - X0
                ShiftY = Y1 - Y0
                Dim Indx As Integer = 1
                ' All four corners zero is treated as "no usable bounds at the origin". The
                ' rectangle reverts to the bounding box and every SymTable is scanned instead.
                If X0 = 0 And Y0 = 0 And X1 = 0 And Y1 = 0 Then
                    X0 = GBB.PointX1
                    Y0 = GBB.PointY1
                    X1 = GBB.PointX3
                    Y1 = GBB.PointY3
                    ShiftX = GBB.Width
                    ShiftY = GBB.Height
                    Indx = 0
                    ' CountQuery starts at 1 and rises once per item, so it equals the Query.Item
                    ' index of the current table when a match is taken.
                    Query = SPDSCSOFTGetQuery("SymTable")
                    Dim CountQuery As Integer = 1
                    For Each QueryItem In Query
                        MassivPoint = QueryItem.Bounds
                        Dim PointX0 As Object = MassivPoint(1)
                        Dim PointY0 As Object = MassivPoint(2)
                        ' The lower corner is normalized because Bounds may list the larger
                        ' coordinate first. For example, index 1=110 and index 4=10 gives PointX0
                        ' = 10.
                        If PointX0 > MassivPoint(4) Then PointX0 = MassivPoint(4)
                        If PointY0 > MassivPoint(5) Then PointY0 = MassivPoint(5)

                        ' Both values are cut to whole units before comparing, so corners that
                        ' differ only in the fraction still match: 100.7 and 100.2 both give 100.
                        ' The loop does not stop at a match, so the last matching table wins. If
                        ' nothing matches, Indx stays 0.
                        If Math.Truncate(PointX0) = Math.Truncate(GBB.PointX1) And Math.Truncate(PointY0) = Math.Truncate(GBB.PointY1) Then
                            X0 = PointX0
                            Y0 = PointY0
                            ' The upper corner is the larger of each pair, so with 10 and 110 the
                            ' frame spans X0=10 to X1=110, and ShiftX = 100.
                            X1 = Math.Max(CDbl(MassivPoint(1)), CDbl(MassivPoint(4)))
                            Y1 = Math.Max(CDbl(MassivPoint(2)), CDbl(MassivPoint(5)))
                            ShiftX = X1 - X0
                            ShiftY = Y1 - Y0

                            Indx = CountQuery
                        End If
                        CountQuery += 1
                    Next
                End If
                ' Indx is 1 for the origin query, or the match from the scan above (0 if none).
                If Indx > 0 Then CS = Query.Item(Indx)
            End If

            ' With auto scale on, the scale comes from the table's "Scale" property. Otherwise
            ' ProverkaMashtab derives it from the box, and a result of 0 leaves the sub before any
            ' point or counter is written.
            If ParamFormNastrShtampSPDS.Settings.Check_AutoMashtabSPDS.Value Then
                MashtabPoiska = SPDSCSOFTGetObjectPropValueByNameProp(CS, "Scale")
            Else
                MashtabPoiska = ProverkaMashtab(GBB, GBB.Width, GBB.Height)
                If MashtabPoiska = 0 Then Exit Sub
            End If
            ' The full-SPDS marker is set before the table is validated. An entry keeps "1" here
            ' even when the name or shape check below fails.
            SpisokLWPOLYLINE(NomerLWPOLYLINE).EtoRamkaSPDSCSFull = "1"
            SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabSPDSCSOFT = MashtabPoiska
            ' The table's Name is the key into DictionarySPDSFormatTable. A missing name is turned
            ' into an empty string, which skips all field extraction and leaves TablicaNaidena
            ' False.
            Dim TextIDName As String = SPDSCSOFTGetObjectPropValueByNameProp(CS, "Name")
            If TextIDName Is Nothing Then
                TextIDName = ""
            End If
            If TextIDName = "" Then
                'Объект SPDS не найден в библиотеке
            Else
                '=================================================================================================
                'Считываем в словарь формат таблицы формы SPDS CSoft для расчета координат на чертеже.
                'RowsCount,ColsCount = Количество строк и колонок в таблице SPDS.
                'Shifr1Row,Shifr1Col = 						Номер строки и колонки с текстом. Целевой код документа
                'NomerList1Row,NomerList1Col = 				Номер строки и колонки с текстом. Обозначение листа(Номер листа в системе SPDS)
                'VsegoListov1Row,VsegoListov1Col = 			Номер строки и колонки с текстом. Всего листов.
                'Naimenovanie1Row,Naimenovanie1Col = 		Номер строки и колонки с текстом. Наименование объекта строительства
                'NomerStranici1Row,NomerStranici1Col = 		Номер строки и колонки с текстом. Номер стадии
                'Revizia1Row,Revizia1Col = 					Номер строки и колонки с текстом. Номер листа, Обозначение документа

                Dim RowsCount As Integer
                Dim ColsCount As Integer
                Dim Shifr1Row As Integer
                Dim Shifr1Col As Integer
                Dim NomerList1Row As Integer
                Dim NomerList1Col As Integer
                Dim VsegoListov1Row As Integer
                Dim VsegoListov1Col As Integer
                Dim Naimenovanie1Row As Integer
                Dim Naimenovanie1Col As Integer
                Dim NomerStranici1Row As Integer
                Dim NomerStranici1Col As Integer
                Dim Revizia1Row As Integer
                Dim Revizia1Col As Integer
                Dim ShtampForma As Integer
                ' The live table's row and column counts are taken now and compared with the
                ' configured shape before any cell is read.
                Dim TableRowCount As Integer = CS.RowCount
                Dim TableColCount As Integer = CS.ColCount
                If DictionarySPDSFormatTable.ContainsKey(TextIDName) Then
                    ' The dictionary stores strings, and each assignment converts them to Integer.
                    ' A non-numeric value fails under Resume Next and leaves that variable at 0.
                    ShtampForma = DictionarySPDSFormatTable.Item(TextIDName).Item("ShtampForma")
                    RowsCount = DictionarySPDSFormatTable.Item(TextIDName).Item("RowsCount")
                    ColsCount = DictionarySPDSFormatTable.Item(TextIDName).Item("ColsCount")
                    Shifr1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("Shifr1Row")
                    Shifr1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("Shifr1Col")
                    NomerList1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("NomerList1Row")
                    NomerList1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("NomerList1Col")
                    VsegoListov1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("VsegoListov1Row")
                    VsegoListov1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("VsegoListov1Col")
                    Naimenovanie1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("Naimenovanie1Row")
                    Naimenovanie1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("Naimenovanie1Col")
                    NomerStranici1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("NomerStranici1Row")
                    NomerStranici1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("NomerStranici1Col")
                    Revizia1Row = DictionarySPDSFormatTable.Item(TextIDName).Item("Revizia1Row")
                    Revizia1Col = DictionarySPDSFormatTable.Item(TextIDName).Item("Revizia1Col")
                    ' The template is applied only when both counts match exactly. With 5x3
                    ' configured and a 6x3 table, no field is read and TablicaNaidena stays False.
                    If TableRowCount = RowsCount And TableColCount = ColsCount Then
                        '=================================================================================================
                        'Шифр документа
                        Dim ShifrText As String = SPDSCSOFTGetTextToTableRowCol(CS, Shifr1Row, Shifr1Col)
                        ' Each field block follows the same pattern: store the cell text, mark the
                        ' source as the SPDS table, store the object handle, set ShtampTablNaprav
                        ' to 1, and keep the column as TablX and the row as TablY.
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Shifr = ShifrText
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrTablX = Shifr1Col
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrTablY = Shifr1Row

                        '=================================================================================================
                        'Форма штампа
                        Dim ShtampStadia As String = "Titul"
                        ' ShtampForma 0 maps to "Titul", 1 to "Forma 3" and 2 to "Forma 6". Any
                        ' other number keeps the "Titul" default set just above.
                        If ShtampForma = 0 Then
                            ShtampStadia = "Titul"
                        End If
                        If ShtampForma = 1 Then
                            ShtampStadia = "Forma 3"
                        End If
                        If ShtampForma = 2 Then
                            ShtampStadia = "Forma 6"
                        End If
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampForma = ShtampStadia

                        '=================================================================================================
                        'Номер листа
                        'Обозначение листа(Номер листа в системе SPDS)
                        Dim NomerListaText As String = SPDSCSOFTGetTextToTableRowCol(CS, NomerList1Row, NomerList1Col)
                        ' The sheet number and the name are passed through RegexCAD.UnformatText
                        ' with True. Shifr, the sheet total, NomerStranici and Revizia are stored
                        ' exactly as read from the cell.
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerLista = RegexCAD.UnformatText(NomerListaText, True)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaTablX = NomerList1Col
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaTablY = NomerList1Row

                        '=================================================================================================
                        'Всего листов
                        Dim VsegoListovText As String = SPDSCSOFTGetTextToTableRowCol(CS, VsegoListov1Row, VsegoListov1Col)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListov = VsegoListovText
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovTablX = VsegoListov1Col
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovTablY = VsegoListov1Row
                        '=================================================================================================
                        'Наименование
                        Dim NaimenovanieText As String = SPDSCSOFTGetTextToTableRowCol(CS, Naimenovanie1Row, Naimenovanie1Col)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie = RegexCAD.UnformatText(NaimenovanieText, True)
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieTablX = Naimenovanie1Col
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieTablY = Naimenovanie1Row
                        '=================================================================================================
                        'Заменяем "Стадию" на "Номер страницы"
                        'Обозначение документа
                        Dim NomerStranici As String
                        ' This value comes from the cell configured under the NomerStranici keys
                        ' and is stored as NomerStranici, whatever that cell holds.
                        NomerStranici = SPDSCSOFTGetTextToTableRowCol(CS, NomerStranici1Row, NomerStranici1Col)

                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStranici = NomerStranici
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciTablX = NomerStranici1Col
                        ' The row and column stay as table coordinates. The next step sets the
                        ' offset below the frame to five times the scale, e.g. scale 100 gives
                        ' 500, converting the scale through text and back to a number.
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciTablY = NomerStranici1Row

                        '===================================================================================================
                        'Находим отступ ниже рамки для нумерации незабеленных новых листов или рисунков в дереве проекта
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).OtstupSnizuRamki = 5 * API.CDbl_Text(CStr(MashtabPoiska))
                        '===================================================================================================
                        'Номер листа
                        'Обозначение листа(Ревизия)
                        Dim ReviziaText As String = SPDSCSOFTGetTextToTableRowCol(CS, Revizia1Row, Revizia1Col) 'Заменяем на Номер страницы
                        ' Revizia is read from its own configured cell and stored as raw text,
                        ' like Shifr and VsegoListov.
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Revizia = ReviziaText
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampObject = TypObjStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObj = TypObjInStamp.SPDSFormatTable
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObjHWND = ShifrObjHWND
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ShtampTablNaprav = 1
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaTablX = Revizia1Col
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaTablY = Revizia1Row
                        '=================================================================================================
                        'Считаем признак того, что нашли рамку
                        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 5
                        ' Reaching this line means the name was known and the shape matched, so
                        ' RamkaObject is 5 and the not-found handling below is skipped.
                        TablicaNaidena = True
                    End If
                End If
            End If

            ' Without a matched table, the Check_PoiskTable box decides the outcome. If it is
            ' checked, the entry is kept with RamkaObject 6. If not, the sub leaves without
            ' writing points or advancing the counter, so the fields already set on this slot are
            ' overwritten by the next call.
            If Not TablicaNaidena Then
                If FormPrint.Check_PoiskTable.Checked Then
                    SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 6
                Else
                    Exit Sub
                End If
            End If
        Else
            ' Geometry-only path: the frame is the bounding box, and the entry is marked as not a
            ' full SPDS frame but still gets RamkaObject 5.
            X0 = GBB.PointX1
            Y0 = GBB.PointY1
            X1 = GBB.PointX3
            Y1 = GBB.PointY3
            ShiftX = GBB.Width
            ShiftY = GBB.Height
            If ParamFormNastrShtampSPDS.Settings.Check_AutoMashtabSPDS.Value Then
                ' With auto scale on, the object's LinetypeScale is used, converted to text and
                ' back to Double under the current culture. Otherwise ProverkaMashtab is used, and
                ' a 0 result exits without writing anything.
                MashtabPoiska = CDbl(CStr(ObiektObrabotki.LinetypeScale))
            Else
                MashtabPoiska = ProverkaMashtab(GBB, GBB.Width, GBB.Height)
                If MashtabPoiska = 0 Then Exit Sub
            End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).EtoRamkaSPDSCSFull = "0"
            SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabSPDSCSOFT = MashtabPoiska
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 5
        End If


        ' The corners are stored in the order (X0,Y0), (X0,Y1), (X1,Y1), (X1,Y0). With X0=10,
        ' Y0=20, X1=110, Y1=80, point 2 is (10,80) and point 4 is (110,20).
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = X0
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = Y0
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = X0
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = Y1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = X1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = Y1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = X1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = Y0

        ' Length and height are the ShiftX/ShiftY of whichever rectangle was chosen: bounds
        ' differences for a matched table, box Width/Height otherwise.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = ShiftX
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = ShiftY
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabPoiska
        ' The layer is read from the object itself, not from the SPDS table, on both paths.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektObrabotki.Layer
        ' The same handle is stored as both the frame handle and the SPDS frame handle, even when
        ' no SPDS table was found.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = ShifrObjHWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaSPDSCSOFTHWND = ShifrObjHWND
        ' The layout name and tab set at the start are stored here. For model space they are
        ' "Model" and "0".
        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = LayoutName
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladka
        ' The counter advances only here, so each completed call fills one slot and every early
        ' exit leaves the slot to be reused.
        NomerLWPOLYLINE += 1
    End Sub


    '========================================================================================
    '========================================================================================
    Public DictionarySPDSFormatTable As New Dictionary(Of String, Dictionary(Of String, String))
    ''' <summary>
    ''' Вытаскиваем параметры форматов таблицы SPDS
    ''' </summary>
    Public Sub GetParamSPDSFormatTable()
        ' Resume Next means a failed read or copy does not stop the loop. Entries may then hold
        ' the INI defaults.
        On Error Resume Next

        Dim PutKSpravochnikuFormatov As String = ""
        ' The user copy in PutPapkaSaveOpenINI\Settings is preferred. If it is missing, the copy
        ' next to the program (MeFolderPath\Settings) is copied there, creating the folder if
        ' needed, and then used.
        Dim PutFormatTable As String = System.IO.Path.Combine(PutPapkaSaveOpenINI, "Settings", "FormatTable.ini")
        If Unicode.UnicodeNaitiFail(PutFormatTable) Then
            PutKSpravochnikuFormatov = PutFormatTable
        Else
            Dim PutMe As String = System.IO.Path.Combine(MeFolderPath, "Settings", "FormatTable.ini")

            If Not Unicode.UnicodeNaitiFail(PutMe) Then
                ' With neither file present, a warning is shown and the dictionary is left as it
                ' was, so later table lookups find no names.
                TopMostMessageBox.Show("File not found - FormatTable.ini",
                                   NamePrograma,
                                   Windows.Forms.MessageBoxButtons.OK,
                                   Windows.Forms.MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim PutSettings As String = System.IO.Path.Combine(PutPapkaSaveOpenINI, "Settings")
            If Not Unicode.UnicodeNaitiPapku(PutSettings) Then Unicode.UnicodeSozdatFolder(PutSettings)
            Unicode.UnicodeCopyFile(PutMe, PutFormatTable)
            PutKSpravochnikuFormatov = PutFormatTable
        End If

        ' Table names are listed in section "Name" under keys "0", "1", "2" and so on. Each name
        ' is then the section holding that table's layout.
        Dim CountList As Integer = 0
        Do
            Dim Element As New Dictionary(Of String, String)

            ' A missing key returns the default "Exit", which ends the scan after this pass. A
            ' list therefore stops at its first gap in numbering.
            Dim NameSost As String = INI.IniGetString(PutKSpravochnikuFormatov, "Name", CStr(CountList), "Exit")


            '=================================================================================================
            'Считываем в словарь СТАДИЮ и расчетные координаты Параметров.
            Dim ShtampForma As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "ShtampForma", "0")
            Element.Add("ShtampForma", ShtampForma)
            '=========================================
            'Считываем в индикатор общее количество Строк в таблице.
            Dim RowsCount As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "RowsCount", "1")
            ' Missing counts default to "1", and an explicit "0" is raised to "1". Any other text,
            ' including empty or non-numeric text, is stored as read.
            If RowsCount = "0" Then RowsCount = "1"
            Element.Add("RowsCount", RowsCount)
            '=========================================
            'Считываем в индикатор общее количество Колонок в таблице.
            Dim ColsCount As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "ColsCount", "1")
            If ColsCount = "0" Then ColsCount = "1"
            Element.Add("ColsCount", ColsCount)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Целевой код документа
            Dim Shifr1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Shifr1Row", "1")
            ' Every row and column position follows the same rule: missing or "0" becomes "1", and
            ' any other value is kept as read.
            If Shifr1Row = "0" Then Shifr1Row = "1"
            Element.Add("Shifr1Row", Shifr1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Целевой код документа
            Dim Shifr1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Shifr1Col", "1")
            If Shifr1Col = "0" Then Shifr1Col = "1"
            Element.Add("Shifr1Col", Shifr1Col)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Обозначение листа(Номер листа в системе SPDS)
            Dim NomerList1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "NomerList1Row", "1")
            If NomerList1Row = "0" Then NomerList1Row = "1"
            Element.Add("NomerList1Row", NomerList1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Обозначение листа(Номер листа в системе SPDS)
            Dim NomerList1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "NomerList1Col", "1")
            If NomerList1Col = "0" Then NomerList1Col = "1"
            Element.Add("NomerList1Col", NomerList1Col)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Всего листов
            Dim VsegoListov1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "VsegoListov1Row", "1")
            If VsegoListov1Row = "0" Then VsegoListov1Row = "1"
            Element.Add("VsegoListov1Row", VsegoListov1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Всего листов.
            Dim VsegoListov1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "VsegoListov1Col", "1")
            If VsegoListov1Col = "0" Then VsegoListov1Col = "1"
            Element.Add("VsegoListov1Col", VsegoListov1Col)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Наименование объекта строительства
            Dim Naimenovanie1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Naimenovanie1Row", "1")
            If Naimenovanie1Row = "0" Then Naimenovanie1Row = "1"
            Element.Add("Naimenovanie1Row", Naimenovanie1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Наименование объекта строительства
            Dim Naimenovanie1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Naimenovanie1Col", "1")
            If Naimenovanie1Col = "0" Then Naimenovanie1Col = "1"
            Element.Add("Naimenovanie1Col", Naimenovanie1Col)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Номер стадии
            Dim NomerStranici1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "NomerStranici1Row", "1")
            If NomerStranici1Row = "0" Then NomerStranici1Row = "1"
            Element.Add("NomerStranici1Row", NomerStranici1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Номер стадии
            Dim NomerStranici1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "NomerStranici1Col", "1")
            If NomerStranici1Col = "0" Then NomerStranici1Col = "1"
            Element.Add("NomerStranici1Col", NomerStranici1Col)
            '=========================================
            'Считываем в индикатор номер строки Текста.
            '= Номер листа, Обозначение документа
            Dim Revizia1Row As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Revizia1Row", "1")
            ' The Revizia cell position is read last and follows the same defaulting rule as the
            ' other positions.
            If Revizia1Row = "0" Then Revizia1Row = "1"
            Element.Add("Revizia1Row", Revizia1Row)
            '=========================================
            'Считываем в индикатор номер колонки Текста.
            '= Номер листа, Обозначение документа
            Dim Revizia1Col As String = INI.IniGetString(PutKSpravochnikuFormatov, NameSost, "Revizia1Col", "1")
            If Revizia1Col = "0" Then Revizia1Col = "1"
            Element.Add("Revizia1Col", Revizia1Col)

            '=================================================================================================
            'Добавляем вновь считанные параметры впоискового объекта
            If Not DictionarySPDSFormatTable.ContainsKey(NameSost) Then
                DictionarySPDSFormatTable.Add(NameSost, Element)
            End If
            '=========================================
            If NameSost = "Exit" Then Exit Do
            ' The loop ends when CountList passes 200, so at most 201 names (indices 0 to 200) are
            ' read when no "Exit" is met earlier.
            CountList += 1

        Loop Until CountList > 200
    End Sub
End Module
