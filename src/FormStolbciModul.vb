' Keeps a saved column layout for FormPrint.Print1Tablica in the shared StructStolbci array. Each
' entry holds a display position, header, visibility, width and grid column index. GetStolbci
' fills the array from an INI section, then applies it to the grid. SetPrintTablicaToStolbci
' rebuilds the array from the grid's live layout and lists it in another grid, and
' SaveTableStolbci writes the array back. Each INI routine picks the shared profile file or the
' per-folder file from the same settings checkbox. Every routine runs under On Error Resume Next,
' so a failing statement is skipped silently.
Imports System.IO
Imports jalrorio.torvolio

Module FormStolbciModul
    Public StructStolbci() As TypStructStolbci
    ''' <summary>
    ''' Cell positions in the editing grid, matching the order of values passed to Rows.Add in
    ''' SetPrintTablicaToStolbci.
    ''' </summary>
    Public StolbciColumnDisplayIndex As Integer = 0
    Public StolbciColumnText As Integer = 1
    Public StolbciColumnVibor As Integer = 2
    Public StolbciColumnSirina As Integer = 3
    Public StolbciColumnIndex As Integer = 4

    Private NameFileAllProfilFormStolbci As String = "FormStolbci.ini"
    Private NameFileItemProfilFormStolbci As String = "ListCols.ini"
    Private NameSectionFormStolbci As String = "OcheredStolbci"

    ''' <summary>
    ''' The array position is the display order, and ColIndex says which grid column sits there.
    ''' </summary>
    Structure TypStructStolbci
        Dim DisplayIndex As Integer
        Dim Text As String
        Dim Vibor As Boolean
        Dim Sirina As Integer
        Dim ColIndex As Integer
    End Structure
    ''' <summary>
    ''' Private copy of a column's layout, used only to sort by display position before filling
    ''' StructStolbci.
    ''' </summary>
    Private Structure StolbciColumnData
        Public DisplayIndex As Integer
        Public HeaderText As String
        Public Visible As Boolean
        Public Width As Integer
        Public Index As Integer
    End Structure

    Sub GetStolbci()
        On Error Resume Next
        Call GetTableStolbciInINI()
        Call SetStolbciToPrintTablica()
    End Sub

    Sub GetTableStolbciInINI()
        On Error Resume Next

        Dim Vibor As Boolean
        Dim txt As String
        Dim Sirina As Integer = 100

        ' One entry per grid column, filled by position k below.
        ReDim StructStolbci(FormPrint.Print1Tablica.Columns.Count - 1)

        Dim PutNameFILEINI As String
        If ParamFormNastrProgramm.Settings.Check_SaveStolbciProfil.Value = True Then
            PutNameFILEINI = Path.Combine(PathFolderProfil, NameFileAllProfilFormStolbci)
        Else
            PutNameFILEINI = Path.Combine(CStr(PutPapkaSaveOpenINI), NameFileItemProfilFormStolbci)
        End If

        With FormPrint.Print1Tablica
            For k As Integer = 0 To .Columns.Count - 1
                Dim DefString As String = ""
                ' The default record keeps column k in place, with width 30 for headers "No", "L"
                ' and "Z" and 100 otherwise.
                If .Columns(k).HeaderText = "No" Or .Columns(k).HeaderText = "L" Or .Columns(k).HeaderText = "Z" Then
                    ' Record format is position;:;header;:;visible;:;width;:;column index, for
                    ' example "3;:;X;:;True;:;100;:;3".
                    DefString = CStr(k) & ";:;" & .Columns(k).HeaderText & ";:;" & CStr(.Columns(k).Visible) & ";:;" & CStr(30) & ";:;" & CStr(k)
                Else
                    DefString = CStr(k) & ";:;" & .Columns(k).HeaderText & ";:;" & CStr(.Columns(k).Visible) & ";:;" & CStr(100) & ";:;" & CStr(k)
                End If
                Dim DefName As String = CStr(k)

                ' The key is the position as text, and the default record is returned when the key
                ' is absent.
                Dim RestName As String = INI.IniGetString(PutNameFILEINI, NameSectionFormStolbci, DefName, DefString)
                Dim sRest() As String = RestName.Split(New String() {";:;"}, StringSplitOptions.None)
                ' The fifth field chooses which grid column fills position k. The header comes
                ' from the grid, and the stored position and header fields are not read.
                Dim yy As Integer = CInt(sRest(4))
                txt = .Columns(yy).HeaderText
                Vibor = CBool(sRest(2))
                Sirina = CInt(sRest(3))
                StructStolbci(k).DisplayIndex = k
                StructStolbci(k).Text = txt
                StructStolbci(k).Vibor = Vibor
                StructStolbci(k).Sirina = Sirina
                StructStolbci(k).ColIndex = yy

            Next
        End With

    End Sub
    Sub SetStolbciToPrintTablica()
        On Error Resume Next
        ' An empty layout leaves the grid untouched.
        If StructStolbci Is Nothing OrElse StructStolbci.Length = 0 Then
            Exit Sub
        End If
        Dim Vibor As Boolean
        Dim Sirina As Integer = 100
        Dim ColIndex As Integer = 0

        With FormPrint.Print1Tablica

            For k As Integer = 0 To StructStolbci.Length - 1
                Vibor = StructStolbci(k).Vibor
                Sirina = StructStolbci(k).Sirina
                ColIndex = StructStolbci(k).ColIndex

                ' Positions 0 to n-2 are set in order, so the column left unassigned ends up last.
                If k < .Columns.Count - 1 Then .Columns.Item(ColIndex).DisplayIndex = k
                .Columns.Item(ColIndex).Visible = Vibor
                .Columns.Item(ColIndex).Width = Sirina
            Next
        End With

    End Sub

    ''' <summary>
    ''' Reads the layout from FormPrint.Print1Tablica, not from Tablica, which only receives the
    ''' listing.
    ''' </summary>
    Sub SetPrintTablicaToStolbci(ByVal Tablica As DataGridView)
        On Error Resume Next

        If StructStolbci Is Nothing Then
            Exit Sub
        End If

        ' Очищаем таблицу перед добавлением новых данных
        Tablica.Rows.Clear()

        ' Собираем данные в список
        Dim columnsList As New List(Of StolbciColumnData)
        For Each col As DataGridViewColumn In FormPrint.Print1Tablica.Columns
            Dim columnData As New StolbciColumnData With {
                .DisplayIndex = col.DisplayIndex,
                .HeaderText = col.HeaderText,
                .Visible = col.Visible,
                .Width = col.Width,
                .Index = col.Index
            }
            columnsList.Add(columnData)
        Next

        ' Сортируем список
        columnsList.Sort(Function(x, y) x.DisplayIndex.CompareTo(y.DisplayIndex))

        ' After sorting, array position equals display position, the same meaning
        ' GetTableStolbciInINI and SaveTableStolbci give it.
        ReDim StructStolbci(columnsList.Count - 1)

        ' Добавляем отсортированные данные в таблицу Tablica
        For i As Integer = 0 To columnsList.Count - 1
            Dim columnData As StolbciColumnData = columnsList(i)
            Tablica.Rows.Add(columnData.DisplayIndex, columnData.HeaderText, columnData.Visible, columnData.Width, columnData.Index)

            StructStolbci(i).DisplayIndex = columnData.DisplayIndex
            StructStolbci(i).Text = columnData.HeaderText
            StructStolbci(i).Sirina = columnData.Width
            StructStolbci(i).Vibor = columnData.Visible
            StructStolbci(i).ColIndex = columnData.Index
        Next


    End Sub
    Sub SaveTableStolbci()
        On Error Resume Next
        Dim DefString As String
        Dim PutNameFILEINI As String
        If ParamFormNastrProgramm.Settings.Check_SaveStolbciProfil.Value = True Then
            PutNameFILEINI = Path.Combine(PathFolderProfil, NameFileAllProfilFormStolbci)
        Else
            PutNameFILEINI = Path.Combine(CStr(PutPapkaSaveOpenINI), NameFileItemProfilFormStolbci)
        End If

        ' Clearing the section first drops keys left over from a layout with more columns.
        INI.IniDeleteSection(PutNameFILEINI, NameSectionFormStolbci)

        For k As Integer = 0 To StructStolbci.Length - 1
            ' Writes the same format GetTableStolbciInINI parses, and Vibor is written as True or
            ' False, which CBool reads back.
            DefString = StructStolbci(k).DisplayIndex & ";:;" & StructStolbci(k).Text & ";:;" & StructStolbci(k).Vibor & ";:;" & StructStolbci(k).Sirina & ";:;" & StructStolbci(k).ColIndex
            INI.IniSetString(PutNameFILEINI, NameSectionFormStolbci, CStr(k), DefString, True)
        Next
    End Sub

    Sub ResetTableStolbci()
        On Error Resume Next
        Dim PutNameFILEINI As String
        If ParamFormNastrProgramm.Settings.Check_SaveStolbciProfil.Value = True Then
            PutNameFILEINI = Path.Combine(PathFolderProfil, NameFileAllProfilFormStolbci)
        Else
            PutNameFILEINI = Path.Combine(CStr(PutPapkaSaveOpenINI), NameFileItemProfilFormStolbci)
        End If
        ' With the section gone, the next load falls back to the default records.
        INI.IniDeleteSection(PutNameFILEINI, NameSectionFormStolbci)
        ' The grid is not re-laid out here, so the defaults appear only after the layout is next
        ' loaded.
        torvolio.TopMostMessageBox.Show("Restart program !!!", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Module
