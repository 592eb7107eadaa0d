' Exports the rows of the FormPrint table to PDF files through the CAD application's plot objects.
' StartPUBLISHNano first reads the page sizes of the selected PDF device, then runs
' ViborParamPrint once for each requested copy. ViborParamPrint splits the table into runs of rows
' (by file, by line or by task column) and hands each run to SubPrintTablica. For each row that
' passes its filters, SubNaitiDokument activates the drawing and tab, SubVibratRamkoi stores the
' plot window corners in module fields, SubPodgotovkaPechati configures device, media, rotation,
' scale and origin, and PrintPDF plots the window to a named file. Module fields carry state
' between these calls: the last document, tab, printer and media already set up (so that setup can
' be skipped), the running sheet number, and whether the next sheet opens a new multi-page file.
Imports System.IO
Imports jalrorio.torvolio
Module FormPrintModulPrintPUBLISHNano
    'переменные для печати

    Dim NanoNomerPoPoradku As Integer       'Номер по порядку от начала счета нумерации на листах
    ''' <summary>
    ''' True means the next plotted sheet is the first of a batch. ViborParamPrint sets it before
    ''' each group and PrintPDF clears it after plotting. In multi-page mode a new file name is
    ''' built only while it is True, so the other sheets of the batch keep the previous name.
    ''' </summary>
    Dim NanoNewKomandaPrint As Boolean = False
    ''' <summary>
    ''' Created lazily by StartPUBLISHNano and kept for the life of the module;
    ''' GetNameFilePUBLISHNano calls its GetName to build the base of every PDF name.
    ''' </summary>
    Dim FormNastrPrintPUBLISHControl_NomerName As ZNomerName 'объявление класса нанесения номеров на листы
    ''' <summary>
    ''' Kept between calls on purpose: in multi-page mode the sheets after the first in a batch are
    ''' plotted under the name stored here.
    ''' </summary>
    Dim NanoNameFilePDF As String = "" 'полное имя файла ПДФ
    ''' <summary>
    ''' PrintPDF stores the full path without the .pdf extension after each plot. SubPrintTablica
    ''' adds the extension and opens the file once the whole range has been plotted.
    ''' </summary>
    Dim MultiPageFileFullPathName As String = "" 'полное имя файла который будет открыт в конце печати при мултистраничности

    ''' <summary>
    ''' After SubVibratRamkoi the first corner holds the smaller X and Y and the second the larger
    ''' ones. SubPodgotovkaPechati reads the second corner to place the autorotation mark, and
    ''' PrintPDF reads both as the plot window.
    ''' </summary>
    Dim NanoUgolRamkiPervii(1) As Double         '- Координаты первого угла рамки XY(2)
    Dim NanoUgolRamkiVtoroi(1) As Double         '- Координаты второго угла рамки XY(2)
    ''' <summary>
    ''' The NanoOld fields cache the last setup. PrintPDF writes them, and SubNaitiDokument and
    ''' SubPodgotovkaPechati compare the next row against them to skip resetting the layout,
    ''' switching the device or choosing media again.
    ''' </summary>
    Dim NanoOldPolniiPut As String = ""
    Dim NanoOldNameDukument As String = ""
    Dim NanoOldNameVkladka As String = ""
    Dim NanoOldNamePrinter As String = ""
    ''' <summary>
    ''' Updated only when media selection succeeded, so a format that failed is looked up again on
    ''' the next row.
    ''' </summary>
    Dim NanoOldNameFormat As String = ""

    'ПЕЧАТЬ ДОКУМЕНТОВ ///////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Sub StartPUBLISHNano()
        ' With On Error Resume Next, a failing statement is skipped and execution carries on at
        ' the next one; every routine in this module runs under this mode.
        On Error Resume Next

        If FormNastrPrintPUBLISHControl_NomerName Is Nothing Then FormNastrPrintPUBLISHControl_NomerName = New ZNomerName 'создание нового объекта вписать номер листа

        ' Runs on every start, after the lazy creation, so the numbering object exists when it is
        ' handed over together with the PUBLISH settings.
        SetParamNastrToFormControls(Of ParFormNastrPrintPUBLISH)(ParamFormNastrPrintPUBLISH, FormNastrPrintPUBLISHControl_NomerName)

        NanoNewKomandaPrint = True
        WindowState(2) 'свернуть все окна в автокаде
        ' Resets the document cache to force the full layout setup for the first row of this run.
        NanoOldNameDukument = "0"
        ' The media list is read once per run, before any rows, because SubPodgotovkaPechati scans
        ' ListNANOformatPDF for every sheet. This also leaves the active layout set to the PDF
        ' device.
        GetAllFormatPrinterPDF()
        ' The copy count comes from the text field through CDbl_Text; a result of 0 restores the
        ' windows and leaves without plotting anything.
        Dim PrintKopii As Integer = CDbl_Text(FormPrint.Text_PrintCopy.Text)
        If PrintKopii = 0 Then WindowState(3) : Exit Sub 'если 0 то выходим 
        Dim PrintTablicaKolvoKopii As Integer
        If PrintKopii = 1 Then
            PrintTablicaKolvoKopii = 1
            ViborParamPrint(PrintTablicaKolvoKopii)
        Else
            ' Counts passed down, for example PrintKopii = 3 gives passes with 3, 2 and 1. The
            ' last pass gets 1, which is the only value for which SubPrintTablica offers to close
            ' the documents.
            For i As Integer = 1 To PrintKopii
                PrintTablicaKolvoKopii = (PrintKopii + 1) - i
                ViborParamPrint(PrintTablicaKolvoKopii)
            Next
        End If
        ' Cleared only after all passes; between passes ViborParamPrint sets it again for each
        ' group.
        NanoNewKomandaPrint = False
        WindowState(3) 'развернуть все окна в автокаде
    End Sub
    Private Sub ViborParamPrint(ByVal PrintTablicaKolvoKopii As Integer)
        ' Picks the grouping column from three checkboxes in priority order: by file, then by line
        ' (only if enabled), then by task (only if enabled). Otherwise the whole table is sent as
        ' one range with group number 0. Each grouping branch walks the rows and, at the end of
        ' each run of equal values in the column, calls SubPrintTablica for that run with the
        ' value as its group number.
        On Error Resume Next

        'проверка поисковой строки по выбору печати всего файла целиком или по строке или по заданию
        If FormPrint.Check_PublishByFile.Checked = True Then     'если все файлы то
            ' The by-file branch groups on StolbecZadanie, the same column as the by-task branch.
            ' Unlike the other two branches, it does not check Enabled.
            Dim TempFileName As String = FormPrint.Print1Tablica(StolbecZadanie, 0).Value
            Dim RowCount As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartZero As Integer = 0
            ' Worked example: column values 1, 1, 2 give RowCount = 2. At i = 0 the next value is
            ' the same, so nothing happens. At i = 1 the next value differs, so rows 0..1 go out
            ' as group 1, StartZero becomes 2 and TempFileName becomes 2. At i = 2 (the last row)
            ' rows 2..2 go out as group 2. Equal values must be adjacent, otherwise one value
            ' produces several groups.
            For i As Integer = 0 To RowCount
                Dim TempFileNameFile As String
                ' Treating the value after the last row as empty forces the final run to be sent.
                If i = RowCount Then
                    TempFileNameFile = ""
                Else
                    TempFileNameFile = FormPrint.Print1Tablica(StolbecZadanie, i + 1).Value
                End If

                If TempFileName <> TempFileNameFile Or TempFileNameFile = "" Then
                    ' Set before each group so that PrintPDF builds a fresh file name for the
                    ' group in multi-page mode.
                    NanoNewKomandaPrint = True
                    ' The group value is converted with CInt and reaches GetNameFilePUBLISHNano as
                    ' NomerZadLineByLine.
                    SubPrintTablica(PrintTablicaKolvoKopii, StartZero, i, CInt(TempFileName))
                    ' Once Prervat is True, no further groups are sent in this pass.
                    If Prervat = True Then Exit Sub
                    StartZero = i + 1
                    If i = RowCount Then
                        TempFileName = FormPrint.Print1Tablica(StolbecZadanie, i).Value
                    Else
                        TempFileName = FormPrint.Print1Tablica(StolbecZadanie, i + 1).Value
                    End If
                End If
            Next
        ElseIf FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Then

            'проверка поисковой строки по выбору печати всего файла целиком или по строке или по заданию
            Dim TempFileName As String = FormPrint.Print1Tablica(StolbecByLine, 0).Value
            Dim RowCount As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartZero As Integer = 0
            ' Same run detection as the by-file branch, applied to StolbecByLine.
            For i As Integer = 0 To RowCount
                Dim TempFileNameFile As String
                If i = RowCount Then
                    TempFileNameFile = ""
                Else
                    TempFileNameFile = FormPrint.Print1Tablica(StolbecByLine, i + 1).Value
                End If

                If TempFileName <> TempFileNameFile Or TempFileNameFile = "" Then
                    NanoNewKomandaPrint = True
                    SubPrintTablica(PrintTablicaKolvoKopii, StartZero, i, CInt(TempFileName))
                    If Prervat = True Then Exit Sub
                    StartZero = i + 1
                    If i = RowCount Then
                        TempFileName = FormPrint.Print1Tablica(StolbecByLine, i).Value
                    Else
                        TempFileName = FormPrint.Print1Tablica(StolbecByLine, i + 1).Value
                    End If
                End If
            Next
        ElseIf FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Then

            'проверка поисковой строки по выбору печати всего файла целиком или по строке или по заданию
            Dim TempFileName As String = FormPrint.Print1Tablica(StolbecZadanie, 0).Value
            Dim RowCount As Integer = FormPrint.Print1Tablica.RowCount - 1
            Dim StartZero As Integer = 0
            ' Same run detection, applied to StolbecZadanie.
            For i As Integer = 0 To RowCount
                Dim TempFileNameFile As String
                If i = RowCount Then
                    TempFileNameFile = ""
                Else
                    TempFileNameFile = FormPrint.Print1Tablica(StolbecZadanie, i + 1).Value
                End If

                If TempFileName <> TempFileNameFile Or TempFileNameFile = "" Then
                    NanoNewKomandaPrint = True
                    SubPrintTablica(PrintTablicaKolvoKopii, StartZero, i, CInt(TempFileName))
                    If Prervat = True Then Exit Sub
                    StartZero = i + 1
                    If i = RowCount Then
                        TempFileName = FormPrint.Print1Tablica(StolbecZadanie, i).Value
                    Else
                        TempFileName = FormPrint.Print1Tablica(StolbecZadanie, i + 1).Value
                    End If
                End If
            Next
        Else
            ' With no grouping option, all rows go out as one range with group number 0.
            ' NanoNewKomandaPrint is not set here and keeps whatever value it has on entry.
            Dim RowCount As Integer = FormPrint.Print1Tablica.RowCount - 1
            SubPrintTablica(PrintTablicaKolvoKopii, 0, RowCount, 0)
        End If
    End Sub
    'чтение форматов PDF-принтера
    Private Sub GetAllFormatPrinterPDF()
        On Error Resume Next

        '''''''''''''''''''''''''''''''''''''''''
        '*************ЧТЕНИЕ ФОРМАТОВ**********
        '''''''''''''''''''''''''''''''''''''''''
        LayoutModelActivate()
        ' Fills ListNANOformatPDF with every canonical media name of the PDF device and its paper
        ' size by switching the active layout's media to each name in turn. The active layout is
        ' left on the PDF device and the last media in the list.
        Dim aclayout As Object = LayoutGetActiveObject() 'создаем переменную и присоединяем к ней активный лист в автокаде
        ' Device name selection: the first name is the default, and Radio_NanoPrinterPDF picks the
        ' second. Radio_NanoVstroeniiPDF is tested afterwards, so it wins if both are true.
        ' SubPodgotovkaPechati and PrintPDF repeat the same selection, and the three places must
        ' stay in agreement.
        Dim strPrinterPDF As String = "Встроенный PDF-принтер"
        If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoPrinterPDF.Value = True Then
            strPrinterPDF = "Печать в формате PDF"
        End If
        If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoVstroeniiPDF.Value = True Then
            strPrinterPDF = "Встроенный PDF-принтер"
        End If
        aclayout.ConfigName = strPrinterPDF
        ' Refreshing after changing ConfigName makes GetCanonicalMediaNames return the media of
        ' the newly chosen device.
        aclayout.RefreshPlotDeviceInfo()
        Dim ppl As Object = aclayout.GetCanonicalMediaNames() 'задаем формат листа принтера в виде массива
        ' The array is sized to the exact number of media names, so indexes match ppl one to one.
        ReDim ListNANOformatPDF(ppl.Length - 1) 'задаем количество записей в массив
        For j As Integer = 0 To ppl.Length - 1 'цикл по перебору форматов листов принтера
            Dim newf As String = ppl(j)
            aclayout.CanonicalMediaName = newf
            Dim f_sizex As Double, f_sizey As Double
            ' The size is read from the layout, so the media assignment just above must come
            ' first. The two sizes are stored in the same argument order that SubPodgotovkaPechati
            ' uses later when it compares them.
            PlotGetPaperSize(aclayout, f_sizex, f_sizey)
            ListNANOformatPDF(j).FormatDlina = f_sizex
            ListNANOformatPDF(j).FormatVisota = f_sizey
            ListNANOformatPDF(j).MediaNames = newf
        Next
        ' Clears any error left by skipped statements before returning.
        Err.Clear()

    End Sub
    Private Sub SubPrintTablica(ByVal PrintTablicaKolvoKopii As Integer, ByVal StartRows As Integer, ByVal EndRows As Integer, ByVal NomerZadLineByLine As Integer)
        ' Handles rows StartRows..EndRows inclusive in two passes. The first pass collects sheet
        ' numbers for a multi-page name; the second sends each printable row to SubNaitiDokument.
        ' Afterwards it restores transparency, opens the multi-page file, optionally offers to
        ' close the documents and writes the log.
        On Error Resume Next

        Dim NanoKolvoDocNaPechat As Integer = 0
        Dim StrokaNomerovListovPrint As String = "" 'строка с номерами листов на печать
        Dim tablica_preobrazovaniya As DataGridView = FormPrint.Print1Tablica

        ' A cancel raised before the range starts only hides the progress form.
        If Prervat = True Then
            ZagruzkaFormShow = False
            Exit Sub
        End If
        NanoNomerPoPoradku = 1

        ' Numbering restarts from the configured start number for every range, so each group is
        ' numbered from the same start.
        NanoNomerPoPoradku = CDbl_Text(ParamFormNastrPrintPUBLISH.Settings.Text_StartNomer.Value)
        MultiPageFileFullPathName = ""

        SetVariableAddSHX(ParamFormNastrPrintPUBLISH.Settings.Check_AddSHX.Value)

        Dim PrintAvtoPovorotTrue As Boolean = False

        ' The autorotation flag is read from ParamFormNastrPrintPDF, a different settings object
        ' from the PUBLISH settings used elsewhere in this module.
        If ParamFormNastrPrintPDF.Settings.Check_UchetAutopovorot.Value = True Then
            PrintAvtoPovorotTrue = True
        End If

        '*** показ формы с процесом и красной кнопкой ***************************
        ZagruzkaNameProcess = Lang_PrintSelectFormatov
        ZagruzkaDocName = ""
        ' The maximum counts every row in the range, including rows that the filters below skip.
        ZagruzkaMaximum = EndRows - StartRows + 1
        ZagruzkaItemProgressBar = 0
        ZagruzkaFormShow = True

        'учет прозрачности
        If FormPrint.Check_UshotProzrachnost.Checked = True Then
            ' The current transparency value is saved in TempProzrachnost before transparency is
            ' switched on; it is restored at the end and also on cancel.
            TempProzrachnost = GetVariableProzrachnost()
            SetVariableVklusitProzrachnost()
        End If

        ' First pass, used only in multi-page mode: it appends the sheet number of each printable
        ' row followed by a comma. For example, cells "1", "" and "3" give "1,3,".
        ' GetNameFilePUBLISHNano trims the trailing comma.
        For NanoNomerStroki As Integer = StartRows To EndRows
            ' Printable means a non-empty tab name, the print checkbox set, and output format,
            ' printer and style all different from "None". The second pass uses the same five
            ' tests, so the collected list matches the sheets that get plotted.
            If tablica_preobrazovaniya.Item(StolbecNameVkladka, NanoNomerStroki).Value <> "" Then
                If tablica_preobrazovaniya.Item(StolbecPechatIliNet, NanoNomerStroki).Value = True Then
                    If tablica_preobrazovaniya.Item(StolbecPechatNaListe, NanoNomerStroki).Value <> "None" Then
                        If tablica_preobrazovaniya.Item(StolbecPrinter, NanoNomerStroki).Value <> "None" Then
                            If tablica_preobrazovaniya.Item(StolbecStilPechati, NanoNomerStroki).Value <> "None" Then
                                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
                                    Dim NanoNomerListaPrint As String = CStr_IsNothingNullEmptyToStr(tablica_preobrazovaniya.Item(StolbecNomerLista, NanoNomerStroki).Value) 'строка с номерами листов на печать
                                    If NanoNomerListaPrint <> "" Then
                                        StrokaNomerovListovPrint = StrokaNomerovListovPrint & NanoNomerListaPrint & ","
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' Second pass: reads the row's settings and plots the row.
        For NanoNomerStroki As Integer = StartRows To EndRows
            ' Cancel is checked before each row. It restores transparency if that option is on and
            ' returns, which skips opening the multi-page file, the close prompt and the log.
            If Prervat = True Then
                ZagruzkaFormShow = False 'если отмена то закрываем форму
                If FormPrint.Check_UshotProzrachnost.Checked = True Then SetVariableProzrachnostTemp(TempProzrachnost)
                Exit Sub
            End If
            If tablica_preobrazovaniya.Item(StolbecNameVkladka, NanoNomerStroki).Value <> "" Then
                If tablica_preobrazovaniya.Item(StolbecPechatIliNet, NanoNomerStroki).Value = True Then
                    If tablica_preobrazovaniya.Item(StolbecPechatNaListe, NanoNomerStroki).Value <> "None" Then
                        If tablica_preobrazovaniya.Item(StolbecPrinter, NanoNomerStroki).Value <> "None" Then
                            If tablica_preobrazovaniya.Item(StolbecStilPechati, NanoNomerStroki).Value <> "None" Then

                                Dim NameDukument As String = tablica_preobrazovaniya.Item(StolbecNameDoc, NanoNomerStroki).Value
                                Dim NameVkladka As String = tablica_preobrazovaniya.Item(StolbecNameVkladka, NanoNomerStroki).Value
                                Dim FormatList As String = tablica_preobrazovaniya.Item(StolbecFormatLista, NanoNomerStroki).Value
                                Dim KolicestvoKopii As Integer = tablica_preobrazovaniya.Item(StolbecKolichestvo, NanoNomerStroki).Value
                                Dim PechatNaListe As String = tablica_preobrazovaniya.Item(StolbecPechatNaListe, NanoNomerStroki).Value
                                Dim Printer As String = tablica_preobrazovaniya.Item(StolbecPrinter, NanoNomerStroki).Value
                                Dim StilPechati As String = tablica_preobrazovaniya.Item(StolbecStilPechati, NanoNomerStroki).Value
                                Dim MashtabPechati As String = tablica_preobrazovaniya.Item(StolbecMashtabPechati, NanoNomerStroki).Value
                                ' An empty scale becomes Lang_Vpisat, which SubPodgotovkaPechati
                                ' treats as fit to paper.
                                If MashtabPechati = "" Then MashtabPechati = Lang_Vpisat
                                Dim MashtabSPDS As Double = CDbl_Text(tablica_preobrazovaniya.Item(StolbecMashtabSPDSCSOFT, NanoNomerStroki).Value)
                                Dim RamkaObject As String = tablica_preobrazovaniya.Item(StolbecRamkaObject, NanoNomerStroki).Value
                                Dim SmecheniePechati As String = tablica_preobrazovaniya.Item(StolbecSmecheniePechati, NanoNomerStroki).Value
                                ' An empty offset becomes Lang_Centr, which SubPodgotovkaPechati
                                ' treats as centering.
                                If SmecheniePechati = "" Then SmecheniePechati = Lang_Centr
                                Dim OrientaciaLista As String = tablica_preobrazovaniya.Item(StolbecOrientaciaLista, NanoNomerStroki).Value
                                Dim PerevorotLista As String = tablica_preobrazovaniya.Item(StolbecPerevorotLista, NanoNomerStroki).Value
                                ' An empty flip value becomes "0" through implicit conversion;
                                ' only "180" changes the rotation later.
                                If PerevorotLista = "" Then PerevorotLista = 0
                                Dim PrirostLista As String = tablica_preobrazovaniya.Item(StolbecPrirostLista, NanoNomerStroki).Value
                                ' "0" means no growth of the frame in SubVibratRamkoi.
                                If PrirostLista = "" Then PrirostLista = "0"
                                Dim DrawingFolder As String = tablica_preobrazovaniya.Item(StolbecDrawingFolder, NanoNomerStroki).Value
                                Dim DrawingFullPut As String = tablica_preobrazovaniya.Item(StolbecDrawingFullPut, NanoNomerStroki).Value
                                Dim MashtabRamki As Double = tablica_preobrazovaniya.Item(StolbecMashtabRamki, NanoNomerStroki).Value
                                ' The corners may come in any order, because SubVibratRamkoi sorts
                                ' them per axis.
                                Dim PointX1 As Double = CDbl_Text(CStr(tablica_preobrazovaniya.Item(StolbecPrintPointX1, NanoNomerStroki).Value))
                                Dim PointY1 As Double = CDbl_Text(CStr(tablica_preobrazovaniya.Item(StolbecPrintPointY1, NanoNomerStroki).Value))
                                Dim PointX3 As Double = CDbl_Text(CStr(tablica_preobrazovaniya.Item(StolbecPrintPointX2, NanoNomerStroki).Value))
                                Dim PointY3 As Double = CDbl_Text(CStr(tablica_preobrazovaniya.Item(StolbecPrintPointY2, NanoNomerStroki).Value))
                                ' In single-file mode the list is replaced by this row's sheet
                                ' number; an empty cell keeps the value from the previous printed
                                ' row.
                                If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = False Then
                                    Dim NanoNomerListaPrint As String = CStr_IsNothingNullEmptyToStr(tablica_preobrazovaniya.Item(StolbecNomerLista, NanoNomerStroki).Value) 'строка с номерами листов на печать
                                    If NanoNomerListaPrint <> "" Then StrokaNomerovListovPrint = NanoNomerListaPrint
                                End If

                                ZagruzkaItemProgressBar = ZagruzkaItemProgressBar + 1
                                ZagruzkaDocName = NameDukument
                                ' DoEvents processes queued window messages, so the progress form
                                ' repaints and can take input before the plotting calls block.
                                Application.DoEvents()
                                Application.DoEvents()
                                ' Counts rows handed to plotting, not confirmed plots; the
                                ' completion message and the log both use this count.
                                NanoKolvoDocNaPechat = NanoKolvoDocNaPechat + 1
                                SubNaitiDokument(NameVkladka, NanoNomerStroki, DrawingFolder, DrawingFullPut, NameDukument, OrientaciaLista, SmecheniePechati, MashtabPechati, PrirostLista, RamkaObject, MashtabSPDS, PerevorotLista, Printer, FormatList, PechatNaListe, StilPechati, PrintAvtoPovorotTrue, KolicestvoKopii, PointX1, PointY1, PointX3, PointY3, MashtabRamki, NomerZadLineByLine, StrokaNomerovListovPrint)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        'учет прозрачности
        If FormPrint.Check_UshotProzrachnost.Checked = True Then
            SetVariableProzrachnostTemp(TempProzrachnost)
        End If

        ZagruzkaFormShow = False

        'после печати открываем многостраничный файл пдф если он есть
        If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True And MultiPageFileFullPathName <> "" Then
            Dim TempFullPathName As String = MultiPageFileFullPathName & ".pdf"
            ProcessStartOpenFile(TempFullPathName)
        End If

        ' The close prompt appears only when the option is on, on the final copy pass (count 1),
        ' and when StartAutoPrint is False; answering Yes calls SubZakritDocPoslePechati.
        If ParamFormNastrProgramm.Settings.Check_ZakritFailPoslePechati.Value = True Then
            If PrintTablicaKolvoKopii = 1 Then
                If StartAutoPrint = False Then
                    If TopMostMessageBox.Show(Lang_PrintComplete & " " & Lang_PrintOtpravleno & " " & CStr(NanoKolvoDocNaPechat) & " " & Lang_FormataOv & Environment.NewLine & Environment.NewLine & MessageLang.MSGClosePrintDoc, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then SubZakritDocPoslePechati()
                End If
            End If
        End If

        SubSohranitLogPrint(NanoKolvoDocNaPechat)
        tablica_preobrazovaniya = Nothing
    End Sub
    Private Sub SubNaitiDokument(ByVal NameVkladka As String, ByVal ActivStroka As Integer, ByVal DrawingFolder As String, ByVal DrawingFullPut As String, ByVal NameDukument As String, ByVal OrientaciaLista As String, ByVal SmechenieCentrirovania As String, ByVal PrintMashtab As String, ByVal PrirostLista As String, ByVal RamkaObject As String, ByVal MashtabSPDS As Double, ByVal PerevorotLista As String, ByVal NamePrinter As String, ByVal FormatLista As String, ByVal FormatVivoda As String, ByVal PrintStil As String, ByVal DobavitShriftAvtopovorot As Boolean, ByVal KolicestvoKopii As Integer, ByVal PointX1 As Double, ByVal PointY1 As Double, ByVal PointX3 As Double, ByVal PointY3 As Double, ByVal MashtabRamki As Double, ByVal NomerZadLineByLine As Integer, ByVal StrokaNomerovListovPrint As String)
        ' Activates the drawing by full path and the tab by name, and leaves silently if either
        ' fails, so that row plots nothing. When the document, folder or tab differs from the
        ' cache, it resets the active layout's plot settings from a freshly added plot
        ' configuration, then computes the frame, optionally zooms and hands over to
        ' SubPodgotovkaPechati.
        On Error Resume Next

        If DocActivate(DrawingFullPut) = False Then Exit Sub
        If LayoutActivateByName(NameVkladka) = False Then Exit Sub
        Dim ObjectActiveLayout As Object = LayoutGetActiveObject()

        ' The printer is not part of this test; device changes are handled in
        ' SubPodgotovkaPechati.
        If NanoOldNameDukument = NameDukument And NanoOldPolniiPut = DrawingFolder And NanoOldNameVkladka = NameVkladka Then
        Else
            ' In model space the configuration is added with the model flag True, and its device
            ' is set to the row's printer before being copied onto the active layout.
            If ObjectActiveLayout.Name = "Model" Then
                Dim plotpagesetupmodel As Boolean = True
                Dim layoutEx = ThisDrawing.PlotConfigurations.add("ReversNano", plotpagesetupmodel) 'Вставляем новый шаблон в автокаде это надо сделать обязательно что бы наш шаблон скопировать и не обращаться к шаблону автокада Normal.dwg
                layoutEx = ThisDrawing.PlotConfigurations.Item("ReversNano")
                layoutEx.ConfigName = NamePrinter
                ThisDrawing.ActiveLayout.CopyFrom(layoutEx)
                ThisDrawing.ActiveLayout.CopyFrom(ThisDrawing.ActiveLayout)
                If FormPrint.Check_UshotProzrachnost.Checked = True Then PostCommand("PLOT")
            Else
                Dim layoutEx = ThisDrawing.PlotConfigurations
                ' For paper-space tabs the configuration is added with the model flag False and no
                ' device is set here; SubPodgotovkaPechati sets the device afterwards.
                layoutEx.Add("ReversNanoLayout", False)

                Dim newl = layoutEx.Item("ReversNanoLayout")
                ThisDrawing.ActiveLayout.CopyFrom(newl)

                ThisDrawing.ActiveLayout.CopyFrom(ThisDrawing.ActiveLayout) 'обновление таблицы А если не обновлять табюлицу то получаем системный а не нановский
                If FormPrint.Check_UshotProzrachnost.Checked = True Then PostCommand("PLOT")
            End If

            ' TARGETSetNul runs only for model space, after the layout reset.
            If ObjectActiveLayout.Name = "Model" Then TARGETSetNul()
        End If


        Application.DoEvents()
        Application.DoEvents()
        ' This must run before SubPodgotovkaPechati and PrintPDF, because both read the corners it
        ' stores in NanoUgolRamkiPervii and NanoUgolRamkiVtoroi.
        SubVibratRamkoi(PrirostLista, RamkaObject, MashtabSPDS, PointX1, PointY1, PointX3, PointY3, MashtabRamki)  'устанавливаем настройки промежуточные для вставки рамки с учетом отступа по заданным размерам ХУ
        ' The zoom uses the raw corner points from the table, not the grown or shrunk frame, with
        ' Z set to 0.
        If ParamFormNastrObshii.Settings.Check_ZoomPrint.Value = True Then
            Dim MinPointZoom(2) As Double
            Dim MaxPointZoom(2) As Double
            MinPointZoom(0) = PointX1
            MinPointZoom(1) = PointY1
            MinPointZoom(2) = 0
            MaxPointZoom(0) = PointX3
            MaxPointZoom(1) = PointY3
            MaxPointZoom(2) = 0
            ZoomWindow(MinPointZoom, MaxPointZoom)
        End If

        Application.DoEvents()
        Application.DoEvents()
        SubPodgotovkaPechati(NameVkladka, ObjectActiveLayout, ActivStroka, RamkaObject, DrawingFolder, NameDukument, OrientaciaLista, SmechenieCentrirovania, PrintMashtab, MashtabSPDS, PerevorotLista, NamePrinter, FormatLista, FormatVivoda, PrintStil, DobavitShriftAvtopovorot, KolicestvoKopii, MashtabRamki, NomerZadLineByLine, StrokaNomerovListovPrint)
    End Sub
    'подготовка данных для печати и назначение рамки
    Private Sub SubVibratRamkoi(ByVal PrirostLista As String, ByVal RamkaObject As String, ByVal MashtabSPDS As Double, ByVal PointX1 As Double, ByVal PointY1 As Double, ByVal PointX3 As Double, ByVal PointY3 As Double, ByVal MashtabRamki As Double)
        ' Sorts the two corners per axis and then moves them by the growth value times a scale.
        ' Example: corners (100,50) and (0,0) become (0,0) and (100,50). With growth 2 and scale
        ' 10 they become (-20,-20) and (120,70); with growth -2 they become (20,20) and (80,30).
        On Error Resume Next

        Application.DoEvents()
        Application.DoEvents()
        'подготовка переменных для вычисления координат точек рамки для вставки в PLOTWINDOW
        ReDim NanoUgolRamkiPervii(1)
        ' ReDim without Preserve clears both arrays to two zero elements before they are refilled.
        ReDim NanoUgolRamkiVtoroi(1)

        NanoUgolRamkiPervii(0) = PointX1
        NanoUgolRamkiPervii(1) = PointY1
        NanoUgolRamkiVtoroi(0) = PointX3
        NanoUgolRamkiVtoroi(1) = PointY3

        'отражаем рамку по Х
        If PointX1 > PointX3 Then
            NanoUgolRamkiPervii(0) = PointX3
            NanoUgolRamkiVtoroi(0) = PointX1
        End If

        'отражаем рамку по У
        If PointY1 > PointY3 Then
            NanoUgolRamkiPervii(1) = PointY3
            NanoUgolRamkiVtoroi(1) = PointY1
        End If

        Dim PrirostStroka As Double
        ' The adjustment runs when the row's value is not "0" or the global option is on. The
        ' global value is read after the row value, so it wins when both apply.
        If PrirostLista <> "0" Or ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then
            Dim temp_mashtab_ramki As Double = MashtabRamki
            ' When RamkaObject equals 4, the SPDS scale column replaces MashtabRamki as the
            ' multiplier.
            If RamkaObject = 4 Then temp_mashtab_ramki = CDbl_Text(CStr(MashtabSPDS))
            If PrirostLista <> "0" Then PrirostStroka = CDbl_Text(PrirostLista)
            If ParamFormNastrOptionPrint.Settings.Check_OnOfRamkaPrirachenie.Value = True Then PrirostStroka = CDbl_Text(ParamFormNastrOptionPrint.Settings.Text_RamkaPrirachenie.Value)
            ' A negative value moves both corners inward and a positive value moves them outward;
            ' zero leaves the corners unchanged.
            If PrirostStroka < 0 Then
                NanoUgolRamkiPervii(0) += Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiPervii(1) += Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiVtoroi(0) -= Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiVtoroi(1) -= Math.Abs(PrirostStroka) * temp_mashtab_ramki
            End If
            If PrirostStroka > 0 Then
                NanoUgolRamkiPervii(0) -= Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiPervii(1) -= Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiVtoroi(0) += Math.Abs(PrirostStroka) * temp_mashtab_ramki
                NanoUgolRamkiVtoroi(1) += Math.Abs(PrirostStroka) * temp_mashtab_ramki
            End If
        End If
        ReDim Preserve NanoUgolRamkiPervii(1)
        ReDim Preserve NanoUgolRamkiVtoroi(1)

        Application.DoEvents()
        Application.DoEvents()
    End Sub
    Private Sub SubPodgotovkaPechati(ByVal NameVkladka As String, ByVal ThisDrawingActiveLayout As Object, ByVal ActivStroka As Integer, ByVal RamkaObject As String, ByVal DrawingFolder As String, ByVal NameDukument As String, ByVal OrientaciaLista As String, ByVal SmechenieCentrirovania As String, ByVal PrintMashtab As String, ByVal MashtabSPDS As Double, ByVal PerevorotLista As String, ByVal NamePrinter As String, ByVal FormatLista As String, ByVal FormatVivoda As String, ByVal PrintStil As String, ByVal DobavitShriftAvtopovorot As Boolean, ByVal KolicestvoKopii As Integer, ByVal MashtabRamki As Double, ByVal NomerZadLineByLine As Integer, ByVal StrokaNomerovListovPrint As String)
        ' Configures the active layout for one sheet: an optional autorotation mark, the device,
        ' the media, the style sheet, rotation, scale, paper units, origin or centering, copies
        ' and plot options. It then calls PrintPDF. NePechatatEtuRamku becomes True when media
        ' selection raises an error, and PrintPDF then skips plotting.
        On Error Resume Next

        Dim NePechatatEtuRamku As Boolean = False

        Dim CentrirovatOblast As Boolean

        ' Starts with no pending error from earlier calls.
        Err.Clear()

        ' A text style is created from ISOCPEUR with width factor 5, and a single quote is written
        ' in that style near the frame corner.
        If DobavitShriftAvtopovorot = True Then 'если отмечено галочкой в настройках вставлять шрифт для автоповорота на каждой странице то добавляем шрифт с именем PRINTREVERS
            Dim NewShx As String = "PRINTREVERS"
            Dim OldShx As String = "ISOCPEUR"
            Dim WxoTetta As Double = 5 'ширина сплюснутости
            Dim VektorTetta As Double = 1 'направление шрифта линия рассматривается как вектор
            Dim UgolTetta As Double = 0 '0 по горизонтали, 90 по вертикали
            TextStylesAdd(NewShx, OldShx, False, False, WxoTetta, VektorTetta, UgolTetta) 'создаем шрифт, если он есть то ничего не создается

            Dim SimvoliAvtopovorot As String = "'" 'символ для автоповорота при печати
            ' Example: MashtabRamki = 100 gives text height 20 and a parameter of 1000.
            Dim VisotaText As Double = 0.2 * MashtabRamki 'высота текста
            Dim UgolText As Integer = 0 'угол поворота текста
            Dim ViravnivanieText As Integer = 1 'выравнивание текста
            Dim ParamText As Double = 10 * MashtabRamki 'высота текста или масштабный коэф
            Dim CoordGraniciX As Double
            ' X is 10 scale units left of the second corner and Y is 5 below it; with scale 100
            ' and a second corner at (4200,2970) the text goes to (3200,2470). Because the second
            ' corner is the larger one, the mark lands inside the frame near its upper-right
            ' corner.
            CoordGraniciX = NanoUgolRamkiVtoroi(0) - 5 * MashtabRamki - 5 * MashtabRamki 'тут координата отступа Х влево от ручки
            Dim CoordGraniciY As Double
            CoordGraniciY = NanoUgolRamkiVtoroi(1) - 5 * MashtabRamki 'тут координата отступа У от ручки
            TextAdd(CoordGraniciX, CoordGraniciY, ParamText, ViravnivanieText, SimvoliAvtopovorot, VisotaText, UgolText, 1, NewShx, "", "")
        End If

        ' PrintPDF stores the PDF device name in NanoOldNamePrinter, so this test matches only
        ' when the row's printer has that same name; otherwise the row's printer is set and
        ' refreshed.
        If NanoOldNameDukument = NameDukument And NanoOldPolniiPut = DrawingFolder And NanoOldNameVkladka = NameVkladka And NanoOldNamePrinter = NamePrinter Then
        Else
            ThisDrawingActiveLayout.ConfigName = NamePrinter
            ThisDrawingActiveLayout.RefreshPlotDeviceInfo()
        End If

        Application.DoEvents()
        Application.DoEvents()
        ' Media selection runs when any of document, folder, tab, printer or format differs from
        ' the cache.
        If NanoOldNameDukument = NameDukument And NanoOldPolniiPut = DrawingFolder And NanoOldNameVkladka = NameVkladka And NanoOldNamePrinter = NamePrinter And NanoOldNameFormat = FormatVivoda Then
        Else
            Dim newstr As String = FormatVivoda
            Dim ppl As Object = ThisDrawingActiveLayout.GetCanonicalMediaNames() 'задаем формат листа принтера в виде массива
            Err.Clear()
            ' With AppMarkaCAD = 2 and version 2022 or later, the format is matched against
            ' canonical names directly; otherwise it is matched against each name's localized
            ' form. If nothing matches, newstr keeps the raw format text.
            If AppMarkaCAD = 2 And AppCADVersia >= 2022 Then
                For j As Integer = 0 To ppl.Length - 1 'цикл по перебору форматов листов принтера
                    If FormatVivoda = ppl(j) Then
                        newstr = ppl(j)
                        Exit For
                    End If
                Next
            Else
                For j As Integer = 0 To ppl.Length - 1 'цикл по перебору форматов листов принтера
                    If FormatVivoda = ThisDrawingActiveLayout.GetLocaleMediaName(ppl(j)) Then
                        newstr = ppl(j)
                        Exit For
                    End If
                Next
            End If

            ' The row's format is set on the row's device so that its size can be read as w and h
            ' before the switch to the PDF device.
            ThisDrawingActiveLayout.CanonicalMediaName = newstr

            Err.Clear()

            Application.DoEvents()
            Dim h As Double, w As Double
            PlotGetPaperSize(ThisDrawingActiveLayout, w, h)
            'w = Ширина высота = h
            'нановский поиск формата

            Dim MaxPaperSize As Double = (w + h) * 2
            ' MaxPaperSize is the perimeter of the row's format, e.g. 210 by 297 gives 1014.
            Dim tempw As Double = w
            Dim temph As Double = h
            Dim PrinterName As String = "Встроенный PDF-принтер"
            If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoPrinterPDF.Value = True Then
                PrinterName = "Печать в формате PDF"
            End If
            If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoVstroeniiPDF.Value = True Then
                PrinterName = "Встроенный PDF-принтер"
            End If
            ' From here on the sheet is set up on the PDF device, using the same selection rule as
            ' in GetAllFormatPrinterPDF.
            ThisDrawingActiveLayout.ConfigName = PrinterName
            ThisDrawingActiveLayout.RefreshPlotDeviceInfo()

            ' Picks the PDF media whose perimeter is the smallest among those at least as large as
            ' the target, and stops early on an exact size match. While no candidate has been
            ' found, newstr follows the current entry, so if no entry is large enough the last one
            ' is used. Example with target 1014: an entry of 297 by 420 (1434) is taken first,
            ' then 210 by 297 (1014) replaces it and matches exactly.
            Dim MinPaperSize As Double = 1000000
            For i As Integer = 0 To ListNANOformatPDF.Length - 1
                Dim NastrPaperSize As Double
                Dim NanoW As Double = ListNANOformatPDF(i).FormatDlina
                Dim NanoH As Double = ListNANOformatPDF(i).FormatVisota
                NastrPaperSize = (NanoW + NanoH) * 2
                tempw = NanoW
                temph = NanoH
                If MinPaperSize = 1000000 Then newstr = ListNANOformatPDF(i).MediaNames
                If NastrPaperSize <= MinPaperSize Then 'поиск минимального формата
                    If NastrPaperSize >= MaxPaperSize Then 'если нашли меньший формат из массива переменных то присваиваем значение минимального формата вместо поиска нужного по округлению 
                        MinPaperSize = NastrPaperSize
                        newstr = ListNANOformatPDF(i).MediaNames
                        ' The paired comparisons amount to an exact equality test on width and
                        ' height.
                        If tempw >= w And tempw <= w Then 'если размеры совпадают то используем этот формат
                            If temph >= h And temph <= h Then
                                newstr = ListNANOformatPDF(i).MediaNames
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next

            ThisDrawingActiveLayout.CanonicalMediaName = newstr

            ' Any error since the last clear (size reading, device switch, refresh or media
            ' assignment) shows the message and marks the sheet as not to be plotted.
            If Err.Number <> 0 Then
                Dim MSGErrorTemplateSelectFormat As String = MessageLang.MSGErrorTemplateSelectFormat & FormatLista & MessageLang.MSGUkazanPrinter & NamePrinter & MessageLang.MSGUkazanFormatVivoda & FormatVivoda & """" & Environment.NewLine & Environment.NewLine & MessageLang.MSGVnutriCADNotFormat
                TopMostMessageBox.Show(MSGErrorTemplateSelectFormat, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                NePechatatEtuRamku = True
                Err.Clear()
            End If
            Application.DoEvents()
            Application.DoEvents()
        End If

        ThisDrawingActiveLayout.StyleSheet = PrintStil

        ' Rotation 1 is the default; it stays in place when the orientation is neither "Album" nor
        ' "Portrait", or when width equals height.
        ThisDrawingActiveLayout.PlotRotation = 1

        'определяем размер листа в зависимости от ориентации чертежа 
        Dim PlotH As Double
        Dim PlotW As Double
        PlotGetPaperSize(ThisDrawingActiveLayout, PlotW, PlotH)

        ' Rotation values count quarter turns. Album with W < H gives 1, or 3 when flipped 180;
        ' Album with W > H gives 0, or 2 when flipped; Portrait gives the opposite pairs.
        If OrientaciaLista = "Album" Then
            If PlotW < PlotH Then 'Width<Height->>>>
                ThisDrawingActiveLayout.PlotRotation = 1
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 3
                Else
                End If
            ElseIf PlotW > PlotH Then
                ThisDrawingActiveLayout.PlotRotation = 0
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 2
                Else
                End If
            End If
        ElseIf OrientaciaLista = "Portrait" Then
            If PlotW < PlotH Then 'Width<Height->>>>
                ThisDrawingActiveLayout.PlotRotation = 0
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 2
                Else
                End If
            ElseIf PlotW > PlotH Then
                ThisDrawingActiveLayout.PlotRotation = 1
                If PerevorotLista = "180" Then
                    ThisDrawingActiveLayout.PlotRotation = 3
                Else
                End If
            End If
        End If

        Application.DoEvents()
        Application.DoEvents()

        ' The plot is fitted to paper when the scale text is a fit keyword, lacks ":", is "None"
        ' or is empty; otherwise it is parsed as a custom ratio.
        If PrintMashtab = Lang_Vpisat Or PrintMashtab.Contains(":") = False Or PrintMashtab = "Вписать" Or PrintMashtab = "Vpisat" Or PrintMashtab = "None" Or PrintMashtab = "" Then
            ThisDrawingActiveLayout.StandardScale = 0
        Else
            ThisDrawingActiveLayout.UseStandardScale = False
            Dim MashtabArray() As String
            ' Example: "1:100" gives 1 and 100. With scale accounting on and MashtabRamki = 2, the
            ' second value becomes 200. When RamkaObject equals 4, an SPDS scale of 0.5 doubles
            ' the first value, and a scale of 5 multiplies the second by 5.
            MashtabArray = PrintMashtab.Split(New String() {":"}, StringSplitOptions.None)
            Dim Mashtab1 As Double = CDbl_Text(MashtabArray(0))
            Dim Mashtab2 As Double = CDbl_Text(MashtabArray(1))

            If ParamFormNastrOptionPrint.Settings.Check_UchetMashtabPriPechati.Value = True Then 'учет масштаба при печати
                Mashtab2 = Mashtab2 * MashtabRamki
            End If

            If RamkaObject = 4 Then
                If MashtabSPDS < 1 Then
                    Mashtab1 = Mashtab1 * (1 / MashtabSPDS)
                    Mashtab2 = Mashtab2
                Else
                    Mashtab1 = Mashtab1
                    Mashtab2 = Mashtab2 * MashtabSPDS
                End If
            End If
            ThisDrawingActiveLayout.SetCustomScale(Mashtab1, Mashtab2)
            ' Regenerates the view after a custom scale is applied; the fit branch does not do
            ' this.
            RegenActiveViewport(False)
        End If

        Application.DoEvents()
        Application.DoEvents()
        On Error Resume Next
        'задаем единицы листа для активной вкладки
        For Each ObjectLayout As Object In ThisDrawing.Layouts
            If ThisDrawingActiveLayout.Name = ObjectLayout.Name Then
                If FormShablon.Radio_MM.Checked = True Then
                    ObjectLayout.PaperUnits = 1
                Else
                    ObjectLayout.PaperUnits = 0
                End If
            End If
        Next

        Application.DoEvents()
        Application.DoEvents()
        ' Centering is used when the offset text is a centre keyword, lacks "/", is "None" or is
        ' empty. Otherwise "X/Y" sets the plot origin. For example, "10/5" gives (10,5) for
        ' Portrait with W < H or Album with W > H, and (5,10) for the other two cases. When width
        ' equals height the origin stays (0,0).
        If SmechenieCentrirovania = LangAllModul.Lang_Centr Or SmechenieCentrirovania.Contains("/") = False Or SmechenieCentrirovania = "Центр" Or SmechenieCentrirovania = "Centr" Or SmechenieCentrirovania = "None" Or SmechenieCentrirovania = "" Then
            CentrirovatOblast = True
        Else
            Dim SmeshchenieArray() As String
            SmeshchenieArray = SmechenieCentrirovania.Split(New String() {"/"}, StringSplitOptions.None)
            Dim SmechenieX As Double = CDbl_Text(SmeshchenieArray(0))
            Dim SmechenieY As Double = CDbl_Text(SmeshchenieArray(1))
            Dim Checkpoint(1) As Double
            If OrientaciaLista = "Portrait" Then
                If PlotW < PlotH Then 'Width<Height->>>>
                    Checkpoint(0) = 0 + SmechenieX
                    Checkpoint(1) = 0 + SmechenieY
                ElseIf PlotW > PlotH Then
                    Checkpoint(0) = 0 + SmechenieY
                    Checkpoint(1) = 0 + SmechenieX
                End If
            End If

            If OrientaciaLista = "Album" Then
                If PlotW < PlotH Then 'Width<Height->>>>
                    Checkpoint(0) = 0 + SmechenieY
                    Checkpoint(1) = 0 + SmechenieX
                ElseIf PlotW > PlotH Then
                    Checkpoint(0) = 0 + SmechenieX
                    Checkpoint(1) = 0 + SmechenieY
                End If
            End If
            ThisDrawingActiveLayout.PlotOrigin = Checkpoint
            CentrirovatOblast = False
        End If

        Application.DoEvents()
        Application.DoEvents()
        ' Set to 1 first so that, if assigning the row's count fails and is skipped, one copy
        ' remains.
        ThisDrawing.Plot.NumberOfCopies = 1
        On Error Resume Next
        ThisDrawing.Plot.NumberOfCopies = KolicestvoKopii

        Application.DoEvents()
        Application.DoEvents()
        ' Lineweight, style, hidden-object, viewport-border, viewport-order and lineweight-scaling
        ' flags change only when Check_VipolnitOptionPrint is on; otherwise the layout keeps its
        ' current values.
        If ParamFormNastrOptionPrint.Settings.Check_VipolnitOptionPrint.Value = True Then
            If ParamFormNastrOptionPrint.Settings.Check_VesLinii.Value = True Then
                ThisDrawingActiveLayout.PlotWithLineweights = True
            Else
                ThisDrawingActiveLayout.PlotWithLineweights = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_StilPrint.Value = True Then
                ThisDrawingActiveLayout.PlotWithPlotStyles = True
            Else
                ThisDrawingActiveLayout.PlotWithPlotStyles = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_SkriObjectList.Value = True Then
                ThisDrawingActiveLayout.PlotHidden = True
            Else
                ThisDrawingActiveLayout.PlotHidden = False
            End If
            If ParamFormNastrOptionPrint.Settings.Check_PrintGranicaViewport.Value = True Then
                ThisDrawingActiveLayout.PlotViewportBorders = True
            Else
                ThisDrawingActiveLayout.PlotViewportBorders = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_ObjectListaPoslednimi.Value = True Then
                ThisDrawingActiveLayout.PlotViewportsFirst = True
            Else
                ThisDrawingActiveLayout.PlotViewportsFirst = False
            End If

            If ParamFormNastrOptionPrint.Settings.Check_MashtabirovatVesLinii.Value = True Then
                ThisDrawingActiveLayout.ScaleLineweights = True
            Else
                ThisDrawingActiveLayout.ScaleLineweights = False
            End If
        End If

        Application.DoEvents()
        Application.DoEvents()
        'переносим видовые экраны на слой который не печатается (не Model)
        If ParamFormNastrOptionPrint.Settings.Check_NoPrintLineViewport.Value = True Then
            ' Model space is skipped, since it has no layout viewports to move.
            If NameVkladka <> "Model" Then ViewportPerenestiNaNoPrintSloi(NameVkladka) 'устанавливаем слой который не печатается в автокаде
        End If

        Application.DoEvents()
        Application.DoEvents()
        If ParamFormNastrObshii.Settings.Check_Regen.Value = True Then RegenActiveViewport(False)

        Application.DoEvents()
        Application.DoEvents()
        ' The frame corners reach PrintPDF through the module fields, not as arguments.
        PrintPDF(ThisDrawingActiveLayout, NameVkladka, ActivStroka, NameDukument, DrawingFolder, FormatVivoda, NePechatatEtuRamku, CentrirovatOblast, NomerZadLineByLine, StrokaNomerovListovPrint)
    End Sub
    'подготовка завершена
    Private Sub PrintPDF(ByVal ThisDrawingActiveLayout As Object, ByVal NameVkladka As String, ByVal ActivStroka As Integer, ByVal NameDukument As String, ByVal DrawingFolder As String, ByVal FormatVivoda As String, ByVal NePechatatEtuRamku As Boolean, ByVal CentrirovatOblast As Boolean, ByVal NomerZadLineByLine As Integer, ByVal StrokaNomerovListovPrint As String)
        ' Updates the caches, applies the window and plot type, builds the file name and target
        ' folder, plots to file on the PDF device and advances the sheet number. When
        ' NePechatatEtuRamku is True, only the caches and window are updated and no file is
        ' written.
        On Error Resume Next

        Dim NanoPutSaveFilePDF As String
        Dim StrokaNameFile As String = ParamFormNastrPrintPUBLISH.Settings.Text_StrokaNameFile.Value
        Dim Razdelitel As String = ParamFormNastrPrintPUBLISH.Settings.Text_Razdelitel.Value

        'запоминаем переменные что бы не делать процедуру  если они не изменилась (ускорение работы)
        NanoOldNameDukument = NameDukument
        ' The caches are updated even when the sheet is not plotted, so the next row on the same
        ' document and tab skips the layout reset. NanoOldNameFormat changes only on success, so a
        ' failed format is looked up again.
        NanoOldNameVkladka = NameVkladka
        NanoOldPolniiPut = DrawingFolder
        ' Stores the PDF device name using the same selection as GetAllFormatPrinterPDF; this is
        ' the name SubPodgotovkaPechati compares against the row's printer.
        NanoOldNamePrinter = "Встроенный PDF-принтер"
        If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoPrinterPDF.Value = True Then
            NanoOldNamePrinter = "Печать в формате PDF"
        End If
        If ParamFormNastrPrintPUBLISH.Settings.Radio_NanoVstroeniiPDF.Value = True Then
            NanoOldNamePrinter = "Встроенный PDF-принтер"
        End If
        If NePechatatEtuRamku = False Then NanoOldNameFormat = FormatVivoda

        ' Copies the corners into fresh two-element arrays before passing them as the plot window.
        Dim TempUgolPervii(1) As Double
        Dim TempUgolVtoroi(1) As Double
        TempUgolPervii(0) = NanoUgolRamkiPervii(0)
        TempUgolPervii(1) = NanoUgolRamkiPervii(1)
        TempUgolVtoroi(0) = NanoUgolRamkiVtoroi(0)
        TempUgolVtoroi(1) = NanoUgolRamkiVtoroi(1)
        ThisDrawingActiveLayout.SetWindowToPlot(TempUgolPervii, TempUgolVtoroi)
        ' PlotType 4 selects window plotting, which uses the window set just above.
        ThisDrawingActiveLayout.PlotType = 4

        'центрирование двойное
        ThisDrawingActiveLayout.CenterPlot = CentrirovatOblast

        Application.DoEvents()
        Application.DoEvents()
        Dim doclaylist() As String 'создаем массив для вставки в функцию SetLayoutsToPlot
        If NePechatatEtuRamku = False Then

            ' A one-element list restricts the plot to the active layout.
            ReDim Preserve doclaylist(0)
            doclaylist(0) = ThisDrawingActiveLayout.Name
            ThisDrawing.Plot.SetLayoutsToPlot(doclaylist)
            Dim MultiPagePDF As Boolean 'многостраничный пдф файл
            If ParamFormNastrPrintPUBLISH.Settings.Check_MultiPageFile.Value = True Then
                MultiPagePDF = True
            Else
                MultiPagePDF = False
            End If

            ' PlotSetting is read for this layout and its IfFileExist and RunPDFApp are changed;
            ' it is written back before plotting only when AppCADVersia is 2021 or later.
            Dim PlotSetting = ThisDrawing.Plot.CustomPlotSettings(ThisDrawingActiveLayout)
            If MultiPagePDF = True Then
                ' In multi-page mode the name is built only for the first sheet of a batch, using
                ' that sheet's row; the other sheets of the batch reuse it.
                If NanoNewKomandaPrint = True Then
                    NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                End If
                If AppCADVersia >= 2021 Then
                    PlotSetting.IfFileExist = 3 'перезаписываем файл
                End If
                PlotSetting.RunPDFApp = False
            Else 'если файлы одностраничные то оставляем настройки
                ' In single-file mode every sheet gets a new name, and whether the PDF opens after
                ' plotting follows Check_OpenFilePDF.
                NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                If ParamFormNastrPrintPUBLISH.Settings.Check_OpenFilePDF.Value = True Then
                    PlotSetting.RunPDFApp = True
                Else
                    PlotSetting.RunPDFApp = False
                End If
            End If

            ' The default target is the drawing's own folder. The save-beside option keeps this
            ' path, and the two options below replace it.
            Dim NanoFullPathNameFilePDF As String = IO.Path.Combine(DrawingFolder, NanoNameFilePDF)
            If ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileVozle.Value = True Then ' Сохранять файлы рядом с узлом.\
                'проверка наличия папки куда сохраняем пдф файл
            End If
            ' For a fixed folder the folder is created if missing, and DrawingFolder is reassigned
            ' so that the rebuilt name is checked for collisions in the target folder, not the
            ' drawing's folder.
            If ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileToFolder.Value = True Then  '    Сохранять файлы в указанную папку.	
                NanoPutSaveFilePDF = ParamFormNastrPrintPUBLISH.Settings.Text_PutSaveKuda.Value
                If Unicode.UnicodeNaitiPapku(NanoPutSaveFilePDF) = False Then
                    Unicode.UnicodeSozdatFolder(NanoPutSaveFilePDF)
                End If
                DrawingFolder = NanoPutSaveFilePDF
                If MultiPagePDF = True Then
                    If NanoNewKomandaPrint = True Then
                        NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                    End If
                    PlotSetting.RunPDFApp = False
                Else 'если файлы одностраничные то оставляем настройки
                    NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                    If ParamFormNastrPrintPUBLISH.Settings.Check_OpenFilePDF.Value = True Then
                        PlotSetting.RunPDFApp = True
                    Else
                        PlotSetting.RunPDFApp = False
                    End If
                End If
                NanoFullPathNameFilePDF = IO.Path.Combine(NanoPutSaveFilePDF, NanoNameFilePDF)
            End If
            If ParamFormNastrPrintPUBLISH.Settings.Radio_SaveFileToSubFolder.Value = True Then  '  Сохранять файлы в подпапку
                ' The subfolder is combined with the current DrawingFolder, so a drawing folder D
                ' and a subfolder name S give D\S, which is created if missing.
                NanoPutSaveFilePDF = IO.Path.Combine(DrawingFolder, ParamFormNastrPrintPUBLISH.Settings.Text_NamePapkaSavePDF.Value)
                If Unicode.UnicodeNaitiPapku(NanoPutSaveFilePDF) = False Then
                    Unicode.UnicodeSozdatFolder(NanoPutSaveFilePDF)
                End If
                DrawingFolder = NanoPutSaveFilePDF
                If MultiPagePDF = True Then
                    If NanoNewKomandaPrint = True Then
                        NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                    End If
                    PlotSetting.RunPDFApp = False
                Else 'если файлы одностраничные то оставляем настройки
                    NanoNameFilePDF = GetNameFilePUBLISHNano(StrokaNameFile, ActivStroka, NanoNomerPoPoradku, DrawingFolder, Razdelitel, NomerZadLineByLine, StrokaNomerovListovPrint)
                    If ParamFormNastrPrintPUBLISH.Settings.Check_OpenFilePDF.Value = True Then
                        PlotSetting.RunPDFApp = True
                    Else
                        PlotSetting.RunPDFApp = False
                    End If
                End If
                NanoFullPathNameFilePDF = IO.Path.Combine(NanoPutSaveFilePDF, NanoNameFilePDF)
            End If

            FileDlinaProverka255(NanoFullPathNameFilePDF)

            If AppCADVersia >= 2021 Then ThisDrawing.Plot.CustomPlotSettings(ThisDrawingActiveLayout) = PlotSetting
            ' Versions before 2010 use the one-argument PlotToFile; later versions also pass the
            ' PDF device name.
            If AppCADVersia < 2010 Then
                ThisDrawing.Plot.PlotToFile(NanoFullPathNameFilePDF)
            Else
                ThisDrawing.Plot.PlotToFile(NanoFullPathNameFilePDF, NanoOldNamePrinter)
            End If
            ' Incremented once per written sheet, so in single-file mode the next name gets the
            ' next number; in multi-page mode only the first name of a batch uses it.
            NanoNomerPoPoradku = NanoNomerPoPoradku + 1 'НУМЕРАЦИЯ ЛИСТОВ только после создания PDF

            ' Stored without the extension; SubPrintTablica adds ".pdf" before opening.
            MultiPageFileFullPathName = NanoFullPathNameFilePDF

            ' From here on, in multi-page mode, the rest of the batch reuses NanoNameFilePDF until
            ' ViborParamPrint sets the flag again.
            NanoNewKomandaPrint = False

        End If

        Err.Clear()
        Application.DoEvents()
    End Sub
    'формирование имени файла ПДФ с проверкой наличия файла
    Private Function GetNameFilePUBLISHNano(ByVal StrokaNomerov As String, ByVal StrokaTablica As Integer, ByVal NanoNomerPoPoradku As Integer, ByVal DrawingFolder As String, ByVal Razdelitel As String, ByVal NomerZadLineByLine As Integer, ByVal StrokaNomerovListovPrint As String) As String
        ' Builds the name without extension: GetName on the numbering object, then
        ' CpecSimvolZamenaWindows, then an optional sheet list and group number, then collision
        ' handling in DrawingFolder.
        On Error Resume Next

        Dim DopustimoeNazvnaieNadpisi As Boolean = True
        Dim readstr As String = ""
        readstr = FormNastrPrintPUBLISHControl_NomerName.GetName(FormPrint.Print1Tablica, StrokaNomerov, StrokaTablica, NanoNomerPoPoradku, Razdelitel, DopustimoeNazvnaieNadpisi, "", "")
        readstr = CpecSimvolZamenaWindows(readstr)
        If ParamFormNastrPrintPUBLISH.Settings.Check_DobavitNomerListov.Value = True Then
            ' Example: a collected list "1,3," adds " 1,3".
            readstr = readstr & " " & StrokaNomerovListovPrint.Trim(","c)
        End If
        If FormPrint.Check_PublishByLine.Checked = True And FormPrint.Check_PublishByLine.Enabled = True Then
            ' In by-line or by-task mode the group number is appended, e.g. "Name - 2"; in by-file
            ' mode and with no grouping it is not.
            readstr = readstr & " - " & NomerZadLineByLine
        End If
        If FormPrint.Check_PublishByZadanie.Checked = True And FormPrint.Check_PublishByZadanie.Enabled = True Then
            readstr = readstr & " - " & NomerZadLineByLine
        End If

        ' When the name already exists, the replace option returns it unchanged so the plot
        ' overwrites it. Otherwise suffixes "(1)", "(2)" and so on are tried up to 10000, and the
        ' first free one is used; for example, with "A.pdf" and "A(1).pdf" present the result is
        ' "A(2)". If every suffix is taken, the base name is returned.
        If Unicode.UnicodeNaitiFail(IO.Path.Combine(DrawingFolder, readstr & ".pdf")) = True Then
            If ParamFormNastrPrintPUBLISH.Settings.Check_ZamenaFailov.Value = True Then 'заменяем файлы и не добавляем номера
                Return readstr
            Else
                Dim NomerFaila As Integer = 1
                Do
                    If Unicode.UnicodeNaitiFail(IO.Path.Combine(DrawingFolder, readstr & "(" & NomerFaila & ")" & ".pdf")) = False Then
                        readstr = readstr & "(" & NomerFaila & ")"
                        Exit Do
                    End If
                    NomerFaila = NomerFaila + 1
                Loop While NomerFaila <= 10000
            End If
        End If

        Return readstr
    End Function


End Module
