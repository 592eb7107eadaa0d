Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports Xunit

' Start-up, hosting, command line; about, help, update check, news and the first-start help.
Public Class StartHostTests

    ' Job 1: the launcher's start runs the whole start-up chain of Main, not only the window,
    ' and closes its start window
    <Fact>
    Public Sub StartBuildsTheSettingsRootTheVersionCaptionAndTheStartHelp()
        StartProgram()
        Assert.Empty(Application.OpenForms.OfType(Of FormTempStartProg)())
        Assert.EndsWith("ReversV9 Settings", CStr(PutPapkaSaveOpenINI).TrimEnd("\"c, "/"c))
        Assert.True(Directory.Exists(CStr(PutPapkaSaveOpenINI)))
        Assert.Equal("v-8.1.93 " & If(IntPtr.Size = 4, "32bit", "64bit"), FormPrint.Mnu_Bit.Text)
        Assert.Same(FormPrint, StartMainForm)
        Assert.NotNull(FormShablon)
        Assert.NotNull(FormStartHelp)
    End Sub

    ' Job 2: a CAD host hands over its application; StartMe("CAD") brings the window back and
    ' StartCAD then uses that application
    <Fact>
    Public Sub CadHostHandsOverItsApplicationAndBringsTheWindowBack()
        StartProgram()
        Dim App As New CadStandIn.AcadApplication()
        App.Documents.Add()
        Try
            FormPrint.Hide()
            Dim Host As New StartDLL()
            Host.SetCAD(App)
            Host.StartMe("CAD")
            Assert.True(FormPrint.Visible)
            Assert.Equal("CAD", TypeProgStart)
            Assert.True(GetCADPodklusen(True))
            Assert.Same(App, AppCAD)
            Assert.Same(App.ActiveDocument, ThisDrawing)
            ' With no drawing open, a connection that needs one fails
            App.Documents.Close()
            Assert.False(GetCADPodklusen(True))
        Finally
            TypeProgStart = "EXE"
            FormPrint.Show()
        End Try
    End Sub

    ' Job 3: the command line's /findall fills the sheet table from the open drawing
    <Fact>
    Public Sub CommandLineFindAllFillsTheSheetTable()
        StartProgram()
        StartCadWithDrawing()
        FormPrint.Print1Tablica.Rows.Clear()
        Try
            Dialogs(Sub() SubCommandLine(False, "jalrorio.exe /findall"))
            Assert.Equal(2, FormPrint.Print1Tablica.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.False(StartAutoPrint)
        Finally
            FormPrint.Print1Tablica.Rows.Clear()
            CadStandIn.AcadApplication.Reset()
        End Try
    End Sub

    ' Job 3: an unknown switch and the CAD's own /ACAD switch are skipped: nothing runs, nothing is asked
    <Fact>
    Public Sub CommandLineSkipsUnknownSwitches()
        StartProgram()
        FormPrint.Print1Tablica.Rows.Clear()
        Dim Seen = Dialogs(Sub() SubCommandLine(False, "jalrorio.exe /nosuch /ACADfoo"))
        Assert.Empty(Seen)
        Assert.Equal(0, FormPrint.Print1Tablica.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        Assert.False(StartAutoPrint)
    End Sub

    ' Job 4: hosted by a CAD, Exit and closing the window only hide it; the tray icon brings it back.
    ' (The standalone exit ends the process through Environment.Exit and is not run here.)
    <Fact>
    Public Sub HostedExitOnlyHidesAndTheTrayBringsTheWindowBack()
        StartProgram()
        Dim TrayClick = GetType(FormTempPrint).GetMethod("NotifyIcon1_MouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            TypeProgStart = "CAD"
            FormPrint.Mnu_Exit.PerformClick()
            Assert.False(FormPrint.Visible)
            TrayClick.Invoke(FormPrint, {FormPrint.NotifyIcon1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
            Assert.True(FormPrint.Visible)
            Assert.Equal(FormWindowState.Normal, FormPrint.WindowState)
            FormPrint.Close()
            Assert.False(FormPrint.IsDisposed)
            Assert.False(FormPrint.Visible)
            Assert.False(ExitProgram)
        Finally
            TypeProgStart = "EXE"
            FormPrint.Show()
        End Try
    End Sub

    ' Job 5: the chosen brand enables the version list, warns to check the templates, and decides
    ' which application StartCAD connects to through the maker's library
    <Fact>
    Public Sub ChosenBrandDecidesTheCadConnection()
        StartProgram()
        Dim Before As Object = FormPrint.Combo_VersiaCAD.SelectedItem
        Dim Seen As List(Of String)
        Try
            Seen = Dialogs(Sub() FormPrint.Combo_VersiaCAD.SelectedItem = "NanoCAD")
            Assert.False(FormPrint.Combo_NomerAutoCAD.Enabled)
            Assert.Contains(Seen, Function(s) s.Contains(MSGPosleIsmenenieCAD))
            Assert.Contains(Seen, Function(s) s.Contains("FormTempNanoCADVersia"))

            Seen = Dialogs(Sub() FormPrint.Combo_VersiaCAD.SelectedItem = "ZWCAD")
            Assert.True(FormPrint.Combo_NomerAutoCAD.Enabled)
            ' Nothing serves the ZWCAD ProgIDs: asked to start one, the program reports "not connected"
            Dim Connected As Boolean
            Seen = Dialogs(Sub() Connected = GetCADPodklusen(False))
            Assert.False(Connected)
            Assert.Contains(Seen, Function(s) s.Contains(LangAllModul.Lang_CADNotConnect))

            Dialogs(Sub() FormPrint.Combo_VersiaCAD.SelectedItem = "AutoCAD")
            Seen = Dialogs(Sub() Connected = GetCADPodklusen(False))
            Assert.True(Connected)
            Assert.IsType(Of CadStandIn.AcadApplication)(AppCAD)
            Assert.Same(DLLKDM.GetObjectCAD("AutoCAD.Application"), AppCAD)
            Assert.DoesNotContain(Seen, Function(s) s.Contains(LangAllModul.Lang_CADNotConnect))
        Finally
            Dialogs(Sub() FormPrint.Combo_VersiaCAD.SelectedItem = Before)
            CadStandIn.AcadApplication.Reset()
        End Try
    End Sub

    ' Job 76: About shows the program's name and version and gives the main window back
    <Fact>
    Public Sub AboutShowsNameAndVersionAndReEnablesTheMainWindow()
        StartProgram()
        Dim Seen = Dialogs(Sub() FormPrint.Mnu_About.PerformClick())
        Assert.Single(Seen)
        Assert.Contains("FormTempAbout", Seen(0))
        Assert.Contains(VersionPrograma, Seen(0))
        Assert.Contains(SaitPrograma, Seen(0))
        Assert.True(FormPrint.Enabled)
    End Sub

    ' Job 77: Help opens <site>/revers/videouroki.html (here an executable file that leaves a mark)
    <Fact>
    Public Sub HelpOpensTheVideoLessonsPage()
        StartProgram()
        Dim Site = Path.Combine(Path.GetTempPath(), "tstart_help_" & Guid.NewGuid().ToString("N"))
        Dim Page = Path.Combine(Site, "revers", "videouroki.html")
        Dim Mark = Path.Combine(Site, "opened.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(Page))
        File.WriteAllText(Page, "#!/bin/sh" & vbLf & "echo opened > '" & Mark & "'" & vbLf)
        Process.Start("chmod", "+x """ & Page & """").WaitForExit()
        Dim OldSite = SaitPrograma
        Try
            SaitPrograma = Site
            Dim Seen = Dialogs(Sub() FormPrint.Mnu_Help.PerformClick())
            Assert.Empty(Seen)
            Assert.True(WaitFor(Function() File.Exists(Mark), 5000))
        Finally
            SaitPrograma = OldSite
            Directory.Delete(Site, True)
        End Try
    End Sub

    ' Job 78: the update check from the settings reports a newer version, then "no new version"
    ' for 8.1; with the site down it shows nothing
    <Fact>
    Public Sub UpdateCheckReportsNewerOrNoNewVersionAndNothingWhenTheSiteIsDown()
        StartProgram()
        Dim Page As New FormTempNastrProgramm()
        Dim Folder = SiteFolder()
        Dim Shown As String = Nothing
        Dim ReadUpdate As Action(Of Form) = Sub(f)
                                                Dim u = DirectCast(f, FormTempUpdate)
                                                Shown = If(u.TXT_NewVers.Visible, "new", "") & If(u.TXT_NoNewVers.Visible, "none", "")
                                                f.Close()
                                            End Sub
        Try
            Page.Show()
            File.WriteAllText(Path.Combine(Folder, "revers", "download", "version.txt"), "9.0")
            Using New SiteStandIn.Site(Folder)
                Assert.Single(Dialogs(Sub() Page.Button_ShowUpdate.PerformClick(), ReadUpdate, 1, 20000))
                Assert.Equal("new", Shown)
                File.WriteAllText(Path.Combine(Folder, "revers", "download", "version.txt"), "8.1")
                Assert.Single(Dialogs(Sub() Page.Button_ShowUpdate.PerformClick(), ReadUpdate, 1, 20000))
                Assert.Equal("none", Shown)
            End Using
            Assert.Empty(Dialogs(Sub() Page.Button_ShowUpdate.PerformClick(), ReadUpdate, 1, 3000))
        Finally
            EndSite(Folder)
            Page.Close()
        End Try
    End Sub

    ' Job 79: news at start appears once and not again after OK with "don't show again"; from the
    ' settings with the site down nothing appears
    <Fact>
    Public Sub NewsAppearsOnceAndNotAgainAfterOk()
        StartProgram()
        Dim Folder = SiteFolder()
        Dim NewsIni = Path.Combine(CStr(PutPapkaSaveOpenINI), "News.ini")
        Dim OldNews As Byte() = If(File.Exists(NewsIni), File.ReadAllBytes(NewsIni), Nothing)
        Dim Text = "News " & Guid.NewGuid().ToString("N")
        Dim Shown As String = Nothing
        Dim PressOk As Action(Of Form) = Sub(f)
                                             Dim n = DirectCast(f, FormTempNews)
                                             Shown = n.Rich_News.Text
                                             n.Check_AplyNews.Checked = True
                                             n.Button_Ok.PerformClick()
                                         End Sub
        Dim Page As New FormTempNastrProgramm()
        Try
            Page.Show()
            If OldNews IsNot Nothing Then File.Delete(NewsIni)
            File.WriteAllText(Path.Combine(Folder, "news", "news.txt"), Text)
            Using New SiteStandIn.Site(Folder)
                Assert.Single(Dialogs(Sub() ShowNews(True), PressOk, 1, 20000))
                Assert.Equal(Text, Shown)
                Assert.Empty(Dialogs(Sub() ShowNews(True), PressOk, 1, 3000))
            End Using
            Assert.Empty(Dialogs(Sub() Page.Button_ShowNews.PerformClick(), PressOk, 1, 3000))
        Finally
            EndSite(Folder)
            Page.Close()
            If OldNews Is Nothing Then File.Delete(NewsIni) Else File.WriteAllBytes(NewsIni, OldNews)
        End Try
    End Sub

    ' Job 80: the first-start help opens from the settings once, and Next/Back step through its pages
    <Fact>
    Public Sub StartHelpOpensOnceAndStepsThroughItsPages()
        StartProgram()
        If FormStartHelp IsNot Nothing AndAlso Not FormStartHelp.IsDisposed Then FormStartHelp.Close()
        Dim Page As New FormTempNastrProgramm()
        Try
            Page.Show()
            Page.Button_ShowStartHelp.PerformClick()
            Dim Help = FormStartHelp
            Assert.True(Help.Visible)
            Page.Button_ShowStartHelp.PerformClick()
            Assert.Same(Help, FormStartHelp)
            Assert.False(Help.Button_Back.Enabled)
            Help.Button_Next.PerformClick()
            Assert.Equal(0, Help.Panel_Help2.Parent.Controls.GetChildIndex(Help.Panel_Help2))
            Assert.True(Help.Button_Back.Enabled)
            Help.Button_Next.PerformClick()
            Assert.Equal(0, Help.Panel_Help3.Parent.Controls.GetChildIndex(Help.Panel_Help3))
            Assert.False(Help.Button_Next.Enabled)
            Help.Button_Back.PerformClick()
            Assert.Equal(0, Help.Panel_Help2.Parent.Controls.GetChildIndex(Help.Panel_Help2))
            Assert.True(Help.Button_Next.Enabled)
        Finally
            If FormStartHelp IsNot Nothing Then FormStartHelp.Close()
            Page.Close()
        End Try
    End Sub

    ' ---------------------------------------------------------------------------------------------

    ''' <summary>Starts the CAD stand-in through the maker's library and opens a drawing with two A3 frames.</summary>
    Private Shared Sub StartCadWithDrawing()
        Dim Dwg = Path.Combine(Path.GetTempPath(), "tstart_" & Guid.NewGuid().ToString("N") & ".dwg")
        File.WriteAllText(Dwg, String.Join(vbLf,
            "LAYER name=Frames",
            "LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297",
            "TEXT handle=1B pt=300,30 h=5 text=""Plan of floor 1""",
            "LWPOLYLINE handle=2A layer=Frames closed=1 pts=500,0;920,0;920,297;500,297",
            "TEXT handle=2B pt=800,30 h=5 text=""Plan of floor 2"""))
        Dim App As Object = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        App.Documents.Open(Dwg)
    End Sub

    ''' <summary>A temporary site folder with revers/download and news, and trust in the site stand-in.</summary>
    Private Function SiteFolder() As String
        Dim Folder = Path.Combine(Path.GetTempPath(), "tstart_site_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Folder, "revers", "download"))
        Directory.CreateDirectory(Path.Combine(Folder, "news"))
        ' The start-up update check reads SaitPrograma a second after the start: let it end first.
        If UpdateProcessClass IsNot Nothing Then
            Dim Running = CType(GetType(FormUpdateClass).GetField("ThreadUpdate", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(UpdateProcessClass), Thread)
            If Running IsNot Nothing Then Running.Join(20000)
        End If
        OldSite = SaitPrograma
        SaitPrograma = "localhost"
        Dim Cert = SiteStandIn.Site.Certificate
        ServicePointManager.ServerCertificateValidationCallback = Function(s, c, ch, e) c IsNot Nothing AndAlso c.GetCertHashString() = Cert.GetCertHashString()
        Return Folder
    End Function
    Private OldSite As String

    Private Sub EndSite(Folder As String)
        SaitPrograma = OldSite
        ServicePointManager.ServerCertificateValidationCallback = Nothing
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>The fixture's Dialogs with every window met by Meet (default: answer Yes and close).</summary>
    Private Shared Function Dialogs(Action As Action, Optional Meet As Action(Of Form) = Nothing,
                                    Optional Count As Integer = 0, Optional TimeoutMs As Integer = 0) As List(Of String)
        Return ProgramFixture.Dialogs(Count, TimeoutMs, If(Meet, Sub(f)
                                                                     f.DialogResult = DialogResult.Yes
                                                                     f.Close()
                                                                 End Sub), Action)
    End Function

    Private Shared Function WaitFor(Condition As Func(Of Boolean), TimeoutMs As Integer) As Boolean
        Dim Until = DateTime.Now.AddMilliseconds(TimeoutMs)
        Do Until Condition()
            If DateTime.Now > Until Then Return False
            Thread.Sleep(20)
        Loop
        Return True
    End Function
End Class
