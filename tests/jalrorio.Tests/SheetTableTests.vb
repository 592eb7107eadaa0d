Imports System.Collections
Imports System.Reflection
Imports ClosedXML.Excel
Imports CadStandIn
Imports Xunit

' Jobs 18-29: the sheet table (FormPrint.Print1Tablica) and the tools that act on its rows.
Public Class SheetTableTests
    Private ReadOnly T As DataGridView

    ' Two A3 frames in model space with the sheet number in the title block (5 and 6) and one A4
    ' frame on the layout Sheet1 without one.
    Private Const Drawing As String =
        "SPACE name=Model" & vbLf &
        "LWPOLYLINE handle=1A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
        "TEXT handle=1B pt=387.5,25 h=3 text=5" & vbLf &
        "LWPOLYLINE handle=2A closed=1 pts=500,400;920,400;920,697;500,697" & vbLf &
        "TEXT handle=2B pt=887.5,425 h=3 text=6" & vbLf &
        "LAYOUT name=Sheet1 tab=1" & vbLf & "SPACE name=Sheet1" & vbLf &
        "LWPOLYLINE handle=3A closed=1 pts=0,0;297,0;297,210;0,210" & vbLf

    Public Sub New()
        StartProgram()
        AcadApplication.Reset()
        FormPrint.Enabled = True ' a tool window of another test may have left it disabled
        T = FormPrint.Print1Tablica
    End Sub

    ''' <summary>Writes a drawing to a temp file and, when Open, opens it alone in the CAD stand-in.</summary>
    Private Shared Function NewDrawing(Text As String, Optional Open As Boolean = True) As String
        If DLLKDM.GetObjectCAD("AutoCAD.Application") Is Nothing Then DLLKDM.CreateObjectCAD("AutoCAD.Application")
        AcadApplication.Current.Documents.Close()
        Dim F = Path.Combine(Path.GetTempPath(), "ttable_" & Guid.NewGuid().ToString("N") & ".dwg")
        File.WriteAllText(F, Text)
        If Open Then AcadApplication.Current.Documents.Open(F)
        Return F
    End Function

    ''' <summary>Fills the sheet table as the program does: a search of the open drawing, with the sheet number read from the title block.</summary>
    Private Function Fill(Optional Text As String = Drawing) As String
        Dim F = NewDrawing(Text)
        ParamFormNastrShtampFTitul.Settings.Check_NomerLista.Value = True
        Dialogs(AddressOf SubSelectAll)
        ParamFormNastrShtampFTitul.Settings.Check_NomerLista.Value = False
        Return F
    End Function

    Private Function RowOf(Handle As String) As Integer
        For R = 0 To T.RowCount - 1
            If CStr(T(StolbecRamkaHWND, R).Value) = Handle Then Return R
        Next
        Return -1
    End Function

    Private Function Handles_() As String
        Return String.Join(",", Enumerable.Range(0, T.RowCount).Select(Function(R) CStr(T(StolbecRamkaHWND, R).Value)))
    End Function

    Private Sub SelectRow(R As Integer)
        T.ClearSelection()
        T.CurrentCell = T(StolbecNameDoc, R)
        T.Rows(R).Selected = True
    End Sub

    Private Shared Function TempFile(Ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "ttable_" & Guid.NewGuid().ToString("N") & Ext)
    End Function

    ' Job 18: save the sheet list to a .revs file and open it again.
    <Fact>
    Public Sub SheetListIsSavedToRevsAndOpenedAgain()
        Fill()
        T(StolbecNaimenovanie, RowOf("2A")).Value = "Plan of floor 2"
        Dim Revs = TempFile(".revs")
        Dim Said = Dialogs(AddressOf FormPrint.Button_SaveSpisokFile.PerformClick, FileDialog(Revs))
        Assert.Equal(2, Said.Count) ' the dialog, then "saved"
        Assert.Equal("9", torvolio.INI.IniGetString(Revs, "Version", "Format", ""))
        Assert.Equal("2", torvolio.INI.IniGetString(Revs, "Count", "CountRows", ""))

        T.Rows.Clear()
        Dialogs(AddressOf FormPrint.Button_OpenSpisokFile.PerformClick, FileDialog(Revs))
        Assert.Equal(3, T.RowCount)
        Assert.Equal("3", FormPrint.TXT_NaidenoVsego.Text) ' the found counter
        Assert.Equal("Plan of floor 2", T(StolbecNaimenovanie, RowOf("2A")).Value)
        Assert.Equal("5", T(StolbecNomerLista, RowOf("1A")).Value)
        Assert.Equal("Sheet1", T(StolbecNameVkladka, RowOf("3A")).Value)
    End Sub

    ' Job 18: a list that can't be written (its folder is a file) is reported as an error, not as saved.
    <Fact>
    Public Sub SheetListThatCannotBeWrittenIsNotReportedSaved()
        Fill()
        Dim NotAFolder = TempFile(".txt")
        File.WriteAllText(NotAFolder, "")
        Dim Said = Dialogs(AddressOf FormPrint.Button_SaveSpisokFile.PerformClick, FileDialog(Path.Combine(NotAFolder, "list.revs")))
        Assert.DoesNotContain(Said, Function(S) S.Contains(Lang_SpisokSave))
        Assert.Contains(Said, Function(S) S.Contains(Lang_ErrorText))
    End Sub

    ' Job 18: a list of the old format (no version, keys are the column headings) still opens.
    <Fact>
    Public Sub OldRevsKeyedByHeadingsOpens()
        Fill()
        Dim Revs = TempFile(".revs")
        File.WriteAllText(Revs, "[Count]" & vbCrLf & "Item=1" & vbCrLf &
                          "[Rows0]" & vbCrLf & T.Columns(StolbecNameDoc).HeaderText & "=a.dwg" & vbCrLf &
                          "[Rows1]" & vbCrLf & T.Columns(StolbecNameDoc).HeaderText & "=b.dwg" & vbCrLf)
        T.Rows.Clear()
        Dialogs(AddressOf FormPrint.Button_OpenSpisokFile.PerformClick, FileDialog(Revs))
        Assert.Equal(2, T.RowCount)
        Assert.Equal("b.dwg", T(StolbecNameDoc, 1).Value)
    End Sub

    ' Job 19 (issue 5): the row buttons delete and move the selected rows of a filled table and renumber them.
    <Fact>
    Public Sub RowButtonsMoveAndDeleteRowsOfTheFilledTable()
        Fill()
        Dim Order = Handles_().Split(","c)
        SelectRow(0)
        FormPrint.Button_MoveDown.PerformClick()
        Assert.Equal({Order(1), Order(0), Order(2)}, Handles_().Split(","c))
        FormPrint.Button_MoveFullDown.PerformClick()
        Assert.Equal({Order(1), Order(2), Order(0)}, Handles_().Split(","c))
        FormPrint.Button_MoveUP.PerformClick()
        Assert.Equal({Order(1), Order(0), Order(2)}, Handles_().Split(","c))
        FormPrint.Button_MoveFullUp.PerformClick()
        Assert.Equal(String.Join(",", Order), Handles_())
        FormPrint.Button_MoveUP.PerformClick() ' the first row stays first
        Assert.Equal(String.Join(",", Order), Handles_())

        SelectRow(1)
        Dim Said = Dialogs(AddressOf FormPrint.Button_UdalitStroku.PerformClick, Sub(F) F.DialogResult = DialogResult.Yes)
        Assert.Single(Said) ' the question, answered Yes
        Assert.Equal(Order(0) & "," & Order(2), Handles_())
        Assert.Equal({"1", "2"}, Enumerable.Range(0, 2).Select(Function(R) CStr(T(StolbecNomerStroka, R).Value)))
    End Sub

    ' Job 19: after the first search of a first start the in-cell combos offer the printer lists it wrote, open on the
    ' cell's value (on none when the value is not listed, so the first item can be picked), and the context menu's
    ' "Delete rows" renumbers the No column.
    <Fact>
    Public Sub InCellCombosAndContextMenuDelete()
        File.Delete(Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListPrinterIni))
        ProverkaSpisokPrinterov = False
        FormPrint.Combo_NamePrinter.Items.Clear() : FormPrint.Combo_StilPeshati.Items.Clear()
        Fill()
        Dim R = RowOf("1A")
        Dim Open = Sub(Col As Integer)
                       T.CurrentCell = T(Col, R)
                       GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(T, {EventArgs.Empty})
                   End Sub
        T(StolbecPrinter, R).Value = "Default Windows System Printer.pc3"
        T(StolbecPechatNaListe, R).Value = "A3"
        Open(StolbecPechatNaListe)
        Assert.Equal("A3", FormPrint.Combo_FormatLista.Text)
        FormPrint.Combo_FormatLista.SelectedIndex = 0
        Assert.Equal("A4", T(StolbecPechatNaListe, R).Value)
        For Each C In {(StolbecPechatNaListe, FormPrint.Combo_FormatLista), (StolbecPrinter, FormPrint.Combo_NamePrinter),
                       (StolbecStilPechati, FormPrint.Combo_StilPeshati), (StolbecPerevorotLista, FormPrint.Combo_PerevorotLista)}
            For Pass = 1 To 2 ' the second time the combo still holds the first pick
                T(C.Item1, R).Value = "not listed"
                Open(C.Item1)
                C.Item2.SelectedIndex = 0
                Assert.Equal(C.Item2.Items(0), T(C.Item1, R).Value)
            Next
        Next

        SelectRow(0)
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(T, {Message.Create(T.Handle, &H7B, T.Handle, New IntPtr(-1))}) ' WM_CONTEXTMENU, as a right click sends
        FormPrint.ContMenu_DeleteRow.PerformClick()
        FormPrint.Menu_CopyPast.Close()
        Assert.Equal(2, T.RowCount)
        Assert.Equal({"1", "2"}, Enumerable.Range(0, 2).Select(Function(K) CStr(T(StolbecNomerStroka, K).Value)))
    End Sub

    ' Job 20 (issue 6): "show frame" activates the frame's layout and zooms to the frame.
    <Fact>
    Public Sub ShowFrameActivatesItsLayoutAndZooms()
        Fill()
        Dim Doc As AcadDocument = AcadApplication.Current.ActiveDocument
        Doc.ActiveLayout = Doc.Layouts.Item("Model")
        SelectRow(RowOf("3A"))
        FormPrint.Button_PokazatRamku.PerformClick()
        Assert.Equal("Sheet1", Doc.ActiveLayout.Name)
        Assert.Equal({148.5, 105.0}, CType(Doc.ActiveViewport.Center, Double()))
    End Sub

    ' Job 21: hide a column in the column chooser and apply: the table and the saved list (root ListCols.ini) follow.
    <Fact>
    Public Sub ColumnChooserHidesColumnAndSavesTheChoice()
        Fill()
        ParamFormNastrProgramm.Settings.Check_SaveStolbciProfil.Value = False
        Dim Col = T.Columns(StolbecShifr)
        Dim WasVisible = Col.Visible
        Dim Toggle As Action(Of Form) =
            Sub(F)
                Dim Tab = CType(F, FormTempStolbci).Tablica
                For R = 0 To Tab.RowCount - 1
                    If CInt(Tab(FormStolbciModul.StolbciColumnIndex, R).Value) = StolbecShifr Then Tab(FormStolbciModul.StolbciColumnVibor, R).Value = Not WasVisible
                Next
                CType(F, FormTempStolbci).Button_Primenit.PerformClick()
                F.Close()
            End Sub
        Try
            Dim Said = Dialogs(AddressOf FormPrint.Button_PokazatStolbci.PerformClick, Toggle)
            Assert.Equal(Not WasVisible, Col.Visible)
            Dim Ini = Path.Combine(PutPapkaSaveOpenINI, "ListCols.ini")
            Dim Saved = Enumerable.Range(0, T.ColumnCount).Select(Function(K) torvolio.INI.IniGetString(Ini, "OcheredStolbci", CStr(K), "")).
                Single(Function(S) S.EndsWith(";:;" & StolbecShifr))
            Assert.Contains(";:;" & (Not WasVisible).ToString() & ";:;", Saved)
            Assert.Equal(2, Said.Count) ' the chooser, then "Ok"
        Finally
            Dialogs(AddressOf FormPrint.Button_PokazatStolbci.PerformClick, Toggle)
            ParamFormNastrProgramm.Settings.Check_SaveStolbciProfil.Value = True
        End Try
    End Sub

    ' Job 22: sort by coordinates (XY, YX) and the publish-by-task switch.
    <Fact>
    Public Sub SortOrdersRowsByCoordinates()
        Fill("SPACE name=Model" & vbLf &
             "LWPOLYLINE handle=1A closed=1 pts=1000,0;1420,0;1420,297;1000,297" & vbLf &
             "LWPOLYLINE handle=2A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
             "LWPOLYLINE handle=3A closed=1 pts=500,400;920,400;920,697;500,697" & vbLf)
        Dim Was = {FormPrint.Radio_SortirovkaList, FormPrint.Radio_SortirovkaXY, FormPrint.Radio_SortirovkaYX, FormPrint.Radio_SortirovkaXY2,
                   FormPrint.Radio_SortirovkaYX2, FormPrint.Radio_SortirovkaFormat, FormPrint.Radio_SortirovkaStranica,
                   FormPrint.Radio_SortirovkaVkladka, FormPrint.Radio_SortirovkaByLine}.FirstOrDefault(Function(R) R.Checked)
        Try
            FormPrint.Radio_SortirovkaXY.PerformClick()
            Assert.Equal("2A,3A,1A", Handles_())
            FormPrint.Radio_SortirovkaYX.PerformClick()
            Assert.Equal("3A,2A,1A", Handles_())
            Assert.Equal("1", CStr(T(StolbecNomerStroka, 0).Value))
        Finally
            If Was IsNot Nothing Then Was.Checked = True
        End Try

        Dim ByTask = FormPrint.Check_Zadanie.Checked
        FormPrint.Check_Zadanie.Checked = Not ByTask
        Assert.Equal(ByTask, FormPrint.Check_PublishByFile.Enabled)
        FormPrint.Check_Zadanie.Checked = ByTask
    End Sub

    ' Job 22: sort by lines, both ways, keeps the layouts in their tab order when that is chosen.
    <Fact>
    Public Sub SortByLinesKeepsLayoutsInTabOrder()
        Fill("LAYOUT name=B tab=2" & vbLf & "SPACE name=B" & vbLf & "LWPOLYLINE handle=1A closed=1 pts=0,0;297,0;297,210;0,210" & vbLf &
             "LAYOUT name=A tab=3" & vbLf & "SPACE name=A" & vbLf & "LWPOLYLINE handle=2A closed=1 pts=0,0;297,0;297,210;0,210" & vbLf &
             "LAYOUT name=C tab=1" & vbLf & "SPACE name=C" & vbLf & "LWPOLYLINE handle=3A closed=1 pts=0,0;297,0;297,210;0,210" & vbLf)
        Dim Was = {FormPrint.Radio_SortirovkaList, FormPrint.Radio_SortirovkaXY, FormPrint.Radio_SortirovkaYX, FormPrint.Radio_SortirovkaXY2,
                   FormPrint.Radio_SortirovkaYX2, FormPrint.Radio_SortirovkaFormat, FormPrint.Radio_SortirovkaStranica,
                   FormPrint.Radio_SortirovkaVkladka, FormPrint.Radio_SortirovkaByLine}.FirstOrDefault(Function(R) R.Checked)
        Dim WasName = FormPrint.Radio_SortirovkaLayoutByName.Checked, WasVert = FormPrint.Radio_SortirovkaByLineVertVniz.Checked
        Try
            FormPrint.Radio_SortirovkaLayoutByOrder.Checked = True
            FormPrint.Radio_SortirovkaByLineGorVprav.Checked = True
            FormPrint.Radio_SortirovkaByLine.PerformClick()
            Assert.Equal("3A,1A,2A", Handles_())
            FormPrint.Radio_SortirovkaByLineVertVniz.PerformClick()
            Assert.Equal("3A,1A,2A", Handles_())
        Finally
            If Was IsNot Nothing Then Was.Checked = True
            FormPrint.Radio_SortirovkaLayoutByName.Checked = WasName
            FormPrint.Radio_SortirovkaLayoutByOrder.Checked = Not WasName
            FormPrint.Radio_SortirovkaByLineVertVniz.Checked = WasVert
            FormPrint.Radio_SortirovkaByLineGorVprav.Checked = Not WasVert
        End Try
    End Sub

    ' Job 22: sort by sheet number in natural order (1, 2, 10, not the text order 1, 10, 2) and renumber the rows.
    <Fact>
    Public Sub SortBySheetNumberIsNatural()
        Fill("SPACE name=Model" & vbLf &
             "LWPOLYLINE handle=1A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf & "TEXT handle=1B pt=387.5,25 h=3 text=10" & vbLf &
             "LWPOLYLINE handle=2A closed=1 pts=500,0;920,0;920,297;500,297" & vbLf & "TEXT handle=2B pt=887.5,25 h=3 text=2" & vbLf &
             "LWPOLYLINE handle=3A closed=1 pts=1000,0;1420,0;1420,297;1000,297" & vbLf & "TEXT handle=3B pt=1387.5,25 h=3 text=1" & vbLf)
        Dim Was = {FormPrint.Radio_SortirovkaList, FormPrint.Radio_SortirovkaXY, FormPrint.Radio_SortirovkaYX, FormPrint.Radio_SortirovkaXY2,
                   FormPrint.Radio_SortirovkaYX2, FormPrint.Radio_SortirovkaFormat, FormPrint.Radio_SortirovkaStranica,
                   FormPrint.Radio_SortirovkaVkladka, FormPrint.Radio_SortirovkaByLine}.FirstOrDefault(Function(R) R.Checked)
        Try
            FormPrint.Radio_SortirovkaXY.PerformClick()
            FormPrint.Radio_SortirovkaList.PerformClick()
            Assert.Equal("3A,2A,1A", Handles_())
            Assert.Equal({"1", "2", "10"}, Enumerable.Range(0, 3).Select(Function(R) CStr(T(StolbecNomerLista, R).Value)))
            Assert.Equal({"1", "2", "3"}, Enumerable.Range(0, 3).Select(Function(R) CStr(T(StolbecNomerStroka, R).Value)))
        Finally
            If Was IsNot Nothing Then Was.Checked = True
        End Try
    End Sub

    ' Job 23: write an edited sheet number back into the drawing; a frame without one gets a new text.
    <Fact>
    Public Sub EditedSheetNumbersGoBackIntoTheDrawing()
        Fill()
        T(StolbecNomerLista, RowOf("1A")).Value = "15"
        T(StolbecNomerLista, RowOf("3A")).Value = "9"
        Dialogs(AddressOf FormPrint.Button_VernutInDrawing.PerformClick,
            Sub(F)
                CType(F, FormTempVernutInDrawing).Check_NomerLista.Checked = True
                CType(F, FormTempVernutInDrawing).Button_VernutInDrawing.PerformClick()
            End Sub)
        ParamFormVernutInDrawing.Settings.Check_NomerLista.Value = False
        Dim Doc As AcadDocument = AcadApplication.Current.ActiveDocument
        Assert.Equal("15", Doc.HandleToObject("1B").TextString)
        Assert.Equal("6", Doc.HandleToObject("2B").TextString)
        Dim Texts = CType(Doc.Layouts.Item("Sheet1").Block, IEnumerable).Cast(Of Object)().Where(Function(E) TypeOf E Is AcadText OrElse TypeOf E Is AcadMText)
        Assert.Equal("9", String.Join("|", Texts.Select(Function(E) CStr(E.TextString))))
    End Sub

    ' Job 23: a row without a frame scale is passed over, and the rows after it are still written.
    <Fact>
    Public Sub SheetNumbersGoBackPastARowWithoutFrameScale()
        Fill()
        Assert.True(RowOf("2A") < RowOf("3A"))
        T(StolbecMashtabRamki, RowOf("2A")).Value = ""
        T(StolbecNomerLista, RowOf("3A")).Value = "9"
        Dialogs(AddressOf FormPrint.Button_VernutInDrawing.PerformClick,
            Sub(F)
                CType(F, FormTempVernutInDrawing).Check_NomerLista.Checked = True
                CType(F, FormTempVernutInDrawing).Button_VernutInDrawing.PerformClick()
            End Sub)
        ParamFormVernutInDrawing.Settings.Check_NomerLista.Value = False
        Dim Doc As AcadDocument = AcadApplication.Current.ActiveDocument
        Dim Texts = CType(Doc.Layouts.Item("Sheet1").Block, IEnumerable).Cast(Of Object)().Where(Function(E) TypeOf E Is AcadText OrElse TypeOf E Is AcadMText)
        Assert.Equal("9", String.Join("|", Texts.Select(Function(E) CStr(E.TextString))))
    End Sub

    ' Job 24: highlight the found frames on the layer RevShowFormat, then remove the highlight.
    <Fact>
    Public Sub FramesAreHighlightedAndUnhighlighted()
        Fill()
        Dim Doc As AcadDocument = AcadApplication.Current.ActiveDocument
        Dim Marks = Function() CType(Doc.ModelSpace, IEnumerable).Cast(Of Object)().Concat(CType(Doc.Layouts.Item("Sheet1").Block, IEnumerable).Cast(Of Object)()).
                        Count(Function(E) E.Layer = "RevShowFormat" AndAlso E.ObjectName = "AcDbLine")
        Dialogs(AddressOf FormPrint.Button_VidelitRamki.PerformClick)
        Assert.Equal(6, Marks()) ' the two diagonals of each frame
        Dialogs(AddressOf FormPrint.Button_VidelitRamki.PerformClick) ' again: old marks go first
        Assert.Equal(6, Marks())
        Dialogs(AddressOf FormPrint.Button_NeVidelitRamki.PerformClick)
        Assert.Equal(0, Marks())
    End Sub

    ' Job 25: switch the layout viewports off and on again.
    <Fact>
    Public Sub ViewportsAreSwitchedOffAndOn()
        NewDrawing("LAYOUT name=Sheet1 tab=1" & vbLf & "SPACE name=Sheet1" & vbLf &
                   "VIEWPORT handle=5A center=100,100 w=150 h=100" & vbLf &
                   "VIEWPORT handle=5B center=300,100 w=150 h=100" & vbLf)
        Dim Doc As AcadDocument = AcadApplication.Current.ActiveDocument
        Dim Ons = Function() {Doc.HandleToObject("5A").ViewportOn, Doc.HandleToObject("5B").ViewportOn}
        Dialogs(AddressOf FormPrint.Button_VieportOFF.PerformClick)
        Assert.Equal({False, False}, Ons())
        Assert.Equal("Model", Doc.ActiveLayout.Name)
        Dialogs(AddressOf FormPrint.Button_VieportON.PerformClick)
        Assert.Equal({True, True}, Ons())
    End Sub

    ' Job 26: the duplicate check shows the rows that share a sheet number; its refresh empties the list when none are left.
    <Fact>
    Public Sub DuplicateSheetNumbersAreListed()
        Fill()
        T(StolbecNomerLista, RowOf("3A")).Value = "5"
        Dim Listed As New List(Of String)
        Dim Said = Dialogs(AddressOf FormPrint.Button_CheckNomer.PerformClick,
                       Sub(F)
                           Dim Tab = CType(F, FormTempProverkaNomer).Tablica
                           For R = 0 To Tab.RowCount - 1
                               Listed.Add(Tab(ProvNomerColumnNomerLista, R).Value & "/" & Tab(ProvNomerColumnNameVkladka, R).Value)
                           Next
                           T(StolbecNomerLista, RowOf("3A")).Value = "7" ' refreshed with no duplicates left: no rows
                           CType(F, FormTempProverkaNomer).Button_Update.PerformClick()
                           Listed.Add(CStr(Tab.RowCount))
                           F.Close()
                       End Sub)
        Listed.Sort()
        Assert.Equal({"0", "5/Model", "5/Sheet1"}, Listed)

        Said = Dialogs(AddressOf FormPrint.Button_CheckNomer.PerformClick) ' no duplicates: a message, no list
        Assert.Single(Said)
        Assert.Contains(Lang_DublicatNotFound, Said(0))
    End Sub

    ' Job 27: export the sheet table to an .xlsx file (heading row, then one row per sheet).
    <Fact>
    Public Sub SheetTableIsExportedToExcel()
        Fill()
        Dim Xlsx = TempFile(".xlsx")
        Dim Said = Dialogs(AddressOf FormPrint.Button_ExportExcel.PerformClick, FileDialog(Xlsx))
        Assert.Contains(Said, Function(S) S.Contains(Lang_OpenFileVopros)) ' answered No
        Using Book As New XLWorkbook(Xlsx)
            Dim Sheet = Book.Worksheet("Revers")
            Assert.Equal(T.Columns(StolbecNameDoc).HeaderText, Sheet.Cell(1, StolbecNameDoc + 1).GetString())
            Dim R = RowOf("1A") + 2
            Assert.Equal(5.0, Sheet.Cell(R, StolbecNomerLista + 1).GetDouble()) ' a number, not text
            Assert.Equal("1A", Sheet.Cell(R, StolbecRamkaHWND + 1).GetString())
            Assert.Equal(T.ColumnCount, Sheet.LastColumnUsed().ColumnNumber())
            Assert.Equal(T.RowCount + 1, Sheet.LastRowUsed().RowNumber())
        End Using
    End Sub

    ' Job 27: a file that can't be written (its folder is a file) is not offered for opening.
    <Fact>
    Public Sub SheetTableExportThatCannotBeWrittenIsNotOffered()
        Fill()
        Dim NotAFolder = TempFile(".txt")
        File.WriteAllText(NotAFolder, "")
        Dim Xlsx = Path.Combine(NotAFolder, "sheets.xlsx")
        Dim Said = Dialogs(AddressOf FormPrint.Button_ExportExcel.PerformClick, FileDialog(Xlsx))
        Assert.DoesNotContain(Said, Function(S) S.Contains(Lang_OpenFileVopros))
    End Sub

    ' Job 28: count A4 sheets (A3 = 2, A4 = 1, total 5) and export the count to Excel.
    <Fact>
    Public Sub A4CountIsShownAndExported()
        Fill()
        Dim Xlsx = TempFile(".xlsx")
        Dim Counts As New List(Of String)
        Dialogs(AddressOf FormPrint.Button_CountA4.PerformClick,
            Sub(F)
                Dim Tab = CType(F, FormTempVsegoA4).Tablica
                For R = 0 To Tab.RowCount - 1
                    Counts.Add(CStr(Tab(VsegoA4ColumnA4, R).Value))
                Next
                CType(F, FormTempVsegoA4).Button_ExportExcel.PerformClick()
                F.Close()
            End Sub, FileDialog(Xlsx))
        Assert.Equal(4, Counts.Count)
        Assert.Equal("5", Counts(3))
        Assert.Equal(2, Counts.Where(Function(C) C = "2").Count)
        Using Book As New XLWorkbook(Xlsx)
            Dim Sheet = Book.Worksheet("A4")
            Dim Last = Sheet.LastRowUsed().RowNumber()
            Assert.Equal(5.0, Sheet.Cell(Last, VsegoA4ColumnA4 + 1).GetDouble())
        End Using
    End Sub

    ' Job 28: a row whose frame scale is empty is counted at scale 1, not left out of the total.
    <Fact>
    Public Sub A4CountTakesARowWithoutScale()
        Fill()
        Dim R = RowOf("1A")
        T(StolbecMashtabRamki, R).Value = ""
        Dim Counts As New List(Of String)
        Dialogs(AddressOf FormPrint.Button_CountA4.PerformClick,
            Sub(F)
                Dim Tab = CType(F, FormTempVsegoA4).Tablica
                Counts.Add(CStr(Tab(VsegoA4ColumnA4, R).Value))
                Counts.Add(CStr(Tab(VsegoA4ColumnA4, Tab.RowCount - 1).Value))
                F.Close()
            End Sub)
        Assert.Equal({"2", "5"}, Counts)
    End Sub

    ' Job 29: a DWG dropped onto the table is opened, searched and closed again when that setting is on.
    <Fact>
    Public Sub DroppedDrawingIsOpenedSearchedAndClosed()
        Dim Dwg = NewDrawing(Drawing, False)
        Dim S = ParamFormNastrObshii.Settings
        Dim Was = {S.Check_TablDragDropActiv.Value, S.Radio_TablDragDropOpenFindPrint.Value, S.Radio_TablDragDropOpenFindPublish.Value}
        Dim WasActiv = FormPrint.Radio_DokumentActiv.Checked, WasAll = FormPrint.Radio_DokumentAll.Checked
        S.Check_TablDragDropActiv.Value = True : S.Radio_TablDragDropOpenFindPrint.Value = True : S.Radio_TablDragDropOpenFindPublish.Value = False
        Try
            T.Rows.Clear()
            Dim Data As New DataObject(DataFormats.FileDrop, New String() {Dwg, TempFile(".txt")})
            Dim Args As New DragEventArgs(Data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
            Dialogs(Sub() GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(T, {Args}))
            Assert.Equal("1A,2A,3A", String.Join(",", Handles_().Split(","c).OrderBy(Function(H) H)))
            Assert.Equal(Dwg, T(StolbecDrawingFullPut, 0).Value)
            Assert.Equal(0, AcadApplication.Current.Documents.Count)
        Finally
            S.Check_TablDragDropActiv.Value = Was(0) : S.Radio_TablDragDropOpenFindPrint.Value = Was(1) : S.Radio_TablDragDropOpenFindPublish.Value = Was(2)
            FormPrint.Radio_DokumentActiv.Checked = WasActiv : FormPrint.Radio_DokumentAll.Checked = WasAll
        End Try
    End Sub

    ' Jobs 18, 27, 28: an empty table is refused with a message, and nothing is asked or written.
    <Fact>
    Public Sub EmptyTableIsRefused()
        T.Rows.Clear()
        For Each B In {FormPrint.Button_SaveSpisokFile, FormPrint.Button_ExportExcel, FormPrint.Button_CountA4}
            Dim Said = Dialogs(AddressOf B.PerformClick)
            Assert.Equal({NamePrograma & ": " & Lang_NoObjectsToProcess}, Said)
        Next
        Assert.True(FormPrint.Enabled)
    End Sub
End Class
