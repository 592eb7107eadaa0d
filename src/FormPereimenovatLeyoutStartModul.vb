' Renames each layout listed in the rename table through the CAD API and copies each successful
' new name into both the rename table and the print table. A progress bar follows the row index,
' and the Prervat flag can stop the loop between rows. A completion message appears only when the
' notification setting is on.
Imports jalrorio.torvolio

Module FormPereimenovatLeyoutStartModul
    Public Sub StartPereimenovatLeyout(ByRef FormPereimenovatLeyout As FormTempPereimenovatLeyout)
        On Error Resume Next
        ' The cancel flag is cleared first so that an earlier cancel does not stop this run at
        ' once.
        Prervat = False

        With FormPereimenovatLeyout

            If .Tablica.Rows.Count = 0 Then
                Exit Sub
            End If

            If GetCADPodklusen(True) = False Then Exit Sub

            ' The maximum is count minus one because the progress value is the zero-based row
            ' index.
            .ZProgress.Maximum = .Tablica.Rows.Count - 1

            Call SubActivateCAD()
            Application.DoEvents()
            Application.DoEvents()

            Call API.SubActivationProgram(FormPereimenovatLeyout)
            Application.DoEvents()
            Application.DoEvents()

            For ii = 0 To .Tablica.Rows.Count - 1

                If Prervat Then
                    ZagruzkaFormShow = False
                    Exit For
                End If

                .ZProgress.NewValue(ii)

                If .Tablica(PereimLeyoutColOldName, ii).Value = "Model" Then Continue For

                Grid.SubVidelitStroku(.Tablica, ii)

                '---Переименование Лейаута---
                Dim OldName As String = .Tablica(PereimLeyoutColOldName, ii).Value
                Dim NewName As String = .Tablica(PereimLeyoutColNewName, ii).Value

                Dim Err As Boolean = ModulAPICAD.LayoutRename(OldName, NewName)

                ' Only when the call returns True are the new names written back; otherwise both
                ' tables keep the old name.
                If Err = True Then

                    ' The table now holds the current layout name, so running again renames from
                    ' the right name.
                    .Tablica(PereimLeyoutColOldName, ii).Value = NewName

                    '---Присвоение Новых Имён Вкладок в таблице-Печати---
                    For iii = 0 To FormPrint.Print1Tablica.RowCount - 1
                        Dim TabName As String = FormPrint.Print1Tablica(StolbecNameVkladka, iii).Value

                        If OldName = TabName Then

                            FormPrint.Print1Tablica(StolbecNameVkladka, iii).Value = NewName

                        End If
                    Next
                    '---Присвоение Новых Имён Вкладок в таблице-Печати---

                End If
                '---Переименование Лейаута---

                Application.DoEvents()
            Next
            ' The bar is reset to zero after the loop, whether it ended normally or was cancelled.
            .ZProgress.NewValue(0)

            If ParamFormNastrUvedomlenie.Settings.Check_UvedomleniePereimenovat.Value Then

                Call MessageProcessCompleted()

            End If
        End With
    End Sub
End Module
