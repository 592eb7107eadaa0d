' Writes the rows of a DataGridView into a new .xlsx workbook through ClosedXML, after asking the
' user for a path in a SaveFileDialog. There are two entry points: SubPrintTablicaExportExcel for
' FormPrint.Print1Tablica, and ExportExcelVedomost for a FormTempVedomost. Each picks a Net80 or
' Net48 builder by the major version of the running runtime. Each builder shows a small progress
' form owned by FormPrint, fills cells row by row, styles the used range and saves. It then closes
' the form and returns the saved path, or an empty string when the dialog is cancelled or saving
' fails. The entry points may then offer to open the file, depending on a notification setting.
Imports System.Math
Imports System.Environment
Imports System.IO.Path
Imports System.Linq.Enumerable
Imports System.Runtime.InteropServices
Imports Microsoft
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Reflection
Imports System.Net.WebRequestMethods
Imports System.Windows.Forms
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Spreadsheet
Imports ClosedXML.Excel
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.Unicode
Imports jalrorio.torvolio.FileParam
Imports jalrorio.torvolio.FileParam.DirectoryParam

Module ModulExportExcel
    ''' <summary>
    ''' Exports the print table as a sheet named Revers with a header row. An empty string from the
    ''' export means the dialog was cancelled or the save failed, so no open offer follows in that
    ''' case.
    ''' </summary>
    Sub SubPrintTablicaExportExcel()
        On Error Resume Next

        ' With no rows there is nothing to write, so neither the save dialog nor the progress form
        ' appears.
        If FormPrint.Print1Tablica.Rows.Count = 0 Then Exit Sub
        Dim TempNameFile As String
        TempNameFile = ExportExcelAllTable(FormPrint.Print1Tablica, "Revers", True)
        If TempNameFile <> "" Then
            ' The open offer appears only when the Check_UvedomlenieExport setting is True.
            ' MessageProcessCompletedOpenile asks the question, and only a Yes answer launches the
            ' file.
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieExport.Value = True Then
                If MessageProcessCompletedOpenile(NamePrograma) = DialogResult.Yes Then
                    ProcessStartOpenFile(TempNameFile)
                End If
            End If
        End If
    End Sub

    Private Function ExportExcelAllTable(ByVal TableDataGrid As DataGridView, ByVal NameVkladka As String, ByVal Shapka As Boolean) As String
        ' On .NET 8 or later Environment.Version.Major is 8 or more. On .NET Framework 4.x it
        ' reports 4, so that runtime takes the Net48 branch. Both branches take the same arguments
        ' and return the same kind of result.
        If Environment.Version.Major >= 8 Then
            ExportExcelAllTable = ExportExcelAllTableNet80(TableDataGrid, NameVkladka, Shapka)
        Else
            ExportExcelAllTable = ExportExcelAllTableNet48(TableDataGrid, NameVkladka, Shapka)
        End If
    End Function

    ''' <summary>
    ''' Builds and saves the workbook, showing progress with a ZProgressBar. Shapka adds a header
    ''' row of column HeaderText values above the body, and NameVkladka becomes the sheet name.
    ''' Returns the chosen path on success and an empty string otherwise.
    ''' </summary>
    Private Function ExportExcelAllTableNet48(ByVal TableDataGrid As DataGridView, ByVal NameVkladka As String, ByVal Shapka As Boolean) As String
        ' Any runtime error below is skipped and execution continues with the next statement. The
        ' error state is read only right after SaveAs.
        On Error Resume Next

        Dim SFD As New SaveFileDialog
        SFD.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        SFD.Title = "Export To Excel"
        ' "HH" is the 24-hour clock, so 13:05:09 and 01:05:09 give different names.
        ' The dialog adds the extension from the selected filter.
        SFD.FileName = "Revers (" + Date.Now.ToString("yyyy-MM-dd HH-mm-ss") + ")"
        With SFD
            If .ShowDialog = DialogResult.OK Then

                'progress bar
                Dim tempFormProgress As New Windows.Forms.Form
                ' No control box and a fixed border leave the user no way to close the progress
                ' window while the export runs. TopMost and the owner keep it above FormPrint.
                tempFormProgress.ControlBox = False
                tempFormProgress.FormBorderStyle = FormBorderStyle.FixedSingle
                tempFormProgress.TopMost = True
                tempFormProgress.Owner = FormPrint
                tempFormProgress.StartPosition = FormStartPosition.CenterScreen
                ' GrowOnly auto-sizing lets the form enlarge to fit the progress control added
                ' below, without shrinking under its initial size.
                tempFormProgress.AutoSizeMode = AutoSizeMode.GrowOnly
                tempFormProgress.AutoSize = True
                tempFormProgress.Text = "Export To Excel"
                tempFormProgress.Icon = FormPrint.Icon
                Dim ProgressControl As New ZProgressBar
                ProgressControl.Margin = New Padding(0)
                tempFormProgress.Controls.Add(ProgressControl)
                ' Show is non-modal, so the export loop goes on running on the same thread while
                ' the window is visible.
                tempFormProgress.Show()

                ' The bar takes one step per body row and is full once every data row is written.
                ' The header row is not counted.
                ProgressControl.Maximum = TableDataGrid.Rows.Count
                ProgressControl.NewValue(0)

                ' The chosen path is kept here and is the value returned on success.
                Dim TempNameFile As String = .FileName
                Dim TempTexst As String
                Dim workbook As New XLWorkbook()
                Dim worksheet As IXLWorksheet = workbook.Worksheets.Add(NameVkladka)
                Dim NumRow As Integer = 1
                Dim NumColumn As Integer = 1

                ' Header cells are written as plain values with no numeric test, and the body then
                ' starts on row 2 instead of row 1.
                If Shapka = True Then
                    'Shapka
                    For J As Integer = 0 To TableDataGrid.Columns.Count - 1
                        worksheet.Cell(NumRow, J + 1).Value = TableDataGrid.Columns(J).HeaderText
                    Next
                    NumRow += 1
                End If

                'body
                For I As Integer = 0 To TableDataGrid.Rows.Count - 1
                    NumColumn = 1
                    For J As Integer = 0 To TableDataGrid.Columns.Count - 1
                        ' CType of a Nothing cell value yields Nothing, and that Nothing is what
                        ' IsTolkoNumber receives for an empty cell.
                        TempTexst = CType(TableDataGrid.Rows(I).Cells(J).Value, String)
                        ' When IsTolkoNumber accepts the text, CDbl parses it with the current
                        ' culture, so the cell holds a real number instead of a string.
                        If IsTolkoNumber(TempTexst) Then
                            worksheet.Cell(NumRow, NumColumn).Value = CDbl(TempTexst)
                        Else
                            ' Setting Excel's "@" text format before storing the value keeps the
                            ' content as text, so a value such as 007 is shown as written.
                            worksheet.Range(NumRow, NumColumn, NumRow, NumColumn).Style.NumberFormat.Format = "@"
                            ' The original cell object is written here, not TempTexst, so the cell
                            ' keeps whatever type ClosedXML derives from that object.
                            worksheet.Cell(NumRow, NumColumn).Value = TableDataGrid.Rows(I).Cells(J).Value
                        End If
                        NumColumn += 1
                    Next
                    NumRow += 1
                    '*********
                    'progress
                    '*********
                    ProgressControl.NewValuePlusOdin()
                    ' The loop runs on the UI thread without pumping messages, so Update forces an
                    ' immediate repaint. Without it the bar would not visibly move until the loop
                    ' ends.
                    ProgressControl.Update()
                Next
                ' After the loops, NumRow and NumColumn each point one past the last written cell,
                ' so both are stepped back. Example: a header plus 3 rows of 4 columns leaves
                ' NumRow at 5 and NumColumn at 5, which become 4 and 4, the bounds of the used
                ' range.
                NumRow -= 1
                NumColumn -= 1
                ' Wrapping and the fixed width of 20 apply only to the used rows and columns.
                worksheet.Rows(1, NumRow).Style.Alignment.WrapText = True 'XLAlignmentWrapValues.Wrap
                worksheet.Columns(1, NumColumn).Width = 20
                ' Draws a thin outside edge plus thin lines between all inner cells over the whole
                ' used range, header row included.
                worksheet.Range(1, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Thin) _
                    .Border.SetInsideBorder(XLBorderStyleValues.Thin)
                ProgressControl.NewText("Save...")
                ProgressControl.Update()
                ' Resume Next leaves any earlier error in Err, so clearing it here makes the
                ' following check reflect SaveAs alone.
                Err.Clear()
                workbook.SaveAs(TempNameFile)
                ' Number and Description are read before Dispose, since a later skipped error
                ' would replace them in Err.
                Dim SaveFailed As Boolean = (Err.Number <> 0)
                Dim SaveError As String = Err.Description
                workbook.Dispose()

                'delete progress bar
                tempFormProgress.Close()
                ' The progress form is closed and disposed before any message box, so the error
                ' dialog is not covered by the TopMost window.
                tempFormProgress.Dispose()

                ' A failed save shows the error text and returns an empty string, which the caller
                ' treats as no file.
                If SaveFailed Then
                    MessageBox.Show(SaveError, "Export To Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return ""
                End If
                Return TempNameFile
            End If
        End With
        Return ""
    End Function

    ''' <summary>
    ''' Same layout as ExportExcelAllTableNet48, but progress uses a standard ProgressBar of 200 by
    ''' 20 pixels. Cell text comes from CStr_IsNothingNullEmptyToStr, and that string is written for
    ''' text cells instead of the raw cell object.
    ''' </summary>
    Private Function ExportExcelAllTableNet80(ByVal TableDataGrid As DataGridView, ByVal NameVkladka As String, ByVal Shapka As Boolean) As String
        On Error Resume Next

        Dim SFD As New SaveFileDialog
        SFD.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        SFD.Title = "Export To Excel"
        SFD.FileName = "Revers (" + Date.Now.ToString("yyyy-MM-dd HH-mm-ss") + ")"
        With SFD
            If .ShowDialog = DialogResult.OK Then

                'progress bar
                Dim tempFormProgress As New Windows.Forms.Form
                tempFormProgress.ControlBox = False
                tempFormProgress.FormBorderStyle = FormBorderStyle.FixedSingle
                tempFormProgress.TopMost = True
                tempFormProgress.Owner = FormPrint
                tempFormProgress.StartPosition = FormStartPosition.CenterScreen
                tempFormProgress.AutoSizeMode = AutoSizeMode.GrowOnly
                tempFormProgress.AutoSize = True
                tempFormProgress.Text = "Export To Excel"
                tempFormProgress.Icon = FormPrint.Icon
                ' The size is set explicitly so the auto-sized form has a known control to fit
                ' around.
                Dim ProgressControl As New ProgressBar
                ProgressControl.Margin = New Padding(0)
                ProgressControl.Width = 200
                ProgressControl.Height = 20
                tempFormProgress.Controls.Add(ProgressControl)
                tempFormProgress.Show()

                ProgressControl.Maximum = TableDataGrid.Rows.Count
                ProgressControl.Value = 0

                Dim TempNameFile As String = .FileName
                Dim TempTexst As String
                Dim workbook As New XLWorkbook()
                Dim worksheet As IXLWorksheet = workbook.Worksheets.Add(NameVkladka)
                Dim NumRow As Integer = 1
                Dim NumColumn As Integer = 1

                If Shapka = True Then
                    'Shapka
                    For J As Integer = 0 To TableDataGrid.Columns.Count - 1
                        worksheet.Cell(NumRow, J + 1).Value = TableDataGrid.Columns(J).HeaderText
                    Next
                    NumRow += 1
                End If

                'body
                For I As Integer = 0 To TableDataGrid.Rows.Count - 1
                    NumColumn = 1
                    For J As Integer = 0 To TableDataGrid.Columns.Count - 1
                        TempTexst = CStr_IsNothingNullEmptyToStr(TableDataGrid.Rows(I).Cells(J).Value)
                        If IsTolkoNumber(TempTexst) Then
                            worksheet.Cell(NumRow, NumColumn).Value = CDbl(TempTexst)
                        Else
                            worksheet.Range(NumRow, NumColumn, NumRow, NumColumn).Style.NumberFormat.Format = "@"
                            worksheet.Cell(NumRow, NumColumn).Value = TempTexst
                        End If
                        NumColumn += 1
                    Next
                    NumRow += 1

                    '*********
                    'progress
                    '*********
                    ProgressControl.Value += 1
                    ' Value rises by one per row, so with Maximum equal to Rows.Count the last row
                    ' brings it exactly to Maximum.
                    ProgressControl.Update()
                Next
                NumRow -= 1
                NumColumn -= 1
                worksheet.Rows(1, NumRow).Style.Alignment.WrapText = True 'XLAlignmentWrapValues.Wrap
                worksheet.Columns(1, NumColumn).Width = 20

                ' Outside and inside thin borders are applied in two separate calls over the
                ' identical used range.
                worksheet.Range(1, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Thin)
                worksheet.Range(1, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetInsideBorder(XLBorderStyleValues.Thin)

                'progress
                ProgressControl.Value = (ProgressControl.Maximum / 2)
                ' Just before this repaint, Value was set to Maximum / 2. That Double is converted
                ' to Integer with round-half-to-even, so 5 rows give 2.5 and then 2, while 7 rows
                ' give 3.5 and then 4.
                ProgressControl.Update()
                ' As in the Net48 builder, clearing Err first means only a SaveAs failure is
                ' reported.
                Err.Clear()
                workbook.SaveAs(TempNameFile)
                Dim SaveFailed As Boolean = (Err.Number <> 0)
                Dim SaveError As String = Err.Description
                workbook.Dispose()

                'delete progress bar
                tempFormProgress.Close()
                tempFormProgress.Dispose()

                If SaveFailed Then
                    MessageBox.Show(SaveError, "Export To Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return ""
                End If
                Return TempNameFile
            End If
        End With
        Return ""
    End Function


    '******************************************
    'export Vedomost
    '******************************************
    Public Sub ExportExcelVedomost(ByRef FormVedomost As FormTempVedomost)
        On Error Resume Next
        ' An empty table ends the export before any dialog appears.
        If FormVedomost.Tablica.Rows.Count = 0 Then Exit Sub
        Dim TempNameFile As String
        ' The returned path is empty on cancel or failure. The open offer here depends on the
        ' Check_UvedomlenieSozdatVedomost setting rather than the export one.
        TempNameFile = ExcelVedomost(FormVedomost)
        If TempNameFile <> "" Then
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieSozdatVedomost.Value = True Then
                If MessageProcessCompletedOpenile(NamePrograma) = DialogResult.Yes Then
                    ProcessStartOpenFile(TempNameFile)
                End If
            End If
        End If

    End Sub

    Public Function ExcelVedomost(ByRef FormVedomost As FormTempVedomost) As String
        On Error Resume Next
        ' Same runtime split as ExportExcelAllTable, with Major read through the With block.
        With Environment.Version
            If .Major >= 8 Then
                ExcelVedomost = ExcelVedomostNet80(FormVedomost)
            Else
                ExcelVedomost = ExcelVedomostNet48(FormVedomost)
            End If
        End With

    End Function

    ''' <summary>
    ''' Lays out a three-column sheet named Vedomost. Row 1 holds the title merged across A to C,
    ''' row 2 holds the headers of the grid's first three columns, and body rows start at row 3.
    ''' Only grid columns 0 to 2 are read, so any further columns are left out of the sheet.
    ''' </summary>
    Public Function ExcelVedomostNet48(ByRef FormVedomost As FormTempVedomost) As String
        On Error Resume Next
        Dim TableForm As DataGridView
        TableForm = FormVedomost.Tablica
        Dim SFD As New SaveFileDialog
        SFD.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        SFD.Title = "Export To Excel"
        SFD.FileName = "Revers (" + Date.Now.ToString("yyyy-MM-dd HH-mm-ss") + ")"
        With SFD
            If .ShowDialog = DialogResult.OK Then
                'progress bar
                Dim tempFormProgress As New Windows.Forms.Form
                tempFormProgress.ControlBox = False
                tempFormProgress.FormBorderStyle = FormBorderStyle.FixedSingle
                tempFormProgress.TopMost = True
                tempFormProgress.Owner = FormPrint
                tempFormProgress.StartPosition = FormStartPosition.CenterScreen
                tempFormProgress.AutoSizeMode = AutoSizeMode.GrowOnly
                tempFormProgress.AutoSize = True
                tempFormProgress.Text = "Export To Excel"
                tempFormProgress.Icon = FormPrint.Icon
                Dim ProgressControl As New ZProgressBar
                ProgressControl.Margin = New Padding(0)
                tempFormProgress.Controls.Add(ProgressControl)
                tempFormProgress.Show()

                ProgressControl.Maximum = TableForm.Rows.Count
                ProgressControl.NewValue(0)

                Dim TempNameFile As String = .FileName
                Dim workbook As New XLWorkbook()
                Dim worksheet As IXLWorksheet = workbook.Worksheets.Add("Vedomost")
                Dim NumRow As Integer = 1
                Dim NumColumn As Integer = 1
                Dim TempTexst As String
                ' Sets column-wide alignment: the first and third columns centered, the second
                ' left. Cell-level styles set later take precedence for their own cells.
                worksheet.Columns(1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                worksheet.Columns(2).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Left
                worksheet.Columns(3).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                ' Widths are the form's geometry text values halved, so a text of 40 gives a
                ' column width of 20.
                worksheet.Columns(1).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecList.Text) / 2
                worksheet.Columns(2).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecName.Text) / 2
                worksheet.Columns(3).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecPrim.Text) / 2
                ' The title goes into A1. The merge below spans A1 to C1 because NumRow is still 1
                ' at that point.
                worksheet.Cell(NumRow, 1).Value = FormVedomost.Text_Nazvanie.Text
                worksheet.Cell(NumRow, NumColumn).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                worksheet.Range(1, 1, NumRow, 3).Merge()
                NumRow += 1
                'Shapka
                For J As Integer = 0 To 2
                    ' Header cells are centered one by one, on top of the column-wide alignment.
                    worksheet.Cell(NumRow, J + 1).Value = TableForm.Columns(J).HeaderText
                    worksheet.Cell(NumRow, J + 1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                Next
                NumRow += 1
                'body
                For I As Integer = 0 To TableForm.Rows.Count - 1
                    NumColumn = 1
                    ' J covers exactly three columns, so after each row NumColumn ends at 4.
                    For J As Integer = 0 To 2
                        TempTexst = CType(TableForm.Rows(I).Cells(J).Value, String)
                        If IsTolkoNumber(TempTexst) Then
                            worksheet.Cell(NumRow, NumColumn).Value = CDbl(TempTexst)
                        Else
                            worksheet.Range(NumRow, NumColumn, NumRow, NumColumn).Style.NumberFormat.Format = "@"
                            worksheet.Cell(NumRow, NumColumn).Value = TableForm.Rows(I).Cells(J).Value
                        End If
                        NumColumn += 1
                    Next
                    NumRow += 1
                    '*********
                    'progress
                    '*********
                    ProgressControl.NewValuePlusOdin()
                    ProgressControl.Update()
                Next
                ' With 2 body rows NumRow ends at 5 and becomes 4, and NumColumn goes from 4 to 3,
                ' so the used range is A1:C4.
                NumRow -= 1
                NumColumn -= 1
                worksheet.Rows(1, NumRow).Style.Alignment.WrapText = True 'XLAlignmentWrapValues.Wrap
                ' Borders start at row 2, leaving the merged title row without a frame. The medium
                ' outside and thin inside lines form the grid. The header row, column A and column
                ' C then each get their own medium outline, which also edges column B on both
                ' sides.
                worksheet.Range(2, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium) _
                    .Border.SetInsideBorder(XLBorderStyleValues.Thin)
                worksheet.Range(2, 1, 2, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)
                worksheet.Range(2, 1, NumRow, 1) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)
                worksheet.Range(2, 3, NumRow, 3) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)
                ' For the save phase, the bar shows the text "Save..." via NewText instead of a
                ' row count.
                ProgressControl.NewText("Save...")
                ProgressControl.Update()
                Err.Clear()
                workbook.SaveAs(TempNameFile)
                Dim SaveFailed As Boolean = (Err.Number <> 0)
                Dim SaveError As String = Err.Description
                workbook.Dispose()

                'delete progress bar
                tempFormProgress.Close()
                tempFormProgress.Dispose()

                If SaveFailed Then
                    MessageBox.Show(SaveError, "Export To Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return ""
                End If
                Return TempNameFile
            End If
        End With
        Return ""
    End Function

    ''' <summary>
    ''' Same sheet layout as ExcelVedomostNet48, with a standard 200 by 20 ProgressBar. Cell text
    ''' comes from CStr_IsNothingNullEmptyToStr and is used for both the numeric test and the text
    ''' cells.
    ''' </summary>
    Public Function ExcelVedomostNet80(ByRef FormVedomost As FormTempVedomost) As String
        On Error Resume Next
        Dim TableForm As DataGridView
        TableForm = FormVedomost.Tablica
        Dim SFD As New SaveFileDialog
        SFD.Filter = "xlsx files (*.xlsx)|*.xlsx|All files (*.*)|*.*"
        SFD.Title = "Export To Excel"
        SFD.FileName = "Revers (" + Date.Now.ToString("yyyy-MM-dd HH-mm-ss") + ")"
        With SFD
            If .ShowDialog = DialogResult.OK Then
                'progress bar
                Dim tempFormProgress As New Windows.Forms.Form
                tempFormProgress.ControlBox = False
                tempFormProgress.FormBorderStyle = FormBorderStyle.FixedSingle
                tempFormProgress.TopMost = True
                tempFormProgress.Owner = FormPrint
                tempFormProgress.StartPosition = FormStartPosition.CenterScreen
                tempFormProgress.AutoSizeMode = AutoSizeMode.GrowOnly
                tempFormProgress.AutoSize = True
                tempFormProgress.Text = "Export To Excel"
                tempFormProgress.Icon = FormPrint.Icon
                Dim ProgressControl As New ProgressBar
                ProgressControl.Margin = New Padding(0)
                ProgressControl.Width = 200
                ProgressControl.Height = 20
                tempFormProgress.Controls.Add(ProgressControl)
                tempFormProgress.Show()

                ProgressControl.Maximum = TableForm.Rows.Count
                ProgressControl.Value = 0

                Dim TempNameFile As String = .FileName
                Dim workbook As New XLWorkbook()
                Dim worksheet As IXLWorksheet = workbook.Worksheets.Add("Vedomost")
                Dim NumRow As Integer = 1
                Dim NumColumn As Integer = 1
                Dim TempTexst As String
                worksheet.Columns(1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                worksheet.Columns(2).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Left
                worksheet.Columns(3).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                worksheet.Columns(1).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecList.Text) / 2
                worksheet.Columns(2).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecName.Text) / 2
                worksheet.Columns(3).Width = CDbl_Text(FormVedomost.Contr_GeomParam.Text_ShirinaStolbecPrim.Text) / 2
                worksheet.Cell(NumRow, 1).Value = FormVedomost.Text_Nazvanie.Text
                worksheet.Cell(NumRow, 1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                worksheet.Range(1, 1, NumRow, 3).Merge()
                NumRow += 1
                'Shapka
                For J As Integer = 0 To 2
                    worksheet.Cell(NumRow, J + 1).Value = TableForm.Columns(J).HeaderText
                    worksheet.Cell(NumRow, J + 1).Style.Alignment.Horizontal = XLAlignmentHorizontalValues.Center
                Next
                NumRow += 1
                'body
                For I As Integer = 0 To TableForm.Rows.Count - 1
                    NumColumn = 1
                    For J As Integer = 0 To 2
                        TempTexst = CStr_IsNothingNullEmptyToStr(TableForm.Rows(I).Cells(J).Value)
                        If IsTolkoNumber(TempTexst) Then
                            worksheet.Cell(NumRow, NumColumn).Value = CDbl(TempTexst)
                        Else
                            worksheet.Range(NumRow, NumColumn, NumRow, NumColumn).Style.NumberFormat.Format = "@"
                            worksheet.Cell(NumRow, NumColumn).Value = TempTexst
                        End If
                        NumColumn += 1
                    Next
                    NumRow += 1
                    '*********
                    'progress
                    '*********
                    ProgressControl.Value += 1
                    ProgressControl.Update()
                Next
                NumRow -= 1
                NumColumn -= 1
                worksheet.Rows(1, NumRow).Style.Alignment.WrapText = True 'XLAlignmentWrapValues.Wrap

                ' Each border is set in its own call. The outlines for row 2, column A and column
                ' C come after the grid, so their medium edges replace the thin lines on those
                ' boundaries.
                worksheet.Range(2, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)

                worksheet.Range(2, 1, NumRow, NumColumn) _
                    .Style _
                    .Border.SetInsideBorder(XLBorderStyleValues.Thin)

                worksheet.Range(2, 1, 2, NumColumn) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)

                worksheet.Range(2, 1, NumRow, 1) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)

                worksheet.Range(2, 3, NumRow, 3) _
                    .Style _
                    .Border.SetOutsideBorder(XLBorderStyleValues.Medium)
                'progress
                ProgressControl.Value = (ProgressControl.Maximum / 2)
                ' As in ExportExcelAllTableNet80, Value was set to half of Maximum just before
                ' this repaint.
                ProgressControl.Update()
                ' Clearing Err first means only a SaveAs failure reaches the check below.
                Err.Clear()
                workbook.SaveAs(TempNameFile)
                Dim SaveFailed As Boolean = (Err.Number <> 0)
                Dim SaveError As String = Err.Description
                workbook.Dispose()

                'delete progress bar
                tempFormProgress.Close()
                tempFormProgress.Dispose()

                If SaveFailed Then
                    MessageBox.Show(SaveError, "Export To Excel", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return ""
                End If
                Return TempNameFile
            End If
        End With
        ' Reached only when the save dialog was not confirmed with OK.
        Return ""
    End Function

End Module
