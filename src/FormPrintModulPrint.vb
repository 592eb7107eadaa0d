Option Compare Text

Imports jalrorio.torvolio

Module FormPrintModulPrint

    '***************************************Код для печати всех листов***************************************
    Private NomerPoPoradku As Integer

    ''' <summary>
    ''' Numerator and denominator of the custom plot scale: for "1:100" they hold 1 and 100. The
    ''' single-sheet path sets them from the row's scale text before SetCustomScale, and both
    ''' sheet-parameter routines later overwrite them with 1 and a value derived from the frame
    ''' size.
    ''' </summary>
    Dim ChisloMasshabCherteja As Double, ChisloMasshabLista As Double
    ''' <summary>
    ''' Ratio ChisloMasshabCherteja / ChisloMasshabLista, that is, paper units per drawing unit.
    ''' RaschitatRazmeriListov divides the printable area by it to get each tile's size in drawing
    ''' units.
    ''' </summary>
    Dim MasshabLista As Double
    ''' <summary>
    ''' Printable area of one sheet in paper units after margins, oriented so that Dlina runs along
    ''' the drawing's X axis: it holds width then height for Portrait, and height then width for
    ''' Album.
    ''' </summary>
    Dim OblastPechatiVisota As Double, OblastPechatiDlina As Double
    ''' <summary>
    ''' Created on first use in SubStartPrint and kept for later runs; PrintStringFormat asks it for
    ''' each PDF file name.
    ''' </summary>
    Private FormNastrPrintPDFControl_NomerName As ZNomerName
    ''' <summary>
    ''' Lower-left corner of the print frame (index 0 = X, 1 = Y) after VibratRamkoi has sorted the
    ''' two picked points and applied any margin.
    ''' </summary>
    Dim PrintUgolRamkiPervii(1) As Double
    ''' <summary>
    ''' Upper-right corner paired with PrintUgolRamkiPervii. Right after sorting, each coordinate
    ''' here is at least the matching one there.
    ''' </summary>
    Dim PrintUgolRamkiVtoroi(1) As Double
    ''' <summary>
    ''' Together with the four fields below, remembers the folder, document, tab, printer and media
    ''' of the last plot call. The setup steps compare against them and skip reassigning the plot
    ''' configuration, device and media when nothing has changed.
    ''' </summary>
    Dim PrintOldDrawingFolder As String = ""
    Dim PrintOldNameDukument As String = ""
    Dim PrintOldNameVkladka As String = ""
    Dim PrintOldNamePrinter As String = ""
    Dim PrintOldNameFormatVivoda As String = ""
    ''' <summary>
    ''' True while TempProzrachnost already holds the value saved before the plot configuration
    ''' step switched transparency on, so PrintStringFormat keeps it instead of reading it again.
    ''' </summary>
    Private ProzrachnostSohranena As Boolean = False
    ''' <summary>
    ''' Процедура Начало печати
    ''' </summary>
    Sub SubStartPrint()

        ' Entry point for a print run. It runs the optional before-print action, loads the PDF
        ' naming settings, calls SubPrintTablica once per requested pass, and then runs the
        ' optional after-print action. An error in any statement is skipped and the next statement
        ' runs.
        On Error Resume Next

        ' Cleared here so that a stop requested during an earlier run does not cancel this one;
        ' the loops below and in SubPrintTablica check it between rows.
        Prervat = False

        If Not GetGalochkaPrint() Then Return      '1 - все включены для печати не было отображается 0 - Хоть один включен для печати показывается 1

        If FormPrint.Check_DeystvieStart.Checked = True Then
            'выполнить процедуру "перед началом печати"-----
            SubStartDeystviePeredPrint()
        End If

        ' Created lazily and reused across runs; SetParamNastrToFormControls then receives it
        ' together with the PDF settings once per run, before any file name is requested.
        If FormNastrPrintPDFControl_NomerName Is Nothing Then FormNastrPrintPDFControl_NomerName = New ZNomerName

        Call SetParamNastrToFormControls(ParamFormNastrPrintPDF, FormNastrPrintPDFControl_NomerName)

        ' Primes the cache with "0" so that the first row's document name does not match.
        ' SubNaitiDokumentPrint and the setup routines then configure the layout and printer in
        ' full, unless a document is actually named "0".
        PrintOldNameDukument = "0"

        ' Number of full table passes. A value of 0 ends the run here: the before-print action has
        ' already run, and the after-print action does not run.
        Dim NomerPechatPar As Integer = API.CDbl_Text(FormPrint.Text_PrintCopy.Text)
        If NomerPechatPar = 0 Then Exit Sub
        ' Each pass prints every eligible row again. The pass number lets SubPrintTablica show the
        ' completion dialog and the close prompt only on pass 1.
        For s As Integer = 1 To NomerPechatPar
            If Prervat = True Then
                ' On a stop request the progress window is hidden and the run ends without the
                ' after-print action.
                ZagruzkaFormShow = False
                Exit Sub
            End If

            Call SubPrintTablica(s)
        Next

        If FormPrint.Check_DeystvieStart.Checked = True Then
            'выполнить процедуру "после печати"-----
            Call SubStartDeystviePoslePrint()
        End If

    End Sub

    ''' <summary>
    ''' Performs one pass over the grid. It checks the CAD connection and sets up the progress
    ''' display. For every row that has a tab name, is ticked for printing, and has an output
    ''' format, printer and plot style other than "None", it reads all the cells and hands them to
    ''' SubNaitiDokumentPrint. After the pass it reports the count, may offer to close the printed
    ''' documents, and writes the log.
    ''' </summary>
    Private Sub SubPrintTablica(ByVal PrintTablicaKolvoKopii As Integer)
        On Error Resume Next

        ' Counts rows handed to SubNaitiDokumentPrint, not confirmed plots. That call can return
        ' early when the document or tab cannot be activated, and errors inside it are swallowed.
        Dim KolPechatUsp As Integer = 0
        Dim PechTabl As DataGridView = FormPrint.Print1Tablica

        ' Without a connected CAD instance this pass prints nothing and produces no message or log
        ' entry.
        If GetCADPodklusen(True) = False Then Exit Sub
        ' The SHX setting is applied once per pass, before any document is activated.
        SetVariableAddSHX(ParamFormNastrPrintPUBLISH.Settings.Check_AddSHX.Value)


        ' Holds the number of rows, used as the progress maximum. Only rows that pass the filter
        ' advance the bar, so it may stop short of the end.
        Dim MaxStolbec As Integer = PechTabl.Rows.Count
        Dim UchetAutopovorot As Boolean = False
        ' Becomes DobavitSHriftAvtopovorot further down. When it is true,
        ' PodgotovkaPechatiOdinList calls TextAdd near the frame's upper-right corner before
        ' plotting.
        If ParamFormNastrPrintPDF.Settings.Check_UchetAutopovorot.Value Then UchetAutopovorot = True


        ' These Zagruzka* globals feed the progress display; setting ZagruzkaFormShow to True
        ' shows it for this pass.
        ZagruzkaNameProcess = LangAllModul.Lang_PrintSelectFormatov
        ZagruzkaItemProgressBar = 0 'обнуление
        ZagruzkaDocName = ""
        ZagruzkaMaximum = MaxStolbec       'Максимум для бегунка
        ZagruzkaFormShow = True

        ' Numbering restarts on each pass, so a repeated pass can produce the same file names
        ' again. PrintStringFormat's existing-file check then keeps those names or appends "(n)",
        ' depending on Check_ZamenaFailov.
        NomerPoPoradku = API.CDbl_Text(ParamFormNastrPrintPDF.Settings.Text_StartNomer.Value)


        For s As Integer = 0 To PechTabl.Rows.Count - 1 'в столбике Variabl все строки


            'проерка клавишь
            If Prervat = True Then
                ' The stop request is checked before each row. The pass ends at once and skips the
                ' completion message, the close prompt and the log.
                ZagruzkaFormShow = False
                Exit Sub
            End If



            ' Row filter: a blank tab name skips the row, then the print tick, then the literal
            ' "None" in output format, printer and plot style. With Option Compare Text, "none"
            ' written in any case also excludes a row.
            If PechTabl.Item(StolbecNameVkladka, s).Value <> "" Then
                If PechTabl.Item(StolbecPechatIliNet, s).Value = True Then
                    If PechTabl.Item(StolbecPechatNaListe, s).Value <> "None" Then
                        If PechTabl.Item(StolbecPrinter, s).Value <> "None" Then
                            If PechTabl.Item(StolbecStilPechati, s).Value <> "None" Then

                                ' Cell values are copied into plain strings and numbers, so the
                                ' routines further down never touch the grid for this row.
                                Dim NameDukument As String = PechTabl.Item(StolbecNameDoc, s).Value
                                Dim NameVkladka As String = PechTabl.Item(StolbecNameVkladka, s).Value
                                Dim FormatLista As String = PechTabl.Item(StolbecFormatLista, s).Value
                                Dim KolicestvoKopii As String = PechTabl.Item(StolbecKolichestvo, s).Value
                                Dim NamePrinter As String = PechTabl.Item(StolbecPrinter, s).Value
                                Dim FormatVivoda As String = PechTabl.Item(StolbecPechatNaListe, s).Value
                                Dim PrintStil As String = PechTabl.Item(StolbecStilPechati, s).Value
                                Dim PrintMashtab As String = PechTabl.Item(StolbecMashtabPechati, s).Value
                                Dim PrintMashtabSPDS As String = PechTabl.Item(StolbecMashtabSPDSCSOFT, s).Value
                                Dim RamkaObject As String = PechTabl.Item(StolbecRamkaObject, s).Value
                                Dim SmechenieCentrirovania As String = PechTabl.Item(StolbecSmecheniePechati, s).Value
                                Dim OrientaciaLista As String = PechTabl.Item(StolbecOrientaciaLista, s).Value
                                Dim PerevorotLista As String = PechTabl.Item(StolbecPerevorotLista, s).Value
                                Dim PrirostLista As String = PechTabl.Item(StolbecPrirostLista, s).Value
                                Dim DrawingFolder As String = PechTabl.Item(StolbecDrawingFolder, s).Value
                                Dim DrawingFullPut As String = PechTabl.Item(StolbecDrawingFullPut, s).Value
                                ' Frame points picked for this row, converted by API.CDbl_Text.
                                ' They may come in any corner order because VibratRamkoi sorts
                                ' them.
                                Dim PointX1 As Double = API.CDbl_Text(PechTabl.Item(StolbecPrintPointX1, s).Value)
                                Dim PointY1 As Double = API.CDbl_Text(PechTabl.Item(StolbecPrintPointY1, s).Value)
                                Dim PointX3 As Double = API.CDbl_Text(PechTabl.Item(StolbecPrintPointX2, s).Value)
                                Dim PointY3 As Double = API.CDbl_Text(PechTabl.Item(StolbecPrintPointY2, s).Value)
                                ' Read without API.CDbl_Text, so this value relies on VB's
                                ' implicit conversion of the cell value to Double.
                                Dim MashtabRamki As Double = PechTabl.Item(StolbecMashtabRamki, s).Value
                                ' With AppMarkaCAD 2 and the transparency option ticked, the CAD
                                ' window is not activated here. In every other case it is brought
                                ' forward and the message queue is pumped twice before the row is
                                ' processed.
                                If AppMarkaCAD = 2 And FormPrint.Check_UshotProzrachnost.Checked = True Then
                                    '  BAZcad                  галочка прозрачность  
                                Else
                                    SubActivateCAD()
                                    System.Windows.Forms.Application.DoEvents()
                                    System.Windows.Forms.Application.DoEvents()

                                End If

                                ' Progress advances only for rows that pass the filter, and the
                                ' label shows the current document name.
                                ZagruzkaItemProgressBar += 1 'увеличение
                                ZagruzkaDocName = NameDukument

                                'поиск документа которого нужно напечатать
                                SubNaitiDokumentPrint(s,
                                                 NameDukument,
                                                 NameVkladka,
                                                 FormatLista,
                                                 KolicestvoKopii,
                                                 NamePrinter,
                                                 FormatVivoda,
                                                 PrintStil,
                                                 PrintMashtab,
                                                 PrintMashtabSPDS,
                                                 RamkaObject,
                                                 SmechenieCentrirovania,
                                                 OrientaciaLista,
                                                 PerevorotLista,
                                                 PrirostLista,
                                                 DrawingFolder,
                                                 DrawingFullPut,
                                                 UchetAutopovorot,
                                                 PointX1,
                                                 PointY1,
                                                 PointX3,
                                                 PointY3,
                                                 MashtabRamki)

                                KolPechatUsp += 1
                            End If
                        End If
                    End If
                End If


            End If

        Next

        ZagruzkaFormShow = False

        ' With the close-after-print option on, only the first pass of an interactive run
        ' (StartAutoPrint False) asks Yes/No and shows the plotted count; Yes closes every open
        ' document that has a printable row. With the option off, the same first-pass interactive
        ' case shows an OK notice only when Check_UvedomleniePrintEnd is set. Later passes and
        ' automatic runs show nothing.
        If ParamFormNastrProgramm.Settings.Check_ZakritFailPoslePechati.Value Then
            'закрыть файл После Печати
            If PrintTablicaKolvoKopii = 1 Then
                If StartAutoPrint = False Then
                    Dim rez As DialogResult
                    ' The count in the message is KolPechatUsp, which includes rows whose plot may
                    ' have failed silently.
                    rez = TopMostMessageBox.Show(LangAllModul.Lang_PrintComplete & " " _
                                & LangAllModul.Lang_PrintOtpravleno & " " & KolPechatUsp & " " _
                                     & LangAllModul.Lang_FormataOv &
                    Environment.NewLine & Environment.NewLine & MSGClosePrintDoc, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    If rez = DialogResult.Yes Then
                        SubZakritDocPoslePechati()
                    End If
                End If
            End If
        Else
            If PrintTablicaKolvoKopii = 1 Then
                If StartAutoPrint = False Then
                    If ParamFormNastrUvedomlenie.Settings.Check_UvedomleniePrintEnd.Value = True Then
                        TopMostMessageBox.Show(LangAllModul.Lang_PrintComplete & " " _
                   & LangAllModul.Lang_PrintOtpravleno & " " & KolPechatUsp & " " _
                        & LangAllModul.Lang_FormataOv, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If
        End If

        '****************Log*************************************
        Call SubSohranitLogPrint(KolPechatUsp)

        ' Only clears the local reference; the grid itself stays on the form.
        PechTabl = Nothing

    End Sub

    ''' <summary>
    ''' Prepares and prints one grid row. It activates the drawing by full path and the tab by name.
    ''' On a cache miss it sets up a plot configuration (AppMarkaCAD 2) and resets the model-space
    ''' target. It then normalises the frame through VibratRamkoi, may zoom to it, and uses markers
    ''' in FormatVivoda to choose between single-sheet printing and tiling. For tiling it derives
    ''' the sheet grid, orientation and scale basis from the format text and reduces the format to
    ''' "A4" or "A3".
    ''' </summary>
    Private Sub SubNaitiDokumentPrint(
                                 ByVal ActivStroka As Integer,
                                 ByVal NameDukument As String,
                                 ByVal NameVkladka As String,
                                 ByVal FormatLista As String,
                                 ByVal KolicestvoKopii As String,
                                 ByVal NamePrinter As String,
                                 ByVal FormatVivoda As String,
                                 ByVal PrintStil As String,
                                 ByVal PrintMashtab As String,
                                 ByVal PrintMashtabSPDS As String,
                                 ByVal RamkaObject As String,
                                 ByVal SmechenieCentrirovania As String,
                                 ByVal OrientaciaLista As String,
                                 ByVal PerevorotLista As String,
                                 ByVal PrirostLista As String,
                                 ByVal DrawingFolder As String,
                                 ByVal DrawingFullPut As String,
                                 ByVal DobavitSHriftAvtopovorot As Boolean,
                                 ByVal PointX1 As Double,
                                 ByVal PointY1 As Double,
                                 ByVal PointX3 As Double,
                                 ByVal PointY3 As Double,
                                 ByVal MashtabRamki As Double)
        On Error Resume Next
        ' 0-or-1 flag passed on as MasshtabOtListov. A value of 1 makes the scale follow the frame
        ' width spread over the sheets across; any other value makes it follow the frame height
        ' spread over the sheets up.
        Dim PrintPortret_0_Albom_1 As Integer
        ' Sheets across and up. They stay 1 for single-sheet rows and for tiling formats not
        ' listed below.
        Dim KolvoPotrebnihListovDlina As Integer = 1
        Dim KolvoPotrebnihListovVisota As Integer = 1

        ' Passed ByVal, so the centring decision made in the single-sheet setup does not come back
        ' here; the multi-sheet path keeps False.
        Dim CentrirovatOblast As Boolean = False

        ' Rows whose drawing or tab cannot be activated are skipped silently, although the caller
        ' still counts them.
        If Not (DocActivate(DrawingFullPut)) Then Exit Sub

        If Not (LayoutActivateByName(NameVkladka)) Then Exit Sub
        Dim ThisDrawingActiveLayout As Object
        ' Captured once and used for every layout setting and plot of this row; both the tiling
        ' and the single-sheet routines receive this object.
        ThisDrawingActiveLayout = LayoutGetActiveObject()

        ' When the document, folder and tab match the last plot, the plot-configuration step and
        ' the target reset are skipped. The printer is not part of this test.
        If PrintOldNameDukument = NameDukument And PrintOldDrawingFolder = DrawingFolder And PrintOldNameVkladka = NameVkladka Then

        Else
            ' Only AppMarkaCAD 2 gets a plot configuration copied into the active layout. Model
            ' and paper-space tabs use differently named configurations, with the second Add
            ' argument True and False respectively.
            If AppMarkaCAD = 2 Then
                ' Case-insensitive because of Option Compare Text, so "model" also matches.
                If ThisDrawingActiveLayout.Name = ("Model") Then  'ActiveSpace  пространство листа 
                    Dim pcfgok As Boolean
                    pcfgok = True
                    ' The model-space configuration is bound to the row's printer before it is
                    ' copied onto the active layout.
                    Dim plyaoutmake = ThisDrawing.PlotConfigurations.add("ReversNano", pcfgok)
                    plyaoutmake.ConfigName = NamePrinter
                    ThisDrawing.ActiveLayout.CopyFrom(plyaoutmake)
                    ThisDrawing.ActiveLayout.CopyFrom(ThisDrawing.ActiveLayout)
                    '-----------Прозрачность-----------------------------

                    If FormPrint.Check_UshotProzrachnost.Checked = True Then
                        ' Saves the current transparency setting before switching it on and sets
                        ' ProzrachnostSohranena. PrintStringFormat then restores this original
                        ' value afterwards instead of reading the value that is already switched
                        ' on.
                        TempProzrachnost = GetVariableProzrachnost()
                        ProzrachnostSohranena = True
                        SetVariableVklusitProzrachnost()
                        '--пространство модели
                        PostCommand("PLOT")
                        '-----------------------------------------------
                    End If


                Else
                    ' Paper-space tabs get a configuration named "ReversNanoLayout" without a
                    ' printer assignment here; the printer is set later through ConfigName in the
                    ' setup routines.
                    Dim layOPlot = ThisDrawing.PlotConfigurations
                    layOPlot.Add("ReversNanoLayout", False)
                    Dim lthistab = layOPlot.Item("ReversNanoLayout")
                    ThisDrawing.ActiveLayout.CopyFrom(lthistab)
                    ThisDrawing.ActiveLayout.CopyFrom(ThisDrawing.ActiveLayout)
                    '-----------Прозрачность-----------------------------

                    If FormPrint.Check_UshotProzrachnost.Checked = True Then
                        ' Same save-and-flag sequence as in the model-space branch, so the later
                        ' restore uses the value from before the switch.
                        TempProzrachnost = GetVariableProzrachnost()
                        ProzrachnostSohranena = True
                        SetVariableVklusitProzrachnost()
                        '--листы
                        PostCommand("PLOT")
                        '-----------------------------------------------
                    End If

                End If
            End If

            ' Applies to every CAD type, but only on a cache miss, so consecutive rows from the
            ' same model tab reset the target once.
            If ThisDrawingActiveLayout.Name = ("Model") Then
                TARGETSetNul() 'чтоб исправить отклонение
            End If
        End If

        ' Lets pending window messages run after activation and before the layout is changed.
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()


        ' "-->--" marks a single row of tiles and "-->>--" a grid. Any other format text,
        ' including plain media names, prints the frame on one sheet. These Contains tests are
        ' case-sensitive, unlike the = tests further down.
        If FormatVivoda.Contains("-->--") = False And FormatVivoda.Contains("-->>--") = False Then

            ' Must come before the zoom and the setup calls, which read the normalised corners
            ' from PrintUgolRamkiPervii and PrintUgolRamkiVtoroi.
            Call VibratRamkoi(
                              PrintMashtabSPDS,
                              RamkaObject,
                              PrirostLista,
                              PointX1,
                              PointY1,
                              PointX3,
                              PointY3,
                              MashtabRamki)

            If ParamFormNastrObshii.Settings.Check_ZoomPrint.Value Then
                ' The zoom uses the raw picked points, not the margin-adjusted corners.
                ZoomWindow(New Double() {PointX1, PointY1, 0}, New Double() {PointX3, PointY3, 0})
            End If


            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()
            KolvoPotrebnihListovDlina = 1
            KolvoPotrebnihListovVisota = 1
            ' Portrait gives 0 (scale from height) and anything else gives 1 (scale from width).
            ' In this single-sheet branch the flag only feeds PoluchitParametriOdnogoLista's
            ' calculation; the plot window is the frame itself.
            If OrientaciaLista = "Portrait" Then
                PrintPortret_0_Albom_1 = 0
            Else
                PrintPortret_0_Albom_1 = 1
            End If

            Call PodgotovkaPechatiOdinList(ThisDrawingActiveLayout,
                                           ActivStroka,
                                           NameDukument,
                                           NameVkladka,
                                           FormatLista,
                                           KolicestvoKopii,
                                           NamePrinter,
                                           FormatVivoda,
                                           PrintStil,
                                           PrintMashtab,
                                           PrintMashtabSPDS,
                                           RamkaObject,
                                           SmechenieCentrirovania,
                                           OrientaciaLista,
                                           PerevorotLista,
                                           DrawingFolder,
                                           CentrirovatOblast,
                                           DobavitSHriftAvtopovorot,
                                           PrintPortret_0_Albom_1,
                                           KolvoPotrebnihListovDlina,
                                           KolvoPotrebnihListovVisota,
                                           MashtabRamki)
        Else
            ' Same preparation as the single-sheet branch: corners first, then the optional zoom
            ' to the raw points.
            Call VibratRamkoi(
                    PrintMashtabSPDS,
                    RamkaObject,
                              PrirostLista,
                              PointX1,
                              PointY1,
                              PointX3,
                              PointY3,
                              MashtabRamki)

            If ParamFormNastrObshii.Settings.Check_ZoomPrint.Value Then
                ZoomWindow(New Double() {PointX1, PointY1, 0}, New Double() {PointX3, PointY3, 0})
            End If

            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()

            ' Row tiling swaps the orientation. A Portrait row is printed as Album with its N
            ' sheets stacked upward; any other row is printed as Portrait with the N sheets side
            ' by side. Example: "-->--A4-3x1" on a Portrait row gives 1 across, 3 up, orientation
            ' Album, and a scale taken from the frame height.
            If FormatVivoda.Contains("-->--") Then
                If OrientaciaLista = "Portrait" Then
                    ' The rewritten orientation reaches PodgotovkaPechatiMnogoListov, where it
                    ' decides PlotRotation and how the printable area is laid over X and Y.
                    OrientaciaLista = "Album"

                    If FormatVivoda = "-->--A4-2x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 2
                    If FormatVivoda = "-->--A4-3x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 3
                    If FormatVivoda = "-->--A4-4x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 4
                    If FormatVivoda = "-->--A4-5x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 5
                    If FormatVivoda = "-->--A4-6x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 6
                    If FormatVivoda = "-->--A4-7x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 7
                    If FormatVivoda = "-->--A4-8x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 8
                    If FormatVivoda = "-->--A4-9x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 9

                    If FormatVivoda = "-->--A3-2x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 2
                    If FormatVivoda = "-->--A3-3x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 3
                    If FormatVivoda = "-->--A3-4x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 4
                    If FormatVivoda = "-->--A3-5x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 5
                    If FormatVivoda = "-->--A3-6x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 6
                    If FormatVivoda = "-->--A3-7x1" Then KolvoPotrebnihListovDlina = 1 : KolvoPotrebnihListovVisota = 7

                    ' The scale follows the frame height divided over the stacked sheets.
                    PrintPortret_0_Albom_1 = 0
                Else
                    ' A4 rows accept 2 to 9 sheets and A3 rows 2 to 7. Any other suffix leaves 1
                    ' by 1 while the orientation is still swapped.
                    OrientaciaLista = "Portrait"

                    If FormatVivoda = "-->--A4-2x1" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-3x1" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-4x1" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-5x1" Then KolvoPotrebnihListovDlina = 5 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-6x1" Then KolvoPotrebnihListovDlina = 6 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-7x1" Then KolvoPotrebnihListovDlina = 7 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-8x1" Then KolvoPotrebnihListovDlina = 8 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A4-9x1" Then KolvoPotrebnihListovDlina = 9 : KolvoPotrebnihListovVisota = 1

                    If FormatVivoda = "-->--A3-2x1" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A3-3x1" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A3-4x1" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A3-5x1" Then KolvoPotrebnihListovDlina = 5 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A3-6x1" Then KolvoPotrebnihListovDlina = 6 : KolvoPotrebnihListovVisota = 1
                    If FormatVivoda = "-->--A3-7x1" Then KolvoPotrebnihListovDlina = 7 : KolvoPotrebnihListovVisota = 1

                    ' The scale follows the frame width divided over the sheets side by side.
                    PrintPortret_0_Albom_1 = 1

                End If

            End If
            ' Grid tiling keeps the row's orientation. Portrait rows use the format's first number
            ' for sheets up and the second for sheets across; other rows use the reverse. Example:
            ' "-->>--A4-3x2" gives 2 across and 3 up for Portrait, and 3 across and 2 up
            ' otherwise.
            If FormatVivoda.Contains("-->>--") Then
                If OrientaciaLista = "Portrait" Then
                    If FormatVivoda = "-->>--A4-2x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 2

                    If FormatVivoda = "-->>--A4-3x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 3  '2 3
                    If FormatVivoda = "-->>--A4-3x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 3

                    If FormatVivoda = "-->>--A4-4x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 4
                    If FormatVivoda = "-->>--A4-4x4" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 4

                    If FormatVivoda = "-->>--A3-2x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 2

                    If FormatVivoda = "-->>--A3-3x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 3 '2 3
                    If FormatVivoda = "-->>--A3-3x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 3

                    If FormatVivoda = "-->>--A3-4x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 4
                    If FormatVivoda = "-->>--A3-4x4" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 4
                    ' Portrait grids take the scale from the frame width.
                    PrintPortret_0_Albom_1 = 1

                Else
                    If FormatVivoda = "-->>--A4-2x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 2

                    If FormatVivoda = "-->>--A4-3x2" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 2
                    If FormatVivoda = "-->>--A4-3x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 3

                    If FormatVivoda = "-->>--A4-4x3" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 3
                    If FormatVivoda = "-->>--A4-4x4" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 4

                    If FormatVivoda = "-->>--A3-2x2" Then KolvoPotrebnihListovDlina = 2 : KolvoPotrebnihListovVisota = 2

                    If FormatVivoda = "-->>--A3-3x2" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 2
                    If FormatVivoda = "-->>--A3-3x3" Then KolvoPotrebnihListovDlina = 3 : KolvoPotrebnihListovVisota = 3

                    If FormatVivoda = "-->>--A3-4x3" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 3
                    If FormatVivoda = "-->>--A3-4x4" Then KolvoPotrebnihListovDlina = 4 : KolvoPotrebnihListovVisota = 4
                    ' Non-Portrait grids take the scale from the frame height.
                    PrintPortret_0_Albom_1 = 0
                End If

            End If
            ' Reduces the tiling format to the bare media name that PodgotovkaPechatiMnogoListov
            ' assigns as CanonicalMediaName. Contains is case-sensitive here, so a marker followed
            ' by lowercase "a4" is not reduced.
            If FormatVivoda.Contains("-->--A4") Or FormatVivoda.Contains("-->>--A4") Then
                FormatVivoda = "A4"
            End If
            If FormatVivoda.Contains("-->--A3") Or FormatVivoda.Contains("-->>--A3") Then
                FormatVivoda = "A3"
            End If
            ' The orientation passed here may differ from the grid cell after the row-tiling swap
            ' above, and the scale-basis flag travels as MasshtabOtListov.
            Call PodgotovkaPechatiMnogoListov(ThisDrawingActiveLayout,
                                                  ActivStroka,
                                                  NameDukument,
                                                  NameVkladka,
                                                  KolicestvoKopii,
                                                  NamePrinter,
                                                  FormatVivoda,
                                                  PrintStil,
                                                  OrientaciaLista,
                                                  PerevorotLista,
                                                  DrawingFolder,
                                                  CentrirovatOblast,
                                                  PrintPortret_0_Albom_1,
                                                  KolvoPotrebnihListovDlina,
                                                  KolvoPotrebnihListovVisota)

        End If

    End Sub


    ''' <summary>
    ''' Turns the two picked points into a lower-left and upper-right corner pair in the module
    ''' fields. It then widens or narrows the frame on all four sides by a margin multiplied by a
    ''' scale factor, chosen from PrintMashtabSPDS, RamkaObject and MashtabRamki. Every later sizing
    ''' and plotting step of the row reads the results.
    ''' </summary>
    Private Sub VibratRamkoi(ByVal PrintMashtabSPDS As String,
                             ByVal RamkaObject As String,
                             ByVal PrirostLista As String,
                             ByVal PointX1 As Double,
                             ByVal PointY1 As Double,
                             ByVal PointX3 As Double,
                             ByVal PointY3 As Double,
                             ByVal MashtabRamki As Double)

        On Error Resume Next
        '--------вычисление ГЛАВНОЕ-------------------------------------
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' Replaces both arrays with fresh two-element arrays before filling them, so no value from
        ' the previous row survives.
        ReDim PrintUgolRamkiPervii(1)
        ReDim PrintUgolRamkiVtoroi(1)

        PrintUgolRamkiPervii(0) = PointX1
        PrintUgolRamkiPervii(1) = PointY1
        PrintUgolRamkiVtoroi(0) = PointX3
        PrintUgolRamkiVtoroi(1) = PointY3
        ' Sorting is done per axis: points (100, 50) and (20, 80) become (20, 50) and (100, 80).
        If PointX1 > PointX3 Then
            PrintUgolRamkiPervii(0) = PointX3
            PrintUgolRamkiVtoroi(0) = PointX1
        End If
        If PointY1 > PointY3 Then
            PrintUgolRamkiPervii(1) = PointY3
            PrintUgolRamkiVtoroi(1) = PointY1
        End If

        ' Stays 0 when neither margin source applies, which leaves the corners unchanged.
        Dim ModulVirovnivania As Double

        ' The margin applies when the row's own value is anything other than the text "0", or when
        ' the global margin option is on.
        If PrirostLista <> "0" Or ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value Then
            Dim MashtabPrim As Double = MashtabRamki
            ' RamkaObject is text, and comparing it with 4 makes VB convert it to a number. For
            ' that frame type the SPDS scale text replaces MashtabRamki as the multiplier.
            If RamkaObject = 4 Then MashtabPrim = API.CDbl_Text(PrintMashtabSPDS)


            'если задан приросток
            If PrirostLista <> "0" Then ModulVirovnivania = API.CDbl_Text(PrirostLista)
            ' When both sources are set, the value from the options overrides the row's value.
            If ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then
                'значение из Опций обычный метод
                ModulVirovnivania = API.CDbl_Text(ParamFormNastrOptionPrint.Settings.Text_RamkaPrirachenie.Value)
            End If


            ' A negative margin pulls each side inward by its size times the scale. For example,
            ' -2 with MashtabPrim 100 moves every side 200 units toward the centre and shrinks a
            ' 1000-wide frame to 600.
            If ModulVirovnivania < 0 Then
                PrintUgolRamkiPervii(0) = PrintUgolRamkiPervii(0) + Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiPervii(1) = PrintUgolRamkiPervii(1) + Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiVtoroi(0) = PrintUgolRamkiVtoroi(0) - Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiVtoroi(1) = PrintUgolRamkiVtoroi(1) - Math.Abs(ModulVirovnivania) * MashtabPrim
            End If

            ' A positive margin pushes each side outward: 5 with MashtabPrim 1 grows the frame by
            ' 10 units along each axis.
            If ModulVirovnivania > 0 Then
                PrintUgolRamkiPervii(0) = PrintUgolRamkiPervii(0) - Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiPervii(1) = PrintUgolRamkiPervii(1) - Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiVtoroi(0) = PrintUgolRamkiVtoroi(0) + Math.Abs(ModulVirovnivania) * MashtabPrim
                PrintUgolRamkiVtoroi(1) = PrintUgolRamkiVtoroi(1) + Math.Abs(ModulVirovnivania) * MashtabPrim
            End If

        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '--------------------------------------------------------

    End Sub


#Region "Процедры для печати НЕСКОЛЬКИХ листов"

    'как будет проиходить печать если задействуется опция ОДИН ЧЕРТЁЖ НА МНОГО ЛИСТОВ
    ''' <param name="ThisDrawingActiveLayout">Объект Вкладки</param>
    ''' <param name="MasshtabOtListov">1 - Альбом. 0 - портрет. (ориентация листа)</param>
    ''' <param name="KolvoPotrebnihListovDlina">Сколько будет разбито на листы по длине</param>
    ''' <param name="KolvoPotrebnihListovVisota">Сколько будет разбито на листы по высоте</param>
    ''' <remarks>Процедура для настройки ПАРАМЕТРОВ страницы перед печатью из нескольких листов</remarks>
    Private Sub PodgotovkaPechatiMnogoListov(ByVal ThisDrawingActiveLayout As Object,
                                             ByVal ActivStroka As Integer,
                                             ByVal NameDukument As String,
                                             ByVal NameVkladka As String,
                                             ByVal KolicestvoKopii As String,
                                             ByVal NamePrinter As String,
                                             ByVal FormatVivoda As String,
                                             ByVal PrintStil As String,
                                             ByVal OrientaciaLista As String,
                                             ByVal PerevorotLista As String,
                                             ByVal DrawingFolder As String,
                                             ByVal CentrirovatOblast As Boolean,
                                             ByVal MasshtabOtListov As Integer,
                                             ByVal KolvoPotrebnihListovDlina As Integer,
                                             ByVal KolvoPotrebnihListovVisota As Integer)
        ' Configures the active layout for tiled printing: printer, bare media name, plot style,
        ' zero origin, optional plot options, rotation and paper units. PoluchitParametriListov
        ' then derives the scale and tile size, SetCustomScale applies that scale, and
        ' RaschitatRazmeriListov plots each tile. MasshtabOtListov carries the width-or-height
        ' scale basis chosen in SubNaitiDokumentPrint.
        On Error Resume Next

        ' Never changes in this path, so every tile is plotted.
        Dim DrawingHaveUserCoordination As Boolean = False

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' The printer is reassigned only when the document, folder, tab or printer differs from
        ' the last plot; RefreshPlotDeviceInfo is called right after, before any media is set.
        If PrintOldNameDukument = NameDukument And PrintOldDrawingFolder = DrawingFolder And PrintOldNameVkladka = NameVkladka And PrintOldNamePrinter = NamePrinter Then

        Else
            ThisDrawingActiveLayout.ConfigName = NamePrinter
            ThisDrawingActiveLayout.RefreshPlotDeviceInfo()
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' The media is set from the reduced "A4" or "A3" text without the canonical-name lookup
        ' that the single-sheet path performs, and only on a cache miss that also includes the
        ' media name.
        If PrintOldNameDukument = NameDukument And PrintOldDrawingFolder = DrawingFolder And PrintOldNameVkladka = NameVkladka And PrintOldNamePrinter = NamePrinter And PrintOldNameFormatVivoda = FormatVivoda Then

        Else
            ThisDrawingActiveLayout.CanonicalMediaName = FormatVivoda
        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' The plot style is set on every row, regardless of the cache.
        ThisDrawingActiveLayout.StyleSheet = PrintStil

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '
        '------------------------------------------------------------------
        Dim PlotOrigin(1) As Double
        ' Tiles start at the paper origin. The row's offset setting is not passed to tiled
        ' printing, and centring stays off.
        PlotOrigin(0) = 0
        PlotOrigin(1) = 0
        ThisDrawingActiveLayout.PlotOrigin = PlotOrigin
        ' Forces one copy per plot. In this path the row's copy count reaches only
        ' SubPrintIntelliCAD.
        ThisDrawing.Plot.NumberOfCopies = 1 'техническое значение для того чтобы управлять количеством копий

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        '---------------------------------------------------
        If ParamFormNastrOptionPrint.Settings.Check_VipolnitOptionPrint.Value Then

            If ParamFormNastrOptionPrint.Settings.Check_VesLinii.Value Then 'vesLinii
                ThisDrawingActiveLayout.PlotWithLineweights = True
            Else
                ThisDrawingActiveLayout.PlotWithLineweights = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_StilPrint.Value Then 'StilPechati
                ThisDrawingActiveLayout.PlotWithPlotStyles = True
            Else
                ThisDrawingActiveLayout.PlotWithPlotStyles = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_SkriObjectList.Value Then 'SkiObjectList
                ThisDrawingActiveLayout.PlotHidden = True
            Else
                ThisDrawingActiveLayout.PlotHidden = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_PrintGranicaViewport.Value Then 'PrintGranicaViewport
                ThisDrawingActiveLayout.PlotViewportBorders = True
            Else
                ThisDrawingActiveLayout.PlotViewportBorders = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_ObjectListaPoslednimi.Value Then 'ObjectListaPoslednimi
                ThisDrawingActiveLayout.PlotViewportsFirst = True
            Else
                ThisDrawingActiveLayout.PlotViewportsFirst = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_MashtabirovatVesLinii.Value Then ' PrintMashtabVesLinii
                ThisDrawingActiveLayout.ScaleLineweights = True
            Else
                ThisDrawingActiveLayout.ScaleLineweights = False
            End If
        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        '---------------------------------------------------

        ThisDrawingActiveLayout.UseStandardScale = False


        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' Rotation values are quarter turns: 0 for Portrait, 1 for Album, and "180" adds 2, giving
        ' 2 or 3. Any other orientation text leaves the layout's rotation untouched.
        If OrientaciaLista = "Portrait" Then
            ThisDrawingActiveLayout.PlotRotation = 0

            If PerevorotLista = "180" Then
                ThisDrawingActiveLayout.PlotRotation = 2
            End If
        End If
        If OrientaciaLista = "Album" Then
            ThisDrawingActiveLayout.PlotRotation = 1
            If PerevorotLista = "180" Then
                ThisDrawingActiveLayout.PlotRotation = 3
            End If
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' Paper units follow FormShablon's millimetre option: 1 for millimetres, 0 for inches.
        If FormShablon.Radio_MM.Checked = True Then
            ThisDrawingActiveLayout.PaperUnits = 1  'миллиметры
        Else
            ThisDrawingActiveLayout.PaperUnits = 0  'Дюймы
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()


        ' Runs after printer, media, rotation and units are set, because it reads the layout's
        ' margins and paper size as configured above. It leaves ChisloMasshabCherteja at 1 for the
        ' SetCustomScale that follows.
        Call PoluchitParametriListov(ThisDrawingActiveLayout,
                                         OrientaciaLista,
                                         MasshtabOtListov,
                                         KolvoPotrebnihListovDlina,
                                         KolvoPotrebnihListovVisota)
        '--------------------------------------------------масштаб
        ThisDrawingActiveLayout.SetCustomScale(ChisloMasshabCherteja, ChisloMasshabLista)
        ' Regenerates after the custom scale is applied and before any tile is plotted.
        Call RegenActiveViewport(False)

        ' Tiles are plotted one by one inside this call, and the first tile's plot updates the
        ' cache fields.
        Call RaschitatRazmeriListov(ThisDrawingActiveLayout,
                                        ActivStroka,
                                        NameDukument,
                                        NameVkladka,
                                        KolicestvoKopii,
                                        NamePrinter,
                                        FormatVivoda,
                                        DrawingFolder,
                                        CentrirovatOblast,
                                        DrawingHaveUserCoordination,
                                        KolvoPotrebnihListovDlina,
                                        KolvoPotrebnihListovVisota)

    End Sub

    ''' <summary>
    ''' Получение параметров Листа для печати из нескольких листов
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект вкладки</param>
    ''' <param name="OrientaciaLista">Ориентация листа</param>
    ''' <param name="MasshtabOtListov">Указание от какого размера листа берётся масштаб</param>
    ''' <param name="KolvoPotrebnihListovDlina">из скольки листов печатать по длине</param>
    ''' <param name="KolvoPotrebnihListovVisota">из скольки листов печатать по высоте</param>
    Private Sub PoluchitParametriListov(ByVal ThisDrawingActiveLayout As Object,
                                            ByVal OrientaciaLista As String,
                                            ByVal MasshtabOtListov As Integer,
                                            ByVal KolvoPotrebnihListovDlina As Integer,
                                            ByVal KolvoPotrebnihListovVisota As Integer)
        ' Derives the printable area of one sheet and the scale at which the frame spreads over
        ' the requested number of sheets. It reads both margin points from the layout, subtracts
        ' them from the paper size, and lays the result into OblastPechatiDlina and
        ' OblastPechatiVisota. It then sets ChisloMasshabCherteja to 1, computes
        ' ChisloMasshabLista and MasshabLista, and copies the frame corners into Pn1 and Pn2.
        On Error Resume Next

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        Dim PaperMargins As Object = Nothing
        Dim PaperSize As Object = Nothing
        ' The two outputs are margin points. They are indexed as arrays except for AppMarkaCAD 7
        ' and 8, where the code reads x and y properties instead.
        ThisDrawingActiveLayout.GetPaperMargins(PaperMargins, PaperSize)



        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' Filled by PlotGetPaperSize with the paper width and then the height.
        Dim PlotPaperSizeHigth As Double
        Dim PlotPaperSizeWidth As Double

        '-----------------
        PlotGetPaperSize(ThisDrawingActiveLayout, PlotPaperSizeWidth, PlotPaperSizeHigth)


        Dim VisotaListaMinysOtstup As Double
        Dim DlinaListaMinysOtstup As Double

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' Printable size is the paper size minus both margins on that axis; for AppMarkaCAD 3 and
        ' 4 another 0.5 unit comes off each axis. Example: 210 × 297 paper with 5-unit margins on
        ' every side gives 200 × 287, or 199.5 × 286.5 for those two values.
        Select Case AppMarkaCAD 'v
            Case 3 'zwcad
                ' v1 comes from the paper width and is stored in VisotaListaMinysOtstup; v2 comes
                ' from the height and goes into DlinaListaMinysOtstup. The orientation step below
                ' pairs them back.
                Dim v1 As Double = PlotPaperSizeWidth - (PaperSize(0) + PaperMargins(0))
                Dim v2 As Double = PlotPaperSizeHigth - (PaperSize(1) + PaperMargins(1))

                VisotaListaMinysOtstup = v1 - 0.25 - 0.25
                DlinaListaMinysOtstup = v2 - 0.25 - 0.25

            Case 4 'nanocad
                Dim v1 As Double = PlotPaperSizeWidth - (PaperSize(0) + PaperMargins(0))
                Dim v2 As Double = PlotPaperSizeHigth - (PaperSize(1) + PaperMargins(1))

                VisotaListaMinysOtstup = v1 - 0.25 - 0.25
                DlinaListaMinysOtstup = v2 - 0.25 - 0.25

            Case 7 'IntelliCAD
                Dim v1 As Double = PlotPaperSizeWidth - (PaperSize.x + PaperMargins.x)
                Dim v2 As Double = PlotPaperSizeHigth - (PaperSize.y + PaperMargins.y)

                VisotaListaMinysOtstup = v1
                DlinaListaMinysOtstup = v2
            Case 8
                Dim v1 As Double = PlotPaperSizeWidth - (PaperSize.x + PaperMargins.x)
                Dim v2 As Double = PlotPaperSizeHigth - (PaperSize.y + PaperMargins.y)

                VisotaListaMinysOtstup = v1
                DlinaListaMinysOtstup = v2

            Case Else ' остальные CAD BricsCAD, GStroy, AutoCAD, ZW3D
                Dim v1 As Double = PlotPaperSizeWidth - (PaperSize(0) + PaperMargins(0))
                Dim v2 As Double = PlotPaperSizeHigth - (PaperSize(1) + PaperMargins(1))

                VisotaListaMinysOtstup = v1
                DlinaListaMinysOtstup = v2

        End Select


        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        'далее определяется размеры области печати отдельным располжением фигур на листе
        '-----рассчет зоны  печати
        If OrientaciaLista = "Portrait" Then
            ' Portrait puts the printable width along X (OblastPechatiDlina) and the height along
            ' Y. With 200 × 287 printable this gives Dlina 200 and Visota 287.
            OblastPechatiDlina = VisotaListaMinysOtstup
            OblastPechatiVisota = DlinaListaMinysOtstup
        End If
        If OrientaciaLista = "Album" Then
            ' Album swaps the pair: the same 200 × 287 printable area gives Dlina 287 and Visota
            ' 200.
            OblastPechatiDlina = DlinaListaMinysOtstup
            OblastPechatiVisota = VisotaListaMinysOtstup
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()


        'ведём расчет зоны. Такая проблема по тому что зона расчёта которая отображает доступная зона, у всех мест печати по разному начинается. Начинается от (0; 0) увас может быть на расстоянии от нуля. 

        'будем сравнвать с отображаемой зоной расчёта которая будет в одном листе.

        '--------------------------------------------------------------------------------------


        'из-за того что печать будет в разных листах чертёж должен печататься в масштабе 1:1 чертёж поэтому обнуляется
        ChisloMasshabCherteja = 1


        ' Width basis: the frame width divided by the combined printable width of the sheets
        ' across. Example: a 2000-unit frame over 2 sheets with Dlina 287 gives 2000 / 574 ≈ 3.484
        ' drawing units per paper unit.
        If MasshtabOtListov = 1 Then
            '1 От размера листа в котором площадь больше.  т.е. Если А3 от А4 послепечати картинка будет больше если А4 от А3 будет меньше
            'Делим расстояние между крайними рамками на количетво фигур умноженное на длину под зоны в печати без полей
            ChisloMasshabLista = (PrintUgolRamkiVtoroi(0) - PrintUgolRamkiPervii(0)) / (KolvoPotrebnihListovDlina * OblastPechatiDlina)
        Else
            '2 От размера листа в котором площадь меньше  т.е. Если А3 от А4 послепечати картинка будет меньше если А4 от А3 будет больше'

            'вычисление на сколько больше изображение будет после печати в листе меньшей размерности

            ChisloMasshabLista = (PrintUgolRamkiVtoroi(1) - PrintUgolRamkiPervii(1)) / (KolvoPotrebnihListovVisota * OblastPechatiVisota)
        End If

        ' Paper units per drawing unit. In the example this is 574 / 2000 = 0.287, so one tile
        ' spans 287 / 0.287 = 1000 drawing units, half the frame.
        MasshabLista = ChisloMasshabCherteja / ChisloMasshabLista

        '-------------------------------------------------------------------------------------

        Pn1(0) = PrintUgolRamkiPervii(0)
        ' The frame corners go into Pn1 and Pn2; in the tiled path RaschitatRazmeriListov then
        ' replaces them with each tile's window.
        Pn1(1) = PrintUgolRamkiPervii(1)

        Pn2(0) = PrintUgolRamkiVtoroi(0)
        Pn2(1) = PrintUgolRamkiVtoroi(1)
        '----------------
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Настройка ПАРАМЕТРОВ перед печатью однго листа
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект вкладки</param>
    ''' <param name="ActivStroka">Номер Активной строки</param>
    ''' <param name="NameDukument">Имя Документа</param>
    ''' <param name="NameVkladka">Имя Вкладки</param>
    ''' <param name="FormatLista">Формат Листа</param>
    ''' <param name="KolicestvoKopii">Количество копий</param>
    ''' <param name="NamePrinter">Имя Принтера </param>
    ''' <param name="FormatVivoda">Формат Вывода</param>
    ''' <param name="PrintStil">Стиль печати</param>
    ''' <param name="PrintMashtab">Маштаб Печати</param>
    ''' <param name="RamkaObject">Имя Объекта Рамка</param>
    ''' <param name="SmechenieCentrirovania">Величина Смещение при Центровании. Оно указывается в Единицах листа. То самое когда обасть prt округлена.</param>
    ''' <param name="OrientaciaLista">Ориентация Листа. Портретная(Portrait) или Альбомная(Album)</param>
    ''' <param name="PerevorotLista">Перевернуть лист. Указывается в градусах. Можно 0 или 180 градусов. </param>
    ''' <param name="DrawingFolder">Имя Папки. Папка в которой лежит открываемый чертёж</param>
    ''' <param name="CentrirovatOblast">Нужно ли центрировать область. Если стоит галочка Точка шаблона Центр поле будет Истино в остальных случаях Ложь</param>
    Private Sub PodgotovkaPechatiOdinList(ByVal ThisDrawingActiveLayout As Object,
                                          ByVal ActivStroka As Integer,
                                          ByVal NameDukument As String,
                                          ByVal NameVkladka As String,
                                          ByVal FormatLista As String,
                                          ByVal KolicestvoKopii As String,
                                          ByVal NamePrinter As String,
                                          ByVal FormatVivoda As String,
                                          ByVal PrintStil As String,
                                          ByVal PrintMashtab As String,
                                          ByVal PrintMashtabSPDS As String,
                                          ByVal RamkaObject As String,
                                          ByVal SmechenieCentrirovania As String,
                                          ByVal OrientaciaLista As String,
                                          ByVal PerevorotLista As String,
                                          ByVal DrawingFolder As String,
                                          ByVal CentrirovatOblast As Boolean,
                                          ByVal DobavitSHriftAvtopovorot As Boolean,
                                          ByVal MasshtabOtListov As Integer,
                                          ByVal KolvoPotrebnihListovDlina As Integer,
                                          ByVal KolvoPotrebnihListovVisota As Integer,
                                          ByVal MashtabRamki As Double)

        ' Configures the active layout to print the frame on one sheet and then plots it. The
        ' order is: printer; media via a canonical-name lookup; plot style; rotation from the
        ' paper's actual proportions; fit-to-paper or the row's 1:N scale; paper units; offset or
        ' centring; copies; plot options; optional viewport handling; and the sheet parameters.
        ' RaschitatRazmeriOdnogoLista then plots the window. A media error sets a flag that makes
        ' the plot step skip this row.
        On Error Resume Next

        ' Becomes NePechatatEtuRamku; it is set True only when the media lookup or assignment
        ' raised an error.
        Dim DrawingHaveUserCoordination As Boolean = False

        ' With the autorotation option on, the text style is added and TextAdd is called with a
        ' single quote mark. Its first two arguments lie 10·MashtabRamki left of and
        ' 5·MashtabRamki below the upper-right corner, for example 20 and 10 units when
        ' MashtabRamki is 2.
        If DobavitSHriftAvtopovorot = True Then
            Call TextStylesAdd("PRINTREVERS", "ISOCPEUR", False, False, 5, 1, 0)
            Call TextAdd(PrintUgolRamkiVtoroi(0) - (5 * MashtabRamki) - (5 * MashtabRamki), PrintUgolRamkiVtoroi(1) - (5 * MashtabRamki), 10 * MashtabRamki, 1, "'", 0.2 * MashtabRamki, 0, 1, "PRINTREVERS", "", "")
        End If

        '--------------------------------------------------
        If PrintOldNameDukument = NameDukument And PrintOldDrawingFolder = DrawingFolder And PrintOldNameVkladka = NameVkladka And PrintOldNamePrinter = NamePrinter Then

        Else
            ' The printer changes only on a cache miss over document, folder, tab and printer.
            ThisDrawingActiveLayout.ConfigName = NamePrinter
            ThisDrawingActiveLayout.RefreshPlotDeviceInfo()
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        '--------------------------------------------------

        If PrintOldNameDukument = NameDukument And PrintOldDrawingFolder = DrawingFolder And PrintOldNameVkladka = NameVkladka And PrintOldNamePrinter = NamePrinter And PrintOldNameFormatVivoda = FormatVivoda Then

        Else
            ' Clears any earlier error so the Err.Number test below reflects only the media lookup
            ' and assignment.
            Err.Clear()
            Dim datass As Object
            ' AppMarkaCAD 2 from version 2022 on matches the format text directly against the
            ' canonical media names. Other CADs and versions compare it with each name's localised
            ' form and take the canonical name of the match. If nothing matches, the raw text is
            ' tried as it is. Both comparisons ignore case because of Option Compare Text.
            If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then
                datass = FormatVivoda
                Dim sa As Integer
                Dim DeystviteKuril = ThisDrawingActiveLayout.GetCanonicalMediaNames
                For sa = 0 To DeystviteKuril.Length - 1
                    If FormatVivoda = DeystviteKuril(sa) Then
                        datass = DeystviteKuril(sa)
                        Exit For
                    End If

                Next

            Else
                datass = FormatVivoda
                Dim sa As Integer
                Dim DeystviteKurila = ThisDrawingActiveLayout.GetCanonicalMediaNames
                For sa = 0 To DeystviteKurila.Length - 1
                    If FormatVivoda = ThisDrawingActiveLayout.GetLocaleMediaName(DeystviteKurila(sa)) Then
                        datass = DeystviteKurila(sa)
                        Exit For
                    End If

                Next

            End If
            On Error Resume Next
            ThisDrawingActiveLayout.CanonicalMediaName = datass

            DrawingHaveUserCoordination = False
            ' On failure the user sees the template, printer and format, and the row is marked not
            ' to plot. PrintOldNameFormatVivoda is then left unchanged, so the next row with the
            ' same settings retries the media.
            If Err.Number <> 0 Then
                TopMostMessageBox.Show(MSGErrorTemplateSelectFormat & FormatLista & MSGUkazanPrinter & NamePrinter & MSGUkazanFormatVivoda & FormatVivoda & """" _
         & Environment.NewLine & Environment.NewLine & MSGVnutriCADNotFormat,
         NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                DrawingHaveUserCoordination = True
                Err.Clear()
            End If


            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()
        End If

        '---------------------------------------------------
        '----------------стиль печати 
        ThisDrawingActiveLayout.StyleSheet = PrintStil

        '--------проверка нужны вертикали заменять  на горизонталь при печати
        ThisDrawingActiveLayout.PlotRotation = 1

        ' Paper width and height as the layout now reports them. Comparing the two decides the
        ' rotation and which offset goes on which axis.
        Dim ModulDefault1 As Double
        Dim ModulDefault2 As Double


        Call PlotGetPaperSize(ThisDrawingActiveLayout, ModulDefault1, ModulDefault2)

        ' Rotation follows the paper's proportions, not just the requested orientation. Album on
        ' paper narrower than it is tall gets a quarter turn (1); on wider paper it gets none (0).
        ' Square paper keeps the 1 set above, and "180" adds 2.
        If OrientaciaLista = "Album" Then
            If ModulDefault1 < ModulDefault2 Then
                ThisDrawingActiveLayout.PlotRotation = 1
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 3
                End If
            ElseIf ModulDefault1 > ModulDefault2 Then
                ThisDrawingActiveLayout.PlotRotation = 0
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 2
                End If
            End If
        End If

        ' Portrait is the mirror case: narrow paper gives 0 and wide paper gives 1, again plus 2
        ' for "180".
        If OrientaciaLista = "Portrait" Then
            If ModulDefault1 < ModulDefault2 Then
                ThisDrawingActiveLayout.PlotRotation = 0
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 2
                End If
            ElseIf ModulDefault1 > ModulDefault2 Then
                ThisDrawingActiveLayout.PlotRotation = 1
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 3
                End If
            End If
        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        '--------------Работа с масштабом листа
        '-------Вписать или масштабировать в выбранный масштаб-----------
        '----------полное вписывание----------
        If PrintMashtab = Lang_Vpisat _
                Or PrintMashtab.Contains(":") = False Or PrintMashtab = "Вписать" Or PrintMashtab = "Vpisat" _
                Or PrintMashtab = "None" Or PrintMashtab = "" Then
            ' Fit-to-paper is used when the scale text is the localised or built-in "fit" word,
            ' "None", empty, or has no colon. Every other value is read as "drawing:sheet".
            ' AppMarkaCAD 5 additionally gets UseStandardScale set to True.
            If AppMarkaCAD = 5 Then 'costfort
                ThisDrawingActiveLayout.UseStandardScale = True
            End If

            ' StandardScale 0 is the fit setting of the plot-scale set, so the frame window is
            ' scaled to the printable area.
            ThisDrawingActiveLayout.StandardScale = 0 '---------авыравнивание по полям листа
        Else
            ThisDrawingActiveLayout.UseStandardScale = False 'показывается в печати ИЗМЕНИВШИЕСЯ ПОЛЯ кААКИЕ ЗАДАНЫ
            ' "1:100" splits into 1 and 100; any text after a second colon is ignored.
            Dim masshtabs() As String = PrintMashtab.Split(New String() {":"}, StringSplitOptions.None)
            ChisloMasshabCherteja = API.CDbl_Text(masshtabs(0))
            ChisloMasshabLista = API.CDbl_Text(masshtabs(1))
            '-----отдельно проверка  нужно ли увеличение масштаба листа
            If ParamFormNastrOptionPrint.Settings.Check_UchetMashtabPriPechati.Value Then
                ChisloMasshabLista = ChisloMasshabLista * MashtabRamki
            End If

            If RamkaObject = 4 Then  'Рамка Площадь обрабатываем значение масштаба SPDS
                Dim MasshtabSPDS As Double = API.CDbl_Text(PrintMashtabSPDS)
                ' An SPDS scale below 1 is inverted and enlarges the drawing side, so 0.5 turns
                ' 1:100 into 2:100. A value of 1 or more enlarges the sheet side, so 50 turns
                ' 1:100 into 1:5000.
                If MasshtabSPDS < 1 Then
                    MasshtabSPDS = 1 / MasshtabSPDS
                    ChisloMasshabCherteja = ChisloMasshabCherteja * MasshtabSPDS
                    ChisloMasshabLista = ChisloMasshabLista
                Else
                    ChisloMasshabCherteja = ChisloMasshabCherteja
                    ChisloMasshabLista = ChisloMasshabLista * MasshtabSPDS
                End If
            End If
            ' The custom scale is applied and the viewport regenerated before units, origin and
            ' copies are set.
            ThisDrawingActiveLayout.SetCustomScale(ChisloMasshabCherteja, ChisloMasshabLista)
            Call RegenActiveViewport(False)

        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '----------------------------------------

        If FormShablon.Radio_MM.Checked = True Then
            ThisDrawingActiveLayout.PaperUnits = 1  'миллиметры
        Else
            ThisDrawingActiveLayout.PaperUnits = 0  'Дюймы
        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' Stays (0, 0) when the paper width equals its height, because neither branch below
        ' assigns it.
        Dim org(1) As Double
        ' Centring is chosen when the offset text is the localised or built-in "centre" word,
        ' "None", empty, or has no "/". Otherwise "x/y" gives an offset in paper units.
        ' CentrirovatOblast is later applied as CenterPlot on the layout.
        If SmechenieCentrirovania = Lang_Centr _
                Or SmechenieCentrirovania.Contains("/") = False Or SmechenieCentrirovania = "Центр" Or SmechenieCentrirovania = "Centr" _
                Or SmechenieCentrirovania = "None" Or SmechenieCentrirovania = "" Then
            CentrirovatOblast = True
        Else
            Dim smechx As Double
            Dim smechy As Double
            ' "5/10" gives smechx 5 and smechy 10. Portrait on narrow paper yields origin (5, 10)
            ' and on wide paper (10, 5); Album is the reverse.
            Dim smechenie() As String = SmechenieCentrirovania.Split(New String() {"/"}, StringSplitOptions.None)
            smechx = API.CDbl_Text(smechenie(0))
            smechy = API.CDbl_Text(smechenie(1))
            If OrientaciaLista = "Portrait" Then
                If ModulDefault1 < ModulDefault2 Then
                    org(0) = 0 + smechx
                    org(1) = 0 + smechy
                ElseIf ModulDefault1 > ModulDefault2 Then
                    org(0) = 0 + smechy
                    org(1) = 0 + smechx
                End If
            End If
            If OrientaciaLista = "Album" Then
                If ModulDefault1 < ModulDefault2 Then
                    org(0) = 0 + smechy
                    org(1) = 0 + smechx
                ElseIf ModulDefault1 > ModulDefault2 Then
                    org(0) = 0 + smechx
                    org(1) = 0 + smechy
                End If
            End If
            ' The origin is written only in the offset case; when centring, the layout keeps its
            ' previous origin.
            ThisDrawingActiveLayout.PlotOrigin = org
            CentrirovatOblast = False

        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '---------количество Копий---------------
        ThisDrawing.Plot.NumberOfCopies = 1 'техническое значение для того чтобы управлять количеством копий
        On Error Resume Next
        ' CInt of non-numeric text raises an error that is skipped, which leaves the count at the
        ' 1 set just before.
        ThisDrawing.Plot.NumberOfCopies = CInt(KolicestvoKopii) 'передаём значение сколько нужно копий делать
        '---------------------------------------------------
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' Same option mapping as in the tiled setup; with Check_VipolnitOptionPrint off, the
        ' layout's existing flags stay.
        If ParamFormNastrOptionPrint.Settings.Check_VipolnitOptionPrint.Value Then

            If ParamFormNastrOptionPrint.Settings.Check_VesLinii.Value Then 'vesLinii
                ThisDrawingActiveLayout.PlotWithLineweights = True
            Else
                ThisDrawingActiveLayout.PlotWithLineweights = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_StilPrint.Value Then 'StilPechati
                ThisDrawingActiveLayout.PlotWithPlotStyles = True
            Else
                ThisDrawingActiveLayout.PlotWithPlotStyles = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_SkriObjectList.Value Then 'SkiObjectList
                ThisDrawingActiveLayout.PlotHidden = True
            Else
                ThisDrawingActiveLayout.PlotHidden = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_PrintGranicaViewport.Value Then 'PrintGranicaViewport
                ThisDrawingActiveLayout.PlotViewportBorders = True
            Else
                ThisDrawingActiveLayout.PlotViewportBorders = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_ObjectListaPoslednimi.Value Then 'ObjectListaPoslednimi
                ThisDrawingActiveLayout.PlotViewportsFirst = True
            Else
                ThisDrawingActiveLayout.PlotViewportsFirst = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_MashtabirovatVesLinii.Value Then ' PrintMashtabVesLinii
                ThisDrawingActiveLayout.ScaleLineweights = True
            Else
                ThisDrawingActiveLayout.ScaleLineweights = False
            End If

        End If


        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '-----------перенос видов в слой без печати
        If ParamFormNastrOptionPrint.Settings.Check_NoPrintLineViewport.Value Then
            ' Only paper-space tabs are processed; "Model" matches case-insensitively.
            If NameVkladka <> "Model" Then
                Call ViewportPerenestiNaNoPrintSloi(NameVkladka)
            End If

        End If

        '----------------
        Call PoluchitParametriOdnogoLista(ThisDrawingActiveLayout,
                                          OrientaciaLista,
                                          MasshtabOtListov,
                                          KolvoPotrebnihListovDlina,
                                          KolvoPotrebnihListovVisota)
        'очистка регенерация Чертежа если стоит Галочка
        If ParamFormNastrObshii.Settings.Check_Regen.Value Then
            ' Optional regeneration after all layout settings and before the window is plotted.
            Call RegenActiveViewport(False)
        End If

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' CentrirovatOblast here is the value decided above, and DrawingHaveUserCoordination
        ' decides whether the window is actually plotted.
        Call RaschitatRazmeriOdnogoLista(ThisDrawingActiveLayout,
                                         ActivStroka,
                                         NameDukument,
                                         NameVkladka,
                                         KolicestvoKopii,
                                         NamePrinter,
                                         FormatVivoda,
                                         DrawingFolder,
                                         CentrirovatOblast,
                                         DrawingHaveUserCoordination)
    End Sub

    ''' <summary>
    ''' Возвращает параметры листа для вычисления одного листа. Получение параметров Листа для печати
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект вкладки</param>
    ''' <param name="OrientaciaLista">Ориентация листа</param>
    ''' <param name="MasshtabOtListov">Указание от какого размера листа берётся масштаб</param>
    ''' <param name="KolvoPotrebnihListovDlina">из скольки листов печатать по длине</param>
    ''' <param name="KolvoPotrebnihListovVisota">из скольки листов печатать по высоте</param>
    Private Sub PoluchitParametriOdnogoLista(ByVal ThisDrawingActiveLayout As Object,
                                             ByVal OrientaciaLista As String,
                                             ByVal MasshtabOtListov As Integer,
                                             ByVal KolvoPotrebnihListovDlina As Integer,
                                             ByVal KolvoPotrebnihListovVisota As Integer)
        ' Performs the same printable-area and width-or-height scale calculation as
        ' PoluchitParametriListov, with counts of 1 from the single-sheet caller. Here the margins
        ' come from the GetPaperMargins helper as four numbers, and Pn1 and Pn2 are not touched.
        ' The caller has already set the plot's custom scale before this runs.
        On Error Resume Next
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '---------------
        Dim PaperSizeNazvanie As Double
        Dim PaperSizeShirina As Double
        Dim PaperMarginsNazvanie As Double
        Dim PaperMarginsShirina As Double
        ' The two ...Nazvanie values are subtracted from the paper width, and the two ...Shirina
        ' values from the height.
        GetPaperMargins(ThisDrawingActiveLayout, PaperMarginsNazvanie, PaperMarginsShirina, PaperSizeNazvanie, PaperSizeShirina)

        '-------------------

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        '-------------------

        Dim PlotPaperSizeHigth As Double
        Dim PlotPaperSizeWidth As Double

        PlotGetPaperSize(ThisDrawingActiveLayout, PlotPaperSizeWidth, PlotPaperSizeHigth)

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        Dim PrintDlina As Double
        Dim PrintVisota As Double
        Dim VisotaListaMinysOtstup As Double
        Dim DlinaListaMinysOtstup As Double


        ' For AppMarkaCAD 3 and 4, another 0.25 is taken twice off each axis, so a 200-unit
        ' printable width becomes 199.5. Other values keep the plain margin-reduced size.
        Select Case AppMarkaCAD 'v
            Case 3 'zwcad
                VisotaListaMinysOtstup = PlotPaperSizeWidth - (PaperMarginsNazvanie + PaperSizeNazvanie)
                DlinaListaMinysOtstup = PlotPaperSizeHigth - (PaperMarginsShirina + PaperSizeShirina)

                PrintDlina = VisotaListaMinysOtstup - 0.25 - 0.25
                PrintVisota = DlinaListaMinysOtstup - 0.25 - 0.25

            Case 4 'nanocad
                VisotaListaMinysOtstup = PlotPaperSizeWidth - (PaperMarginsNazvanie + PaperSizeNazvanie)
                DlinaListaMinysOtstup = PlotPaperSizeHigth - (PaperMarginsShirina + PaperSizeShirina)

                PrintDlina = VisotaListaMinysOtstup - 0.25 - 0.25
                PrintVisota = DlinaListaMinysOtstup - 0.25 - 0.25
            Case 7 'IntelliCAD
                VisotaListaMinysOtstup = PlotPaperSizeWidth - (PaperMarginsNazvanie + PaperSizeNazvanie)
                DlinaListaMinysOtstup = PlotPaperSizeHigth - (PaperMarginsShirina + PaperSizeShirina)

                PrintDlina = VisotaListaMinysOtstup
                PrintVisota = DlinaListaMinysOtstup
            Case 8
                VisotaListaMinysOtstup = PlotPaperSizeWidth - (PaperMarginsNazvanie + PaperSizeNazvanie)
                DlinaListaMinysOtstup = PlotPaperSizeHigth - (PaperMarginsShirina + PaperSizeShirina)

                PrintDlina = VisotaListaMinysOtstup
                PrintVisota = DlinaListaMinysOtstup
            Case Else ' остальные CAD BricsCAD, GStroy, AutoCAD, ZW3D
                VisotaListaMinysOtstup = PlotPaperSizeWidth - (PaperMarginsNazvanie + PaperSizeNazvanie)
                DlinaListaMinysOtstup = PlotPaperSizeHigth - (PaperMarginsShirina + PaperSizeShirina)

                PrintDlina = VisotaListaMinysOtstup
                PrintVisota = DlinaListaMinysOtstup
        End Select


        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        'далее определяется размеры области печати отдельным располжением фигур на листе
        '-----рассчет зоны  печати
        If OrientaciaLista = "Portrait" Then
            ' PrintDlina is the printable width and PrintVisota the height. Portrait keeps them on
            ' X and Y, and Album swaps them, matching the tiled calculation.
            OblastPechatiDlina = PrintDlina
            OblastPechatiVisota = PrintVisota
        End If
        If OrientaciaLista = "Album" Then
            OblastPechatiDlina = PrintVisota
            OblastPechatiVisota = PrintDlina
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        'ведём расчет зоны. Такая проблема по тому что зона расчёта которая отображает доступная зона, у всех мест печати по разному начинается. Начинается от (0; 0) увас может быть на расстоянии от нуля. 

        'будем сравнвать с отображаемой зоной расчёта которая будет в одном листе.

        '--------------------------------------------------------------------------------------

        ChisloMasshabCherteja = 1
        'масштаб приходит какой не задавался. В масштабах был задан не тот который будет в настройках печати.

        'из-за того что печать будет в разных листах чертёж должен печататься в масштабе 1:1 чертёж поэтому обнуляется
        If MasshtabOtListov = 1 Then
            '1 От размера листа в котором площадь больше.  т.е. Если А3 от А4 послепечати картинка будет больше если А4 от А3 будет меньше
            'Делим расстояние между крайними рамками на количетво фигур умноженное на длину под зоны в печати без полей
            ChisloMasshabLista = (PrintUgolRamkiVtoroi(0) - PrintUgolRamkiPervii(0)) / (KolvoPotrebnihListovDlina * OblastPechatiDlina)
        Else
            '2 От размера листа в котором площадь меньше  т.е. Если А3 от А4 послепечати картинка будет меньше если А4 от А3 будет больше'

            'вычисление на сколько больше изображение будет после печати в листе меньшей размерности

            ChisloMasshabLista = (PrintUgolRamkiVtoroi(1) - PrintUgolRamkiPervii(1)) / (KolvoPotrebnihListovVisota * OblastPechatiVisota)
        End If

        ' With counts of 1 this is the printable size over the frame size on the chosen axis; for
        ' example, 287 / 1000 = 0.287 for a 1000-unit-wide frame with 287 printable.
        MasshabLista = ChisloMasshabCherteja / ChisloMasshabLista

        '-------------------------------------------------------------------------------------

        '----------------
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Расчёт углов области печати в печати с одим листом и масштаб единица
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект вкладки</param>
    ''' <param name="ActivStroka">Номер Активной строки</param>
    ''' <param name="FormatVivoda">Формат Вывода</param>
    Sub RaschitatRazmeriOdnogoLista(ByVal ThisDrawingActiveLayout As Object,
                                    ByVal ActivStroka As Integer,
                                    ByVal NameDukument As String,
                                    ByVal NameVkladka As String,
                                    ByVal KolicestvoKopii As String,
                                    ByVal NamePrinter As String,
                                    ByVal FormatVivoda As String,
                                    ByVal DrawingFolder As String,
                                    ByVal CentrirovatOblast As Boolean,
                                    ByVal NePechatatEtuRamku As Boolean)
        ' Sets the plot window to the whole margin-adjusted frame and sends it to the CAD-specific
        ' plot routine: SubPrintIntelliCAD for AppMarkaCAD 7 and 8, PrintStringFormat otherwise.
        ' NePechatatEtuRamku is forwarded, so a row whose media failed is configured but not
        ' plotted.
        On Error Resume Next
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        ' The window is the full frame, without the per-tile division used in the tiled path.
        Pn1(0) = PrintUgolRamkiPervii(0)
        Pn1(1) = PrintUgolRamkiPervii(1)
        Pn2(0) = PrintUgolRamkiVtoroi(0)
        Pn2(1) = PrintUgolRamkiVtoroi(1)

        '--------------------------------------------------------------------
        '----------------

        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then 'IntelliCAD
            ' This routine receives the copy count directly, while PrintStringFormat relies on the
            ' NumberOfCopies already set on the plot object.
            Call SubPrintIntelliCAD(ThisDrawingActiveLayout,
                                        NameDukument,
                                        NameVkladka,
                                        KolicestvoKopii,
                                        NamePrinter,
                                        FormatVivoda,
                                        DrawingFolder,
                                        CentrirovatOblast,
                                        NePechatatEtuRamku)
        Else
            Call PrintStringFormat(ThisDrawingActiveLayout,
                                        ActivStroka,
                                        NameDukument,
                                        NameVkladka,
                                        NamePrinter,
                                        FormatVivoda,
                                        DrawingFolder,
                                        CentrirovatOblast,
                                        NePechatatEtuRamku)
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Расчёт углов области печати в печати с несколькими листами и масштаб единица
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект вкладки</param>
    ''' <param name="ActivStroka">Номер Активной строки</param>
    ''' <param name="NameDukument">Имя Документа</param>
    ''' <param name="FormatVivoda">Формат Вывода</param>
    ''' <param name="DrawingFolder">Имя Папки чертежа</param>
    ''' <param name="KolvoPotrebnihListovDlina">Необходимое количество листов длина</param>
    ''' <param name="KolvoPotrebnihListovVisota">Необходимое количество листов высота</param>
    Private Sub RaschitatRazmeriListov(ByVal ThisDrawingActiveLayout As Object,
                                       ByVal ActivStroka As Integer,
                                       ByVal NameDukument As String,
                                       ByVal NameVkladka As String,
                                       ByVal KolicestvoKopii As String,
                                       ByVal NamePrinter As String,
                                       ByVal FormatVivoda As String,
                                       ByVal DrawingFolder As String,
                                       ByVal CentrirovatOblast As Boolean,
                                       ByVal NePechatatEtuRamku As Boolean,
                                       ByVal KolvoPotrebnihListovDlina As Integer,
                                       ByVal KolvoPotrebnihListovVisota As Integer)
        ' Cuts the frame into a grid of equal windows, each the size of one sheet's printable area
        ' in drawing units. It plots them column by column, bottom to top, starting from the
        ' lower-left corner. Tiles have a fixed size, so on the axis not used for the scale the
        ' tiles can extend beyond the frame or fall short of it.
        On Error Resume Next


        'зона расчитывается на то сколько листов в длину
        For chisloListov1 As Integer = 1 To KolvoPotrebnihListovDlina 'проходимся циклом по листам
            'зона расчитывается на то сколько листов в высоту
            For chisloListov2 As Integer = 1 To KolvoPotrebnihListovVisota

                ' Tile (i, j) starts (i−1) and (j−1) tile sizes from the lower-left corner. In the
                ' earlier example the tile width is 287 / 0.287 = 1000, so a frame starting at X 0
                ' gives windows 0–1000 and 1000–2000.
                Pn1(0) = PrintUgolRamkiPervii(0) + (((chisloListov1 - 1) * (OblastPechatiDlina / MasshabLista)))
                Pn1(1) = PrintUgolRamkiPervii(1) + (((chisloListov2 - 1) * (OblastPechatiVisota / MasshabLista)))
                Pn2(0) = Pn1(0) + (OblastPechatiDlina / MasshabLista)
                Pn2(1) = Pn1(1) + (OblastPechatiVisota / MasshabLista)

                ' Same dispatch as for a single sheet: AppMarkaCAD 7 and 8 go to
                ' SubPrintIntelliCAD, and every other value goes to PrintStringFormat.
                If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then 'IntelliCAD
                    Call SubPrintIntelliCAD(ThisDrawingActiveLayout,
                                        NameDukument,
                                        NameVkladka,
                                        KolicestvoKopii,
                                        NamePrinter,
                                        FormatVivoda,
                                        DrawingFolder,
                                        CentrirovatOblast,
                                        NePechatatEtuRamku)
                Else
                    Call PrintStringFormat(ThisDrawingActiveLayout,
                                        ActivStroka,
                                        NameDukument,
                                        NameVkladka,
                                        NamePrinter,
                                        FormatVivoda,
                                        DrawingFolder,
                                        CentrirovatOblast,
                                        NePechatatEtuRamku)
                End If

            Next


        Next

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub


#End Region

#Region "Процедры печати"

    Dim Pn1(1) As Double
    Dim Pn2(1) As Double
    ''' <summary>
    ''' Plots the current window Pn1–Pn2 on the active layout, either to a PDF file or to the
    ''' device. It first records the document, folder, tab and printer as the new cache, then sets
    ''' the window and plot type. Unless the row is flagged not to plot, it handles transparency,
    ''' selects the layout to plot, builds a unique PDF path when the printer name marks a PDF
    ''' driver, plots, and restores transparency.
    ''' </summary>
    Private Sub PrintStringFormat(ByVal ThisDrawingActiveLayout As Object,
                                  ByVal ActivStroka As Integer,
                                  ByVal NameDukument As String,
                                  ByVal NameVkladka As String,
                                  ByVal NamePrinter As String,
                                  ByVal FormatVivoda As String,
                                  ByVal DrawingFolder As String,
                                  ByVal CentrirovatOblast As Boolean,
                                  ByVal NePechatatEtuRamku As Boolean)

        On Error Resume Next
        ' Clears earlier errors, so the check after plotting only sees errors raised in this call.
        Err.Clear()
        'если выпалнять печать по сетки то указываются переменные в которых задаётся начало области печати и конец области печати передаём координаты с обчисленной области печати.

        Dim StrokaNameFile As String = ParamFormNastrPrintPDF.Settings.Text_StrokaNameFile.Value
        ' The name template and separator are read once per plot and passed to the name builder.
        Dim Razdelitel As String = ParamFormNastrPrintPDF.Settings.Text_Razdelitel.Value

        ' The cache is updated even when the row is not plotted, except for the media name. That
        ' name is recorded only after a successful setup, so failed media is retried.
        PrintOldNameDukument = NameDukument
        PrintOldDrawingFolder = DrawingFolder
        PrintOldNameVkladka = NameVkladka
        PrintOldNamePrinter = NamePrinter
        If NePechatatEtuRamku = False Then PrintOldNameFormatVivoda = FormatVivoda

        ' The window is given in drawing coordinates. With the window plot type, CenterPlot then
        ' decides between centring it and placing it at PlotOrigin.
        ThisDrawingActiveLayout.SetWindowToPlot(Pn1, Pn2)
        ThisDrawingActiveLayout.PlotType = 4 'Предел (window)  печатает только выделенные объекты
        ThisDrawingActiveLayout.CenterPlot = CentrirovatOblast

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        If NePechatatEtuRamku = False Then
            If FormPrint.Check_UshotProzrachnost.Checked = True Then
                ' Uses the value saved by SubNaitiDokumentPrint when there is one, then clears the
                ' flag so that the next plot reads the setting afresh. Without this step, the
                ' value that is already switched on would be restored as the original.
                If ProzrachnostSohranena = False Then TempProzrachnost = GetVariableProzrachnost()
                ProzrachnostSohranena = False
                SetVariableVklusitProzrachnost()
            End If


            '----------------------------------------
            Dim Layouts() As String

            On Error Resume Next
            ' Builds a one-element array holding the active tab's name.
            ReDim Preserve Layouts(0)
            '--------------------------------------------------------------------
            Layouts(0) = ThisDrawingActiveLayout.Name
            ' Passed as an Object to the late-bound SetLayoutsToPlot call; AppMarkaCAD 4 skips
            ' that call.
            Dim Layouts2 As Object = Layouts
            'Печать 4NanoCAD не поддерживает SetLayoutsToPlot
            If ModulAPICAD.AppMarkaCAD = 4 Then
            Else
                ThisDrawing.Plot.SetLayoutsToPlot(Layouts2)
            End If

            '---------печать---------------
            '-----------------при печати в pdf принтер вырезание номера файла может быть созданно из данных таблицы или рекреировано из строки реестра

            Dim PrintYesNetPechatiPDF As Boolean = False

            ' PDF output is recognised by case-insensitive substrings of the printer name. Every
            ' other printer goes to PlotToDevice.
            If NamePrinter.ToLower.Contains("DWG To PDF".ToLower) Then PrintYesNetPechatiPDF = True
            If NamePrinter.ToLower.Contains("ReversPDF".ToLower) Then PrintYesNetPechatiPDF = True
            If NamePrinter.ToLower.Contains("Print as PDF".ToLower) Then PrintYesNetPechatiPDF = True
            If NamePrinter.ToLower.Contains("Печать в формате PDF".ToLower) Then PrintYesNetPechatiPDF = True
            If NamePrinter.ToLower.Contains("Встроенный PDF-принтер".ToLower) Then PrintYesNetPechatiPDF = True

            If PrintYesNetPechatiPDF = True Then
                'номер файла начинается с какого числа
                'numera stanovat' vsyo ravno po poriadky

                If ParamFormNastrPrintPDF.Settings.Radio_SaveFileToFolder.Value = True Then
                    ' An absolute target folder from the settings, created when missing. If the
                    ' subfolder option is also on, the subfolder is created inside this folder
                    ' rather than the drawing's folder.
                    DrawingFolder = ParamFormNastrPrintPDF.Settings.Text_PutSaveKuda.Value

                    If Unicode.UnicodeNaitiPapku(DrawingFolder) = False Then
                        'esli papki net to soizdaem ee
                        Call Unicode.UnicodeSozdatFolder(DrawingFolder)
                    End If
                End If


                If ParamFormNastrPrintPDF.Settings.Radio_SaveFileToSubFolder.Value = True Then

                    ' Subfolder under the drawing's folder, or under the settings folder chosen
                    ' above, created when missing.
                    Dim PutPapka As String = IO.Path.Combine(DrawingFolder, ParamFormNastrPrintPDF.Settings.Text_NamePapkaSavePDF.Value)
                    If Unicode.UnicodeNaitiPapku(PutPapka) = False Then
                        Call Unicode.UnicodeSozdatFolder(PutPapka)
                    End If
                    DrawingFolder = PutPapka
                End If


                'если включён загрузка файла если его НЕТ ТО включаем в имя файла Сочетание символов
                Dim ComboVkluchennaja As Boolean = True

                ' The file name comes from the grid row, the name template, the running number and
                ' the separator; characters not allowed in Windows file names are then replaced.
                Dim DeystviteMakrosa As String = FormNastrPrintPDFControl_NomerName.GetName(FormPrint.Print1Tablica,
                                                                                            StrokaNameFile,
                                                                                            ActivStroka,
                                                                                            NomerPoPoradku,
                                                                                            Razdelitel,
                                                                                            ComboVkluchennaja, "", "")

                'zamena nedopustim simvolov
                DeystviteMakrosa = API.CpecSimvolZamenaWindows(DeystviteMakrosa)

                ' When the file exists and replacement is on, the name is kept. Otherwise the
                ' first free "(n)" suffix from 1 to 10000 is appended: if "Sheet.pdf" and
                ' "Sheet(1).pdf" exist, the name becomes "Sheet(2)". If all suffixes are taken,
                ' the name stays unchanged.
                If Unicode.UnicodeNaitiFail(IO.Path.Combine(DrawingFolder, DeystviteMakrosa & ".pdf")) Then
                    If ParamFormNastrPrintPDF.Settings.Check_ZamenaFailov.Value Then
                        'zamenat' PDF file
                    Else
                        For n22 As Integer = 1 To 10000
                            If Unicode.UnicodeNaitiFail(IO.Path.Combine(DrawingFolder, DeystviteMakrosa & "(" & n22 & ").pdf")) = False Then
                                DeystviteMakrosa = DeystviteMakrosa & "(" & n22 & ")"
                                Exit For
                            End If
                        Next

                    End If
                End If

                ' Extension handling depends on AppMarkaCAD: 3 gets ".pdf", 2 and 4 get no
                ' extension, and all others get a trailing dot.
                Select Case ModulAPICAD.AppMarkaCAD
                    Case 2 'bazcad
                        DeystviteMakrosa = IO.Path.Combine(DrawingFolder, DeystviteMakrosa)
                    Case 3 'zwcad
                        DeystviteMakrosa = IO.Path.Combine(DrawingFolder, DeystviteMakrosa & ".pdf")
                    Case 4 'Nanocad
                        DeystviteMakrosa = IO.Path.Combine(DrawingFolder, DeystviteMakrosa)
                    Case Else
                        DeystviteMakrosa = IO.Path.Combine(DrawingFolder, DeystviteMakrosa & ".")
                End Select

                '---------------------Проверка длинны файла не больше 255 симвоолв
                Call FileDlinaProverka255(DeystviteMakrosa)
                '-----------------------------------------------------------------
                If ModulAPICAD.AppMarkaCAD = 2 And ModulAPICAD.AppCADVersia < 2010 Then '"BAZcad" Then
                    ' AppMarkaCAD 2 below version 2010 receives only the file name; every other
                    ' case also receives the printer name.
                    ThisDrawing.Plot.PlotToFile(DeystviteMakrosa)
                Else
                    ThisDrawing.Plot.PlotToFile(DeystviteMakrosa, NamePrinter)
                End If

                ' Raised once per PDF plot, so each tile of a multi-sheet row receives the next
                ' number.
                NomerPoPoradku = NomerPoPoradku + 1
            Else
                ThisDrawing.Plot.PlotToDevice()
            End If

            ' A plot failure is cleared without a report, and the run continues with the next
            ' window.
            If Err.Number <> 0 Then
                Err.Clear()
            End If

            ' Restores the value saved before transparency was switched on.
            If FormPrint.Check_UshotProzrachnost.Checked = True Then
                SetVariableProzrachnostTemp(TempProzrachnost)
            End If
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Печать для IntelliCAD
    ''' </summary>
    ''' <param name="ThisDrawingActiveLayout">Объект Вкладки</param>
    Private Sub SubPrintIntelliCAD(
                               ByVal ThisDrawingActiveLayout As Object,
                               ByVal NameDukument As String,
                               ByVal NameVkladka As String,
                               ByVal KolicestvoKopii As String,
                               ByVal NamePrinter As String,
                               ByVal FormatVivoda As String,
                               ByVal DrawingFolder As String,
                               ByVal CentrirovatOblast As Boolean,
                               ByVal NePechatatEtuRamku As Boolean)
        ' Plot routine for AppMarkaCAD 7 and 8. It updates the same cache fields as
        ' PrintStringFormat, passes the window to the application's PlotManager as four numbers
        ' with area mode 4, and sets centring. Unless the row is flagged not to plot, it prints
        ' the requested number of copies through PrintDrawing and switches transparency around
        ' that call. It always reads the transparency setting again and does not use
        ' ProzrachnostSohranena.
        On Error Resume Next
        Err.Clear()
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        PrintOldNameDukument = NameDukument
        PrintOldDrawingFolder = DrawingFolder
        PrintOldNameVkladka = NameVkladka
        PrintOldNamePrinter = NamePrinter
        If NePechatatEtuRamku = False Then PrintOldNameFormatVivoda = FormatVivoda

        ' The window is copied into separate numbers because SetWindow takes the X and Y values
        ' one by one.
        Dim pn11 As Double = Pn1(0)
        Dim pn12 As Double = Pn1(1)
        Dim pn21 As Double = Pn2(0)
        Dim pn22 As Double = Pn2(1)

        AppCAD.PlotManager.SetWindow(pn11, pn12, pn21, pn22)
        AppCAD.PlotManager.Area = 4 'FILL "Section View"

        ThisDrawingActiveLayout.CenterPlot = CentrirovatOblast

        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        If NePechatatEtuRamku = False Then
            If FormPrint.Check_UshotProzrachnost.Checked = True Then
                TempProzrachnost = GetVariableProzrachnost()
                SetVariableVklusitProzrachnost()
            End If
            ' The copy count is converted with CInt. Non-numeric text raises an error that is
            ' skipped, and nothing is printed for this window.
            ThisDrawing.PrintDrawing(CInt(KolicestvoKopii))

            If Err.Number <> 0 Then
                Err.Clear()
            End If

            If FormPrint.Check_UshotProzrachnost.Checked = True Then
                SetVariableProzrachnostTemp(TempProzrachnost)
            End If
        End If
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
    End Sub


#End Region

    ''' <summary>
    ''' заверщение печати. Процедура Закрытия чертежей после печати
    ''' </summary>
    Public Sub SubZakritDocPoslePechati()
        ' Closes each open document that has at least one printable row in the grid, using the
        ' same filter as the print pass except for the tab-name test. Documents are matched by
        ' comparing doc.Name with the document-name column.
        On Error Resume Next
        Dim PechTabl = FormPrint.Print1Tablica

        ZagruzkaNameProcess = Lang_CloseDocument
        ZagruzkaItemProgressBar = 0 'обнуление
        ZagruzkaDocName = ""
        ' The progress maximum is the number of open documents, not the number of grid rows.
        ZagruzkaMaximum = AppCAD.Documents.Count       'Максимум для бегунка

        For Each doc In AppCAD.Documents
            Dim DocName As String = doc.Name

            ZagruzkaItemProgressBar += 1 'увеличение
            ZagruzkaDocName = DocName

            ' Scans all rows for the current document. The inner loop stops once the document is
            ' closed, and a matching row that is not printable does not end the scan.
            For J = 0 To PechTabl.Rows.Count - 1

                Dim DocNamePP As String = PechTabl.Item(StolbecNameDoc, J).Value
                If DocName = DocNamePP Then
                    If PechTabl.Item(StolbecPechatIliNet, J).Value = True Then
                        If PechTabl.Item(StolbecPechatNaListe, J).Value <> "None" Then
                            If PechTabl.Item(StolbecPrinter, J).Value <> "None" Then
                                If PechTabl.Item(StolbecStilPechati, J).Value <> "None" Then

                                    ' False is passed as the save argument of Close.
                                    doc.Close(False)

                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        Next
        PechTabl = Nothing

    End Sub

End Module
