' Builds and edits a grid of layout print settings from the open drawings and feeds the results
' back into the CAD documents. The LCol fields give every grid column a fixed index, and the two
' dictionaries cache, per printer, each paper's canonical-to-locale name and its width and height,
' so printers are only queried once. GetTableCAD chooses how the grid is filled. AddBumagaComboBox
' fills one row's paper list and picks the closest fitting paper through a temporary plot
' configuration. NewSortTabOrder renumbers layout tabs in grid row order.
Imports jalrorio.torvolio

Module FormTempPropLayoutsModul
    Public Structure FormatVstroenPDF
        Dim FormatDlina As Double
        Dim FormatVisota As Double
        Dim MediaNames As String
    End Structure
    Public PrinterVstroenPDF() As FormatVstroenPDF
    ''' <summary>
    ''' Column indices are chained, each one more than the one before, so they run from 0
    ''' (LColCheck) to 23 (LColHeight), with LColPaperName at 7 and LColDocHWND at 21; inserting a
    ''' field shifts every later column.
    ''' </summary>
    Public LColCheck As Integer = 0
    Public LColLayoutHWND As Integer = LColCheck + 1
    Public LColLayoutOrder As Integer = LColLayoutHWND + 1
    Public LColLayoutName As Integer = LColLayoutOrder + 1
    Public LColLayoutNewName As Integer = LColLayoutName + 1
    Public LColErrorPrinter As Integer = LColLayoutNewName + 1
    Public LColPrinterName As Integer = LColErrorPrinter + 1
    Public LColPaperName As Integer = LColPrinterName + 1
    Public LColPrintStil As Integer = LColPaperName + 1
    Public LColOblastPrint As Integer = LColPrintStil + 1
    Public LColOrientation As Integer = LColOblastPrint + 1
    Public LColPerevorot As Integer = LColOrientation + 1
    Public LColCentrovka As Integer = LColPerevorot + 1
    Public LColEdinica As Integer = LColCentrovka + 1
    Public LColSmechenieX As Integer = LColEdinica + 1
    Public LColSmechenieY As Integer = LColSmechenieX + 1
    Public LColUchetStilPrint As Integer = LColSmechenieY + 1
    Public LColSkritObjList As Integer = LColUchetStilPrint + 1
    Public LColDocName As Integer = LColSkritObjList + 1
    Public LColDocFullPath As Integer = LColDocName + 1
    Public LColDocNomer As Integer = LColDocFullPath + 1
    Public LColDocHWND As Integer = LColDocNomer + 1
    Public LColWidth As Integer = LColDocHWND + 1
    Public LColHeight As Integer = LColWidth + 1
    ''' <summary>
    ''' Keyed by printer name, then by canonical media name, giving the locale (display) media name;
    ''' filled once per printer by AddBumagaComboBox.
    ''' </summary>
    Public PrinterCanonicalToLocale As New Dictionary(Of String, Dictionary(Of String, String))
    ''' <summary>
    ''' Keyed by printer name, then by canonical media name, giving a two-item list of width and
    ''' height stored as strings.
    ''' </summary>
    Public PrinterCanonicalWidthHeight As New Dictionary(Of String, Dictionary(Of String, List(Of String)))
    ''' <summary>
    ''' Fills the grid using whichever source radio button is checked: layouts or plot
    ''' configurations.
    ''' </summary>
    Sub GetTableCAD(ByRef FormPropLayouts As FormTempPropLayouts, AllDoc As Boolean)
        On Error Resume Next
        If FormPropLayouts.Radio_GetIzLayouts.Checked = True Then
            GetIzLayouts(FormPropLayouts, AllDoc)
        End If
        If FormPropLayouts.Radio_GetIzPlotConfigurations.Checked = True Then
            GetIzPlotConfigurations(FormPropLayouts, AllDoc)
        End If
    End Sub
    ''' <summary>
    ''' Fills the paper combo cell of one grid row with the printer's locale paper names, then
    ''' selects the smallest paper that still holds the row's width and height.
    ''' </summary>
    Sub AddBumagaComboBox(ByRef FormPropLayouts As FormTempPropLayouts, ActivRow As Integer, PrinterName As String)
        On Error Resume Next
        Dim AktivPaperName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica(LColPaperName, ActivRow).Value)
        ' A scratch plot configuration is used to query the printer and is deleted by name at the
        ' end of the method.
        Dim PlotConfiguration As Object = ThisDrawing.PlotConfigurations.Add("TempComboBoxPlotConfiguration")
        ' Printer queries run only on the first call for a printer; later calls reuse the cached
        ' name map.
        If Not PrinterCanonicalToLocale.ContainsKey(PrinterName) Then
            PlotConfiguration.ConfigName = PrinterName
            Dim PaperNamesPrinter() As Object = PlotConfiguration.GetCanonicalMediaNames()
            Dim CanonicalToLocale As New Dictionary(Of String, String)
            Dim CanonicalToSize As New Dictionary(Of String, String)
            For i = 0 To PaperNamesPrinter.Length - 1
                Dim Papername As String = PaperNamesPrinter(i)
                Dim PapernameLocale As String = PlotConfiguration.GetLocaleMediaName(Papername)
                CanonicalToLocale.Add(Papername, PapernameLocale)
            Next
            PrinterCanonicalToLocale.Add(PrinterName, CanonicalToLocale)
        End If
        ' Assigned again because the cached path skips the assignment above; CanonicalMediaName
        ' read below then holds this printer's current paper, which is kept if nothing fits.
        PlotConfiguration.ConfigName = PrinterName
        Dim comboBoxCellADKontur As DataGridViewComboBoxCell = FormPropLayouts.Tablica.Rows(ActivRow).Cells(LColPaperName)
        comboBoxCellADKontur.Items.Clear()

        For a1 = 0 To PrinterCanonicalToLocale.Item(PrinterName).Count - 1
            Dim PapernameLocale As String = PrinterCanonicalToLocale.Item(PrinterName).Values(a1)
            comboBoxCellADKontur.Items.Add(PapernameLocale)
        Next
        Dim FormatDlina As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica(LColWidth, ActivRow).Value)
        Dim FormatVisota As Double = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica(LColHeight, ActivRow).Value)

        ' Math.Round uses round-half-to-even, so 420.5 becomes 420 and 297.5 becomes 298.
        Dim FormatDlinaNeKryglo As Double = Math.Round(FormatDlina)
        Dim FormatVisotaNeKryglo As Double = Math.Round(FormatVisota)
        ' Perimeter of the requested sheet; for 420 by 297 this is (420 + 297) * 2 = 1434.
        Dim FormatSumma As Double = (FormatDlinaNeKryglo + FormatVisotaNeKryglo) * 2
        Dim CanonicalName As String = PlotConfiguration.CanonicalMediaName
        ' Large starting limits so the first paper that fits always qualifies.
        Dim MinRazmer As Double = 1000000
        Dim MinRazmerDlina As Double = 1000000
        Dim MinRazmerVisota As Double = 1000000
        Dim PaperNames() As Object = PlotConfiguration.GetCanonicalMediaNames()
        FormPropLayouts.Progress_Table.Maximum = PaperNames.Length
        FormPropLayouts.Progress_Table.NewValue(0)

        ' When the printer is new, this dictionary is the same object stored in the cache, so
        ' sizes added below are cached for later calls.
        Dim CanonicalToWidthHeight As New Dictionary(Of String, List(Of String))
        If PrinterCanonicalWidthHeight.ContainsKey(PrinterName) Then
            CanonicalToWidthHeight = PrinterCanonicalWidthHeight.Item(PrinterName)
        Else
            PrinterCanonicalWidthHeight.Add(PrinterName, CanonicalToWidthHeight)
        End If
        For i = 0 To PaperNames.Length - 1
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            FormPropLayouts.Progress_Table.NewText(Lang_PoiskBlizkoSizeFormat)

            Dim Papername As String = PaperNames(i)
            Dim DlinaCanon As Integer
            Dim VisotaCanon As Integer
            ' An uncached paper is measured by making it current on the scratch configuration; its
            ' width and height are converted to Integer before they are stored as strings.
            If Not PrinterCanonicalWidthHeight.Item(PrinterName).ContainsKey(Papername) Then
                PlotConfiguration.CanonicalMediaName = Papername
                Dim PaperWidth As Double
                Dim PaperHeight As Double
                PlotGetPaperSize(PlotConfiguration, PaperWidth, PaperHeight)
                DlinaCanon = PaperWidth
                VisotaCanon = PaperHeight
                Dim List As New List(Of String) From {DlinaCanon, VisotaCanon}
                CanonicalToWidthHeight.Add(Papername, List)
            Else
                DlinaCanon = PrinterCanonicalWidthHeight.Item(PrinterName).Item(Papername).Item(0)
                VisotaCanon = PrinterCanonicalWidthHeight.Item(PrinterName).Item(Papername).Item(1)
            End If

            Dim TekSumma As Double = (DlinaCanon + VisotaCanon) * 2
            ' A paper qualifies only if its perimeter, width and height are each at least the
            ' request and no larger than the best so far. Width is compared with width only, so a
            ' 297 by 420 paper does not fit a 420 by 297 row.
            If TekSumma >= FormatSumma And TekSumma <= MinRazmer Then
                If DlinaCanon >= FormatDlinaNeKryglo And DlinaCanon <= MinRazmerDlina Then
                    If VisotaCanon >= FormatVisotaNeKryglo And VisotaCanon <= MinRazmerVisota Then
                        CanonicalName = Papername
                        ' An exact match on both sides stops the search at once.
                        If DlinaCanon = FormatDlinaNeKryglo Then
                            If VisotaCanon = FormatVisotaNeKryglo Then
                                CanonicalName = Papername
                                Exit For
                            End If
                        End If
                        ' Tightening all three limits means a later paper with a smaller perimeter
                        ' but a larger side is rejected.
                        MinRazmerVisota = VisotaCanon
                        MinRazmerDlina = DlinaCanon
                        MinRazmer = TekSumma
                    End If
                End If
            End If
        Next
        ' The chosen canonical name is converted back to its locale name, because the combo items
        ' hold locale names.
        PlotConfiguration.CanonicalMediaName = CanonicalName
        Dim PapernameLocale1 As String = PlotConfiguration.GetLocaleMediaName(CanonicalName)
        FormPropLayouts.Tablica(LColPaperName, ActivRow).Value = PapernameLocale1
        FormPropLayouts.Progress_Table.NewValue(0)

        PlotConfigurationsDeleteByName("TempComboBoxPlotConfiguration")
    End Sub

    ''' <summary>
    ''' Assigns tab orders 1, 2, 3 and so on to the paper layouts of each document, following grid
    ''' row order, and writes the new numbers back into the order column.
    ''' </summary>
    Sub NewSortTabOrder(ByRef FormPropLayouts As FormTempPropLayouts)
        On Error Resume Next
        Dim DocPapkaName1 As String = ""
        FormPropLayouts.Progress_Table.Maximum = ThisDrawing.Layouts.Count
        FormPropLayouts.Progress_Table.NewValue(0)
        FormPropLayouts.Tablica.Enabled = False
        FormPropLayouts.Tablica.SuspendLayout()
        Dim TabOrder As Integer = 1
        For a = 0 To FormPropLayouts.Tablica.Rows.Count - 1
            Dim DocPapkaName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica(LColDocHWND, a).Value)
            If DocPapkaName = "" Then Continue For
            ' The active drawing changes only when the document handle differs from the previous
            ' row's. The numbering restarts at 1 there, so a document's rows must be contiguous or
            ' its tabs are numbered twice from 1.
            If DocPapkaName1 <> DocPapkaName Then
                ThisDrawing = DocGetDocumentByHWND(DocPapkaName)
                TabOrder = 1
                FormPropLayouts.Progress_Table.Maximum = ThisDrawing.Layouts.Count
                FormPropLayouts.Progress_Table.NewValue(0)
            End If
            DocPapkaName1 = DocPapkaName
            FormPropLayouts.Progress_Table.NewValuePlusOdin()
            Dim LayoutName As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica(LColLayoutName, a).Value)
            Dim LayoutOrder As Integer = CStr_IsNothingNullEmptyTo0(FormPropLayouts.Tablica(LColLayoutOrder, a).Value)
            Dim LayoutsHWND As String = CStr_IsNothingNullEmptyToStr(FormPropLayouts.Tablica(LColLayoutHWND, a).Value)
            ' Model rows are skipped after the document check has run, so they take no number and
            ' the first paper layout still gets 1.
            If LayoutName = "Model" Then Continue For
            Dim Layout As Object = LayoutGetByObjectHWND(LayoutsHWND)
            ' The order is set through the layout name in the active drawing and again through the
            ' layout found by its handle.
            ThisDrawing.Layouts(LayoutName).TabOrder = TabOrder
            Layout.TabOrder = TabOrder
            FormPropLayouts.Tablica(LColLayoutOrder, a).Value = TabOrder
            TabOrder = TabOrder + 1
        Next
        FormPropLayouts.Tablica.ResumeLayout()
        FormPropLayouts.Tablica.Enabled = True
        FormPropLayouts.Progress_Table.NewValue(0)
        ' Signals completion with a topmost message box showing the program name.
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
End Module
