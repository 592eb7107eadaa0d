' Fills the A4 summary grid from the print table and estimates how many A4 sheets each row's frame
' area amounts to. Rows are copied first. A second pass then reads each size back, divides it by
' the print table's scale at the same row index and divides the area by the A4 area. A final row
' holds the total. The public column indices below must match the grid's column order.
Option Explicit On

Module FormVsegoA4Modul
    Public VsegoA4ColumnNameFile As Int32 = 0
    Public VsegoA4ColumnFormat As Int32 = 1
    Public VsegoA4ColumnDlina As Int32 = 2
    Public VsegoA4ColumnVisota As Int32 = 3
    Public VsegoA4ColumnA4 As Int32 = 4

    Public Sub SubStartVsegoA4(ByVal FormVsegoA4 As FormTempVsegoA4)
        ' A failing conversion or cell access skips only that statement, so the remaining rows are
        ' still filled.
        On Error Resume Next
        ' When the print table is empty nothing is cleared, and the grid keeps its previous rows.
        If FormPrint.Print1Tablica.RowCount = 0 Then Exit Sub

        With FormVsegoA4
            .Tablica.Rows.Clear()

            For RowI As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
                .Tablica.Rows.Add("")
                .Tablica(VsegoA4ColumnNameFile, RowI).Value = FormPrint.Print1Tablica(StolbecNameDoc, RowI).Value
                .Tablica(VsegoA4ColumnFormat, RowI).Value = FormPrint.Print1Tablica(StolbecFormatLista, RowI).Value
                .Tablica(VsegoA4ColumnDlina, RowI).Value = FormPrint.Print1Tablica(StolbecPoiskKopiaCeloeRamkaDlina, RowI).Value
                .Tablica(VsegoA4ColumnVisota, RowI).Value = FormPrint.Print1Tablica(StolbecPoiskKopiaCeloeRamkaVisota, RowI).Value
            Next

            Dim ItogA4 As Int32 = 0
            For RowI As Integer = 0 To .Tablica.Rows.Count - 1
                Dim Mashtab As Double = torvolio.API.CDbl_Text(FormPrint.Print1Tablica(StolbecMashtabRamki, RowI).Value)
                ' A zero or NaN scale is treated as 1, so the divisions below cannot produce
                ' infinity or NaN.
                If Mashtab = 0 OrElse Double.IsNaN(Mashtab) Then Mashtab = 1

                Dim Dlina As Double = torvolio.API.CDbl_Text(.Tablica(VsegoA4ColumnDlina, RowI).Value)
                Dim Visota As Double = torvolio.API.CDbl_Text(.Tablica(VsegoA4ColumnVisota, RowI).Value)

                Dlina = Dlina / Mashtab
                Visota = Visota / Mashtab

                Dim PloshadRamki As Double = Dlina * Visota
                ' 297 by 210 are the A4 sides in millimetres, an area of 62370. A 594 by 420 frame
                ' at scale 1 gives 249480 / 62370 = 4. At scale 2 it becomes 297 by 210, giving 1.
                Dim A4 As Double = 297 * 210
                Dim PloshadN As Double = PloshadRamki / A4
                ' CInt rounds to the nearest integer with halves to even, so a frame under half an
                ' A4 counts 0 and 2.5 counts 2.
                .Tablica(VsegoA4ColumnA4, RowI).Value = CInt(PloshadN)
                ItogA4 += CInt(PloshadN)
            Next
            ' A total of 0 is shown as 1.
            If ItogA4 = 0 Then ItogA4 = 1
            .Tablica.Rows.Add("")
            ' The totals row puts its label in the height column and the sum in the A4 column.
            .Tablica(VsegoA4ColumnVisota, .Tablica.Rows.Count - 1).Value = Lang_Itogo & ":"
            .Tablica(VsegoA4ColumnA4, .Tablica.Rows.Count - 1).Value = ItogA4
        End With

    End Sub

End Module
