' Writes the rows of a FormTempVsegoA4 grid into a new xlsx workbook through ClosedXML and can
' open the saved file afterwards. ExportExcel first checks that the grid has rows, then lets
' StartTablToExcel ask for a path, build the sheet and save it. Only after that does ExportExcel
' offer to open the result, and only when the notification setting is on. StartTablToExcel shows a
' small owned progress window while filling cells. Its Finally block closes that window and
' disposes the workbook whether or not saving succeeds.
Option Explicit On

Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports ClosedXML.Excel

Module FormVsegoA4ExportExcelModul
    Public Sub ExportExcel(ByRef FormVsegoA4 As FormTempVsegoA4)
        ' An empty grid produces no dialog and no file.
        If FormVsegoA4.Tablica.Rows.Count = 0 Then Exit Sub

        Dim ExportFile As String = StartTablToExcel(FormVsegoA4)
        ' An empty path means the save dialog was cancelled.
        If ExportFile = "" Then Exit Sub

        ' The prompt to open the file appears only when the export notification option is on. A No
        ' answer leaves the file as saved, and any exception from opening it is swallowed.
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieExport.Value = True Then
            If MessageProcessCompletedOpenile(NamePrograma) = DialogResult.Yes Then
                Try
                    torvolio.FileParam.ProcessStartOpenFile(ExportFile)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Function StartTablToExcel(ByRef FormVsegoA4 As FormTempVsegoA4) As String
        Dim Tabl As DataGridView = FormVsegoA4.Tablica

        ' The default name is "A4 (" plus the current time as yyyy-MM-dd HH-mm-ss. Hyphens replace
        ' colons because colons are not allowed in Windows file names.
        Dim Export As New SaveFileDialog With {
            .Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*",
            .Title = "Export To Excel",
            .FileName = "A4 (" & Date.Now.ToString("yyyy-MM-dd HH-mm-ss") & ")"
        }

        If Export.ShowDialog <> DialogResult.OK Then
            Return ""
        End If

        ' progressbar
        Dim Form As New Form With {
            .ControlBox = False,
            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle,
            .TopMost = True,
            .Owner = FormVsegoA4,
            .StartPosition = FormStartPosition.CenterScreen,
            .AutoSizeMode = AutoSizeMode.GrowAndShrink,
            .AutoSize = True,
            .Text = "Export To Excel",
            .Icon = FormVsegoA4.Icon
        }

        ' The bar's maximum is the number of grid rows, so each written row advances it by one.
        Dim Progbar As New ProgressBar With {
            .Margin = New Padding(0),
            .Width = 200,
            .Height = 20
        }
        Form.Controls.Add(Progbar)
        Form.Show()

        Progbar.Maximum = Tabl.Rows.Count
        Progbar.Value = 0

        'Окрываем
        Dim FileName As String = Export.FileName

        Dim EXCELTabl As New XLWorkbook
        Dim Worksheet As IXLWorksheet = EXCELTabl.Worksheets.Add("A4")

        Dim StrokaIndexExel As Int32 = 1
        Dim StolbecIndexExel As Int32 = 1

        For CI As Integer = 0 To FormVsegoA4.Tablica.ColumnCount - 1
            ' Grid pixel widths are divided by 4 to get sheet column widths, so 100 px becomes 25.
            ' A zero width gets 10 so the column stays visible.
            Dim WTabl As Double = torvolio.API.CStr_IsNothingNullEmptyTo0(FormVsegoA4.Tablica.Columns(CI).Width) / 4
            If WTabl = 0 Then WTabl = 10
            Worksheet.Columns(CI + 1).Width = WTabl
        Next

        ' Row 1 holds the form caption, centred and merged across as many columns as the grid has.
        Worksheet.Cell(StrokaIndexExel, 1).Value = FormVsegoA4.Text
        Worksheet.Cell(StrokaIndexExel, StolbecIndexExel).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
        Worksheet.Range(1, 1, StrokaIndexExel, FormVsegoA4.Tablica.ColumnCount).Merge()
        StrokaIndexExel += 1

        ' Row 2 repeats the grid headers, so data starts at row 3.
        For TI As Integer = 0 To FormVsegoA4.Tablica.ColumnCount - 1
            Worksheet.Cell(StrokaIndexExel, TI + 1).Value = Tabl.Columns(TI).HeaderText
            Worksheet.Cell(StrokaIndexExel, TI + 1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
        Next
        StrokaIndexExel += 1

        For RowIndex As Integer = 0 To Tabl.Rows.Count - 1
            StolbecIndexExel = 1
            For CellIndex As Integer = 0 To FormVsegoA4.Tablica.ColumnCount - 1
                Dim ValueCell As String = torvolio.API.CStr_IsNothingNullEmptyToStr(Tabl.Rows(RowIndex).Cells(CellIndex).Value)
                ' Strings the IsTolkoNumber helper accepts are stored as Double so the sheet can
                ' calculate with them. Everything else gets the text format "@" before its raw
                ' value is written, which keeps the value from being reinterpreted.
                If torvolio.API.IsTolkoNumber(ValueCell) Then
                    Worksheet.Cell(StrokaIndexExel, StolbecIndexExel).Value = CDbl(ValueCell)
                Else
                    Worksheet.Range(StrokaIndexExel, StolbecIndexExel, StrokaIndexExel, StolbecIndexExel).Style.NumberFormat.Format = "@"
                    Worksheet.Cell(StrokaIndexExel, StolbecIndexExel).Value = Tabl.Rows(RowIndex).Cells(CellIndex).Value
                End If
                StolbecIndexExel += 1
            Next
            StrokaIndexExel += 1

            Progbar.Value += 1
            Progbar.Update()
        Next

        'обводка
        StrokaIndexExel -= 1
        ' After the loops the counters point one past the last used row and column, so stepping
        ' back gives the last ones. With 5 rows and 5 columns, the counters end at row 7, column
        ' 5.
        StolbecIndexExel -= 1

        Worksheet.Rows(1, StrokaIndexExel).Style.Alignment.WrapText = True

        ' Borders cover row 2 to the last row, that is the headers and data but not the title.
        ' There is a medium outer frame with thin inner lines, then medium frames around the
        ' header row and the first column.
        Worksheet.Range(2, 1, StrokaIndexExel, StolbecIndexExel).Style.Border.SetOutsideBorder(XLBorderStyleValues.Medium)
        Worksheet.Range(2, 1, StrokaIndexExel, StolbecIndexExel).Style.Border.SetInsideBorder(XLBorderStyleValues.Thin)
        Worksheet.Range(2, 1, 2, StolbecIndexExel).Style.Border.SetOutsideBorder(XLBorderStyleValues.Medium)
        Worksheet.Range(2, 1, StrokaIndexExel, 1).Style.Border.SetOutsideBorder(XLBorderStyleValues.Medium)
        ' The third column gets its own medium frame only when the grid has at least three
        ' columns.
        If FormVsegoA4.Tablica.ColumnCount >= 3 Then
            Worksheet.Range(2, 3, StrokaIndexExel, 3).Style.Border.SetOutsideBorder(XLBorderStyleValues.Medium)
        End If

        Progbar.Value = Progbar.Maximum / 2
        Progbar.Update()

        ' SaveAs exceptions still reach the caller after cleanup, so the path is returned only
        ' when saving succeeded.
        Try
            EXCELTabl.SaveAs(FileName)
        Finally
            EXCELTabl.Dispose()
            Form.Close()
            Form.Dispose()
        End Try

        Return FileName
    End Function

End Module
