Imports CadStandIn
Imports Xunit

' Jobs 30-37: printing, publishing, batch and folder printing, the sheet counter and the actions.
Public Class PrintPublishTests

    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "tprint")

    ''' <summary>Writes a drawing with two A3 frames (handles 1A and 2A) in model space.</summary>
    Private Shared Function MakeDrawing(dir As String, name As String) As String
        Directory.CreateDirectory(dir)
        Dim f = Path.Combine(dir, name)
        File.WriteAllText(f, "LWPOLYLINE handle=1A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
                             "LWPOLYLINE handle=2A closed=1 pts=500,0;920,0;920,297;500,297" & vbLf)
        Return f
    End Function

    ''' <summary>Starts the program and the CAD stand-in with no drawing open, and sets the AutoCAD
    ''' template set (A3 to "DWG To PDF.pc3"), so found frames get the Print mark.</summary>
    Private Shared Function StartCad() As Object
        StartProgram()
        Dim App As Object = DLLKDM.GetObjectCAD("AutoCAD.Application")
        If App Is Nothing Then App = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        ' The printer lists load with a drawing open, so a first search keeps the templates set here.
        App.Documents.Add()
        GetAllParamPrinterPerviZapusk()
        App.Documents.Close()
        FormShablonModul.SetTablicaAutoCAD()
        AcadApplication.Reset()
        FormPrint.Check_DobavitVtablicu.Checked = False
        FormPrint.Check_DeystvieStart.Checked = False
        FormPrint.Text_PrintCopy.Text = "1"
        Return App
    End Function

    ''' <summary>Opens a two-frame drawing and finds its frames, as "Find all" does.</summary>
    Private Shared Function FindInNewDrawing(name As String) As Object
        Dim App = StartCad()
        Dim Doc = App.Documents.Open(MakeDrawing(Folder, name))
        SubSelectAll()
        Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
        AcadApplication.Reset()
        Return Doc
    End Function

    Private Shared Sub RestoreTemplates()
        FormShablonModul.GetActivTablicaShablonIni(FormShablon.Combo_Shabloni.Text)
    End Sub

    Private Shared Function Windows() As List(Of String)
        Return AcadApplication.Plots.Select(Function(p) p.WindowMin(0) & "," & p.WindowMax(0)).ToList()
    End Function

    ' Job 30 rules: only ticked rows print, once per copy; with none ticked nothing prints and a message says so.
    <Fact>
    Public Sub PrintTakesTickedRowsOncePerCopy()
        FindInNewDrawing("copies.dwg")
        Try
            FormPrint.Print1Tablica.Item(StolbecPechatIliNet, 0).Value = False
            FormPrint.Text_PrintCopy.Text = "2"
            FormPrint.Mnu_Print.PerformClick()
            Assert.Equal({"500,920", "500,920"}, Windows())
            Assert.All(AcadApplication.Plots, Sub(p) Assert.Equal("DWG To PDF.pc3", p.Device))

            AcadApplication.Reset()
            Messages.Clear()
            FormPrint.Print1Tablica.Item(StolbecPechatIliNet, 1).Value = False
            FormPrint.Mnu_Print.PerformClick()
            Assert.Empty(AcadApplication.Plots)
            Assert.Contains(Messages, Function(m) m.Contains(MSGNotOtmechenihFormatov))
        Finally
            FormPrint.Text_PrintCopy.Text = "1"
            RestoreTemplates()
        End Try
    End Sub

    ' Jobs 30, 57 (issue 16): a start number typed on the Print-to-PDF page is saved, and each print run names its first PDF with it.
    ' Job 40: so is the attribute number chosen in the attribute window's combo box.
    <Fact>
    Public Sub PdfPrintRunsStartFromTheStartNumber()
        FindInNewDrawing("start.dwg")
        Dim Setting = ParamFormNastrPrintPDF.Settings.Text_StartNomer, Old = Setting.Value
        Dim Atr = ParamFormAtributIzmenit.Settings.Combo_NomerAtributa, OldAtr = Atr.Value
        Dim Frm As New FormTempNastrPrintPDF, AtrFrm As New FormTempAtributIzmenit
        Try
            Frm.Show(FormPrint)
            Frm.Control_NomerName.Text_StartNomer.Text = "5"
            ' Save stops at the licence library check; this is what it does after it.
            SetFormControlsToNastr(ParamFormNastrPrintPDF, Frm)
            Assert.Equal(5, Setting.Value)
            AtrFrm.Combo_NomerAtributa.Text = "3"
            SetFormControlsToNastr(ParamFormAtributIzmenit, AtrFrm)
            Assert.Equal(3, Atr.Value)
            For RunNo = 1 To 2
                FormPrint.Mnu_Print.PerformClick()
                Dim Pdfs = AcadApplication.Plots.Select(Function(p) p.FileName).ToList()
                Pdfs.ForEach(AddressOf File.Delete)
                AcadApplication.Reset()
                Assert.EndsWith("5.pdf", Pdfs(0))
                Assert.EndsWith("6.pdf", Pdfs(1))
            Next
        Finally
            Setting.Value = Old
            Atr.Value = OldAtr
            Frm.Dispose()
            AtrFrm.Dispose()
            RestoreTemplates()
        End Try
    End Sub

    ' Job 31: publish the marked sheets to the printer through a DSD file.
    <Fact>
    Public Sub PublishToPrinterPlotsEveryMarkedSheet()
        FindInNewDrawing("dsd.dwg")
        Try
            SubPublishPrinter()
            Assert.True(File.Exists(Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")))
            Assert.Contains(AcadApplication.Commands, Function(c) c.Contains("-PUBLISH"))
            Assert.Equal({"0,420", "500,920"}, Windows())
        Finally
            RestoreTemplates()
        End Try
    End Sub

    ' Job 32: publish the marked sheets to PDF.
    <Fact>
    Public Sub PublishToPdfWritesAFilePerSheet()
        FindInNewDrawing("pdf.dwg")
        Try
            FormPrint.Mnu_PublishPDF.PerformClick()
            Assert.Equal({"0,420", "500,920"}, Windows())
            ' By default the sheets of one drawing go to one PDF named after the drawing.
            Dim Pdf = AcadApplication.Plots.Select(Function(p) p.FileName).Distinct().Single()
            Assert.True(File.Exists(Pdf))
            Assert.StartsWith(Path.Combine(Folder, "pdf-Model"), Pdf)
        Finally
            RestoreTemplates()
        End Try
    End Sub

    ' Job 32 (issue 16): Cancel at the question to save the open drawings stops the publishing: no count, no check window, no completion message; the file dialogs are back on (issue 22).
    <Fact>
    Public Sub PublishToPdfCancelAtTheSaveQuestionStops()
        Dim App = StartCad()
        Dim WasActiv = FormPrint.Radio_DokumentActiv.Checked
        Dim Ini = Path.Combine(PutPapkaSaveOpenINI, "ListLogPrint.ini")
        Try
            App.Documents.Open(MakeDrawing(Folder, "cancel1.dwg"))
            App.Documents.Open(MakeDrawing(Folder, "cancel2.dwg"))
            FormPrint.Radio_DokumentAll.Checked = True
            SubSelectAll()
            Dim All = torvolio.INI.IniGetString(Ini, "PUBLISH", "All", "0")
            Assert.Equal(1, App.ActiveDocument.GetVariable("FILEDIA"))
            Dim Seen = Dialogs(AddressOf FormPrint.Mnu_PublishPDF.PerformClick)
            ' The question is the last window: neither the check window nor the completion message follows.
            Assert.Equal(NamePrograma & ": " & MSGOkSaveFile, Seen.Last())
            Assert.Equal(All, torvolio.INI.IniGetString(Ini, "PUBLISH", "All", "0"))
            Assert.Equal(1, App.ActiveDocument.GetVariable("FILEDIA"))
        Finally
            If WasActiv Then FormPrint.Radio_DokumentActiv.Checked = True
            RestoreTemplates()
        End Try
    End Sub

    ' Job 32: with one PDF a sheet, the name the table shows for each sheet comes from its own row, as its file's does.
    <Fact>
    Public Sub PdfNamePerSheetComesFromItsOwnRow()
        Dim App = StartCad()
        Dim WasActiv = FormPrint.Radio_DokumentActiv.Checked
        Dim Multi = ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile, OldMulti = Multi.Value
        Try
            App.Documents.Open(MakeDrawing(Folder, "names1.dwg"))
            App.Documents.Open(MakeDrawing(Folder, "names2.dwg"))
            FormPrint.Radio_DokumentAll.Checked = True
            Multi.Value = False
            SubSelectAll()
            Assert.Equal(4, FormPrint.Print1Tablica.RowCount)
            For Row = 0 To 3
                Dim Doc = Path.GetFileNameWithoutExtension(CStr(FormPrint.Print1Tablica.Item(StolbecNameDoc, Row).Value))
                Assert.StartsWith(Doc & "-", CStr(FormPrint.Print1Tablica.Item(StolbecNamePDF, Row).Value))
            Next
        Finally
            Multi.Value = OldMulti
            If WasActiv Then FormPrint.Radio_DokumentActiv.Checked = True
            RestoreTemplates()
        End Try
    End Sub

    ' Job 32: publishing by file puts each drawing's PDF in that drawing's own folder.
    <Fact>
    Public Sub PublishByFileWritesEachPdfBesideItsDrawing()
        Dim App = StartCad()
        Dim WasActiv = FormPrint.Radio_DokumentActiv.Checked
        Dim Dirs = {Path.Combine(Folder, "byfile1"), Path.Combine(Folder, "byfile2")}
        Try
            For Each D In Dirs
                App.Documents.Open(MakeDrawing(D, Path.GetFileName(D) & ".dwg"))
            Next
            FormPrint.Radio_DokumentAll.Checked = True
            SubSelectAll()
            FormPrint.Check_PublishByFile.Checked = True
            Dialogs(0, 0, Sub(f)
                              f.DialogResult = DialogResult.OK
                              f.Close()
                          End Sub, AddressOf FormPrint.Mnu_PublishPDF.PerformClick)
            Assert.Equal(4, AcadApplication.Plots.Count)
            Assert.All(AcadApplication.Plots, Sub(p) Assert.Equal(Path.GetFileNameWithoutExtension(p.Document), Path.GetFileName(Path.GetDirectoryName(p.FileName))))
        Finally
            FormPrint.Check_PublishByFile.Checked = False
            If WasActiv Then FormPrint.Radio_DokumentActiv.Checked = True
            RestoreTemplates()
        End Try
    End Sub

    ' Job 33: the quick settings window shows the PDF-publish settings and edits them.
    <Fact>
    Public Sub QuickPdfSettingsEditThePublishSettings()
        StartProgram()
        Dim Setting = ParamFormNastrPrintPUBLISH.Settings.Text_StrokaNameFile
        Dim Old = Setting.Value
        Dim Frm As New FormTempMiniNastrPublishPDF
        Try
            Setting.Value = "20-10"
            Frm.Show(FormPrint)
            Dim Inner = Frm.Panel_Parent.Controls.OfType(Of FormTempNastrPrintPUBLISH)().Single()
            Assert.Equal("20-10", Inner.Text_StrokaNameFile.Text)
            ' Save stops at the licence library check; this is what it does after it.
            Inner.Text_StrokaNameFile.Text = "30-10"
            SetFormControlsToNastr(ParamFormNastrPrintPUBLISH, Inner)
            Assert.Equal("30-10", Setting.Value)
        Finally
            Setting.Value = Old
            Frm.Dispose()
        End Try
    End Sub

    ' Job 36: the counter adds the printed sheets to the total and to today's count, shown by the viewer.
    <Fact>
    Public Sub PrintedSheetsAreCounted()
        FindInNewDrawing("count.dwg")
        Dim Ini = Path.Combine(PutPapkaSaveOpenINI, "ListLogPrint.ini")
        Try
            Dim All = CInt(torvolio.INI.IniGetString(Ini, "Print", "All", "0"))
            ' A count kept on an earlier day starts again from zero.
            torvolio.INI.IniSetString(Ini, "Print", "Date", New Date(2000, 1, 1).ToString())
            torvolio.INI.IniSetString(Ini, "Print", "Day", "7")
            SubStartPrint()
            Assert.Equal(2, AcadApplication.Plots.Count)
            Assert.Equal(CStr(All + 2), torvolio.INI.IniGetString(Ini, "Print", "All", "0"))
            Assert.Equal("2", torvolio.INI.IniGetString(Ini, "Print", "Day", "0"))
            Messages.Clear()
            SubPoluchitLogPUBLISH()
            Assert.Contains(Messages, Function(m) m.Contains(Lang_SegodniaOtpravlenoNaPrinter & " 2 "))
        Finally
            RestoreTemplates()
        End Try
    End Sub

    ' Job 34 (issue 7): a list of two drawing files printed from the batch window.
    <Fact>
    Public Sub BatchPrintPrintsEveryFrameOfEveryFile()
        Dim App = StartCad()
        Dim Frm As New FormTempAutoPrint
        Try
            Frm.Show(FormPrint)
            For Each Name In {"batch1.dwg", "batch2.dwg"}
                Frm.Tablica.Rows.Add(Name, MakeDrawing(Folder, Name))
            Next
            Frm.Button_Print.PerformClick()
            Assert.Equal({"batch1.dwg", "batch1.dwg", "batch2.dwg", "batch2.dwg"}, AcadApplication.Plots.Select(Function(p) p.Document))
            Assert.Equal(Drawing.Color.PaleGreen, Frm.Tablica.Rows(1).DefaultCellStyle.BackColor)
            Assert.Equal(0, CInt(App.Documents.Count))
            Assert.False(FormAutoPrintModulPrint.StartAutoPrint)
        Finally
            Frm.Dispose()
            RestoreTemplates()
        End Try
    End Sub

    ' Job 34: a batch list that can't be written (its folder is a file) is reported as an error, not as saved.
    <Fact>
    Public Sub BatchListThatCannotBeWrittenIsNotReportedSaved()
        StartProgram()
        Dim Frm As New FormTempAutoPrint
        Try
            Frm.Show(FormPrint)
            Frm.Tablica.Rows.Add("batch1.dwg", MakeDrawing(Folder, "batch1.dwg"))
            Dim NotAFolder = MakeDrawing(Folder, "list.txt")
            Dim Said = Dialogs(AddressOf Frm.Button_SaveSpisokFile.PerformClick, FileDialog(Path.Combine(NotAFolder, "list.aprevs")))
            Assert.DoesNotContain(Said, Function(S) S.Contains(Lang_SpisokSave))
            Assert.Contains(Said, Function(S) S.Contains(Lang_ErrorText))
        Finally
            Frm.Dispose()
        End Try
    End Sub

    ' Job 35 (issue 7): a drawing put in the watched folder is printed on the timer and moved aside.
    <Fact>
    Public Sub WatchedFolderPrintsANewDrawingOnTheTimer()
        StartCad()
        Dim Dir = Path.Combine(Folder, "watch")
        If Directory.Exists(Dir) Then Directory.Delete(Dir, True)
        Dim Src = MakeDrawing(Dir, "new.dwg")
        With ParamFormNastrAutoFolderPrint.Settings
            Dim Old = { .Text_PutFolderPrint.Value, .Text_PeriodProverka.Value}
            Dim OldShow = .Check_ShowFormAutoFolderPrint.Value
            Try
                .Text_PutFolderPrint.Value = Dir
                .Text_PeriodProverka.Value = "1"
                .Check_ShowFormAutoFolderPrint.Value = False
                FormPrint.Check_AutoFolderPrint.Checked = True
                Dim Till = Date.Now.AddSeconds(10)
                While AcadApplication.Plots.Count < 2 AndAlso Date.Now < Till
                    Application.DoEvents()
                    Threading.Thread.Sleep(20)
                End While
                FormPrint.Check_AutoFolderPrint.Checked = False
                Assert.Equal(2, AcadApplication.Plots.Count)
                Assert.False(File.Exists(Src))
                Assert.Single(Directory.GetFiles(Dir, "new.dwg", SearchOption.AllDirectories))
            Finally
                FormPrint.Check_AutoFolderPrint.Checked = False
                .Text_PutFolderPrint.Value = Old(0)
                .Text_PeriodProverka.Value = Old(1)
                .Check_ShowFormAutoFolderPrint.Value = OldShow
                RestoreTemplates()
            End Try
        End With
    End Sub

    ' Job 37 (issue 9): a command set in the actions window runs before the search.
    <Fact>
    Public Sub ActionCommandRunsBeforeTheSearch()
        Dim App = StartCad()
        App.Documents.Open(MakeDrawing(Folder, "actions.dwg"))
        Dim Frm As New FormTempDeystvie
        Try
            Frm.Show(FormPrint)
            Frm.Check_StartPeredPoisk.Checked = True
            Frm.Control_DeystviePeredPoisk.Check_PeredPoiskComStr.Checked = True
            Frm.Control_DeystviePeredPoisk.Text_PeredPoiskComStrText.Text = "_ZOOM _E"
            ' Save stops at the licence library check; this is what it does after it.
            SetFormControlsToNastr(ParamFormDeystvie, Frm)
            FormPrint.Check_DeystvieStart.Checked = True
            SubSelectAll()
            Assert.Contains(AcadApplication.Commands, Function(c) c.StartsWith("(command ""_ZOOM""""_E"")"))
            Assert.Equal(2, FormPrint.Print1Tablica.RowCount)
        Finally
            FormPrint.Check_DeystvieStart.Checked = False
            Frm.Button_Default.PerformClick()
            Frm.Dispose()
            RestoreTemplates()
        End Try
    End Sub

    ' Job 37: in every stage the viewport choice and the frame choice are two groups: picking one keeps the other.
    <Fact>
    Public Sub ActionViewportAndFrameChoicesAreSeparateGroups()
        StartProgram()
        Dim Frm As New FormTempDeystvie
        Try
            Frm.Show(FormPrint)
            With Frm.Control_DeystviePeredPoisk
                .Radio_PeredPoiskNEVidelitRamki.Checked = True
                .Radio_PeredPoiskViewportsOFF.Checked = True
                Assert.True(.Radio_PeredPoiskNEVidelitRamki.Checked)
            End With
            With Frm.Control_DeystviePoslePoisk
                .Radio_PoslePoiskNEVidelitRamki.Checked = True
                .Radio_PoslePoiskViewportsOFF.Checked = True
                Assert.True(.Radio_PoslePoiskNEVidelitRamki.Checked)
            End With
            With Frm.Control_DeystviePeredPrint
                .Radio_PeredPrintNEVidelitRamki.Checked = True
                .Radio_PeredPrintViewportsOFF.Checked = True
                Assert.True(.Radio_PeredPrintNEVidelitRamki.Checked)
            End With
            With Frm.Control_DeystviePoslePrint
                .Radio_PoslePrintNEVidelitRamki.Checked = True
                .Radio_PoslePrintViewportsOFF.Checked = True
                Assert.True(.Radio_PoslePrintNEVidelitRamki.Checked)
            End With
        Finally
            Frm.Button_Default.PerformClick()
            Frm.Dispose()
        End Try
    End Sub
End Class
