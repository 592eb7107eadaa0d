' Fills two per-row columns of a numeration table from runs of rows that share a group value. A
' row with format type 1 starts a run, and the rows after it with the same group and type 1 or 2
' join it. Every row of the run gets the run's page count, and only the head row is marked "True"
' for having further sheets. Rows without a group, and type-0 rows, have both cells cleared.
Imports jalrorio.torvolio

Module FormNumerationGetCountVtorihListovModul

    Sub GetCountVtorihListov(ByRef FormNumeration As FormTempNumeration)
        With FormNumeration
            For i = 0 To .Tablica.Rows.Count - 1
                Dim currentGroupNumber As String = CStr_IsNothingNullEmptyTo0(.Tablica(NCGruppa, i).Value)
                If String.IsNullOrEmpty(currentGroupNumber) Then
                    .Tablica(NCCountVtorihListov, i).Value = ""
                    .Tablica(NCEstVtoriiListi, i).Value = ""
                    Continue For
                End If
                Dim lisTt As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, i).Value)
                If lisTt = 1 Then ' Форматка первого листа
                    Dim countSheets As Integer = 0
                    Dim j As Integer
                    ' Counts the following rows of the same group with type 1 or 2 and stops at
                    ' the first row that differs, so a later type-1 row in the same group extends
                    ' this run instead of starting a new one.
                    For j = i + 1 To .Tablica.Rows.Count - 1
                        Dim gruPpa As String = CStr_IsNothingNullEmptyTo0(.Tablica(NCGruppa, j).Value)
                        If gruPpa <> currentGroupNumber Then Exit For
                        Dim listTyp As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, j).Value)
                        If listTyp <> 2 And listTyp <> 1 Then Exit For
                        countSheets += 1
                    Next
                    ' Example: a head followed by two matching rows gives countSheets 2, so 3 is
                    ' written to all three rows and "True" only to the head; a head with no
                    ' matching rows gets 1 and "False".
                    Dim countPages As Integer = countSheets + 1
                    .Tablica(NCCountVtorihListov, i).Value = countPages
                    .Tablica(NCEstVtoriiListi, i).Value = If(countSheets > 0, "True", "False")
                    For k = i + 1 To i + countSheets
                        If k < .Tablica.Rows.Count Then
                            Dim gruPpa As String = CStr_IsNothingNullEmptyTo0(.Tablica(NCGruppa, k).Value)
                            If gruPpa = currentGroupNumber Then
                                Dim listTyp As Integer = CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, k).Value)
                                If listTyp = 2 Or listTyp = 1 Then
                                    .Tablica(NCCountVtorihListov, k).Value = countPages
                                    .Tablica(NCEstVtoriiListi, k).Value = "False"
                                End If
                            End If
                        End If
                    Next
                    ' Moving the loop counter past the run stops its rows from being handled
                    ' again, either as heads or as type-2 rows.
                    i += countSheets
                ElseIf lisTt = 2 Then
                    ' A type-2 row reaches this branch only when no type-1 head comes before it in
                    ' its group run; an existing count in the row is kept.
                    If String.IsNullOrEmpty(.Tablica(NCCountVtorihListov, i).Value) Then ' Если вторые листы
                        .Tablica(NCCountVtorihListov, i).Value = ""
                        .Tablica(NCEstVtoriiListi, i).Value = ""
                    End If
                ElseIf lisTt = 0 Then ' Перед первыми листами
                    .Tablica(NCCountVtorihListov, i).Value = ""
                    .Tablica(NCEstVtoriiListi, i).Value = ""
                End If
            Next
        End With
    End Sub


End Module
