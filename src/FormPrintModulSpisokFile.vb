' Saves the print list grid of FormPrint to a .revs file in INI layout and loads it back into the
' same grid. Saving writes a format number of 9, the last row index, and one section per row named
' "Rows" plus its index, keyed by each column's Name. Loading clears the grid and then reads the
' file. A version 9 file is read by column Name. Any other version is read by header text, then
' read again with older header texts renamed. Both directions show a small modeless progress
' window whose Cancel button sets the shared Prervat flag, and the shared FormPrint instance is
' the only grid either routine touches.
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports kdmreverscadx64
Imports DocumentFormat.OpenXml
Imports jalrorio.ModulAPIPublic
Imports jalrorio.torvolio
Imports Microsoft.VisualBasic.ApplicationServices
Imports jalrorio.FormPrintModul

Module FormPrintModulSpisokFile
    Sub SubSaveSpisok()
        ' Any failing statement is skipped and the next one runs. A failed write of the list is
        ' reported at the end instead of the success message.
        On Error Resume Next
        Dim FPrint As FormTempPrint = FormPrint
        ' An empty grid gives nothing to save and no name to suggest, so the dialog is never
        ' shown.
        If FPrint.Print1Tablica.RowCount = 0 Then Exit Sub
        ' The suggested file name comes from the first row's document-name cell, with the drawing
        ' extension removed, so "plan.dwg" becomes "plan". Replace removes ".dwg" and ".dxf"
        ' wherever they occur in the name, not only at the end.
        Dim ProsNameFile As String = FPrint.Print1Tablica.Item(StolbecNameDoc, 0).Value
        If ProsNameFile = Nothing Then Exit Sub
        If ProsNameFile = "" Then Exit Sub
        ProsNameFile = ProsNameFile.Replace(".dwg", "")
        ProsNameFile = ProsNameFile.Replace(".dxf", "")
        Dim OpenFileDialog1 As New SaveFileDialog With {
            .Filter = "Revers (*.revs) |*.revs",
            .FileName = ProsNameFile
        }
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim FileNameToSave As String = OpenFileDialog1.FileNames(0)
            'Этот формат версия 9
            Dim Zapisano As Boolean = INI.IniSetString(FileNameToSave, "Version", "Format", "9", True)
            ' The stored count is the last row index, not the number of rows. A grid of 3 rows
            ' stores 2 and writes the sections Rows0 to Rows2. SubOpenSpisok loops up to this same
            ' value, so the two routines must keep this meaning in step.
            Dim RowCount As Integer = FPrint.Print1Tablica.RowCount - 1
            ' Using And rather than AndAlso makes every write run even after one has failed, while
            ' Zapisano stays False from the first failure onward.
            Zapisano = INI.IniSetString(FileNameToSave, "Count", "CountRows", RowCount, True) And Zapisano
            Dim FormProgress As New Form With {
                    .ControlBox = False,
                    .TopMost = True,
                    .Text = "",
                    .FormBorderStyle = FormBorderStyle.FixedSingle,
                    .StartPosition = FormStartPosition.CenterScreen,
                    .Size = New Size(300, 80)
                }
            Dim ProgressBar1 As New ProgressBar With {
                    .Location = New Point(10, 10),
                    .Size = New Size(280, 25),
                    .Value = 0,
                    .Maximum = RowCount
                }
            Dim Button_Cancel As New Button
            With Button_Cancel
                .Text = "Cancel"
                .Location = New Point(200, 45)
                .Size = New Size(80, 25)
            End With
            ' The handler only sets the shared Prervat flag; the form stays open until the loop
            ' finishes.
            AddHandler Button_Cancel.Click, Sub()
                                                Prervat = True
                                            End Sub
            FormProgress.Controls.Add(ProgressBar1)
            FormProgress.Controls.Add(Button_Cancel)
            FormProgress.Show()
            FormControl.FormTopMostPoverhVsehProgram(FormProgress, True)
            ' The outer loop covers row indexes 0 to RowCount, and the progress bar maximum is set
            ' to that same last index, so the bar stays within range.
            For A = 0 To RowCount
                ProgressBar1.Value = A
                For B = 0 To FPrint.Print1Tablica.ColumnCount - 1
                    ' Each key is the column's Name, not its HeaderText. This keeps version 9
                    ' files independent of the interface language, and the version 9 branch of
                    ' SubOpenSpisok reads them back by Name.
                    Zapisano = INI.IniSetString(FileNameToSave, "Rows" & A, FPrint.Print1Tablica.Columns(B).Name, API.CStr_IsNothingNullEmptyToStr(FPrint.Print1Tablica.Item(B, A).Value), True) And Zapisano
                Next
            Next
            FormProgress.Close()
            FormProgress.Dispose()
            If Zapisano Then
                TopMostMessageBox.Show(Lang_SpisokSave, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                TopMostMessageBox.Show(Lang_ErrorText & ": " & FileNameToSave, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' This clears only the local reference; the shared form is unaffected.
        FPrint = Nothing
    End Sub
    Sub SubOpenSpisok()
        On Error Resume Next
        Dim OpenFileDialog1 As New OpenFileDialog With {
            .Filter = "Revers (*.revs) |*.revs",
            .Multiselect = False
        }
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim FileNameOpen As String = OpenFileDialog1.FileNames(0) 'Выбираем первый и по сути единственный, на будующие
            ' A missing key yields "0", which sends the file down the older-format branch. Under
            ' On Error Resume Next, a text that cannot convert to Integer skips the assignment and
            ' leaves 0.
            Dim VersionFileSpisok As Integer = INI.IniGetString(FileNameOpen, "Version", "Format", "0")
            ' With the default "0" the loop still runs once and adds a single row.
            Dim CountForProgress As Integer = INI.IniGetString(FileNameOpen, "Count", "CountRows", "0")
            Dim FormProgress As New Form With {
                    .ControlBox = False,
                    .TopMost = True,
                    .Text = "",
                    .FormBorderStyle = FormBorderStyle.FixedSingle,
                    .StartPosition = FormStartPosition.CenterScreen,
                    .Size = New Size(300, 80)
                }
            Dim ProgressBar1 As New ProgressBar With {
                    .Location = New Point(10, 10),
                    .Size = New Size(280, 25),
                    .Value = 0,
                    .Maximum = CountForProgress
                }
            Dim Button_Cancel As New Button
            With Button_Cancel
                .Text = "Cancel"
                .Location = New Point(200, 45)
                .Size = New Size(80, 25)
            End With
            AddHandler Button_Cancel.Click, Sub()
                                                Prervat = True
                                            End Sub
            FormProgress.Controls.Add(ProgressBar1)
            FormProgress.Controls.Add(Button_Cancel)
            FormProgress.Show()
            FormControl.FormTopMostPoverhVsehProgram(FormProgress, True)
            Dim FPrint As FormTempPrint = FormPrint
            ' The existing rows are removed before reading, so the loaded list replaces the
            ' current one and is not appended to it.
            FPrint.Print1Tablica.Rows.Clear()
            If VersionFileSpisok = 9 Then
                'Новая версия
                For A = 0 To CountForProgress
                    FPrint.Print1Tablica.Rows.Add("")
                    ProgressBar1.Value = A
                    For B = 0 To FPrint.Print1Tablica.ColumnCount - 1
                        Dim ImyaColumn As String = FPrint.Print1Tablica.Columns(B).Name
                        ' "***" marks a missing key. The cell is then left at the empty value of
                        ' the new row, and a stored value that is literally "***" is left unset in
                        ' the same way.
                        Dim NameToINI_STROKA As String = INI.IniGetString(FileNameOpen, "Rows" & A, ImyaColumn, "***")
                        If NameToINI_STROKA <> "***" Then FPrint.Print1Tablica.Item(B, A).Value = NameToINI_STROKA
                    Next
                Next
            Else
                'Старая версия
                CountForProgress = INI.IniGetString(FileNameOpen, "Count", "Item", "0")
                ' Older files keep their last index under Count/Item instead of CountRows, so the
                ' loop bound is replaced here.
                For A = 0 To CountForProgress 'Строки
                    FPrint.Print1Tablica.Rows.Add("")
                    ProgressBar1.Value = A
                    For B = 0 To FPrint.Print1Tablica.ColumnCount - 1 'Столбцы
                        ' Older files are keyed by visible header text, so this first pass only
                        ' fills the columns whose current header matches a stored key.
                        Dim ImyaColumn As String = FPrint.Print1Tablica.Columns(B).HeaderText
                        Dim NameToINI_STROKA As String = INI.IniGetString(FileNameOpen, "Rows" & A, ImyaColumn, "***")
                        If NameToINI_STROKA <> "***" Then FPrint.Print1Tablica.Item(B, A).Value = NameToINI_STROKA
                    Next
                    'Исправляем старые строки на новые
                    For C = 0 To FPrint.Print1Tablica.ColumnCount - 1  'Столбцы
                        Dim HeaderText_Column As String = FPrint.Print1Tablica.Columns(C).HeaderText
                        If HeaderText_Column = "Лист No" Then HeaderText_Column = "Лист №"
                        If HeaderText_Column = "Печать на ..." Then HeaderText_Column = "Печать на..."
                        If HeaderText_Column = "Страница" Then HeaderText_Column = "Страница №"
                        If HeaderText_Column = "Штамп Форма" Then HeaderText_Column = "Штамп Форма №"
                        If HeaderText_Column = "Атрибут 1" Then HeaderText_Column = "Атрибут / Text User № 1"
                        If HeaderText_Column = "Атрибут 2" Then HeaderText_Column = "Атрибут / Text User № 2"
                        If HeaderText_Column = "Атрибут 3" Then HeaderText_Column = "Атрибут / Text User № 3"
                        If HeaderText_Column = "Атрибут 4" Then HeaderText_Column = "Атрибут / Text User № 4"
                        If HeaderText_Column = "Атрибут 5" Then HeaderText_Column = "Атрибут / Text User № 5"
                        If HeaderText_Column = "Атрибут 6" Then HeaderText_Column = "Атрибут / Text User № 6"
                        If HeaderText_Column = "Атрибут 7" Then HeaderText_Column = "Атрибут / Text User № 7"
                        If HeaderText_Column = "Атрибут 8" Then HeaderText_Column = "Атрибут / Text User № 8"
                        If HeaderText_Column = "Атрибут 9" Then HeaderText_Column = "Атрибут / Text User № 9"
                        If HeaderText_Column = "Атрибут 10" Then HeaderText_Column = "Атрибут / Text User № 10"
                        If HeaderText_Column = "Слой формата" Then HeaderText_Column = "Слой рамки"
                        If HeaderText_Column = "Объект формата" Then HeaderText_Column = "Объект рамки"
                        'Английский
                        If HeaderText_Column = "Sheet No" Then HeaderText_Column = "Sheet No."
                        If HeaderText_Column = "Print On ..." Then HeaderText_Column = "Print On"
                        If HeaderText_Column = "Page" Then HeaderText_Column = "Page No."
                        If HeaderText_Column = "Stamp Form" Then HeaderText_Column = "Stamp Form"
                        If HeaderText_Column = "Attribute 1" Then HeaderText_Column = "Attribute / Text User 1"
                        If HeaderText_Column = "Attribute 2" Then HeaderText_Column = "Attribute / Text User 2"
                        If HeaderText_Column = "Attribute 3" Then HeaderText_Column = "Attribute / Text User 3"
                        If HeaderText_Column = "Attribute 4" Then HeaderText_Column = "Attribute / Text User 4"
                        If HeaderText_Column = "Attribute 5" Then HeaderText_Column = "Attribute / Text User 5"
                        If HeaderText_Column = "Attribute 6" Then HeaderText_Column = "Attribute / Text User 6"
                        If HeaderText_Column = "Attribute 7" Then HeaderText_Column = "Attribute / Text User 7"
                        If HeaderText_Column = "Attribute 8" Then HeaderText_Column = "Attribute / Text User 8"
                        If HeaderText_Column = "Attribute 9" Then HeaderText_Column = "Attribute / Text User 9"
                        If HeaderText_Column = "Attribute 10" Then HeaderText_Column = "Attribute / Text User 10"
                        If HeaderText_Column = "Format Layer" Then HeaderText_Column = "Frame Layer"
                        If HeaderText_Column = "Format Object" Then HeaderText_Column = "Frame Object"
                        Dim NameToINI_STROKA As String = INI.IniGetString(FileNameOpen, "Rows" & A, HeaderText_Column, "***")
                        If NameToINI_STROKA <> "***" Then FPrint.Print1Tablica.Item(C, A).Value = NameToINI_STROKA
                    Next
                Next
            End If
            FormProgress.Close()
            FormProgress.Dispose()
            ' The found-total box shows the grid's row count after loading.
            FPrint.TXT_NaidenoVsego.Text = FPrint.Print1Tablica.RowCount
            ' A further document-opening step runs only when the general settings checkbox for
            ' opening files with the list is on.
            If ParamFormNastrObshii.Settings.Check_OpenSpisokOpenFile.Value = True Then GetOpenDocOpenSpisokFile()
            TopMostMessageBox.Show(Lang_SpisokOpen, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            FPrint = Nothing
        End If
    End Sub

End Module
