Imports System.Reflection
Imports CadStandIn
Imports Xunit

Public Class SettingsTests
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Opens the settings window as the main menu does (Mnu_Option) if it is not open yet.
    Private Shared Sub OpenNastr()
        StartProgram()
        If FormNastr Is Nothing OrElse Not FormNastr.Visible Then FormPrint.Mnu_Option.PerformClick()
        Application.DoEvents()
    End Sub

    ' A click on a left toolbar button is routed by the strip's ItemClicked; the page shown is returned.
    Private Shared Function Page(button As String) As Form
        GetType(FormTempNastr).GetMethod("Menu_Left_ItemClicked", Hidden).Invoke(FormNastr,
            New Object() {FormNastr.Menu_Left, New ToolStripItemClickedEventArgs(FormNastr.Menu_Left.Items(button))})
        Application.DoEvents()
        Return CType(GetType(FormTempNastr).GetField("MeParentForm", Hidden).GetValue(FormNastr), Form)
    End Function

    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Boxes(c As Control) As IEnumerable(Of TextBox)
        Return c.Controls.OfType(Of TextBox).Concat(c.Controls.Cast(Of Control).SelectMany(Function(x) Boxes(x)))
    End Function

    Private Shared Function Shown(c As Control) As String
        If TypeOf c Is CheckBox Then Return CType(c, CheckBox).Checked.ToString()
        Return c.Text
    End Function

    Private Shared Sub SetShown(c As Control, v As String)
        If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = CBool(v) Else c.Text = v
    End Sub

    ' The value a settings object holds for the control of that name.
    Private Shared Function Setting(settings As Object, name As String) As String
        For Each p In settings.GetType().GetProperties()
            Dim cv = p.GetValue(settings)
            If cv IsNot Nothing AndAlso cv.ControlName = name Then Return CStr(cv.Value.ToString())
        Next
        Return Nothing
    End Function

    Private Shared Function IniPath(c As Object) As String
        Return Path.Combine(If(c.Profil, PathFolderProfil, PutPapkaSaveOpenINI), c.IniFileName)
    End Function

    Private Shared Function KeyPress(box As Control, ch As Char) As Boolean
        Dim e As New KeyPressEventArgs(ch)
        GetType(Control).GetMethod("OnKeyPress", Hidden).Invoke(box, New Object() {e})
        Return e.Handled
    End Function

    Private Shared Sub Leave(box As Control)
        GetType(Control).GetMethod("OnLeave", Hidden).Invoke(box, New Object() {EventArgs.Empty})
    End Sub

    ' One page: its value is loaded from the profile INI, Save stops at GetFile (nothing saved), the code
    ' after the check carries the edited value to the settings class and the INI, Default restores it.
    Private Shared Sub WalkPage(Of T As New)(c As SettingsContainer(Of T), button As String, name As String, loaded As String, edited As String)
        Dim ini = IniPath(c), key = name.Replace("_", ""), what = button & " " & name
        ' Mono's double-buffer regions are freed by the finalizer; letting it run while no page paints
        ' keeps libgdiplus from crashing the test host now and then.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Dim old = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        Directory.CreateDirectory(Path.GetDirectoryName(ini))
        File.WriteAllText(ini, "[" & c.Section & "]" & vbCrLf & key & "=" & loaded & vbCrLf)
        SetINIToParamNastr(c)
        Dim p = Page(button)
        Assert.True(p IsNot Nothing AndAlso p.Visible AndAlso FormNastr.Panel_Parent.Controls.Contains(p), what)
        Dim box = Find(Of Control)(p, name)
        Assert.True(loaded = Shown(box), what & " shows " & Shown(box))

        SetShown(box, edited)
        Dim n = Messages.Count
        Find(Of Button)(p, "Button_Save").PerformClick()
        Assert.True(n = Messages.Count AndAlso Setting(c.Settings, name) = loaded, what & " saved past GetFile")
        Assert.Contains(key & "=" & loaded, File.ReadAllLines(ini))

        SetFormControlsToNastr(c, p)
        SaveParamNastrToINI(c)
        Assert.True(edited = Setting(c.Settings, name), what)
        Assert.Contains(key & "=" & edited, File.ReadAllLines(ini))

        SetShown(box, loaded)
        Find(Of Button)(p, "Button_Default").PerformClick()
        Dim def = Setting(New T(), name)
        Assert.True(def = Shown(box) AndAlso def = Setting(c.Settings, name), what & " default")
        If old Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, old)
    End Sub

    ' Job 51: save the main-window options into the profile (FormPrint.ini).
    <Fact>
    Public Sub MainWindowOptionsSave()
        StartProgram()
        Dim ini = IniPath(ParamFormPrint), was = FormPrint.Text_Mashtab1.Text
        Directory.CreateDirectory(Path.GetDirectoryName(ini))
        File.Delete(ini)
        FormPrint.Text_Mashtab1.Text = "7"
        FormPrint.Button_Save.PerformClick()
        Assert.False(File.Exists(ini))
        SetFormControlsToNastr(ParamFormPrint, FormPrint)
        SaveParamNastrToINI(ParamFormPrint)
        Assert.Equal("7", ParamFormPrint.Settings.Text_Mashtab1.Value)
        Assert.Contains("TextMashtab1=7", File.ReadAllLines(ini))
        FormPrint.Text_Mashtab1.Text = was
        SetFormControlsToNastr(ParamFormPrint, FormPrint)
        File.Delete(ini)
    End Sub

    ' Job 52: add a profile, switch to it (its INI files are loaded) and back, delete it.
    <Fact>
    Public Sub ProfileAddSwitchDelete()
        StartProgram()
        Dim combo = FormPrint.Mnu_ProfilCombo, list = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)
        Dim old = If(File.Exists(list), File.ReadAllBytes(list), Nothing)
        ' The name is typed into the input box while it is open, then it is answered OK.
        Dialogs(AddressOf FormPrint.Mnu_ProfilAdd.PerformClick,
                Sub(f)
                    For Each b In Boxes(f)
                        b.Text = "TestProfil"
                    Next
                    f.DialogResult = DialogResult.OK
                    f.Close()
                End Sub)
        Assert.Equal("TestProfil", ActivProfilName)
        Assert.Contains("TestProfil", combo.Items.Cast(Of String))
        Dim lines = File.ReadAllLines(list)
        Assert.Contains("MnuProfilCombo=TestProfil", lines)
        Assert.Contains("1=TestProfil", lines)
        ' SaveProfil stops at GetFile: no profile folder is written.
        Dim folder = Path.Combine(PutPapkaSaveOpenINI, NameFolderAllProfil, "TestProfil")
        Assert.False(Directory.Exists(folder))
        ' The same name in other letter case names the same folder: it is offered for replacement, not added.
        Dialogs(AddressOf FormPrint.Mnu_ProfilAdd.PerformClick,
                Sub(f)
                    For Each b In Boxes(f)
                        b.Text = "testprofil"
                    Next
                    f.DialogResult = DialogResult.OK
                    f.Close()
                End Sub,
                Sub(f)
                    f.DialogResult = DialogResult.Yes
                    f.Close()
                End Sub)
        Assert.Single(combo.Items.Cast(Of String), Function(n) n.ToUpper() = "TESTPROFIL")
        Assert.Equal("TestProfil", ActivProfilName)

        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "FormNastrObshii.ini"), "[FormNastrObshii]" & vbCrLf & "TextVidelitAddNomerList=9" & vbCrLf)
        combo.Text = "Start"
        Assert.Equal("2", ParamFormNastrObshii.Settings.Text_VidelitAddNomerList.Value)
        combo.Text = "TestProfil"
        Assert.Equal(folder, PathFolderProfil)
        Assert.Equal("9", ParamFormNastrObshii.Settings.Text_VidelitAddNomerList.Value)

        Answers.Enqueue(DialogResult.Yes)
        FormPrint.Mnu_ProfilDelete.PerformClick()
        Assert.DoesNotContain("TestProfil", combo.Items.Cast(Of String))
        Assert.Equal("Start", ActivProfilName)
        Assert.Equal("2", ParamFormNastrObshii.Settings.Text_VidelitAddNomerList.Value)
        lines = File.ReadAllLines(list)
        Assert.Contains("MnuProfilCombo=Start", lines)
        Assert.DoesNotContain("1=TestProfil", lines)
        Directory.Delete(folder, True)
        If old Is Nothing Then File.Delete(list) Else File.WriteAllBytes(list, old)
    End Sub

    ' Job 52: the default profile "Start" is refused for deletion.
    <Fact>
    Public Sub StartProfileIsNotDeleted()
        StartProgram()
        FormPrint.Mnu_ProfilCombo.Text = "Start"
        Answers.Enqueue(DialogResult.Yes)
        FormPrint.Mnu_ProfilDelete.PerformClick()
        Assert.Contains("Start", FormPrint.Mnu_ProfilCombo.Items.Cast(Of String))
        Assert.EndsWith(Lang_NoDeleteProfil, Messages.Last())
    End Sub

    ' Job 53: a new interface language is written to Lang.ini and a restart is asked for.
    <Fact>
    Public Sub LanguageChangeSaved()
        StartProgram()
        Dim ini = Path.Combine(PutPapkaSaveOpenINI, NameIniFileLangIni), was = FormPrint.Mnu_LangCombo.Text, lang = ActivLang
        Dim old = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        FormPrint.Mnu_LangCombo.Text = "Deutsche"
        Assert.Contains("Lang=de", File.ReadAllLines(ini))
        Assert.EndsWith("Restart program !!!", Messages.Last())
        Assert.Equal(lang, ActivLang)
        MoznoIzmenitLang = False
        FormPrint.Mnu_LangCombo.Text = was
        MoznoIzmenitLang = True
        If old Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, old)
    End Sub

    ' Job 54: the settings window opens over the main window, which it disables, and only hides on close.
    <Fact>
    Public Sub SettingsWindowOpensAndHides()
        OpenNastr()
        Assert.True(FormNastr.Visible)
        Assert.Same(FormPrint, FormNastr.Owner)
        Assert.False(FormPrint.Enabled)
        FormNastr.Close()
        Application.DoEvents()
        Assert.False(FormNastr.Visible)
        Assert.False(FormNastr.IsDisposed)
        Assert.True(FormPrint.Enabled)
    End Sub

    ' Jobs 55-70, 73-75: each settings page opens from the settings window, loads, saves and resets its values.
    <Fact>
    Public Sub SettingsPagesLoadSaveDefault()
        OpenNastr()
        Try
            WalkPage(ParamFormNastrObshii, "StripButton_Obshie", "Text_VidelitAddNomerList", "5", "7")
            WalkPage(ParamFormNastrPrintPUBLISH, "StripButton_PrintPUBLISH", "Text_NamePapkaSavePDF", "OUT1", "OUT2")
            WalkPage(ParamFormNastrPrintPDF, "StripButton_PrintPDF", "Text_NamePapkaSavePDF", "OUT1", "OUT2")
            WalkPage(ParamFormNastrOptionPrint, "StripButton_OptionPrint", "Text_RamkaPrirachenie", "0.3", "0.4")
            WalkPage(ParamFormNastrAutoFolderPrint, "StripButton_AutoFolderPrint", "Text_PeriodProverka", "30", "45")
            WalkPage(ParamFormNastrPoiskFormat, "StripButton_PoiskFormat", "Text_ProverkaMashtabX", "6", "8")
            WalkPage(ParamFormNastrShtampSPDS, "StripButton_PoiskSPDS", "Text_Shifr1", "Oboznach", "Code1")
            ' Job 61: Check of this page reports the add-on and its Enabler not connected (no server here).
            Dim check = Find(Of Button)(Page("StripButton_PoiskSPDS"), "Button_ProveritSPDS")
            OpenDrawing("spds61.dwg", "LAYOUT name=Sheet1 tab=1" & vbLf)
            Dim shown = Dialogs(AddressOf check.PerformClick)
            AppCAD.Documents.Close()
            Assert.Contains("Enabler - НЕ ПОДКЛЮЧЕН.", Assert.Single(shown))
            WalkPage(ParamFormNastrOtrezkiVRamki, "StripButton_OtrezkiVRamki", "Text_DopuskDlini", "0.7", "0.9")
            WalkPage(ParamFormNastrShtamp, "StripButton_PoiskStamp", "Text_ShtampShirina", "180", "190")
            WalkPage(ParamFormNastrShtampBlock, "StripButton_PoiskStampBlockAtribut", "Text_ShifrAtribut2", "Kod", "Kod2")
            WalkPage(ParamFormNastrShtampFTitul, "StripButton_PoiskStampTitul", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampF3, "StripButton_PoiskStampF3", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampF5, "StripButton_PoiskStampF5", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampF6, "StripButton_PoiskStampF6", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampFUser1, "StripButton_PoiskStampUser1", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampFUser2, "StripButton_PoiskStampUser2", "Text_ShifrX", "66", "67")
            WalkPage(ParamFormNastrShtampTablica, "StripButton_PoiskStampTabl", "Text_ShifrXTitul", "8", "9")
            WalkPage(ParamFormNastrUvedomlenie, "StripButton_Uvedomlenie", "Check_UvedomleniePrintEnd", "False", "True")
            WalkPage(ParamFormNastrProgramm, "StripButton_Programm", "Check_SvernutVmestoClose", "True", "False")
            WalkPage(ParamFormNastrLicense, "StripButton_License", "Check_ShowDayToForm", "False", "True")
        Finally
            FormNastr.Close()
        End Try
    End Sub

    ' Job 55: the general page shows or hides the Publish-printer button of the main window at once.
    <Fact>
    Public Sub GeneralPagePublishPrinterButton()
        OpenNastr()
        Dim box = Find(Of CheckBox)(Page("StripButton_Obshie"), "Check_PublishPrinter"), was = box.Checked
        box.Checked = True
        Assert.True(FormPrint.Button_PublishPrinter.Visible)
        box.Checked = False
        Assert.False(FormPrint.Button_PublishPrinter.Visible)
        box.Checked = was
        FormNastr.Close()
    End Sub

    ' Jobs 56-57: the file naming template takes digits and dashes only, and an emptied one is refilled.
    <Fact>
    Public Sub NamingTemplateRules()
        OpenNastr()
        For Each pair In {({"StripButton_PrintPUBLISH", "10-11-30-20"}), ({"StripButton_PrintPDF", "10-11-1-30-20"})}
            Dim button = pair(0)
            Dim box = Find(Of TextBox)(Page(button), "Text_StrokaNameFile"), was = box.Text
            Assert.True(KeyPress(box, "a"c), button)
            Assert.False(KeyPress(box, "7"c), button)
            Assert.False(KeyPress(box, "-"c), button)
            box.Text = ""
            Leave(box)
            Assert.Equal(pair(1), box.Text)
            box.Text = was
        Next
        FormNastr.Close()
    End Sub

    ' Job 70: a cell-number box of the table stamp page refuses letters and an emptied one becomes "0".
    <Fact>
    Public Sub TableStampCellBoxesTakeDigitsOnly()
        OpenNastr()
        Dim box = Find(Of TextBox)(Page("StripButton_PoiskStampTabl"), "Text_ShifrXForm3"), was = box.Text
        Assert.True(KeyPress(box, "a"c))
        Assert.True(KeyPress(box, ","c))
        Assert.False(KeyPress(box, "4"c))
        box.Text = ""
        Leave(box)
        Assert.Equal("0", box.Text)
        box.Text = was
        FormNastr.Close()
    End Sub

    ' Job 70: the table stamp page is shown in the interface language at the panel's top-left, its Save in view.
    <Fact>
    Public Sub TableStampPageInLanguageAtTopLeft()
        OpenNastr()
        Dim p = Page("StripButton_PoiskStampTabl")
        Assert.Equal("Stamp created by table - Settings", p.Text)
        Assert.Equal(Drawing.Point.Empty, p.Location)
        Assert.True(Find(Of Button)(p, "Button_Save").Bottom <= FormNastr.Panel_Parent.ClientSize.Height)
        FormNastr.Close()
    End Sub

    ''' <summary>Connects the CAD stand-in and opens a drawing of the given text; returns its path.</summary>
    Private Shared Function OpenDrawing(name As String, text As String) As String
        AcadApplication.Reset()
        If DLLKDM.GetObjectCAD("AutoCAD.Application") Is Nothing Then DLLKDM.CreateObjectCAD("AutoCAD.Application")
        Assert.True(GetCADPodklusen(False))
        Dim f = Path.Combine(Path.GetTempPath(), "tsettings", name)
        Directory.CreateDirectory(Path.GetDirectoryName(f))
        File.WriteAllText(f, text)
        AppCAD.Documents.Open(f)
        Return f
    End Function

    ' Job 71: the REVERSFORMAT entry highlights the blocks marked REVERSFORMAT in the drawing.
    <Fact>
    Public Sub ReversFormatBlocksCounted()
        OpenNastr()
        Dim f = OpenDrawing("revers71.dwg", "BLOCK name=F base=0,0" & vbLf & "LWPOLYLINE closed=1 pts=0,0;420,0;420,297;0,297" & vbLf & "ENDBLOCK" & vbLf &
            "INSERT name=F pt=0,0" & vbLf & "XDATA app=REVERSFORMAT 1000=REVERSFORMAT" & vbLf & "INSERT name=F pt=500,0" & vbLf)
        Page("StripButton_PoiskREVERSFORMAT")
        Assert.EndsWith("Ok. Count Object = 1", Messages.Last())
        ' A drawing with no marked block: nothing to process.
        AppCAD.Documents.Close()
        File.WriteAllText(f, "INSERT name=F pt=0,0" & vbLf)
        AppCAD.Documents.Open(f)
        Page("StripButton_PoiskREVERSFORMAT")
        Assert.EndsWith(Lang_NoObjectsToProcess, Messages.Last())
        AppCAD.Documents.Close()
        FormNastr.Close()
    End Sub

    ' Job 72: export settings opens the settings folder; a missing folder is reported.
    <Fact>
    Public Sub ExportSettingsMissingFolder()
        OpenNastr()
        Dim p = Page("StripButton_ExportNastroek"), was = PutPapkaSaveOpenINI
        Assert.Same(FormNastrExportNastroek, p)
        PutPapkaSaveOpenINI = Path.Combine(Path.GetTempPath(), "tnastr_missing")
        Find(Of Button)(p, "Button_OpenFolderSetings").PerformClick()
        PutPapkaSaveOpenINI = was
        Assert.EndsWith(Lang_FolderNotFound & " " & Path.Combine(Path.GetTempPath(), "tnastr_missing"), Messages.Last())
        FormNastr.Close()
    End Sub

    ' Job 73: a switch of the notifications page silences its message (viewports off).
    <Fact>
    Public Sub NotificationSwitchSilencesMessage()
        StartProgram()
        OpenDrawing("viewports73.dwg", "LAYOUT name=Sheet1 tab=1" & vbLf)
        Dim s = ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieViewportOnOff
        s.Value = False
        Assert.Empty(Dialogs(AddressOf FormPrint.Button_VieportOFF.PerformClick))
        s.Value = True
        Assert.Single(Dialogs(AddressOf FormPrint.Button_VieportOFF.PerformClick))
        AppCAD.Documents.Close()
    End Sub

    ' Job 74: with "scroll file table when moving row to end" on, the table scrolls to the row moved to its end.
    <Fact>
    Public Sub MoveToEndScrollsTable()
        StartProgram()
        Dim T = FormPrint.Print1Tablica, s = ParamFormNastrProgramm.Settings.Check_ScrollFullTabl
        T.Rows.Clear()
        T.Rows.Add(60)
        T.CurrentCell = T(StolbecNameDoc, 0)
        s.Value = True
        FormPrint.Button_MoveFullDown.PerformClick()
        s.Value = False
        Assert.Equal(59, T.CurrentRow.Index)
        Assert.True(T.FirstDisplayedScrollingRowIndex > 40, T.FirstDisplayedScrollingRowIndex.ToString())
        T.Rows.Clear()
    End Sub

    ' Job 74: Save with "start with the system" on puts the program's shortcut in the Startup folder, and off removes it.
    <Fact>
    Public Sub AutostartShortcutSaved()
        OpenNastr()
        Dim p = Page("StripButton_Programm"), box = Find(Of CheckBox)(p, "Check_Avtozapusk"), was = box.Checked
        Dim lnk = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Startup), Path.GetFileNameWithoutExtension(Application.ExecutablePath) & ".lnk")
        box.Checked = True
        Find(Of Button)(p, "Button_Save").PerformClick()
        Assert.Contains("TargetPath=" & Application.ExecutablePath, File.ReadAllLines(lnk))
        box.Checked = False
        Find(Of Button)(p, "Button_Save").PerformClick()
        Assert.False(File.Exists(lnk))
        box.Checked = was
        FormNastr.Close()
    End Sub
End Class
