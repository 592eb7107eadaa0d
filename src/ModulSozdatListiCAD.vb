''' <summary>
''' Builds paper-space layouts with viewports in the open CAD drawings, one per frame row copied
''' from the print table, and optionally sets each layout's print settings. ZapolnitTablSozdatListi
''' fills the form grid first and gives every row a cleaned tab name. StartLayoutAdd runs the rest
''' in a fixed order: it optionally deletes old layouts, creates the layouts and viewports, then
''' switches the viewports on, and finally removes the temporary layout. Viewport handles collected
''' per drawing in ViewportslDict link the creation step to the switch-on step. Progress goes
''' through the shared Zagruzka* variables, and the Prervat flag can stop the creation loop.
''' </summary>
Module ModulSozdatListiCAD
    ''' <summary>
    ''' Index of the grid column that receives the generated tab name. Every cell of a row is copied
    ''' from the print table first, so the name then overwrites whatever that table keeps in column
    ''' 0.
    ''' </summary>
    Public SozdatListiColumnNameVkladka As Integer = 0
    ''' <summary>
    ''' Заполнение табл cписка листов выбранными документами
    ''' </summary>
    ''' <param name="FormSozdatListi"></param>
    ''' <remarks></remarks>
    Public Sub ZapolnitTablSozdatListi(ByRef FormSozdatListi As FormTempSozdatListi)
        ' Any failing step is skipped and the next line runs, so a bad column index or conversion
        ' leaves the grid partly filled instead of stopping the fill.
        On Error Resume Next

        With FormSozdatListi
            .Tablica.Rows.Clear()

            ' The grid mirrors the print table's column layout, so column constants such as
            ' StolbecPrinter point at the same data in both grids.
            .Tablica.ColumnCount = FormPrint.Print1Tablica.ColumnCount

            For i = 0 To FormPrint.Print1Tablica.ColumnCount - 1
                .Tablica.Columns.Item(i).HeaderText = FormPrint.Print1Tablica.Columns.Item(i).HeaderText
                .Tablica.Columns.Item(i).Visible = False
                .Tablica.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            ' All columns were hidden above; only the tab name, printer, paper and plot style
            ' columns are shown here.
            .Tablica.Columns.Item(SozdatListiColumnNameVkladka).Visible = True
            .Tablica.Columns.Item(StolbecPrinter).Visible = True
            .Tablica.Columns.Item(StolbecPechatNaListe).Visible = True
            .Tablica.Columns.Item(StolbecStilPechati).Visible = True

            .Tablica.Columns.Item(SozdatListiColumnNameVkladka).HeaderText = FormSozdatListi.TXT_NameFile.Text

            Dim StrokaNameFile = FormSozdatListi.Text_StrokaNameFile.Text

            ' Nothing is turned into "" so that the next test catches both cases; an empty pattern
            ' falls back to "10".
            If String.IsNullOrEmpty(StrokaNameFile) = True Then
                StrokaNameFile = ""
            End If

            If StrokaNameFile = "" Then
                StrokaNameFile = "10"
            End If


            Dim Razdelitel = FormSozdatListi.Text_Razdelitel.Text

            ' A Nothing separator becomes "", so GetName always receives a string.
            If String.IsNullOrEmpty(Razdelitel) = True Then
                Razdelitel = ""
            End If

            Dim Increment As Integer = 1

            ' The parsed start number is stored in an Integer, so a fractional value is rounded.
            ' It rises by one per row: with a start of 5, rows 0, 1 and 2 get 5, 6 and 7.
            Increment = torvolio.API.CDbl_Text(FormSozdatListi.Control_NomerName.Text_StartNomer.Text)

            For i = 0 To FormPrint.Print1Tablica.RowCount - 1

                ' One grid row is added per print-table row, so grid row i matches source row i
                ' for the cell copy and the name below.
                .Tablica.Rows.Add("")

                For k = 0 To FormPrint.Print1Tablica.ColumnCount - 1
                    .Tablica.Item(k, i).Value = FormPrint.Print1Tablica.Item(k, i).Value
                Next

                Dim Prefix As Boolean = True

                Dim NowName = FormSozdatListi.Control_NomerName.GetName(FormPrint.Print1Tablica, StrokaNameFile, i, Increment, Razdelitel, Prefix, "", "")

                ' Select Case True takes the first settings radio whose value is True and replaces
                ' special characters with "_", with a space, or with nothing. If none is set, the
                ' name is left as it is.
                Select Case True
                    Case Is = ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                        NowName = CpecSimvolZamenaCAD(NowName, "_")
                    Case Is = ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                        NowName = CpecSimvolZamenaCAD(NowName, " ")
                    Case Is = ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                        NowName = CpecSimvolZamenaCAD(NowName, "")
                End Select

                ' The name is passed with the grid, row index and name column to ProverkaCopyItem,
                ' and its result replaces the name before anything is written to the row's cell.
                NowName = torvolio.Grid.ProverkaCopyItem(.Tablica, i, SozdatListiColumnNameVkladka, NowName, "")

                NowName = torvolio.API.CStr_TolkoTochka(NowName)

                .Tablica.Item(SozdatListiColumnNameVkladka, i).Value = NowName

                Increment = Increment + 1
            Next

            ' Each stored name goes to FileDlinaProverka255, and the loop stops at the first name
            ' it rejects, so later names are not checked.
            For i = 0 To .Tablica.Rows.Count - 1
                Dim itemname As String = .Tablica.Item(SozdatListiColumnNameVkladka, i).Value

                If FileDlinaProverka255(itemname) = False Then Exit For
            Next
        End With

        ' Selects the first row of the filled grid.
        torvolio.Grid.SubVidelitStroku(FormSozdatListi.Tablica, 0)
    End Sub
    ''' <summary>
    ''' Removes the temporary layout that DeleteOldLayout added, visiting each distinct drawing
    ''' named in the grid once. It then returns to the drawing that was active before, on its model
    ''' tab.
    ''' </summary>
    Private Sub DeleteTempLayoutInAllDocuments(ByRef FormSozdatListi As FormTempSozdatListi)
        On Error Resume Next

        Dim ListDoc As New List(Of String)
        With FormSozdatListi.Tablica
            For i = 0 To .Rows.Count - 1
                ' Empty or Nothing paths become "" and are skipped. The Contains check keeps one
                ' entry per drawing even when many rows share it.
                Dim itemDocFullPut = torvolio.API.CStr_IsNothingNullEmptyToStr(.Item(StolbecDrawingFullPut, i).Value)

                If itemDocFullPut <> "" Then
                    If ListDoc.Contains(itemDocFullPut) = False Then
                        ListDoc.Add(itemDocFullPut)
                    End If
                End If
            Next
        End With

        ' With no drawing paths, the progress form is never shown.
        If ListDoc.Count = 0 Then Exit Sub

        ZagruzkaNameProcess = LangAllModul.Lang_Delete & " " & LangAllModul.Lang_Shablon
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ' The progress maximum is the number of distinct drawings, and each one counts as a step
        ' even when it cannot be activated.
        ZagruzkaMaximum = ListDoc.Count
        ZagruzkaFormShow = True

        ' The current drawing is remembered so that it can be reactivated after the loop.
        Dim FullPutActiveDoc = ModulAPICAD.DocGetFullPut()

        For Each docname In ListDoc

            ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

            If ModulAPICAD.DocActivate(docname) = False Then
                Continue For
            End If

            ' The model tab is made current first, so the temporary layout is not the current tab
            ' while it is deleted.
            ModulAPICAD.LayoutModelActivate()

            If ModulAPICAD.LayoutCheckName(NameTempLayout) = True Then
                ModulAPICAD.LayoutDeleteByName(NameTempLayout)
            End If
        Next

        ModulAPICAD.DocActivate(FullPutActiveDoc)

        ModulAPICAD.LayoutModelActivate()

        ZagruzkaFormShow = False
    End Sub
    ''' <summary>
    ''' Maps a drawing's full path to the handles of the viewports created in it. StartLayoutAdd
    ''' clears it, StartCreateLayouts fills it, and VewportsDictOn reads it afterwards.
    ''' </summary>
    Private ViewportslDict As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' Name of the placeholder layout. DeleteOldLayout adds it, skips it while deleting, and
    ''' DeleteTempLayoutInAllDocuments removes it at the end.
    ''' </summary>
    Private NameTempLayout As String = "Temp000"
    ''' <summary>
    ''' For each distinct drawing in the grid, adds the temporary layout and then deletes every
    ''' other paper layout, so the drawing never runs out of layouts. Drawings that cannot be
    ''' activated are left untouched.
    ''' </summary>
    Private Sub DeleteOldLayout(ByRef FormSozdatListi As FormTempSozdatListi)
        On Error Resume Next

        Dim ListDoc As New List(Of String)
        With FormSozdatListi.Tablica
            For i = 0 To .Rows.Count - 1
                Dim itemDocFullPut = torvolio.API.CStr_IsNothingNullEmptyToStr(.Item(StolbecDrawingFullPut, i).Value)

                If itemDocFullPut <> "" Then
                    If ListDoc.Contains(itemDocFullPut) = False Then
                        ListDoc.Add(itemDocFullPut)
                    End If
                End If
            Next
        End With

        If ListDoc.Count = 0 Then Exit Sub

        Dim FullPutActiveDoc = ModulAPICAD.DocGetFullPut()

        For Each docname In ListDoc

            If ModulAPICAD.DocActivate(docname) = False Then
                Continue For
            End If

            ModulAPICAD.LayoutModelActivate()

            ZagruzkaNameProcess = LangAllModul.Lang_SozdatListiSelectFormatov
            ZagruzkaItemProgressBar = 0
            ZagruzkaDocName = docname
            ' The progress maximum is taken before the temporary layout is added, so it counts the
            ' layouts that existed then.
            ZagruzkaMaximum = ThisDrawing.Layouts.Count
            ZagruzkaFormShow = True

            ' The placeholder is added before the deletions, so the drawing still has a paper
            ' layout after all the old ones are gone.
            ModulAPICAD.LayoutAdd(NameTempLayout, False, False)

            ' The loop runs from the last index down because each deletion shifts the items after
            ' it. Going forward with layouts at 1, 2 and 3, deleting 1 would move the old 2 into
            ' slot 1, and the next pass would skip it.
            For i As Integer = ThisDrawing.Layouts.Count - 1 To 0 Step -1

                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

                Dim itemLayoutName As String = ThisDrawing.Layouts.Item(i).Name

                ' The model tab and the placeholder are skipped by name; only the other paper
                ' layouts are deleted.
                If itemLayoutName = "Model" Then Continue For
                If itemLayoutName = NameTempLayout Then Continue For

                ThisDrawing.Layouts.Item(i).Delete()

            Next

            ZagruzkaFormShow = False
        Next

        ModulAPICAD.DocActivate(FullPutActiveDoc)
        ModulAPICAD.LayoutModelActivate()
    End Sub
    ''' <summary>
    ''' Switches on the viewports created in this run, drawing by drawing. A drawing is activated
    ''' only when its path differs from the last one. Each viewport's annotation scales are read
    ''' before ViewportOn is set and written back after Update, so the same scales remain once it is
    ''' on.
    ''' </summary>
    Private Sub VewportsDictOn()
        On Error Resume Next

        ZagruzkaNameProcess = LangAllModul.Lang_VkluchitViewports
        ZagruzkaItemProgressBar = 1
        ZagruzkaDocName = ""
        ZagruzkaMaximum = 2
        ZagruzkaFormShow = True

        ModulAPICAD.LayoutModelActivate()

        Dim ActiveDocFullPut = ModulAPICAD.DocGetFullPut()

        For Each itemKey In ViewportslDict
            Dim ViewfullPut = itemKey.Key
            Dim ViewportList = itemKey.Value

            ZagruzkaMaximum = ViewportslDict.Sum(Function(doc) doc.Key.Count)

            ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

            ' ActiveDocFullPut tracks the last activated drawing, so consecutive entries for the
            ' same path do not reactivate it.
            If ViewfullPut <> ActiveDocFullPut Then
                ModulAPICAD.DocActivate(ViewfullPut)
                ModulAPICAD.LayoutModelActivate()
                ActiveDocFullPut = ViewfullPut
            End If

            ' Progress restarts for each drawing and counts that drawing's viewports.
            ZagruzkaItemProgressBar = 0
            ZagruzkaMaximum = ViewportList.Count

            For Each itemViewport In ViewportList

                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

                ' The stored handle is turned back into an object; handles that do not resolve
                ' give Nothing and are skipped.
                Dim NewObject = ModulAPICAD.GetObjectHWNDToObject(itemViewport)

                If NewObject Is Nothing Then Continue For

                Dim NewScale = NewObject.GetAnnotationScales()

                NewObject.ViewportOn = True
                NewObject.Update()
                NewObject.SetAnnotationScales(NewScale)
            Next
        Next

        ZagruzkaFormShow = False
    End Sub
    ''' <summary>
    ''' Entry point for layout creation. It stops before changing anything when the grid is empty or
    ''' no CAD connection is available. Otherwise it runs deletion, creation, switch-on and cleanup
    ''' in that order, between turning ViewportAutoOnOff off and back on.
    ''' </summary>
    Public Sub StartLayoutAdd(ByRef FormSozdatListi As FormTempSozdatListi)
        On Error Resume Next

        ' Cleared at the start so that a cancellation from an earlier run does not stop this one.
        Prervat = False

        If FormSozdatListi.Tablica.Rows.Count = 0 Then Exit Sub

        If GetCADPodklusen(True) = False Then Exit Sub

        ' Turned off for the whole run and turned back on after cleanup. With On Error Resume Next
        ' that later call still runs if a step in between fails.
        ModulAPICAD.ViewportAutoOnOff(False)

        ' The same checkbox controls the deletion here and the removal of the placeholder below.
        ' Old layouts are deleted only when it is checked, and only then does the placeholder need
        ' removing.
        If FormSozdatListi.Check_UdalitListi.Checked = True Then

            DeleteOldLayout(FormSozdatListi)
        End If

        ' Cleared before creation so that viewports from a previous run are not switched on again.
        ViewportslDict.Clear()

        StartCreateLayouts(FormSozdatListi)

        ' Viewports are created switched off and are turned on only after every layout exists.
        VewportsDictOn()

        If FormSozdatListi.Check_UdalitListi.Checked = True Then

            DeleteTempLayoutInAllDocuments(FormSozdatListi)
        End If

        ModulAPICAD.ViewportAutoOnOff(True)

        ' The completion message appears only when the run was not interrupted and the
        ' notification setting is on.
        If Prervat = False Then
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieSozdatListi.Value = True Then
                torvolio.TopMostMessageBox.Show(LangAllModul.Lang_ProcessCompleted, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub
    ''' <summary>
    ''' For each grid row, reads the frame's corner coordinates and activates the row's drawing. It
    ''' then gets a layout, adds a scaled viewport centred on the frame, records the viewport
    ''' handle, optionally applies print settings, and zooms to extents. With Radio_ViewportOne each
    ''' row gets its own layout named from the row. With Radio_ViewportAll one layout named from row
    ''' 0 receives every viewport, stacked downward.
    ''' </summary>
    Public Sub StartCreateLayouts(ByRef FormSozdatListi As FormTempSozdatListi)
        On Error Resume Next

        With FormSozdatListi

            ' These track the drawing that is currently active, so DocActivate is called only when
            ' a row's path differs from it.
            Dim FullPutLastActiveDoc = ""
            Dim FullPutActiveDoc = ModulAPICAD.DocGetFullPut()

            Dim MashtabBumaga = torvolio.API.CDbl_Text(.Text_MashtabBumaga.Text)

            Dim MashtabModel = torvolio.API.CDbl_Text(.Text_MashtabModel.Text)

            ' Viewport scale is paper divided by model: with paper 1 and model 100 it is 0.01, so
            ' a 5000-unit frame becomes 50 paper units.
            Dim MashtabViewport As Double = MashtabBumaga / MashtabModel

            Dim IntervalY = torvolio.API.CDbl_Text(.Text_IntervalY.Text)

            Dim RamkaPrirachenie = torvolio.API.CDbl_Text(.Text_RamkaPrirachenie.Text)

            '#######################Заведение шаблона###############################
            Dim MashtabAnnotation = ""

            ' The annotation scale stays empty, which means it is left unchanged, or becomes
            ' "paper:model" from the viewport fields or from the separate annotation fields, for
            ' example "1:100". If several radios were checked, the last test wins.
            If .Radio_MashtabAnnotNo.Checked = True Then
                MashtabAnnotation = ""
            End If

            If .Radio_MashtabAnnotByViewport.Checked = True Then
                MashtabAnnotation = .Text_MashtabBumaga.Text & ":" & .Text_MashtabModel.Text
            End If

            If .Radio_MashtabAnnotZadano.Checked = True Then
                MashtabAnnotation = .Text_MashtabAnnotationBumaga.Text & ":" & .Text_MashtabAnnotationModel.Text
            End If

            Dim NameLayerViewport As String = .Text_NameSloiViewport.Text

            ' An empty layer name falls back to Defpoints. A missing layer is created switched on,
            ' unlocked, thawed and not plotted.
            If NameLayerViewport = "" Then NameLayerViewport = "Defpoints"

            If LayerNameSushestvuet(NameLayerViewport) = False Then

                ModulAPICAD.LayerAdd(NameLayerViewport, ModulAPICAD.LayerOnTrue, ModulAPICAD.LayerLockFalse, ModulAPICAD.LayerFreezeFalse, "", "", ModulAPICAD.LayerPlotFalse, ModulAPICAD.LayerActivateFalse)

            End If

            Dim NewLayoutViewports As Object = Nothing
            Dim NewLayoutViewportsName As String = ""

            ' In single-layout mode the layout is created once from row 0's name. If the CAD
            ' returns a different name, the actual one is kept so that later lookups by name find
            ' it.
            If .Radio_ViewportAll.Checked = True Then
                NewLayoutViewportsName = .Tablica.Item(SozdatListiColumnNameVkladka, 0).Value
                NewLayoutViewports = SozdatLayout(NewLayoutViewportsName)

                If NewLayoutViewportsName <> NewLayoutViewports.Name Then
                    NewLayoutViewportsName = NewLayoutViewports.Name
                End If
            End If

            ' Both coordinates default to 0. X stays 0, so stacked viewports share a left edge;
            ' InsertPointYOnListFirst holds the top of the next slot.
            Dim InsertPointLX As Double, InsertPointLY As Double
            Dim InsertPointYOnListFirst = InsertPointLY

            ZagruzkaNameProcess = LangAllModul.Lang_SozdatListiSelectFormatov
            ZagruzkaItemProgressBar = 0
            ZagruzkaDocName = ""
            ZagruzkaMaximum = .Tablica.Rows.Count
            ZagruzkaFormShow = True

            For i = 0 To .Tablica.Rows.Count - 1

                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

                Dim NameListDoc = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecNameDoc, i).Value)
                Dim NumOfCopy As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecKolichestvo, i).Value)

                Dim NamePlotProizvolzhennogo As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecPechatNaListe, i).Value)

                Dim NamePlotDevice As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecPrinter, i).Value)

                Dim NamePlotStile As String = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecStilPechati, i).Value)
                Dim Mashtab = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecMashtabPechati, i).Value)
                Dim SmechPechati = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecSmecheniePechati, i).Value)
                Dim OrientListaVert = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecOrientaciaLista, i).Value)
                Dim PerevorotLista = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecPerevorotLista, i).Value)
                Dim DocFolder = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecDrawingFolder, i).Value)
                Dim DocFullPut = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecDrawingFullPut, i).Value)
                Dim MashtabRamki = CDbl(torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(StolbecMashtabRamki, i).Value))

                '######################### Подготовка к созданию листов###############
                ZagruzkaDocName = NameListDoc

                ' Missing corner coordinates become 0.
                Dim XminTochno As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(StolbecTochnoMinUgolTochkaX, i).Value)
                Dim YminTochno As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(StolbecTochnoMinUgolTochkaY, i).Value)

                Dim XmaxTochno As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(StolbecTochnoMaxUgolTochkaX, i).Value)
                Dim YmaxTochno As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(.Tablica.Item(StolbecTochnoMaxUgolTochkaY, i).Value)

                Dim TxtViewportListName = torvolio.API.CStr_IsNothingNullEmptyToStr(.Tablica.Item(SozdatListiColumnNameVkladka, i).Value)

                Dim DeltaX = XmaxTochno - XminTochno
                Dim DeltaY = YmaxTochno - YminTochno

                ' The frame centre is the midpoint of its corners: Xmin 100 and Xmax 520 give a
                ' centre X of 310.
                Dim CenterDrawingX = XminTochno + ((XmaxTochno - XminTochno) / 2)
                Dim CenterDrawingY = YminTochno + ((YmaxTochno - YminTochno) / 2)

                ' The drawing is switched only for a non-empty path that differs from the active
                ' one. If activation fails the trackers stay unchanged, and the viewport goes into
                ' whichever drawing is current.
                If DocFullPut <> "" Then
                    If DocFullPut <> FullPutActiveDoc Then
                        If DocFullPut <> FullPutLastActiveDoc Then
                            If DocActivate(DocFullPut) = True Then
                                FullPutLastActiveDoc = DocFullPut
                                FullPutActiveDoc = DocFullPut
                            End If
                        End If
                    End If
                End If

                ' In per-row mode SozdatLayout creates or reuses and empties a layout named after
                ' the row. Its actual name is kept for the viewport lookup.
                If .Radio_ViewportOne.Checked = True Then
                    NewLayoutViewportsName = .Tablica.Item(SozdatListiColumnNameVkladka, i).Value
                    NewLayoutViewports = SozdatLayout(NewLayoutViewportsName)

                    If NewLayoutViewportsName <> NewLayoutViewports.Name Then
                        NewLayoutViewportsName = NewLayoutViewports.Name
                    End If
                End If

                ' Each viewport is placed below the previous one. A frame of height 400 at scale
                ' 0.01 is 4 high, so its lower edge is at 0 - 4 = -4, and with an IntervalY of 2
                ' the next top is -6.
                If .Radio_ViewportAll.Checked = True Then
                    DeltaY = DeltaY * MashtabViewport
                    InsertPointLY = InsertPointYOnListFirst - DeltaY
                    InsertPointYOnListFirst = InsertPointLY - IntervalY
                End If

                ' Width and height start in model units. With Radio_MasshtabPoVieport both are
                ' converted to paper units, and the height is recomputed from the raw corners so
                ' that the earlier scaling in single-layout mode is not applied twice.
                Dim VportilklWidth As Double = DeltaX
                Dim VportilklHeight As Double = DeltaY

                If FormSozdatListi.Radio_MasshtabPoVieport.Checked = True Then
                    VportilklWidth = VportilklWidth * MashtabViewport
                    VportilklHeight = (YmaxTochno - YminTochno) * MashtabViewport
                End If

                ' The margin is added on each side: 400 by 300 with a margin of 5 becomes 410 by
                ' 310.
                VportilklWidth = VportilklWidth + (RamkaPrirachenie * 2)
                VportilklHeight = VportilklHeight + (RamkaPrirachenie * 2)

                '######################### Создание листов############################
                Dim NewViewport = SozdatViewport(FormSozdatListi, NewLayoutViewportsName, NewLayoutViewports, NameLayerViewport, MashtabViewport, MashtabAnnotation, CenterDrawingX, CenterDrawingY, VportilklHeight, VportilklWidth, InsertPointLX, InsertPointLY)

                ' If the viewport could not be created, the row is skipped entirely, including
                ' print settings, zoom and the Prervat check.
                If NewViewport Is Nothing Then Continue For

                Dim NewViewportHWND As String = ModulAPICAD.ObjectGetObjectHWND(NewViewport)

                ' Handles are grouped under the row's drawing path for VewportsDictOn.
                If ViewportslDict.ContainsKey(DocFullPut) = True Then
                    ViewportslDict(DocFullPut).Add(NewViewportHWND)
                Else
                    ViewportslDict(DocFullPut) = New List(Of String) From {NewViewportHWND}
                End If

                '########################Сохранение параметров#######################
                If .Check_DobavitPrinter.Checked = True Then
                    ' In single-layout mode this targets the same layout on every row, so later
                    ' rows overwrite earlier settings.
                    SozdatParamPrintLayout(FormSozdatListi, NewLayoutViewports, NumOfCopy, NamePlotProizvolzhennogo, NamePlotDevice, NamePlotStile, Mashtab, SmechPechati, OrientListaVert, MashtabRamki)
                End If

                ModulAPICAD.ZoomExtents()

                ' Prervat is checked after each finished row, so the current row completes before
                ' the loop stops.
                If Prervat = True Then

                    Exit For
                End If
            Next

            ZagruzkaFormShow = False
        End With
    End Sub
    ''' <summary>
    ''' Reuses the active layout when it already has the requested name; otherwise it adds one. It
    ''' then makes the layout current and deletes all of its objects, so the viewport goes onto an
    ''' empty sheet.
    ''' </summary>
    Private Function SozdatLayout(ByRef NameNewLayout As String) As Object
        On Error Resume Next

        '#######################Создание нового листа#######################
        Dim LayoutNew As Object
        Dim ActiveLayout = ModulAPICAD.LayoutGetActiveName()

        If ActiveLayout = NameNewLayout Then
            LayoutNew = ModulAPICAD.LayoutGetActiveObject()
        Else
            LayoutNew = ModulAPICAD.LayoutAdd(NameNewLayout, False, True)
        End If

        ModulAPICAD.LayoutActivateByName(NameNewLayout)

        ModulAPICAD.LayoutDeleteAllObjectByName(NameNewLayout)

        Return LayoutNew
    End Function

    ''' <summary>
    ''' Adds a switched-off paper-space viewport whose lower-left corner is at the given point. It
    ''' gives the viewport a top-down direction and the custom scale, centres it on the frame in
    ''' model space, and puts it on the given layer. It optionally locks the display and optionally
    ''' sets the annotation scale. It returns the viewport, or Nothing when it could not be added.
    ''' </summary>
    Private Function SozdatViewport(ByRef FormSozdatListi As FormTempSozdatListi, ByVal NameNewLayout As String, ByVal LayoutNew As Object, ByVal NameLayerViewport As String,
                                    ByVal NewMashtab As Double, ByVal MashtabAnnotation As String,
                                    ByVal ModelCentrX As Double, ByVal ModelCentrY As Double,
                                    ByVal ViewportHeight As Double, ByVal ViewportWidth As Double, ByVal ViewportInsertPointX As Double, ByVal ViewportInsertPointY As Double) As Object
        On Error Resume Next

        '############################## Создание видового экрана######################
        Dim InsertPointL(2) As Double
        ' The given point is the lower-left corner and AddPViewport needs the centre: corner (0,
        ' -4) with size 4.1 by 3.1 gives a centre of (2.05, -2.45).
        InsertPointL(0) = ViewportInsertPointX + ViewportWidth / 2
        InsertPointL(1) = ViewportInsertPointY + ViewportHeight / 2
        InsertPointL(2) = 0

        Dim Vport3D As Object
        Select Case AppMarkaCAD
            Case 5
                Vport3D = ThisDrawing.Layouts(LayoutNew.Name).Block.AddPViewport(InsertPointL, ViewportWidth, ViewportHeight)
            Case Else
                Vport3D = ThisDrawing.Layouts.Item(NameNewLayout).Block.AddPViewport(InsertPointL, ViewportWidth, ViewportHeight)
        End Select
        ' With On Error Resume Next a failed AddPViewport leaves Vport3D as Nothing, which the
        ' caller skips.
        If Vport3D Is Nothing Then Return Nothing

        ' The viewport stays off while it is set up; VewportsDictOn turns it on after all layouts
        ' are built.
        Vport3D.Display(False)
        Dim DirectionV(2) As Double
        DirectionV(0) = 0
        DirectionV(1) = 0
        DirectionV(2) = 1
        Vport3D.Direction = DirectionV
        ' StandardScale is set to custom except when AppMarkaCAD is 3 with a version below 2025;
        ' there only CustomScale is written.
        Select Case AppMarkaCAD
            Case 3
                If AppCADVersia >= 2025 Then
                    Vport3D.StandardScale = ModulAPICADEnum.AcViewportScale.acVpCustomScale
                End If
            Case Else
                Vport3D.StandardScale = ModulAPICADEnum.AcViewportScale.acVpCustomScale
        End Select
        Vport3D.CustomScale = NewMashtab


        ' For AppMarkaCAD 2 to 5 the frame centre is used directly as the target. Otherwise it is
        ' first offset by the current VIEWCTR and converted with Utility.TranslateCoordinates.
        Select Case AppMarkaCAD
            Case 2, 3, 4, 5
                Dim NewInsertPointModel(2) As Double 'Создание точки вставки вида модели в ВэП'
                NewInsertPointModel(0) = ModelCentrX
                NewInsertPointModel(1) = ModelCentrY
                NewInsertPointModel(2) = 0
                Vport3D.Target = NewInsertPointModel
                Vport3D.Update()
            Case Else
                Dim v As Object 'Начало расчета смещения'
                v = ThisDrawing.GetVariable("VIEWCTR")
                Dim corVIEWCTRX As Double = v(0) - 0
                Dim corVIEWCTRY As Double = v(1) - 0
                Dim NewInsertPointModel(2) As Double 'Создание точки вставки вида модели в ВэП'
                NewInsertPointModel(0) = ModelCentrX - corVIEWCTRX
                NewInsertPointModel(1) = ModelCentrY - corVIEWCTRY
                NewInsertPointModel(2) = 0
                Dim CENTER As Object
                CENTER = ThisDrawing.Utility.TranslateCoordinates(NewInsertPointModel, 2, 0, 0)

                Vport3D.Target = CENTER
                Vport3D.Update()
        End Select

        '#######################Задание свойств видового экрана#################
        Vport3D.Layer = NameLayerViewport
        ' Locking the display happens only when the checkbox is set.
        If FormSozdatListi.Check_ZablokirovatVyport.Checked = True Then
            Vport3D.DisplayLocked = True
        End If

        '########################Задание масштаба видовых экранов#################
        If MashtabAnnotation <> "" Then

            ' The zoom window covers the viewport's own rectangle: centre (2.05, -2.45) with size
            ' 4.1 by 3.1 gives corners (0, -4) and (4.1, -0.9).
            Dim Point1(2) As Double 'Создание первой точки Окна видового экрана'
            Point1(0) = InsertPointL(0) - ViewportWidth / 2
            Point1(1) = InsertPointL(1) - ViewportHeight / 2
            Point1(2) = 0
            Dim Point2(2) As Double 'Создание второй точки Окна видового экрана'
            Point2(0) = InsertPointL(0) + ViewportWidth / 2
            Point2(1) = InsertPointL(1) + ViewportHeight / 2
            Point2(2) = 0

            ModulAPICAD.ZoomWindow(Point1, Point2)

            ' CANNOSCALE applies to the current viewport, so the viewport is briefly shown and
            ' model space is entered in it. DoEvents lets the CAD catch up before the value is
            ' set. The code then returns to paper space and switches the viewport off again.
            Vport3D.Display(True)
            Vport3D.Update()
            ThisDrawing.MSpace = True
            Vport3D.Update()
            System.Windows.Forms.Application.DoEvents()
            ThisDrawing.SetVariable("CANNOSCALE", MashtabAnnotation)

            Vport3D.Update()
            ThisDrawing.MSpace = False

            Vport3D.Display(False)
        End If

        Vport3D.Update()

        Return Vport3D
    End Function
    ''' <summary>
    ''' Сохранение параметров для листа
    ''' </summary>
    Private Sub SozdatParamPrintLayout(ByRef FormSozdatListi As FormTempSozdatListi, ByVal Layout As Object, ByVal KolicestvoKopii As String, ByVal FormatVivoda As String, ByVal NamePrinter As String,
                                ByVal StilPrintera As String, ByVal Mashtab As String, ByVal SmechenieCentrirovania As String, ByVal OrientaciaLista As String,
                                ByVal MashtabRamki As Double)
        ' Each print setting is applied on its own; a failure in one is skipped and the remaining
        ' settings are still attempted.
        On Error Resume Next

        '############################Задание принтера############################
        If NamePrinter <> "None" Then
            Layout.ConfigName = NamePrinter
            Layout.RefreshPlotDeviceInfo()
        End If

        '############################Задание формата вывода######################
        If FormatVivoda <> "None" Then

            ' The row's paper name is matched either against canonical names directly (AppMarkaCAD
            ' 2, version 2022 or later) or against their localized names. If nothing matches, the
            ' text is written unchanged.
            Dim Canonic As Object = FormatVivoda
            Dim NewCanonic As Object = Layout.GetCanonicalMediaNames()

            If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then

                For ii As Integer = 0 To NewCanonic.Length - 1
                    If FormatVivoda = NewCanonic(ii) Then

                        Canonic = NewCanonic(ii)

                        Exit For
                    End If
                Next
            Else
                For ii As Integer = 0 To NewCanonic.Length - 1
                    If FormatVivoda = Layout.GetLocaleMediaName(NewCanonic(ii)) Then

                        Canonic = NewCanonic(ii)

                        Exit For
                    End If
                Next
            End If

            Layout.CanonicalMediaName = Canonic
        End If

        '############################Задание стиля печати########################
        Err.Clear()

        If StilPrintera <> "None" Then
            Layout.StyleSheet = StilPrintera
        End If

        '############################Задание ориентации формата##################


        Dim PaperWidth As Double
        Dim PaperHeight As Double

        ModulAPICAD.PlotGetPaperSize(Layout, PaperWidth, PaperHeight)

        ' Equal width and height count as portrait.
        Dim IsLandscape As Boolean = IIf(PaperWidth > PaperHeight, True, False)

        ' This variable holds the layout's PlotRotation, a value from 0 to 3, despite its name.
        Dim CanonicalMediaName As Integer = Layout.PlotRotation

        Dim NewOrientationLayout = "Album"
        ' Effective orientation: landscape paper with rotation 0 or 2 is Album and with 1 or 3 is
        ' Portrait; portrait paper is the other way round.
        If IsLandscape And (CanonicalMediaName = 0 Or CanonicalMediaName = 2) Then 'Listovaia in Album
            NewOrientationLayout = "Album"

        ElseIf IsLandscape And (CanonicalMediaName = 1 Or CanonicalMediaName = 3) Then 'Albomnaia in Portrait
            NewOrientationLayout = "Portrait"

        ElseIf IsLandscape = False And (CanonicalMediaName = 0 Or CanonicalMediaName = 2) Then 'Listovaia in Portrait
            NewOrientationLayout = "Portrait"

        ElseIf IsLandscape = False And (CanonicalMediaName = 1 Or CanonicalMediaName = 3) Then 'Albomnaia in Album
            NewOrientationLayout = "Album"

        End If

        ' On a mismatch the rotation turns a quarter: 0 becomes 1, 1 becomes 0, 2 becomes 3 and 3
        ' becomes 2. The Album and Portrait branches are identical because only mismatches reach
        ' them. Any other requested value leaves the rotation unchanged.
        If OrientaciaLista = NewOrientationLayout Then
            'Продолжаем
        ElseIf OrientaciaLista = "Album" And CanonicalMediaName = 0 Then
            Layout.PlotRotation = 1
        ElseIf OrientaciaLista = "Album" And CanonicalMediaName = 1 Then
            Layout.PlotRotation = 0
        ElseIf OrientaciaLista = "Album" And CanonicalMediaName = 2 Then
            Layout.PlotRotation = 3
        ElseIf OrientaciaLista = "Album" And CanonicalMediaName = 3 Then
            Layout.PlotRotation = 2

        ElseIf OrientaciaLista = "Portrait" And CanonicalMediaName = 0 Then
            Layout.PlotRotation = 1
        ElseIf OrientaciaLista = "Portrait" And CanonicalMediaName = 1 Then
            Layout.PlotRotation = 0
        ElseIf OrientaciaLista = "Portrait" And CanonicalMediaName = 2 Then
            Layout.PlotRotation = 3
        ElseIf OrientaciaLista = "Portrait" And CanonicalMediaName = 3 Then
            Layout.PlotRotation = 2
        End If

        '############################Задание масштаба############################
        If Mashtab = LangAllModul.Lang_Vpisat Or InStr(Mashtab, ":") = 0 Or Mashtab = "Вписать" Or Mashtab = "Vpisat" Or Mashtab = "None" Or Mashtab = "" Then

            ' UseStandardScale is set to True only when AppMarkaCAD is 5, before the standard
            ' scale is written.
            If AppMarkaCAD = 5 Then
                Layout.UseStandardScale = True
            End If
            Layout.StandardScale = ModulAPICADEnum.AcPlotScale.acScaleToFit
        Else

            Layout.UseStandardScale = False

            Dim MashtabBumaga As Double
            Dim MashtabModel As Double

            Dim ArrayStr() As String = Mashtab.Split({":"}, StringSplitOptions.None)

            MashtabBumaga = torvolio.API.CDbl_Text(ArrayStr(0))
            MashtabModel = torvolio.API.CDbl_Text(ArrayStr(1))

            ' With the setting on, the model part is multiplied by the frame scale: "1:50" with
            ' MashtabRamki 2 becomes 1:100.
            If ParamFormNastrOptionPrint.Settings.Check_UchetMashtabPriPechati.Value = True Then
                MashtabModel = MashtabModel * MashtabRamki
            End If

            Layout.SetCustomScale(MashtabBumaga, MashtabModel)
            ModulAPICAD.RegenActiveViewport(False)
        End If

        '############################Задание Ед измерения листа##################
        Dim CurrMeasureUnit As ModulAPICADEnum.AcPlotPaperUnits = Layout.PaperUnits
        Dim NewMeasureUnit As ModulAPICADEnum.AcPlotPaperUnits

        ' Paper units come from the radio on FormShablon and are written only when they differ
        ' from the current units.
        If FormShablon.Radio_MM.Checked = True Then
            NewMeasureUnit = ModulAPICADEnum.AcPlotPaperUnits.acMillimeters
        Else
            NewMeasureUnit = ModulAPICADEnum.AcPlotPaperUnits.acInches
        End If

        If NewMeasureUnit = CurrMeasureUnit Then
            'Продолжаем
        Else
            Layout.PaperUnits = NewMeasureUnit
        End If

        ' The copy count is reset to 1 first, so if CInt fails on an empty or non-numeric count
        ' the skipped line leaves 1 in place.
        ThisDrawing.Plot.NumberOfCopies() = 1
        ThisDrawing.Plot.NumberOfCopies() = CInt(KolicestvoKopii)

        '############################Задание смещения агр######################
        Dim NewCen As Boolean
        ' An offset is written as "dx/dy". A centre word, "None", an empty value or a missing "/"
        ' means centred plotting. Portrait sets the origin to (dx, dy) and Album swaps it, so
        ' "10/20" in Album gives (20, 10). Any other orientation leaves the origin at (0, 0).
        If SmechenieCentrirovania = LangAllModul.Lang_Centr Or SmechenieCentrirovania.Contains("/") = False Or SmechenieCentrirovania = "Центр" Or SmechenieCentrirovania = "Centr" Or SmechenieCentrirovania = "None" Or SmechenieCentrirovania = "" Then 'Смещение осуществляется относительно центра
            NewCen = True
        Else
            Dim ArrayStr() As String = SmechenieCentrirovania.Split({"/"}, StringSplitOptions.None)
            Dim DeltaX As Double = torvolio.API.CDbl_Text(ArrayStr(0))
            Dim DeltaY As Double = torvolio.API.CDbl_Text(ArrayStr(1))
            Dim PointOrigin(1) As Double
            If OrientaciaLista = "Portrait" Then
                PointOrigin(0) = 0 + DeltaX
                PointOrigin(1) = 0 + DeltaY
            End If
            If OrientaciaLista = "Album" Then
                PointOrigin(0) = 0 + DeltaY
                PointOrigin(1) = 0 + DeltaX
            End If
            Layout.PlotOrigin = PointOrigin
            NewCen = False
        End If

        '###############################Задание области листа####################
        Dim ZadanOblast As ModulAPICADEnum.AcPlotType
        ' Check_OblastList selects plotting the layout; otherwise the extents are plotted. The
        ' plot type is written only when it differs.
        If FormSozdatListi.Check_OblastList.Checked = True Then
            ZadanOblast = ModulAPICADEnum.AcPlotType.acLayout
        Else
            ZadanOblast = ModulAPICADEnum.AcPlotType.acExtents
        End If
        Dim CurrAreaPlot As ModulAPICADEnum.AcPlotType = Layout.PlotType

        If ZadanOblast = CurrAreaPlot Then
            'Продолжаем
        Else
            Layout.PlotType = ZadanOblast
        End If

        '###############################Задание смещения по центру ##############
        If FormSozdatListi.Check_OblastList.Checked = False Then
            If NewCen = Layout.CenterPlot Then
                'Продолжаем
            Else
                Dim CurrentAreaPlot As ModulAPICADEnum.AcPlotType = Layout.PlotType
                Dim OnlyMethods As Boolean = If(CurrentAreaPlot = ModulAPICADEnum.AcPlotType.acDisplay OrElse CurrentAreaPlot = ModulAPICADEnum.AcPlotType.acExtents OrElse CurrentAreaPlot = ModulAPICADEnum.AcPlotType.acLimits OrElse CurrentAreaPlot = ModulAPICADEnum.AcPlotType.acView OrElse CurrentAreaPlot = ModulAPICADEnum.AcPlotType.acWindow, True, False)
                If OnlyMethods = True Then
                    Layout.CenterPlot = NewCen
                End If
            End If
        End If

        ' Clears any error left by the steps above before returning.
        Err.Clear()
    End Sub
End Module
