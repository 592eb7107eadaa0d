' Publishes the drawings listed in the print form's table through the connected CAD application.
' SubStartPUBLISH checks the connection and gives layouts without a media name a plot
' configuration. It can warn about missing PDF plotter configs and runs the pre-print checks and
' actions. It then hands off to a publish routine chosen by AppMarkaCAD. The shared Prervat flag
' is cleared before that handoff and read after it, so a cancelled run skips the post-print
' actions and the completion message.
Imports jalrorio.torvolio

Module FormPrintModulPrintPUBLISH

    Sub SubStartPUBLISH()
        ' Any failing call is skipped and execution carries on, so errors here never stop or
        ' report anything.
        On Error Resume Next

        ProverkaInicializacia()

        If Not GetCADPodklusen(True) Then Exit Sub

        ' Cleared here so a value left from an earlier run cannot end this one; it is read again
        ' after the publish step.
        Prervat = False

        If AppMarkaCAD = 1 Then
            ' A missing .pc3 file only produces a message; publishing still goes on.
            If ParamFormNastrPrintPUBLISH.Settings.Check_ProverkaPrinter.Value Then
                Dim objPreferences As Object = ThisDrawing.Application.Preferences.Files
                Dim path1 As String = System.IO.Path.Combine(CStr(objPreferences.PrinterConfigPath), "DWG to PDF.pc3")
                Dim path2 As String = System.IO.Path.Combine(CStr(objPreferences.PrinterConfigPath), "AutoCAD PDF (General Documentation).pc3")

                ' Versions below 2016 check only DWG to PDF.pc3, while later versions also check
                ' the General Documentation config.
                If AppCADVersia < 2016 Then
                    If Not Unicode.UnicodeNaitiFail(path1) Then TopMostMessageBox.Show(Lang_NeNaidenPrinter & " DWG to PDF.pc3", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    If Not Unicode.UnicodeNaitiFail(path1) Then TopMostMessageBox.Show(Lang_NeNaidenPrinter & " DWG to PDF.pc3", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If Not Unicode.UnicodeNaitiFail(path2) Then TopMostMessageBox.Show(Lang_NeNaidenPrinter & " AutoCAD PDF (General Documentation).pc3", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If

        ' Each of these checks can end the run before any pre-print action or publishing happens.
        If Not GetGalochkaPrint() Then Exit Sub

        If Not GetCheckSaveDoc() Then Exit Sub

        If ModulAPIPublic.FormPrint.Check_DeystvieStart.Checked Then SubStartDeystviePeredPrint()

        SetVariableAddSHX(ParamFormNastrPrintPUBLISH.Settings.Check_AddSHX.Value)

        ' Zooms layouts that hold OLE frames before publishing, but only when this setting is on.
        If ParamFormNastrObshii.Settings.Check_UstanovitVidSverhuPublish.Value Then GetOleObjects()

        '------------------------------------------CAD-----------------------------------------------------
        Select Case AppMarkaCAD

            Case 1
                If AppCADVersia >= 2010 Then FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

            Case 2 'NanoCAD
                ' Versions up to 51 stop with an error, so 51 exits while 52 goes on to the
                ' NanoCAD routine.
                If AppMarkaCAD = 2 And AppCADVersia <= 51 Then
                    TopMostMessageBox.Show(MSGErrorPublishNotNanoCAD, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    FormPrintModulPrintPUBLISHNano.StartPUBLISHNano()
                End If

            ' Values 3, 4, 5, 7 and 8 share the same routine as value 1, and any other value
            ' publishes nothing.
            Case 5
                FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

            Case 3
                FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

            Case 4
                FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

            Case 7
                FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

            Case 8
                FormPrintModulPrintPUBLISHCAD.SubSozdatNPL()

        End Select

        ' A cancelled publish skips the post-print actions and the notification.
        If Prervat Then Exit Sub

        If ModulAPIPublic.FormPrint.Check_DeystvieStart.Checked Then SubStartDeystviePoslePrint()

        If ParamFormNastrUvedomlenie.Settings.Check_UvedomleniePublishPDF.Value Then
            ' The completion message is suppressed while printing runs automatically.
            If StartAutoPrint = False Then TopMostMessageBox.Show(Lang_PublishComplete, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Gives each layout of each open document whose CanonicalMediaName is empty the config name of
    ''' a plot configuration added to the active drawing.
    ''' </summary>
    Private Sub ProverkaInicializacia()
        On Error Resume Next

        If Not GetCADPodklusen(True) Then Exit Sub

        Dim plotConfig As Object = ThisDrawing.PlotConfigurations.Add("NewPlotConfiguration")

        For Each dwg As Object In AppCAD.Documents
            For i As Object = 0 To dwg.Layouts.Count - 1
                Dim objLayout As Object = dwg.Layouts(i)
                Dim layoutMarka As String = objLayout.CanonicalMediaName

                If layoutMarka = "" Then
                    Select Case AppMarkaCAD
                        Case 3
                            objLayout.ConfigName = plotConfig.ConfigName
                        Case Else
                            objLayout.ConfigName = plotConfig.ConfigName
                    End Select
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Activates each distinct drawing from the table, finds its OLE frames, and zooms to extents
    ''' each layout that owns one.
    ''' </summary>
    Private Sub GetOleObjects()
        On Error Resume Next

        If Not GetCADPodklusen(True) Then Exit Sub

        Dim listDWG As New List(Of String)

        For r As Integer = 0 To ModulAPIPublic.FormPrint.Print1Tablica.RowCount - 1
            Dim drawingName As String = CStr(ModulAPIPublic.FormPrint.Print1Tablica.Item(FormPrintModul.StolbecDrawingFullPut, r).Value)

            ' Rows can repeat a drawing, so duplicates are dropped and each file is activated
            ' once.
            If Not listDWG.Contains(drawingName) Then listDWG.Add(drawingName)
        Next

        For Each name As String In listDWG
            Dim drawingNamePath As String = name
            If DocActivate(drawingNamePath) Then

                Dim objPickfirstSet As Object = GetSelectionSetsRandomNameAdd(True)
                Dim filterType(0) As Short
                Dim filterData(0) As Object
                Dim selectMode As Integer = 5
                filterType(0) = 0
                ' DXF group code 0 filters by entity type, so only OLE2FRAME entities are selected
                ' from the whole drawing.
                filterData(0) = "OLE2FRAME"
                objPickfirstSet.Select(selectMode, , , filterType, filterData)

                If objPickfirstSet.Count > 0 Then
                    Dim listLayouts As New List(Of String)

                    For Each obj As Object In objPickfirstSet
                        If obj Is Nothing Then Continue For

                        Dim hwndOle As String = ObjectGetOwnerHWND(obj)
                        Dim layoutOleName As String = LayoutGetNameLayoutByObjectHWND(hwndOle)
                        ' Keeps a layout with several OLE frames from being activated and zoomed
                        ' more than once.
                        If Not listLayouts.Contains(layoutOleName) Then
                            LayoutActivateByName(layoutOleName)
                            ZoomExtents()
                            listLayouts.Add(layoutOleName)
                        End If
                    Next
                End If
            End If
        Next
    End Sub

End Module
