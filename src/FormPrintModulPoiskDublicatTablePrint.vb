' Removes duplicate print-frame rows from the FormPrint table and returns how many were removed.
' PoiskDublicatTablePrint compares each row with every row at a lower index on size, position and
' print settings, and deletes the lower-index copy. When the Check_TolkoVneshiiRamka setting is
' on, it then calls PoiskDublicatBlockLine, which keeps only the larger frame among block rows
' that share a handle, block name, tab and document. Both passes walk the table from the bottom
' up, drive the shared Zagruzka progress fields and stop when Prervat is set.
Imports jalrorio.ModulAPIPublic

Module FormPrintModulPoiskDublicatTablePrint
    ''' <summary>
    ''' Returns 0 without touching the table when it is empty or when the Check_IgnorDublicatRamka
    ''' setting is off.
    ''' </summary>
    Public Function PoiskDublicatTablePrint() As Integer
        ' On Error Resume Next
        Dim PrintZapisEtoDublikat = 0

        Dim PrintTable = FormPrint.Print1Tablica

        Dim PrintVsegoStrok = 0

        Dim CountIntFindBlocks = 0

        PrintVsegoStrok = PrintTable.RowCount

        If PrintVsegoStrok = 0 Then Exit Function

        If Not ParamFormNastrObshii.Settings.Check_IgnorDublicatRamka.Value Then Exit Function

        ZagruzkaNameProcess = Lang_PoiskDublikatov
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ZagruzkaMaximum = PrintVsegoStrok
        ZagruzkaFormShow = True

        For PrintCount = PrintVsegoStrok - 1 To 0 Step -1
            ZagruzkaItemProgressBar += 1
            ' Cancelling hides the progress form and exits with the default return of 0, but any
            ' rows already deleted stay deleted.
            If Prervat Then
                ZagruzkaFormShow = False
                Exit Function
            End If

            ' The current row's values are read once, before the inner loop, so they remain valid
            ' after other rows are removed.
            Dim PrintZnacDlina = PrintTable.Item(StolbecPoiskKopiaCeloeRamkaDlina, PrintCount).Value
            Dim PrintZnacVisota = PrintTable.Item(StolbecPoiskKopiaCeloeRamkaVisota, PrintCount).Value
            Dim PrintZnacPoiskX = PrintTable.Item(StolbecPoiskKopiaCeloeMaxZnacX, PrintCount).Value
            Dim PrintZnacPoiskY = PrintTable.Item(StolbecPoiskKopiaCeloeMaxZnacY, PrintCount).Value
            Dim PrintZnacNameVkladka = PrintTable.Item(StolbecNameVkladka, PrintCount).Value
            Dim PrintZnacDrawFullPut = PrintTable.Item(StolbecDrawingFullPut, PrintCount).Value
            Dim PrintZnacPrinter = PrintTable.Item(StolbecPrinter, PrintCount).Value
            Dim PrintZnacPechatNaListe = PrintTable.Item(StolbecPechatNaListe, PrintCount).Value
            Dim PrintZnacStilPechati = PrintTable.Item(StolbecStilPechati, PrintCount).Value
            Dim PrintZnacZadanie = PrintTable.Item(StolbecZadanie, PrintCount).Value

            For PrintCountChek = PrintCount - 1 To 0 Step -1
                If PrintCountChek > PrintVsegoStrok - 1 Then Exit For

                If Not PrintZnacDlina = PrintTable.Item(StolbecPoiskKopiaCeloeRamkaDlina, PrintCountChek).Value Then Continue For
                If Not PrintZnacVisota = PrintTable.Item(StolbecPoiskKopiaCeloeRamkaVisota, PrintCountChek).Value Then Continue For
                ' Positions match within one unit: X values of 100 and 101 count as equal, while
                ' 100 and 102 do not.
                If Math.Abs(PrintZnacPoiskX - PrintTable.Item(StolbecPoiskKopiaCeloeMaxZnacX, PrintCountChek).Value) > 1 Then Continue For
                If Math.Abs(PrintZnacPoiskY - PrintTable.Item(StolbecPoiskKopiaCeloeMaxZnacY, PrintCountChek).Value) > 1 Then Continue For
                If Not PrintZnacNameVkladka = PrintTable.Item(StolbecNameVkladka, PrintCountChek).Value Then Continue For
                If Not PrintZnacDrawFullPut = PrintTable.Item(StolbecDrawingFullPut, PrintCountChek).Value Then Continue For
                If Not PrintZnacPrinter = PrintTable.Item(StolbecPrinter, PrintCountChek).Value Then Continue For
                If Not PrintZnacPechatNaListe = PrintTable.Item(StolbecPechatNaListe, PrintCountChek).Value Then Continue For
                If Not PrintZnacStilPechati = PrintTable.Item(StolbecStilPechati, PrintCountChek).Value Then Continue For
                ' The job column is compared only when Check_DobavitVtablicu is ticked; otherwise
                ' rows that differ only in their job still count as duplicates.
                If FormPrint.Check_DobavitVtablicu.Checked Then
                    If Not PrintZnacZadanie = PrintTable.Item(StolbecZadanie, PrintCountChek).Value Then Continue For
                End If

                PrintTable.Rows.RemoveAt(PrintCountChek)

                ' Deleting a lower-index row shifts the current row down by one. For example, with
                ' rows 0 to 3, a current row of 3 and a duplicate at 1, the current row moves to
                ' index 2 and PrintCount becomes 2. The outer Next then visits index 1, which
                ' holds the row that was at 2, so no row is skipped.
                PrintCount -= 1

                PrintZapisEtoDublikat += 1
                CountIntFindBlocks += 1
            Next
        Next

        If ParamFormNastrShtampBlock.Settings.Check_TolkoVneshiiRamka.Value Then
            ' The block pass reads the already reduced table, and its count is added to this
            ' pass's count.
            PrintZapisEtoDublikat += PoiskDublicatBlockLine()
        End If

        Return PrintZapisEtoDublikat

    End Function

    ''' <summary>
    ''' Only rows whose frame object is a block take part. It returns 0 on an empty table or on
    ''' cancel, and otherwise the number of rows deleted.
    ''' </summary>
    Public Function PoiskDublicatBlockLine() As Integer
        ' On Error Resume Next
        Dim PrintZapisEtoDublikat = 0

        Dim PrintTable = FormPrint.Print1Tablica

        Dim PrintVsegoStrok = 0

        Dim CountIntFindBlocks = 0

        PrintVsegoStrok = PrintTable.RowCount

        If PrintVsegoStrok = 0 Then Exit Function

        ZagruzkaNameProcess = Lang_PoiskDublikatovInBlock
        ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = ""
        ZagruzkaMaximum = PrintVsegoStrok
        ZagruzkaFormShow = True

        For PrintCount = PrintVsegoStrok - 1 To 0 Step -1
            ZagruzkaItemProgressBar += 1
            If Prervat Then
                ZagruzkaFormShow = False
                Exit Function
            End If

            If Not PrintTable.Item(StolbecRamkaObject, PrintCount).Value = TypObjRamka.Block Then Continue For

            Dim PrintZnacBlockHwnd = PrintTable.Item(StolbecRamkaBlockHWND, PrintCount).Value
            Dim PrintZnacBlockNameBlok = PrintTable.Item(StolbecNameBlokU, PrintCount).Value
            Dim PrintZnacBlockNameVkladka = PrintTable.Item(StolbecNameVkladka, PrintCount).Value
            Dim PrintZnacBlockNameDoc = PrintTable.Item(StolbecNameDoc, PrintCount).Value

            For PrintCountChek = PrintCount - 1 To 0 Step -1
                If PrintCountChek > PrintVsegoStrok - 1 Then Exit For

                If Not PrintTable.Item(StolbecRamkaObject, PrintCountChek).Value = TypObjRamka.Block Then Continue For
                If Not PrintZnacBlockHwnd = PrintTable.Item(StolbecRamkaBlockHWND, PrintCountChek).Value Then Continue For
                If Not PrintZnacBlockNameBlok = PrintTable.Item(StolbecNameBlokU, PrintCountChek).Value Then Continue For
                If Not PrintZnacBlockNameVkladka = PrintTable.Item(StolbecNameVkladka, PrintCountChek).Value Then Continue For
                If Not PrintZnacBlockNameDoc = PrintTable.Item(StolbecNameDoc, PrintCountChek).Value Then Continue For

                ' The current row is kept if it is at least as wide or at least as tall as the
                ' earlier row. For example, a current 420 by 297 frame against an earlier 210 by
                ' 297 frame deletes the earlier row. A current 210 by 148 frame against an earlier
                ' 420 by 297 frame deletes the current row.
                If (PrintTable.Item(StolbecPoiskKopiaCeloeRamkaDlina, PrintCount).Value >= PrintTable.Item(StolbecPoiskKopiaCeloeRamkaDlina, PrintCountChek).Value Or
                    PrintTable.Item(StolbecPoiskKopiaCeloeRamkaVisota, PrintCount).Value >= PrintTable.Item(StolbecPoiskKopiaCeloeRamkaVisota, PrintCountChek).Value) Then
                    PrintTable.Rows.RemoveAt(PrintCountChek)

                    PrintCount -= 1

                    PrintZapisEtoDublikat += 1
                    CountIntFindBlocks += 1
                Else
                    ' Rows at lower indices keep their positions, so PrintCount needs no
                    ' correction. Leaving the inner loop stops any further comparisons against the
                    ' deleted row.
                    PrintTable.Rows.RemoveAt(PrintCount)

                    PrintZapisEtoDublikat += 1
                    CountIntFindBlocks += 1
                    Exit For
                End If
            Next
        Next

        Return PrintZapisEtoDublikat
    End Function
End Module
