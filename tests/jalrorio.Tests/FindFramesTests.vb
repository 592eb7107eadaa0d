Imports CadStandIn
Imports System.Collections
Imports Xunit

' Jobs 6-17 and 43: finding sheet frames, the search options and the format templates.
Public Class FindFramesTests

    ' Two A3 frames in model space on two layers, each with a title block (form 3, 185 x 55: a
    ' LINE on its top edge in the first, the block STAMP in the second) holding the title and the
    ' sheet number where the form-3 settings look for them; 9A is an open outline around the first
    ' frame.
    Private Shared ReadOnly TwoFrames As String() = {
        "LAYER name=Frames", "LAYER name=Sheets",
        "BLOCK name=STAMP base=0,0", "LWPOLYLINE closed=1 pts=0,0;185,0;185,55;0,55", "ENDBLOCK",
        "LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297",
        "LINE handle=1B p1=230,60 p2=415,60",
        "TEXT pt=320,10 h=5 text=""Plan of floor 1""", "TEXT pt=386,23 h=3 text=""1""",
        "LWPOLYLINE handle=2A layer=Sheets closed=1 pts=500,0;920,0;920,297;500,297",
        "INSERT handle=2B name=STAMP pt=730,5",
        "TEXT pt=820,10 h=5 text=""Plan of floor 2""", "TEXT pt=886,23 h=3 text=""2""",
        "LWPOLYLINE handle=9A pts=-10,-10;430,-10;430,310;-10,310"}

    ''' <summary>Starts the program and the CAD stand-in, and opens the drawing as the only one.</summary>
    Private Shared Function OpenDrawing(name As String, lines As String()) As Object
        StartProgram()
        AcadApplication.Reset()
        Dim App As Object = DLLKDM.GetObjectCAD("AutoCAD.Application")
        If App Is Nothing Then App = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        App.Documents.Close()
        Dim f = Path.Combine(Path.GetTempPath(), "tfind", name)
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        File.WriteAllText(f, String.Join(vbLf, lines))
        Dim Doc As Object = App.Documents.Open(f)
        ' The first-start printer scan resets the templates; it is done before a test sets them.
        GetAllParamPrinterPerviZapusk()
        FormPrint.Check_DobavitVtablicu.Checked = False
        Return Doc
    End Function

    Private Shared Function Cell(row As Integer, col As Integer) As String
        Return CStr(FormPrint.Print1Tablica.Item(col, row).Value)
    End Function

    ''' <summary>Opens the template editor from the main window's menu.</summary>
    Private Shared Sub OpenTemplateEditor()
        FormPrint.Mnu_Template.PerformClick()
        Assert.True(FormShablon.Visible)
    End Sub

    ''' <summary>Closes the template editor as its close box does: it hides and gives the main window back.</summary>
    Private Shared Sub CloseTemplateEditor()
        FormShablon.Close()
        FormPrint.Enabled = True
    End Sub

    ''' <summary>Loads the stored table of the current template back into the template editor.</summary>
    Private Shared Sub RestoreTemplates()
        FormShablonModul.GetActivTablicaShablonIni(FormShablon.Combo_Shabloni.Text)
    End Sub

    ' Job 6: find all frames.
    <Fact>
    Public Sub FindAllFillsTheSheetTable()
        OpenDrawing("two.dwg", TwoFrames)
        OpenTemplateEditor()
        FormShablon.Button_SbrosAutoCAD.PerformClick()
        CloseTemplateEditor()
        Try
            FormPrint.Button_NaitiFormati.PerformClick()
            Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
            Assert.Equal({"A3", "Plan of floor 1", "1", "1A", "Forma 3"},
                         {Cell(0, StolbecFormatLista), Cell(0, StolbecNaimenovanie), Cell(0, StolbecNomerLista), Cell(0, StolbecRamkaHWND), Cell(0, StolbecShtampForma)})
            Assert.Equal({"A3", "Plan of floor 2", "2", "2A", "2B"},
                         {Cell(1, StolbecFormatLista), Cell(1, StolbecNaimenovanie), Cell(1, StolbecNomerLista), Cell(1, StolbecRamkaHWND), Cell(1, StolbecShtampHWND)})
            Assert.Equal("DWG To PDF.pc3", Cell(0, StolbecPrinter))
        Finally
            RestoreTemplates()
        End Try
    End Sub

    ' Job 6 rules: a frame counts only at a scale in the list (active plus checked extra scales),
    ' and an outline of no template size is no frame.
    <Fact>
    Public Sub FramesAreMatchedAtTheListedScalesOnly()
        OpenDrawing("scale2.dwg", {"LWPOLYLINE handle=3A closed=1 pts=0,0;1260,0;1260,891;0,891",
                                   "LWPOLYLINE handle=4A closed=1 pts=1000,0;1500,0;1500,500;1000,500"})
        Dim Old = FormPrint.Text_Mashtab1.Text
        Try
            FormPrint.Check_Mashtab1.Checked = False
            SubSelectAll()
            Assert.Equal(0, FormPrint.Print1Tablica.RowCount)
            FormPrint.Check_Mashtab1.Checked = True
            FormPrint.Text_Mashtab1.Text = "3"
            SubSelectAll()
            Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
            Assert.Equal({"3A", "A3", "3"}, {Cell(0, StolbecRamkaHWND), Cell(0, StolbecFormatLista), Cell(0, StolbecMashtabRamki)})
        Finally
            FormPrint.Check_Mashtab1.Checked = False
            FormPrint.Text_Mashtab1.Text = Old
        End Try
    End Sub

    ' Job 6 option: viewports switched off for the search come on again after a drawing with no frame.
    <Fact>
    Public Sub ViewportsComeBackOnAfterASearchThatFindsNothing()
        Dim Doc = OpenDrawing("noframes.dwg", {"LAYOUT name=Sheet1 tab=1", "SPACE name=Sheet1", "VIEWPORT handle=5A center=100,100 w=150 h=100"})
        Dim S = ParamFormNastrObshii.Settings, Was = {S.Check_AutoViewportOffOn.Value, FormPrint.Check_VListe.Checked}
        Try
            S.Check_AutoViewportOffOn.Value = True
            FormPrint.Check_VListe.Checked = True
            Dialogs(AddressOf SubSelectAll)
            Assert.True(CBool(Doc.HandleToObject("5A").ViewportOn))
        Finally
            S.Check_AutoViewportOffOn.Value = Was(0)
            FormPrint.Check_VListe.Checked = Was(1)
        End Try
    End Sub

    ' Job 6 in blocks: a frame in a block nested in a block drawn at scale 3 is found where the drawing
    ' shows it, and an old-style polyline frame with a repeated closing vertex in a block is found.
    <Fact>
    Public Sub FramesInBlocksAreFound()
        OpenDrawing("blocks.dwg", {"BLOCK name=IN base=0,0", "LWPOLYLINE closed=1 pts=0,0;297,0;297,210;0,210", "ENDBLOCK",
                                   "BLOCK name=OUT base=0,0", "INSERT name=IN pt=10,10", "ENDBLOCK",
                                   "BLOCK name=HEAVY base=0,0", "POLYLINE closed=1 pts=0,0,0;420,0,0;420,297,0;0,297,0;0,0,0", "ENDBLOCK",
                                   "INSERT handle=6A name=OUT pt=1000,0 sx=3 sy=3", "INSERT handle=7A name=HEAVY pt=0,0"})
        Dim Was = {FormPrint.Check_UchetBloki.Checked, FormPrint.Check_BlockPoGabaritu.Checked, FormPrint.Check_UchetVlojeniiBloki.Checked, FormPrint.Check_Mashtab1.Checked}
        Dim Old = FormPrint.Text_Mashtab1.Text
        Try
            FormPrint.Check_UchetBloki.Checked = True
            FormPrint.Check_BlockPoGabaritu.Checked = False
            FormPrint.Check_UchetVlojeniiBloki.Checked = True
            FormPrint.Check_Mashtab1.Checked = True
            FormPrint.Text_Mashtab1.Text = "3"
            SubSelectAll()
            Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
            Dim Nested = If(Cell(0, StolbecRamkaHWND) = "7A", 1, 0)
            Assert.Equal("7A", Cell(1 - Nested, StolbecRamkaHWND))
            Assert.Equal({"A4", "3", "1030", "30"}, {Cell(Nested, StolbecFormatLista), Cell(Nested, StolbecMashtabRamki), Cell(Nested, StolbecTochnoMinUgolTochkaX), Cell(Nested, StolbecTochnoMinUgolTochkaY)})
        Finally
            FormPrint.Check_UchetBloki.Checked = Was(0)
            FormPrint.Check_BlockPoGabaritu.Checked = Was(1)
            FormPrint.Check_UchetVlojeniiBloki.Checked = Was(2)
            FormPrint.Check_Mashtab1.Checked = Was(3)
            FormPrint.Text_Mashtab1.Text = Old
        End Try
    End Sub

    ' Job 7: find frames in a window picked on screen.
    <Fact>
    Public Sub FindInPickedWindowTakesTheFramesInsideIt()
        OpenDrawing("window.dwg", TwoFrames)
        Dim WasActive = FormPrint.Radio_DokumentActiv.Checked
        Try
            AcadApplication.EnqueuePoint(490, -10)
            AcadApplication.EnqueuePoint(930, 310)
            FormPrint.Button_VibratNaitiFormati.PerformClick()
            Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
            Assert.Equal("Plan of floor 2", Cell(0, StolbecNaimenovanie))
        Finally
            If Not WasActive Then FormPrint.Radio_DokumentAll.Checked = True
        End Try
    End Sub

    ' Job 8: find frames inside picked polylines; the frames of every picked one are kept.
    <Fact>
    Public Sub FindInsidePickedPolylineTakesTheFramesItEncloses()
        OpenDrawing("inside.dwg", TwoFrames.Append("LWPOLYLINE handle=9B pts=490,-10;930,-10;930,310;490,310").ToArray())
        AcadApplication.EnqueueHandles("9A")
        FormPrint.Button_NaitiFormatiVnutriPolyline.PerformClick()
        Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
        Assert.Equal("1A", Cell(0, StolbecRamkaHWND))
        AcadApplication.EnqueueHandles("9A", "9B")
        FormPrint.Button_NaitiFormatiVnutriPolyline.PerformClick()
        Assert.Equal({"1A", "2A"}, Enumerable.Range(0, FormPrint.Print1Tablica.RowCount).Select(Function(r) Cell(r, StolbecRamkaHWND)).OrderBy(Function(h) h))
    End Sub

    ' Job 9: a distance measured in the CAD, divided by 185, becomes extra scale 1.
    <Fact>
    Public Sub MeasuredDistanceSetsTheScale()
        OpenDrawing("measure.dwg", TwoFrames)
        Dim Old = FormPrint.Text_Mashtab1.Text
        Try
            AcadApplication.Picks.Enqueue(370.0)
            Messages.Clear()
            FormPrint.Button_Mashtab1.PerformClick()
            Assert.Equal("2", FormPrint.Text_Mashtab1.Text)
            Assert.Contains(Messages, Function(m) m.EndsWith(" = 2"))
        Finally
            FormPrint.Text_Mashtab1.Text = Old
        End Try
    End Sub

    ' Job 10: the layer list comes from the drawing, and the search keeps to the chosen layer.
    <Fact>
    Public Sub SearchOnOneLayerTakesOnlyItsFrames()
        OpenDrawing("layers.dwg", TwoFrames)
        Try
            FormPrint.Check_VSloe.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FormPrint.Check_VSloe, {EventArgs.Empty})
            Assert.True(FormPrint.Check_VSloe.Checked)
            Assert.Contains("Sheets", FormPrint.Combo_ImiaSloyRamka.Items.Cast(Of Object).Select(Function(o) CStr(o)))
            FormPrint.Combo_ImiaSloyRamka.Text = "Sheets"
            SubSelectAll()
            Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
            Assert.Equal("Sheets", Cell(0, StolbecRamkaSloi))
        Finally
            FormPrint.Check_VSloe.Checked = False
            FormPrint.Combo_ImiaSloyRamka.Text = ""
        End Try
    End Sub

    ' Job 11: an outline polyline is drawn around a picked block.
    <Fact>
    Public Sub OutlineIsDrawnAroundThePickedBlock()
        Dim Doc = OpenDrawing("outline.dwg", TwoFrames)
        Dim Before As Integer = Doc.ModelSpace.Count
        AcadApplication.EnqueueHandles("2B")
        FormPrint.Button_BlockPoGabaritu.PerformClick()
        Assert.Equal(Before + 1, CInt(Doc.ModelSpace.Count))
        Dim Outline As Object = Doc.ModelSpace.Item(Before)
        Assert.Equal("AcDbPolyline", CStr(Outline.ObjectName))
        Dim Pts = CType(Outline.Coordinates, Double())
        Assert.Equal({730.0, 915.0, 5.0, 60.0}, {Pts.Where(Function(v, i) i Mod 2 = 0).Min(), Pts.Where(Function(v, i) i Mod 2 = 0).Max(),
                                                 Pts.Where(Function(v, i) i Mod 2 = 1).Min(), Pts.Where(Function(v, i) i Mod 2 = 1).Max()})
    End Sub

    ' Job 12: without the SPDS server the check button turns red and, its notification on, says so.
    <Fact>
    Public Sub SpdsCheckReportsTheServerAbsent()
        OpenDrawing("spds.dwg", TwoFrames)
        FormPrint.Button_ProvSPDS.BackColor = Drawing.SystemColors.Control
        Assert.Equal({NamePrograma & ": " & MSGSPDSnePoklusen}, Dialogs(AddressOf FormPrint.Button_ProvSPDS.PerformClick))
        Assert.Equal(Drawing.Color.Red, FormPrint.Button_ProvSPDS.BackColor)
    End Sub

    ' Job 13: "Add" in the Revers objects window marks the picked object with the REVERSOBJECT xdata,
    ' and "Remove" unmarks it: highlighting then finds no Revers object.
    <Fact>
    Public Sub AddReversObjectMarksThePickedObject()
        Dim Doc = OpenDrawing("revers.dwg", TwoFrames)
        Dim Ent As AcadObject = Doc.HandleToObject("1A")
        Using Frm As New FormTempReversObject()
            Frm.Show(FormPrint)
            AcadApplication.EnqueueHandles("1A")
            Frm.Button_AddReversObject.PerformClick()
            Assert.Contains(Ent.XData, Function(x) x.Key = 1001 AndAlso CStr(x.Value) = "REVERSOBJECT")
            Assert.Contains("Ok. Count Object = 1", Messages.Last())
            AcadApplication.EnqueueHandles("1A")
            Frm.Button_RemoveReversObject.PerformClick()
            Frm.Button_ViewReversObject.PerformClick()
            Assert.Contains(Lang_NoObjectsToProcess, Messages.Last())
            Frm.Close()
        End Using
    End Sub

    ' Job 14: re-applying the template changes the printer of the rows already found.
    <Fact>
    Public Sub ReapplyingTheTemplateUpdatesTheFoundRows()
        OpenDrawing("reapply.dwg", TwoFrames)
        Try
            OpenTemplateEditor()
            FormShablon.Button_SbrosShabloni.PerformClick()
            SubSelectAll()
            Assert.Equal("None", Cell(1, StolbecPrinter))
            FormShablon.Button_SbrosAutoCAD.PerformClick()
            CloseTemplateEditor()
            SubObnovitTablPoShablonu()
            Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
            Assert.Equal({"DWG To PDF.pc3", "A3", "monochrome.ctb"}, {Cell(1, StolbecPrinter), Cell(1, StolbecPechatNaListe), Cell(1, StolbecStilPechati)})
        Finally
            RestoreTemplates()
        End Try
    End Sub

    ' Job 15: a size edited and saved in the template editor is what the search then matches.
    <Fact>
    Public Sub SavedTemplateSizeReachesTheSearch()
        OpenDrawing("template.dwg", TwoFrames)
        OpenTemplateEditor()
        RestoreTemplates()
        Dim Grid = FormShablon.Tablica
        Dim Row = Enumerable.Range(0, Grid.RowCount).First(Function(r) CStr(Grid.Item(ShabColumnFormat, r).Value) = "A3")
        Dim Old = Grid.Item(ShabColumnSirina, Row).Value
        Try
            Grid.Item(ShabColumnSirina, Row).Value = "433"
            FormShablon.Button_Save.PerformClick()
            GetMinRazmerVsehShablonov()
            Assert.Contains(433.0 + 297.0, RazmerDlinaVsehShablonov)
            Assert.DoesNotContain(420.0 + 297.0, RazmerDlinaVsehShablonov)
        Finally
            Grid.Item(ShabColumnSirina, Row).Value = Old
            SaveActivTablicaShablonIni()
            CloseTemplateEditor()
        End Try
    End Sub

    ' Job 15: a raised size tolerance reaches the search: a frame that much below the smallest size is then found.
    <Fact>
    Public Sub RaisedToleranceFindsASmallerFrame()
        OpenDrawing("tolerance.dwg", {"LWPOLYLINE handle=1A closed=1 pts=0,0;290,0;290,200;0,200"})
        OpenTemplateEditor()
        FormShablon.Button_SbrosAutoCAD.PerformClick()
        CloseTemplateEditor()
        Dim Old = FormShablon.Text_DopuskRazmerovRamok.Text
        Try
            FormShablon.Text_DopuskRazmerovRamok.Text = "1"
            SubSelectAll()
            Assert.Equal(0, FormPrint.Print1Tablica.RowCount)
            FormShablon.Text_DopuskRazmerovRamok.Text = "12"
            SubSelectAll()
            Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
            Assert.Equal("A4", Cell(0, StolbecFormatLista))
        Finally
            FormShablon.Text_DopuskRazmerovRamok.Text = Old
            RestoreTemplates()
        End Try
    End Sub

    ' Job 16: the printer list is read again from the CAD.
    <Fact>
    Public Sub RefreshPrinterListReadsThePlottersOfTheCad()
        OpenDrawing("printers.dwg", TwoFrames)
        OpenTemplateEditor()
        FormShablon.Combo_NamePrinter.Items.Clear()
        FormShablon.Button_ObnovtSpisokPrinterov.PerformClick()
        CloseTemplateEditor()
        Assert.Contains("DWG To PDF.pc3", FormShablon.Combo_NamePrinter.Items.Cast(Of Object).Select(Function(o) CStr(o)))
    End Sub

    ' Job 17: the preset buttons reset the template table; rows copied from Excel are pasted in.
    <Fact>
    Public Sub PresetsResetTheTemplatesAndExcelRowsArePasted()
        OpenDrawing("presets.dwg", TwoFrames)
        OpenTemplateEditor()
        Dim Grid = FormShablon.Tablica
        Try
            FormShablon.Button_SbrosNanoCAD.PerformClick()
            Assert.Equal(48, Grid.RowCount)
            FormShablon.Button_SbrosAutoCAD.PerformClick()
            Assert.Equal(24, Grid.RowCount)
            Assert.Equal({"A3", "DWG To PDF.pc3"}, {CStr(Grid.Item(ShabColumnFormat, 10).Value), CStr(Grid.Item(ShabColumnPrinter, 10).Value)})

            Clipboard.SetText("A5" & vbTab & "210" & vbTab & "148" & Environment.NewLine)
            Grid.CurrentCell = Grid.Item(ShabColumnFormat, 0)
            FormShablon.Button_CopyPastExcel.PerformClick()
            Assert.Equal({"A5", "210", "148"}, {CStr(Grid.Item(1, 0).Value), CStr(Grid.Item(2, 0).Value), CStr(Grid.Item(3, 0).Value)})
        Finally
            RestoreTemplates()
            CloseTemplateEditor()
        End Try
    End Sub

    ' Job 43: "Lines to format", on a fresh profile too, joins four lines of a sheet size into a
    ' closed polyline frame, which the next search finds.
    <Fact>
    Public Sub LinesToFormatJoinsFourLinesIntoAFrame()
        Dim Doc = OpenDrawing("lines.dwg", {"LINE p1=0,0 p2=420,0", "LINE p1=420,0 p2=420,297", "LINE p1=420,297 p2=0,297", "LINE p1=0,297 p2=0,0"})
        ' A fresh profile: an empty settings folder, and no template list loaded yet.
        Dim Was = PutPapkaSaveOpenINI
        PutPapkaSaveOpenINI = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ProverkaSpisokPrinterov = False
        Try
            FormPrint.Mnu_LineToFormat.PerformClick()
            Dim Frames = CType(Doc.ModelSpace, IEnumerable).Cast(Of Object)().Where(Function(e) e.ObjectName = "AcDbPolyline" AndAlso e.Layer = "RevOtrezkiFormat").ToList()
            Assert.Equal(1, Frames.Count)
            Assert.True(CBool(Frames(0).Closed))
            Assert.Equal({0.0, 0, 420, 0, 420, 297, 0, 297}, CType(Frames(0).Coordinates, Double()))
            Assert.Equal(4, CType(Doc.ModelSpace, IEnumerable).Cast(Of Object)().Count(Function(e) e.ObjectName = "AcDbLine"))
            SubSelectAll()
            Assert.Equal(1, FormPrint.Print1Tablica.RowCount)
            Assert.Equal({"A3", "RevOtrezkiFormat"}, {Cell(0, StolbecFormatLista), Cell(0, StolbecRamkaSloi)})
        Finally
            PutPapkaSaveOpenINI = Was
            RestoreTemplates()
        End Try
    End Sub
End Class
