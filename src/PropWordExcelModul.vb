Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.CustomProperties
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Spreadsheet
Imports DocumentFormat.OpenXml.VariantTypes
Imports DocumentFormat.OpenXml.Wordprocessing

''' <summary>
''' Lets the user pick a .docx or .xlsx file and copies its custom document properties into the grid
''' TablicaDrawing on FormPropDocs, or writes the grid back into a file's custom properties. Reading
''' is split into one function per format, and each returns a name-to-text dictionary. Writing is
''' split into one procedure per format, and each replaces the whole custom property set with the
''' dictionary's entries.
''' </summary>
Module PropWordExcelModul
    Public Sub GetPropWordExcelFile(ByRef FormPropDocs As FormTempPropDocs)

        Dim sFileProp = torvolio.FileSelectDialog.SelectOneFile("", "",
                                                              "Word & Excel Files (*.docx;*.xlsx)|*.docx;*.xlsx|doc Files (*.docx)|*.docx|xls Files (*.xlsx)|*.xlsx", "")
        If sFileProp = "" Then
            Return
        End If
        ' The grid is cleared before the file is read, so an unsupported extension or a read error
        ' leaves it empty rather than showing the previous file's rows.
        FormPropDocs.TablicaDrawing.Rows.Clear()
        Dim dictProp As New Dictionary(Of String, String)
        ' Any exception from opening or parsing the package ends up here, including a duplicate
        ' property name in the file, which makes Dictionary.Add throw; the user sees the message
        ' and the grid stays empty.
        Try
            ' The extension is lower-cased, so names such as REPORT.DOCX still reach the Word
            ' branch.
            Select Case Path.GetExtension(sFileProp).ToLower()
                Case ".docx"
                    dictProp = GetWordCustomProperties(sFileProp)
                Case ".xlsx"
                    dictProp = GetExelCustomProperties(sFileProp)
                Case Else
                    torvolio.TopMostMessageBox.Show("Неподдерживаемый формат файла!" & vbCrLf &
                            "Поддерживаются только .docx и .xlsx", NamePrograma,
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
            End Select
        Catch ex As Exception
            torvolio.TopMostMessageBox.Show("Ошибка чтения свойств: " & ex.Message, NamePrograma,
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        ' The count is shown even when it is zero, so "Count = 0" means the file opened but had no
        ' named custom properties.
        Dim count = dictProp.Count
        For Each itemdict In dictProp
            FormPropDocs.TablicaDrawing.Rows.Add(itemdict.Key, itemdict.Value)
        Next
        torvolio.TopMostMessageBox.Show("Ok. Count = " & count, NamePrograma,
                                      MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Public Sub CreatePropWordExcelFile(ByRef FormPropDocs As FormTempPropDocs)
        ' With On Error Resume Next, any failing statement is skipped and execution continues. An
        ' exception raised inside the Add... procedures also lands here: control resumes after the
        ' call and only Err records it, which the check after the write reads.
        On Error Resume Next
        Dim sFileProp = torvolio.FileSelectDialog.SelectOneFile("", "",
                                                              "Word & Excel Files (*.docx;*.xlsx)|*.docx;*.xlsx|doc Files (*.docx)|*.docx|xls Files (*.xlsx)|*.xlsx", "")

        ' Cancelling the dialog returns before the grid is read or any file is touched.
        If sFileProp = "" Then Return

        Dim dictProp As New Dictionary(Of String, String)

        With FormPropDocs
            ' Rows are read in grid order, so dictionary order and the order of properties written
            ' to the file follow the grid.
            For i As Integer = 0 To .TablicaDrawing.RowCount - 1
                Dim propName = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnName, i).Value)
                Dim propValue = torvolio.API.CStr_IsNothingNullEmptyToStr(.TablicaDrawing(PropFileColumnValue, i).Value)
                ' Values are flattened by replacing these three constants with spaces before being
                ' stored as text properties.
                propValue = propValue.Replace(vbCrLfChr, " ")
                propValue = propValue.Replace(vbLfChr10, " ")
                propValue = propValue.Replace(vbCrChr13, " ")
                ' Rows with an empty name are skipped, while an empty value is kept. A second row
                ' with an already used name makes Add fail; the error is skipped, so the first row
                ' with that name wins.
                If propName <> "" Then
                    dictProp.Add(propName, propValue)
                End If
            Next
        End With

        ' Errors raised while reading the grid, such as duplicate names, are discarded here so
        ' that the check after the write reports only failures of the file update itself.
        Err.Clear()
        ' With no named rows the chosen file is left unmodified.
        If dictProp.Count > 0 Then
            Dim sExtension = Path.GetExtension(sFileProp).ToLower()
            ' Contains is applied to the extension alone, so for the two supported types it
            ' behaves like an equality test.
            If sExtension.Contains(".docx") Then
                AddWordCustomProperties(sFileProp, dictProp)
            ElseIf sExtension.Contains(".xlsx") Then
                AddExelCustomProperties(sFileProp, dictProp)
            Else
                torvolio.TopMostMessageBox.Show("Неподдерживаемый формат файла!" & vbCrLf &
                    "Поддерживаются только .docx и .xlsx", NamePrograma,
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

        Else
            torvolio.TopMostMessageBox.Show("Нет свойств для записи!", NamePrograma,
                                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' A non-zero Err here comes from the Add... call, for example a locked or invalid file,
        ' and the success message is then suppressed.
        If Err.Number <> 0 Then
            torvolio.TopMostMessageBox.Show("Ошибка записи свойств: " & Err.Description, NamePrograma,
                                          MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        torvolio.TopMostMessageBox.Show("Свойства успешно записаны в документ!", NamePrograma,
                                      MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Opens the package read-only and returns every named custom property as name to InnerText.
    ''' InnerText flattens the property's value element to text, so a number, date or boolean comes
    ''' back in its string form. A file with no main part, no custom properties part or no
    ''' properties gets an empty dictionary, not an error.
    ''' </summary>
    Public Function GetWordCustomProperties(DocPath As String) As Dictionary(Of String, String)

        ' Словарь для хранения найденных свойств
        Dim customDict As New Dictionary(Of String, String)

        Using wordDoc As WordprocessingDocument = WordprocessingDocument.Open(DocPath, False)

            If wordDoc Is Nothing Then
                Return customDict
            End If

            ' A package without a main document part returns empty even when it holds a custom
            ' properties part.
            If wordDoc.MainDocumentPart Is Nothing Then
                Return customDict
            End If

            Dim customProps As CustomFilePropertiesPart = wordDoc.CustomFilePropertiesPart
            If customProps Is Nothing Then
                Return customDict
            End If

            Dim properties As Properties = customProps.Properties
            If properties Is Nothing Then
                Return customDict
            End If

            Dim customPropertyList As List(Of CustomDocumentProperty) = properties.Elements(Of
                                                                   CustomDocumentProperty)().ToList()

            ' Если свойства найдены, добавляем их в нашу таблицу.
            If customPropertyList.Count = 0 Then '- пустая коллекция.
                Return customDict
            End If
            For Each customProp As CustomDocumentProperty In customPropertyList
                ' Properties with a missing or empty name are skipped. Two properties with the
                ' same name make Add throw, and that exception leaves this function to the caller.
                If customProp.Name IsNot Nothing AndAlso Not String.IsNullOrEmpty(customProp.Name.Value) Then
                    customDict.Add(customProp.Name.Value, customProp.InnerText)
                End If
            Next
        End Using

        Return customDict

    End Function

    ''' <summary>
    ''' Mirrors the Word reader for a spreadsheet package, with the workbook part taking the place
    ''' of the main document part in the early-exit checks.
    ''' </summary>
    Public Function GetExelCustomProperties(DocPath As String) As Dictionary(Of String, String)

        Dim customDict As New Dictionary(Of String, String)

        Using excelDoc As SpreadsheetDocument = SpreadsheetDocument.Open(DocPath, False)

            If excelDoc Is Nothing Then
                Return customDict
            End If

            If excelDoc.WorkbookPart Is Nothing Then
                Return customDict
            End If

            Dim customProps As CustomFilePropertiesPart = excelDoc.CustomFilePropertiesPart
            If customProps Is Nothing Then
                Return customDict
            End If

            Dim properties As Properties = customProps.Properties
            If properties Is Nothing Then
                Return customDict
            End If

            Dim customPropertyList As List(Of CustomDocumentProperty) = properties.Elements(Of
                                                                    CustomDocumentProperty)().ToList()

            ' Если свойства найдены, добавляем их в нашу таблицу.
            If customPropertyList.Count = 0 Then '- пустая коллекция.
                Return customDict
            End If

            For Each customProp As CustomDocumentProperty In customPropertyList
                If customProp.Name IsNot Nothing AndAlso Not String.IsNullOrEmpty(customProp.Name.Value) Then
                    customDict.Add(customProp.Name.Value, customProp.InnerText)
                End If
            Next
        End Using

        Return customDict

    End Function
    ''' <summary>
    ''' Opens the document for editing and replaces its entire custom property set with
    ''' DictProperties, so any property not in the dictionary is deleted. Every value is written as
    ''' a VTLPWSTR string, whatever type it had before.
    ''' </summary>
    Public Sub AddWordCustomProperties(DocPath As String, DictProperties As Dictionary(Of String, String))

        Using wordDoc As WordprocessingDocument = WordprocessingDocument.Open(DocPath, True)

            Dim mainPart = wordDoc.MainDocumentPart
            If mainPart Is Nothing Then
                ' A package with no main part gets a minimal body holding one empty paragraph, so
                ' it still has document content after saving.
                mainPart = wordDoc.AddMainDocumentPart()
                If mainPart.Document Is Nothing Then
                    mainPart.Document = New Wordprocessing.Document()
                End If
                If mainPart.Document.Body Is Nothing Then
                    mainPart.Document.Body = mainPart.Document.AppendChild(New Wordprocessing.Body())
                End If
                mainPart.Document.Body.AppendChild(New Wordprocessing.Paragraph()).AppendChild(New Wordprocessing.Run()).AppendChild(New Wordprocessing.Text(""))

            End If

            Dim customFilePropertiesPart = wordDoc.CustomFilePropertiesPart
            If customFilePropertiesPart Is Nothing Then
                ' A newly added part starts with an empty Properties root so the rest of the
                ' routine can work on it like an existing one.
                customFilePropertiesPart = wordDoc.AddCustomFilePropertiesPart()
                customFilePropertiesPart.Properties = New Properties()
            End If

            Dim properties As Properties = customFilePropertiesPart.Properties

            If properties IsNot Nothing Then
                'Сначала удаляем все свойства в файле
                Dim customPropertyList As List(Of CustomDocumentProperty) = properties.Elements(Of
                                                                    CustomDocumentProperty)().ToList()

                ' The elements are copied to a list first because removing them while enumerating
                ' the live child collection would disturb the enumeration.
                For Each customProp As CustomDocumentProperty In customPropertyList
                    customProp.Remove()
                Next

                ' Затем заполняем заново
                For Each itemDict As KeyValuePair(Of String, String) In DictProperties
                    ' Every new property carries the same fixed FormatId, and its value is stored
                    ' only as a VTLPWSTR text element.
                    Dim customProp As New CustomDocumentProperty With {
                        .FormatId = "{D5CDD505-2E9C-101B-9397-08002B2CF9AE}",
                        .Name = itemDict.Key,
                        .VTLPWSTR = New VTLPWSTR(itemDict.Value)
                    }
                    properties.AppendChild(customProp)
                Next

                ' PropertyId values are renumbered in document order starting at 2; for three
                ' properties A, B, C they become 2, 3 and 4, giving each one a distinct id.
                Dim pid As Integer = 2
                For Each customProp As CustomDocumentProperty In properties
                    customProp.PropertyId = New Int32Value(pid)
                    pid += 1
                Next

            End If
            ' Save writes the properties XML into its part; the package is committed when the
            ' Using block disposes it.
            customFilePropertiesPart.Properties.Save()

        End Using

    End Sub

    ''' <summary>
    ''' Spreadsheet counterpart of AddWordCustomProperties, with the same delete-then-append and
    ''' renumbering steps.
    ''' </summary>
    Public Sub AddExelCustomProperties(DocPath As String, DictProperties As Dictionary(Of String, String))

        Using excelDoc As SpreadsheetDocument = SpreadsheetDocument.Open(DocPath, True)

            Dim workbookPart = excelDoc.WorkbookPart
            If workbookPart Is Nothing Then
                ' A package with no workbook part gets a workbook with one sheet, Sheet1 with
                ' SheetId 1, linked by relationship id to a new empty worksheet part.
                workbookPart = excelDoc.AddWorkbookPart()
                If workbookPart.Workbook Is Nothing Then
                    workbookPart.Workbook = New Spreadsheet.Workbook()
                End If
                If workbookPart.Workbook.Sheets Is Nothing Then
                    workbookPart.Workbook.Sheets = workbookPart.Workbook.AppendChild(New Spreadsheet.Sheets())
                End If
                workbookPart.Workbook.Sheets.AppendChild(New Spreadsheet.Sheet() With {
                                                                            .Id = workbookPart.GetIdOfPart(workbookPart.AddNewPart(Of WorksheetPart)()),
                                                                            .SheetId = 1UI,
                                                                            .Name = "Sheet1"
                                                                        })
            End If

            Dim customFilePropertiesPart = excelDoc.CustomFilePropertiesPart
            If customFilePropertiesPart Is Nothing Then
                customFilePropertiesPart = excelDoc.AddCustomFilePropertiesPart()
                customFilePropertiesPart.Properties = New Properties()
            End If

            Dim properties As Properties = customFilePropertiesPart.Properties

            If properties IsNot Nothing Then
                'Сначала удаляем все свойства в файле
                Dim customPropertyList As List(Of CustomDocumentProperty) = properties.Elements(Of
                                                                    CustomDocumentProperty)().ToList()

                ' All existing custom properties are removed before the dictionary is appended, as
                ' in the Word procedure.
                For Each customProp As CustomDocumentProperty In customPropertyList
                    customProp.Remove()
                Next

                ' Затем заполняем заново
                For Each itemDict As KeyValuePair(Of String, String) In DictProperties
                    Dim customProp As New CustomDocumentProperty With {
                        .FormatId = "{D5CDD505-2E9C-101B-9397-08002B2CF9AE}",
                        .Name = itemDict.Key,
                        .VTLPWSTR = New VTLPWSTR(itemDict.Value)
                    }
                    properties.AppendChild(customProp)
                Next

                ' Numbering restarts at 2 on every save, so ids follow the current order of the
                ' properties and not their earlier values.
                Dim pid As Integer = 2
                For Each customProp As CustomDocumentProperty In properties
                    customProp.PropertyId = New Int32Value(pid)
                    pid += 1
                Next

            End If
            ' The Properties XML is saved explicitly before disposal commits the package.
            customFilePropertiesPart.Properties.Save()

        End Using

    End Sub


End Module
