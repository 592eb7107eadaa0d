Imports System.Reflection
Imports CadStandIn
Imports ClosedXML.Excel
Imports Xunit

' Jobs 38-42 and 44-50: the tool windows that work on the table of found frames.
Public Class SheetToolsTests

    ' Two A3 frames in model space, each with a form-3 title block holding the name and the sheet
    ' number where the form-3 settings look for them; the second title block is the block STAMP
    ' with one attribute.
    Private Shared ReadOnly Drawing As String = String.Join(vbLf, {
        "LAYER name=Frames",
        "BLOCK name=STAMP base=0,0", "LWPOLYLINE closed=1 pts=0,0;185,0;185,55;0,55",
        "ATTDEF tag=CODE pt=100,45 h=3 text=""""", "ENDBLOCK",
        "LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297",
        "LWPOLYLINE handle=1B closed=1 pts=230,5;415,5;415,60;230,60",
        "TEXT handle=1C pt=320,10 h=5 text=""Plan of floor 1""", "TEXT handle=1D pt=386,23 h=3 text=7",
        "LWPOLYLINE handle=2A layer=Frames closed=1 pts=500,0;920,0;920,297;500,297",
        "INSERT handle=2B name=STAMP pt=730,5", "ATTRIB tag=CODE pt=830,50 h=3 text=old",
        "TEXT handle=2C pt=820,10 h=5 text=""Plan of floor 2""", "TEXT handle=2D pt=886,23 h=3 text=8"})

    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>Opens the drawing in the CAD stand-in as the only one and finds its frames with
    ''' the main window's "find all"; returns the drawing's folder.</summary>
    Private Shared Function FindFrames() As String
        StartProgram()
        AcadApplication.Reset()
        Dim Dir = Path.Combine(Path.GetTempPath(), "ttools_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        File.WriteAllText(Path.Combine(Dir, "plan.dwg"), Drawing)
        Dim App = DLLKDM.GetObjectCAD("AutoCAD.Application")
        If App Is Nothing Then App = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        App.Documents.Close()
        App.Documents.Open(Path.Combine(Dir, "plan.dwg"))
        ' The first-start printer scan resets the templates; it is done before the search.
        GetAllParamPrinterPerviZapusk()
        FormPrint.Check_DobavitVtablicu.Checked = False
        FormPrint.Button_NaitiFormati.PerformClick()
        Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
        Return Dir
    End Function

    ''' <summary>As FindFrames, with a second drawing of the same file name open from a subfolder
    ''' (its titles read "Copy of floor"), and the frames of both found; returns the first's folder.</summary>
    Private Shared Function FindFramesOfTwoSameNamedDrawings() As String
        Dim Dir = FindFrames()
        Dim Copy = Path.Combine(Dir, "copy", "plan.dwg")
        Directory.CreateDirectory(Path.GetDirectoryName(Copy))
        File.WriteAllText(Copy, Drawing.Replace("Plan of", "Copy of"))
        AppCAD.Documents.Open(Copy)
        FormPrint.Radio_DokumentAll.Checked = True
        FormPrint.Button_NaitiFormati.PerformClick()
        FormPrint.Radio_DokumentActiv.Checked = True
        Assert.Equal(4, FormPrint.Print1Tablica.RowCount)
        Return Dir
    End Function

    ''' <summary>The sheet numbers in the title blocks (texts 1D and 2D) of all open drawings, sorted.</summary>
    Private Shared Function NumbersOfAllDrawings() As String()
        Dim Res As New List(Of String)
        For Each Doc In AppCAD.Documents
            For Each e In Doc.ModelSpace
                If e.Handle = "1D" OrElse e.Handle = "2D" Then Res.Add(e.TextString)
            Next
        Next
        Return Res.OrderBy(Function(t) t).ToArray()
    End Function

    ''' <summary>Opens a tool window as the main window's button does.</summary>
    Private Shared Function OpenTool(Of T As Form)(buttonName As String) As T
        GetType(FormTempPrint).GetMethod("SelectButton", Flags).Invoke(FormPrint, New Object() {buttonName})
        Application.DoEvents()
        Return FormPrint.OwnedForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Runs a click handler of a form (PerformClick does nothing on hidden controls).</summary>
    Private Shared Sub Click(target As Object, handler As String)
        target.GetType().GetMethod(handler, Flags).Invoke(target, New Object() {Nothing, EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function ModelTexts() As List(Of String)
        Dim Res As New List(Of String)
        For Each e In ThisDrawing.ModelSpace
            If TypeOf e Is AcadText OrElse TypeOf e Is AcadMText Then Res.Add(e.TextString)
        Next
        Return Res
    End Function

    Private Shared Function LayoutNames() As List(Of String)
        Dim Res As New List(Of String)
        For Each l In ThisDrawing.Layouts
            If l.Name <> "Model" Then Res.Add(l.Name)
        Next
        Return Res
    End Function

    ' Job 38: the register of the found sheets, inserted as a CAD table and written to Excel.
    <Fact>
    Public Sub RegisterIsInsertedAsACadTableAndExportedToExcel()
        Dim Dir = FindFrames()
        Dim Frm = OpenTool(Of FormTempVedomost)("Button_Vedomost")
        Try
            Assert.Equal({"7", "Plan of floor 1", "8", "Plan of floor 2"},
                         {Frm.Tablica(0, 0).Value, Frm.Tablica(1, 0).Value, Frm.Tablica(0, 1).Value, Frm.Tablica(1, 1).Value})
            AcadApplication.EnqueuePoint(1000, 0)
            Click(Frm, "Button_Vstavit_Click")
            Dim Tb As AcadTable = Nothing
            For Each e In ThisDrawing.ModelSpace
                If TypeOf e Is AcadTable Then Tb = e
            Next
            Assert.NotNull(Tb)
            Assert.Equal(New Double() {1000, 0, 0}, CType(Tb.InsertionPoint, Double()))
            Assert.Equal({Frm.Text_Nazvanie.Text, Frm.Text_StolbecName.Text, "7", "Plan of floor 1", "8", "Plan of floor 2"},
                         {Tb.GetText(0, 0), Tb.GetText(1, 1), Tb.GetText(2, 0), Tb.GetText(2, 1), Tb.GetText(3, 0), Tb.GetText(3, 1)})
            Assert.Equal(4, Tb.Rows)

            Dim Xlsx = Path.Combine(Dir, "register.xlsx")
            Dialogs(Sub() Click(Frm, "Button_ExportExcel_Click"), FileDialog(Xlsx))
            Using Wb As New XLWorkbook(Xlsx)
                Dim Ws = Wb.Worksheet("Vedomost")
                Assert.Equal(Frm.Text_Nazvanie.Text, Ws.Cell(1, 1).GetString())
                Assert.Equal({7.0, 8.0}, {Ws.Cell(3, 1).GetDouble(), Ws.Cell(4, 1).GetDouble()})
                Assert.Equal({"Plan of floor 1", "Plan of floor 2"}, {Ws.Cell(3, 2).GetString(), Ws.Cell(4, 2).GetString()})
            End Using
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 38 rule: rows without a name are left out unless "rows without name" is checked.
    <Fact>
    Public Sub RegisterDropsRowsWithoutANameUnlessAsked()
        FindFrames()
        FormPrint.Print1Tablica(StolbecNaimenovanie, 1).Value = ""
        Dim Frm = OpenTool(Of FormTempVedomost)("Button_Vedomost")
        Try
            Frm.Check_UchetVseh.Checked = False
            Frm.Check_UchetBezNaimenovania.Checked = False
            Assert.Equal(1, Frm.Tablica.RowCount)
            Frm.Check_UchetBezNaimenovania.Checked = True
            Assert.Equal(2, Frm.Tablica.RowCount)
            Assert.Equal("8", Frm.Tablica(0, 1).Value)
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 38, harmless mistake: on an empty sheet table the button only says there is nothing to do.
    <Fact>
    Public Sub RegisterOnAnEmptyTableOnlyWarns()
        StartProgram()
        FormPrint.Print1Tablica.Rows.Clear()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        Assert.Null(OpenTool(Of FormTempVedomost)("Button_Vedomost"))
        Assert.Contains(Messages, Function(m) m.Contains(Lang_NoObjectsToProcess))
        Assert.True(FormPrint.Enabled)
    End Sub

    ' Job 39: the numbering window renumbers the found sheets from the start number of its
    ' ZNumerationList settings.
    <Fact>
    Public Sub NumberingRenumbersTheSheetsFromTheStartNumber()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempNumeration)("Button_Numeration")
        Try
            Frm.Control_ListNumeration.Check_ListIzmenit.Checked = True
            Frm.Control_ListNumeration.Text_ListNachalo.Text = "5"
            Click(Frm, "Button_Update_Click")
            Click(Frm, "Button_Start_Click")
            Assert.Contains("5", ModelTexts())
            Assert.Contains("6", ModelTexts())
            Assert.DoesNotContain("7", ModelTexts())
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 39: with the frames of two drawings in the table, deleting the sheet numbers clears them
    ' in the drawing of each row.
    <Fact>
    Public Sub DeletingNumbersClearsThemInTheDrawingOfEachRow()
        Dim Dir = FindFrames()
        File.Copy(Path.Combine(Dir, "plan.dwg"), Path.Combine(Dir, "plan2.dwg"))
        AppCAD.Documents.Open(Path.Combine(Dir, "plan2.dwg"))
        FormPrint.Radio_DokumentAll.Checked = True
        FormPrint.Button_NaitiFormati.PerformClick()
        FormPrint.Radio_DokumentActiv.Checked = True
        Assert.Equal(4, FormPrint.Print1Tablica.RowCount)
        Dim Frm = OpenTool(Of FormTempNumeration)("Button_Numeration")
        Try
            Frm.Check_UdalitNomerLista.Checked = True
            Click(Frm, "Button_UdalitNomera_Click")
            For Each Doc In AppCAD.Documents
                ThisDrawing = Doc
                Assert.Equal({"Plan of floor 1", "Plan of floor 2"}, ModelTexts())
            Next
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Jobs 39 and 41: numbering and deleting the numbers reach each of two drawings of the same file
    ' name, opened from different folders.
    <Fact>
    Public Sub NumbersGoIntoEachOfTwoSameNamedDrawings()
        FindFramesOfTwoSameNamedDrawings()
        Dim Frm = OpenTool(Of FormTempNumeration)("Button_Numeration")
        Try
            Frm.Control_ListNumeration.Check_ListIzmenit.Checked = True
            Frm.Control_ListNumeration.Text_ListNachalo.Text = "5"
            Click(Frm, "Button_Update_Click")
            Click(Frm, "Button_Start_Click")
            Assert.Equal({"5", "6", "7", "8"}, NumbersOfAllDrawings())
            Frm.Check_UdalitNomerLista.Checked = True
            Click(Frm, "Button_UdalitNomera_Click")
            Assert.Empty(NumbersOfAllDrawings())
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 23: sheet numbers edited in the table go back into each of two drawings of the same file name.
    <Fact>
    Public Sub EditedNumbersGoBackIntoEachOfTwoSameNamedDrawings()
        FindFramesOfTwoSameNamedDrawings()
        For R = 0 To 3
            FormPrint.Print1Tablica(StolbecNomerLista, R).Value = CStr(11 + R)
        Next
        Dialogs(AddressOf FormPrint.Button_VernutInDrawing.PerformClick,
            Sub(F)
                CType(F, FormTempVernutInDrawing).Check_NomerLista.Checked = True
                CType(F, FormTempVernutInDrawing).Button_VernutInDrawing.PerformClick()
            End Sub)
        ParamFormVernutInDrawing.Settings.Check_NomerLista.Value = False
        Assert.Equal({"11", "12", "13", "14"}, NumbersOfAllDrawings())
    End Sub

    ' Job 40: the first user attribute of the frame block gets the value built from the template.
    <Fact>
    Public Sub AttributeIsFilledFromTheNamingTemplate()
        FindFrames()
        ' The second frame as if found as a block whose first user attribute is CODE.
        FormPrint.Print1Tablica(StolbecRamkaBlockHWND, 1).Value = "2B"
        Dim OldTag = ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut0.Value
        ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut0.Value = "CODE"
        Dim Frm = OpenTool(Of FormTempAtributIzmenit)("Button_Atribut")
        Try
            Click(Frm, "Button_Update_Click")
            Dim NewValue = CStr(Frm.Tablica(AtrIzmColumnNew, 1).Value)
            Assert.StartsWith("plan-Model", NewValue)
            Click(Frm, "Button_Start_Click")
            Assert.Equal(NewValue, ThisDrawing.HandleToObject("2B").GetAttributes()(0).TextString)
            Assert.Equal(NewValue, FormPrint.Print1Tablica(StolbecAtribut1, 1).Value)
            ' The first frame has no block: no attribute is written, so its cell keeps its value.
            Assert.NotEqual(CStr(Frm.Tablica(AtrIzmColumnNew, 0).Value), CStr(FormPrint.Print1Tablica(StolbecAtribut1, 0).Value))
        Finally
            ParamFormNastrShtampBlock.Settings.Text_ImiaAtribut0.Value = OldTag
            Frm.Close()
        End Try
    End Sub

    ' Job 41: a text is added in every found frame.
    <Fact>
    Public Sub TextIsInsertedIntoEveryFrame()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempSozdatText)("Button_PasteText")
        Try
            Click(Frm, "Button_Start_Click")
            Dim Added As New List(Of Double())
            For Each e In ThisDrawing.ModelSpace
                If TypeOf e Is AcadMText Then Added.Add(e.InsertionPoint)
            Next
            Assert.Equal(2, Added.Count)
            Assert.InRange(Added(0)(0), 0, 420)
            Assert.InRange(Added(1)(0), 500, 920)
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 41: a shape font given in capitals is set on the text style, and an empty font keeps it.
    <Fact>
    Public Sub TextStyleTakesAndKeepsAShapeFont()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempSozdatText)("Button_PasteText"), Font = Frm.Text_StilSrift.Text
        Try
            Frm.Text_StilSrift.Text = "GOST.SHX"
            Click(Frm, "Button_Start_Click")
            Assert.Equal("GOST.SHX", ThisDrawing.TextStyles.Item(Frm.Text_StilImia.Text).FontFile)
            Frm.Text_StilSrift.Text = ""
            Click(Frm, "Button_Start_Click")
            Assert.Equal("GOST.SHX", ThisDrawing.TextStyles.Item(Frm.Text_StilImia.Text).FontFile)
        Finally
            Frm.Text_StilSrift.Text = Font
            Frm.Close()
        End Try
    End Sub

    ' Job 41: rows of a drawing that was closed after the search get no text, and the drawing open
    ' now gets none of theirs.
    <Fact>
    Public Sub TextOfAClosedDrawingGoesNowhere()
        Dim Dir = FindFrames()
        File.WriteAllText(Path.Combine(Dir, "other.dwg"), "LAYER name=Frames")
        ThisDrawing.Close(False)
        AcadApplication.Current.Documents.Open(Path.Combine(Dir, "other.dwg"))
        Dim Frm = OpenTool(Of FormTempSozdatText)("Button_PasteText")
        Try
            Click(Frm, "Button_Start_Click")
        Finally
            Frm.Close()
        End Try
        Assert.Empty(ModelTexts())
    End Sub

    ' Job 41: the text box is as wide as the text at a fractional height (length x height x frame scale).
    <Fact>
    Public Sub TextWidthFollowsAFractionalHeight()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempSozdatText)("Button_PasteText")
        Dim Was = Frm.Text_TextVisota.Text
        Try
            Frm.Text_TextVisota.Text = "2.5"
            Click(Frm, "Button_Start_Click")
            Dim Count = 0
            For Each e In ThisDrawing.ModelSpace
                If TypeOf e Is AcadMText Then
                    Dim MinP As Object = Nothing, MaxP As Object = Nothing
                    e.GetBoundingBox(MinP, MaxP)
                    Assert.Equal(e.TextString.Length * 2.5, MaxP(0) - MinP(0), 3)
                    Count += 1
                End If
            Next
            Assert.Equal(2, Count)
        Finally
            Frm.Text_TextVisota.Text = Was
            Frm.Close()
        End Try
    End Sub

    ' Job 44: all frames on one layout, scaled by the viewport scale: each viewport keeps the
    ' frame's proportions (420 x 297 at 1:2 gives 210 x 148.5).
    <Fact>
    Public Sub ViewportsOnOneLayoutKeepTheFrameProportions()
        FindFrames()
        Dim Listi = OpenTool(Of FormTempSozdatListi)("Button_SozdatListi")
        Try
            Click(Listi, "Button_Update_Click")
            Listi.Radio_ViewportAll.Checked = True
            Listi.Radio_MasshtabPoVieport.Checked = True
            Listi.Text_MashtabModel.Text = "2"
            Listi.Text_RamkaPrirachenie.Text = "0"
            Click(Listi, "Button_Start_Click")
        Finally
            Listi.Radio_ViewportOne.Checked = True
            Listi.Text_MashtabModel.Text = "1"
            Listi.Close()
        End Try
        Dim Sizes As New List(Of Double())
        For Each Name In LayoutNames()
            For Each e In ThisDrawing.Layouts.Item(Name).Block
                If TypeOf e Is AcadPViewport Then
                    Dim MinP As Object = Nothing, MaxP As Object = Nothing
                    e.GetBoundingBox(MinP, MaxP)
                    Sizes.Add({MaxP(0) - MinP(0), MaxP(1) - MinP(1)})
                End If
            Next
        Next
        Assert.Equal(2, Sizes.Count)
        For Each Size In Sizes
            Assert.Equal({210.0, 148.5}, Size)
        Next
    End Sub

    ' Jobs 44, 42 and 45: layouts are created for the frames, renamed, then each written to its
    ' own drawing file.
    <Fact>
    Public Sub LayoutsAreCreatedRenamedAndExportedOnePerFile()
        Dim Dir = FindFrames()
        Dim Listi = OpenTool(Of FormTempSozdatListi)("Button_SozdatListi")
        Click(Listi, "Button_Update_Click")
        Assert.Equal(2, Listi.Tablica.RowCount)
        Click(Listi, "Button_Start_Click")
        Listi.Close()
        Dim Created = LayoutNames()
        Assert.Equal(3, Created.Count)
        For Each Name In Created.Skip(1)
            Dim Vp = 0
            For Each e In ThisDrawing.Layouts.Item(Name).Block
                If TypeOf e Is AcadPViewport Then Vp += 1
            Next
            Assert.Equal(1, Vp)
        Next

        Dim Rename = OpenTool(Of FormTempPereimenovatLeyout)("Button_RenameTab")
        Click(Rename, "Button_Update_Click")
        Assert.Equal(3, Rename.Tablica.RowCount)
        ' The name of a layout not yet renamed is refused, as in the CAD: the first keeps its name,
        ' and neither the old-name column nor the sheet table (a frame on it) takes the refused name.
        Rename.Tablica(PereimLeyoutColNewName, 0).Value = Created(1)
        FormPrint.Print1Tablica(StolbecNameVkladka, 0).Value = Created(0)
        Click(Rename, "Button_Start_Click")
        Assert.Equal(Created(0), Rename.Tablica(PereimLeyoutColOldName, 0).Value)
        Assert.Equal(Created(0), FormPrint.Print1Tablica(StolbecNameVkladka, 0).Value)
        Rename.Close()
        Dim Renamed = LayoutNames()
        Assert.Equal(3, Renamed.Count)
        Assert.Equal(Created(0), Renamed(0))
        Assert.Empty(Renamed.Skip(1).Intersect(Created))

        Dim Export = OpenTool(Of FormTempExportListov)("Button_ExportListov")
        Click(Export, "Button_Update_Click")
        Click(Export, "Button_Start_Click")
        Export.Close()
        Dim Files = Directory.GetFiles(Dir, "plan_*.dwg").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(f) f)
        Assert.Equal(Renamed.Select(Function(n) "plan_" & n).OrderBy(Function(f) f), Files)
    End Sub

    ' Job 46: each frame of model space is written to its own drawing holding that frame; a second
    ' export keeps the files of the first and writes "(1)" copies beside them.
    <Fact>
    Public Sub FramesAreExportedOnePerFile()
        Dim Dir = FindFrames()
        Dim Frm = OpenTool(Of FormTempExportFormatov)("Button_ExportFormatov")
        Try
            Click(Frm, "Button_Update_Click")
            Click(Frm, "Button_Start_Click")
            Click(Frm, "Button_Start_Click")
        Finally
            Frm.Close()
        End Try
        Dim Files = Directory.GetFiles(Dir, "*.dwg").Where(Function(f) Path.GetFileName(f) <> "plan.dwg").OrderBy(Function(f) f).ToList()
        Assert.Equal(4, Files.Count)
        Assert.Equal(Files(0) & "(1).dwg", Files(1))
        Assert.Contains("handle=1A", File.ReadAllText(Files(0)))
        Assert.DoesNotContain("handle=2A", File.ReadAllText(Files(0)))
        Assert.Contains("handle=2A", File.ReadAllText(Files(2)))
    End Sub

    ' Job 46: the frames of two drawings of the same file name are each exported from their own drawing.
    <Fact>
    Public Sub FramesOfTwoSameNamedDrawingsAreExportedEachFromItsOwn()
        Dim Dir = FindFramesOfTwoSameNamedDrawings()
        Dim Frm = OpenTool(Of FormTempExportFormatov)("Button_ExportFormatov")
        Try
            Click(Frm, "Button_Update_Click")
            Click(Frm, "Button_Start_Click")
        Finally
            Frm.Close()
        End Try
        Dim Files = Directory.GetFiles(Dir, "*.dwg", SearchOption.AllDirectories).Where(Function(f) Path.GetFileName(f) <> "plan.dwg").ToList()
        Assert.Equal(4, Files.Count)
        Assert.Equal(2, Files.Where(Function(f) File.ReadAllText(f).Contains("Copy of floor")).Count())
    End Sub

    ' Job 45: exporting layouts by the sheet table names each layout row from its own row of the
    ' sheet table (template "10-11-...": the tab name), also after a model row.
    <Fact>
    Public Sub ExportedLayoutsAreNamedFromTheirOwnRows()
        FindFrames()
        FormPrint.Print1Tablica(StolbecNameVkladka, 1).Value = "Layout1"
        Dim Frm = OpenTool(Of FormTempExportListov)("Button_ExportListov")
        Try
            Frm.Radio_ExportPoTabl.Checked = True
            Click(Frm, "Button_Update_Click")
            Assert.Equal(1, Frm.Tablica.RowCount)
            Assert.Contains("Layout1", CStr(Frm.Tablica(ExpListColumnDrawingNameSave, 0).Value))
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 46: only model frames reach the export table; each is named from its own row of the sheet
    ' table (template "10-11-...": the tab name), also after a layout row.
    <Fact>
    Public Sub ExportedFramesAreNamedFromTheirOwnRows()
        FindFrames()
        FormPrint.Print1Tablica(StolbecNameVkladka, 0).Value = "Layout1"
        Dim Frm = OpenTool(Of FormTempExportFormatov)("Button_ExportFormatov")
        Try
            Assert.Equal(1, Frm.Tablica.RowCount)
            Assert.Contains("Model", CStr(Frm.Tablica(ExportFormatColumnNameFileSave, 0).Value))
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 48: paper sizes added through the add dialog, with one margin or T:B:L:R margins, are
    ' saved into the .pmp and read back.
    <Fact>
    Public Sub PmpFileGetsANewPaperSize()
        StartProgram()
        Dim Dir = Path.Combine(Path.GetTempPath(), "ttools_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        Dim Pmp = Path.Combine(Dir, "test.pmp")
        File.WriteAllText(Pmp, PmpText)
        Dim Frm = OpenTool(Of FormTempEditFilePMP)("Button_EditPMPFile")
        Dim Reread As New FormTempEditFilePMP
        Try
            Frm.OtkritFilePMP(Pmp)
            Assert.Equal(1, Frm.Tablica.RowCount)
            Using Add As New FormTempEditFilePMPAdd With {.Owner = Frm}
                Add.Tablica.Rows.Add("A3 test", "420", "297", "5")
                Add.Tablica.Rows.Add("A2 test", "594", "420", "10:10:20:5")
                Add.Combo_Locale.Text = "Latin"
                Add.Radio_MM.Checked = True
                Click(Add, "Button_Start_Click")
            End Using
            Frm.SohranitFilePMP(Path.Combine(Dir, "out.pmp"))
            Reread.OtkritFilePMP(Path.Combine(Dir, "out.pmp"))
            Assert.Equal(3, Reread.Tablica.RowCount)
            Assert.Contains("A3 test", CStr(Reread.Tablica(0, 1).Value))
            Assert.Contains("A2 test", CStr(Reread.Tablica(0, 2).Value))
            ' After the 48-byte header: the Adler-32 of the zlib data, the text length, the zlib data length.
            Dim Bytes = File.ReadAllBytes(Path.Combine(Dir, "out.pmp")), Body = Bytes.Skip(60).ToArray()
            Assert.Equal(Body.Length, BitConverter.ToInt32(Bytes, 56))
            Assert.Equal(Ionic.Zlib.Adler.Adler32(1UI, Body, 0, Body.Length), BitConverter.ToUInt32(Bytes, 48))
        Finally
            Frm.Close()
            Reread.Dispose()
        End Try
    End Sub

    Private Const PmpText As String = "meta{
 driver_tag_line=""Test plotter driver""
}
udm{
 media{
  size{
   0{
    caps_type=2
    name=""UserDefinedMetric (210.00 x 297.00mm)_1
    localized_name=""A4 test
    media_description_name=""UserDefinedMetric Portrait A4_1
    media_group=15
    landscape_mode=FALSE
   }
  }
  description{
   0{
    caps_type=2
    name=""UserDefinedMetric Portrait A4_1
    media_bounds_urx=210.0
    media_bounds_ury=297.0
    printable_bounds_llx=5.0
    printable_bounds_lly=5.0
    printable_bounds_urx=200.0
    printable_bounds_ury=287.0
    printable_area=57400.0
    dimensional=TRUE
   }
  }
 }
}
"

    ' Job 49: the layouts of the active drawing are read into the table and renamed from it.
    <Fact>
    Public Sub PageSetupTableRenamesLayouts()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempPropLayouts)("Button_EditPropLayouts")
        Try
            Click(Frm, "Button_GetActiveDrawing_Click")
            Dim Row = Enumerable.Range(0, Frm.Tablica.RowCount).Single(Function(r) CStr(Frm.Tablica(LColLayoutName, r).Value) = "Layout1")
            Frm.Tablica(LColLayoutNewName, Row).Value = "Sheet A"
            Click(Frm, "Button_NewNameAll_Click")
            Assert.Equal({"Sheet A"}, LayoutNames())
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 49: a row whose new-name cell is empty keeps its layout's name.
    <Fact>
    Public Sub PageSetupTableKeepsALayoutWithoutNewName()
        FindFrames()
        ThisDrawing.Layouts.Add("Layout2")
        Dim Frm = OpenTool(Of FormTempPropLayouts)("Button_EditPropLayouts")
        Try
            Click(Frm, "Button_GetActiveDrawing_Click")
            Dim Row = Enumerable.Range(0, Frm.Tablica.RowCount).Single(Function(r) CStr(Frm.Tablica(LColLayoutName, r).Value) = "Layout2")
            Frm.Tablica(LColLayoutNewName, Row).Value = ""
            Click(Frm, "Button_NewNameAll_Click")
            Assert.Equal({"Layout1", "Layout2"}, LayoutNames())
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 49: a row asking for the other orientation and the other flip state gets both.
    <Fact>
    Public Sub PageSetupTableChangesOrientationAndFlipTogether()
        FindFrames()
        Dim Frm = OpenTool(Of FormTempPropLayouts)("Button_EditPropLayouts")
        Try
            Click(Frm, "Button_GetActiveDrawing_Click")
            Dim RowOf As Func(Of Integer) = Function() Enumerable.Range(0, Frm.Tablica.RowCount).Single(Function(r) CStr(Frm.Tablica(LColLayoutName, r).Value) = "Layout1")
            Dim Orientation = If(CStr(Frm.Tablica(LColOrientation, RowOf()).Value) = "Album", "Portrait", "Album")
            Dim Flip = Not CBool(Frm.Tablica(LColPerevorot, RowOf()).Value)
            Frm.Tablica(LColOrientation, RowOf()).Value = Orientation
            Frm.Tablica(LColPerevorot, RowOf()).Value = Flip
            Click(Frm, "Button_PrinterNameAll_Click")
            Click(Frm, "Button_GetActiveDrawing_Click")
            Assert.Equal(Orientation, CStr(Frm.Tablica(LColOrientation, RowOf()).Value))
            Assert.Equal(Flip, CBool(Frm.Tablica(LColPerevorot, RowOf()).Value))
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 50: copy and paste in the drawing-property table move the selected rows.
    <Fact>
    Public Sub PropertyRowsAreCopiedAndPasted()
        StartProgram()
        Dim Frm = OpenTool(Of FormTempPropDocs)("Button_EditPropDocs")
        Try
            Dim T = Frm.TablicaDrawing
            T.Rows.Clear()
            T.Rows.Add("Developer", "Ivanov")
            T.Rows.Add("Checker", "Petrov")
            T.Rows.Add("", "")
            T.Rows.Add("", "")
            T.ClearSelection()
            For Each r In {0, 1}
                For Each c In {0, 1}
                    T(c, r).Selected = True
                Next
            Next
            Click(Frm, "Menu_CopyPasteCopy_Click")
            T.CurrentCell = T(0, 2)
            T(0, 2).Selected = True
            Click(Frm, "Menu_CopyPastePaste_Click")
            Assert.Equal({"Developer", "Ivanov", "Checker", "Petrov"}, {T(0, 2).Value, T(1, 2).Value, T(0, 3).Value, T(1, 3).Value})
        Finally
            Frm.Close()
        End Try
    End Sub

    ' Job 50: a template chosen in the combo after the window opened fills the template table.
    <Fact>
    Public Sub ChosenPropertyTemplateIsLoaded()
        StartProgram()
        Dim Frm = OpenTool(Of FormTempPropDocs)("Button_EditPropDocs")
        Dim List = Path.Combine(PutPapkaSaveOpenINI, NameIniFilePropFileShablonListIni)
        Try
            torvolio.INI.IniSetString(List, NameSectionPropFileShablonListIni, "1", "Other")
            torvolio.INI.IniSetString(Path.Combine(PutPapkaSaveOpenINI, NameIniFilePropFileShablonTablIni), "Other", "0", "Other stage;:;P;:;;:;(a11a)")
            Frm.SubStartForm()
            Frm.Combo_UserPropShablon.SelectedIndex = 1
            Assert.Equal("Other stage", Frm.TablicaShablon(0, 0).Value)
        Finally
            File.Delete(List)
            Frm.Close()
        End Try
    End Sub

    ' Job 50: a formula line naming an id that no row holds is passed over; the other lines of the
    ' cell still run and write only into their own rows.
    <Fact>
    Public Sub PropertyFormulaSkipsALineWithAnUnknownId()
        StartProgram()
        Dim Frm = OpenTool(Of FormTempPropDocs)("Button_EditPropDocs")
        Dim Was = Frm.Check_FormulaShablon.Checked
        Try
            Dim T = Frm.TablicaShablon
            T.Rows.Clear()
            T.Rows.Add("Stage", "P", "ifVAL(z99z)=""x""thenVAL(b22b)=""x""" & vbCrLf &
                       "ifVAL(a11a)=""P""thenVAL(b22b)=""Project""" & vbCrLf &
                       "ifVAL(z98z)=""P""thenVAL(b22b)=""Wrong""", "(a11a)")
            T.Rows.Add("Title", "", "", "(b22b)")
            Frm.Check_FormulaShablon.Checked = True
            Frm.UpdateFormulaStrelki()
            Assert.Equal("Project", T(1, 1).Value)
        Finally
            Frm.Check_FormulaShablon.Checked = Was
            Frm.Close()
        End Try
    End Sub
End Class
