' Gathers the printer, paper-format and plot-style lists from an active layout object of the
' connected CAD application, stores them in three INI files under PutPapkaSaveOpenINI, and loads
' them back into matching combo boxes on both FormShablon and FormPrint. GetAllParamPrinter writes
' the printer section, calling GetListFormat once per device and GetListStiley once at the end, so
' the GetFileList loaders must run after it to see fresh data. Progress goes through shared fields
' of ZagruzkaUpdatePrinterModule, and the shared Prervat flag stops loops early. Every procedure
' runs under On Error Resume Next, so failures surface only where Err.Number is checked.
Imports jalrorio.torvolio

Friend Module FormShablonModulGetParam
#Region "Update Printer and How"
    ''' <summary>
    ''' Set to True once the first-run check has finished, whether or not the lists had to be built;
    ''' left False when the CAD connection check fails.
    ''' </summary>
    Public ProverkaSpisokPrinterov As Boolean = False
    Public NameIniFileShablonListPrinterIni As String = "ShablonListPrinter.ini"
    Public NameSectionShablonListPrinterIni As String = "ListNamePrinter"
    ''' <summary>
    ''' The format file uses each printer name as its own section name, with one key per paper
    ''' format.
    ''' </summary>
    Public NameIniFileShablonListFormatIni As String = "ShablonListFormat.ini"
    Public NameIniFileShablonListStilIni As String = "ShablonListStil.ini"
    Public NameSectionShablonListNameStilIni As String = "ListNameStil"

    ''' <summary>
    ''' First-run entry point: rebuilds every list only when the printer file holds no non-empty
    ''' entry. The order matters because GetFileListPrinter and GetFileListStile read the files that
    ''' GetAllParamPrinter has just written.
    ''' </summary>
    Public Sub GetAllParamPrinterPerviZapusk()
        On Error Resume Next
        If ProverkaPervogoZapuskaGetListPrinter() = False Then
            ' A failed connection leaves ProverkaSpisokPrinterov False, so a later call repeats
            ' the whole check.
            If GetCADPodklusen(True) = False Then Exit Sub
            GetAllParamPrinter(LayoutGetActiveObject())
            GetFileListPrinter()
            GetFileListStile()
            FormShablonModul.SetTablicaStandart()
            SaveFormShablon()
            ProverkaSpisokPrinterov = True
        Else
            ProverkaSpisokPrinterov = True
        End If
    End Sub
    ''' <summary>
    ''' Returns True as soon as any key from 0 up to the file's line count minus one in the printer
    ''' section has a value. A missing file or an all-empty section gives False, which is read as a
    ''' first run.
    ''' </summary>
    Public Function ProverkaPervogoZapuskaGetListPrinter() As Boolean
        On Error Resume Next
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListPrinterIni)

        If UnicodeNaitiFail(sIniFile) = False Then Return False
        Dim IniLines() As String = IO.File.ReadAllLines(sIniFile)

        ' The loop bound is the total line count of the file, including headers, so keys numbered
        ' at or above that count are never read.
        For s As Integer = 0 To IniLines.Length - 1
            Dim spisoknameprinter As String = IniGetString(sIniFile, NameSectionShablonListPrinterIni, s, "")
            If spisoknameprinter <> "" Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Clears the printer section, then re-adds a device under its index in the device list only if
    ''' GetListFormat could read its formats. Keys can therefore have gaps: with three devices where
    ''' the second fails, only keys 0 and 2 are written.
    ''' </summary>
    Public Sub GetAllParamPrinter(ByRef ActivLayout As Object)
        On Error Resume Next
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListPrinterIni)

        If UnicodeNaitiFail(sIniFile) = False Then UnicodeSozdatFile(sIniFile)
        ' The section is deleted first so printers that no longer exist on the layout do not
        ' remain in the list.
        IniDeleteSection(sIniFile, NameSectionShablonListPrinterIni)

        Dim spisok_printer As Object = ActivLayout.GetPlotDeviceNames
        Dim countprinter As Integer = spisok_printer.Length

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = Lang_Connect
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = countprinter
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = 1
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = True

        Dim ii As Integer = 1
        For s As Integer = 0 To countprinter - 1
            If Prervat Then
                PoiskZagruzkaModule.ZagruzkaFormShow = False
                Exit For
            End If
            Dim printname As String = spisok_printer(s)
            ' GetListFormat overwrites Maximum and the progress value with its own per-format
            ' counts, so the outer printer progress is restored on every pass.
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = countprinter
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = printname
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = ii

            If GetListFormat(ActivLayout, printname) = True Then
                IniSetString(sIniFile, NameSectionShablonListPrinterIni, s, printname, True)
            End If
            ii += 1
        Next
        ' Still called after an abort, but GetListStiley returns at once when Prervat is set, and
        ' the success message below is also skipped.
        GetListStiley(ActivLayout)
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = False
        If Prervat Then Exit Sub
        TopMostMessageBox.Show(MSGOkSozdatSpisok, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Refreshes only one printer's format section; the printer and style lists are left untouched.
    ''' The progress bar starts at 1 of 2 and steps to 2 before GetListFormat takes it over.
    ''' </summary>
    Public Sub GetOdinParamPrinter(ByRef ActivLayout As Object, ByVal NamePrinter As String)
        On Error Resume Next
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = Lang_Connect
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = 2
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = 1
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = True

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = NamePrinter
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar += 1
        GetListFormat(ActivLayout, NamePrinter)

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = False
        If Prervat Then Exit Sub
        TopMostMessageBox.Show(MSGOkSozdatSpisok, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Selects the printer on the layout through ConfigName, then writes each paper name under key
    ''' i in the section named after the printer. Returns False, with the section already cleared,
    ''' when selecting the printer or reading its media names raises an error. Errors while writing
    ''' a single format show a message, but the loop goes on and the function still returns True.
    ''' </summary>
    Private Function GetListFormat(ByRef ActiveLayout As Object, NamePrinter As String) As Boolean
        On Error Resume Next
        Err.Clear()
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListFormatIni)
        Dim NameLayout As String = NamePrinter

        If UnicodeNaitiFail(sIniFile) = False Then UnicodeSozdatFile(sIniFile)
        ' Deleting before selecting means a printer that fails to connect ends up with an empty
        ' section instead of stale formats.
        IniDeleteSection(sIniFile, NameLayout)

        ActiveLayout.ConfigName = NamePrinter
        ' With Resume Next the assignment never throws, so Err.Number is the only sign that the
        ' layout rejected the printer.
        If Err.Number <> 0 Then
            Err.Clear()
            Dim opis As String = MSGNotSviazPrinter & NamePrinter & Environment.NewLine & Environment.NewLine & MSGProveritPrinter & Environment.NewLine & Environment.NewLine & "ActiveLayout.ConfigName"
            TopMostMessageBox.Show(opis, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TopMostMessageBox.ShowVideoOk(opis, NamePrograma, Lang_Help, "https://video.example/printer-help-ru/", "https://video.example/printer-help-en")
            Return False
        End If
        Dim spisok_FormatNames As Object = ActiveLayout.GetCanonicalMediaNames
        Dim countformat As Integer = spisok_FormatNames.Length

        ' One check covers both the media-name call and reading .Length, since either failing
        ' leaves Err.Number set.
        If Err.Number <> 0 Then
            Err.Clear()
            Dim opis As String = MSGNotSviazPrinter & NamePrinter & Environment.NewLine & Environment.NewLine & MSGProveritPrinter & Environment.NewLine & Environment.NewLine & "GetCanonicalMediaNames"
            TopMostMessageBox.Show(opis, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            TopMostMessageBox.ShowVideoOk(opis, NamePrograma, Lang_Help, "https://video.example/printer-help-ru/", "https://video.example/printer-help-en")
            Return False
        End If

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = Lang_Connect
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = countformat
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = 1
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = True

        For i As Integer = 0 To countformat - 1
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = NamePrinter & "   " & i & "/" & countformat
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar += 1

            Dim getmas As String = ""

            ' With AppMarkaCAD equal to 2 and a version of 2022 or later, the canonical names are
            ' stored as they are; otherwise each is converted through GetLocaleMediaName first.
            If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then
                Dim spisok_format As String = spisok_FormatNames(i)
                getmas = spisok_format
            Else
                Dim spisok_format As String = ActiveLayout.GetLocaleMediaName(spisok_FormatNames(i))
                getmas = spisok_format
            End If

            Dim getnameformatobr As String = getmas
            Dim nameformatobr As String = getnameformatobr
            IniSetString(sIniFile, NamePrinter, i, nameformatobr, True)

            If Err.Number <> 0 Then
                Err.Clear()
                Dim opis As String = MSGNotSviazPrinter & NamePrinter & Environment.NewLine & Environment.NewLine & MSGProveritPrinter & Environment.NewLine & Environment.NewLine & "GetLocaleMediaName"
                TopMostMessageBox.Show(opis, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                TopMostMessageBox.ShowVideoOk(opis, NamePrograma, Lang_Help, "https://video.example/printer-help-ru/", "https://video.example/printer-help-en")
            End If
        Next
        Err.Clear()
        Return True
    End Function
    ''' <summary>
    ''' Collects plot-style table names into their own section, keeping only names ending in .ctb in
    ''' any letter case. A separate counter m numbers the kept entries 0, 1, 2 and so on with no
    ''' gaps, unlike the printer keys.
    ''' </summary>
    Private Sub GetListStiley(ByRef ActiveLayout As Object)
        On Error Resume Next
        Err.Clear()
        If Prervat Then Exit Sub

        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListStilIni)

        If UnicodeNaitiFail(sIniFile) = False Then UnicodeSozdatFile(sIniFile)
        IniDeleteSection(sIniFile, NameSectionShablonListNameStilIni)

        Dim spisok_Stileer As Object = ActiveLayout.GetPlotStyleTableNames
        Dim countstile As Integer = spisok_Stileer.Length

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = Lang_Connect
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = countstile
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = 1
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = True
        Dim m As Integer = 0

        For s As Integer = 0 To countstile - 1
            Dim printstile As String = spisok_Stileer(s)
            ' The name is read before the abort check, so at most one extra element is fetched
            ' when Prervat is already set.
            If Prervat Then
                PoiskZagruzkaModule.ZagruzkaFormShow = False
                Exit For
            End If
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = printstile & "   " & s & "/" & countstile
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar += 1

            If printstile.ToLower.EndsWith(".ctb") Then
                IniSetString(sIniFile, NameSectionShablonListNameStilIni, m, printstile, True)
                m += 1
            End If
        Next
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Fills both printer combo boxes from the printer section, skipping empty keys so gaps left by
    ''' failed devices are tolerated. The first item is selected only when key 0 itself has a value.
    ''' </summary>
    Public Sub GetFileListPrinter()
        On Error Resume Next
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListPrinterIni)

        If UnicodeNaitiFail(sIniFile) = False Then Exit Sub
        Dim IniLines() As String = IO.File.ReadAllLines(sIniFile)
        FormShablon.Combo_NamePrinter.Items.Clear()
        FormPrint.Combo_NamePrinter.Items.Clear()

        For s As Integer = 0 To IniLines.Length - 1
            Dim spisoknameprinter As String = IniGetString(sIniFile, NameSectionShablonListPrinterIni, s, "")
            If spisoknameprinter <> "" Then
                FormShablon.Combo_NamePrinter.Items.Add(spisoknameprinter)
                FormPrint.Combo_NamePrinter.Items.Add(spisoknameprinter)
                If s = 0 Then FormShablon.Combo_NamePrinter.SelectedIndex = 0
                If s = 0 Then FormPrint.Combo_NamePrinter.SelectedIndex = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the formats stored under the given printer's section into both format combo boxes. The
    ''' loop bound is the line count of the whole format file, which also counts every other
    ''' printer's lines.
    ''' </summary>
    Public Sub GetFileListFormatov(ByVal NamePrinter As String)
        On Error Resume Next
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListFormatIni)

        If UnicodeNaitiFail(sIniFile) = False Then Exit Sub
        Dim IniLines() As String = IO.File.ReadAllLines(sIniFile)
        FormShablon.Combo_FormatLista.Items.Clear()
        FormPrint.Combo_FormatLista.Items.Clear()

        For s As Integer = 0 To IniLines.Length - 1
            Dim spisoknameformat As String = IniGetString(sIniFile, NamePrinter, s, "")
            If spisoknameformat <> "" Then
                FormShablon.Combo_FormatLista.Items.Add(spisoknameformat)
                FormPrint.Combo_FormatLista.Items.Add(spisoknameformat)
                If s = 0 Then FormShablon.Combo_FormatLista.SelectedIndex = 0
                If s = 0 Then FormPrint.Combo_FormatLista.SelectedIndex = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same loading pattern as the printer list, except that an entry equal to None is skipped as
    ''' well.
    ''' </summary>
    Public Sub GetFileListStile()
        On Error Resume Next
        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListStilIni)

        If UnicodeNaitiFail(sIniFile) = False Then Exit Sub
        Dim IniLines() As String = IO.File.ReadAllLines(sIniFile)
        FormShablon.Combo_StilPeshati.Items.Clear()
        FormPrint.Combo_StilPeshati.Items.Clear()

        For s As Integer = 0 To IniLines.Length - 1
            Dim printstile As String = IniGetString(sIniFile, NameSectionShablonListNameStilIni, s, "")
            If printstile <> "" AndAlso printstile <> "None" Then
                FormShablon.Combo_StilPeshati.Items.Add(printstile)
                FormPrint.Combo_StilPeshati.Items.Add(printstile)
                If s = 0 Then FormShablon.Combo_StilPeshati.SelectedIndex = 0
                If s = 0 Then FormPrint.Combo_StilPeshati.SelectedIndex = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' For every template named in the template list, checks that each row's sheet name appears
    ''' among the formats stored for that row's printer, and offers an OK/Cancel error message for
    ''' each mismatch. The checks are skipped when any of the three files is missing.
    ''' </summary>
    Public Sub ProveritSpisokPrinterovFormatov()
        On Error Resume Next
        If Prervat Then Exit Sub


        Dim sIniFile As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        Dim sIniFile2 As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListIni)
        Dim SpisokPrinterFormat As String = IO.Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonListFormatIni)

        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = Lang_Connect
        ' A fixed maximum of 300 is used because the progress value below is the row index i, not
        ' a count known in advance.
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterMaximum = 300
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = 1
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = True

        If Not IO.File.Exists(sIniFile2) Or Not IO.File.Exists(sIniFile) Or Not IO.File.Exists(SpisokPrinterFormat) Then
            ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = False
            Exit Sub
        End If

        Dim IniLines2() As String = IO.File.ReadAllLines(sIniFile2)

        For s As Integer = 0 To IniLines2.Length - 1
            ' NetShablon is the default returned for a missing key, so it marks an empty slot
            ' rather than a real template.
            Dim name_section As String = IniGetString(sIniFile2, NameSectionShablonListIni, s, "NetShablon")
            If name_section = "NetShablon" Then Continue For

            If Not IO.File.Exists(sIniFile) Then Exit For

            Dim IniLines As String() = IO.File.ReadAllLines(sIniFile)

            For i As Integer = 0 To IniLines.Length - 1
                ' Template rows are read from key 1 upwards, so key 0 of each template section is
                ' never checked.
                Dim getstrniyi As String = IniGetString(sIniFile, name_section, i + 1, "")
                ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterNamePrinter = MSGProverkaTemplate
                ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterItemProgressBar = i
                If getstrniyi = "" Then Continue For

                ' Each row is a single string with fields separated by ;:;, and the ShabColumn
                ' indexes pick the format, printer and sheet fields.
                Dim massiv_stroka As String() = getstrniyi.Split(New String() {";:;"}, StringSplitOptions.None)
                Dim stroka_nameformat As String = massiv_stroka(ShabColumnFormat)
                Dim stroka_nameprinter As String = massiv_stroka(ShabColumnPrinter)
                Dim stroka_namelisty As String = massiv_stroka(ShabColumnList)
                Dim stroka_spisok_Format As String = ""
                Dim found As Boolean = False
                Dim targetSection1 As String = $"[{stroka_nameprinter}]"

                ' Reads the format file line by line instead of through IniGetString, taking every
                ' value after the first = in the printer's section and stopping at the next
                ' section header. Values equal to 0 are not added.
                Using reader As New IO.StreamReader(SpisokPrinterFormat)
                    While reader.Peek() >= 0
                        Dim line As String = reader.ReadLine()

                        If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                            If line = targetSection1 Then
                                found = True
                                Continue While
                            Else
                                If found Then
                                    Exit While
                                End If
                            End If
                        End If

                        If found AndAlso line.Contains("=") Then
                            Dim index As Integer = line.IndexOf("=")
                            If index >= 0 Then
                                Dim value As String = line.Substring(index + 1)
                                If value <> "0" Then stroka_spisok_Format &= ";:;" & value
                            End If
                        End If
                    End While
                End Using

                ' Delimiters are added on both sides so only whole names match: with the list
                ' ;:;A4;:;A3 plus a trailing ;:;, the sheet A4 matches, but a sheet named A does
                ' not. Rows whose sheet is None are never reported.
                If Not (stroka_spisok_Format & ";:;").Contains(";:;" & stroka_namelisty & ";:;") AndAlso stroka_namelisty <> "None" Then
                    Dim opis As String = MSGTemplateError & name_section & """" & Environment.NewLine & Environment.NewLine &
                                                 Lang_Naimenovanie & " " & Lang_FormatStr & " - " & stroka_nameformat & """" & Environment.NewLine & Environment.NewLine &
                                                 Lang_Printer & " - " & stroka_nameprinter & """" & Environment.NewLine & Environment.NewLine &
                                                 Lang_PrintNa & " " & Lang_List & " - " & stroka_namelisty & """" & Environment.NewLine & Environment.NewLine &
                                                 MSGPrinterNotFormat
                    ' Exit For here leaves only the row loop, so Cancel skips the rest of this
                    ' template's rows and the check moves on to the next template.
                    If TopMostMessageBox.Show(opis, NamePrograma, MessageBoxButtons.OKCancel, MessageBoxIcon.Error) = DialogResult.Cancel Then Exit For
                End If
            Next
        Next
        ZagruzkaUpdatePrinterModule.ZagruzkaUpdatePrinterShow = False
    End Sub
#End Region

End Module
