Imports System.IO

Module FormPrintModulPoisk

    ''' <summary>
    ''' Saved view corner for window mode: index 0 is X, 1 is Y and 2 is Z. SubSelectWindow seeds it
    ''' with zeros, and NaitiLinii overwrites it from the current Model view after the on-screen
    ''' pick. Once that document has been processed, NaitiLinii zooms back to these corners, so the
    ''' user returns to the view they picked in.
    ''' </summary>
    Private KoordinataOkanaViboraStart(2) As Double
    ''' <summary>
    ''' Opposite corner to KoordinataOkanaViboraStart. Both corners are read back only in Mode 1,
    ''' and only when the active layout is Model.
    ''' </summary>
    Private KoordinataOkanaViboraEnd(2) As Double

    ''' <summary>
    ''' Entry point for searching inside a window picked on screen (Mode 1) in the active document
    ''' only. The same preamble opens all three entry subs: fill the printer list on first use,
    ''' return quietly when there is no CAD connection, and copy FormPrint's template choice into
    ''' FormShablon.
    ''' </summary>
    Public Sub SubSelectWindow()
        ' With Resume Next, any statement that fails is skipped and the next one runs, so a failed
        ' printer fill or template sync does not stop the search from starting.
        On Error Resume Next

        With FormPrint

            ' A False value means the printer list has not been filled yet. It is filled here,
            ' once, before any search begins.
            If ProverkaSpisokPrinterov = False Then
                GetAllParamPrinterPerviZapusk()
            End If

            ' GetCADPodklusen(True) returning False ends the command before any search state is
            ' reset.
            If GetCADPodklusen(True) = False Then Exit Sub

            ' The combo is written only when the texts differ, so an unchanged choice is left
            ' alone and FormShablon ends up showing the same template as FormPrint.
            If FormShablon.Combo_Shabloni.Text <> .Combo_Shabloni.Text Then
                FormShablon.Combo_Shabloni.Text = .Combo_Shabloni.Text
            End If

            ' Seeds the saved view as a cube from 0 to 100 on each axis. NaitiLinii replaces X and
            ' Y with the real view and sets Z to 0 before the corners are used for zooming back.
            KoordinataOkanaViboraStart(0) = 0
            KoordinataOkanaViboraStart(1) = 0
            KoordinataOkanaViboraStart(2) = 0
            KoordinataOkanaViboraEnd(0) = 100
            KoordinataOkanaViboraEnd(1) = 100
            KoordinataOkanaViboraEnd(2) = 100

            ' Window mode always searches only the active drawing. Checking this radio makes
            ' NaitiLinii skip every document whose name, folder or window handle differs from the
            ' active one.
            .Radio_DokumentActiv.Checked = True
            ' Mode 1 with no box. EndPoiskSelectPolyline only matters in Mode 0.
            ' StartPoiskSelectPolyline defaults to True, so the table is cleared unless adding is
            ' checked.
            SubNaitiFormati(1, Nothing, False)

        End With
    End Sub
    ''' <summary>
    ''' Entry point for searching inside polylines the user selects. It runs the same preamble as
    ''' the other entry subs and then hands all further work to SubPoiskSelectPolyline.
    ''' </summary>
    Public Sub SubSelectPolyline()
        On Error Resume Next

        With FormPrint

            ' Fills the printer list on first use, as in the other entry subs.
            If ProverkaSpisokPrinterov = False Then
                GetAllParamPrinterPerviZapusk()
            End If

            ' Without a CAD connection nothing is handed on.
            If GetCADPodklusen(True) = False Then Exit Sub

            If FormShablon.Combo_Shabloni.Text <> .Combo_Shabloni.Text Then
                FormShablon.Combo_Shabloni.Text = .Combo_Shabloni.Text
            End If

            ' Every SubNaitiFormati call for this pick comes from SubPoiskSelectPolyline; no
            ' search starts directly from this sub.
            SubPoiskSelectPolyline()

        End With
    End Sub
    ''' <summary>
    ''' Entry point for searching every matching object in all open documents (Mode 5). Unlike
    ''' SubSelectWindow it leaves Radio_DokumentActiv as the user set it, so only the active drawing
    ''' is searched when that radio is checked.
    ''' </summary>
    Public Sub SubSelectAll()
        On Error Resume Next

        With FormPrint

            If ProverkaSpisokPrinterov = False Then
                GetAllParamPrinterPerviZapusk()
            End If

            If GetCADPodklusen(True) = False Then Exit Sub

            If FormShablon.Combo_Shabloni.Text <> .Combo_Shabloni.Text Then
                FormShablon.Combo_Shabloni.Text = .Combo_Shabloni.Text
            End If

            ' No box is passed. As in window mode, the table is cleared unless adding is checked.
            SubNaitiFormati(5, Nothing, False) '5-selectall

        End With
    End Sub
    ''' <summary>
    ''' Prepares a search run, decides between adding to the print table and replacing it, runs
    ''' NaitiLinii, and then the optional follow-up steps. Mode is passed on unchanged. In polyline
    ''' mode only the first call of a pick (StartPoiskSelectPolyline True) replaces the table.
    ''' </summary>
    Public Sub SubNaitiFormati(ByVal Mode As Integer, ByVal BBoxVnutriPolyline As BoundingBox, EndPoiskSelectPolyline As Boolean, Optional StartPoiskSelectPolyline As Boolean = True)
        On Error Resume Next
        With FormPrint
            ' The counters are reset to placeholder text first. NaitiLinii writes the real totals
            ' only when a run reaches its end, so an early exit (no space chosen, empty window,
            ' cancel) leaves these zeros in place.
            .TXT_NaidenoVsego.Text = "0000"
            .TXT_VremiaObrabotki.Text = "00:00:00"
            ' The start time is taken before the connection checks. In Mode 1, NaitiLinii restarts
            ' its own copy of the clock after the on-screen pick, so the user's picking time is
            ' not counted in the shown duration.
            Dim StartVremia As TimeSpan = Now.TimeOfDay

            ' Clears the cancel flag that NaitiLinii's object loop checks. A True value left from
            ' a previous run would otherwise end the new run at its first object.
            Prervat = False

            ' Progress is shared through globals. Five steps are planned here, and ItemProgressBar
            ' advances by one per stage: 1 now, 2 after the template sizes are prepared, and 3 on
            ' entering NaitiLinii.
            ZagruzkaNameProcess = Lang_Connect
            ZagruzkaDocName = ""
            ZagruzkaMaximum = 5
            ZagruzkaItemProgressBar = 1
            ZagruzkaFormShow = True

            ' The progress form was just requested, so it is hidden again before leaving when
            ' there is no connection.
            If GetCADPodklusen(True) = False Then
                ZagruzkaFormShow = False
                Exit Sub
            End If

            ' Window mode hides the progress form because the user must pick the window in the
            ' drawing next.
            If Mode = 1 Then ZagruzkaFormShow = False 'window

            'определяем Спдс и Спдссофт
            GetSPDSCSOFT()

            ZagruzkaNameProcess = Lang_CreateMassiv
            ZagruzkaItemProgressBar += 1

            'заполняем масив цифр по возростанию для правильной последовательности поиска форматов
            GetMinRazmerVsehShablonov()

            ' Adding keeps the table rows, TempSpisokLWPOLYLINE and NomerTempPOLYLINE, and gives
            ' the new rows the next job number. Replacing clears them all and starts numbering at
            ' 1; the later calls of one polyline pick add to what its first call found.
            If .Check_DobavitVtablicu.Checked = True Then
                NomerTempPOLYLINE = NomerTempPOLYLINE
                ' Each appended search takes the next job number, for example job 2 after a first
                ' search numbered 1. NaitiLinii may raise the number further for each file when
                ' jobs per open file is enabled.
                PublicNomerZadanie += 1
            ElseIf StartPoiskSelectPolyline = True Then
                ' Clearing happens only on the first call of a pick. Later Mode 0 calls, with
                ' StartPoiskSelectPolyline False, fall through this whole If and keep the rows and
                ' the temporary polyline list built so far.
                .Print1Tablica.Rows.Clear()
                NomerTempPOLYLINE = 0
                ' Creates a fresh buffer of 100001 slots, indices 0 to 100000, for the temporary
                ' polyline list shared across the calls of one pick.
                ReDim TempSpisokLWPOLYLINE(0 To 100000)
                PublicNomerZadanie = 1
            End If

            ' Progrev False means a real run. EndPoiskSelectPolyline is passed through so that
            ' only the last Mode 0 call does the duplicate check, sorting, totals and messages.
            NaitiLinii(Mode, StartVremia, BBoxVnutriPolyline, EndPoiskSelectPolyline, False)

            'обработка таблицы
            If ParamFormReversObject.Settings.Check_AutoAddTableReversObject.Value = True Then
                ' These follow-up steps run even when NaitiLinii returned early, because every
                ' exit from NaitiLinii comes back here.
                FormReversObjectModul.SubAddTableReversObject(True)
            End If

            'В КОНЦЕ АКТИВАЦИЯ ПРОГРАММЫ
            If ParamFormNastrObshii.Settings.Radio_PoslePoiskActiveRevers.Value = True Then
                ' Brings the program's own window forward after the search when this option is
                ' selected.
                torvolio.API.SubActivationProgram(FormPrint)
            End If

            If ParamFormNastrObshii.Settings.Radio_PoslePoiskActiveCAD.Value = True Then
                ' This option puts the CAD window forward instead. Each setting is read on its
                ' own, so if both are set, both calls run in this order.
                SubActivateCAD()
            End If

            ' Hides the progress form whichever path NaitiLinii took.
            ZagruzkaFormShow = False
        End With
    End Sub

    ''' <summary>
    ''' Performs one search run. It reads the options from FormPrint once, then handles each open
    ''' document that passes the active-document and emptiness checks: it prepares the view, builds
    ''' the selection filter, selects, dispatches every selected object to its handler and processes
    ''' the collected polylines. The closing steps (duplicates, highlighting, sorting, publish
    ''' names, number check, totals, messages) run once per run, and in Mode 0 only on the last call
    ''' of a pick.
    ''' </summary>
    Public Sub NaitiLinii(ByVal Mode As Integer, ByVal StartVremia As TimeSpan, ByVal BBoxVnutriPolyline As BoundingBox, EndPoiskSelectPolyline As Boolean, Progrev As Boolean)
        'mode =1 window
        'mode=5 select all
        'mode=0 polyline из выделения
        On Error Resume Next
        ' A warm-up call returns before anything is read, shown or selected, so it has no visible
        ' effect.
        If Progrev = True Then Exit Sub

        ' nomer1 counts documents that reached the end of the loop body; skipped documents do not
        ' advance it. strnomer carries the same count, as text, into the polyline processing.
        Dim nomer1 As Integer = 0
        Dim strnomer As String = "0"

        ' Third progress step of the five planned in SubNaitiFormati.
        ZagruzkaNameProcess = Lang_PodgotovkaMassiv & " " & Lang_IshodnieDannie
        ZagruzkaItemProgressBar += 1

        ' SPDS attributes are loaded only when the SPDS option is on. The two calls below load
        ' block attribute and stamp coordinate settings on every run, before any object is
        ' handled.
        If FormPrint.Check_UchetSPDS.Checked = True Then
            SubPoluchitSPDSAtributi()
        End If

        ' Both loads run before the document loop, so every document in one run is matched against
        ' the same settings.
        SubGetFormaParamBlockAtributi()
        SubGetAllParamShtampCoordinati()

        With FormPrint

            ' The list is rebuilt on every run: the active scale first, then each ticked extra
            ' scale, each parsed with CDbl_Text.
            ListSpisokMashtab.Clear()

            ' The active scale is added even when other scales are ticked, so the list always has
            ' at least one entry.
            ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_ActivMashtab.Text))
            If .Check_Mashtab1.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab1.Text))
            If .Check_Mashtab2.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab2.Text))
            If .Check_Mashtab3.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab3.Text))
            If .Check_Mashtab4.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab4.Text))
            If .Check_Mashtab5.Checked = True Then ListSpisokMashtab.Add(torvolio.API.CDbl_Text(.Text_Mashtab5.Text))

            ' Sorted ascending, so ProverkaMashtab tries the smallest scale first and, when it
            ' falls back, returns the smallest matching scale. For example, active 100 with extras
            ' 200 and 50 gives 50, 100, 200.
            ListSpisokMashtab.Sort()

            ' The space choice is coded as 1 for model only, 2 for layouts only, 3 for both and 0
            ' for neither. The code later selects the group 67 filter pair and decides whether
            ' viewports are toggled.
            Dim VModeli As Boolean = .Check_VModeli.Checked
            Dim VListe As Boolean = .Check_VListe.Checked
            Dim ViborPrastranstvaPoiskComboBox As Integer = 0
            ' With both boxes ticked the code is 3, and no space pair is added to any branch.
            If VModeli = True And VListe = False Then
                ViborPrastranstvaPoiskComboBox = 1
            ElseIf VModeli = False And VListe = True Then
                ViborPrastranstvaPoiskComboBox = 2
            ElseIf VModeli = True And VListe = True Then
                ViborPrastranstvaPoiskComboBox = 3
            End If

            ' With neither space ticked nothing can be found, so the run ends before any document
            ' is touched and the totals keep their placeholder values.
            If ViborPrastranstvaPoiskComboBox = 0 Then
                ZagruzkaFormShow = False
                Exit Sub
            End If

            ' All form options are read once here, so they stay the same for every document in the
            ' loop even if the form changes during the run.
            Dim VSloe As Boolean = .Check_VSloe.Checked
            Dim ImiaSloya As String = .Combo_ImiaSloyRamka.Text
            Dim PoiskInBlock As Boolean = .Check_UchetBloki.Checked
            Dim PoiskVTable As Boolean = .Check_PoiskTable.Checked
            Dim PoiskMashtabByBlock As Boolean = .Check_MashtabPoBlock.Checked
            Dim BlockPoGabaritu As Boolean = .Check_BlockPoGabaritu.Checked
            Dim UchetVlojeniiBloki As Boolean = .Check_UchetVlojeniiBloki.Checked

            Dim UchetDinamicBloki As Boolean = .Check_UchetDinamicBloki.Checked
            Dim TolkoSAtributami As Boolean = .Check_TolkoSAtributami.Checked
            Dim TolkoSNameBlock As Boolean = .Check_TolkoSNameBlock.Checked
            Dim NameBlock As String = .Text_NameBlock.Text

            Dim BlokiSoSloyami As String = ""
            ' The list of block names whose layers are ignored for dynamic blocks is filled only
            ' when that setting is on; otherwise BlokiSoSloyami keeps its initial value.
            If ParamFormNastrShtampBlock.Settings.Check_IgnorSloiDinamicBloki.Value = True Then
                BlokiSoSloyami = ParamFormNastrShtampBlock.Settings.Text_BlokiIgnorSloi.Value
            End If

            Dim NameInZagruzka As String = Lang_PoiskFormatov
            Dim NameInZagruzkaInBlock As String = Lang_PoiskFormatovInBlock
            Dim NameInZagruzkaInBlockInBlock As String = Lang_PoiskFormatovInBlockInBlock

            'or activnii document
            DocSetThisDrawingAsActive()
            ' The active drawing's identity is captured before the loop repoints ThisDrawing.
            ' Name, window handle and folder are all compared later, so two drawings with the same
            ' name in different folders are still told apart.
            Dim ActiveDocumentName As String = DocGetDrawingNameRashirenie()
            Dim ActiveHWND As String = DocGetHWND()
            Dim ActiveDocumentFolder As String = DocGetFolder()

            Dim IndexViborKomBoxDokument As Integer = 0 '0-activDocument 1-vsedocument
            Dim ObshiiKolichestvoDocumentov As Integer
            ' Highest zero-based document index, used as the progress maximum while nomer1 counts
            ' from 0. For example, three open documents give 2.
            ObshiiKolichestvoDocumentov = AppCAD.Documents.count - 1

            Dim eDocument As Object

            ' Modes 5 and 11 show document-level progress during the loop. Window and polyline
            ' picks keep the form hidden until objects are being processed.
            If Mode = 5 Or Mode = 11 Then
                ZagruzkaNameProcess = Lang_SelectDocument
                ZagruzkaDocName = ""
                ZagruzkaMaximum = ObshiiKolichestvoDocumentov
                ZagruzkaItemProgressBar = nomer1
                ZagruzkaFormShow = True
            End If

            ' ThisDrawing is repointed at each document in turn, so every Doc, Layer, View, Zoom
            ' and selection helper below acts on that document until the next pass.
            For Each eDocument In AppCAD.Documents
                ' Lets the form repaint and handle pending input between documents.
                Application.DoEvents()

                ThisDrawing = eDocument

                Dim HWNDZagruzka As String = DocGetHWND()
                Dim DrawingNameZagruzka As String = DocGetDrawingNameRashirenie()
                Dim FolderZagruzka As String = DocGetFolder()
                Dim IsPutFullPut As String = DocGetFullPut()
                ' The bare file name and the extension are split from the full path once and
                ' passed unchanged to the polyline processing.
                Dim LicnoeImiaDocument As String = Path.GetFileNameWithoutExtension(IsPutFullPut)
                Dim ExtensionZagruzka As String = Path.GetExtension(IsPutFullPut)
                strnomer = nomer1
                ZagruzkaNameProcess = Lang_SelectDocument
                ZagruzkaDocName = DrawingNameZagruzka
                ZagruzkaMaximum = ObshiiKolichestvoDocumentov
                ZagruzkaItemProgressBar = nomer1

                ' The document check applies whenever Radio_DokumentActiv is checked, which
                ' SubSelectWindow always ensures.
                If .Radio_DokumentActiv.Checked = True Then
                    ' If any one of name, folder or handle differs, the document is skipped, so
                    ' only the drawing that was active when the run began is searched.
                    If ActiveDocumentName <> DrawingNameZagruzka Or ActiveDocumentFolder <> FolderZagruzka Or ActiveHWND <> HWNDZagruzka Then
                        Continue For
                    End If
                End If

                ' Drawings with no objects in either model space or paper space are skipped before
                ' any pre-search action runs or any job number is counted.
                If ThisDrawing.ModelSpace.Count = 0 And ThisDrawing.PaperSpace.Count = 0 Then
                    Continue For
                End If

                ' The document is activated before the pre-search action, the zooms and the
                ' selections, which act on the active drawing.
                DocActivateThisDrawing()

                ' The pre-search action receives the full path of the document about to be
                ' searched.
                If .Check_DeystvieStart.Checked = True Then
                    SubStartDeystviePeredPoisk(IsPutFullPut)
                End If

                ' Adds the document count, not 1. Starting from job 1, the first three searched
                ' documents add 0, 1 and 2, giving jobs 1, 2 and 4.
                If ParamFormNastrObshii.Settings.Check_ZadanieVseOpenFile.Value = True Then
                    PublicNomerZadanie += nomer1
                End If

                'получаем имя активной вкладки
                Dim ActiveLayot As String = LayoutGetActiveName()

                ' The save state is read before the coordinate system and view are changed, and is
                ' passed on to the polyline processing.
                Dim SaveDoc As String = DocGetSaveActiveDoc()
                'UCS=WORDLD 
                UCSSetWorld()
                ' The world coordinate system and top view are set so that picked points, box
                ' corners and saved view corners are all in world X and Y.
                VidSetTOP()

                ' The conversion runs before the selection, so the filter below sees its result.
                If ParamFormNastrObshii.Settings.Check_2DPoliLWpoly.Value = True Then
                    Convert2DPoliLWpoly()
                End If

                ' Window picks and polyline windows happen in the CAD window, so that window is
                ' brought forward for them.
                If Mode = 1 Or Mode = 0 Then
                    SubActivateCAD()
                End If

                Dim ImiaSloevDopolnitelnoPoiskFormata As String = ""

                ' Layer filter value. When a layer is required, it is the chosen layer plus the
                ' two fixed format layers. A window search without that option gets no layer
                ' restriction. Every other search uses all available layers plus the two fixed
                ' ones.
                If VSloe = True Then
                    ImiaSloevDopolnitelnoPoiskFormata = ImiaSloya & ",ReversSiberiaFormat,RevOtrezkiFormat"

                ElseIf Mode = 1 Then
                    ImiaSloevDopolnitelnoPoiskFormata = ""
                Else
                    ImiaSloevDopolnitelnoPoiskFormata = ""
                    ' The available-layer list replaces the empty value, and the two fixed layer
                    ' names are appended after it.
                    ImiaSloevDopolnitelnoPoiskFormata = LayerGetSpisokDostupnihSloev()
                    ImiaSloevDopolnitelnoPoiskFormata &= ",ReversSiberiaFormat,RevOtrezkiFormat"
                    ' Drops the first character of the joined string. For a list returned as
                    ' ",A,B", the value becomes "A,B,ReversSiberiaFormat,RevOtrezkiFormat".
                    ImiaSloevDopolnitelnoPoiskFormata = ImiaSloevDopolnitelnoPoiskFormata.Substring(1)
                End If

                ' For AppMarkaCAD 7 and 8 the layer value is replaced: only the chosen layer when
                ' a layer is required, otherwise no layer restriction, so the two fixed layers are
                ' dropped.
                If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then
                    If VSloe = True Then
                        ImiaSloevDopolnitelnoPoiskFormata = ImiaSloya
                    Else
                        ImiaSloevDopolnitelnoPoiskFormata = ""
                    End If
                End If

                ' Viewports are switched off before layouts are searched when the setting is on.
                ' They are switched back on right after an empty selection, or after the objects
                ' have been processed.
                If ViborPrastranstvaPoiskComboBox = 2 Or ViborPrastranstvaPoiskComboBox = 3 Then
                    If ParamFormNastrObshii.Settings.Check_AutoViewportOffOn.Value = True Then
                        ViewportAllOnOff(False)
                    End If
                End If

                ' Frames built from line segments are searched first, with a separate path for
                ' each AppMarkaCAD value. Afterwards the layout that was active before is
                ' reactivated and its name read again, because the filters and the Model checks
                ' below depend on ActiveLayot.
                If .Check_PoiskOtrezkiVramki.Checked = True Then
                    Select Case AppMarkaCAD
                        Case 1
                            '15 марка icad
                            SubStartGIBRIDOtrzkiVramki()
                        Case 2
                            '2 марк nanocad
                            If AppMarkaCAD = 2 And AppCADVersia < 2010 Then
                                torvolio.TopMostMessageBox.Show(MessageLang.MSGPoiskLineOnlyNano10, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                ' For AppMarkaCAD 2 the segment search runs once for each scale in
                                ' the sorted list. Every other value makes a single call with no
                                ' scale.
                                For NomerMashtab = 0 To ListSpisokMashtab.Count - 1
                                    Dim MashtabZnacheniie As Double = ListSpisokMashtab(NomerMashtab)
                                    ' A zero scale, for example from an unparsable extra scale, is
                                    ' not searched.
                                    If MashtabZnacheniie = 0 Then Continue For
                                    SubStartOtrzkiVramki(MashtabZnacheniie)
                                Next
                            End If
                        Case 5
                            '19 марка IntelliCAD
                            SubStartGIBRIDOtrzkiVramki()
                        Case 3
                            '3 марк zwcad
                            SubStartGIBRIDOtrzkiVramki()
                        Case 4
                            '4 марк gstarcad
                            SubStartGIBRIDOtrzkiVramki()
                        Case 7
                            '16 марка BricsCAD
                            SubStartGIBRIDOtrzkiVramki()
                        Case 8
                            '18марка CosBimCAD
                            SubStartGIBRIDOtrzkiVramki()
                        Case Else
                            SubStartGIBRIDOtrzkiVramki()
                    End Select
                    ' Reactivating by name also covers the case where the segment search changed
                    ' the current layout.
                    LayoutActivateByName(ActiveLayot)
                    ActiveLayot = LayoutGetActiveName()
                End If
                Dim SelectionSetPoiskFormata = GetSelectionSetsRandomNameAdd(True)

                ' The filter is two parallel arrays: group codes in FilterTipPoda and values in
                ' FilterZnach, grown one pair at a time with ReDim Preserve. Every pair must be
                ' added to both arrays in the same step, or codes and values fall out of line.
                ' Code -4 marks a logical operator. The whole filter is a single "<OR" group
                ' closed after the last branch, so an object is selected if it matches any branch.
                Dim FilterTipPoda() As Short = New Short() {-4}
                Dim FilterZnach() As Object = New Object() {"<OR"}

                ' AppMarkaCAD 5 and 7 do not get this extra code 0, value 0 pair inside the outer
                ' OR.
                If AppMarkaCAD <> 5 And AppMarkaCAD <> 7 Then
                    'dlia zwcad ignor
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = 0
                End If

                ' Polyline branch: a lightweight or pseudo polyline with 4 to 7 vertices
                ' (optionally closed only), or an old-style polyline (optionally closed only),
                ' combined with the shared conditions added at the end of the branch.
                If .Check_PoiskPoliLinii.Checked = True Then
                    'ПОКА БЕЗ ЭЛИПСА объект ellipse потому что нет внутренего скрипта элипса и почти не используется
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<OR"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    ' Code 0 is the object type. One comma-separated value matches either type
                    ' name.
                    FilterZnach(FilterZnach.Length - 1) = "LWPOLYLINE,SPDSPSEUDOPOLYLINE"

                    ' The ">=" and "<=" operators apply to the code 90 pair that follows, the
                    ' lightweight polyline vertex count. A 4-vertex rectangle passes; a 3-vertex
                    ' triangle or an 8-vertex shape does not.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = ">="

                    ' Lower bound of 4 vertices.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 90
                    FilterZnach(FilterZnach.Length - 1) = 4

                    ' Upper bound of 7 vertices, so polylines with extra corner points still pass.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<="

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 90
                    FilterZnach(FilterZnach.Length - 1) = 7

                    ' Keeps only closed lightweight polylines: code 70 flag 1 (closed) or 129
                    ' (closed plus flag 128, linetype generation).
                    If .Check_TolkoZamknutai.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "<OR"

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 70
                        FilterZnach(FilterZnach.Length - 1) = 1

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 70
                        FilterZnach(FilterZnach.Length - 1) = 129

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "OR>"
                    End If

                    ' Closes the lightweight polyline alternative.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ' Old-style POLYLINE has no vertex-count test.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = "POLYLINE"

                    ' When only closed polylines are wanted, code 70 must be 9 (closed 3D, that is
                    ' 1 + 8) or 1 (closed 2D).
                    If .Check_TolkoZamknutai.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "<OR"

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 70
                        FilterZnach(FilterZnach.Length - 1) = 9

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 70
                        FilterZnach(FilterZnach.Length - 1) = 1

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "OR>"
                    End If

                    ' Closes the old-style polyline alternative.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"

                    ' Closes the OR of the two polyline kinds, so the conditions below apply to
                    ' both.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "OR>"

                    ' Code 60 = 0 keeps only visible objects. AppMarkaCAD 2 gets no visibility
                    ' condition, and every branch below follows the same rule.
                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    ' Code 410 limits the selection to the layout that is active now, by name.
                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    ' Code 67 is the space: 0 for model, 1 for paper. When both spaces are
                    ' searched, no pair is added.
                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    ' Code 1001 requires extended data registered under one of these application
                    ' names.
                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    ' Code 8 is the layer. When the layer value is empty, no layer condition is
                    ' added.
                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ' Ends the polyline branch. Each branch below follows the same pattern inside
                    ' its own AND group: type, visibility, layout, space, extended data and layer
                    ' pairs.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Viewports exist only in layouts, so this branch is built only when layouts are
                ' searched, and it has no space pair.
                If ViborPrastranstvaPoiskComboBox = 2 Or ViborPrastranstvaPoiskComboBox = 3 Then
                    If .Check_PoiskVIEWPORT.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "<AND"

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 0
                        FilterZnach(FilterZnach.Length - 1) = "VIEWPORT"

                        If AppMarkaCAD <> 2 Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 60
                            FilterZnach(FilterZnach.Length - 1) = 0
                        End If

                        If .Check_VAktivnoiVkladke.Checked = True Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 410
                            FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                        End If

                        If .Check_PoiskReversObject.Checked = True Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                            FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                        End If

                        If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 8
                            FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                        End If

                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = -4
                        FilterZnach(FilterZnach.Length - 1) = "AND>"
                    End If
                End If

                ' Block reference branch. When nested blocks are not considered and only blocks
                ' with attributes are wanted, code 66 = 1 (attributes follow) is also required.
                If PoiskInBlock = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    ' Block references are matched by type INSERT; the handler decides later which
                    ' ones are frames.
                    FilterZnach(FilterZnach.Length - 1) = "INSERT"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ' With nested blocks considered, blocks without attributes are also kept here,
                    ' because a frame may sit inside a nested block.
                    If UchetVlojeniiBloki = False Then
                        If TolkoSAtributami = True Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 66
                            FilterZnach(FilterZnach.Length - 1) = 1
                        End If
                    End If
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Table branch; one comma-separated value covers all the listed table type names.
                If PoiskVTable = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    ' Besides the table types, the list includes MCSTABLE2, which the second SPDS
                    ' branch also selects on its own.
                    FilterZnach(FilterZnach.Length - 1) = "ACAD_TABLE,TABLE,SPDSTABLE2,MCSTABLE2"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    If UchetVlojeniiBloki = False Then
                        If TolkoSAtributami = True Then
                            ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                            ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                            FilterTipPoda(FilterTipPoda.Length - 1) = 66
                            FilterZnach(FilterZnach.Length - 1) = 1
                        End If
                    End If
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' External references are also selected as INSERT objects. This branch is a
                ' separate OR alternative, so it can select references that the block branch above
                ' would select too.
                If ParamFormNastrShtampBlock.Settings.Check_UchetVnechSsilki.Value = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = "INSERT"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Branch for named blocks: the typed name or anonymous blocks, optionally only
                ' those with attributes.
                If TolkoSNameBlock = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = "INSERT"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    ' Code 2 is the block name: either the typed name or any name starting with a
                    ' literal "*U", where the backquote escapes the asterisk. That pattern covers
                    ' anonymous block names.
                    FilterTipPoda(FilterTipPoda.Length - 1) = 2
                    FilterZnach(FilterZnach.Length - 1) = NameBlock & ",`*U*"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    If TolkoSAtributami = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 66
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Independent alternative that selects every block reference with attributes (code
                ' 66 = 1), together with the shared conditions.
                If TolkoSAtributami = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = "INSERT"

                    ' Type INSERT plus attributes; this matches whichever block options are off.
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 66
                    FilterZnach(FilterZnach.Length - 1) = 1

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' There are two SPDS branches: this one matches code 301 against the names in the
                ' list, and the next one matches objects of type MCSTABLE2.
                If .Check_UchetSPDS.Checked = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    ' One comma-separated value matches any of the listed names.
                    FilterTipPoda(FilterTipPoda.Length - 1) = 301
                    FilterZnach(FilterZnach.Length - 1) = "Sheet,DrawingName,DrawingName1,DrawingName2,DrawingName3,Drawing type,Drawing type1,Drawing type2,Drawing type3"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If
                ' Second SPDS branch, selecting SPDS tables by type, with the same shared
                ' conditions.
                If .Check_UchetSPDS.Checked = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    FilterZnach(FilterZnach.Length - 1) = "MCSTABLE2"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Proxy branch, with the same shared conditions.
                If .Check_PoiskProxy.Checked = True Then
                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "<AND"

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = 0
                    ' Type names are matched with a wildcard, so any type containing PROXY is
                    ' selected.
                    FilterZnach(FilterZnach.Length - 1) = "*PROXY*"

                    If AppMarkaCAD <> 2 Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 60
                        FilterZnach(FilterZnach.Length - 1) = 0
                    End If

                    If .Check_VAktivnoiVkladke.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 410
                        FilterZnach(FilterZnach.Length - 1) = ActiveLayot
                    End If

                    If ViborPrastranstvaPoiskComboBox = 3 Then
                        'obe
                    ElseIf ViborPrastranstvaPoiskComboBox = 1 Then
                        'model
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 0
                    ElseIf ViborPrastranstvaPoiskComboBox = 2 Then
                        'layout
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 67
                        FilterZnach(FilterZnach.Length - 1) = 1
                    End If

                    If .Check_PoiskReversObject.Checked = True Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 1001
                        FilterZnach(FilterZnach.Length - 1) = "REVERSOBJECT,REVERSFORMAT"
                    End If

                    If ImiaSloevDopolnitelnoPoiskFormata <> "" Then
                        ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                        ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                        FilterTipPoda(FilterTipPoda.Length - 1) = 8
                        FilterZnach(FilterZnach.Length - 1) = ImiaSloevDopolnitelnoPoiskFormata
                    End If

                    ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                    ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                    FilterTipPoda(FilterTipPoda.Length - 1) = -4
                    FilterZnach(FilterZnach.Length - 1) = "AND>"
                End If

                ' Closes the outer "<OR" opened when the arrays were created. A missing or extra
                ' closing operator would break the filter for every branch.
                ReDim Preserve FilterTipPoda(FilterTipPoda.Length - 1 + 1)
                ReDim Preserve FilterZnach(FilterZnach.Length - 1 + 1)
                FilterTipPoda(FilterTipPoda.Length - 1) = -4
                FilterZnach(FilterZnach.Length - 1) = "OR>"

                ' When the first setting is on and the CAD window reports state 2, the window is
                ' switched to state 3.
                If ParamFormNastrObshii.Settings.Check_RazvernutWindowAll.Value = True Then
                    If WindowCADGetState() = 2 Then
                        WindowState(3)
                    End If
                End If

                ' The second setting switches the window to state 3 whatever its current state.
                If ParamFormNastrObshii.Settings.Check_RazvernutWindowState.Value = True Then
                    WindowState(3)
                End If

                ' In a layout, MSpace False makes paper space current, so the selection works on
                ' layout objects rather than inside a viewport.
                If ActiveLayot <> "Model" Then
                    ThisDrawing.MSpace = False
                End If

                ' Zooms to extents before the pick when set, so the whole drawing is visible for
                ' drawing the window.
                If Mode = 1 Then
                    If ParamFormNastrObshii.Settings.Check_ZoomPeredViborRamkoi.Value = True Then
                        ZoomExtents()
                    End If
                End If

                ' Select-all modes zoom to extents first when set.
                If Mode = 5 Or Mode = 11 Then
                    If ParamFormNastrObshii.Settings.Check_ZOOMNaitiFormati.Value = True Then
                        ZoomExtents()
                    End If
                End If

                If Mode = 1 Then
                    ' Waits for the user's on-screen pick and keeps only the objects that pass the
                    ' filter.
                    SelectionSetPoiskFormata.SelectOnScreen(FilterTipPoda, FilterZnach)

                    ' Restarts the clock after the pick, so the elapsed time shown at the end
                    ' covers only processing.
                    StartVremia = Now.TimeOfDay
                End If

                ' Saves the Model view as it is after the pick. X spans the view width and Y the
                ' VIEWSIZE height, both centred on VIEWCTR. For example, VIEWSIZE 450 in a
                ' viewport 1600 by 900 centred on (1000, 500) gives a width of 800, so X runs 600
                ' to 1400 and Y 275 to 725.
                If Mode = 1 And ActiveLayot = "Model" Then
                    Dim CentrEkrana As Object = Nothing
                    CentrEkrana = ThisDrawing.GetVariable("VIEWCTR")
                    ' Only for AppMarkaCAD 1 is the centre passed through TranslateCoordinates,
                    ' with world as both source and target.
                    If AppMarkaCAD = 1 Then
                        CentrEkrana = ThisDrawing.Utility.TranslateCoordinates(CentrEkrana, 0, 0, False)
                    End If

                    Dim ExtensViewportGet As Double = ThisDrawing.GetVariable("VIEWSIZE")
                    Dim HeightExtensGet As Double = ThisDrawing.ActiveViewport.height
                    Dim WidthExtensGet As Double = ThisDrawing.ActiveViewport.width
                    ' The width is derived from the height and the viewport's aspect ratio:
                    ' viewport width × VIEWSIZE ÷ viewport height.
                    Dim WidthExtensCurent As Double = (WidthExtensGet * ExtensViewportGet) / HeightExtensGet

                    ' X corners lie half the width to either side of the centre.
                    KoordinataOkanaViboraStart(0) = CentrEkrana(0) - (WidthExtensCurent / 2)
                    KoordinataOkanaViboraEnd(0) = CentrEkrana(0) + (WidthExtensCurent / 2)

                    ' Y corners lie half of VIEWSIZE below and above the centre.
                    KoordinataOkanaViboraStart(1) = CentrEkrana(1) - (ExtensViewportGet / 2)
                    KoordinataOkanaViboraEnd(1) = CentrEkrana(1) + (ExtensViewportGet / 2)

                    ' Z is set to 0, replacing the seed values from SubSelectWindow.
                    KoordinataOkanaViboraStart(2) = 0
                    KoordinataOkanaViboraEnd(2) = 0
                End If

                Dim ModeSelect As Integer

                ' Select mode 5 selects all objects that match the filter. AppMarkaCAD 7 and 8 are
                ' given mode 11 instead.
                If Mode = 5 Then
                    ModeSelect = Mode
                    If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then 'для бликс bims cad
                        ModeSelect = 11
                    End If

                    ' No corner points are passed for a select-all.
                    SelectionSetPoiskFormata.Select(ModeSelect, , , FilterTipPoda, FilterZnach)
                End If

                ' Mode 0 makes a window selection between the box corners at Z 0. The zoom to the
                ' box comes first, so the window is in view when the selection runs.
                If Mode = 0 Then '0=poiskformativpolyline
                    ' Only the minimum and maximum X and Y of the passed box are used.
                    Dim BBox As Double() = {BBoxVnutriPolyline.MinX, BBoxVnutriPolyline.MinY, 0}
                    Dim BBox1 As Double() = {BBoxVnutriPolyline.MaxX, BBoxVnutriPolyline.MaxY, 0}

                    'делаем активным пространство в котором нарисовано выделенная полиний от 0 
                    ZoomWindow(BBox, BBox1)
                    ' Mode 0 is passed straight through as the Select mode.
                    SelectionSetPoiskFormata.Select(Mode, BBox, BBox1, FilterTipPoda, FilterZnach)
                End If

                ' An empty selection switches the viewports back on.
                If SelectionSetPoiskFormata.Count = 0 Then
                    ' Only when layouts were searched and automatic toggling is on, matching the
                    ' earlier switch-off.
                    If ViborPrastranstvaPoiskComboBox = 2 Or ViborPrastranstvaPoiskComboBox = 3 Then
                        If ParamFormNastrObshii.Settings.Check_AutoViewportOffOn.Value = True Then
                            ViewportAllOnOff(True)
                        End If
                    End If
                End If

                ' Outside auto printing, an empty window is reported and the whole run ends here.
                ' The remaining documents and the closing steps are skipped, but SubNaitiFormati's
                ' follow-up steps still run.
                If FormAutoPrintModulPrint.StartAutoPrint = False Then
                    If Mode = 1 Then
                        If SelectionSetPoiskFormata.Count = 0 Then
                            torvolio.TopMostMessageBox.Show(MessageLang.MSGNotFormanInOblast, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                End If

                ' Any other empty selection just skips this document, and nomer1 is not advanced
                ' for it.
                If SelectionSetPoiskFormata.Count = 0 Then Continue For

                'obrabotka naidennih objektiv
                Dim ColichestvoNailennihFormatov As Integer = 0
                Dim nomerforma As Integer

                ' Hides the document-level progress so the form can be shown again below with
                ' object counts.
                If Mode = 5 Or Mode = 11 Then
                    ZagruzkaFormShow = False
                End If

                ' For a window or polyline pick, the space code is taken from the active layout:
                ' GetLayoutActive 1 gives 1 (model) and 0 gives 2 (layouts). The variable lives
                ' outside the loop, so the new value also drives the viewport switch-on below and
                ' all later documents.
                If Mode = 1 Or Mode = 0 Then
                    Dim Layot As Integer = GetLayoutActive()
                    If Layot = 1 Then ViborPrastranstvaPoiskComboBox = 1
                    If Layot = 0 Then ViborPrastranstvaPoiskComboBox = 2
                End If

                ' The polyline buffer is reset for each document before the object loop, then
                ' trimmed to NomerLWPOLYLINE entries after the loop and processed.
                ReDim SpisokLWPOLYLINE(0 To 100000)
                NomerLWPOLYLINE = 0

                ' Stamp parameters of all templates are loaded per document, and only for the full
                ' search option.
                If FormPrint.Radio_PolniiPoisk.Checked = True Then
                    SubGetAllParamFormaShtamp()
                End If

                nomerforma = 0

                ' Number of selected objects, used as the object progress maximum.
                ColichestvoNailennihFormatov = SelectionSetPoiskFormata.Count
                Dim TekushiiNomer As Integer
                Dim ChastoTaActualInjectTextOnFormat As Integer

                ' CInt rounds halves to the nearest even number: 45 objects give 1.5, which
                ' becomes 2, while 15 give 0.5, which becomes 0.
                ChastoTaActualInjectTextOnFormat = CInt(ColichestvoNailennihFormatov / 30)

                ' The object-level progress starts from 0, with the block counters cleared and the
                ' document name shown.
                ZagruzkaNameProcess = NameInZagruzka
                ZagruzkaItemProgressBar = 0
                ZagruzkaBlockNomer = 0
                ZagruzkaBlockVsego = 0
                ZagruzkaDocName = DrawingNameZagruzka
                ZagruzkaMaximum = SelectionSetPoiskFormata.Count()
                ZagruzkaFormShow = True

                ' Each object is dispatched by ObjectName to exactly one handler. Null entries are
                ' skipped before they are counted.
                For Each acadObj In SelectionSetPoiskFormata
                    If acadObj Is Nothing Then Continue For
                    'выход из обработки если нажата кнопка отмена
                    nomerforma += 1

                    'START OBRABOTKI OBJEKTA   

                    If Prervat = True Then
                        ' On cancel, the progress form is hidden and the run ends at once. Objects
                        ' and documents not yet handled are skipped, and this document's polyline
                        ' list is not processed.
                        ZagruzkaFormShow = False
                        Exit Sub
                    End If

                    ZagruzkaNameProcess = NameInZagruzka
                    ZagruzkaMaximum = ColichestvoNailennihFormatov
                    ZagruzkaItemProgressBar = nomerforma

                    Dim ObjectName As String = acadObj.ObjectName

                    'PolyLine  or  SPDS  or  SPDSSOFT
                    If ObjectName = "AcDbPolyline" Or ObjectName = "AcDb3dPolyline" Or ObjectName = "AcDb2dPolyline" Or ObjectName = "mcsPseudoPolyline" Then
                        ' Lightweight, 3D, 2D and pseudo polylines all go to DobavitPolyline
                        ' together with the space code.
                        FormPrintModulPoiskDobavitPolyline.DobavitPolyline(acadObj, ViborPrastranstvaPoiskComboBox)

                        'viewport
                    ElseIf ObjectName = "AcDbViewport" Then
                        ' Viewports go to their own handler.
                        FormPrintModulPoiskDobavitViewport.DobavitViewport(acadObj, ViborPrastranstvaPoiskComboBox)

                        'SPDSCSOFT
                    ElseIf ObjectName = "mcsDbObjectFormat" Then
                        FormPrintModulPoiskDobavitSPDSCSOFT.DobavitSPDSCSOFT(acadObj, ViborPrastranstvaPoiskComboBox)

                        'ДОБАВЛЯЕМ TABLE
                    ElseIf ObjectName = "AcDbTable" Then
                        FormPrintModulPoiskDobavitTable.DobavitTable(acadObj, ViborPrastranstvaPoiskComboBox)

                        'ДОБАВЛЯЕМ TABLE2 MCS  SPDSCS
                    ElseIf ObjectName = "mcsDbObjectTable2" Then
                        FormPrintModulPoiskDobavitTableSPDSCSOFT.DobavitTableSPDSCSOFT(acadObj, ViborPrastranstvaPoiskComboBox)

                        'PROXY OBJECT
                    ElseIf ObjectName = "AcDbProxyObject" Or ObjectName = "AcDbProxyEntity" Or ObjectName = "AcDbZombieEntity" Then
                        ' Proxy objects, proxy entities and zombie entities share the proxy
                        ' handler.
                        FormPrintModulPoiskDobavitProxy.DobavitProxy(acadObj, ViborPrastranstvaPoiskComboBox)

                    Else
                        'PROCHITAT PARAMETRI BLOKOV
                        If ObjectName = "AcDbBlockReference" Then
                            ' Only block references reach the block handler, which receives the
                            ' document path, all block options, the layer value, the ignored-layer
                            ' block list and the progress captions for nested levels.
                            FormPrintModulPoiskDobavitBlock.DobavitBlock(IsPutFullPut, UchetVlojeniiBloki, BlockPoGabaritu, VSloe, UchetDinamicBloki, TolkoSAtributami, TolkoSNameBlock, PoiskMashtabByBlock, acadObj, ImiaSloevDopolnitelnoPoiskFormata, NameBlock, BlokiSoSloyami, ViborPrastranstvaPoiskComboBox, NameInZagruzkaInBlock, NameInZagruzkaInBlockInBlock)
                        End If
                        ' The block progress counters are cleared after every object that falls to
                        ' this branch, so a nested block count never carries over to the next
                        ' object.
                        ZagruzkaBlockNomer = 0
                        ZagruzkaBlockVsego = 0
                        'END PROCHITAT PARAMETRI BLOKOV
                    End If
                Next

                ' The block counters and the progress form are reset once more after the last
                ' object.
                ZagruzkaBlockNomer = 0
                ZagruzkaBlockVsego = 0
                ZagruzkaFormShow = False

                ' Trims the buffer to the filled count: 12 entries keep indices 0 to 11, and a
                ' count of 0 leaves an empty array.
                ReDim Preserve SpisokLWPOLYLINE(0 To NomerLWPOLYLINE - 1)

                ' Processes this document's polylines using its name, folder, path, extension,
                ' save state and document count text.
                FormPrintModulPoiskObrabotka.ObrabotatParametryLWPOLYLINE(False, strnomer, SaveDoc, FolderZagruzka, IsPutFullPut, DrawingNameZagruzka, LicnoeImiaDocument, ExtensionZagruzka)

                ' For AppMarkaCAD 5 below version 2020, when blocks were searched, the objects on
                ' the ReversZWDynamicBlock layer are deleted first, then the layer itself, since a
                ' layer that still holds objects cannot be removed.
                If AppMarkaCAD = 5 And AppCADVersia < 2020 Then
                    If PoiskInBlock = True Then
                        LayerDeleteAllObject("ReversZWDynamicBlock")
                        LayerDelete("ReversZWDynamicBlock")
                    End If
                End If

                ' Switches the viewports back on after processing, matching the switch-off before
                ' the selection.
                If ViborPrastranstvaPoiskComboBox = 2 Or ViborPrastranstvaPoiskComboBox = 3 Then
                    If ParamFormNastrObshii.Settings.Check_AutoViewportOffOn.Value = True Then
                        ViewportAllOnOff(True)
                    End If
                End If

                ' Returns to the view saved after the window pick, in Model only.
                If Mode = 1 Then
                    If ActiveLayot = "Model" Then
                        ZoomWindow(KoordinataOkanaViboraStart, KoordinataOkanaViboraEnd)
                    End If
                End If

                ' Only documents that got this far are counted.
                nomer1 += 1
            Next

            ' Intermediate calls of a polyline pick stop here, so the duplicate check, sorting,
            ' totals and messages happen once, on the last call.
            If Mode = 0 And EndPoiskSelectPolyline = False Then
                Exit Sub
            End If

            ' The number of ignored duplicates returned here is shown in the final message only
            ' when duplicate frames are set to be ignored.
            Dim IgnorirovanoPoiskDublicatTablePrint As Integer = FormPrintModulPoiskDublicatTablePrint.PoiskDublicatTablePrint()

            ZagruzkaNameProcess = Lang_VidelitFormati
            ' Found frames are highlighted when set. The caption is updated first, so the progress
            ' text names this step.
            If ParamFormNastrObshii.Settings.Check_VidelitPoslePoiska.Value = True Then
                FormPrintModulVidelitRamki.VidelitRamki(True, False)
            End If

            ' Sorting comes after the duplicate check and highlighting, and before the publish
            ' names are taken.
            ZagruzkaNameProcess = Lang_Sortirovka
            'SORTIROVKA
            FormPrintModulSortTablPrint.SortirovkaPrintTablica()

            'получаем имя файла при печати в публикатор

            FormPrintModulPrintPUBLISHCAD.GetNameFilePublish()

            ' Clears the row selection after sorting, so no row stays selected.
            torvolio.Grid.SubVidelitStroku(.Print1Tablica, 0) 'sнимаем выделение со строк

            ' ПРОВЕРКА НОМЕРОВ       
            If ParamFormNastrObshii.Settings.Check_ProverkaOdinakovNomer.Value = True Then
                ' Checks for repeated numbers only when that setting is on.
                FormProverkaNomerModul.ProverkaNomer(False, False)
            End If

            ' Elapsed time since StartVremia; for example, 83 seconds shows as 00:01:23.
            .TXT_VremiaObrabotki.Text = (Now.TimeOfDay - StartVremia).ToString("hh\:mm\:ss") 'вычисляем разницу во времени которая потребовалась для обработки
            ' The total is the table's row count, so when adding is checked it includes rows from
            ' earlier searches.
            .TXT_NaidenoVsego.Text = .Print1Tablica.RowCount.ToString   'печатаем общее количество найденых форматов

            ZagruzkaFormShow = False

            ' Decides whether the completion message is suppressed because printing or publishing
            ' follows.
            Dim StartPrintPublish As Boolean = False

            ' After-search actions run when the actions option is on. If they are set to start
            ' printing or publishing, the completion message below is not shown.
            If .Check_DeystvieStart.Checked = True Then
                SubStartDeystviePoslePoisk()
                If ParamFormDeystvie.Settings.Check_PoslePoiskStartPrintPublish.Value = True Then
                    StartPrintPublish = True
                End If
            End If

            ' A message is shown only when no auto print is running, no printing or publishing
            ' follows, and the end notification is on.
            If FormAutoPrintModulPrint.StartAutoPrint = False Then
                If StartPrintPublish = False Then
                    If ParamFormNastrUvedomlenie.Settings.Check_UvedomleniePoiskRamkiEnd.Value = True Then
                        ' Zero rows shows the help message with video links.
                        If .Print1Tablica.RowCount = 0 Then
                            Dim InfoMessageVideo As String = vbCrLfChr & MessageLang.MSGPoiskComplete & .Print1Tablica.RowCount
                            torvolio.TopMostMessageBox.ShowVideoOk(InfoMessageVideo, NamePrograma, Lang_Help, "https://rutube.ru/video/54f400e42a62e92933cbacf59fdfd8f0/", "https://youtu.be/ly8g-GR2UEk")
                        ElseIf ParamFormNastrObshii.Settings.Check_IgnorDublicatRamka.Value = True Then
                            ' With duplicate frames ignored, the message shows the row count and
                            ' the number of ignored duplicates.
                            torvolio.TopMostMessageBox.Show(MessageLang.MSGPoiskComplete & .Print1Tablica.RowCount & Environment.NewLine & Environment.NewLine & Lang_IgnorirovanoDublicati & IgnorirovanoPoiskDublicatTablePrint, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            ' Otherwise only the row count is shown.
                            torvolio.TopMostMessageBox.Show(MessageLang.MSGPoiskComplete & .Print1Tablica.RowCount, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If

            ' Forces a garbage collection after the run.
            GC.Collect()   'очищает оперативную память

        End With
    End Sub

    ''' <summary>
    ''' Returns the scale from ListSpisokMashtab under which the box fits a template, or 0. A scale
    ''' is a candidate when both sides are at least (MinRazmerVsehShablonov - 2) × scale and (width
    ''' + height) ÷ scale lies within 2 × DopuskShablonov of an entry in RazmerDlinaVsehShablonov.
    ''' Among several candidates, the settings and the corner probes decide; otherwise the first
    ''' candidate is returned, which is the smallest because the list is sorted.
    ''' </summary>
    Public Function ProverkaMashtab(BBox As BoundingBox, BBoxWidth As Double, BBoxHeight As Double) As Double
        'style 18 неопределенка
        Dim ActivMashtab As Double = 0

        '   измеряем в x и y

        Dim ActivMashtabCurent As Double

        ' Candidates are collected in list order, which is ascending.
        Dim SpisokPodhodiaschihMashtob As New List(Of Double)

        ' Each scale in the list is tested on its own.
        For NomerMashtaba = 0 To ListSpisokMashtab.Count - 1

            ActivMashtab = ListSpisokMashtab(NomerMashtaba)

            ' A zero scale would pass the size test for any box and would divide by zero below, so
            ' it is skipped.
            If ActivMashtab = 0 Then Continue For

            ' Size floor: with MinRazmerVsehShablonov 210 and scale 2, any side shorter than 416
            ' rules the scale out.
            If BBoxWidth < (MinRazmerVsehShablonov - 2) * ActivMashtab Then Continue For
            If BBoxHeight < (MinRazmerVsehShablonov - 2) * ActivMashtab Then Continue For

            'проверка по diagonali

            Dim BBoxWidthPodelennayaNaMashtab As Double = BBoxWidth / ActivMashtab
            ' Both sides are converted to sheet units by dividing by the scale.
            Dim BBoxHeightPodelennayaNaMashtab As Double = BBoxHeight / ActivMashtab

            ' Although named a diagonal, this value is half the perimeter in sheet units.
            Dim DiogonalPodelennayaNaMashtab As Double = BBoxWidthPodelennayaNaMashtab + BBoxHeightPodelennayaNaMashtab

            ' Counts the template lengths within ±2 × DopuskShablonov. A 420 by 594 box at scale 2
            ' gives 210 + 297 = 507, so with tolerance 1 any template length from 505 to 509
            ' matches.
            Dim FindedCurentRazmerDlinaVsehShablonov As Double = Array.FindAll(RazmerDlinaVsehShablonov, Function(x) DiogonalPodelennayaNaMashtab >= x - DopuskShablonov * 2 AndAlso DiogonalPodelennayaNaMashtab <= x + DopuskShablonov * 2).Count

            ' One matching template is enough to make the scale a candidate.
            If FindedCurentRazmerDlinaVsehShablonov <> 0 Then
                SpisokPodhodiaschihMashtob.Add(ActivMashtab)
            End If
        Next

        ' The branches below run in order, and the first one that applies returns.
        Dim KolichestvoPodhodiaschihMashtob As Integer = SpisokPodhodiaschihMashtob.Count
        ' No candidate means the function returns 0.
        If KolichestvoPodhodiaschihMashtob = 0 Then
            Return 0
        ElseIf KolichestvoPodhodiaschihMashtob = 1 And SpisokPodhodiaschihMashtob(0) = 1 Then
            ' A single candidate equal to 1 is returned without probing.
            Return SpisokPodhodiaschihMashtob(0)
        ElseIf ParamFormNastrPoiskFormat.Settings.Check_ProverkaOdinMashtab.Value = False AndAlso ListSpisokMashtab.Count = 1 Then
            ' With single-scale checking off and only the active scale in the list, the single
            ' candidate is returned without probing.
            Return SpisokPodhodiaschihMashtob(0)
        ElseIf ParamFormNastrPoiskFormat.Settings.Check_ProverkaMnogoMashtab.Value = True Then

            ' With multi-scale checking on, the first candidate (smallest first) whose corner
            ' probe finds an object is returned.
            For Each ActivMashtabCurent In SpisokPodhodiaschihMashtob

                ' Each probe zooms the drawing to the box.
                If FunctPoiskObjectInUgol(BBox, ActivMashtabCurent) = True Then
                    Return ActivMashtabCurent
                End If
            Next

            'proverka na think line
            For Each ActivMashtabCurent In SpisokPodhodiaschihMashtob
                ' No candidate was confirmed. If a probe at twice, four times, half or a quarter
                ' of any candidate finds an object, the box is rejected with 0. For example,
                ' candidate 50 is also probed at 100, 200, 25 and 12.5.
                If FunctPoiskObjectInUgol(BBox, ActivMashtabCurent * 2) = True Then Return 0
                If FunctPoiskObjectInUgol(BBox, ActivMashtabCurent * 4) = True Then Return 0
                If FunctPoiskObjectInUgol(BBox, ActivMashtabCurent / 2) = True Then Return 0
                If FunctPoiskObjectInUgol(BBox, ActivMashtabCurent / 4) = True Then Return 0
            Next

            ' If no probe found anything, the smallest candidate is returned.
            Return SpisokPodhodiaschihMashtob(0)

        End If
        ' Reached when multi-scale checking is off and neither shortcut above applied; the
        ' smallest candidate is returned.
        Return SpisokPodhodiaschihMashtob(0)
    End Function


    ''' <summary>
    ''' Zooms to the box, then crossing-selects a square with side 2R × scale, centred X × scale to
    ''' the left of and Y × scale above the point (PointX4, PointY4). X, Y and R are the scale-check
    ''' settings. Returns True when any object not on layer RevShowFormat lies in the square.
    ''' </summary>
    Private Function FunctPoiskObjectInUgol(BBox As BoundingBox, MashtabRamki As Double) As Boolean
        'v8
        On Error Resume Next

        Dim BBoxX1 As Double
        Dim BBoxY1 As Double
        Dim BBoxX2 As Double
        Dim BBoxY2 As Double
        Dim DopuskCHertaDlianaMashtabom As Double

        ' Corners 1 and 3 of the box give the zoom window.
        BBoxX1 = BBox.PointX1
        BBoxY1 = BBox.PointY1
        BBoxX2 = BBox.PointX3
        BBoxY2 = BBox.PointY3
        ' Point 4 of the box is the anchor for the probe square.
        DopuskCHertaDlianaMashtabom = BBox.PointX4
        Dim DopuskNaBoxGraniciChertyPriPoiskOdiniakovihblokov = BBox.PointY4

        Dim PointZoom(2) As Double
        Dim PointZoom1(2) As Double

        ' The zoom window is flat, at Z 0.
        PointZoom(0) = BBoxX1
        PointZoom(1) = BBoxY1
        PointZoom(2) = 0

        PointZoom1(0) = BBoxX2
        PointZoom1(1) = BBoxY2
        PointZoom1(2) = 0

        ' Zooming to the box first puts the probe area in view before the selection runs.
        ZoomWindow(PointZoom, PointZoom1)
        ' A set named NaborMashtab left over from an earlier probe is removed first, because
        ' adding a selection set under an existing name fails.
        SelectionSetsDeleteByName("NaborMashtab")

        ' Every probe reuses this one set name.
        Dim SelectionSetCheckMashtab = ThisDrawing.SelectionSets.add("NaborMashtab")
        ' Select mode 1 is a crossing selection, so objects that merely touch the square count as
        ' hits.
        Dim VibPomech As Integer = 1
        Dim TextTipIzmereniia1 As Double
        Dim TextTipIzmereniia2 As Double
        Dim TextTipIzmereniia3 As Double

        ' The offsets and the radius are read from the settings as text and parsed on every call.
        TextTipIzmereniia1 = torvolio.API.CDbl_Text(ParamFormNastrPoiskFormat.Settings.Text_ProverkaMashtabX.Value)
        TextTipIzmereniia2 = torvolio.API.CDbl_Text(ParamFormNastrPoiskFormat.Settings.Text_ProverkaMashtabY.Value)
        TextTipIzmereniia3 = torvolio.API.CDbl_Text(ParamFormNastrPoiskFormat.Settings.Text_ProverkaMashtabRadius.Value)


        Dim TochkaStart(2) As Double
        Dim TochkaEnd(2) As Double
        ' Example: X 5, Y 5, R 1, scale 10 and anchor (1000, 0) give X from 960 to 940 and Y from
        ' 40 to 60, a 20-unit square centred on (950, 50).
        TochkaStart(0) = DopuskCHertaDlianaMashtabom - ((TextTipIzmereniia1 - TextTipIzmereniia3) * MashtabRamki)
        TochkaStart(1) = DopuskNaBoxGraniciChertyPriPoiskOdiniakovihblokov + ((TextTipIzmereniia2 - TextTipIzmereniia3) * MashtabRamki)
        TochkaStart(2) = 0
        TochkaEnd(0) = DopuskCHertaDlianaMashtabom - ((TextTipIzmereniia1 + TextTipIzmereniia3) * MashtabRamki)
        TochkaEnd(1) = DopuskNaBoxGraniciChertyPriPoiskOdiniakovihblokov + ((TextTipIzmereniia2 + TextTipIzmereniia3) * MashtabRamki)
        TochkaEnd(2) = 0

        ' The filter accepts everything whose layer is not RevShowFormat, wrapped in an outer OR.
        Dim FilterTipPoda() As Short = New Short() {-4}
        Dim FilterZnach() As Object = New Object() {"<OR"}

        ' For every AppMarkaCAD value except 5, an extra code 0, value 0 pair is placed inside the
        ' OR.
        If AppMarkaCAD <> 5 Then
            'dlia Рrintitron
            ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
            ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
            FilterTipPoda(FilterTipPoda.Length - 1) = 0
            FilterZnach(FilterZnach.Length - 1) = 0
        End If

        'дальше эта часть работает для всех САПР
        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        ' AND group holding the NOT condition.
        FilterTipPoda(FilterTipPoda.Length - 1) = -4
        FilterZnach(FilterZnach.Length - 1) = "<AND"

        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        FilterTipPoda(FilterTipPoda.Length - 1) = -4
        ' The NOT group excludes the layer named in the next pair.
        FilterZnach(FilterZnach.Length - 1) = "<NOT"

        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        FilterTipPoda(FilterTipPoda.Length - 1) = 8
        FilterZnach(FilterZnach.Length - 1) = "RevShowFormat"

        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        FilterTipPoda(FilterTipPoda.Length - 1) = -4
        FilterZnach(FilterZnach.Length - 1) = "NOT>"

        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        FilterTipPoda(FilterTipPoda.Length - 1) = -4
        FilterZnach(FilterZnach.Length - 1) = "AND>"

        ' Closes the outer OR.
        ReDim Preserve FilterTipPoda(0 To FilterTipPoda.Length - 1 + 1)
        ReDim Preserve FilterZnach(0 To FilterZnach.Length - 1 + 1)
        FilterTipPoda(FilterTipPoda.Length - 1) = -4
        FilterZnach(FilterZnach.Length - 1) = "OR>"

        ' The selection is made with the crossing mode, between the two computed corners.
        SelectionSetCheckMashtab.Select(VibPomech, TochkaStart, TochkaEnd, FilterTipPoda, FilterZnach)

        ' Any hit in the square confirms the scale.
        If SelectionSetCheckMashtab.Count > 0 Then
            Return True
        End If

        Return False


    End Function

    ''' <summary>
    ''' Runs the same size and half-perimeter tests as ProverkaMashtab, but for one given scale and
    ''' without any probing. Returns that scale on a match and 0 otherwise; a zero scale returns 0
    ''' at once.
    ''' </summary>
    Public Function ProverkaMashtabByBlock(ActivMashtab As Double, BBoxWidth As Double, BBoxHeight As Double) As Double
        'style 18 неопределенка

        '   измеряем в x и y

        If ActivMashtab = 0 Then Return 0

        ' For example, MinRazmerVsehShablonov 210 and scale 1 require both sides to be at least
        ' 208.
        If BBoxWidth < (MinRazmerVsehShablonov - 2) * ActivMashtab Then Return 0
        If BBoxHeight < (MinRazmerVsehShablonov - 2) * ActivMashtab Then Return 0

        'проверка по diagonali
        Dim BBoxWidthPodelennayaNaMashtab As Double = BBoxWidth / ActivMashtab
        ' Both sides are converted to sheet units by dividing by the scale.
        Dim BBoxHeightPodelennayaNaMashtab As Double = BBoxHeight / ActivMashtab

        ' Width plus height in sheet units, compared with the template lengths.
        Dim DiogonalPodelennayaNaMashtab As Double = BBoxWidthPodelennayaNaMashtab + BBoxHeightPodelennayaNaMashtab

        ' Any template length within ±2 × DopuskShablonov of (width + height) ÷ scale counts as a
        ' match.
        Dim FindedCurentRazmerDlinaVsehShablonov As Double = Array.FindAll(RazmerDlinaVsehShablonov, Function(x) DiogonalPodelennayaNaMashtab >= x - DopuskShablonov * 2 AndAlso DiogonalPodelennayaNaMashtab <= x + DopuskShablonov * 2).Count

        ' With no matching template, the function returns 0.
        If FindedCurentRazmerDlinaVsehShablonov = 0 Then
            Return 0
        Else

            Return ActivMashtab
        End If

    End Function

End Module
