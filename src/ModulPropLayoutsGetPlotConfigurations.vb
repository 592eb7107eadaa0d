' Fills the layout-properties grid of FormTempPropLayouts with the page setup of every layout in
' the active document, or in all open documents. It first builds a shared temporary plot
' configuration to read the device list, the plot style tables and the PDF plotter's media sizes,
' caching each size in PrinterCanonicalWidthHeight and in the PrinterVstroenPDF array. Each
' layout's settings are then copied onto a fresh "TempPlotConfiguration" before being read. This
' lets a missing printer or paper be swapped on the copy for the PDF plotter and the
' closest-fitting paper without touching the layout itself. Rows are numbered by document and
' layout, then sorted, and the temporary configuration is deleted from each document.
Imports jalrorio.torvolio

Module ModulPropLayoutsGetPlotConfigurations
	Sub GetIzPlotConfigurations(ByRef FormPropLayouts As FormTempPropLayouts, AllDoc As Boolean)
		' Any failing COM call is skipped and execution goes on with the next line, so variables
		' keep whatever value they held before the failure.
		On Error Resume Next
		Dim ConfigName As String
		' Leaves before the grid is cleared when GetCADPodklusen(True) reports False.
		If GetCADPodklusen(True) = False Then Exit Sub
		FormPropLayouts.Tablica.Rows.Clear()
		Dim ModelOrLayout_Model As Boolean = FormPropLayouts.Check_GetModel.Checked
		Dim ModelOrLayout_Layout As Boolean = FormPropLayouts.Check_GetLayouts.Checked
		' The temporary configuration exists only to query device and media data. Real layouts are
		' never edited through it.
		Dim ThisDrawingPlot As Object = ThisDrawing.PlotConfigurations.Add("TempPlotConfiguration")
		Dim PrinterConfigurations As Object() = ThisDrawingPlot.GetPlotDeviceNames
		FormPropLayouts.ColPrinterName.Items.Clear()
		For i = 0 To PrinterConfigurations.Length - 1
			FormPropLayouts.ColPrinterName.Items.Add(PrinterConfigurations(i))
		Next
		Dim PlotStyleTableNames As Object() = ThisDrawingPlot.GetPlotStyleTableNames
		FormPropLayouts.ColPrintStil.Items.Clear()
		For i = 0 To PlotStyleTableNames.Length - 1
			Dim StilName As String = PlotStyleTableNames(i)
			' An empty style table name is shown as "None", the same text used for a layout's
			' StyleSheet further down.
			If StilName = "" Then StilName = "None"
			FormPropLayouts.ColPrintStil.Items.Add(StilName)
		Next
		If AppMarkaCAD = 2 Then
			ConfigName = "Встроенный PDF-принтер"
		Else
			ConfigName = "DWG To PDF.pc3"
		End If
		' RefreshPlotDeviceInfo must follow the ConfigName change, otherwise
		' GetCanonicalMediaNames would still describe the previous device.
		ThisDrawingPlot.ConfigName = ConfigName
		ThisDrawingPlot.RefreshPlotDeviceInfo()
		Dim Format2 As Object() = ThisDrawingPlot.GetCanonicalMediaNames
		' Sized to the media count, so an empty media list leaves an empty array and the later
		' nearest-size search simply keeps the layout's own media name.
		ReDim PrinterVstroenPDF(Format2.Length - 1)
		FormPropLayouts.Progress_Table.Maximum = Format2.Length - 1
		FormPropLayouts.Progress_Table.NewValue(0)
		Dim FormatCanonLocalDict1 As New Dictionary(Of String, List(Of String))
		' When the config is new, the empty dictionary is added by reference, so entries added to
		' FormatCanonLocalDict1 below land in the shared cache. Sizes found once are reused on
		' later calls without setting each media on the plotter.
		If PrinterCanonicalWidthHeight.ContainsKey(ConfigName) Then
			FormatCanonLocalDict1 = PrinterCanonicalWidthHeight.Item(ConfigName)
		Else
			PrinterCanonicalWidthHeight.Add(ConfigName, FormatCanonLocalDict1)
		End If
		Dim FormatWidth As Integer
		Dim FormatHeight As Integer
		Dim FormatWidthD As Double
		Dim FormatHeightD As Double
		For i = 0 To Format2.Length - 1
			FormPropLayouts.Progress_Table.NewValuePlusOdin()
			FormPropLayouts.Progress_Table.NewText(Lang_PoiskBlizkoSizeFormat)
			Dim CanonicalMediaName As String = Format2(i)
			If PrinterCanonicalWidthHeight.Item(ConfigName).ContainsKey(CanonicalMediaName) = False Then
				ThisDrawingPlot.CanonicalMediaName = CanonicalMediaName
				PlotGetPaperSize(ThisDrawingPlot, FormatWidthD, FormatHeightD)
				' CInt rounds to the nearest integer, for example 296.9 becomes 297, so cached and
				' compared sizes are whole numbers. They are stored as strings in the list and
				' converted back on read.
				FormatWidth = CInt(FormatWidthD)
				FormatHeight = CInt(FormatHeightD)
				Dim FormatCanonLocal = New List(Of String) From {FormatWidth, FormatHeight}
				FormatCanonLocalDict1.Add(CanonicalMediaName, FormatCanonLocal)
			Else
				FormatWidth = PrinterCanonicalWidthHeight(ConfigName).Item(CanonicalMediaName)(0)
				FormatHeight = PrinterCanonicalWidthHeight(ConfigName).Item(CanonicalMediaName)(1)
			End If
			PrinterVstroenPDF(i).FormatDlina = FormatWidth
			PrinterVstroenPDF(i).FormatVisota = FormatHeight
			PrinterVstroenPDF(i).MediaNames = CanonicalMediaName
		Next
		Dim counter As Integer = 0
		Dim counterGrid As Integer = 0
		' With AllDoc False only the document whose HWND equals the active document's is
		' processed.
		For Each Dokument As Object In AppCAD.Documents
			If AllDoc = False Then
				If Dokument.HWND <> AppCAD.ActiveDocument.HWND Then Continue For
			End If
			' ThisDrawing is reassigned here, and the layout loop and the deletes below all work
			' through it.
			ThisDrawing = Dokument
			Dim DocumentHWND As String = DocGetHWND()
			Dim DocumentName As String = DocGetName()
			Dim DocumentFullPut As String = DocGetFullPut()
			counter += 1
			DocActivate(DocumentFullPut)
			Dim LayOutsCount As Integer = ThisDrawing.PlotConfigurations.Count
			FormPropLayouts.Progress_Table.Maximum = LayOutsCount
			FormPropLayouts.Progress_Table.NewValue(0)
			For i As Integer = 0 To LayOutsCount - 1
				FormPropLayouts.Progress_Table.NewValuePlusOdin()
				Dim ObjectiCAD As Object = ThisDrawing.PlotConfigurations.item(i)
				Dim ObjectHWNDLayoutCAD As String = ObjectGetObjectHWND(ObjectiCAD)
				Dim Nameie As Object = ObjectiCAD.Name
				Dim ModelOrLayout As Boolean = ObjectiCAD.ModelType
				' Skips the temporary configuration itself, which also sits in PlotConfigurations.
				If Nameie = "TempPlotConfiguration" Then Continue For
				' The temporary configuration is recreated with the layout's ModelType and filled
				' by CopyFrom. The printer and paper replacements below therefore change only this
				' copy.
				ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()
				ThisDrawingPlot = ThisDrawing.PlotConfigurations.Add("TempPlotConfiguration", ModelOrLayout)
				ThisDrawingPlot.CopyFrom(ObjectiCAD)
				' And binds tighter than Or, so a row is added for model space when Check_GetModel
				' is ticked and for paper-space layouts when Check_GetLayouts is ticked.
				If ModelOrLayout = True And ModelOrLayout_Model = True Or ModelOrLayout = False And ModelOrLayout_Layout = True Then
					FormPropLayouts.Tablica.Rows.Add()
					ThisDrawingPlot.RefreshPlotDeviceInfo()
					Dim PlotConfigurNameOK As String = ThisDrawingPlot.ConfigName
					Dim PaperWidthD As Double
					Dim PaperHeightD As Double
					PlotGetPaperSize(ThisDrawingPlot, PaperWidthD, PaperHeightD)
					Dim PaperWidth As Integer = CInt(PaperWidthD)
					Dim PaperHeight As Integer = CInt(PaperHeightD)
					' The perimeter, twice width plus height, is the first key of the nearest-size
					' search. For 297 by 210 it is 1014.
					Dim FormatCanonLocalIznach As Integer = (PaperWidth + PaperHeight) * 2
					Dim NewMediaName As String = ThisDrawingPlot.CanonicalMediaName
					' Large start bounds let the first fitting media pass, and each accepted one
					' then tightens all three bounds.
					Dim rPaperWidth As Integer = 1000000
					Dim rPaperHeight As Integer = 1000000
					Dim rFormatCanonLocal1 As Integer = 1000000
					' A media is accepted when its perimeter, width and height are each at least
					' the layout's, and no larger than the best found so far. An exact width and
					' height match ends the search. For a 300 by 200 layout, 297 by 210 fails on
					' width, while 420 by 297 (perimeter 1434) passes and becomes the new bound.
					' Width is compared only with width, so a rotated entry does not match.
					For j As Integer = 0 To PrinterVstroenPDF.Length - 1
						Dim rPaperWidthLocal As Integer = PrinterVstroenPDF(j).FormatDlina
						Dim rPaperHeightLocal As Integer = PrinterVstroenPDF(j).FormatVisota
						Dim rFormatCanonLocal As Integer = (rPaperWidthLocal + rPaperHeightLocal) * 2
						If rFormatCanonLocal >= FormatCanonLocalIznach And rFormatCanonLocal <= rFormatCanonLocal1 Then
							If rPaperWidthLocal >= PaperWidth And rPaperWidthLocal <= rPaperWidth Then
								If rPaperHeightLocal >= PaperHeight And rPaperHeightLocal <= rPaperHeight Then
									NewMediaName = PrinterVstroenPDF(j).MediaNames
									If rPaperWidthLocal = PaperWidth Then
										If rPaperHeightLocal = PaperHeight Then
											NewMediaName = PrinterVstroenPDF(j).MediaNames
											Exit For
										End If
									End If
									rPaperHeight = rPaperHeightLocal
									rPaperWidth = rPaperWidthLocal
									rFormatCanonLocal1 = rFormatCanonLocal
								End If
							End If
						End If
					Next
					Dim LOColError As String = ""
					' A printer absent from the first drawing's device list is replaced on the
					' copy by the PDF plotter and the nearest media, and the row's error column
					' gets the text of TXT_Izmenit.
					If PrinterConfigurations.Contains(PlotConfigurNameOK) = False Then
						If AppMarkaCAD = 2 Then
							PlotConfigurNameOK = "Встроенный PDF-принтер"
						Else
							PlotConfigurNameOK = "DWG To PDF.pc3"
						End If
						ThisDrawingPlot.ConfigName = PlotConfigurNameOK
						ThisDrawingPlot.CanonicalMediaName = NewMediaName
						LOColError = FormPropLayouts.TXT_Izmenit.Text
					End If
					Dim CanonicalMediaNames As Object() = ThisDrawingPlot.GetCanonicalMediaNames
					' A second fallback applies when the device no longer offers the current media
					' name. The result is the same as for a missing printer.
					If CanonicalMediaNames.Contains(ThisDrawingPlot.CanonicalMediaName) = False Then
						If AppMarkaCAD = 2 Then
							PlotConfigurNameOK = "Встроенный PDF-принтер"
						Else
							PlotConfigurNameOK = "DWG To PDF.pc3"
						End If
						ThisDrawingPlot.ConfigName = PlotConfigurNameOK
						ThisDrawingPlot.CanonicalMediaName = NewMediaName
						LOColError = FormPropLayouts.TXT_Izmenit.Text
					End If
					' Canonical-to-locale media names are read once per config name and kept in
					' PrinterCanonicalToLocale for every later row and call.
					If PrinterCanonicalToLocale.ContainsKey(PlotConfigurNameOK) = False Then
						ThisDrawingPlot.ConfigName = PlotConfigurNameOK
						Dim FormatCanon As Object() = ThisDrawingPlot.GetCanonicalMediaNames
						Dim FormatCanonLocalDict As New Dictionary(Of String, String)
						Dim FormatCanonLocalDict2 As New Dictionary(Of String, String)
						For j As Integer = 0 To FormatCanon.Length - 1
							Dim FormatCanonS As String = FormatCanon(j)
							Dim FormatLocalS As String = ThisDrawingPlot.GetLocaleMediaName(FormatCanonS)
							FormatCanonLocalDict.Add(FormatCanonS, FormatLocalS)
						Next
						PrinterCanonicalToLocale.Add(PlotConfigurNameOK, FormatCanonLocalDict)
					End If
					' counterGrid equals the index of the row just added, because it grows only
					' together with Rows.Add.
					Dim LOColPaperName As DataGridViewComboBoxCell = CType(FormPropLayouts.Tablica.Rows(counterGrid).Cells(LColPaperName), DataGridViewComboBoxCell)
					LOColPaperName.Items.Clear()
					For j = 0 To PrinterCanonicalToLocale.Item(PlotConfigurNameOK).Count - 1
						Dim FormatLocal As String = PrinterCanonicalToLocale.Item(PlotConfigurNameOK).Values.ElementAtOrDefault(j)
						LOColPaperName.Items.Add(FormatLocal)
					Next
					Dim LayOutPaperSize As String = ""
					Dim MediaNameCanon As String = ""
					MediaNameCanon = ThisDrawingPlot.CanonicalMediaName
					' An empty canonical name leaves the paper cell set to Nothing instead of a
					' locale name.
					If MediaNameCanon = "" Then
						LayOutPaperSize = Nothing
					Else
						LayOutPaperSize = ThisDrawingPlot.GetLocaleMediaName(MediaNameCanon)
					End If
					Dim LayOutPrintStil As String = ThisDrawingPlot.StyleSheet
					If LayOutPrintStil = "" Then LayOutPrintStil = "None"
					Dim xPaperWidth As Double
					Dim xPaperheight As Double
					PlotGetPaperSize(ThisDrawingPlot, xPaperWidth, xPaperheight)
					Dim PaperWidthNovoe As Double = Math.Round(xPaperWidth)
					Dim PaperHeightNovoe As Double = Math.Round(xPaperheight)
					' True when the paper is wider than high. Rotations 1 and 3 swap the reported
					' orientation, and 2 and 3 set Perevorot. For example, 297 by 210 with
					' rotation 1 gives "Portrait" with Perevorot False.
					Dim AlbumPortret As Boolean = IIf(xPaperWidth > xPaperheight, True, False)
					Dim PlotRotation As Integer = ThisDrawingPlot.PlotRotation
					Dim Orientation As String = "Album"
					Dim Perevorot As Boolean
					If AlbumPortret = True And (PlotRotation = 0 Or PlotRotation = 2) Then
						Orientation = "Album" : If PlotRotation = 2 Then Perevorot = True Else Perevorot = False
					ElseIf AlbumPortret = True And (PlotRotation = 1 Or PlotRotation = 3) Then
						Orientation = "Portrait" : If PlotRotation = 3 Then Perevorot = True Else Perevorot = False
					ElseIf AlbumPortret = False And (PlotRotation = 0 Or PlotRotation = 2) Then
						Orientation = "Portrait" : If PlotRotation = 2 Then Perevorot = True Else Perevorot = False
					ElseIf AlbumPortret = False And (PlotRotation = 1 Or PlotRotation = 3) Then
						Orientation = "Album" : If PlotRotation = 3 Then Perevorot = True Else Perevorot = False
					End If
					Dim LayOutPrintObl As String = ""
					' PlotType values 0 to 5 get a name. Any other value leaves the cell empty.
					Dim LayOutPrintOblL As Integer = ThisDrawingPlot.PlotType
					Select Case LayOutPrintOblL
						Case 0 : LayOutPrintObl = "Display"
						Case 1 : LayOutPrintObl = "Extents"
						Case 2 : LayOutPrintObl = "Limits"
						Case 3 : LayOutPrintObl = "View"
						Case 4 : LayOutPrintObl = "Window"
						Case 5 : LayOutPrintObl = "Layout"
					End Select
					Dim Centrirovat As Boolean = ThisDrawingPlot.CenterPlot
					' PaperUnits 0 shows as "inch"; every other value shows as "mm".
					Dim Edinica As String = IIf(ThisDrawingPlot.PaperUnits = 0, "inch", "mm")
					Dim smeshenie As Object = ThisDrawingPlot.PlotOrigin
					Dim SmeshenieX As Double = smeshenie(0)
					Dim SmeshenieY As Double = smeshenie(1)
					Dim UchetStilPrint As Boolean = ThisDrawingPlot.PlotWithPlotStyles
					Dim SumIzobrRastr As Boolean = ThisDrawingPlot.PlotHidden
					FormPropLayouts.Tablica.Item(LColCheck, counterGrid).Value = False
					FormPropLayouts.Tablica.Item(LColLayoutHWND, counterGrid).Value = ObjectHWNDLayoutCAD
					' LColLayoutOrder takes the running row count and LColDocNomer the document
					' counter. Both serve as the sort keys at the end.
					FormPropLayouts.Tablica.Item(LColLayoutOrder, counterGrid).Value = counterGrid
					FormPropLayouts.Tablica.Item(LColLayoutName, counterGrid).Value = Nameie
					FormPropLayouts.Tablica.Item(LColLayoutNewName, counterGrid).Value = Nameie
					FormPropLayouts.Tablica.Item(LColErrorPrinter, counterGrid).Value = LOColError
					FormPropLayouts.Tablica.Item(LColPrinterName, counterGrid).Value = PlotConfigurNameOK
					FormPropLayouts.Tablica.Item(LColPaperName, counterGrid).Value = LayOutPaperSize
					FormPropLayouts.Tablica.Item(LColPrintStil, counterGrid).Value = LayOutPrintStil
					FormPropLayouts.Tablica.Item(LColOblastPrint, counterGrid).Value = LayOutPrintObl
					FormPropLayouts.Tablica.Item(LColOrientation, counterGrid).Value = Orientation
					FormPropLayouts.Tablica.Item(LColPerevorot, counterGrid).Value = Perevorot
					FormPropLayouts.Tablica.Item(LColCentrovka, counterGrid).Value = Centrirovat
					FormPropLayouts.Tablica.Item(LColEdinica, counterGrid).Value = Edinica
					FormPropLayouts.Tablica.Item(LColSmechenieX, counterGrid).Value = CDec(SmeshenieX)
					FormPropLayouts.Tablica.Item(LColSmechenieY, counterGrid).Value = CDec(SmeshenieY)
					FormPropLayouts.Tablica.Item(LColUchetStilPrint, counterGrid).Value = UchetStilPrint
					FormPropLayouts.Tablica.Item(LColSkritObjList, counterGrid).Value = SumIzobrRastr
					FormPropLayouts.Tablica.Item(LColDocName, counterGrid).Value = DocumentName
					FormPropLayouts.Tablica.Item(LColDocFullPath, counterGrid).Value = DocumentFullPut
					FormPropLayouts.Tablica.Item(LColDocNomer, counterGrid).Value = counter
					FormPropLayouts.Tablica.Item(LColDocHWND, counterGrid).Value = DocumentHWND
					FormPropLayouts.Tablica.Item(LColWidth, counterGrid).Value = PaperWidthNovoe
					FormPropLayouts.Tablica.Item(LColHeight, counterGrid).Value = PaperHeightNovoe

					counterGrid += 1
				End If
			Next
			' Removes this document's temporary configuration before the next document is visited.
			ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()
		Next
		' Rows are ordered through GridRowComparer2AsDouble, given the document-number and
		' layout-order columns.
		FormPropLayouts.Tablica.Sort(New GridRowComparer2AsDouble(1, LColDocNomer, LColLayoutOrder))
		FormPropLayouts.Progress_Table.NewValue(0)
		' Deletes the temporary configuration from the last visited drawing. Any error here is
		' passed over by On Error Resume Next.
		ThisDrawing.PlotConfigurations.Item("TempPlotConfiguration").Delete()
		TopMostMessageBox.ShowOk(NamePrograma)
	End Sub

End Module
