''' <summary>
''' Copies property rows from the form's template grid (TablicaShablon) into its drawing grid
''' (TablicaDrawing), and moves the drawing grid to or from a CAD document's custom summary
''' properties. AddToDrawing and AddToAllOpen first reject templates that repeat a name. They then
''' replace the drawing grid with the template's name/value pairs and pass it to SetPropFile, for
''' the current drawing, or to SetPropAllFile, for every open document. Both writers remove all
''' existing custom properties before adding the grid rows, so the grid becomes the document's whole
''' property set. GetPropFile works the other way and refills the drawing grid from the current
''' document.
''' </summary>
Module FormTempPropDocsFileModul

    ''' <summary>
    ''' Compares each pair of rows once, since s2 always starts after s1, so n rows take n(n-1)/2
    ''' comparisons. Returns True at the first pair whose converted names are equal, and False for a
    ''' grid with zero or one row.
    ''' </summary>
    Public Function DuplicateTablicaDrawing(ByRef FormPropDocs As FormTempPropDocs) As Boolean

        With FormPropDocs
            Dim Temp1 As String
            Dim Temp2 As String
            Dim s1 As Integer
            Dim s2 As Integer
            For s1 = 0 To .TablicaDrawing.RowCount - 1
                Temp1 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnName, s1).Value)
                For s2 = s1 + 1 To .TablicaDrawing.RowCount - 1
                    Temp2 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnName, s2).Value)
                    If Temp1 = Temp2 Then Return True
                Next s2
            Next s1
        End With

        Return False
    End Function

    Public Function DuplicateTablicaShablon(ByRef FormPropDocs As FormTempPropDocs) As Boolean

        With FormPropDocs
            Dim Temp1 As String
            Dim Temp2 As String
            Dim s1 As Integer
            Dim s2 As Integer
            For s1 = 0 To .TablicaShablon.RowCount - 1
                Temp1 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaShablon(PropFileColumnName, s1).Value)
                For s2 = s1 + 1 To .TablicaShablon.RowCount - 1
                    Temp2 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaShablon(PropFileColumnName, s2).Value)
                    If Temp1 = Temp2 Then Return True
                Next s2
            Next s1
        End With

        Return False
    End Function

    Public Sub AddToDrawing(ByRef FormPropDocs As FormTempPropDocs)
        ' On Error Resume Next skips any failing statement and carries on, so a row that cannot be
        ' read or added does not stop the copy.
        On Error Resume Next

        ' Each template name becomes a property name and is added on its own, so repeated names
        ' are rejected here, before the drawing grid is touched.
        If DuplicateTablicaShablon(FormPropDocs) = True Then
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NeUnicalName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        With FormPropDocs
            ' The drawing grid is cleared, not merged. After the copy it holds exactly the
            ' template rows in template order, and the final call writes that list over the
            ' document.
            .TablicaDrawing.Rows.Clear()
            Dim s1 As Integer
            Dim Name As Object
            Dim Znach As Object
            For s1 = 0 To .TablicaShablon.RowCount - 1
                Name = .TablicaShablon(PropFileColumnName, s1).Value
                Znach = .TablicaShablon(PropFileColumnValue, s1).Value
                .TablicaDrawing.Rows.Add(New Object() {Name, Znach})
            Next s1
        End With

        SetPropFile(FormPropDocs)
    End Sub

    ''' <summary>
    ''' Does the same as AddToDrawing, except that the copied grid is written to every open
    ''' document.
    ''' </summary>
    Public Sub AddToAllOpen(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next

        If DuplicateTablicaShablon(FormPropDocs) = True Then
            torvolio.TopMostMessageBox.Show(LangAllModul.Lang_NeUnicalName, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        With FormPropDocs
            .TablicaDrawing.Rows.Clear()
            Dim s1 As Integer
            Dim Name As Object
            Dim Znach As Object
            For s1 = 0 To .TablicaShablon.RowCount - 1
                Name = .TablicaShablon(PropFileColumnName, s1).Value
                Znach = .TablicaShablon(PropFileColumnValue, s1).Value
                .TablicaDrawing.Rows.Add(New Object() {Name, Znach})
            Next s1
        End With

        SetPropAllFile(FormPropDocs)
    End Sub

    Public Sub GetPropFile(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next

        ' Nothing is read unless GetCADPodklusen(True) succeeds; otherwise the grid keeps its
        ' current rows.
        If GetCADPodklusen(True) = False Then Exit Sub

        FormPropDocs.TablicaDrawing.Rows.Clear()
        Dim Count As Integer
        Count = CustomPropGetGetCount()

        If Count = 0 Then
        Else
            Dim s1 As Integer
            Dim NameProp As String
            Dim ValueProp As String
            For s1 = 0 To Count - 1
                NameProp = ""
                ValueProp = ""
                ' A property whose lookup returns False is skipped. The grid can then hold fewer
                ' rows than Count, while the message below still reports Count, even when Count is
                ' 0.
                If CustomPropGetByIndex(s1, NameProp, ValueProp) = True Then
                    FormPropDocs.TablicaDrawing.Rows.Add(New Object() {NameProp, ValueProp})
                End If
            Next s1
        End If

        torvolio.TopMostMessageBox.Show("Ok. Count = " & Count, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Public Sub SetPropFile(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next

        If GetCADPodklusen(True) = False Then Exit Sub

        'удаление строки cвойств
        Dim Count As Integer
        Dim s3 As Integer
        ' Properties are removed from the highest index down to 0, so each removal leaves the
        ' lower indices unchanged. Counting upward would skip entries as the list shifts.
        Count = ThisDrawing.SummaryInfo.NumCustomInfo
        If Count > 0 Then
            For s3 = Count - 1 To 0 Step -1
                ThisDrawing.SummaryInfo.RemoveCustomByIndex(s3)
            Next s3
        End If

        'добавление строки cвойств
        Dim Temp1 As String
        Dim Temp2 As String
        With FormPropDocs
            Dim s4 As Integer
            For s4 = 0 To .TablicaDrawing.RowCount - 1
                Temp1 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnName, s4).Value)
                Temp2 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnValue, s4).Value)

                'очистка текста от переводов строки
                Temp2 = Temp2.Replace(vbCrLfChr, " ")
                Temp2 = Temp2.Replace(vbLfChr10, " ")
                Temp2 = Temp2.Replace(vbCrChr13, " ")

                'очистка от спец символов
                Select Case True
                    ' Select Case True runs only the first Case whose option is True, so one
                    ' replacement mode applies. If no option is set, the name is kept as typed.
                    ' Only the name is processed; the value keeps its characters.
                    Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                        Temp1 = CpecSimvolZamenaCAD(Temp1, "_")
                    Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                        Temp1 = CpecSimvolZamenaCAD(Temp1, " ")
                    Case ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                        Temp1 = CpecSimvolZamenaCAD(Temp1, "")
                End Select

                If Temp1 = "" Then Continue For 'пустая строка пропускается
                ' Err is cleared right before the add, so the check below sees only an
                ' AddCustomInfo failure and not an error skipped earlier.
                Err.Clear()
                ThisDrawing.SummaryInfo.AddCustomInfo(Temp1, Temp2)
                ' A failed add ends the routine at once. The old properties are already gone, only
                ' the rows before this one have been written, and the Ok message is not shown.
                If Err.Number <> 0 Then
                    torvolio.TopMostMessageBox.Show(Temp1 & ": " & Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next s4
        End With

        torvolio.TopMostMessageBox.Show("Ok", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Repeats SetPropFile's remove-then-add steps for each document in AppCAD.Documents, using the
    ''' same grid rows.
    ''' </summary>
    Public Sub SetPropAllFile(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next

        If GetCADPodklusen(True) = False Then Exit Sub

        Dim TT3 As Object
        For Each TT3 In AppCAD.Documents
            ' ThisDrawing is shared module state. Each pass points it at the next document, and
            ' afterwards it stays on the last document reached.
            ThisDrawing = TT3

            'удаление строки cвойств
            Dim Count As Integer
            Dim s5 As Integer
            Count = ThisDrawing.SummaryInfo.NumCustomInfo
            If Count > 0 Then
                For s5 = Count - 1 To 0 Step -1
                    ThisDrawing.SummaryInfo.RemoveCustomByIndex(s5)
                Next s5
            End If

            'добавление строки cвойств
            Dim Temp1 As String
            Dim Temp2 As String
            With FormPropDocs
                Dim s6 As Integer
                For s6 = 0 To .TablicaDrawing.RowCount - 1
                    Temp1 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnName, s6).Value)
                    Temp2 = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnValue, s6).Value)

                    'очистка текста от переводов строки
                    Temp2 = Temp2.Replace(vbCrLfChr, " ")
                    Temp2 = Temp2.Replace(vbLfChr10, " ")
                    Temp2 = Temp2.Replace(vbCrChr13, " ")

                    'очистка от спец символов
                    Select Case True
                        Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                            Temp1 = CpecSimvolZamenaCAD(Temp1, "_")
                        Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                            Temp1 = CpecSimvolZamenaCAD(Temp1, " ")
                        Case ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                            Temp1 = CpecSimvolZamenaCAD(Temp1, "")
                    End Select

                    If Temp1 = "" Then Continue For 'пустая строка пропускается
                    Err.Clear()
                    ThisDrawing.SummaryInfo.AddCustomInfo(Temp1, Temp2)
                    ' An error in any document ends the whole run, so the remaining documents keep
                    ' their old properties while earlier ones are already rewritten.
                    If Err.Number <> 0 Then
                        torvolio.TopMostMessageBox.Show(Temp1 & ": " & Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next s6
            End With

        Next TT3

        torvolio.TopMostMessageBox.Show("Ok", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Module
