' Turns the rows of the print grid into publish jobs for the CAD application. GetNameFilePublish
' only previews output names into the grid. SubSozdatNPL splits the rows into groups and runs
' SubStartNPL once per group. For each group, SubStartNPL prepares one page setup per printed row
' in the open drawing. It writes a .dsd sheet list through the INI helpers (header, one section
' per sheet, then the target footer) and sends a -PUBLISH command. Both paths name files through
' FunctionUznatNameFilePUBLISH and the shared ZNomerName builder, which GetNameFilePublish creates
' and which must exist before SubSozdatNPL runs.
Imports jalrorio.torvolio
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.INI
Imports jalrorio.torvolio.Unicode

Module FormPrintModulPrintPUBLISHCAD
    ''' <summary>
    ''' Created only inside GetNameFilePublish. SozdatSeredinaFailDSD and
    ''' FunctionUznatNameFilePUBLISH call its GetName, so publishing depends on a name preview
    ''' having run earlier in the session.
    ''' </summary>
    Dim FormNastrPrintPUBLISHControl_NomerName As ZNomerName
    ''' <summary>
    ''' Sheet section names already written to the .dsd during one SubSozdatNPL run. It is cleared
    ''' only at the start of that run, so names stay unique across all groups of the run, not just
    ''' within one .dsd.
    ''' </summary>
    Private UsedSectionNames As List(Of String) = New List(Of String)

    ''' <summary>
    ''' Fills the PDF-name column for every printed row without touching the CAD application,
    ''' grouping rows by line or by task as publishing does. Adjacent rows with equal keys form one
    ''' group; equal keys separated by another key give separate groups. The result is written into
    ''' the grid, and the function itself returns an empty string.
    ''' </summary>
    Public Function GetNameFilePublish() As String

        ' Any failing cell read or conversion below is skipped and execution moves on, so a bad
        ' cell leaves its name cell unchanged instead of stopping the preview.
        On Error Resume Next

        ' Created once and then reused. The stored PUBLISH settings are pushed into it on every
        ' call, so later GetName calls see the current name template.
        If FormNastrPrintPUBLISHControl_NomerName Is Nothing Then FormNastrPrintPUBLISHControl_NomerName = New ZNomerName()
        SetParamNastrToFormControls(Of ParFormNastrPrintPUBLISH)(ParamFormNastrPrintPUBLISH, FormNastrPrintPUBLISHControl_NomerName)

        ' The start number from the settings is parsed as a Double and converted to Integer on
        ' assignment. It is the first file number; the steps below and WriteNameToTableCorrect
        ' advance it.
        Dim NomerPoPoradkuFile As Integer = CDbl_Text(CStr(ParamFormNastrPrintPUBLISH.Settings.Text_StartNomer.Value))

        ' Line mode groups on StolbecByLine. Checked and Enabled must both be true, so a checked
        ' but disabled box falls through to the next mode.
        If FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Then
            Dim IsName As String = FormPrint.Print1Tablica.Item(StolbecByLine, 0).Value
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartRows As Integer = 0
            For IsRow As Integer = 0 To EndVisibleTable

                ' NextName stays empty on the last row, which forces the last group to close. An
                ' empty key on the next row also closes the current group, even when the current
                ' key is empty too.
                Dim NextName As String = ""
                If IsRow < EndVisibleTable Then NextName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow + 1).Value
                ' Trace with keys A, A, B: row 0 sees next A and continues. Row 1 sees B and names
                ' rows 0 to 1 as one group. Row 2 is last and names row 2 alone.
                If IsName <> NextName Or NextName = "" Then
                    ' The counter is passed ByRef. In single-page mode WriteNameToTableCorrect
                    ' advances it once per printed row, and the increment below adds one more.
                    ' With start 1 and two printed rows, the names use 1 and 2, it returns 3, and
                    ' the next group starts at 4.
                    WriteNameToTableCorrect(StartRows, IsRow, NomerPoPoradkuFile, IsName)
                    StartRows = IsRow + 1
                    ' Loads the key of the group that starts on the next row. On the last row it
                    ' rereads the current row, and the loop ends anyway.
                    If IsRow = EndVisibleTable Then
                        IsName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow).Value
                    Else
                        IsName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow + 1).Value
                    End If
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If

            Next

        ElseIf FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Then
            Dim IsName As String = FormPrint.Print1Tablica.Item(StolbecZadanie, 0).Value
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartRows As Integer = 0
            For IsRow As Integer = 0 To EndVisibleTable

                Dim NextName As String = ""
                If IsRow < EndVisibleTable Then NextName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                If IsName <> NextName Or NextName = "" Then
                    WriteNameToTableCorrect(StartRows, IsRow, NomerPoPoradkuFile, IsName)
                    StartRows = IsRow + 1
                    If IsRow = EndVisibleTable Then
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow).Value
                    Else
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                    End If
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If
            Next
        Else
            ' With no grouping mode active, the whole grid is one range and NomerZadLineByLine
            ' keeps its default.
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            WriteNameToTableCorrect(0, EndVisibleTable, NomerPoPoradkuFile)
        End If
        ' Always an empty string; callers read the names from the StolbecNamePDF column instead.
        Return ""

    End Function

    ''' <summary>
    ''' Names the printed rows (StolbecPechatIliNet True) between StartRows and EndRows and writes
    ''' "name.pdf" into StolbecNamePDF. In multi-page mode every row in the range gets one shared
    ''' name, built from the folder and template of StartRows and a comma list of sheet numbers.
    ''' Otherwise each row gets its own name and number, and duplicates within the range get "(n)"
    ''' suffixes.
    ''' </summary>
    Private Sub WriteNameToTableCorrect(StartRows As Integer, EndRows As Integer, ByRef NomerPoPoradkuFile As Integer, Optional NomerZadLineByLine As Integer = Nothing)
        ' Local to one call, so duplicates are detected only inside this range. Collisions with
        ' files already on disk are handled inside FunctionUznatNameFilePUBLISH.
        Dim UsedFileNames As List(Of String) = New List(Of String)()
        Dim NomerNP As String = ""
        ' Collects the sheet numbers of the printed rows for multi-page names, skipping empty
        ' cells. Rows with numbers 3, empty and 5 give "3,5,". The trailing comma is trimmed when
        ' FunctionUznatNameFilePUBLISH appends the list.
        If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
            For IsRow = StartRows To EndRows
                If FormPrint.Print1Tablica.Item(StolbecPechatIliNet, IsRow).Value = True Then
                    Dim IsNomerNP As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerLista, IsRow).Value)
                    If IsNomerNP <> "" Then NomerNP = NomerNP & IsNomerNP & ","
                End If
            Next
        End If
        For IsRow = StartRows To EndRows
            If FormPrint.Print1Tablica.Item(StolbecPechatIliNet, IsRow).Value = True Then
                Dim NameFPU As String
                ' Used only in single-page mode, where each row names its file after its own sheet
                ' number.
                Dim IsNomerNP As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerLista, IsRow).Value)
                Dim NamsNPorNPL As String
                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
                    NamsNPorNPL = NomerNP

                Else
                    NamsNPorNPL = IsNomerNP
                End If
                Dim PutPapki As String
                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
                    ' In multi-page mode the folder always comes from the range's first row, even
                    ' when that row is not marked for printing.
                    PutPapki = CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFolder, StartRows).Value)
                Else
                    PutPapki = CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFolder, IsRow).Value)
                End If

                ' The name template is read from StartRows in multi-page mode and from the row
                ' itself otherwise, matching the folder chosen above.
                NameFPU = FunctionUznatNameFilePUBLISH(PutPapki, If(ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True, StartRows, IsRow), NomerPoPoradkuFile, NomerZadLineByLine, NamsNPorNPL)

                'Проверка чтобы не было одинаковых названий файлов
                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = False Then
                    ' Makes a duplicate unique with a numbered suffix. If the name already ends in
                    ' "(digits)", that part is stripped to get the base, so "Plan(1)" and "Plan"
                    ' share the base "Plan". The check StartNumIndex > 0 means a "(" at position 0
                    ' is not treated as a suffix.
                    If UsedFileNames.Contains(NameFPU) Then
                        Dim BaseName As String = NameFPU
                        Dim StartNumIndex As Integer = NameFPU.LastIndexOf("(")
                        Dim EndNumIndex As Integer = NameFPU.LastIndexOf(")")
                        Dim ExistingIndex As Integer

                        If StartNumIndex > 0 And EndNumIndex > StartNumIndex Then
                            If Integer.TryParse(NameFPU.Substring(StartNumIndex + 1, EndNumIndex - StartNumIndex - 1), ExistingIndex) Then
                                BaseName = NameFPU.Substring(0, StartNumIndex)
                            End If
                        End If

                        ' Find the highest used index for names with the same base name
                        Dim MaxIndex As Integer = 0
                        ' Finds the highest "(n)" among the used names that start with the base.
                        ' Trace: with "Plan" and "Plan(1)" used, a third "Plan" gets MaxIndex 1
                        ' and becomes "Plan(2)". The match is by prefix, so "Plan2(5)" would also
                        ' raise the index, to 6.
                        For Each usedName As String In UsedFileNames
                            If usedName.StartsWith(BaseName) Then
                                Dim usedStartIndex As Integer = usedName.LastIndexOf("(")
                                Dim usedEndIndex As Integer = usedName.LastIndexOf(")")
                                Dim usedIndex As Integer

                                If usedStartIndex > 0 And usedEndIndex > usedStartIndex Then
                                    If Integer.TryParse(usedName.Substring(usedStartIndex + 1, usedEndIndex - usedStartIndex - 1), usedIndex) Then
                                        If usedIndex > MaxIndex Then
                                            MaxIndex = usedIndex
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        ' Increment the highest used index to get a unique index
                        Dim NewIndex As Integer = MaxIndex + 1

                        ' Generate the new name with the incremented index
                        NameFPU = BaseName & "(" & NewIndex & ")"
                    End If
                    ' The final, possibly suffixed, name is recorded, so later rows in the range
                    ' compare against it.
                    UsedFileNames.Add(NameFPU)
                End If
                ' The ".pdf" extension is added for display whatever target type the footer later
                ' chooses.
                FormPrint.Print1Tablica.Item(StolbecNamePDF, IsRow).Value = NameFPU & ".pdf"
                ' In multi-page mode all rows of the range share one file number, so the counter
                ' is not advanced per row.
                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = False Then
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Entry point for publishing. It resets state, groups the grid rows, and calls SubStartNPL
    ''' once per group, so every group gets its own .dsd file and its own -PUBLISH command. File
    ''' mode is tested first and needs only Checked; line and task modes also need Enabled. File
    ''' mode and task mode both group on the StolbecZadanie column.
    ''' </summary>
    Public Sub SubSozdatNPL()
        On Error Resume Next
        ' Clearing here makes sheet section names unique across every group of this run.
        UsedSectionNames.Clear()

        ' The publish command string built in SubStartPUBLISH sets MODEMACRO to StopPUBLISH when
        ' it finishes, so each run starts with it cleared.
        SetVariableMODEMACRO("")

        ' Passed ByVal to SubStartNPL, so only the per-group increments below advance it: groups
        ' get start, start+1, and so on.
        Dim NomerPoPoradkuFile As Integer = CDbl_Text(CStr(ParamFormNastrPrintPUBLISH.Settings.Text_StartNomer.Value))

        If FormPrint.Check_PublishByFile.Checked = True Then
            Dim IsName As String = FormPrint.Print1Tablica.Item(StolbecZadanie, 0).Value
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartRows As Integer = 0
            For IsRow As Integer = 0 To EndVisibleTable

                ' On the last row NextName is set explicitly to empty, which closes the final
                ' group.
                Dim NextName As String
                If IsRow = EndVisibleTable Then
                    NextName = ""
                Else
                    NextName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                End If

                If IsName <> NextName Or NextName = "" Then
                    ' A cancel raised inside a group, whether from the row loop or from the save
                    ' prompt, stops the remaining groups here.
                    SubStartNPL(StartRows, IsRow, NomerPoPoradkuFile, IsName)
                    If Prervat = True Then Exit Sub
                    StartRows = IsRow + 1
                    If IsRow = EndVisibleTable Then
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow).Value
                    Else
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                    End If
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If
            Next
        ElseIf FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Then
            Dim IsName As String = FormPrint.Print1Tablica.Item(StolbecByLine, 0).Value
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartRows As Integer = 0
            For IsRow As Integer = 0 To EndVisibleTable

                Dim NextName As String
                If IsRow = EndVisibleTable Then
                    NextName = ""
                Else
                    NextName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow + 1).Value
                End If

                If IsName <> NextName Or NextName = "" Then
                    SubStartNPL(StartRows, IsRow, NomerPoPoradkuFile, IsName)
                    If Prervat = True Then Exit Sub
                    StartRows = IsRow + 1

                    If IsRow = EndVisibleTable Then
                        IsName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow).Value
                    Else
                        IsName = FormPrint.Print1Tablica.Item(StolbecByLine, IsRow + 1).Value
                    End If
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If
            Next
        ElseIf FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Then
            Dim IsName As String = FormPrint.Print1Tablica.Item(StolbecZadanie, 0).Value
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartRows As Integer = 0
            For IsRow As Integer = 0 To EndVisibleTable

                Dim NextName As String
                If IsRow = EndVisibleTable Then
                    NextName = ""
                Else
                    NextName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                End If

                If IsName <> NextName Or NextName = "" Then
                    SubStartNPL(StartRows, IsRow, NomerPoPoradkuFile, IsName)
                    If Prervat = True Then Exit Sub
                    StartRows = IsRow + 1

                    If IsRow = EndVisibleTable Then
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow).Value
                    Else
                        IsName = FormPrint.Print1Tablica.Item(StolbecZadanie, IsRow + 1).Value
                    End If
                    NomerPoPoradkuFile = NomerPoPoradkuFile + 1
                End If
            Next
        Else
            ' With no grouping mode active, all rows go to a single publish job.
            Dim EndVisibleTable As Integer = FormPrint.Print1Tablica.RowCount - 1
            SubStartNPL(0, EndVisibleTable, NomerPoPoradkuFile)
        End If

    End Sub


    ''' <summary>
    ''' Runs one publish job for the rows StartRows to EndRows. It recreates the .dsd and turns on
    ''' transparency if asked. It makes sure the template page setups exist, then configures one
    ''' named page setup per printed row and writes its sheet section. Last it writes the footer,
    ''' sends the publish command, logs the result and restores the CAD variables.
    ''' NomerPoPoradkuFile is ByVal here and only feeds the output file name.
    ''' </summary>
    Private Sub SubStartNPL(StartRows As Integer, EndRows As Integer, NomerPoPoradkuFile As Integer, Optional NomerZadLineByLine As Integer = Nothing)

        On Error Resume Next

        'Хранение полного пути файла dsd
        Dim FullPathFileDSD As String = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), "PrintPUBLISH.dsd")
        ' Deleting and recreating the file keeps sections from an earlier group out of this
        ' group's sheet list. The header is written right after, before any sheet section.
        UnicodeDeleteFile(FullPathFileDSD)
        UnicodeSozdatFile(FullPathFileDSD)
        SozdatVerhFailDSD(FullPathFileDSD)

        SubActivateCAD()
        ' The current transparency value is saved in TempProzrachnost and written back at the end
        ' and on cancel.
        If FormPrint.Check_UshotProzrachnost.Checked = True Then
            TempProzrachnost = GetVariableProzrachnost()
            SetVariableVklusitProzrachnost()
        End If

        ' Counts the printed rows of this range, starting from 0. It is incremented before use, so
        ' the first sheet's setup is "Revers-1-…". The final count goes to SubSohranitLogPUBLISH.
        Dim IsRowInventor As Integer

        Dim LayoutOtkruvat As Object

        Dim IsNameFile As String
        Dim IsnameLayout As String
        Dim IsPrinterConfig As String
        Dim IsCanonicalMediaName As String
        Dim IsStyleSheet As String
        Dim IsPlotRotationNew As String
        Dim IsPlotRotationNew_180 As String
        Dim IsUpravlVesom As String
        Dim IsCenterPrint As String
        Dim IsPlotStandardScale As String
        Dim IsNumberEstim As String
        Dim Print_PointExtents As String
        Dim IsCenterStatus As Boolean

        Dim command_line_New_PS As String
        Dim LastDocPath As String = ""
        Dim LastFileName As String = ""
        Dim FileNameNPL As String

        Dim i As Integer

        ' Starts True and turns False whenever a setup import from the template runs.
        ' SubStartPUBLISH uses it to decide whether to ask before saving all documents.
        Dim ProverkaEstNetNPL = True
        Dim OprosWindow(1) As Double
        Dim OprosWindowMASTAB(1) As Double
        Dim OprosWindowSmechenie(1) As Double

        ' Set True when any printed row has a StolbecNomerNameDoc value above 0; passed to
        ' SubStartPUBLISH as the multi-document flag.
        Dim ProverkaDoc As Boolean

        ProverkaDoc = False

        'Выразнивание Рамки
        Dim RamkaXminUglovTocX As String
        Dim RamkaXminUglovTocY As String
        Dim RamkaXmaxUglovTocx As String
        Dim RamkaXmaxUglovTocY As String
        Dim Text_ForSaveFolder As String
        Dim NomerZadachi As String = ""
        Dim RamkaMashtab As Double

        ' The maximum counts every row in the range, but the item count advances only on printed
        ' rows, so the bar can stop short of full.
        ZagruzkaNameProcess = Lang_PodgotovkaNPL
        ZagruzkaDocName = ""
        ZagruzkaMaximum = EndRows - StartRows + 1
        ZagruzkaItemProgressBar = 0
        ZagruzkaFormShow = True

        ' Restarts from the configured start number in every group. It advances once per printed
        ' sheet and is passed to section naming.
        Dim NomerPDFlista As Integer = CDbl_Text(CStr(ParamFormNastrPrintPUBLISH.Settings.Text_StartNomer.Value))

        ' Caches for this range only. FileDoc maps a printer config to its canonical media names.
        ' FileSpiskMedia maps "config|canonical name" to the localized name, so each is queried
        ' once per printer.
        Dim FileDoc As New Dictionary(Of String, String())
        Dim FileSpiskMedia As New Dictionary(Of String, String)
        Dim DefaultConfigString As String = "Revers-1000-Model"

        ' If the default setup is missing from the current drawing, all setups are imported from
        ' the template drawing before any row is processed. The 2016 variant of the template is
        ' chosen only when AppMarkaCAD is 1 and AppCADVersia is 2016 or later.
        If PlotConfigurationsCheckByName(DefaultConfigString) = False Then
            ProverkaEstNetNPL = False
            Dim FullPutPSSetupins = IO.Path.Combine(MeFolderPath, "Template", "ReversPUBLISH.dwg")
            If AppMarkaCAD = 1 And AppCADVersia >= 2016 Then
                FullPutPSSetupins = IO.Path.Combine(MeFolderPath, "Template", "ReversPUBLISH16.dwg")
            End If
            ' A missing template file ends this range with an error box. Nothing else is written
            ' to the .dsd and no publish is sent.
            If UnicodeNaitiFail(FullPutPSSetupins) = False Then
                TopMostMessageBox.Show(Lang_ErrorText & vbCrLfChr & Lang_FileNotFound & " - " & FullPutPSSetupins, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ZagruzkaFormShow = False
                Exit Sub
            End If
            ' The path goes inside a LISP string, where a backslash is an escape character, so
            ' forward slashes are used.
            FullPutPSSetupins = Replace(FullPutPSSetupins, "\", "/")
            ' With FILEDIA at 0, -psetupin takes the file from the command line instead of opening
            ' a dialog.
            SetVariableFILEDIA(0)
            Select Case AppMarkaCAD
                Case 1
                    ' Imports every setup ("*"), then keeps answering "_Y" while a command is
                    ' still active, which accepts each overwrite prompt. Branch 5 instead imports
                    ' only the named setup and has no answer loop.
                    command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                             "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                    SendCommand(command_line_New_PS)
                Case 3
                    command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                             "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                    SendCommand(command_line_New_PS)
                Case 5
                    command_line_New_PS = String.Concat(New String() {"(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34,
                            Chr34 + DefaultConfigString + Chr34}) + ")"
                    SendCommand(command_line_New_PS)
                Case Else
                    command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                             "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                    SendCommand(command_line_New_PS)
            End Select
        End If

        For i = StartRows To EndRows

            ' Unmarked rows are skipped entirely and use no setup index, sheet number or progress
            ' step.
            If FormPrint.Print1Tablica.Item(StolbecPechatIliNet, i).Value = True Then

                IsRowInventor = IsRowInventor + 1
                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1

                ' A cancel in the middle of a range restores FILEDIA and transparency and leaves
                ' before the footer and publish, so the .dsd stays incomplete and is not used.
                If Prervat = True Then
                    SetVariableFILEDIA(1)
                    If FormPrint.Check_UshotProzrachnost.Checked = True Then
                        SetVariableProzrachnostTemp(TempProzrachnost)
                    End If
                    ZagruzkaFormShow = False
                    Exit Sub
                End If

                If CInt(FormPrint.Print1Tablica.Item(StolbecNomerNameDoc, i).Value) > 0 Then ProverkaDoc = True

                IsNameFile = FormPrint.Print1Tablica.Item(StolbecNameDoc, i).Value

                IsnameLayout = FormPrint.Print1Tablica.Item(StolbecNameVkladka, i).Value

                IsPrinterConfig = FormPrint.Print1Tablica.Item(StolbecPrinter, i).Value

                IsCanonicalMediaName = FormPrint.Print1Tablica.Item(StolbecPechatNaListe, i).Value

                IsStyleSheet = FormPrint.Print1Tablica.Item(StolbecStilPechati, i).Value

                IsPlotRotationNew = FormPrint.Print1Tablica.Item(StolbecOrientaciaLista, i).Value

                IsPlotRotationNew_180 = FormPrint.Print1Tablica.Item(StolbecPerevorotLista, i).Value

                IsUpravlVesom = FormPrint.Print1Tablica.Item(StolbecPrirostLista, i).Value

                IsCenterPrint = FormPrint.Print1Tablica.Item(StolbecSmecheniePechati, i).Value

                IsPlotStandardScale = FormPrint.Print1Tablica.Item(StolbecMashtabPechati, i).Value
                IsNumberEstim = FormPrint.Print1Tablica.Item(StolbecMashtabSPDSCSOFT, i).Value

                Print_PointExtents = FormPrint.Print1Tablica.Item(StolbecRamkaObject, i).Value

                Text_ForSaveFolder = CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFolder, i).Value)

                ' In multi-page mode sheet numbers build up as "3,5,". Otherwise only the latest
                ' non-empty number is kept. An empty cell leaves the previous value in place
                ' either way.
                Dim NamsNPFile As String = CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica.Item(StolbecNomerLista, i).Value)
                If NamsNPFile <> "" Then
                    If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
                        NomerZadachi = NomerZadachi & NamsNPFile & ","
                    Else
                        NomerZadachi = NamsNPFile
                    End If
                End If

                'Выразнивание Рамки
                RamkaXminUglovTocX = CStr(FormPrint.Print1Tablica.Item(StolbecTochnoMinUgolTochkaX, i).Value)
                RamkaXminUglovTocY = CStr(FormPrint.Print1Tablica.Item(StolbecTochnoMinUgolTochkaY, i).Value)
                RamkaXmaxUglovTocx = CStr(FormPrint.Print1Tablica.Item(StolbecTochnoMaxUgolTochkaX, i).Value)
                RamkaXmaxUglovTocY = CStr(FormPrint.Print1Tablica.Item(StolbecTochnoMaxUgolTochkaY, i).Value)

                ' The frame scale from the grid is used both for the custom scale and for the
                ' margin around the plot window.
                RamkaMashtab = FormPrint.Print1Tablica.Item(StolbecMashtabRamki, i).Value

                ' The drawing is switched only when the file name or folder differs from the
                ' previous printed row. After switching, model space, world UCS, target and top
                ' view are reset before the setups are edited.
                If LastFileName <> IsNameFile Or LastDocPath <> Text_ForSaveFolder Then

                    If ModulAPICAD.DocActivate(FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value) = True Then
                        LayoutModelActivate()
                        UCSSetWorld()
                        TARGETSetNul()
                        VidSetTOP()
                    End If
                End If

                ' The setup name depends on the printed-row index and the layout kind. The third
                ' printed row on a layout uses "Revers-3-List", and the same name is reused in
                ' later ranges.
                If IsnameLayout = "Model" Then
                    FileNameNPL = "Revers-" & IsRowInventor & "-Model"

                Else
                    FileNameNPL = "Revers-" & IsRowInventor & "-List"
                End If


                ' The Item lookup below raises an error when the setup is absent. Resume Next lets
                ' the code test Nothing and Err.Number instead of stopping.
                On Error Resume Next

                Err.Clear()

                Dim PlotConfig = Nothing

                Dim xdataType As Object = Nothing
                Dim xtypeValue As Object = Nothing

                PlotConfig = ThisDrawing.PlotConfigurations.Item(FileNameNPL)

                ' A missing setup, seen as Nothing or as that specific error number, triggers the
                ' same template import again. For branch 5 this imports just this row's name.
                If PlotConfig Is Nothing Or Err.Number = -2145386476 Then
                    Err.Clear()
                    ProverkaEstNetNPL = False

                    Dim FullPutPSSetupins = IO.Path.Combine(MeFolderPath, "Template", "ReversPUBLISH.dwg")
                    If AppMarkaCAD = 1 And AppCADVersia >= 2016 Then
                        FullPutPSSetupins = IO.Path.Combine(MeFolderPath, "Template", "ReversPUBLISH16.dwg")
                    End If

                    If UnicodeNaitiFail(FullPutPSSetupins) = False Then
                        TopMostMessageBox.Show(Lang_ErrorText & vbCrLfChr & Lang_FileNotFound & " - " & FullPutPSSetupins, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ZagruzkaFormShow = False
                        Exit Sub
                    End If
                    FullPutPSSetupins = Replace(FullPutPSSetupins, "\", "/")
                    SetVariableFILEDIA(0)

                    Select Case AppMarkaCAD
                        Case 1
                            command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                                     "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                            SendCommand(command_line_New_PS)
                        Case 3
                            command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                                     "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                            SendCommand(command_line_New_PS)
                        Case 5
                            command_line_New_PS = String.Concat(New String() {"(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34,
                                    Chr34 + FileNameNPL + Chr34}) + ")"
                            SendCommand(command_line_New_PS)
                        Case Else
                            command_line_New_PS = "(command ""_.-psetupin"" " + Chr34 + FullPutPSSetupins + Chr34 + " ""*"")" +
                                     "(while (> (getvar ""CMDACTIVE"") 0)(command ""_Y""))"
                            SendCommand(command_line_New_PS)
                    End Select

                    Dim DocCurent As Object
                    On Error Resume Next

                    Err.Clear()

                    DocCurent = ThisDrawing.PlotConfigurations.Item(FileNameNPL)

                    ' If the name still is not found after the import, the template's "M1" or "L1"
                    ' setup is taken and renamed to this row's name. A later row or range with the
                    ' same index then finds it directly.
                    If DocCurent Is Nothing Or Err.Number = -2145386476 Then
                        Err.Clear()

                        If IsnameLayout = "Model" Then
                            LayoutOtkruvat = ThisDrawing.PlotConfigurations.Item("M1")
                        Else
                            LayoutOtkruvat = ThisDrawing.PlotConfigurations.Item("L1")
                        End If

                    Else
                        LayoutOtkruvat = ThisDrawing.PlotConfigurations.Item(FileNameNPL)
                    End If

                    LayoutOtkruvat.Name = FileNameNPL
                Else
                    ' An existing setup is reused as is; everything below overwrites its settings.
                    Dim DocCurent As Object
                    DocCurent = ThisDrawing.PlotConfigurations.Item(FileNameNPL)
                    LayoutOtkruvat = DocCurent
                End If

                ' Reads the XData attached to the setup and sets the first entry whose type code
                ' is 1070 to 1 or 0, following the transparency checkbox. The whole array is
                ' written back, and the scan stops after that one change.
                xdataType = Nothing
                xtypeValue = Nothing
                LayoutOtkruvat.GetXData("", xdataType, xtypeValue)

                If Not xtypeValue Is Nothing Then
                    For yn As Integer = 0 To xdataType.length - 1
                        If xdataType(yn) = 1070 Then
                            If FormPrint.Check_UshotProzrachnost.Checked = True Then
                                xtypeValue(yn) = 1
                            Else
                                xtypeValue(yn) = 0
                            End If
                            LayoutOtkruvat.SetXData(xdataType, xtypeValue)
                            Exit For
                        End If
                    Next
                End If

                ' The printer config is set before the media lookup, because the media names below
                ' are read from this setup after the change.
                LayoutOtkruvat.ConfigName = IsPrinterConfig

                Dim LastFormatConfig As String = IsPrinterConfig
                Dim FormatFormata() As String = Nothing
                If FileDoc.ContainsKey(LastFormatConfig) Then
                    FormatFormata = FileDoc(LastFormatConfig)
                Else
                    FormatFormata = LayoutOtkruvat.GetCanonicalMediaNames
                    FileDoc.Add(LastFormatConfig, FormatFormata)
                End If
                Dim FormatPrinta As String = IsCanonicalMediaName
                ' When AppMarkaCAD is 2 and the version is 2022 or later, the grid text is
                ' compared with the canonical names directly. Otherwise it is compared with each
                ' localized name, and the matching canonical name is used. With no match, the grid
                ' text is assigned unchanged.
                If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then
                    For iFormat = 0 To FormatFormata.Length - 1

                        If IsCanonicalMediaName = FormatFormata(iFormat) Then
                            FormatPrinta = FormatFormata(iFormat)
                            Exit For

                        End If
                    Next
                Else
                    For iFormat = 0 To FormatFormata.Length - 1
                        ' The cache key includes the printer config, so the same canonical name
                        ' under two printers keeps separate entries.
                        Dim KeySpisokFormatov As String = IsPrinterConfig & "|" & FormatFormata(iFormat)
                        Dim FormatNamePrint As String
                        If FileSpiskMedia.ContainsKey(KeySpisokFormatov) Then
                            FormatNamePrint = FileSpiskMedia(KeySpisokFormatov)
                        Else
                            FormatNamePrint = LayoutOtkruvat.GetLocaleMediaName(FormatFormata(iFormat))
                            FileSpiskMedia.Add(KeySpisokFormatov, FormatNamePrint)
                        End If
                        If IsCanonicalMediaName = FormatNamePrint Then
                            FormatPrinta = FormatFormata(iFormat)
                            Exit For

                        End If
                    Next
                End If



                LayoutOtkruvat.CanonicalMediaName = FormatPrinta

                LayoutOtkruvat.StyleSheet = IsStyleSheet

                ' Rotation is preset to 1 before the paper size is read. An orientation that is
                ' neither Album nor Portrait, or paper with equal width and height, keeps 1.
                LayoutOtkruvat.PlotRotation = 1
                Dim ppWidth As Double
                Dim ppHeight As Double
                PlotGetPaperSize(LayoutOtkruvat, ppWidth, ppHeight)
                ' Album on paper narrower than it is tall (width 210, height 297) gives 1; the
                ' "180" flag makes it 3. On wider paper it gives 0, or 2 with "180". Portrait uses
                ' the opposite pair, so the flag always adds 2.
                If IsPlotRotationNew = "Album" Then
                    If ppWidth < ppHeight Then
                        LayoutOtkruvat.PlotRotation = 1
                        If IsPlotRotationNew_180 = "180" Then
                            LayoutOtkruvat.PlotRotation = 3

                        End If
                    ElseIf ppWidth > ppHeight Then
                        LayoutOtkruvat.PlotRotation = 0
                        If IsPlotRotationNew_180 = "180" Then
                            LayoutOtkruvat.PlotRotation = 2

                        End If
                    End If
                End If
                If IsPlotRotationNew = "Portrait" Then
                    If ppWidth < ppHeight Then
                        LayoutOtkruvat.PlotRotation = 0
                        If IsPlotRotationNew_180 = "180" Then
                            LayoutOtkruvat.PlotRotation = 2

                        End If
                    ElseIf ppWidth > ppHeight Then
                        LayoutOtkruvat.PlotRotation = 1
                        If IsPlotRotationNew_180 = "180" Then
                            LayoutOtkruvat.PlotRotation = 3

                        End If
                    End If
                End If


                ' Any value without ":" or matching one of the listed keywords or an empty string
                ' takes the StandardScale branch. Otherwise "a:b" becomes a custom scale.
                If CStr(IsPlotStandardScale) = LangAllModul.Lang_Vpisat Or CStr(IsPlotStandardScale).Contains(":") = False Or CStr(IsPlotStandardScale) = "Вписать" Or CStr(IsPlotStandardScale) = "Vpisat" Or CStr(IsPlotStandardScale) = "None" Or CStr(IsPlotStandardScale) = "" Then
                    LayoutOtkruvat.StandardScale = 0

                Else
                    LayoutOtkruvat.UseStandardScale = False
                    Dim IsvellumScale() As String = CStr(IsPlotStandardScale).Split(":")
                    Dim Ch1Double As Double = CDbl_Text(IsvellumScale(0))
                    Dim Ch2Double As Double = CDbl_Text(IsvellumScale(1))
                    ' With the option on, the denominator is multiplied by the frame scale:
                    ' "1:100" with frame scale 2 gives 1:200.
                    If ParamFormNastrOptionPrint.Settings.Check_UchetMashtabPriPechati.Value = True Then
                        Ch2Double = Ch2Double * RamkaMashtab
                    End If
                    ' When Print_PointExtents is 4, the IsNumberEstim value adjusts the scale.
                    ' Trace with 1:100: a value of 0.5 is inverted to 2 and multiplies the
                    ' numerator, giving 2:100; a value of 50 multiplies the denominator, giving
                    ' 1:5000.
                    If Print_PointExtents = 4 Then
                        Dim DeystvMashtab As Double = CDbl_Text(IsNumberEstim)
                        If DeystvMashtab < 1 Then
                            DeystvMashtab = 1 / DeystvMashtab
                            Ch1Double = Ch1Double * DeystvMashtab
                            Ch2Double = Ch2Double
                        Else
                            Ch1Double = Ch1Double
                            Ch2Double = Ch2Double * DeystvMashtab
                        End If
                    End If

                    LayoutOtkruvat.SetCustomScale(Ch1Double, Ch2Double)
                End If

                If FormShablon.Radio_MM.Checked = True Then
                    LayoutOtkruvat.PaperUnits = 1
                Else
                    LayoutOtkruvat.PaperUnits = 0
                End If

                ' The keywords, an empty value or text without "/" mean centered plotting.
                ' Otherwise "x/y" sets the plot origin.
                If CStr(IsCenterPrint) = LangAllModul.Lang_Centr Or CStr(IsCenterPrint).Contains("/") = False Or CStr(IsCenterPrint) = "Центр" Or CStr(IsCenterPrint) = "Centr" Or CStr(IsCenterPrint) = "None" Or CStr(IsCenterPrint) = "" Then
                    IsCenterStatus = True
                Else
                    Dim IsvellumScale() As String = CStr(IsCenterPrint).Split("/")
                    Dim Ch1Double As Double = CDbl_Text(IsvellumScale(0))
                    Dim Ch2Double As Double = CDbl_Text(IsvellumScale(1))
                    ' The two offsets are swapped depending on orientation and paper shape.
                    ' "10/20" in Portrait on narrow paper gives origin (10, 20), and on wide paper
                    ' (20, 10); Album reverses this. With width equal to height neither branch
                    ' runs, and the array keeps the previous row's values, which start at 0, 0.
                    If IsPlotRotationNew = "Portrait" Then
                        If ppWidth < ppHeight Then
                            OprosWindowSmechenie(0) = 0 + Ch1Double
                            OprosWindowSmechenie(1) = 0 + Ch2Double
                        ElseIf ppWidth > ppHeight Then
                            OprosWindowSmechenie(0) = 0 + Ch2Double
                            OprosWindowSmechenie(1) = 0 + Ch1Double
                        End If
                    End If
                    If IsPlotRotationNew = "Album" Then
                        If ppWidth < ppHeight Then
                            OprosWindowSmechenie(0) = 0 + Ch2Double
                            OprosWindowSmechenie(1) = 0 + Ch1Double
                        ElseIf ppWidth > ppHeight Then
                            OprosWindowSmechenie(0) = 0 + Ch1Double
                            OprosWindowSmechenie(1) = 0 + Ch2Double
                        End If
                    End If
                    LayoutOtkruvat.PlotOrigin = OprosWindowSmechenie
                    IsCenterStatus = False
                End If

                ' These flags are applied only when the master option is on. Otherwise the setup
                ' keeps whatever the template or an earlier run left in it.
                If ParamFormNastrOptionPrint.Settings.Check_VipolnitOptionPrint.Value = True Then
                    If ParamFormNastrOptionPrint.Settings.Check_VesLinii.Value = True Then
                        LayoutOtkruvat.PlotWithLineweights = True
                    Else
                        LayoutOtkruvat.PlotWithLineweights = False
                    End If

                    If ParamFormNastrOptionPrint.Settings.Check_StilPrint.Value = True Then
                        LayoutOtkruvat.PlotWithPlotStyles = True
                    Else
                        LayoutOtkruvat.PlotWithPlotStyles = False
                    End If

                    If ParamFormNastrOptionPrint.Settings.Check_SkriObjectList.Value = True Then
                        LayoutOtkruvat.PlotHidden = True
                    Else
                        LayoutOtkruvat.PlotHidden = False
                    End If

                    If ParamFormNastrOptionPrint.Settings.Check_PrintGranicaViewport.Value = True Then
                        LayoutOtkruvat.PlotViewportBorders = True
                    Else
                        LayoutOtkruvat.PlotViewportBorders = False
                    End If

                    If ParamFormNastrOptionPrint.Settings.Check_ObjectListaPoslednimi.Value = True Then
                        LayoutOtkruvat.PlotViewportsFirst = True
                    Else
                        LayoutOtkruvat.PlotViewportsFirst = False
                    End If

                    If ParamFormNastrOptionPrint.Settings.Check_MashtabirovatVesLinii.Value = True Then
                        LayoutOtkruvat.ScaleLineweights = True

                    Else
                        LayoutOtkruvat.ScaleLineweights = False

                    End If

                End If

                ' The window corners come from the grid as text and are converted to doubles:
                ' minimum corner first, maximum corner second.
                OprosWindow(0) = CDbl_Text(RamkaXminUglovTocX)
                OprosWindow(1) = CDbl_Text(RamkaXminUglovTocY)
                OprosWindowMASTAB(0) = CDbl_Text(RamkaXmaxUglovTocx)
                OprosWindowMASTAB(1) = CDbl_Text(RamkaXmaxUglovTocY)

                'Дополнительно рамка
                If IsUpravlVesom <> "0" Or ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then

                    Dim MashtabVH As Double = RamkaMashtab
                    If Print_PointExtents = 4 Then
                        MashtabVH = CDbl_Text(IsNumberEstim)
                    End If

                    Dim PRICHACH As Double
                    If IsUpravlVesom <> "0" Then
                        PRICHACH = CDbl_Text(IsUpravlVesom)
                    End If
                    If ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then
                        PRICHACH = CDbl_Text(ParamFormNastrOptionPrint.Settings.Text_RamkaPrirachenie.Value)
                    End If
                    ' A negative margin shrinks the window and a positive one grows it. Corners
                    ' (0,0) to (420,297) with margin 5 and scale 100 become (-500,-500) to
                    ' (920,797); a zero margin changes nothing.
                    If PRICHACH < 0 Then
                        OprosWindow(0) = OprosWindow(0) + (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindow(1) = OprosWindow(1) + (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindowMASTAB(0) = OprosWindowMASTAB(0) - (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindowMASTAB(1) = OprosWindowMASTAB(1) - (Math.Abs(PRICHACH) * MashtabVH)

                    End If

                    If PRICHACH > 0 Then
                        OprosWindow(0) = OprosWindow(0) - (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindow(1) = OprosWindow(1) - (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindowMASTAB(0) = OprosWindowMASTAB(0) + (Math.Abs(PRICHACH) * MashtabVH)
                        OprosWindowMASTAB(1) = OprosWindowMASTAB(1) + (Math.Abs(PRICHACH) * MashtabVH)

                    End If
                End If

                ' The window corners are set first, and only then is PlotType changed and the
                ' centering flag applied.
                LayoutOtkruvat.SetWindowToPlot(OprosWindow, OprosWindowMASTAB)

                LayoutOtkruvat.PlotType = 4

                LayoutOtkruvat.CenterPlot = IsCenterStatus
                ' Remembers the drawing of this row, so the next row with the same file and folder
                ' skips reactivation.
                LastFileName = IsNameFile
                LastDocPath = Text_ForSaveFolder

                ' Writes this sheet's section, pointing at the setup just configured. NomerZadachi
                ' holds only the numbers gathered so far; the full list goes to the footer.
                SozdatSeredinaFailDSD(FullPathFileDSD, i, NomerPDFlista, IsRowInventor, FileNameNPL, IsnameLayout, CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFullPut, i).Value), NomerZadachi)
                NomerPDFlista = NomerPDFlista + 1

            End If
        Next

        ' And binds tighter than Or here, so this reads as "by task, or by line, or by file". In
        ' any grouped mode the output folder is taken from the group's first row; otherwise it
        ' comes from row 0 of the whole table.
        If FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Or FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Or FormPrint.Check_PublishByFile.Checked = True Then
            ' The footer gets the complete sheet number list and the group's file number. Its
            ' output folder comes from the row chosen by the mode test.
            SozdatNizFailDSD(FullPathFileDSD, CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFolder, StartRows).Value), StartRows, NomerPoPoradkuFile, NomerZadLineByLine, NomerZadachi)
        Else
            SozdatNizFailDSD(FullPathFileDSD, CStr(FormPrint.Print1Tablica.Item(StolbecDrawingFolder, 0).Value), StartRows, NomerPoPoradkuFile, NomerZadLineByLine, NomerZadachi)
        End If
        ZagruzkaFormShow = False

        ' A cancel during the loop or the footer skips the publish command. The publish command is
        ' sent before FILEDIA and transparency are restored; a cancel at its save question restores
        ' them too.
        If Prervat = False Then SubStartPUBLISH(ProverkaDoc, ProverkaEstNetNPL)
        ' The log receives the number of printed rows in this range.
        If Prervat = False Then SubSohranitLogPUBLISH(IsRowInventor)

        ' FILEDIA and transparency are restored whether the publish ran or was cancelled at the
        ' save prompt.
        SetVariableFILEDIA(1)
        If FormPrint.Check_UshotProzrachnost.Checked = True Then
            SetVariableProzrachnostTemp(TempProzrachnost)
        End If
        ' After a cancel, the check form and the MODEMACRO reset are skipped.
        If Prervat = True Then Exit Sub

        ZagruzkaFormShow = False
        ' The check form needs the program option. In auto-print mode it also needs its own
        ' auto-print option, and otherwise it always shows. It is modal, and it is disposed after
        ' closing.
        If ParamFormNastrProgramm.Settings.Check_OknoProverkaPUBLISH.Value = True Then
            If StartAutoPrint = True Then
                If ParamFormNastrAutoFolderPrint.Settings.Check_ShowFormAutoFolderPrint.Value = True Then
                    Dim FormTempPrintPUBLISH = New FormTempPrintPUBLISHProverka
                    FormTempPrintPUBLISH.ShowDialog()
                    FormTempPrintPUBLISH.Dispose()
                End If
            Else
                Dim FormTempPrintPUBLISH = New FormTempPrintPUBLISHProverka
                FormTempPrintPUBLISH.ShowDialog()
                FormTempPrintPUBLISH.Dispose()
            End If
        End If


        SetVariableMODEMACRO("")

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes the two DWF6 version keys that form the header of the sheet list.
    ''' </summary>
    Private Sub SozdatVerhFailDSD(FullPathFileDSD As String)
        On Error Resume Next

        IniSetString(FullPathFileDSD, "DWF6Version", "Ver", CStr(1), False)
        IniSetString(FullPathFileDSD, "DWF6MinorVersion", "MinorVer", CStr(1), False)

    End Sub

    ''' <summary>
    ''' Writes one "DWF6Sheet:&lt;name&gt;" section per sheet with its drawing, layout and page
    ''' setup. The name comes from the bookmark template through GetName, except in single-page
    ''' mode, where it is the output file name. It is then cleaned of listed characters and made
    ''' unique against UsedSectionNames.
    ''' </summary>
    Private Sub SozdatSeredinaFailDSD(FullPathFileDSD As String, StrokaTablica As Integer, NomerPoPoradkuList As Integer, NomerNPL As Integer, NameNPL As String, NameVkladka As String, DrawingFullPut As String, StrokaNomerovListovPrint As String)
        On Error Resume Next

        Dim NameFile As String

        'Разные NamesSection
        Dim Razdel_Nistroiki As String
        Dim RazdelSLichestvom As Integer

        Dim StrokaZakladki As String

        StrokaZakladki = ParamFormNastrPrintPUBLISH.Settings.Text_StrokaZakladki.Value
        ' An empty bookmark template falls back to the template string "20".
        If String.IsNullOrEmpty(StrokaZakladki) Then StrokaZakladki = "20"

        Dim StrokaRazdelitel As String = ParamFormNastrPrintPUBLISH.Settings.Text_RazdelitelZakladki.Value
        If String.IsNullOrEmpty(StrokaRazdelitel) Then StrokaRazdelitel = ""

        Dim IsCheckRazdelitel = True

        NameFile = FormNastrPrintPUBLISHControl_NomerName.GetName(FormPrint.Print1Tablica, StrokaZakladki, StrokaTablica, NomerPoPoradkuList, StrokaRazdelitel, IsCheckRazdelitel, "", "")
        ' An empty result becomes "1", so the section name is never just the prefix.
        If NameFile = "" Then NameFile = "1"
        NameFile = CpecSimvolZamenaWindows(NameFile)
        ' In single-page mode each sheet is its own file, so the section takes that file's name.
        ' The printed-row index is passed as NomerZadLineByLine.
        If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = False Then
            RazdelSLichestvom = NomerNPL
            NameFile = FunctionUznatNameFilePUBLISH(DrawingFullPut, StrokaTablica, NomerPoPoradkuList, RazdelSLichestvom, StrokaNomerovListovPrint)
        End If

        ' Очищаем имя от недопустимых символов
        Dim invalidChars As String = ChrW(91) + ChrW(93) + ChrW(61) + ChrW(59) + ChrW(35) + ChrW(92) + ChrW(47) + ChrW(60) + ChrW(62) + ChrW(63) + ChrW(58) + ChrW(34) + ChrW(42) + ChrW(124) + ChrW(94) + ChrW(126) + vbTab & vbCr & vbLf

        ' Each character found in invalidChars, including tab, CR and LF, becomes "_". Every other
        ' character is copied, so the length stays the same.
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In NameFile
            If invalidChars.IndexOf(c) >= 0 Then
                sb.Append("_")
            Else
                sb.Append(c)
            End If
        Next
        Dim NewNameFile = sb.ToString()
        Dim BaseName = NewNameFile
        Dim Counter As Integer = 0
        ' A repeated name gets " (1)", " (2)" and so on, with a space, unlike the grid's "(n)"
        ' style. After 1000 tries it falls back to the base plus "_" and the first 8 characters of
        ' a new GUID.
        Dim MAX_ITERATIONS As Integer = 1000
        'проверка на  най-грешка ( и добавяне на номер към името)
        While UsedSectionNames.Contains(NewNameFile) AndAlso Counter < MAX_ITERATIONS
            Counter = Counter + 1
            NewNameFile = $"{BaseName} ({Counter})"
        End While

        'проверка на  най-грешка ( и добавяне на  GUID, ако Превишено е допустимото число итерации)
        If Counter >= MAX_ITERATIONS Then
            NewNameFile = $"{BaseName}_{Guid.NewGuid().ToString().Substring(0, 8)}"
        End If
        ' Recorded for the whole run, so the same name in a later group also gets a suffix.
        UsedSectionNames.Add(NewNameFile)
        NameFile = NewNameFile

        ' Each sheet needs its own section, which is why the name was made unique above.
        Razdel_Nistroiki = "DWF6Sheet:" & NameFile

        ' DWG and OriginalSheetPath both get the drawing's full path, and Setup names the page
        ' setup that SubStartNPL configured for this row.
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "DWG", DrawingFullPut, False)
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "Layout", NameVkladka, False)
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "Setup", NameNPL, False)
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "OriginalSheetPath", DrawingFullPut, False)
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "Has Plot Port", "0", False)
        IniSetString(FullPathFileDSD, Razdel_Nistroiki, "Has3DDWF", "0", False)

    End Sub

    ''' <summary>
    ''' Writes the Target, PDF and sheet-set sections of the .dsd. The output path starts as the
    ''' default location and can be replaced by the folder or subfolder options. The file name is
    ''' computed by FunctionUznatNameFilePUBLISH from the group's first row.
    ''' </summary>
    Private Sub SozdatNizFailDSD(FullPathFileDSD As String, PolniiPutNameFile As String, StartRows As Integer, NomerPoPoradku As Integer, NomerZadLineByLine As Integer, StrokaNomerovListovPrint As String)

        On Error Resume Next

        Dim PutSave As String

        Dim PutSaveFile As String

        Dim NameFPU As String

        NameFPU = FunctionUznatNameFilePUBLISH(PolniiPutNameFile, StartRows, NomerPoPoradku, NomerZadLineByLine, StrokaNomerovListovPrint)

        ' By default the file goes into the drawing's folder. Replace is case-sensitive here, so
        ' only lowercase ".dwg" or ".dxf" anywhere in the path becomes ".pdf".
        PutSave = IO.Path.Combine(PolniiPutNameFile, NameFPU)
        PutSave = Replace(PutSave, ".dwg", ".pdf")
        PutSave = Replace(PutSave, ".dxf", ".pdf")

        'Проверяем ,  Сохраняет ли пользователь файлы на оригинальной папки или в другую папку
        Dim GalkaSaveFileVozle As Boolean = ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileVozle.Value
        Dim GalkaSaveFileInFolder As Boolean = ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileToFolder.Value
        Dim GalkaSaveFileSubFolder As Boolean = ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileToSubFolder.Value

        ' Folder mode replaces the path with the configured target folder and the same name.
        If GalkaSaveFileInFolder = True Then
            PutSave = IO.Path.Combine(ParamFormNastrPrintPUBLISH.Settings.Text_PutSaveKuda.Value, NameFPU)
            PutSave = Replace(PutSave, ".dwg", ".pdf")
            PutSave = Replace(PutSave, ".dxf", ".pdf")
        End If

        'Если пользователь захотел сохранить Файлы PDF в определенную  Сабпапку Проверяем наличие Сабпапки и создаем или
        'Перенаправляем в существующую Сабпапку

        If GalkaSaveFileSubFolder = True Then
            ' Subfolder mode is checked last, so it wins if several options are set. The subfolder
            ' is created when missing, and the name is recomputed so the existing-file check runs
            ' against the subfolder.
            Dim PapkaSavePDF As String = IO.Path.Combine(PolniiPutNameFile, ParamFormNastrPrintPUBLISH.Settings.Text_NamePapkaSavePDF.Value)
            If UnicodeNaitiPapku(PapkaSavePDF) = False Then
                UnicodeSozdatFolder(PapkaSavePDF)
            End If
            NameFPU = FunctionUznatNameFilePUBLISH(PapkaSavePDF, StartRows, NomerPoPoradku, NomerZadLineByLine, StrokaNomerovListovPrint)
            PutSave = IO.Path.Combine(PapkaSavePDF, NameFPU)
            PutSave = Replace(PutSave, ".dwg", ".pdf")
            PutSave = Replace(PutSave, ".dxf", ".pdf")

        End If

        ' Branch 4 removes every ".pdf" from the path. Other branches make sure it ends with
        ' exactly one: "Plan" becomes "Plan.pdf", and "Plan.pdf" goes through "Plan.pdf.pdf" back
        ' to "Plan.pdf".
        Select Case ModulAPICAD.AppMarkaCAD
            Case 4

                PutSave = Replace(PutSave, ".pdf", "")
            Case Else

                PutSave = PutSave & ".pdf"
                PutSave = Replace(PutSave, ".pdf.pdf", ".pdf")
        End Select

        'Значение проверки если путь длиниее 255
        FileDlinaProverka255(PutSave)

        ' The Target type depends on multi-page mode and the DWFx option, giving four distinct
        ' values.
        If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then

            If ParamFormNastrPrintPUBLISH.Settings.Check_PublDWFx.Value = True Then
                IniSetString(FullPathFileDSD, "Target", "Type", 4, False)
            Else
                IniSetString(FullPathFileDSD, "Target", "Type", 6, False)
            End If
        Else
            If ParamFormNastrPrintPUBLISH.Settings.Check_PublDWFx.Value = True Then
                IniSetString(FullPathFileDSD, "Target", "Type", 3, False)
            Else
                IniSetString(FullPathFileDSD, "Target", "Type", 5, False)
            End If
        End If

        ' DWF holds the full output file path and OUT its folder, both taken from the same final
        ' PutSave.
        IniSetString(FullPathFileDSD, "Target", "DWF", PutSave, False)

        PutSaveFile = IO.Path.GetDirectoryName(PutSave)

        IniSetString(FullPathFileDSD, "Target", "OUT", PutSaveFile, False)
        IniSetString(FullPathFileDSD, "Target", "PWD", "", False)

        ' Secret needed to add PDF parameters AutoCAD 2014,2015,2016, BricsCAD, IntellicCAD!!!
        If AppMarkaCAD = 1 And AppCADVersia >= 2014 Or AppMarkaCAD = 5 And AppCADVersia >= 2015 Or AppMarkaCAD = 3 And AppCADVersia >= 2014 Or AppMarkaCAD = 4 And AppCADVersia >= 2014 Then
            IniSetString(FullPathFileDSD, "PdfOptions", "IncludeHyperlinks", "TRUE", False)
            IniSetString(FullPathFileDSD, "PdfOptions", "CreateBookmarks", "TRUE", False)
            IniSetString(FullPathFileDSD, "PdfOptions", "CaptureFontsInDrawing", "TRUE", False)
            IniSetString(FullPathFileDSD, "PdfOptions", "ConvertTextToGeometry", "FALSE", False)
        End If
        ' The MRU sections are written only for the listed brand and version pairs. The sheet list
        ' entry points back to this same .dsd file.
        If AppMarkaCAD = 1 And AppCADVersia >= 2016 Or AppMarkaCAD = 5 And AppCADVersia >= 2018 Or AppMarkaCAD = 3 And AppCADVersia >= 2016 Or AppMarkaCAD = 4 And AppCADVersia >= 2017 Then
            IniSetString(FullPathFileDSD, "MRU block template", "MRU", "0", False)
            IniSetString(FullPathFileDSD, "MRU Local", "MRU", "1", False)
            IniSetString(FullPathFileDSD, "MRU Local", "File0", "", False)
            IniSetString(FullPathFileDSD, "MRU Sheet List", "MRU", "1", False)
            IniSetString(FullPathFileDSD, "MRU Sheet List", "File0", FullPathFileDSD, False)
        End If
        IniSetString(FullPathFileDSD, "AutoCAD Block Data", "IncludeBlockInfo", 0, False)
        IniSetString(FullPathFileDSD, "AutoCAD Block Data", "BlockTmplFilePath", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "IsSheetSet", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "IsHomogeneous", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "SheetSet Name", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "NoOfCopies", "1", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PlotStampOn", "FALSE", False)

        ' ViewFile follows the option to open the result after publishing; IncludeLayer below
        ' follows the layer-info option.
        If ParamFormNastrPrintPUBLISH.Settings.Check_OpenFilePDF.Value = True Then
            IniSetString(FullPathFileDSD, "SheetSet Properties", "ViewFile", "TRUE", False)
        Else
            IniSetString(FullPathFileDSD, "SheetSet Properties", "ViewFile", "FALSE", False)

        End If

        IniSetString(FullPathFileDSD, "SheetSet Properties", "JobID", "1", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "SelectionSetName", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "AcadProfile", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "CategoryName", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "LogFilePath", "", False)
        If ParamFormNastrPrintPUBLISH.Settings.Check_AddSloiInfo.Value = True Then
            IniSetString(FullPathFileDSD, "SheetSet Properties", "IncludeLayer", "TRUE", False)
        Else
            IniSetString(FullPathFileDSD, "SheetSet Properties", "IncludeLayer", "FALSE", False)
        End If
        IniSetString(FullPathFileDSD, "SheetSet Properties", "LineMerge", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "CurrentPrecision", "", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PromptForDwfName", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PwdProtectPublishedDWF", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PromptForPwd", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "RepublishingMarkups", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PublishSheetSetMetadata", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "PublishSheetMetadata", "FALSE", False)
        IniSetString(FullPathFileDSD, "SheetSet Properties", "3DDWFOptions", "0 1", False)

    End Sub

    ''' <summary>
    ''' Sets background plotting from the option and sends the -PUBLISH command for the .dsd. In
    ''' foreground mode with AppMarkaCAD 1 at version 2016 or later, the multi-document flag set and
    ''' a template import done, it first asks to save every open document. Declining sets Prervat
    ''' and returns without publishing.
    ''' </summary>
    Private Sub SubStartPUBLISH(ProverkaMnogoFilePublic As Boolean, ProverkaEstNetNPL As Boolean)

        On Error Resume Next

        ' Rebuilds the same .dsd path that SubStartNPL wrote to.
        Dim FullPathFileDSD As String = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), "PrintPUBLISH.dsd")
        If ParamFormNastrPrintPUBLISH.Settings.Check_PublishFon.Value = True Then
            ThisDrawing.SetVariable("BACKGROUNDPLOT", 2)
        Else
            ThisDrawing.SetVariable("BACKGROUNDPLOT", 0)
            If AppMarkaCAD = 1 And AppCADVersia >= 2016 Then
                If ProverkaMnogoFilePublic = True Then
                    If ProverkaEstNetNPL = False Then
                        If TopMostMessageBox.Show(MessageLang.MSGOkSaveFile, NamePrograma, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then

                            ' The document count only sizes the progress bar used while saving.
                            Dim ProverkaMnogodoc As Integer = CInt(AppCAD.Documents.Count)

                            ZagruzkaNameProcess = Lang_PodgotovkaNPL
                            ZagruzkaDocName = ""
                            ZagruzkaMaximum = ProverkaMnogodoc
                            ZagruzkaItemProgressBar = 0
                            ZagruzkaFormShow = True

                            ' ThisDrawing is reassigned to each document so it can be saved. After
                            ' the loop it points to the last document in the collection.
                            For Each xDoc In AppCAD.Documents
                                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1
                                ThisDrawing = xDoc
                                ThisDrawing.save()


                            Next
                            ZagruzkaFormShow = False
                        Else
                            ' Prervat tells SubStartNPL to skip the log and the check form, and
                            ' SubSozdatNPL to stop the remaining groups.
                            Prervat = True
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If


        SetVariableFILEDIA(0)

        'CAD-КОМАНДА
        FullPathFileDSD = Replace(FullPathFileDSD, "\", "/")
        ThisDrawing.SetVariable("MODEMACRO", "")

        ' The LISP string turns off FILEDIA, runs -PUBLISH on the .dsd (with forward slashes, as
        ' LISP strings require), then sets modemacro to StopPUBLISH and turns FILEDIA back on.
        ' These steps run in order after the command is sent.
        Dim COMMAND_LINE_Publish As String = "(setvar ""FILEDIA"" 0)" +
                                             "(command ""FILEDIA"" 0 ""-PUBLISH"" " + Chr34 + FullPathFileDSD + Chr34 + ")" +
                                             "(setvar ""modemacro"" ""StopPUBLISH"")" +
                                             "(setvar ""FILEDIA"" 1)"
        SendCommand(COMMAND_LINE_Publish)

    End Sub

    ''' <summary>
    ''' Builds an output file name without an extension. The name comes from the file-name template
    ''' through GetName, with special characters replaced. The sheet numbers are added when that
    ''' option is on, and " - n" in line or task mode when that option is on. If the file already
    ''' exists in the given directory, the first free "(i)" suffix up to 10000 is used.
    ''' </summary>
    Private Function FunctionUznatNameFilePUBLISH(PolniiPutNameFile As String, StrokaTablica As Integer, NomerPoPoradkuList As Integer, NomerZadLineByLine As Integer, StrokaNomerovListovPrint As String) As String
        On Error Resume Next

        Dim NameFPU As String

        Dim StrokaZfailPrint As String

        'Значение записи которая должны записаться в название FileПечати?
        StrokaZfailPrint = ParamFormNastrPrintPUBLISH.Settings.Text_StrokaNameFile.Value
        If String.IsNullOrEmpty(StrokaZfailPrint) Then StrokaZfailPrint = ""
        ' An empty template falls back to the template string "10".
        If StrokaZfailPrint = "" Then StrokaZfailPrint = "10"
        Dim Razdelitel As String = ParamFormNastrPrintPUBLISH.Settings.Text_Razdelitel.Value
        If String.IsNullOrEmpty(Razdelitel) Then Razdelitel = ""
        Dim IsCheckRazdelitel = True
        NameFPU = FormNastrPrintPUBLISHControl_NomerName.GetName(FormPrint.Print1Tablica, StrokaZfailPrint, StrokaTablica, NomerPoPoradkuList, Razdelitel, IsCheckRazdelitel, "", "")
        ' An empty result becomes "1".
        If NameFPU = "" Then NameFPU = "1"

        NameFPU = CpecSimvolZamenaWindows(NameFPU)

        'Добавить номер лист в название PDF
        If ParamFormNastrPrintPUBLISH.Settings.Check_DobavitNomerListov.Value = True Then
            ' Leading and trailing commas are trimmed: ",3,5," becomes "3,5". An empty list still
            ' adds a trailing space.
            NameFPU = NameFPU & " " & StrokaNomerovListovPrint.Trim(",")
        End If

        'Добавить номер Задание По Линеиво в название PDF
        If FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Then
            If ParamFormNastrPrintPUBLISH.Settings.Check_DobavitNomerLineZadanie.Value = True Then
                NameFPU = NameFPU & " - " & NomerZadLineByLine
            End If
        End If

        'Добавить номер Задание По Линеиво в название PDF
        If FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Then
            If ParamFormNastrPrintPUBLISH.Settings.Check_DobavitNomerLineZadanie.Value = True Then
                NameFPU = NameFPU & " - " & NomerZadLineByLine
            End If
        End If


        ' If the file exists and replacement is on, the same name is returned. Otherwise, with
        ' "Plan.pdf" and "Plan(1).pdf" present, the result is "Plan(2)". If all 10000 suffixes are
        ' taken, the name stays unchanged.
        If UnicodeNaitiFail(IO.Path.Combine(PolniiPutNameFile, NameFPU & ".pdf")) = True Then
            If ParamFormNastrPrintPUBLISH.Settings.Check_ZamenaFailov.Value = True Then
                Return NameFPU
            End If
            For iName As Integer = 1 To 10000
                If UnicodeNaitiFail(IO.Path.Combine(PolniiPutNameFile, NameFPU & "(" & iName & ")" & ".pdf")) = False Then
                    NameFPU = NameFPU & "(" & iName & ")"
                    Exit For

                End If

            Next
        End If

        Return NameFPU

    End Function

End Module
