' Finds rows of the print list that share a sheet number or a page number, optionally only within
' the same document name, and lists them in a modal grid from which a row's frame can be zoomed to
' in the drawing. ProverkaNomer copies FormPrint.Print1Tablica into the module-level DtTempData,
' marks the duplicates in the Copy columns, drops unmarked rows, sorts, and hands the result to
' LoadDataToForm, which fills the form's grid. SubPokazatRamkuProverkaNomer reads the current grid
' row back through the ProvNomerColumn indices, so those indices, the DataTable columns and the
' grid layout must stay in step. The ParamFormProverkaNomer check settings decide which values
' enter the comparison keys, which rows with empty numbers are kept and which columns are shown.
Imports System.ComponentModel
Imports jalrorio.torvolio

Module FormProverkaNomerModul
    ''' <summary>
    ''' Kept across calls. ProverkaNomer creates it only on a non-update run, and again once the
    ''' previous instance has been disposed.
    ''' </summary>
    Private FormProverkaNomer As FormTempProverkaNomer
    ''' <summary>
    ''' Reused between runs. Filling clears its rows, and every sort replaces it with a new table
    ''' holding the same columns.
    ''' </summary>
    Private DtTempData As DataTable = Nothing
    ''' <summary>
    ''' Column positions in the FormTempProverkaNomer grid. LoadDataToForm writes cells by these
    ''' indices and SubPokazatRamkuProverkaNomer reads them back, so they must match the grid's
    ''' column order.
    ''' </summary>
    Public ProvNomerColumnNameDoc As Integer = 0
    Public ProvNomerColumnNomerLista As Integer = 1
    Public ProvNomerColumnNomerStranici As Integer = 2
    Public ProvNomerColumnCopyNomerLista As Integer = 3
    Public ProvNomerColumnCopyNomerStranici As Integer = 4
    Public ProvNomerColumnX1 As Integer = 5
    Public ProvNomerColumnY1 As Integer = 6
    Public ProvNomerColumnX2 As Integer = 7
    Public ProvNomerColumnY2 As Integer = 8
    Public ProvNomerColumnDrawingFullPut As Integer = 9
    Public ProvNomerColumnNameVkladka As Integer = 10

    ''' <summary>
    ''' Zooms the CAD view to the frame of the grid's current row: it activates that row's drawing,
    ''' then its layout, then zooms to the window spanned by the stored corner coordinates.
    ''' </summary>
    Public Sub SubPokazatRamkuProverkaNomer(ByVal Tablica As DataGridView)
        ' A failing step, such as a missing document or an unparsable coordinate, is skipped and
        ' the following steps still run.
        On Error Resume Next
        If Tablica.RowCount = 0 Then Exit Sub
        Dim IndexStoki As Integer = Tablica.CurrentRow.Index

        Dim DrawingFullPut As String = CStr(Tablica(ProvNomerColumnDrawingFullPut, IndexStoki).Value)
        DocActivate(DrawingFullPut)
        Dim VkladkaName As String = CStr(Tablica(ProvNomerColumnNameVkladka, IndexStoki).Value)
        LayoutActivateByName(VkladkaName)

        ' Three-element point arrays with Z fixed at 0, built from the text values X1,Y1 and X2,Y2
        ' that were copied from the print list.
        Dim StrokaPoint1(2) As Double
        Dim StrokaPoint2(2) As Double
        StrokaPoint1(0) = API.CDbl_Text(CStr(Tablica(ProvNomerColumnX1, IndexStoki).Value))
        StrokaPoint1(1) = API.CDbl_Text(CStr(Tablica(ProvNomerColumnY1, IndexStoki).Value))
        StrokaPoint1(2) = 0
        StrokaPoint2(0) = API.CDbl_Text(CStr(Tablica(ProvNomerColumnX2, IndexStoki).Value))
        StrokaPoint2(1) = API.CDbl_Text(CStr(Tablica(ProvNomerColumnY2, IndexStoki).Value))
        StrokaPoint2(2) = 0
        ZoomWindow(StrokaPoint1, StrokaPoint2)
        SubActivateCAD()
    End Sub

    ''' <summary>
    ''' IsUpdate True refills the grid of the already created form; False creates or reuses the form
    ''' and shows it modally. PokazatSoobsenie controls only the message shown when no duplicates
    ''' are found.
    ''' </summary>
    Public Sub ProverkaNomer(ByVal IsUpdate As Boolean, ByVal PokazatSoobsenie As Boolean)
        On Error Resume Next
        ' These are declared outside the loops, so a part whose setting is off stays "" for every
        ' row and simply drops out of the comparison key.
        Dim StrNameDoc As String = ""
        Dim StrNomerList As String = ""
        Dim StrNomerStranici As String = ""
        Dim StrCopyNameDoc As String = ""
        Dim StrCopyNomerList As String = ""
        Dim StrCopyNomerStranici As String = ""
        If DtTempData Is Nothing Then DtTempData = CreateDataTableInMemory()
        FillDataTableFromFormPrint(DtTempData)
        SortDataTable(DtTempData, "NomerLista", True)

        For i As Integer = 0 To DtTempData.Rows.Count - 1 Step 1
            If ParamFormProverkaNomer.Settings.Check_ProverkaUchetNameFile.Value = True Then StrNameDoc = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NameDoc").ToString())
            If ParamFormProverkaNomer.Settings.Check_ProverkaList.Value = True Then StrNomerList = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NomerLista").ToString())
            Dim CheckString As String = ""
            ' Example: with both settings on, document "A" and sheet "3" give the key "A(-)3".
            ' With the name setting off, the key is "(-)3", so equal sheet numbers match across
            ' documents.
            CheckString &= StrNameDoc & "(-)" & StrNomerList
            For k As Integer = i + 1 To DtTempData.Rows.Count - 1 Step 1
                If ParamFormProverkaNomer.Settings.Check_ProverkaUchetNameFile.Value = True Then StrCopyNameDoc = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(k)("NameDoc").ToString())
                If ParamFormProverkaNomer.Settings.Check_ProverkaList.Value = True Then StrCopyNomerList = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(k)("NomerLista").ToString())
                Dim CopyCheckString As String = ""
                CopyCheckString &= StrCopyNameDoc & "(-)" & StrCopyNomerList
                ' Both rows of a matching pair get their own number written to CopyNomerLista.
                ' Rows "A(-)3", "A(-)3" and "A(-)4" mark only the first two, with "3". A row that
                ' matches several later rows is simply marked again.
                If Equals(CheckString, CopyCheckString) Then
                    DtTempData.Rows(i)("CopyNomerLista") = StrNomerList
                    DtTempData.Rows(k)("CopyNomerLista") = StrCopyNomerList
                End If
            Next k
        Next i

        ' The same pairwise pass for page numbers writes CopyNomerStranici independently, so a row
        ' may be flagged for its sheet, its page or both.
        For i As Integer = 0 To DtTempData.Rows.Count - 1 Step 1
            If ParamFormProverkaNomer.Settings.Check_ProverkaUchetNameFile.Value = True Then StrNameDoc = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NameDoc").ToString())
            If ParamFormProverkaNomer.Settings.Check_ProverkaStranica.Value = True Then StrNomerStranici = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NomerStranici").ToString())
            Dim CheckString As String = ""
            CheckString &= StrNameDoc & "(-)" & StrNomerStranici
            For k As Integer = i + 1 To DtTempData.Rows.Count - 1 Step 1
                If ParamFormProverkaNomer.Settings.Check_ProverkaUchetNameFile.Value = True Then StrCopyNameDoc = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(k)("NameDoc").ToString())
                If ParamFormProverkaNomer.Settings.Check_ProverkaStranica.Value = True Then StrCopyNomerStranici = API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(k)("NomerStranici").ToString())
                Dim CopyCheckString As String = ""
                CopyCheckString &= StrCopyNameDoc & "(-)" & StrCopyNomerStranici
                If Equals(CheckString, CopyCheckString) Then
                    DtTempData.Rows(i)("CopyNomerStranici") = StrNomerStranici
                    DtTempData.Rows(k)("CopyNomerStranici") = StrCopyNomerStranici
                End If
            Next k
        Next i

        ' Runs backwards so that RemoveAt does not shift rows that are still to be visited. Copy
        ' cells that were never set hold DBNull, whose ToString is "", so unmarked rows are
        ' removed.
        For i As Integer = DtTempData.Rows.Count - 1 To 0 Step -1
            ' When an empty-number check is on, rows with an empty sheet or page number skip
            ' removal and are listed even without a duplicate mark.
            If ParamFormProverkaNomer.Settings.Check_ProverkaPustoiList.Value = True And API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NomerLista").ToString()) = "" Then Continue For
            If ParamFormProverkaNomer.Settings.Check_ProverkaPustoiStranica.Value = True And API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("NomerStranici").ToString()) = "" Then Continue For
            If API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("CopyNomerLista").ToString()) = "" And API.CStr_IsNothingNullEmptyToStr(DtTempData.Rows(i)("CopyNomerStranici").ToString()) = "" Then
                DtTempData.Rows.RemoveAt(i)
            End If
        Next i

        ' NomerLista is a String column, so this order is textual: "10" comes before "2". The
        ' grid's own sort in LoadDataToForm decides what the user finally sees.
        SortDataTable(DtTempData, "NomerLista", True)
        ' With the page check on, the page number becomes a secondary key inside equal sheet
        ' numbers.
        If ParamFormProverkaNomer.Settings.Check_ProverkaStranica.Value = True Then
            Dim view As DataView = DtTempData.DefaultView
            view.Sort = "NomerLista ASC, NomerStranici ASC"
            DtTempData = view.ToTable()
        End If
        ' When nothing remains, an open grid is emptied on update and no form is created
        ' otherwise.
        If DtTempData.Rows.Count = 0 Then
            If IsUpdate Then FormProverkaNomer.Tablica.Rows.Clear()
            If PokazatSoobsenie Then TopMostMessageBox.Show(LangAllModul.Lang_DublicatNotFound, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If IsUpdate Then
                LoadDataToForm(DtTempData, FormProverkaNomer.Tablica)
            Else
                If FormProverkaNomer Is Nothing OrElse FormProverkaNomer.IsDisposed Then FormProverkaNomer = New FormTempProverkaNomer()
                LoadDataToForm(DtTempData, FormProverkaNomer.Tablica)
                ' Modal and owned by FormPrint, so this call returns only after the dialog is
                ' closed.
                FormProverkaNomer.ShowDialog(FormPrint)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Defines the working schema with every value stored as a String. The two Copy columns are
    ''' filled only by ProverkaNomer's duplicate passes.
    ''' </summary>
    Private Function CreateDataTableInMemory() As DataTable
        Dim dt As New DataTable("TempProverkaData")
        dt.Columns.Add("NameDoc", GetType(String))
        dt.Columns.Add("NomerLista", GetType(String))
        dt.Columns.Add("NomerStranici", GetType(String))
        dt.Columns.Add("CopyNomerLista", GetType(String))
        dt.Columns.Add("CopyNomerStranici", GetType(String))
        dt.Columns.Add("X1", GetType(String))
        dt.Columns.Add("Y1", GetType(String))
        dt.Columns.Add("X2", GetType(String))
        dt.Columns.Add("Y2", GetType(String))
        dt.Columns.Add("DrawingFullPut", GetType(String))
        dt.Columns.Add("NameVkladka", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' Copies every row of the print grid by the FormPrintModul column indices, passing each cell
    ''' through API.CStr_IsNothingNullEmptyToStr. The Copy columns are left unset.
    ''' </summary>
    Private Sub FillDataTableFromFormPrint(ByRef dt As DataTable)
        dt.Rows.Clear() ' Очищаем таблицу перед заполнением
        For i As Integer = 0 To FormPrint.Print1Tablica.RowCount - 1
            Dim row As DataRow = dt.NewRow()
            row("NameDoc") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNameDoc, i).Value)
            row("NomerLista") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerLista, i).Value)
            row("NomerStranici") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNomerStranici, i).Value)
            row("X1") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecPrintPointX1, i).Value)
            row("Y1") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecPrintPointY1, i).Value)
            row("X2") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecPrintPointX2, i).Value)
            row("Y2") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecPrintPointY2, i).Value)
            row("DrawingFullPut") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecDrawingFullPut, i).Value)
            row("NameVkladka") = API.CStr_IsNothingNullEmptyToStr(FormPrint.Print1Tablica(FormPrintModul.StolbecNameVkladka, i).Value)
            dt.Rows.Add(row)
        Next
    End Sub

    ''' <summary>
    ''' dt is ByRef because ToTable returns a new table, and the caller's variable must point to the
    ''' sorted copy. The Sort expression also stays on the old table's DefaultView.
    ''' </summary>
    Private Sub SortDataTable(ByRef dt As DataTable, columnName As String, ascending As Boolean)
        Dim dv As DataView = dt.DefaultView
        dv.Sort = columnName & IIf(ascending, " ASC", " DESC")
        dt = dv.ToTable()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from dt in row order, then sets column visibility and applies the grid's
    ''' own sort from the current settings.
    ''' </summary>
    Private Sub LoadDataToForm(ByRef dt As DataTable, Tablica As DataGridView)
        On Error Resume Next
        ' On Error Resume Next lets a failing cell assignment be skipped without aborting the rest
        ' of the load.
        Tablica.Rows.Clear()
        For Each dataRow As DataRow In dt.Rows
            Dim newRowIndex As Integer = Tablica.Rows.Add()
            Tablica.Item(ProvNomerColumnNameDoc, newRowIndex).Value = dataRow("NameDoc").ToString()
            Tablica.Item(ProvNomerColumnNomerLista, newRowIndex).Value = dataRow("NomerLista").ToString()
            Tablica.Item(ProvNomerColumnNomerStranici, newRowIndex).Value = dataRow("NomerStranici").ToString()
            Tablica.Item(ProvNomerColumnCopyNomerLista, newRowIndex).Value = dataRow("CopyNomerLista").ToString()
            Tablica.Item(ProvNomerColumnCopyNomerStranici, newRowIndex).Value = dataRow("CopyNomerStranici").ToString()
            Tablica.Item(ProvNomerColumnX1, newRowIndex).Value = dataRow("X1").ToString()
            Tablica.Item(ProvNomerColumnY1, newRowIndex).Value = dataRow("Y1").ToString()
            Tablica.Item(ProvNomerColumnX2, newRowIndex).Value = dataRow("X2").ToString()
            Tablica.Item(ProvNomerColumnY2, newRowIndex).Value = dataRow("Y2").ToString()
            Tablica.Item(ProvNomerColumnDrawingFullPut, newRowIndex).Value = dataRow("DrawingFullPut").ToString()
            Tablica.Item(ProvNomerColumnNameVkladka, newRowIndex).Value = dataRow("NameVkladka").ToString()
        Next

        ' The page column is shown if either page check is on, and the sheet column likewise for
        ' the sheet checks, so a hidden column never carries a value that was compared.
        If ParamFormProverkaNomer.Settings.Check_ProverkaStranica.Value = True Or ParamFormProverkaNomer.Settings.Check_ProverkaPustoiStranica.Value = True Then
            Tablica.Columns(ProvNomerColumnNomerStranici).Visible = True
        Else
            Tablica.Columns(ProvNomerColumnNomerStranici).Visible = False
        End If

        If ParamFormProverkaNomer.Settings.Check_ProverkaList.Value = True Or ParamFormProverkaNomer.Settings.Check_ProverkaPustoiList.Value = True Then
            Tablica.Columns(ProvNomerColumnNomerLista).Visible = True
        Else
            Tablica.Columns(ProvNomerColumnNomerLista).Visible = False
        End If

        ' The grid is first sorted by its sheet column. With the page check on, it is sorted again
        ' with GridRowComparer2AsDouble over the sheet and page columns.
        Tablica.Sort(Tablica.Columns(ProvNomerColumnNomerLista), ListSortDirection.Ascending)
        If ParamFormProverkaNomer.Settings.Check_ProverkaStranica.Value = True Then
            Tablica.Sort(New GridRowComparer2AsDouble(1, ProvNomerColumnNomerLista, ProvNomerColumnNomerStranici))
        End If
    End Sub
End Module
