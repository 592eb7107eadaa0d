Imports jalrorio.torvolio.API

Module FormNumerationGetGrupiFormatModul
    ''' <summary>
    ''' Numbers groups in column NCGruppa from 1 upward, based on the format type in NCTypFormat.
    ''' When Check_SplitByLine is checked, each run of rows with the same NCLine value is grouped on
    ''' its own, but group numbers keep counting across runs.
    ''' </summary>
    Sub GetGrupiFormat(ByRef FormNumeration As FormTempNumeration)
        With FormNumeration
            ' With no rows there is nothing to number.
            If .Tablica.RowCount = 0 Then Exit Sub

            Dim CurrentGroup As Integer = 1
            Dim ProcessedRows As New List(Of Integer)()

            ' Сброс номеров групп
            For i As Integer = 0 To .Tablica.RowCount - 1
                ' Clears old numbers, so during this run 0 marks a row not yet grouped; real group
                ' numbers start at 1.
                .Tablica(NCGruppa, i).Value = 0
            Next

            ' Режим обработки строк
            If .Check_SplitByLine.Checked Then
                ProcessByLines(FormNumeration, CurrentGroup, ProcessedRows)
            Else
                ProcessAllRows(FormNumeration, CurrentGroup, ProcessedRows)
            End If

            ' Обработка оставшихся строк
            For i As Integer = 0 To .Tablica.RowCount - 1
                ' Rows no pattern claimed each get a group of their own, numbered after all
                ' pattern groups and in table order. Examples are a type 2 row with no 0 or 1
                ' before it, or a type value other than 0, 1 or 2.
                If Not ProcessedRows.Contains(i) Then
                    .Tablica(NCGruppa, i).Value = CurrentGroup
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub

    ' === ОБРАБОТКА ПО ЛИНИЯМ ===
    Private Sub ProcessByLines(ByRef FormNumeration As FormTempNumeration,
                               ByRef CurrentGroup As Integer,
                               ByRef ProcessedRows As List(Of Integer))
        With FormNumeration
            ' -1 means no line has been read yet, so the first row only opens a block, and nothing
            ' is processed until the line value changes.
            Dim PreviousLineValue As Integer = -1
            Dim LineStartRow As Integer = 0

            ' A block ends whenever NCLine differs from the row above, not only when the value is
            ' new: line values 1,1,2,2,1 give blocks of rows 0-1, 2-3 and 4.
            For i As Integer = 0 To .Tablica.RowCount - 1
                Dim CurrentLineValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCLine, i).Value))

                ' Если значение линии изменилось, обрабатываем предыдущую линию
                If CurrentLineValue <> PreviousLineValue Then
                    If PreviousLineValue <> -1 Then
                        ProcessLine(FormNumeration, LineStartRow, i - 1, CurrentGroup, ProcessedRows)
                    End If

                    ' Обновляем данные для новой линии
                    PreviousLineValue = CurrentLineValue
                    LineStartRow = i
                End If
            Next

            ' Обрабатываем последнюю линию
            If PreviousLineValue <> -1 Then
                ' The loop only closes a block when the next one starts, so the final block is
                ' processed here.
                ProcessLine(FormNumeration, LineStartRow, .Tablica.RowCount - 1, CurrentGroup, ProcessedRows)
            End If
        End With
    End Sub

    ' === ОБРАБОТКА ВСЕХ СТРОК БЕЗ УЧЕТА ЛИНИЙ ===
    Private Sub ProcessAllRows(ByRef FormNumeration As FormTempNumeration,
                               ByRef CurrentGroup As Integer,
                               ByRef ProcessedRows As List(Of Integer))
        ' The whole table is one block, so patterns may span rows with different line values.
        ProcessLine(FormNumeration, 0, FormNumeration.Tablica.RowCount - 1, CurrentGroup, ProcessedRows)
    End Sub

    ' === ОБРАБОТКА ОПРЕДЕЛЕННОГО ДИАПАЗОНА СТРОК ===
    Private Sub ProcessLine(ByRef FormNumeration As FormTempNumeration,
                            ByVal StartRow As Integer,
                            ByVal EndRow As Integer,
                            ByRef CurrentGroup As Integer,
                            ByRef ProcessedRows As List(Of Integer))
        ' === ФОРМИРОВАНИЕ СПИСКА НЕОБРАБОТАННЫХ СТРОК ===
        Dim RowsToProcess As New List(Of Integer)()
        ' Collects the rows of StartRow..EndRow not yet in ProcessedRows. The FindGroup passes
        ' treat neighbouring positions in this list as neighbouring rows.
        For i As Integer = StartRow To EndRow
            If Not ProcessedRows.Contains(i) Then
                RowsToProcess.Add(i)
            End If
        Next

        ' === ПОИСК И НУМЕРАЦИЯ ГРУПП ДЛЯ ДАННОГО БЛОКА ===
        FindGroup_0_1_2(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        ' Pass order sets priority, because each pass adds its rows to ProcessedRows and later
        ' passes skip them. For example, types 0,1,2 already form one group in FindGroup_0_1_2,
        ' before this pass could take 1,2 alone and leave the 0 for FindGroup_0.
        FindGroup_1_2(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        FindGroup_0_1_1(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        FindGroup_0_1(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        FindGroup_0_2(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        ' From here on nothing has to follow: every remaining 0 run becomes a group, then every
        ' run of two or more 1s, then each single 1.
        FindGroup_0(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        FindGroup_1_1(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
        FindGroup_1(FormNumeration, RowsToProcess, CurrentGroup, ProcessedRows)
    End Sub

    ' === 0, 1, 2 группы ===
    Private Sub FindGroup_0_1_2(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: a run of type 0 rows, exactly one type 1 row, then one or more type 2 rows,
        ' e.g. 0,0,1,2,2. A second 1 before any 2 ends the scan, so 0,1,1,2 does not match here.
        With FormNumeration
            ' Проход по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка — начало группы
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 0 Then
                    ' Only a type 0 row can start this pattern. A failed attempt marks nothing, so
                    ' the next 0 of the same run is tried again as a start.
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}
                Dim HasOne As Boolean = False
                Dim HasTwo As Boolean = False

                ' Проходим по строкам, начиная со следующей
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана или её значение не 0, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) OrElse CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value)) <> 0 Then
                        Exit For
                    End If

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Добавляем строку со значением 1 и следующие за ней строки со значением 2
                For j As Integer = i + CurrentGroupRows.Count To Rows.Count - 1
                    ' The scan for 1 and 2 starts right after the zero run, at position i plus the
                    ' number of rows collected so far.
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Получаем значение следующей строки
                    Dim currentValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    If Not HasOne AndAlso currentValue = 1 Then
                        ' Добавляем первую строку со значением 1
                        CurrentGroupRows.Add(nextRowIndex)
                        HasOne = True
                    ElseIf HasOne AndAlso Not HasTwo AndAlso currentValue = 2 Then
                        ' Добавляем строку со значением 2 только если была строка со значением 1
                        CurrentGroupRows.Add(nextRowIndex)
                        HasTwo = True
                    ElseIf HasTwo AndAlso currentValue = 2 Then
                        ' Если уже была строка со значением 2, добавляем ещё строки со значением 2
                        CurrentGroupRows.Add(nextRowIndex)
                    Else
                        ' Прерываем цикл, если строка не соответствует заданным условиям для текущей группы
                        Exit For
                    End If
                Next

                ' Проверяем, что текущая группа удовлетворяет условию
                If HasOne Then
                    ' A 0 run followed by a 1 but no 2 is left unmarked here, so a later pass can
                    ' still take it.
                    If HasTwo Then
                        ' Если в группе есть строки со значением 1 и 2, нумеруем её
                        For Each rowIdx In CurrentGroupRows
                            .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                            ProcessedRows.Add(rowIdx)
                        Next

                        ' Увеличиваем номер текущей группы
                        CurrentGroup += 1
                    End If
                End If
            Next
        End With
    End Sub

    ' === 1, 2 группы ===
    Private Sub FindGroup_1_2(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: one type 1 row followed by one or more type 2 rows; zeros before it are not
        ' part of the group. A 1 with no 2 after it stays for the later passes.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 1)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 1 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}
                Dim HasTwo As Boolean = False

                ' Добавляем строки со значением 2 до появления строки с другим значением
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Получаем значение следующей строки
                    Dim nextValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    ' Если строка со значением 1, прерываем цикл
                    If nextValue = 1 Then Exit For

                    ' Если строка со значением 2, добавляем её в текущую группу
                    If nextValue = 2 Then
                        CurrentGroupRows.Add(nextRowIndex)
                        HasTwo = True
                    Else
                        ' Прерываем цикл, если строка не соответствует заданному условию для текущей группы
                        Exit For
                    End If
                Next

                ' Проверяем, что текущая группа удовлетворяет условию (начинается с 1, содержит хотя бы одну строку с 2)
                If HasTwo Then
                    ' Если в группе есть строки со значением 2, нумеруем её
                    For Each rowIdx In CurrentGroupRows
                        .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                        ProcessedRows.Add(rowIdx)
                    Next

                    ' Увеличиваем номер текущей группы
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub

    ' === 0, 1, 1 группы ===
    Private Sub FindGroup_0_1_1(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: a run of type 0 rows followed by every type 1 row up to the next other type,
        ' e.g. 0,1,1,1; a single 1 is enough. With types 0,1,1,2, FindGroup_0_1_2 fails,
        ' FindGroup_1_2 takes rows 2-3, and this pass groups rows 0-1.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 0)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 0 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}
                Dim HasOne As Boolean = False

                ' Добавляем строки со значением 0 до появления строки с другим значением
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана или её значение не 0, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) OrElse CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value)) <> 0 Then
                        Exit For
                    End If

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Добавляем строки со значением 1 (после строк со значением 0)
                For j As Integer = i + CurrentGroupRows.Count To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Получаем значение следующей строки
                    Dim nextValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    If Not HasOne AndAlso nextValue = 1 Then
                        ' Добавляем строку со значением 1
                        CurrentGroupRows.Add(nextRowIndex)
                        HasOne = True
                    ElseIf HasOne AndAlso nextValue = 1 Then
                        ' Добавляем ещё строки со значением 1
                        CurrentGroupRows.Add(nextRowIndex)
                    Else
                        ' Прерываем цикл, если строка не соответствует заданным условиям для текущей группы
                        Exit For
                    End If
                Next

                ' Проверяем, что текущая группа удовлетворяет условию (начинается с 0, содержит строки со значением 1)
                If HasOne AndAlso CurrentGroupRows.Count >= 2 Then
                    ' Если в группе есть строки со значением 1, нумеруем её
                    For Each rowIdx In CurrentGroupRows
                        .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                        ProcessedRows.Add(rowIdx)
                    Next

                    ' Увеличиваем номер текущей группы
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub

    ' === 0, 1 группы ===
    Private Sub FindGroup_0_1(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: a run of type 0 rows and the single type 1 row right after it.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 0)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 0 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}

                ' Добавляем строки со значением 0 до появления строки с другим значением
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана или её значение не 0, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) OrElse CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value)) <> 0 Then
                        Exit For
                    End If

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Проверяем, что следующая строка после последней строки группы имеет значение 1
                Dim nextRowAfterGroup As Integer = i + CurrentGroupRows.Count

                ' The row after the zero run may lie past the end of the block, in which case
                ' nothing is grouped.
                If nextRowAfterGroup < Rows.Count Then
                    Dim nextRow As Integer = Rows(nextRowAfterGroup)

                    ' Если следующая строка не обработана и её значение 1, добавляем её в группу
                    If Not ProcessedRows.Contains(nextRow) AndAlso CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRow).Value)) = 1 Then
                        CurrentGroupRows.Add(nextRow)

                        ' Нумеруем строки в текущей группе
                        For Each rowIdx In CurrentGroupRows
                            .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                            ProcessedRows.Add(rowIdx)
                        Next

                        ' Увеличиваем номер текущей группы
                        CurrentGroup += 1
                    End If
                End If
            Next
        End With
    End Sub

    ' === 0, 2 группы ===
    Private Sub FindGroup_0_2(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: a run of type 0 rows directly followed by one or more type 2 rows, with no type
        ' 1 between, e.g. 0,2,2.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 0)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 0 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}
                Dim HasTwo As Boolean = False

                ' Добавляем строки со значением 0 до появления строки с другим значением
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана или её значение не 0, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) OrElse CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value)) <> 0 Then
                        Exit For
                    End If

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Добавляем строки со значением 2 до появления строки с другим значением
                For j As Integer = i + CurrentGroupRows.Count To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Проверяем, что следующая строка имеет значение 2
                    Dim nextValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    If nextValue <> 2 Then Exit For ' Если строка не со значением 2, прерываем цикл

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                    HasTwo = True
                Next

                ' Нумеруем строки в текущей группе
                If HasTwo Then
                    ' Zeros with no 2 after them stay for FindGroup_0.
                    For Each rowIdx In CurrentGroupRows
                        .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                        ProcessedRows.Add(rowIdx)
                    Next

                    ' Увеличиваем номер текущей группы
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub

    ' === 0 группы ===
    Private Sub FindGroup_0(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Every remaining run of type 0 rows becomes a group, even a single row. After this pass
        ' no unprocessed type 0 row is left in the block.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 0)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 0 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}

                ' Добавляем строки со значением 0 до появления другой строки со значением 1 или 2
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Проверяем, что следующая строка имеет значение 0
                    Dim nextValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    ' Если строка со значением 1 или 2, прерываем цикл
                    If nextValue <> 0 Then Exit For

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Нумеруем строки в текущей группе
                For Each rowIdx In CurrentGroupRows
                    .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                    ProcessedRows.Add(rowIdx)
                Next

                ' Увеличиваем номер текущей группы
                CurrentGroup += 1
            Next
        End With
    End Sub

    ' === 1, 1 группы ===
    Private Sub FindGroup_1_1(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Pattern: two or more consecutive type 1 rows; a lone 1 is left for FindGroup_1.
        With FormNumeration
            ' Проходим по строкам таблицы
            For i As Integer = 0 To Rows.Count - 1
                ' Проверяем, что строка ещё не обработана
                Dim rowIndex As Integer = Rows(i)

                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 1)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) <> 1 Then
                    Continue For
                End If

                ' Начинаем формировать группу
                Dim CurrentGroupRows As New List(Of Integer) From {rowIndex}

                ' Добавляем строки со значением 1 до появления другой строки с иным значением
                For j As Integer = i + 1 To Rows.Count - 1
                    Dim nextRowIndex As Integer = Rows(j)

                    ' Если строка уже обработана, прерываем цикл
                    If ProcessedRows.Contains(nextRowIndex) Then Exit For

                    ' Проверяем, что следующая строка имеет значение 1
                    Dim nextValue As Integer = CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, nextRowIndex).Value))

                    ' Если строка с иным значением, прерываем цикл
                    If nextValue <> 1 Then Exit For

                    ' Добавляем строку в текущую группу
                    CurrentGroupRows.Add(nextRowIndex)
                Next

                ' Нумеруем строки в текущей группе
                If CurrentGroupRows.Count >= 2 Then
                    For Each rowIdx In CurrentGroupRows
                        .Tablica(NCGruppa, rowIdx).Value = CurrentGroup
                        ProcessedRows.Add(rowIdx)
                    Next

                    ' Увеличиваем номер текущей группы
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub

    ' === 1 группы ===
    Private Sub FindGroup_1(ByRef FormNumeration As FormTempNumeration, ByVal Rows As List(Of Integer), ByRef CurrentGroup As Integer, ByRef ProcessedRows As List(Of Integer))
        ' Each remaining type 1 row becomes its own group.
        With FormNumeration
            ' Проходим по строкам таблицы
            For Each rowIndex In Rows
                ' Проверяем, что строка ещё не обработана
                If ProcessedRows.Contains(rowIndex) Then Continue For

                ' Проверяем, что текущая строка начинает новую последовательность (значение 1)
                If CInt(CStr_IsNothingNullEmptyTo0(.Tablica(NCTypFormat, rowIndex).Value)) = 1 Then
                    ' Нумеруем строку как отдельную группу
                    .Tablica(NCGruppa, rowIndex).Value = CurrentGroup
                    ProcessedRows.Add(rowIndex)

                    ' Увеличиваем номер текущей группы
                    CurrentGroup += 1
                End If
            Next
        End With
    End Sub
End Module
