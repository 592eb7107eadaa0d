' Keeps running counts of sheets sent to the printer and to publishing in ListLogPrint.ini in the
' settings folder, and shows them in a dialog. The two writers follow the same pattern on the
' sections "Print" and "PUBLISH": "All" keeps growing, while "Day" grows only while the stored
' "Date" is today and restarts otherwise. The reader applies the same date test, so counts from an
' earlier day show as zero without changing the file. Each routine runs under On Error Resume
' Next, so a failing step is skipped and the next one still runs.
Imports jalrorio.torvolio

Module LogPrintCountModul
    ''' <summary>
    ''' Adds KolvoListov to the printer counters; the file is created first when it is missing, so
    ''' the reads and writes below have a target.
    ''' </summary>
    Sub SubSohranitLogPrint(KolvoListov As Integer)
        On Error Resume Next
        Dim StrKolvo As String
        Dim StrDate As String
        Dim APath As String

        APath = IO.Path.Combine(PutPapkaSaveOpenINI, "ListLogPrint.ini")
        If Unicode.UnicodeNaitiFail(APath) = False Then Unicode.UnicodeSozdatFile(APath)

        StrKolvo = INI.IniGetString(APath, "Print", "All", "0")
        ' The stored text is turned into a number, summed and stored back as text, e.g. "120" plus
        ' 5 gives "125".
        StrKolvo = CInt(StrKolvo) + KolvoListov
        INI.IniSetString(APath, "Print", "All", StrKolvo, True)

        ' The 1900 default never equals today, so the first run takes the reset branch.
        StrDate = INI.IniGetString(APath, "Print", "Date", "01/1/1900")
        If CDate(StrDate) = Date.Today Then
            StrKolvo = INI.IniGetString(APath, "Print", "Day", "0")
            StrKolvo = CInt(StrKolvo) + KolvoListov
            INI.IniSetString(APath, "Print", "Day", StrKolvo, True)
        Else
            ' A new day stores today's date and restarts Day at zero before adding, e.g. a Day of
            ' "40" left from yesterday plus 3 becomes "3"; the written date and CDate both use the
            ' current culture's format.
            INI.IniSetString(APath, "Print", "Date", Date.Today.ToString, True)
            INI.IniSetString(APath, "Print", "Day", "0", True)
            StrKolvo = INI.IniGetString(APath, "Print", "Day", "0")
            StrKolvo = CInt(StrKolvo) + KolvoListov
            INI.IniSetString(APath, "Print", "Day", StrKolvo, True)
        End If
    End Sub
    ''' <summary>
    ''' Same counting as the printer routine, applied to the "PUBLISH" section of the same file.
    ''' </summary>
    Sub SubSohranitLogPUBLISH(KolvoListov As Integer)
        On Error Resume Next
        Dim StrKolvo As String
        Dim StrDate As String
        Dim APath As String

        APath = IO.Path.Combine(PutPapkaSaveOpenINI, "ListLogPrint.ini")
        If Unicode.UnicodeNaitiFail(APath) = False Then Unicode.UnicodeSozdatFile(APath)

        StrKolvo = INI.IniGetString(APath, "PUBLISH", "All", 0)
        StrKolvo = CInt(StrKolvo) + KolvoListov
        INI.IniSetString(APath, "PUBLISH", "All", StrKolvo, True)

        StrDate = INI.IniGetString(APath, "PUBLISH", "Date", "01/1/1900")
        If CDate(StrDate) = Date.Today Then
            StrKolvo = INI.IniGetString(APath, "PUBLISH", "Day", "0")
            StrKolvo = CInt(StrKolvo) + KolvoListov
            INI.IniSetString(APath, "PUBLISH", "Day", StrKolvo, True)
        Else
            INI.IniSetString(APath, "PUBLISH", "Date", Date.Today.ToString, True)
            INI.IniSetString(APath, "PUBLISH", "Day", "0", True)
            StrKolvo = INI.IniGetString(APath, "PUBLISH", "Day", "0")
            StrKolvo = CInt(StrKolvo) + KolvoListov
            INI.IniSetString(APath, "PUBLISH", "Day", StrKolvo, True)
        End If
    End Sub
    ''' <summary>
    ''' Builds a summary of both counters and their sums; it only reads, does not create the file,
    ''' and passes "0" as the default for every count key.
    ''' </summary>
    Sub SubPoluchitLogPUBLISH()
        On Error Resume Next
        Dim AInfo As String
        Dim formprint1 As String
        Dim formprint2 As String
        Dim formpublish1 As String
        Dim formpublish2 As String
        Dim fitogo1 As String
        Dim fitogo2 As String
        Dim StrDate As String
        Dim APath As String
        APath = IO.Path.Combine(PutPapkaSaveOpenINI, "ListLogPrint.ini")
        formprint1 = INI.IniGetString(APath, "Print", "All", "0")
        StrDate = INI.IniGetString(APath, "Print", "Date", "01/1/1900")
        If CDate(StrDate) = Date.Today Then
            formprint2 = INI.IniGetString(APath, "Print", "Day", "0")
        Else
            formprint2 = "0"
        End If
        AInfo = Lang_OtpravlenoNaPrinter & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_VsegoOtpravlenoNaPrinter & " " & formprint1 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_SegodniaOtpravlenoNaPrinter & " " & formprint2 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        formpublish1 = INI.IniGetString(APath, "PUBLISH", "All", "0")
        StrDate = INI.IniGetString(APath, "PUBLISH", "Date", "01/1/1900")
        If CDate(StrDate) = Date.Today Then
            formpublish2 = INI.IniGetString(APath, "PUBLISH", "Day", "0")
        Else
            formpublish2 = "0"
        End If
        AInfo = AInfo & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_OtpravlenoNaPublish & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_VsegoOtpravlenoNaPrinter & " " & formpublish1 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_SegodniaOtpravlenoNaPrinter & " " & formpublish2 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        ' The totals add the printer and publish counts, e.g. All values of 120 and 30 give 150;
        ' the daily total uses the values already set to "0" when the stored date is not today.
        fitogo1 = CInt(formprint1) + CInt(formpublish1)
        fitogo2 = CInt(formprint2) + CInt(formpublish2)
        AInfo = AInfo & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_Itogo & ":" & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_VsegoOtpravlenoNaPrinter & " " & fitogo1 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        AInfo = AInfo & Lang_SegodniaOtpravlenoNaPrinter & " " & fitogo2 & " " & Lang_ListaOv & Environment.NewLine & Environment.NewLine
        TopMostMessageBox.Show(AInfo, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Module
