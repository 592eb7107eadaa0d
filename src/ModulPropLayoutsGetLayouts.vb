' Fills the layouts table of FormTempPropLayouts with one row for each model or paper-space layout
' of the active drawing, or of every open drawing, showing that layout's plot settings. It first
' uses a temporary plot configuration to load the plot device and plot style lists into the combo
' columns. It also records the paper sizes of a default PDF device in PrinterVstroenPDF and caches
' them per device in PrinterCanonicalWidthHeight. For each selected layout it copies the plot
' settings into that configuration and, when the device or paper cannot be used, falls back to the
' default device and the closest paper. It caches canonical-to-locale paper names in
' PrinterCanonicalToLocale, derives orientation, plot area and offsets, and writes the row. The
' rows are then sorted by document number and tab order.
Imports jalrorio.torvolio

Module ModulPropLayoutsGetLayouts

    ''' <summary>
    ''' AllDoc set to False limits the scan to the active document. FormPropLayouts is both read
    ''' (checkboxes, TXT_Izmenit) and filled (columns, table, progress bar).
    ''' </summary>
    Public Sub GetIzLayouts(ByRef FormPropLayouts As FormTempPropLayouts, ByVal AllDoc As Boolean)
        ' Any failing call is skipped and the next statement runs. This matters most for the
        ' Delete calls on "TempPlotConfiguration", which fail whenever that configuration does not
        ' exist yet.
        On Error Resume Next
        ' The sub does nothing when GetCADPodklusen(True) returns False.
        If GetCADPodklusen(True) = False Then Exit Sub

        ' Rows are cleared because NomerRow restarts at 0 and rows are re-added by RowCount
        ' further down.
        FormPropLayouts.Tablica.Rows.Clear()

        Dim PrintModel As Boolean = FormPropLayouts.Check_GetModel.Checked
        Dim PrintLayouts As Boolean = FormPropLayouts.Check_GetLayouts.Checked

        ' This temporary configuration is only used to query device, style and paper lists. It is
        ' deleted before the document loop and recreated for every layout.
        Dim VarPrintConf = ThisDrawing.PlotConfigurations.Add("TempPlotConfiguration")
        ' tmpPrinters is also used later to decide whether a layout's device is still available,
        ' so it is read once from the first drawing.
        Dim tmpPrinters As Object() = VarPrintConf.GetPlotDeviceNames
        FormPropLayouts.ColPrinterName.Items.Clear()
        For j = 0 To tmpPrinters.Length - 1
            FormPropLayouts.ColPrinterName.Items.Add(tmpPrinters(j))
        Next

        Dim tmpStyles As Object() = VarPrintConf.GetPlotStyleTableNames
        FormPropLayouts.ColPrintStil.Items.Clear()
        For j = 0 To tmpStyles.Length - 1
            Dim NewStilName As String = tmpStyles(j)
            ' An empty style name is shown as "None". The same mapping is used for the layout
            ' value below, so the cell value matches an item of this combo.
            If NewStilName = "" Then NewStilName = "None"
            FormPropLayouts.ColPrintStil.Items.Add(NewStilName)
        Next

        ' The fallback device is "Встроенный PDF-принтер" when AppMarkaCAD is 2 and "DWG To
        ' PDF.pc3" otherwise. The same choice is repeated in both fallback branches below.
        Dim NoNamePrinter As String
        'выбираем принтер по умолчанию PDF
        If AppMarkaCAD = 2 Then
            NoNamePrinter = "Встроенный PDF-принтер"
        Else
            NoNamePrinter = "DWG To PDF.pc3"
        End If

        VarPrintConf.ConfigName = NoNamePrinter
        ' The device info is refreshed so that GetCanonicalMediaNames returns the papers of the
        ' newly set device.
        VarPrintConf.RefreshPlotDeviceInfo()

        Dim tmpMedia As Object() = VarPrintConf.GetCanonicalMediaNames
        ' One entry for each paper of the fallback device, in the same order as tmpMedia. The fit
        ' search later scans this array.
        ReDim PrinterVstroenPDF(tmpMedia.Length - 1)
        FormPropLayouts.Progress_Table.Maximum = tmpMedia.Length - 1
        FormPropLayouts.Progress_Table.NewValue(0)

        'Работа с коллекцией форматов:
        '1. Дерево данных ключ принтер значение Словарь
        '2. Словарь Размер формата = ключ Листов данного размера значение 
        Dim PrinterSizeFormat As New Dictionary(Of String, List(Of String))
        ' Whether the dictionary is cached or new, PrinterSizeFormat is the same object stored
        ' under NoNamePrinter. Additions made at the Add below are therefore visible to the
        ' ContainsKey lookup on later passes and on later calls.
        If PrinterCanonicalWidthHeight.ContainsKey(NoNamePrinter) Then
            PrinterSizeFormat = PrinterCanonicalWidthHeight.Item(NoNamePrinter)
        Else
            PrinterCanonicalWidthHeight.Add(NoNamePrinter, PrinterSizeFormat)
        End If
        For j = 0 To tmpMedia.Length - 1

            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            FormPropLayouts.Progress_Table.NewText(Lang_PoiskBlizkoSizeFormat)
            Dim CanonicalMediaName As String = tmpMedia(j)
            Dim PerformanceWidth As Integer
            Dim PerformanceHeight As Integer
            ' Only papers not yet cached are selected on the configuration and measured. Cached
            ' papers reuse the stored sizes.
            If PrinterCanonicalWidthHeight.Item(NoNamePrinter).ContainsKey(CanonicalMediaName) = False Then
                VarPrintConf.CanonicalMediaName = CanonicalMediaName
                Dim PaperWidth As Double
                Dim PaperHeight As Double
                PlotGetPaperSize(VarPrintConf, PaperWidth, PaperHeight)
                'Заносим исполнительные размеры текущего принтера
                PerformanceWidth = PaperWidth
                PerformanceHeight = PaperHeight
                'заполняем словарь размеров форматов доступных на текущем принетере
                Dim listParam As New List(Of String)() From {PerformanceWidth, PerformanceHeight}
                PrinterSizeFormat.Add(CanonicalMediaName, listParam)
            Else
                'заполняем переменные значениями из словаря
                PerformanceWidth = PrinterCanonicalWidthHeight(NoNamePrinter)(CanonicalMediaName).Item(0)
                PerformanceHeight = PrinterCanonicalWidthHeight(NoNamePrinter)(CanonicalMediaName).Item(1)
            End If

            PrinterVstroenPDF(j).FormatDlina = PerformanceWidth
            PrinterVstroenPDF(j).FormatVisota = PerformanceHeight
            PrinterVstroenPDF(j).MediaNames = CanonicalMediaName


        Next
        ' The temporary configuration is removed from the current drawing before ThisDrawing is
        ' reassigned in the loop.
        ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()

        Dim NomerDocument As Integer = 0
        Dim NomerRow As Integer = 0
        For Each DOC In AppCAD.Documents
            If AllDoc = False Then
                ' Documents are matched by window handle, so only the active one passes when
                ' AllDoc is False.
                If DOC.HWND <> AppCAD.ActiveDocument.HWND Then Continue For
            End If

            ' ThisDrawing is reassigned so that the Doc* helpers and the Layouts access below read
            ' this document. It stays set to the last scanned document after the loop.
            ThisDrawing = DOC
            Dim DocHWND As String = DocGetHWND()
            Dim DocName As String = DocGetName()
            Dim DocFullPath As String = DocGetFullPut()

            ' The first processed document gets number 1. This number is the first sort key.
            NomerDocument = NomerDocument + 1

            'заставляем скомпилить ThisDrawing
            DocActivate(DocFullPath)

            Dim CountLayouts As Integer = ThisDrawing.Layouts.Count

            If PrintModel Then
                FormPropLayouts.Tablica.RowCount += 1
            End If
            If PrintLayouts Then
                ' Rows are added in advance: one for Model and Count - 1 for the remaining
                ' layouts, which are filled when their checkboxes are on. For example, Model plus
                ' two sheets with both boxes checked gives 3 rows, matching the 3 increments of
                ' NomerRow.
                FormPropLayouts.Tablica.RowCount += CountLayouts - 1
            End If

            ' The progress bar is reused per document, so it now counts layouts instead of papers.
            FormPropLayouts.Progress_Table.Maximum = CountLayouts
            FormPropLayouts.Progress_Table.NewValue(0)

            For k = 0 To CountLayouts - 1
                FormPropLayouts.Progress_Table.NewValuePlusOdin()

                Dim ThisLayouts = ThisDrawing.Layouts(k)

                Dim LayoutHWND As String = ObjectGetObjectHWND(ThisLayouts)
                Dim LayoutName = ThisLayouts.name
                Dim LayoutTabOrder = ThisLayouts.TabOrder
                Dim LayoutTypeModel As Boolean = ThisLayouts.ModelType

                'удаляем программно создаваемый Print Config если он случайно есть
                ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()

                'скопируем параметры печати и параметры печати устанавливаем в наш
                VarPrintConf = ThisDrawing.PlotConfigurations.Add("TempPlotConfiguration", LayoutTypeModel)
                ' All reads and the ConfigName or CanonicalMediaName changes below are made on
                ' VarPrintConf, not on ThisLayouts itself.
                VarPrintConf.CopyFrom(ThisLayouts)


                ' The Model layout is recognised only by the name "Model". Each kind is listed
                ' only when its checkbox is on.
                If (LayoutName = "Model" And PrintModel) Or (LayoutName <> "Model" And PrintLayouts) Then

                    VarPrintConf.RefreshPlotDeviceInfo()

                    Dim LayoutPrinterName As String = ThisLayouts.ConfigName

                    VarPrintConf.ConfigName = LayoutPrinterName

                    Dim PaperWidth As Double
                    Dim PaperHeight As Double
                    PlotGetPaperSize(VarPrintConf, PaperWidth, PaperHeight)

                    Dim PaperWidthInt As Integer = PaperWidth
                    Dim PaperHeightInt As Integer = PaperHeight
                    ' The fit measure is the paper perimeter: 210 x 297 gives (210 + 297) * 2 =
                    ' 1014.
                    Dim Forms As Integer = (PaperWidthInt + PaperHeightInt) * 2  'Параметр соответствия  на данный момент поставлен сумма двух сторон

                    Dim FormatView As String = VarPrintConf.CanonicalMediaName

                    ' All three upper bounds start very high, so the first paper that is at least
                    ' as large in perimeter, width and height is accepted. Each accepted paper
                    ' then tightens the bounds.
                    Dim FormatsPlus As Integer = 1000000  'Это максимально возможное значение отклонения, если которое мы выбираем формат,
                    '                                      '  если диапазон не подходит то берем принтер по умолчанию.
                    Dim FormatPlusWidth As Integer = 1000000  'Это максимально возможное значение отклонения, если которое мы выбираем формат,
                    '                                      '  если диапазон не подходит то берем принтер по умолчанию.
                    Dim FormatPlusHeigth As Integer = 1000000  'Это максимально возможное значение отклонения, если которое мы выбираем формат,

                    ' This loop keeps the smallest fallback-device paper that still covers the
                    ' layout's paper in perimeter, width and height. For a 210 x 297 layout, a 297
                    ' x 420 paper is accepted and sets the bounds to 297/420/1434. A later 210 x
                    ' 297 paper matches exactly and ends the search. A 420 x 297 paper is
                    ' rejected, because width is compared only with width. If nothing fits,
                    ' FormatView keeps the layout's own paper name.
                    For j = 0 To PrinterVstroenPDF.Length - 1
                        Dim PerformanceWidth As Integer = PrinterVstroenPDF(j).FormatDlina
                        Dim PerformanceHeight As Integer = PrinterVstroenPDF(j).FormatVisota
                        Dim FormsP As Integer = (PerformanceWidth + PerformanceHeight) * 2 'Параметр соответствия  на данный момент поставлен сумма двух сторон

                        If FormsP >= Forms And FormsP <= FormatsPlus Then
                            If PerformanceWidth >= PaperWidthInt And PerformanceWidth <= FormatPlusWidth Then
                                If PerformanceHeight >= PaperHeightInt And PerformanceHeight <= FormatPlusHeigth Then
                                    FormatView = PrinterVstroenPDF(j).MediaNames
                                    ' On an exact width and height match, the loop stops before
                                    ' the bounds are updated.
                                    If PerformanceWidth = PaperWidthInt Then
                                        If PerformanceHeight = PaperHeightInt Then
                                            FormatView = PrinterVstroenPDF(j).MediaNames
                                            Exit For
                                        End If
                                    End If
                                    FormatPlusHeigth = PerformanceHeight
                                    FormatPlusWidth = PerformanceWidth
                                    FormatsPlus = FormsP
                                End If
                            End If
                        End If
                    Next

                    Dim ErrorPrinter As String = ""
                    ' The device stored in the layout is missing from the device list. The row
                    ' then switches to the fallback device and the best-fit paper, and
                    ' ErrorPrinter takes the TXT_Izmenit text to mark the row.
                    If tmpPrinters.Contains(LayoutPrinterName) = False Then
                        'принтер не найден строим его по умолчанию
                        If AppMarkaCAD = 2 Then
                            LayoutPrinterName = "Встроенный PDF-принтер"
                        Else
                            LayoutPrinterName = "DWG To PDF.pc3"
                        End If
                        VarPrintConf.ConfigName = LayoutPrinterName
                        VarPrintConf.CanonicalMediaName = FormatView
                        ErrorPrinter = FormPropLayouts.TXT_Izmenit.Text
                    End If

                    Dim MediaNames_PO_COL As Object() = VarPrintConf.GetCanonicalMediaNames
                    ' Even with a known device, the current paper may not be in that device's
                    ' paper list. The same fallback to the default device and the best-fit paper
                    ' applies.
                    If MediaNames_PO_COL.Contains(VarPrintConf.CanonicalMediaName) = False Then
                        'Непозможно указать данный формат   CanonicalMediaName не работает
                        'По этому прининимаем принтер

                        If AppMarkaCAD = 2 Then
                            LayoutPrinterName = "Встроенный PDF-принтер"
                        Else
                            LayoutPrinterName = "DWG To PDF.pc3"
                        End If
                        VarPrintConf.ConfigName = LayoutPrinterName
                        VarPrintConf.CanonicalMediaName = FormatView
                        ErrorPrinter = FormPropLayouts.TXT_Izmenit.Text
                    End If

                    'В этом цикле нужно прописать на английском языке правильное имя формата
                    If PrinterCanonicalToLocale.ContainsKey(LayoutPrinterName) = False Then
                        VarPrintConf.ConfigName = LayoutPrinterName
                        Dim tmpMedia2 As Object() = VarPrintConf.GetCanonicalMediaNames
                        Dim writeLayout As New Dictionary(Of String, String)
                        Dim PrinterCanonicalToLocaleTemp As New Dictionary(Of String, String)
                        For i = 0 To tmpMedia2.Length - 1
                            Dim CanonicalMediaName As String = tmpMedia2(i)

                            Dim CanonicalMediaNameL As String = VarPrintConf.GetLocaleMediaName(CanonicalMediaName)
                            writeLayout.Add(CanonicalMediaName, CanonicalMediaNameL)
                        Next
                        'Добавляем словарь для перевода
                        PrinterCanonicalToLocale.Add(LayoutPrinterName, writeLayout)
                    End If
                    'заполнение таблицы форматов после заполнения словаря коллекций
                    Dim LayoutPageName As DataGridViewComboBoxCell = FormPropLayouts.Tablica.Rows(NomerRow).Cells(LColPaperName)
                    LayoutPageName.Items.Clear()
                    For a = 0 To PrinterCanonicalToLocale.Item(LayoutPrinterName).Count - 1
                        Dim CanonicalString As String = PrinterCanonicalToLocale.Item(LayoutPrinterName).Values(a)
                        LayoutPageName.Items.Add(CanonicalString)
                    Next

                    Dim LayoutFormatAlrus As String = ""
                    Dim LayoutFormatAlrusTMP As String = ""
                    LayoutFormatAlrusTMP = VarPrintConf.CanonicalMediaName
                    ' An empty canonical name leaves the paper cell empty. Otherwise the locale
                    ' name is looked up, so the cell value is one of the items just added.
                    If LayoutFormatAlrusTMP = "" Then
                        LayoutFormatAlrus = Nothing
                    Else

                        LayoutFormatAlrus = PrinterCanonicalToLocale(LayoutPrinterName).Item(LayoutFormatAlrusTMP)
                    End If
                    Dim LayoutPrintStil As String = ThisLayouts.StyleSheet
                    If LayoutPrintStil = "" Then LayoutPrintStil = "None"

                    '################# Блок расчитания ориентации
                    Dim OrientPaperWidth As Double
                    Dim OrientPaperHeight As Double
                    ' The paper is measured again because the device or paper may have been
                    ' changed by the fallback branches above.
                    PlotGetPaperSize(VarPrintConf, OrientPaperWidth, OrientPaperHeight)
                    Dim LayoutSizeW As Double = Math.Round(OrientPaperWidth)
                    Dim LayoutSizeH As Double = Math.Round(OrientPaperHeight)
                    ' LayoutAutoRotat is True when the paper is wider than it is tall.
                    Dim LayoutAutoRotat As Boolean = IIf(OrientPaperWidth > OrientPaperHeight, True, False)
                    Dim LayoutOrientation_rotate As Integer = ThisLayouts.PlotRotation
                    ' "Album" stays the result if PlotRotation is outside 0 to 3. In that case
                    ' LayoutOrientationInvert keeps its default False.
                    Dim LayoutOrientation As String = "Album"
                    Dim LayoutOrientationInvert As Boolean
                    ' A wide paper with rotation 0 or 2 gives "Album", and with 1 or 3 gives
                    ' "Portrait". A tall paper gives the opposite. Rotation 2 or 3 sets the invert
                    ' flag. For example, 420 x 297 paper with rotation 1 gives "Portrait", not
                    ' inverted.
                    If LayoutAutoRotat = True And (LayoutOrientation_rotate = 0 Or LayoutOrientation_rotate = 2) Then
                        LayoutOrientation = "Album"
                        If LayoutOrientation_rotate = 2 Then
                            LayoutOrientationInvert = True

                        Else
                            LayoutOrientationInvert = False
                        End If
                    ElseIf LayoutAutoRotat = True And (LayoutOrientation_rotate = 1 Or LayoutOrientation_rotate = 3) Then
                        LayoutOrientation = "Portrait"
                        If LayoutOrientation_rotate = 3 Then
                            LayoutOrientationInvert = True
                        Else
                            LayoutOrientationInvert = False
                        End If
                    ElseIf LayoutAutoRotat = False And (LayoutOrientation_rotate = 0 Or LayoutOrientation_rotate = 2) Then
                        LayoutOrientation = "Portrait"
                        If LayoutOrientation_rotate = 2 Then
                            LayoutOrientationInvert = True

                        Else
                            LayoutOrientationInvert = False
                        End If
                    ElseIf LayoutAutoRotat = False And (LayoutOrientation_rotate = 1 Or LayoutOrientation_rotate = 3) Then
                        LayoutOrientation = "Album"
                        If LayoutOrientation_rotate = 3 Then
                            LayoutOrientationInvert = True
                        Else
                            LayoutOrientationInvert = False
                        End If
                    End If

                    Dim LayoutWitchPrint As String = ""
                    ' PlotType codes 0 to 5 map to the area names below. Any other code leaves the
                    ' cell empty.
                    Select Case CInt(ThisLayouts.PlotType)
                        Case 0
                            LayoutWitchPrint = "Display"
                        Case 1
                            LayoutWitchPrint = "Extents"
                        Case 2
                            LayoutWitchPrint = "Limits"
                        Case 3
                            LayoutWitchPrint = "View"
                        Case 4
                            LayoutWitchPrint = "Window"
                        Case 5
                            LayoutWitchPrint = "Layout"
                    End Select
                    Dim LayoutCentr As Boolean = ThisLayouts.CenterPlot
                    ' PaperUnits 0 is shown as "inch". Every other value is shown as "mm".
                    Dim LayoutEdinica As String = IIf(ThisLayouts.PaperUnits = 0, "inch", "mm")
                    Dim tmp = ThisLayouts.PlotOrigin
                    ' PlotOrigin is read as an array whose first two elements are the X and Y
                    ' offsets.
                    Dim LayoutSmechenieX As Double = tmp(0)
                    Dim LayoutSmechenieY As Double = tmp(1)
                    Dim LayoutUchetStilPrint As Boolean = ThisLayouts.PlotWithPlotStyles
                    Dim LayoutSkritObjList As Boolean = ThisLayouts.PlotHidden

                    'заполнение таблицы
                    FormPropLayouts.Tablica.Item(LColCheck, NomerRow).Value = False
                    FormPropLayouts.Tablica.Item(LColLayoutHWND, NomerRow).Value = LayoutHWND
                    FormPropLayouts.Tablica.Item(LColLayoutOrder, NomerRow).Value = LayoutTabOrder
                    FormPropLayouts.Tablica.Item(LColLayoutName, NomerRow).Value = LayoutName
                    ' The new-name column starts equal to the current layout name.
                    FormPropLayouts.Tablica.Item(LColLayoutNewName, NomerRow).Value = LayoutName
                    FormPropLayouts.Tablica.Item(LColErrorPrinter, NomerRow).Value = ErrorPrinter
                    FormPropLayouts.Tablica.Item(LColPrinterName, NomerRow).Value = LayoutPrinterName
                    FormPropLayouts.Tablica.Item(LColPaperName, NomerRow).Value = LayoutFormatAlrus
                    FormPropLayouts.Tablica.Item(LColPrintStil, NomerRow).Value = LayoutPrintStil
                    FormPropLayouts.Tablica.Item(LColOblastPrint, NomerRow).Value = LayoutWitchPrint
                    FormPropLayouts.Tablica.Item(LColOrientation, NomerRow).Value = LayoutOrientation
                    FormPropLayouts.Tablica.Item(LColPerevorot, NomerRow).Value = LayoutOrientationInvert
                    FormPropLayouts.Tablica.Item(LColCentrovka, NomerRow).Value = LayoutCentr
                    FormPropLayouts.Tablica.Item(LColEdinica, NomerRow).Value = LayoutEdinica
                    ' The offsets are converted to Decimal before they are stored in the cells.
                    FormPropLayouts.Tablica.Item(LColSmechenieX, NomerRow).Value = CDec(LayoutSmechenieX)
                    FormPropLayouts.Tablica.Item(LColSmechenieY, NomerRow).Value = CDec(LayoutSmechenieY)
                    FormPropLayouts.Tablica.Item(LColUchetStilPrint, NomerRow).Value = LayoutUchetStilPrint
                    FormPropLayouts.Tablica.Item(LColSkritObjList, NomerRow).Value = LayoutSkritObjList
                    FormPropLayouts.Tablica.Item(LColDocName, NomerRow).Value = DocName
                    FormPropLayouts.Tablica.Item(LColDocFullPath, NomerRow).Value = DocFullPath
                    FormPropLayouts.Tablica.Item(LColDocNomer, NomerRow).Value = NomerDocument
                    FormPropLayouts.Tablica.Item(LColDocHWND, NomerRow).Value = DocHWND

                    ' The width and height come from the possibly changed configuration, rounded
                    ' to whole units.
                    FormPropLayouts.Tablica.Item(LColWidth, NomerRow).Value = LayoutSizeW
                    FormPropLayouts.Tablica.Item(LColHeight, NomerRow).Value = LayoutSizeH

                    ' NomerRow advances only for written rows, matching the rows added in advance
                    ' for this document.
                    NomerRow = NomerRow + 1
                End If
            Next
            ' The last temporary configuration of each document is removed before moving on to the
            ' next one.
            ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()
        Next
        'Сортируем таблицу по имени документа и порядку вкладки
        FormPropLayouts.Tablica.Sort(New GridRowComparer2AsDouble(1, LColDocNomer, LColLayoutOrder))

        ' The progress bar is reset once all documents are scanned.
        FormPropLayouts.Progress_Table.NewValue(0)

        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

End Module
