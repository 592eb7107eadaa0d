''' <summary>
''' Connects the program to a running or new CAD application object and its active drawing, storing
''' them in the shared AppCAD, AppMarkaCAD and ThisDrawing module-level variables. GetCADPodklusen
''' wraps StartCAD and turns its ByRef flag into a return value. StartCAD either reuses the AppCAD
''' that is already set when TypeProgStart is "CAD", or reads the brand and version chosen in
''' FormPrint's combo boxes and asks DLLKDM for the matching ProgID. If that fails, it can create a
''' new instance after a prompt or automatically. In auto-print mode with StartNewCADAutoFolderPrint
''' set, the instance created here is kept in App2CAD and reused by later calls. Both procedures run
''' under On Error Resume Next, so failures show up only through Err.Number and Nothing checks.
''' </summary>
Module ModulStart
    ''' <summary>
    ''' Read only by StartCAD during auto print. When True, a found instance is replaced by App2CAD,
    ''' and an App2CAD that is still Nothing forces the failure branch, so a fresh instance is
    ''' created there.
    ''' </summary>
    Public StartNewCADAutoFolderPrint As Boolean = False
    ''' <summary>
    ''' The result mirrors StartCAD's flag. When ProverkaOpenDoc is True, a CAD with no open drawing
    ''' also gives False, except in auto print, where an empty document list is still accepted.
    ''' </summary>
    Public Function GetCADPodklusen(ProverkaOpenDoc As Boolean) As Boolean
        On Error Resume Next
        ' x starts as False, so any path in StartCAD that skips assigning the flag because of a
        ' resumed error yields False.
        Dim x As Boolean
        StartCAD(ProverkaOpenDoc, x)
        ' Clears whatever error StartCAD left in the shared Err object, so code running after this
        ' call does not mistake it for its own failure.
        Err.Clear()
        If x Then
            GetCADPodklusen = True
        Else
            GetCADPodklusen = False
        End If
    End Function
    ''' <summary>
    ''' Sets CADPodklusen to True only when AppCAD ends up holding an application object. Its
    ''' callers depend on AppCAD, AppMarkaCAD and ThisDrawing being refreshed on every call,
    ''' including a failed one, which leaves ThisDrawing as Nothing.
    ''' </summary>
    Public Sub StartCAD(ProverkaOpenDoc As Boolean, ByRef CADPodklusen As Boolean)
        ' Under Resume Next a failing COM property read leaves its target unchanged. That is why
        ' ThisDrawing is set to Nothing before each ActiveDocument read below.
        On Error Resume Next
        ' When TypeProgStart is "CAD", AppCAD is not looked up. The code trusts the value already
        ' held, always reports brand 1 and skips the brand and version selection entirely.
        If TypeProgStart = "CAD" Then
            CADPodklusen = True
            GetActivRunCommandMessageBox()
            ' If AppCAD.ActiveDocument throws, ThisDrawing stays Nothing rather than keeping an
            ' older drawing, and the ProverkaOpenDoc check then reports failure.
            ThisDrawing = Nothing
            ThisDrawing = AppCAD.ActiveDocument
            AppMarkaCAD = 1
            GetVersionCAD()
            ' The flag was set to True first, so this only downgrades it when the caller asked for
            ' an open drawing and none was obtained.
            If ProverkaOpenDoc = True AndAlso ThisDrawing Is Nothing Then CADPodklusen = False
            Exit Sub
        End If

        Dim MarkaCAD As Integer
        ' Maps the brand name to MarkaCAD. Empty or unrecognised text falls back to 1. Codes are
        ' not in list order: for example "BricsCAD" gives 3 while "ZWCAD" gives 5, and the Select
        ' below and the create branch both switch on these codes.
        Select Case FormPrint.Combo_VersiaCAD.Text
            Case Is = "AutoCAD", ""
                MarkaCAD = 1
            Case Is = "NanoCAD"
                MarkaCAD = 2
            Case Is = "ZWCAD"
                MarkaCAD = 5
            Case Is = "BricsCAD"
                MarkaCAD = 3
            Case Is = "GstarCAD"
                MarkaCAD = 4
            Case Is = "ProgeCAD"
                MarkaCAD = 7
            Case Is = "IntelliCAD"
                MarkaCAD = 8
            Case Else
                MarkaCAD = 1
        End Select

        Dim VersionNumberCAD As String

        ' Only "" or "Auto" and the years 2009 to 2030 are matched below. Any other text, such as
        ' "2031", leaves AppCAD as Nothing for brands 1, 3 and 5, which sends control into the
        ' failure branch.
        VersionNumberCAD = FormPrint.Combo_NomerAutoCAD.Text

        ' Drops the previous connection so a failed lookup cannot leave an older instance in
        ' AppCAD, which would look like success at the Nothing check further down.
        AppCAD = Nothing
        AppMarkaCAD = Nothing
        ' Err.Number must reflect only the lookups that follow, because it is tested together with
        ' AppCAD after the Select.
        Err.Clear()

        ' At most one If in each brand branch matches, since VersionNumberCAD equals a single
        ' string. AppMarkaCAD is set after the lookup whether or not it succeeded.
        Select Case MarkaCAD
            Case 1
                If VersionNumberCAD = "" Or VersionNumberCAD = "Auto" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application")
                If VersionNumberCAD = "2009" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.17.2")
                If VersionNumberCAD = "2010" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.18")
                If VersionNumberCAD = "2011" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.18.1")
                If VersionNumberCAD = "2012" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.18.2")
                If VersionNumberCAD = "2013" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.19")
                If VersionNumberCAD = "2014" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.19.1")
                If VersionNumberCAD = "2015" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.20")
                If VersionNumberCAD = "2016" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.20.1")
                If VersionNumberCAD = "2017" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.21")
                If VersionNumberCAD = "2018" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.22")
                If VersionNumberCAD = "2019" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.23")
                If VersionNumberCAD = "2020" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.23.1")
                If VersionNumberCAD = "2021" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.24")
                If VersionNumberCAD = "2022" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.24.1")
                If VersionNumberCAD = "2023" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.24.2")
                If VersionNumberCAD = "2024" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.24.3")
                If VersionNumberCAD = "2025" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.25")
                If VersionNumberCAD = "2026" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.25.1")
                If VersionNumberCAD = "2027" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.26")
                If VersionNumberCAD = "2028" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.26.1")
                If VersionNumberCAD = "2029" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.26.2")
                If VersionNumberCAD = "2030" Then AppCAD = DLLKDM.GetObjectCAD("AutoCAD.Application.26.3")
                AppMarkaCAD = 1
            Case 2
                ' This brand ignores the version combo; the same ProgID is used for every year.
                AppCAD = DLLKDM.GetObjectCAD("NanoCAD.Application")
                AppMarkaCAD = 2
            Case 5
                If VersionNumberCAD = "" Or VersionNumberCAD = "Auto" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application")
                If VersionNumberCAD = "2009" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2009")
                If VersionNumberCAD = "2010" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2010")
                If VersionNumberCAD = "2011" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2011")
                If VersionNumberCAD = "2012" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2012")
                If VersionNumberCAD = "2013" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2013")
                If VersionNumberCAD = "2014" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2014")
                If VersionNumberCAD = "2015" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2015")
                If VersionNumberCAD = "2016" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2016")
                If VersionNumberCAD = "2017" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2017")
                If VersionNumberCAD = "2018" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2018")
                If VersionNumberCAD = "2019" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2019")
                If VersionNumberCAD = "2020" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2020")
                If VersionNumberCAD = "2021" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2021")
                If VersionNumberCAD = "2022" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2022")
                If VersionNumberCAD = "2023" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2023")
                If VersionNumberCAD = "2024" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2024")
                If VersionNumberCAD = "2025" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2025")
                If VersionNumberCAD = "2026" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2026")
                If VersionNumberCAD = "2027" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2027")
                If VersionNumberCAD = "2028" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2028")
                If VersionNumberCAD = "2029" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2029")
                If VersionNumberCAD = "2030" Then AppCAD = DLLKDM.GetObjectCAD("ZWCAD.Application.2030")
                AppMarkaCAD = 5
                ' Any brand-5 lookup that produced nothing, including an unmatched version,
                ' retries with the alternative ProgID and records 6 in AppMarkaCAD instead of 5.
                ' For example, version "2015" not found means that ProgID is tried next.
                If AppCAD Is Nothing Then
                    ' Clears the error from the failed first lookup so it does not trigger the
                    ' failure branch if the retry succeeds.
                    Err.Clear()
                    AppCAD = DLLKDM.GetObjectCAD("ZWcad+.Application")
                    AppMarkaCAD = 6
                End If
            Case 3
                If VersionNumberCAD = "" Or VersionNumberCAD = "Auto" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication")
                If VersionNumberCAD = "2009" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.9.0")
                If VersionNumberCAD = "2010" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.10.0")
                If VersionNumberCAD = "2011" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.11.0")
                If VersionNumberCAD = "2012" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.12.0")
                If VersionNumberCAD = "2013" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.13.0")
                If VersionNumberCAD = "2014" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.14.0")
                If VersionNumberCAD = "2015" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.15.0")
                If VersionNumberCAD = "2016" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.16.0")
                If VersionNumberCAD = "2017" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.17.0")
                If VersionNumberCAD = "2018" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.18.0")
                If VersionNumberCAD = "2019" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.19.0")
                If VersionNumberCAD = "2020" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.20.0")
                If VersionNumberCAD = "2021" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.21.0")
                If VersionNumberCAD = "2022" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.22.0")
                If VersionNumberCAD = "2023" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.23.0")
                If VersionNumberCAD = "2024" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.24.0")
                If VersionNumberCAD = "2025" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.25.0")
                If VersionNumberCAD = "2026" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.26.0")
                If VersionNumberCAD = "2027" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.27.0")
                If VersionNumberCAD = "2028" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.28.0")
                If VersionNumberCAD = "2029" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.29.0")
                If VersionNumberCAD = "2030" Then AppCAD = DLLKDM.GetObjectCAD("BricscadApp.AcadApplication.30.0")
                AppMarkaCAD = 3
            Case 4
                ' For brand 4, "" or "Auto" tries two ProgIDs and then creates a new instance,
                ' while each year tries one lookup and then creates. So this brand can start a CAD
                ' here, without the later prompt.
                If VersionNumberCAD = "" Or VersionNumberCAD = "Auto" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.GetObjectCAD("GStarCAD.Application")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application")
                End If
                If VersionNumberCAD = "2009" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.9")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.9")
                End If
                If VersionNumberCAD = "2010" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.10")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.10")
                End If
                If VersionNumberCAD = "2011" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.11")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.11")
                End If
                If VersionNumberCAD = "2012" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.12")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.12")
                End If
                If VersionNumberCAD = "2013" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.13")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.13")
                End If
                If VersionNumberCAD = "2014" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.14")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.14")
                End If
                If VersionNumberCAD = "2015" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.15")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.15")
                End If
                If VersionNumberCAD = "2016" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.16")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.16")
                End If
                If VersionNumberCAD = "2017" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.17")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.17")
                End If
                If VersionNumberCAD = "2018" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.18")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.18")
                End If
                If VersionNumberCAD = "2019" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.19")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.19")
                End If
                If VersionNumberCAD = "2020" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.19")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.19")
                End If
                If VersionNumberCAD = "2021" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.21")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.21")
                End If
                If VersionNumberCAD = "2022" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.22")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.22")
                End If
                If VersionNumberCAD = "2023" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.23")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.23")
                End If
                If VersionNumberCAD = "2024" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.24")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.24")
                End If
                If VersionNumberCAD = "2025" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.25")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.25")
                End If
                If VersionNumberCAD = "2026" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.26")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.26")
                End If
                If VersionNumberCAD = "2027" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.27")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.27")
                End If
                If VersionNumberCAD = "2028" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.28")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.28")
                End If
                If VersionNumberCAD = "2029" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.29")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.29")
                End If
                If VersionNumberCAD = "2030" Then
                    AppCAD = DLLKDM.GetObjectCAD("GCAD.Application.30")
                    If AppCAD Is Nothing Then AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application.30")
                End If
                AppMarkaCAD = 4
                ' Makes the instance visible, since it may have just been created by
                ' CreateObjectCAD above.
                If Not AppCAD Is Nothing Then AppCAD.Visible = True
            Case 7
                ' Codes 7 and 8 use the same ProgID and differ only in the AppMarkaCAD value
                ' recorded for later code.
                AppCAD = DLLKDM.GetObjectCAD("Icad.Application")
                AppMarkaCAD = 7
            Case 8
                AppCAD = DLLKDM.GetObjectCAD("Icad.Application")
                AppMarkaCAD = 8
        End Select
        ' Auto-print override: in this mode the instance launched on an earlier call, kept in
        ' App2CAD, takes precedence over whatever the lookup found.
        If FormAutoPrintModulPrint.StartAutoPrint = True Then
            If StartNewCADAutoFolderPrint = True Then
                If App2CAD Is Nothing Then
                    ' Setting Err.Number artificially routes control into the failure branch,
                    ' which in auto print creates a new instance when the notification setting is
                    ' on.
                    Err.Number = 1
                Else
                    AppCAD = App2CAD
                End If
            End If
        End If
        ' Failure branch, entered on any resumed error since the Err.Clear above or when no object
        ' was obtained. Whether an instance is created depends on the notification setting and the
        ' mode.
        If Err.Number <> 0 Or AppCAD Is Nothing Then
            ' With CAD notifications turned off, a missing CAD is reported only through the flag;
            ' no prompt is shown and no instance is created.
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieCAD.Value = True Then
                Dim AutoCADAppOpen As Boolean = False

                ' Auto print never shows the dialog and always goes on to create an instance.
                If FormAutoPrintModulPrint.StartAutoPrint = True Then
                    AutoCADAppOpen = True
                Else
                    ' Interactive mode creates an instance only if the user answers Yes; any other
                    ' result leads to the plain failure exit.
                    AutoCADAppOpen = torvolio.TopMostMessageBox.ShowCadNotOpenVideo(LangAllModul.Lang_CadNotOpen & System.Environment.NewLine & System.Environment.NewLine & LangAllModul.Lang_CADOpen,
                                                        NamePrograma,
                                                        LangAllModul.Lang_Help,
                                                        LangAllModul.Lang_Yes,
                                                        LangAllModul.Lang_No,
                                                        "https://rutube.ru/video/3774950d087614d3330efbb372dc046b",
                                                        "https://youtu.be/5Ds9xv2xNDE") = DialogResult.Yes
                End If

                If AutoCADAppOpen = True Then
                    ' Errors from the failed lookup must not count as a failure of the create step
                    ' that follows.
                    Err.Clear()
                    ' Creation always uses the version-independent ProgID, whatever year was
                    ' chosen. For example, brand 1 with version "2015" creates the instance
                    ' registered under the plain ProgID.
                    Select Case MarkaCAD
                        Case 1
                            AppCAD = DLLKDM.CreateObjectCAD("AutoCAD.Application")
                            AppMarkaCAD = 1
                        Case 2
                            AppCAD = DLLKDM.CreateObjectCAD("NanoCAD.Application")
                            AppMarkaCAD = 2
                        Case 5
                            AppCAD = DLLKDM.CreateObjectCAD("ZWCAD.Application")
                            AppMarkaCAD = 5
                            ' Same fallback as the lookup branch: the alternative ProgID is tried
                            ' when the first one gives nothing, and AppMarkaCAD becomes 6.
                            If AppCAD Is Nothing Then
                                AppCAD = DLLKDM.CreateObjectCAD("ZWcad+.Application")
                                AppMarkaCAD = 6
                            End If
                        Case 3
                            AppCAD = DLLKDM.CreateObjectCAD("BricscadApp.AcadApplication")
                            AppMarkaCAD = 3
                        Case 4
                            ' Unlike the lookup branch, both attempts here record 4, so later code
                            ' cannot tell which ProgID succeeded.
                            AppCAD = DLLKDM.CreateObjectCAD("GCAD.Application")
                            AppMarkaCAD = 4
                            If AppCAD Is Nothing Then
                                AppCAD = DLLKDM.CreateObjectCAD("GStarCAD.Application")
                                AppMarkaCAD = 4
                            End If
                        Case 7
                            AppCAD = DLLKDM.CreateObjectCAD("Icad.Application")
                            AppMarkaCAD = 7
                        Case 8
                            AppCAD = DLLKDM.CreateObjectCAD("Icad.Application")
                            AppMarkaCAD = 8
                    End Select
                    ' Remembers the created instance so a later auto-print call with
                    ' StartNewCADAutoFolderPrint set reuses it instead of launching another.
                    App2CAD = AppCAD
                    ' If creation failed, this call raises an error on Nothing that is resumed,
                    ' and the check below catches it.
                    AppCAD.Visible = True
                    ' Either a resumed error from the create or Visible call, or a Nothing object,
                    ' counts as failure. The user then gets the connection message, and the
                    ' procedure exits with the flag False and Err cleared.
                    If Err.Number <> 0 Or AppCAD Is Nothing Then
                        torvolio.TopMostMessageBox.ShowCadNotConnectVideo(LangAllModul.Lang_CADNotConnect,
                                                    NamePrograma,
                                                    LangAllModul.Lang_Help,
                                                    "https://rutube.ru/video/3774950d087614d3330efbb372dc046b",
                                                    "https://youtu.be/5Ds9xv2xNDE"
                                                    )
                        Err.Clear()
                        CADPodklusen = False
                        Exit Sub
                    Else
                        CADPodklusen = True
                    End If
                Else
                    ' The user declined to start a CAD, so the procedure returns without launching
                    ' anything.
                    Err.Clear()
                    CADPodklusen = False
                    Exit Sub
                End If
            Else
                Err.Clear()
                CADPodklusen = False
                Exit Sub
            End If
        Else
            ' The lookup or the App2CAD override produced an object with no pending error, so no
            ' creation is needed.
            CADPodklusen = True
        End If
        ' Runs only when AppCAD holds an object, on both the found path and the freshly created
        ' path.
        GetVersionCAD()
        GetActivRunCommandMessageBox()
        ' Cleared so that, on the zero-document path, ThisDrawing is Nothing rather than a drawing
        ' from an earlier connection.
        ThisDrawing = Nothing
        ' A newly created instance may have no documents, so ActiveDocument is read only when at
        ' least one exists.
        If AppCAD.Documents.Count <= 0 Then
            ' In auto print an empty document list is accepted silently: the flag stays True and
            ' ThisDrawing stays Nothing for the caller to handle.
            If FormAutoPrintModulPrint.StartAutoPrint = True Then
            Else
                ' Interactively, a missing drawing is a failure only when the caller asked for
                ' one. The message appears only if CAD notifications are enabled, but the flag
                ' becomes False either way.
                If ProverkaOpenDoc = True Then
                    If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieCAD.Value = True Then
                        torvolio.TopMostMessageBox.Show(LangAllModul.Lang_CadNotOpenDrawing, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    CADPodklusen = False
                    Exit Sub
                End If
            End If
        Else
            ThisDrawing = AppCAD.ActiveDocument
        End If
        ' Clears any error resumed during the version query, the message-box setup or the
        ' ActiveDocument read. Those failures do not change CADPodklusen.
        Err.Clear()
    End Sub
End Module
