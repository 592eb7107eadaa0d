''' <summary>
''' Runs user-configured CAD actions at four stages: before search, after search, before printing
''' and after printing. Each stage sub is gated by its own Start checkbox and a connected-CAD check,
''' then optionally runs VidelitRamki and ViewportObrabotka. It then runs up to two Lisp files, two
''' scripts and one command line in each target drawing through SubRunLisp, SubRunScript and
''' SubRunCommand. Those helpers set FILEDIA to 0, and each stage sets it back to 1 once its drawing
''' loop ends. The after-search stage can also number print tasks by sheet format through
''' ZadanieByFormat and start printing or publishing.
''' </summary>
Module DeystvieModul
    Public Sub SubStartDeystviePeredPoisk(DrawingFullPut As String)
        ' With On Error Resume Next, a failing step is skipped and the next one still runs, so the
        ' FILEDIA restore at the end is still reached.
        On Error Resume Next
        If ParamFormDeystvie.Settings.Check_StartPeredPoisk.Value = False Then Exit Sub
        If GetCADPodklusen(True) = False Then Exit Sub

        ' The two radio values are tested independently rather than with Else, so if both were
        ' True, the marking call would run before the unmarking call.
        If ParamFormDeystvie.Settings.Check_PeredPoiskVidelitRamki.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PeredPoiskVidelitRamki.Value = True Then
                VidelitRamki(True, False)
            End If
            If ParamFormDeystvie.Settings.Radio_PeredPoiskNEVidelitRamki.Value = True Then
                VidelitRamki(False, False)
            End If
        End If
        If ParamFormDeystvie.Settings.Check_PeredPoiskViewports.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PeredPoiskViewportsON.Value = True Then
                ViewportObrabotka(True)
            End If
            If ParamFormDeystvie.Settings.Radio_PeredPoiskViewportsOFF.Value = True Then
                ViewportObrabotka(False)
            End If
        End If

        ' Unlike the other three stages, this one acts only on the single drawing passed in,
        ' because the print table is not read here; nothing runs if DocActivate fails for that
        ' path.
        If DocActivate(DrawingFullPut) = True Then
            ' The order is fixed: Lisp 1, Lisp 2, script 1, script 2, then the command line, all
            ' in the currently activated document.
            If ParamFormDeystvie.Settings.Check_PeredPoiskLisp1.Value = True Then
                Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PeredPoiskPutLispFile1.Value
                Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PeredPoiskCommandStartLisp1.Value
                SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
            End If
            If ParamFormDeystvie.Settings.Check_PeredPoiskLisp2.Value = True Then
                Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PeredPoiskPutLispFile2.Value
                Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PeredPoiskCommandStartLisp2.Value
                SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
            End If
            If ParamFormDeystvie.Settings.Check_PeredPoiskScript1.Value = True Then
                Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PeredPoiskPutScriptFile1.Value
                SubRunScript(PolniiPutScriptFile)
            End If
            If ParamFormDeystvie.Settings.Check_PeredPoiskScript2.Value = True Then
                Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PeredPoiskPutScriptFile2.Value
                SubRunScript(PolniiPutScriptFile)
            End If
            If ParamFormDeystvie.Settings.Check_PeredPoiskComStr.Value = True Then
                Dim TextCommandStartCommand As String = ParamFormDeystvie.Settings.Text_PeredPoiskComStrText.Value
                SubRunCommand(TextCommandStartCommand)
            End If
        End If
        ' The runner helpers leave FILEDIA at 0, so it is set back to 1 once at the end of the
        ' stage rather than after each action.
        SetVariableFILEDIA(1)
    End Sub

    Public Sub SubStartDeystviePoslePoisk()
        On Error Resume Next
        If ParamFormDeystvie.Settings.Check_StartPoslePoisk.Value = False Then Exit Sub
        If GetCADPodklusen(True) = False Then Exit Sub

        If ParamFormDeystvie.Settings.Check_PoslePoiskVidelitRamki.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PoslePoiskVidelitRamki.Value = True Then
                VidelitRamki(True, False)
            End If
            If ParamFormDeystvie.Settings.Radio_PoslePoiskNEVidelitRamki.Value = True Then
                VidelitRamki(False, False)
            End If
        End If
        If ParamFormDeystvie.Settings.Check_PoslePoiskViewports.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PoslePoiskViewportsON.Value = True Then
                ViewportObrabotka(True)
            End If
            If ParamFormDeystvie.Settings.Radio_PoslePoiskViewportsOFF.Value = True Then
                ViewportObrabotka(False)
            End If
        End If

        ' Collects each distinct drawing path from the print table in order of first appearance,
        ' so a drawing listed on several rows gets its actions once; an empty table gives an empty
        ' list and no per-drawing actions run.
        Dim spisokDrawings As New List(Of String)
        For i As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            Dim DrawingFullPut As String = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value
            If spisokDrawings.Contains(DrawingFullPut) = False Then spisokDrawings.Add(DrawingFullPut)
        Next
        For Each DrawingFullPut As String In spisokDrawings
            ' Drawings that DocActivate cannot activate are skipped silently, and the loop moves
            ' on to the next path.
            If DocActivate(DrawingFullPut) = True Then
                If ParamFormDeystvie.Settings.Check_PoslePoiskLisp1.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PoslePoiskPutLispFile1.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PoslePoiskCommandStartLisp1.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePoiskLisp2.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PoslePoiskPutLispFile2.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PoslePoiskCommandStartLisp2.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePoiskScript1.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PoslePoiskPutScriptFile1.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePoiskScript2.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PoslePoiskPutScriptFile2.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePoiskComStr.Value = True Then
                    Dim TextCommandStartCommand As String = ParamFormDeystvie.Settings.Text_PoslePoiskComStrText.Value
                    SubRunCommand(TextCommandStartCommand)
                End If
            End If
        Next
        ' This runs after every drawing has been processed, so script-driven steps in all drawings
        ' see FILEDIA at 0.
        SetVariableFILEDIA(1)

        If ParamFormDeystvie.Settings.Check_PoslePoiskCreateNewString.Value = True Then
            ' The form is created and hidden only so SubStartSozdatText can work with it without
            ' showing it; it is disposed right after the call returns.
            Dim formCreateText As New FormTempSozdatText
            formCreateText.Hide()
            SubStartSozdatText(formCreateText, True)
            formCreateText.Dispose()
        End If

        ' Task numbering runs after text creation and before printing or publishing, so the print
        ' run sees the new task column.
        If ParamFormDeystvie.Settings.Check_PoslePoiskZadanieByFormat.Value = True Then ZadanieByFormat()

        ' Print and publish are chosen by two independently tested radio values; if both were
        ' True, printing would run first and then publishing.
        If ParamFormDeystvie.Settings.Check_PoslePoiskStartPrintPublish.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PoslePoiskStartPrint.Value = True Then SubStartPrint()
            If ParamFormDeystvie.Settings.Radio_PoslePoiskStartPublish.Value = True Then SubStartPUBLISH()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the after-search stage per drawing, but ends after optional text creation, with no
    ''' task numbering and no print or publish start.
    ''' </summary>
    Public Sub SubStartDeystviePeredPrint()
        On Error Resume Next
        If ParamFormDeystvie.Settings.Check_StartPeredPrint.Value = False Then Exit Sub
        If GetCADPodklusen(True) = False Then Exit Sub

        If ParamFormDeystvie.Settings.Check_PeredPrintVidelitRamki.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PeredPrintVidelitRamki.Value = True Then
                VidelitRamki(True, False)
            End If
            If ParamFormDeystvie.Settings.Radio_PeredPrintNEVidelitRamki.Value = True Then
                VidelitRamki(False, False)
            End If
        End If
        If ParamFormDeystvie.Settings.Check_PeredPrintViewports.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PeredPrintViewportsON.Value = True Then
                ViewportObrabotka(True)
            End If
            If ParamFormDeystvie.Settings.Radio_PeredPrintViewportsOFF.Value = True Then
                ViewportObrabotka(False)
            End If
        End If

        Dim spisokDrawings As New List(Of String)
        For i As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            Dim DrawingFullPut As String = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value
            If spisokDrawings.Contains(DrawingFullPut) = False Then spisokDrawings.Add(DrawingFullPut)
        Next
        For Each DrawingFullPut As String In spisokDrawings
            If DocActivate(DrawingFullPut) = True Then
                If ParamFormDeystvie.Settings.Check_PeredPrintLisp1.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PeredPrintPutLispFile1.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PeredPrintCommandStartLisp1.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PeredPrintLisp2.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PeredPrintPutLispFile2.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PeredPrintCommandStartLisp2.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PeredPrintScript1.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PeredPrintPutScriptFile1.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PeredPrintScript2.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PeredPrintPutScriptFile2.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PeredPrintComStr.Value = True Then
                    Dim TextCommandStartCommand As String = ParamFormDeystvie.Settings.Text_PeredPrintComStrText.Value
                    SubRunCommand(TextCommandStartCommand)
                End If
            End If
        Next
        SetVariableFILEDIA(1)

        If ParamFormDeystvie.Settings.Check_PeredPrintCreateNewString.Value = True Then
            Dim formCreateText As New FormTempSozdatText
            formCreateText.Hide()
            SubStartSozdatText(formCreateText, True)
            formCreateText.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the before-print stage, driven by the after-print settings.
    ''' </summary>
    Public Sub SubStartDeystviePoslePrint()
        On Error Resume Next
        If ParamFormDeystvie.Settings.Check_StartPoslePrint.Value = False Then Exit Sub
        If GetCADPodklusen(True) = False Then Exit Sub

        If ParamFormDeystvie.Settings.Check_PoslePrintVidelitRamki.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PoslePrintVidelitRamki.Value = True Then
                VidelitRamki(True, False)
            End If
            If ParamFormDeystvie.Settings.Radio_PoslePrintNEVidelitRamki.Value = True Then
                VidelitRamki(False, False)
            End If
        End If
        If ParamFormDeystvie.Settings.Check_PoslePrintViewports.Value = True Then
            If ParamFormDeystvie.Settings.Radio_PoslePrintViewportsON.Value = True Then
                ViewportObrabotka(True)
            End If
            If ParamFormDeystvie.Settings.Radio_PoslePrintViewportsOFF.Value = True Then
                ViewportObrabotka(False)
            End If
        End If

        Dim spisokDrawings As New List(Of String)
        For i As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            Dim DrawingFullPut As String = FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value
            If spisokDrawings.Contains(DrawingFullPut) = False Then spisokDrawings.Add(DrawingFullPut)
        Next
        ' Each distinct drawing is activated in turn and receives the after-print Lisp, script and
        ' command actions in the same fixed order.
        For Each DrawingFullPut As String In spisokDrawings
            If DocActivate(DrawingFullPut) = True Then
                If ParamFormDeystvie.Settings.Check_PoslePrintLisp1.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PoslePrintPutLispFile1.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PoslePrintCommandStartLisp1.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePrintLisp2.Value = True Then
                    Dim PolniiPutLispFile As String = ParamFormDeystvie.Settings.Text_PoslePrintPutLispFile2.Value
                    Dim TextCommandStartLisp = ParamFormDeystvie.Settings.Text_PoslePrintCommandStartLisp2.Value
                    SubRunLisp(PolniiPutLispFile, TextCommandStartLisp)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePrintScript1.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PoslePrintPutScriptFile1.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePrintScript2.Value = True Then
                    Dim PolniiPutScriptFile As String = ParamFormDeystvie.Settings.Text_PoslePrintPutScriptFile2.Value
                    SubRunScript(PolniiPutScriptFile)
                End If
                If ParamFormDeystvie.Settings.Check_PoslePrintComStr.Value = True Then
                    Dim TextCommandStartCommand As String = ParamFormDeystvie.Settings.Text_PoslePrintComStrText.Value
                    SubRunCommand(TextCommandStartCommand)
                End If
            End If
        Next
        SetVariableFILEDIA(1)

        ' This reads the post-print text creation setting.
        If ParamFormDeystvie.Settings.Check_PoslePrintCreateNewString.Value = True Then
            Dim formCreateText As New FormTempSozdatText
            formCreateText.Hide()
            SubStartSozdatText(formCreateText, True)
            formCreateText.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads a Lisp file and then sends its start command as a separate command string, with Escape
    ''' sent before and after to clear any pending prompt.
    ''' </summary>
    Private Sub SubRunLisp(PolniiPutLispFile As String, TextCommandStartLisp As String)
        On Error Resume Next
        SetVariableFILEDIA(0)

        ' Backslashes are doubled because a backslash is the escape character inside an AutoLISP
        ' string literal; for example, C:\lsp\a.lsp is sent as C:\\lsp\\a.lsp.
        Dim PolniiPutLispFile2 As String = PolniiPutLispFile.Replace("\", "\\")
        SendCommandESCAPE()
        Application.DoEvents()
        ' Only a Case Else branch exists, so every AppMarkaCAD value takes the same path.
        Select Case AppMarkaCAD
            Case Else
                ' No space is placed between load and the opening delimiter; the Lisp reader still
                ' separates the symbol from the string.
                Dim CommandLoad As String = "(load" & Chr34 & PolniiPutLispFile2 & Chr34 & ")"
                SendCommand(CommandLoad)
                ' The start text is sent exactly as configured, with no escaping or conversion,
                ' unlike the command-line action.
                Dim CommandStart As String = TextCommandStartLisp
                SendCommand(CommandStart)
        End Select
        Application.DoEvents()
        SendCommandESCAPE()
        Application.DoEvents()
        ' DoEvents and the half-second pause give the CAD application time to finish before the
        ' next action or drawing is handled.
        Threading.Thread.Sleep(500)
    End Sub

    ''' <summary>
    ''' Runs a script file through the _.SCRIPT command, with the path wrapped in Chr34 delimiters
    ''' so spaces in the path stay part of one argument.
    ''' </summary>
    Private Sub SubRunScript(PolniiPutScriptFile As String)
        On Error Resume Next
        SetVariableFILEDIA(0)

        SendCommandESCAPE()
        Application.DoEvents()
        Select Case AppMarkaCAD
            Case Else
                ' Backslashes are not doubled here, because the path goes to a command prompt and
                ' not into a Lisp string.
                Dim CommandStart As String = "_.SCRIPT " & Chr34 & PolniiPutScriptFile & Chr34
                SendCommand(CommandStart)
        End Select
        Application.DoEvents()
        SendCommandESCAPE()
        Application.DoEvents()
        Threading.Thread.Sleep(500)
    End Sub

    ''' <summary>
    ''' Turns a space-separated command line into a Lisp (command ...) call through
    ''' SubConvertCommand and sends it between two Escapes.
    ''' </summary>
    Private Sub SubRunCommand(TextCommandStartCommand As String)
        On Error Resume Next
        SetVariableFILEDIA(0)

        SendCommandESCAPE()
        Application.DoEvents()
        Select Case AppMarkaCAD
            Case Else
                TextCommandStartCommand = SubConvertCommand(TextCommandStartCommand)
                Dim CommandStart As String = "(command " & TextCommandStartCommand & ")"
                SendCommand(CommandStart)
        End Select
        Application.DoEvents()
        SendCommandESCAPE()
        Application.DoEvents()
        Threading.Thread.Sleep(500)
    End Sub
    ''' <summary>
    ''' Splits the text into one token per space, except inside Chr34-delimited groups, then wraps
    ''' each token in Chr34 delimiters and joins them with nothing in between. For example, _.ZOOM
    ''' _E gives two tokens, each wrapped in Chr34 and placed side by side. A trailing or doubled
    ''' space yields an empty token, written as two adjacent Chr34 characters, which (command) reads
    ''' as an empty string, that is, Enter.
    ''' </summary>
    Private Function SubConvertCommand(TextCommand As String) As String
        ' Every space first becomes a line break; the loop below turns line breaks back into
        ' spaces inside delimited groups, so text such as a layer name with a space stays one
        ' token.
        Dim NEWTextCommand As String = TextCommand.Replace(" ", Environment.NewLine)
        Dim MassText As String() = NEWTextCommand.Split(New String() {Chr34}, StringSplitOptions.None)
        Dim index As Integer = 0
        ' The number of pieces from the split only caps the iterations; the real walk goes from
        ' one delimiter pair to the next through index and index2, and stops at the first unpaired
        ' delimiter.
        For j As Integer = 0 To MassText.Length - 1
            index = NEWTextCommand.IndexOf(Chr34, index)
            If index = -1 Then Exit For
            Dim index2 As Integer = NEWTextCommand.IndexOf(Chr34, index + 1)
            If index2 = -1 Then Exit For
            Dim PodTextStr As String = NEWTextCommand.Substring(index + 1, index2 - index - 1)
            Dim New_PodTextStr As String = PodTextStr.Replace(Environment.NewLine, " ")
            ' Replace acts on the whole string, so every occurrence of the grouped text is
            ' rejoined, not just the one found at index.
            If PodTextStr <> "" Then NEWTextCommand = NEWTextCommand.Replace(PodTextStr, New_PodTextStr)
            ' Moves past the rejoined group and its closing delimiter so the next search starts
            ' after this pair.
            index = index + New_PodTextStr.Length + 2
        Next
        Dim txtReturn As String = ""
        ' After grouping, each line break marks a token boundary; the split keeps empty entries so
        ' blank tokens survive as empty strings.
        Dim MassStr As Object = NEWTextCommand.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        For i As Integer = 0 To MassStr.Length - 1
            If MassStr(i) = "" Then
                txtReturn = txtReturn & Chr34 & Chr34
            Else
                ' Double-quote characters are stripped from a token before it is re-wrapped, so
                ' the group delimiters do not end up nested inside it.
                MassStr(i) = CStr(MassStr(i)).Replace("""", "")
                txtReturn = txtReturn & Chr34 & MassStr(i) & Chr34
            End If
        Next
        ' Doubling happens last, after tokens are wrapped, so every backslash inside the (command
        ' ...) strings reaches AutoLISP as a literal backslash.
        txtReturn = txtReturn.Replace("\", "\\")
        Return txtReturn
    End Function

    ''' <summary>
    ''' Calls ViewportAllOnOff in each open document when Radio_DokumentAll is checked, otherwise
    ''' only in the current one. The Zagruzka globals set a two-step progress display that is shown
    ''' for the run and hidden at the end.
    ''' </summary>
    Private Sub ViewportObrabotka(OnOff As Boolean)
        On Error Resume Next
        If FormPrint.Radio_DokumentAll.Checked = True Then
            ZagruzkaNameProcess = If(OnOff, Lang_ViewportON, Lang_ViewportOFF)
            ZagruzkaItemProgressBar = 1
            ZagruzkaDocName = ""
            ZagruzkaMaximum = 2
            ZagruzkaFormShow = True
            ' Each document is assigned to the shared ThisDrawing before it is activated, so after
            ' the loop ThisDrawing refers to the last document in the collection.
            For Each Document As Object In AppCAD.Documents
                Application.DoEvents()
                ThisDrawing = Document
                DocActivateThisDrawing()
                LayoutModelActivate()
                ViewportAllOnOff(OnOff)
            Next
        Else
            ZagruzkaNameProcess = If(OnOff, Lang_ViewportON, Lang_ViewportOFF)
            ZagruzkaItemProgressBar = 1
            ZagruzkaDocName = ""
            ZagruzkaMaximum = 2
            ZagruzkaFormShow = True
            LayoutModelActivate()
            ViewportAllOnOff(OnOff)
        End If
        ' Reached even after an error because of On Error Resume Next, so the progress display is
        ' always switched off.
        ZagruzkaFormShow = False
    End Sub
    ''' <summary>
    ''' Gives each run of consecutive rows with the same sheet format the same task number, starting
    ''' at 1 and increasing by one at each change. For example, formats A4, A4, A3, A4 get tasks 1,
    ''' 1, 2, 3. Rows are compared only with the row above, so the numbering depends on the table's
    ''' current row order.
    ''' </summary>
    Private Sub ZadanieByFormat()
        On Error Resume Next
        ' The format sort option is selected first, before the rows are walked and numbered in
        ' their current order.
        FormPrint.Radio_SortirovkaFormat.Checked = True
        Dim Zadanie As Integer = 0
        Dim DrawingFormatListOLD As String = ""
        For i As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            ' The cell value goes through CStr_IsNothingNullEmptyToStr so that Nothing or empty
            ' cells compare as strings instead of raising an error.
            Dim DrawingFormatList As String = torvolio.API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecFormatLista, i).Value)
            If DrawingFormatListOLD = DrawingFormatList Then
                FormPrint.Print1Tablica.Item(StolbecZadanie, i).Value = Zadanie
            Else
                Zadanie += 1
                FormPrint.Print1Tablica.Item(StolbecZadanie, i).Value = Zadanie
                DrawingFormatListOLD = DrawingFormatList
            End If
        Next
    End Sub

End Module
