''' <summary>
''' Loads and saves the auto-print table of a FormTempAutoPrint as an INI-style file with the
''' .aprevs extension, using torvolio.INI for each key. In a file, "Count"/"Item" holds the index of
''' the last row, and each row rw has its own section "Rows" &amp; rw whose keys are the column
''' header texts. Both routines show a small topmost progress window whose Cancel button sets the
''' shared ModulAPIPublic.Prervat flag. The row loop calls DoEvents so that click is handled, and
''' checks the flag before each row. With On Error Resume Next, a failing statement is skipped and
''' the routine goes on.
''' </summary>
Module FormAutoPrintModulSpisok
    Sub OpenSpisokAutoPrint(ByRef FormAutoPrint As FormTempAutoPrint)
        On Error Resume Next

        Dim OpenFile As New OpenFileDialog() With {
                                        .Filter = "Revers (*.aprevs) |*.aprevs",
                                        .Multiselect = False}
        If OpenFile.ShowDialog = DialogResult.OK Then
            Dim path As String = OpenFile.FileNames(0)

            ' The stored value is the last row index, not the row count, so a value of 2 gives
            ' three rows (0, 1, 2). If the key is missing, the default "0" still reads one row
            ' from section Rows0.
            Dim rws As Integer = CInt(torvolio.INI.IniGetString(path, "Count", "Item", "0"))

            Dim NewForm As New Form With {
                .ControlBox = False,
                .TopMost = True,
                .Text = "",
                .FormBorderStyle = FormBorderStyle.FixedSingle,
                .StartPosition = FormStartPosition.CenterScreen,
                .Size = New System.Drawing.Size(300, 80)
            }

            Dim ProgressBar As New ProgressBar With {
                .Location = New Point(10, 10),
                .Size = New Size(280, 25),
                .Value = 0,
                .Maximum = rws
            }
            Dim NewCancel As New Button With {
                .Text = "Cancel"
            }
            NewCancel.Location = New Point(200, 45)
            NewCancel.Size = New Size(80, 25)
            AddHandler NewCancel.Click, Sub() ModulAPIPublic.Prervat = True

            NewForm.Controls.Add(ProgressBar)
            NewForm.Controls.Add(NewCancel)
            NewForm.Show()
            torvolio.FormControl.FormTopMostPoverhVsehProgram(NewForm, True)


            With FormAutoPrint

                .Tablica.Rows.Clear()

                ModulAPIPublic.Prervat = False
                ' The loop runs to rws inclusive, which matches the last-index value written by
                ' SaveSpisokAutoPrint.
                For rw As Integer = 0 To rws
                    System.Windows.Forms.Application.DoEvents()
                    ' On cancel, the rows already loaded stay in the table, and the progress
                    ' window still closes below.
                    If ModulAPIPublic.Prervat Then Exit For
                    .Tablica.Rows.Add("")
                    ProgressBar.Value = rw
                    For clmInt As Integer = 0 To .Tablica.ColumnCount - 1
                        Dim ColName As String = .Tablica.Columns(clmInt).HeaderText
                        ' "***" marks a missing key, so the cell is left empty rather than set to
                        ' that marker.
                        Dim str As String = torvolio.INI.IniGetString(path, "Rows" & rw, ColName, "***")
                        If str <> "***" Then
                            .Tablica.Item(clmInt, rw).Value = str
                        End If
                    Next

                Next


                NewForm.Close()
                NewForm.Dispose()

                ' This message is shown even when loading was cancelled.
                torvolio.TopMostMessageBox.Show(LangAllModul.Lang_SpisokOpen, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)

            End With

        End If


    End Sub

    Sub SaveSpisokAutoPrint(ByRef FormAutoPrint As FormTempAutoPrint)
        On Error Resume Next

        With FormAutoPrint

            ' An empty table writes nothing and shows no dialog.
            If .Tablica.RowCount = 0 Then Exit Sub

            ' The file name in the first row, without its .dwg or .dxf extension, becomes the
            ' suggested name for the save dialog.
            Dim strfiletmp As String = CStr(.Tablica.Item(AutoPrintColumnNameFile, 0).Value)

            If strfiletmp = Nothing Then Exit Sub
            If strfiletmp = "" Then Exit Sub

            strfiletmp = strfiletmp.Replace(".dwg", "")
            strfiletmp = strfiletmp.Replace(".dxf", "")


            Dim OpenFile As New SaveFileDialog() With {
                                        .Filter = "Revers (*.aprevs) |*.aprevs",
                                        .FileName = strfiletmp
                                        }
            If OpenFile.ShowDialog = DialogResult.OK Then

                Dim path As String = OpenFile.FileNames(0)

                ' The last row index, used for both the loop bound and the progress bar maximum.
                Dim rws As Integer = .Tablica.RowCount - 1

                Dim NewForm As New Form With {
                    .ControlBox = False,
                    .TopMost = True,
                    .Text = "",
                    .FormBorderStyle = FormBorderStyle.FixedSingle,
                    .StartPosition = FormStartPosition.CenterScreen,
                    .Size = New System.Drawing.Size(300, 80)
                }
                Dim ProgressBar As New ProgressBar With {
                .Location = New Point(10, 10),
                .Size = New Size(280, 25),
                .Value = 0,
                .Maximum = rws
            }
                Dim NewCancel As New Button With {
                .Text = "Cancel"
            }
                NewCancel.Location = New Point(200, 45)
                NewCancel.Size = New Size(80, 25)
                AddHandler NewCancel.Click, Sub() ModulAPIPublic.Prervat = True

                NewForm.Controls.Add(ProgressBar)
                NewForm.Controls.Add(NewCancel)
                NewForm.Show()
                torvolio.FormControl.FormTopMostPoverhVsehProgram(NewForm, True)


                ModulAPIPublic.Prervat = False
                ' Starts True and is ANDed with each write result, so a single failed write
                ' anywhere turns the final message into an error.
                Dim Zapisano As Boolean = True
                For rw As Integer = 0 To rws
                    System.Windows.Forms.Application.DoEvents()
                    If ModulAPIPublic.Prervat Then Exit For

                    ' Rewritten on every row so the file always records the last row written, even
                    ' if the user cancels partway through.
                    Zapisano = torvolio.INI.IniSetString(path, "Count", "Item", CStr(rw), True) And Zapisano
                    ProgressBar.Value = rw
                    For clmInt As Integer = 0 To .Tablica.ColumnCount - 1
                        ' The call comes before "And Zapisano", so every cell is still written
                        ' after an earlier failure. Cell values are stored under their column
                        ' header text, which is what OpenSpisokAutoPrint looks up.
                        Zapisano = torvolio.INI.IniSetString(path, "Rows" & rw, .Tablica.Columns(clmInt).HeaderText, CStr(.Tablica.Item(clmInt, rw).Value), True) And Zapisano
                    Next

                Next

                NewForm.Close()
                NewForm.Dispose()

                ' A cancelled save that had no failed writes still reports success.
                If Zapisano Then
                    torvolio.TopMostMessageBox.Show(LangAllModul.Lang_SpisokSave, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    torvolio.TopMostMessageBox.Show(LangAllModul.Lang_ErrorText & ": " & path, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If


        End With

    End Sub

End Module
