' Builds a PUBLISH sheet list (a .dsd file in INI format) from the checked rows of the print grid
' and either runs the CAD PUBLISH command on it or copies it next to the drawings.
' SubPublishPrinter validates the grid and then calls SubPublishPrinterSozdatNPL, which deletes
' the old list, writes the header, and then walks the rows. For each row it configures a named
' page setup in the drawing and appends one sheet section. After the loop it writes the target and
' sheet-set sections and then runs PUBLISH or copies the file. Every step writes to the same file
' under PutPapkaSaveOpenINI, so the header, sheet and footer writers must run in that order. The
' module-level OldNameDukument carries the last opened document name from one row to the next.
Imports System.IO

Module FormPrintModulPrintPUBLISHPrinter
    ''' <summary>
    ''' Name of the document handled by the previous grid row; it is reset to "0" before each run so
    ''' that the first row always opens its drawing.
    ''' </summary>
    Private OldNameDukument As String
    Public Sub SubPublishPrinter()
        ' With Resume Next, every runtime error in this routine is swallowed and the next
        ' statement runs, so a failed check or call does not stop the run.
        On Error Resume Next

        If Not GetCADPodklusen(True) Then Exit Sub

        Dim Permission As Boolean = False
        ' At least one row must be ticked for printing; otherwise the run stops, and the error box
        ' is shown only outside auto-print mode.
        For RcFn = 0 To FormPrint.Print1Tablica.RowCount - 1
            If FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPechatIliNet, RcFn).Value = True Then
                Permission = True
                Exit For
            End If
        Next
        If Permission = False Then
            If FormAutoPrintModulPrint.StartAutoPrint = False Then
                torvoLio.TopMostMessageBox.Show(MSGNotOtmechenihFormatov & LangAllModul.Lang_Printing, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End If

        Dim PermissionSave As Boolean = False
        ' This loop checks every row, not only ticked ones, so any row whose save column holds "0"
        ' blocks the whole publish with an error.
        For RcFn = 0 To FormPrint.Print1Tablica.RowCount - 1
            If FormPrint.Print1Tablica.Item(FormPrintModul.StolbecDrawingSave, RcFn).Value = "0" Then
                PermissionSave = True
                Exit For
            End If
        Next
        If PermissionSave = True Then
            torvoLio.TopMostMessageBox.Show(MSGErrorFileNotSave, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The pre-print action runs before the CAD brand check below, so it still runs when brand
        ' 2 or 3 then exits, and in that case the post-print action never runs.
        If FormPrint.Check_DeystvieStart.Checked Then Call SubStartDeystviePeredPrint()

        OldNameDukument = "0"
        ' Only brands other than 2 and 3 reach the sheet list builder; those two are refused with
        ' their own messages.
        If AppMarkaCAD = 2 Then 'NANO
            torvoLio.TopMostMessageBox.Show(MSGErrorPublishNotNanoCAD, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf AppMarkaCAD = 3 Then 'BRICS
            torvoLio.TopMostMessageBox.Show(MSGErrorPublishNotBricsCAD, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Call SubPublishPrinterSozdatNPL()

        If FormPrint.Check_DeystvieStart.Checked Then Call SubStartDeystviePoslePrint()

        ' The completion message depends on the notification setting and is suppressed in
        ' auto-print mode, the same as the error box above.
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomleniePublishPrinter.Value Then
            If FormAutoPrintModulPrint.StartAutoPrint = False Then
                torvoLio.TopMostMessageBox.Show(LangAllModul.Lang_PublishComplete, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Produces the whole .dsd file and then publishes or saves it; it also saves and restores the
    ''' transparency variable and drives the shared progress form fields in PoiskZagruzkaModule.
    ''' </summary>
    Private Sub SubPublishPrinterSozdatNPL()
        On Error Resume Next

        ' The old list is deleted first so that sheet sections from an earlier run do not remain
        ' in the file, since the INI writes only add or replace keys.
        torvoLio.Unicode.UnicodeDeleteFile(Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd"))
        Call SubPublishPrinterSozdatVerhFailDSD()

        Call SubActivateCAD()

        ' The current transparency value is kept in TempProzrachnost and written back after the
        ' loop, but only when the same checkbox is still ticked at the end.
        If FormPrint.Check_UshotProzrachnost.Checked Then
            TempProzrachnost = GetVariableProzrachnost()
            Call SetVariableVklusitProzrachnost()
        End If

        Dim RcSchetchik As Integer = 0
        Dim NameDukument As String = ""
        Dim FolderFileDrawing As String = ""
        Dim OldFolderPathAktivDocument As String = ""
        ' Declared outside the loop, so the plot origin keeps the previous row's offsets whenever
        ' no orientation branch below assigns it.
        Dim CentrovkaPoint(1) As Double

        PoiskZagruzkaModule.ZagruzkaForm00 = True
        PoiskZagruzkaModule.ZagruzkaNameProcess = LangAllModul.Lang_CreateParamPublish
        PoiskZagruzkaModule.ZagruzkaItemProgressBar = 0
        PoiskZagruzkaModule.ZagruzkaDocName = ""
        ' The maximum is the full row count, while the progress value grows only for ticked rows,
        ' so the bar need not reach the end.
        PoiskZagruzkaModule.ZagruzkaMaximum = FormPrint.Print1Tablica.RowCount
        PoiskZagruzkaModule.ZagruzkaFormShow = True


        For RcFn = 0 To FormPrint.Print1Tablica.RowCount - 1
            ' The first row with an empty tab name ends the scan; rows after it are ignored even
            ' if they are ticked.
            If FormPrint.Print1Tablica.Item(FormPrintModul.StolbecNameVkladka, RcFn).Value = "" Then Exit For
            If FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPechatIliNet, RcFn).Value = True Then
                ' RcSchetchik numbers the ticked rows from 1; it makes each page setup name and
                ' sheet section unique, and its final value goes to the log.
                RcSchetchik = RcSchetchik + 1
                PoiskZagruzkaModule.ZagruzkaItemProgressBar += 1

                Call SubActivateCAD()
                NameDukument = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecNameDoc, RcFn).Value
                Dim NameVkladka As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecNameVkladka, RcFn).Value
                Dim NamePrinter As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPrinter, RcFn).Value
                Dim NamePaper As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPechatNaListe, RcFn).Value
                Dim NamePlotStyle As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecStilPechati, RcFn).Value
                Dim NameOrientation As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecOrientaciaLista, RcFn).Value
                Dim NamePerevorot As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPerevorotLista, RcFn).Value
                Dim NamePrirost As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecPrirostLista, RcFn).Value
                Dim NameCentrovka As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecSmecheniePechati, RcFn).Value
                Dim NameCustomScale As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecMashtabPechati, RcFn).Value
                Dim NameSPDS_CSoft_Scale As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecMashtabSPDSCSOFT, RcFn).Value
                Dim NameStyleRamkaObject As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecRamkaObject, RcFn).Value

                FolderFileDrawing = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecDrawingFolder, RcFn).Value
                Dim DrawingFull As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecDrawingFullPut, RcFn).Value
                Dim RamkaPointMinXFile As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaX, RcFn).Value
                Dim RamkaPointMinYFile As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecTochnoMinUgolTochkaY, RcFn).Value
                Dim RamkaPointMaxXFile As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaX, RcFn).Value
                Dim RamkaPointMaxYFile As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecTochnoMaxUgolTochkaY, RcFn).Value
                ' The frame scale factor later multiplies the scale denominator and the window
                ' margin.
                Dim RamkaScaleFactor As Double = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecMashtabRamki, RcFn).Value


                ' The drawing is activated only when the document name or folder differs from the
                ' previous processed row, so consecutive rows from one file reuse the open
                ' drawing, already reset to Model space, world UCS and top view.
                If OldNameDukument <> NameDukument Or OldFolderPathAktivDocument <> FolderFileDrawing Then
                    If DocActivate(DrawingFull) Then
                        Dim LayoutModel As Object = ThisDrawing.Layouts("Model") : LayoutModelActivate()
                        Call UCSSetWorld() : Call TARGETSetNul() : Call VidSetTOP()
                    End If
                End If


                ' For example, the third ticked row on a paper tab gets the setup name
                ' "Revers-3-List", and a model row gets "Revers-3-Model".
                Dim NameLayouts As String
                If NameVkladka = "Model" Then
                    NameLayouts = "Revers-" & RcSchetchik & "-Model"
                Else
                    NameLayouts = "Revers-" & RcSchetchik & "-List"
                End If
                Dim sset As Object
                ' When the named setup is missing, every page setup from the template is imported
                ' with "*". The LISP loop answers "_Y" while a command is still active, to accept
                ' any overwrite prompts. Backslashes become forward slashes because the path sits
                ' inside a LISP string.
                If ThisDrawing.PlotConfigurations.Item(NameLayouts) Is Nothing Then
                    Dim NameShablon As String = Path.Combine(MeFolderPath, "Template", "ReversPUBLISH.dwg")
                    ' AutoCAD (brand 1) from 2016 on uses a separate template file.
                    If AppMarkaCAD = 1 And AppCADVersia >= 2016 Then NameShablon = Path.Combine(MeFolderPath, "Template", "ReversPUBLISH16.dwg")
                    NameShablon = NameShablon.Replace("\", "/")
                    Dim CommandText = "(command ""_.-psetupin"" " & Chr34 & NameShablon & Chr34 & " ""*"")(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                    Call SendCommand(CommandText)

                    ' If the import did not bring in a setup with the row's name, the template's
                    ' generic "M1" or "L1" setup is taken and renamed, so each row ends up with
                    ' its own named setup.
                    If ThisDrawing.PlotConfigurations.Item(NameLayouts) Is Nothing Then
                        If NameVkladka = "Model" Then
                            sset = ThisDrawing.PlotConfigurations.Item("M1")
                        Else : sset = ThisDrawing.PlotConfigurations.Item("L1")
                        End If
                    Else : sset = ThisDrawing.PlotConfigurations.Item(NameLayouts)
                    End If
                    sset.Name = NameLayouts
                Else : sset = ThisDrawing.PlotConfigurations.Item(NameLayouts)
                End If

                Dim xDataTypes As Object = Nothing
                Dim xDataValues As Object = Nothing
                ' An empty application name reads all xdata on the setup. The first entry with
                ' group code 1070 is set to 1 or 0 to match the transparency checkbox and written
                ' back, and later 1070 entries are left alone.
                sset.GetXData("", xDataTypes, xDataValues)
                If Not xDataValues Is Nothing Then
                    For i As Integer = 0 To xDataTypes.length - 1
                        If xDataTypes(i) = 1070 Then
                            If FormPrint.Check_UshotProzrachnost.Checked Then
                                xDataValues(i) = 1
                            Else : xDataValues(i) = 0
                            End If : sset.SetXData(xDataTypes, xDataValues) : Exit For
                        End If
                    Next
                End If

                sset.ConfigName = NamePrinter

                ' The grid stores the paper as a display name, and the setup needs the canonical
                ' name. If no match is found, the grid text itself is assigned as the media name.
                Dim mediaNameValue As Object = NamePaper : Dim nameToMedia As Object = sset.GetCanonicalMediaNames
                ' For this brand and version, the grid value is compared with canonical names
                ' directly. Elsewhere, each canonical name is converted to its locale name before
                ' comparison.
                If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then ' NanoCAD 2022
                    For i As Integer = 0 To nameToMedia.Length - 1
                        If NamePaper = nameToMedia(i) Then mediaNameValue = nameToMedia(i) : Exit For
                    Next
                Else
                    For i As Integer = 0 To nameToMedia.Length - 1
                        If NamePaper = sset.GetLocaleMediaName(nameToMedia(i)) Then
                            mediaNameValue = nameToMedia(i) : Exit For
                        End If
                    Next
                End If
                sset.CanonicalMediaName = mediaNameValue

                sset.StyleSheet = NamePlotStyle
                ' Rotation 1 (90 degrees) is the default, so square paper (w equal to h) or an
                ' unknown orientation keeps it.
                sset.PlotRotation = 1
                Dim w As Double : Dim h As Double
                ' Only the ratio of w to h matters below; the two values are compared with each
                ' other and never with fixed sizes.
                Call PlotGetPaperSize(sset, w, h)

                ' For "Album" on paper reported taller than wide (say 210 by 297), the rotation is
                ' 1, or 3 when the flip is "180"; on wider-than-tall paper it is 0, or 2 when
                ' flipped. "Portrait" uses the opposite pairs.
                If NameOrientation = "Album" Then
                    If w < h Then
                        sset.PlotRotation = 1
                        If NamePerevorot = "180" Then
                            sset.PlotRotation = 3
                        End If
                    End If
                    If w > h Then
                        sset.PlotRotation = 0
                        If NamePerevorot = "180" Then
                            sset.PlotRotation = 2
                        End If
                    End If
                End If

                If NameOrientation = "Portrait" Then
                    If w < h Then
                        sset.PlotRotation = 0
                        If NamePerevorot = "180" Then
                            sset.PlotRotation = 2
                        End If
                    End If
                    If w > h Then
                        sset.PlotRotation = 1
                        If NamePerevorot = "180" Then
                            sset.PlotRotation = 3
                        End If
                    End If
                End If

                ' Any scale text that is a "fit" word, empty, "None" or lacks a colon gives
                ' StandardScale 0, which is scale-to-fit.
                If NameCustomScale = Lang_Vpisat Or NameCustomScale.Contains(":") = False Or NameCustomScale = "Вписать" Or NameCustomScale = "Vpisat" Or NameCustomScale = "None" Or NameCustomScale = "" Then
                    sset.StandardScale = 0
                Else : sset.UseStandardScale = False
                    ' "1:100" gives mn 1 and md 100. With scale accounting on and a frame factor
                    ' of 2, md becomes 200. Only the first two parts of the split are used.
                    Dim Scale() As String = NameCustomScale.Split(New String() {":"}, StringSplitOptions.None)
                    Dim mn As Double : Dim md As Double
                    mn = torvoLio.API.CDbl_Text(Scale(0))
                    md = torvoLio.API.CDbl_Text(Scale(1))
                    If ParamFormNastrOptionPrint.Settings.Check_UchetMashtabPriPechati.Value Then md = md * RamkaScaleFactor
                    ' For frame style 4, the row's own scale is also applied: 0.5 is inverted to 2
                    ' and multiplies mn, giving 2:100, while 50 multiplies md, giving 1:5000.
                    If NameStyleRamkaObject = 4 Then
                        Dim SPDSScale As Double = torvoLio.API.CDbl_Text(NameSPDS_CSoft_Scale)
                        If SPDSScale < 1 Then
                            SPDSScale = 1 / SPDSScale : mn = mn * SPDSScale : md = md
                        Else : mn = mn : md = md * SPDSScale
                        End If
                    End If
                    sset.SetCustomScale(mn, md)
                End If

                ' Paper units follow the template form's radio button: 1 is millimetres and 0 is
                ' inches.
                If FormShablon.Radio_MM.Checked Then
                    sset.PaperUnits = 1
                Else : sset.PaperUnits = 0 : End If


                Dim Centrovka As Object
                ' A fit word, empty text, "None" or text without "/" means centred plotting with
                ' no origin offset.
                If NameCentrovka = Lang_Centr Or NameCentrovka.Contains("/") = False Or NameCentrovka = "Центр" Or NameCentrovka = "Centr" Or
                    NameCentrovka = "None" Or NameCentrovka = "" Then
                    Centrovka = True
                Else
                    ' "10/5" gives X 10 and Y 5. Portrait on tall paper, or Album on wide paper,
                    ' sets the origin to (10,5); the other two combinations swap the values to
                    ' (5,10), so the offset follows the paper rotation.
                    Dim Cetrovka() As String = NameCentrovka.Split(New String() {"/"}, StringSplitOptions.None)
                    Dim X1Smecheie As Double : Dim Y1Smecheie As Double
                    X1Smecheie = torvoLio.API.CDbl_Text(Cetrovka(0))
                    Y1Smecheie = torvoLio.API.CDbl_Text(Cetrovka(1))
                    If NameOrientation = "Portrait" Then
                        If w < h Then
                            CentrovkaPoint(0) = 0.0 + X1Smecheie
                            CentrovkaPoint(1) = 0.0 + Y1Smecheie
                        End If
                        If w > h Then
                            CentrovkaPoint(0) = 0.0 + Y1Smecheie
                            CentrovkaPoint(1) = 0.0 + X1Smecheie
                        End If
                    End If

                    If NameOrientation = "Album" Then
                        If w < h Then
                            CentrovkaPoint(0) = 0.0 + Y1Smecheie
                            CentrovkaPoint(1) = 0.0 + X1Smecheie
                        End If
                        If w > h Then
                            CentrovkaPoint(0) = 0.0 + X1Smecheie
                            CentrovkaPoint(1) = 0.0 + Y1Smecheie
                        End If
                    End If
                    sset.PlotOrigin = CentrovkaPoint

                    ' Centrovka is set to False so that centring does not override the explicit
                    ' origin when it is applied below.
                    Centrovka = False
                End If


                ' The six plot flags are written only when the option-print setting is on;
                ' otherwise the setup keeps whatever flags it had from the template or an earlier
                ' run.
                If ParamFormNastrOptionPrint.Settings.Check_VipolnitOptionPrint.Value Then
                    If ParamFormNastrOptionPrint.Settings.Check_VesLinii.Value Then
                        sset.PlotWithLineweights = True
                    Else : sset.PlotWithLineweights = False : End If

                    If ParamFormNastrOptionPrint.Settings.Check_StilPrint.Value Then
                        sset.PlotWithPlotStyles = True
                    Else : sset.PlotWithPlotStyles = False : End If

                    If ParamFormNastrOptionPrint.Settings.Check_SkriObjectList.Value Then
                        sset.PlotHidden = True
                    Else : sset.PlotHidden = False : End If

                    If ParamFormNastrOptionPrint.Settings.Check_PrintGranicaViewport.Value Then
                        sset.PlotViewportBorders = True
                    Else : sset.PlotViewportBorders = False : End If

                    If ParamFormNastrOptionPrint.Settings.Check_ObjectListaPoslednimi.Value Then
                        sset.PlotViewportsFirst = True
                    Else : sset.PlotViewportsFirst = False : End If

                    If ParamFormNastrOptionPrint.Settings.Check_MashtabirovatVesLinii.Value Then
                        sset.ScaleLineweights = True
                    Else : sset.ScaleLineweights = False : End If
                End If


                ' The window corners come from the frame coordinates stored in the grid as text
                ' and are parsed with the library converter.
                Dim Point2d(1) As Double
                Point2d(0) = torvoLio.API.CDbl_Text(RamkaPointMinXFile)
                Point2d(1) = torvoLio.API.CDbl_Text(RamkaPointMinYFile)
                Dim Point2d2(1) As Double
                Point2d2(0) = torvoLio.API.CDbl_Text(RamkaPointMaxXFile)
                Point2d2(1) = torvoLio.API.CDbl_Text(RamkaPointMaxYFile)

                ' A margin is applied when the row has a non-"0" margin or the global margin is
                ' on; the global value replaces the row value.
                If NamePrirost <> "0" Or ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then
                    ' The margin is in paper units and is multiplied by the frame factor, or for
                    ' style 4 by the row scale, to reach drawing units.
                    Dim kfactor As Double = RamkaScaleFactor
                    If NameStyleRamkaObject = 4 Then kfactor = torvoLio.API.CDbl_Text(NameSPDS_CSoft_Scale)
                    Dim RasmerPrirashenia As Double
                    If Not NamePrirost = "0" Then RasmerPrirashenia = torvoLio.API.CDbl_Text(NamePrirost)
                    If ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value Then RasmerPrirashenia = torvoLio.API.CDbl_Text(ParamFormNastrOptionPrint.Settings.Text_RamkaPrirachenie.Value)
                    ' A negative margin shrinks the window: -5 with factor 100 moves the
                    ' lower-left corner up by 500 on both axes and the upper-right corner down by
                    ' 500. A positive margin grows it the same way, and zero leaves it unchanged.
                    If RasmerPrirashenia < 0 Then
                        Point2d(0) = Point2d(0) + (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d(1) = Point2d(1) + (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d2(0) = Point2d2(0) - (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d2(1) = Point2d2(1) - (Math.Abs(RasmerPrirashenia) * kfactor)
                    End If
                    If RasmerPrirashenia > 0 Then
                        Point2d(0) = Point2d(0) - (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d(1) = Point2d(1) - (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d2(0) = Point2d2(0) + (Math.Abs(RasmerPrirashenia) * kfactor)
                        Point2d2(1) = Point2d2(1) + (Math.Abs(RasmerPrirashenia) * kfactor)
                    End If
                End If

                sset.SetWindowToPlot(Point2d, Point2d2)
                ' Plot type 4 plots the window just set, so the corners above define what is
                ' printed.
                sset.PlotType = 4

                sset.CenterPlot = Centrovka

                ' These two values are remembered so that the next row can skip reopening the same
                ' drawing.
                OldNameDukument = NameDukument
                OldFolderPathAktivDocument = FolderFileDrawing

                ' Appends this row's sheet section, which refers to the page setup configured
                ' above by its name.
                Call SubPublishPrinterSozdatSeredinaFailDSD(RcSchetchik, NameLayouts, NameDukument, NameVkladka, FolderFileDrawing)

            End If
        Next


        ' Output folder and PDF name come from row 0, the first row the loop reads.
        Call SubPublishPrinterSozdatNizFailDSD(FormPrint.Print1Tablica.Item(FormPrintModul.StolbecDrawingFolder, 0).Value)


        ' In DSD-only mode, the list is copied into the folder of the last processed row under
        ' that row's document name plus ".dsd", or as PrintPUBLISH.dsd when no row was processed;
        ' PUBLISH is not run.
        Dim DWF6FilePublish As String = Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")
        If ParamFormNastrOptionPrint.Settings.Check_PublishDSD.Value Then
            Dim DWF6FileSave As String = Path.Combine(FolderFileDrawing, NameDukument & ".dsd")
            If NameDukument = "" Then DWF6FileSave = Path.Combine(FolderFileDrawing, "PrintPUBLISH.dsd")
            torvoLio.Unicode.UnicodeCopyFile(DWF6FilePublish, DWF6FileSave)
        Else : Call SubPublishPrinterStartPUBLISH()
        End If

        Call SubSohranitLogPUBLISH(RcSchetchik)

        If FormPrint.Check_UshotProzrachnost.Checked Then
            Call SetVariableProzrachnostTemp(TempProzrachnost)
        End If
        PoiskZagruzkaModule.ZagruzkaFormShow = False
    End Sub
    ''' <summary>
    ''' Writes the version keys that open the sheet list; it must run after the old file is deleted
    ''' and before any sheet section.
    ''' </summary>
    Private Sub SubPublishPrinterSozdatVerhFailDSD()
        On Error Resume Next

        Dim DWF6FilePublish As String = Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")

        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Version", "Ver", 1, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6MinorVersion", "MinorVer", 1, False)
    End Sub
    ''' <summary>
    ''' Adds one "DWF6Sheet:" section for a sheet, linking the drawing path, the tab, and the page
    ''' setup to use on that tab.
    ''' </summary>
    Private Sub SubPublishPrinterSozdatSeredinaFailDSD(Nomer As Integer, NameNPL As String, NameFile As String, NameVkladka As String, PolniiPutNameFile As String)
        On Error Resume Next

        Dim DWF6FilePublish As String = Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")

        ' The full path is built from the name before its extension is stripped below, so the DWG
        ' key keeps the real file name.
        PolniiPutNameFile = Path.Combine(PolniiPutNameFile, NameFile)

        ' For example, "Plan[1].dwg" on tab "Model" as sheet 3 gives the section
        ' "DWF6Sheet:Plan(1) Model 3". Square brackets become parentheses before the name is used
        ' in the section header.
        NameFile = Path.GetFileNameWithoutExtension(NameFile)
        NameFile = NameFile.Replace("[", "(") : NameFile = NameFile.Replace("]", ")")
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "DWG", PolniiPutNameFile, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "Layout", NameVkladka, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "Setup", NameNPL, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "OriginalSheetPath", PolniiPutNameFile, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "Has Plot Port", "0", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "DWF6Sheet:" & NameFile & " " & NameVkladka & " " & Nomer, "Has3DDWF", "0", False)
    End Sub
    ''' <summary>
    ''' Writes the target and sheet-set sections that close the list; the folder comes from the
    ''' argument, and the PDF name from the document name in grid row index 1.
    ''' </summary>
    Private Sub SubPublishPrinterSozdatNizFailDSD(PolniiPutNameFile As String)
        On Error Resume Next

        Dim DWF6FilePublish As String = Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")
        Dim NameFile As String = FormPrint.Print1Tablica.Item(FormPrintModul.StolbecNameDoc, 1).Value
        Dim NameDWFFile As String = Path.Combine(PolniiPutNameFile, NameFile)
        ' "Plan.dwg" becomes "Plan.pdf", then "Plan.pdf.pdf", and is collapsed back to "Plan.pdf".
        ' A name without an extension such as "Plan" simply gets ".pdf" appended.
        NameDWFFile = NameDWFFile.Replace(".dwg", ".pdf") : NameDWFFile = NameDWFFile.Replace(".dxf", ".pdf") : NameDWFFile = NameDWFFile & ".pdf" : NameDWFFile = NameDWFFile.Replace(".pdf.pdf", ".pdf")

        torvoLio.INI.IniSetString(DWF6FilePublish, "Target", "Type", 2, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "Target", "DWF", NameDWFFile, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "Target", "OUT", PolniiPutNameFile, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "Target", "PWD", "", False)
        ' The PDF options section is written only for AutoCAD (brand 1) from version 2016 on.
        If AppMarkaCAD = 1 And AppCADVersia >= 2016 Then
            torvoLio.INI.IniSetString(DWF6FilePublish, "PdfOptions", "IncludeHyperlinks", "TRUE", False)
            torvoLio.INI.IniSetString(DWF6FilePublish, "PdfOptions", "CreateBookmarks", "TRUE", False)
            torvoLio.INI.IniSetString(DWF6FilePublish, "PdfOptions", "CaptureFontsInDrawing", "TRUE", False)
            torvoLio.INI.IniSetString(DWF6FilePublish, "PdfOptions", "ConvertTextToGeometry", "FALSE", False)
        End If
        torvoLio.INI.IniSetString(DWF6FilePublish, "AutoCAD Block Data", "IncludeBlockInfo", 0, False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "AutoCAD Block Data", "BlockTmplFilePath", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "IsSheetSet", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "IsHomogeneous", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "SheetSet Name", "", False)
        ' A saved DSD file always states one copy; a direct publish takes the copy count from the
        ' print form's text box as typed.
        If ParamFormNastrOptionPrint.Settings.Check_PublishDSD.Value Then
            torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "NoOfCopies", "1", False)
        Else : Dim KolvoPrint As String = FormPrint.Text_PrintCopy.Text
            torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "NoOfCopies", KolvoPrint, False)
        End If
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PlotStampOn", "FALSE", False)
        ' ViewFile follows the open-PDF setting, so the CAD opens the result after publishing only
        ' when that setting is on.
        If ParamFormNastrOptionPrint.Settings.Check_OpenFilePDF.Value = True Then
            torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "ViewFile", "TRUE", False)
        Else : torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "ViewFile", "FALSE", False)
        End If
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "JobID", "1", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "SelectionSetName", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "AcadProfile", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "CategoryName", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "LogFilePath", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "IncludeLayer", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "LineMerge", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "CurrentPrecision", "", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PromptForDwfName", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PwdProtectPublishedDWF", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PromptForPwd", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "RepublishingMarkups", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PublishSheetSetMetadata", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "PublishSheetMetadata", "FALSE", False)
        torvoLio.INI.IniSetString(DWF6FilePublish, "SheetSet Properties", "3DDWFOptions", "0 1", False)
    End Sub
    ''' <summary>
    ''' Runs -PUBLISH on the finished list and waits for the CAD to become idle, within a limit.
    ''' </summary>
    Private Sub SubPublishPrinterStartPUBLISH()
        On Error Resume Next

        Dim DWF6FilePublishNName As String = Path.Combine(PutPapkaSaveOpenINI, "PrintPUBLISH.dsd")
        ' BACKGROUNDPLOT 2 lets publishing run in the background, and 0 makes it run in the
        ' foreground, depending on the setting.
        If ParamFormNastrOptionPrint.Settings.Check_PublishFon.Value Then
            ThisDrawing.SetVariable("BACKGROUNDPLOT", 2)
        Else : ThisDrawing.SetVariable("BACKGROUNDPLOT", 0)
        End If
        ' With FILEDIA at 0, -PUBLISH takes the file path from the command line instead of opening
        ' a dialog; the value is set back to 1 after the wait.
        SetVariableFILEDIA(0)
        ' Forward slashes keep the path valid inside the LISP string of the command.
        DWF6FilePublishNName = DWF6FilePublishNName.Replace("\", "/")
        Dim CommandText = "(command ""-PUBLISH"" " & Chr34 & DWF6FilePublishNName & Chr34 & ")"
        SendCommand(CommandText)
        Dim TPause As Integer = 0
        ' The CAD state is polled once a second while it is not quiescent; after 60 busy checks,
        ' about a minute, the wait ends and the routine continues even if publishing is still
        ' running.
        Do
            System.Threading.Thread.Sleep(1000)
            If AppCAD.GetAcadState.IsQuiescent = False Then
                TPause += 1
            Else : Exit Do
            End If
        Loop While TPause < 60
        SetVariableFILEDIA(1)
    End Sub
End Module
