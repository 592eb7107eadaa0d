Imports System.IO

''' <summary>
''' Runs a whole job over a list of drawing files: the list of FormTempAutoPrint, files dropped on
''' the sheet table, and the watched folder of automatic folder printing. Each file is opened in
''' the CAD, its frames are found, the marked sheets are printed or published with the usual
''' routines, and the file is closed again.
''' </summary>
Module FormAutoPrintModulPrint
    ''' <summary>
    ''' True while an automatic run goes (file list, folder watch, command line). The print,
    ''' publish and search routines then show none of their per-sheet or "done" messages.
    ''' </summary>
    Public StartAutoPrint As Boolean = False
    ''' <summary>
    ''' Set by Cancel of FormTempAutoPrint. The run stops before the next file.
    ''' </summary>
    Public PrervatAutoPrint As Boolean = False

    ''' <summary>
    ''' Seconds counted by the 1 s timer since the watched folder was last looked at.
    ''' </summary>
    Private SekundiAutoFolderPrint As Integer = 0
    ''' <summary>
    ''' True while a folder run goes, so timer ticks pumped by DoEvents do not start another one.
    ''' </summary>
    Private AutoFolderPrintIdet As Boolean = False
    ''' <summary>
    ''' Back colour of a row whose file has been processed.
    ''' </summary>
    Private ColorStrokaGotovo As Color = Color.PaleGreen

    ''' <summary>
    ''' Mode 1 prints to the printer, 2 publishes to the printer, 3 publishes to PDF. Files already
    ''' open in the CAD are used as they are and stay open; files opened here are closed without
    ''' saving. Each processed row is coloured.
    ''' </summary>
    Public Sub StartAutoPrintByTable(ByRef FormAutoPrint As FormTempAutoPrint, ByVal Mode As Integer)
        On Error Resume Next

        ' An empty list does not connect, which in an automatic run would start a CAD unasked.
        If FormAutoPrint.Tablica.RowCount = 0 Then Exit Sub

        PrervatAutoPrint = False
        StartAutoPrint = True

        ' No drawing needs to be open: the files of the list are opened below.
        If GetCADPodklusen(False) = False Then
            StartAutoPrint = False
            Exit Sub
        End If

        For IRows As Integer = 0 To FormAutoPrint.Tablica.RowCount - 1
            ' Lets the Cancel button of the list window set PrervatAutoPrint.
            Application.DoEvents()
            If PrervatAutoPrint = True Then Exit For

            Dim PutFile As String = torvolio.API.CStr_IsNothingNullEmptyToStr(FormAutoPrint.Tablica.Item(AutoPrintColumnPutFile, IRows).Value)
            If torvolio.Unicode.UnicodeNaitiFail(PutFile) = False Then Continue For

            torvolio.Grid.SubVidelitStroku(FormAutoPrint.Tablica, IRows)

            Dim OtkritZdes As Boolean = False
            If DocActivate(PutFile) = False Then
                DocOpenByFullPath(PutFile)
                DocSetThisDrawingAsActive()
                DocActivateThisDrawing()
                OtkritZdes = True
            End If
            Dim DocAutoPrint As Object = ThisDrawing

            ' Only the drawing just activated is searched, as in the window search.
            FormPrint.Radio_DokumentActiv.Checked = True
            SubSelectAll()

            Select Case Mode
                Case 1
                    SubStartPrint()
                Case 2
                    SubPublishPrinter()
                Case 3
                    SubStartPUBLISH()
            End Select

            If OtkritZdes = True Then
                ThisDrawing = DocAutoPrint
                DocCloseActiveDoc(False)
            End If

            FormAutoPrint.Tablica.Rows(IRows).DefaultCellStyle.BackColor = ColorStrokaGotovo
        Next

        StartAutoPrint = False

    End Sub

    ''' <summary>
    ''' Called every second by FormPrint's Timer_AutoFolderPrint. Once per check period it takes
    ''' the drawings lying in the watched folder, runs them with the mode chosen on the settings
    ''' page, then moves or deletes the processed sources as set there.
    ''' </summary>
    Public Sub SubTimerAutoFolderPrint()
        On Error Resume Next

        If AutoFolderPrintIdet = True Or StartAutoPrint = True Then Exit Sub

        With ParamFormNastrAutoFolderPrint.Settings

            SekundiAutoFolderPrint += 1
            If SekundiAutoFolderPrint < torvolio.API.CDbl_Text(.Text_PeriodProverka.Value) Then Exit Sub
            SekundiAutoFolderPrint = 0

            Dim PutFolderPrint As String = .Text_PutFolderPrint.Value
            If torvolio.Unicode.UnicodeNaitiPapku(PutFolderPrint) = False Then Exit Sub

            ' Only the top folder is read: processed files are moved into subfolders or away.
            Dim SpisokFailov As New List(Of String)
            SpisokFailov.AddRange(Directory.GetFiles(PutFolderPrint, "*.dwg", SearchOption.TopDirectoryOnly))
            SpisokFailov.AddRange(Directory.GetFiles(PutFolderPrint, "*.dxf", SearchOption.TopDirectoryOnly))
            If SpisokFailov.Count = 0 Then Exit Sub

            AutoFolderPrintIdet = True

            Dim FormAutoPrint As New FormTempAutoPrint
            For Each PutFile In SpisokFailov
                FormAutoPrint.Tablica.Rows.Add(Path.GetFileName(PutFile), PutFile)
            Next
            If .Check_ShowFormAutoFolderPrint.Value = True Then FormAutoPrint.Show(FormPrint)

            Dim Mode As Integer = 1
            If .Radio_KudaPrintNaPrinter.Value = True Then Mode = 2
            If .Radio_KudaPrintPublishPDF.Value = True Then Mode = 3

            ' With a new CAD process, StartCAD starts one and keeps it in App2CAD.
            StartNewCADAutoFolderPrint = .Check_NewCADAutoFolderPrint.Value
            StartAutoPrintByTable(FormAutoPrint, Mode)

            If StartNewCADAutoFolderPrint = True And .Check_CloseNewCADAutoFolderPrint.Value = True Then
                If App2CAD IsNot Nothing Then App2CAD.Quit()
                App2CAD = Nothing
            End If
            StartNewCADAutoFolderPrint = False

            ' "Next to the source" makes one folder per run, named by the print date and time.
            Dim PapkaKuda As String = ""
            If .Radio_SaveFileVozle.Value = True Then PapkaKuda = Path.Combine(PutFolderPrint, Date.Now.ToString("yyyy-MM-dd HH-mm-ss"))
            If .Radio_SaveFileToFolder.Value = True Then PapkaKuda = .Text_PutSaveKuda.Value
            If .Radio_SaveFileToSubFolder.Value = True Then PapkaKuda = Path.Combine(PutFolderPrint, .Text_NamePapkaSave.Value)

            ' Files not processed (cancel, not found) stay in the folder for the next period.
            For IRows As Integer = 0 To FormAutoPrint.Tablica.RowCount - 1
                If FormAutoPrint.Tablica.Rows(IRows).DefaultCellStyle.BackColor <> ColorStrokaGotovo Then Continue For
                Dim PutFile As String = FormAutoPrint.Tablica.Item(AutoPrintColumnPutFile, IRows).Value
                If .Radio_SaveFileDelete.Value = True Then
                    torvolio.Unicode.UnicodeDeleteFile(PutFile)
                Else
                    torvolio.Unicode.UnicodeSozdatFolder(PapkaKuda)
                    Dim PutFileNew As String = Path.Combine(PapkaKuda, Path.GetFileName(PutFile))
                    ' A file of the same name from an earlier run is replaced, so the move cannot
                    ' fail and print the source again every period.
                    torvolio.Unicode.UnicodeDeleteFile(PutFileNew)
                    torvolio.Unicode.UnicodeMoveFile(PutFile, PutFileNew)
                End If
            Next

            FormAutoPrint.Close()
            FormAutoPrint.Dispose()

            AutoFolderPrintIdet = False

        End With

    End Sub

End Module
