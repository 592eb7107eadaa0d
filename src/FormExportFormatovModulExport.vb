' Exports the rectangular frames listed in a form's grid as separate DWG files through the
' connected CAD application. StartExportFormatov walks the grid rows in order, activates a source
' drawing once per run of rows, zooms to each frame, selects the objects inside it and writes them
' with WBlock to the target path, which gets a suffix if the file already exists. If the form asks
' for it, the written file is then reopened to move the frame to the origin (SubPeremestitRamku)
' or to receive the source drawing's custom properties (CopyPropToFileExportFile). Properties pass
' through the module dictionary: GetPropFileExportFile fills it from the source drawing and
' SetPropFileExportFile writes it into whatever document is active, so the getter has to run for a
' drawing before any setter. The reopen routines repoint the shared ThisDrawing, and the export
' loop takes the active document again after them.
Imports System.IO
Imports jalrorio.torvolio

Module FormExportFormatovModulExport
    '================================================================================================================================================================================================================================================
    '-------------------------------------------------------------------- ЭКСПОРТ ФОРМАТОВ
    '================================================================================================================================================================================================================================================

    'Лист для текущей таблицы метаданных
    Private DictListPropExportFile As New Dictionary(Of String, String) '(Of Key, Value)

    '===================================================================================================================
    'Точка старта
    Sub StartExportFormatov(ByRef FormExportFormatov As FormTempExportFormatov)
        ' With errors resumed, a failing CAD call or file operation is skipped and the row carries
        ' on, so a row that fails partway is still counted in NumExportDWG.
        On Error Resume Next
        ' Prervat is the cancel flag tested at the start and end of every row; it is cleared here
        ' so a cancel from an earlier run does not stop this one.
        Prervat = False

        ZapolnitTablicuExportFormatov(FormExportFormatov)

        If Not GetCADPodklusen(True) Then Exit Sub
        'Открываем DWG
        Dim NumExportDWG As Integer = 0
        ' Full path of the drawing handled in the previous row; starting at "0" makes the first
        ' row count as a new drawing.
        Dim DrawingFileNameStarOst = "0"
        With FormExportFormatov

            Dim CommandTextPerPlan As String
            Dim VersiaText As Integer = 0
            ' If no radio button is checked, VersiaText stays 0 and the "_t" option is used.
            If FormExportFormatov.Radio_TextPerPlanVersia0.Checked Then VersiaText = 0
            If FormExportFormatov.Radio_TextPerPlanVersia1.Checked Then VersiaText = 1
            If FormExportFormatov.Radio_TextPerPlanVersia2.Checked Then VersiaText = 2
            Dim TextPerPlan As Boolean = False
            If FormExportFormatov.Check_TextPerPlan.Checked Then
                TextPerPlan = True
            Else
                TextPerPlan = False
            End If

            ' With an empty grid nMax is -1, the loop is skipped and the final message reports 0
            ' exported.
            Dim nMax As Integer = .Tablica.Rows.Count - 1
            .ZProgress.Maximum = nMax + 1
            '--ACTIVATE
            SubActivateCAD()

            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()
            API.SubActivationProgram(FormExportFormatov)
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Application.DoEvents()

            For jjj = 0 To nMax
                System.Windows.Forms.Application.DoEvents()
                If Prervat Then Exit For

                FormExportFormatov.ZProgress.NewValue(jjj + 1)
                Grid.SubVidelitStroku(FormExportFormatov.Tablica, jjj)

                Dim DrawingFileNameOtobrajenie As String = CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnNameDrawing, jjj).Value)
                Dim DrawingFolderPut As String = CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnFolderSave, jjj).Value)
                Dim DrawingFullPut As String = CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnDrawingFullPut, jjj).Value)
                Dim DrawingPutNameFaileSave As String = CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnPolniiPutFileSave, jjj).Value)

                ' The grid stores the frame corners as text, so they are parsed back to numbers
                ' with CDbl_Text.
                Dim ExportFormatMinX As Double = API.CDbl_Text(CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnMinX, jjj).Value))
                Dim ExportFormatMinY As Double = API.CDbl_Text(CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnMinY, jjj).Value))
                Dim ExportFormatMaxX As Double = API.CDbl_Text(CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnMaxX, jjj).Value))
                Dim ExportFormatMaxY As Double = API.CDbl_Text(CStr(FormExportFormatov.Tablica.Item(ExportFormatColumnMaxY, jjj).Value))

                '--Выставление уникального имени чтоб не было вылетов если уже кто-то копируется
                If Unicode.UnicodeNaitiFail(DrawingPutNameFaileSave) Then
                    ' The suffix is appended to the whole path: if "A1.dwg" exists,
                    ' "A1.dwg(1).dwg" is tried, then "A1.dwg(2).dwg", and so on. If all 10000
                    ' candidates exist, the original name is kept.
                    For i = 1 To 10000
                        If Not Unicode.UnicodeNaitiFail(DrawingPutNameFaileSave & "(" & i & ").dwg") Then
                            DrawingPutNameFaileSave = DrawingPutNameFaileSave & "(" & i & ").dwg"
                            Exit For
                        End If
                    Next
                End If

                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()
                System.Windows.Forms.Application.DoEvents()

                ' Only the first row of a drawing activates it and, if the checkbox is on, reads
                ' its custom properties. Every later row of the same drawing file reuses that
                ' state, so rows from one drawing should stay together.
                If Not DrawingFileNameStarOst = DrawingFullPut Then
                    'DOC
                    DocActivate(DrawingFullPut)
                    'LAYOUT
                    LayoutModelActivate()

                    '13 Mar 2023
                    'Если включено то сохраняем свойства файла
                    If .Check_CopyPropToFile.Checked Then
                        GetPropFileExportFile()
                    End If

                End If

                '--Ставим вид 
                Dim ExportFormatMinArray(2) As Double
                ' The corners become 3-element points with Z = 0. The same two arrays drive both
                ' ZoomWindow and the selection, so the view and the selected area match.
                Dim ExportFormatMaxArray(2) As Double
                ExportFormatMinArray(0) = ExportFormatMinX
                ExportFormatMinArray(1) = ExportFormatMinY
                ExportFormatMinArray(2) = 0
                ExportFormatMaxArray(0) = ExportFormatMaxX
                ExportFormatMaxArray(1) = ExportFormatMaxY
                ExportFormatMaxArray(2) = 0
                ZoomWindow(ExportFormatMinArray, ExportFormatMaxArray)

                ' TEXTTOFRONT is sent only on the first row of each drawing. It is never sent when
                ' AppMarkaCAD is 2.
                If Not DrawingFileNameStarOst = DrawingFullPut Then

                    '--Текст на план
                    If Not AppMarkaCAD = 2 Then
                        If TextPerPlan Then
                            If VersiaText = 0 Then
                                CommandTextPerPlan = "_texttofront _t "
                                SendCommand(CommandTextPerPlan)
                            End If
                            If VersiaText = 1 Then
                                CommandTextPerPlan = "_texttofront _b "
                                SendCommand(CommandTextPerPlan)
                            End If
                            If VersiaText = 2 Then
                                CommandTextPerPlan = "_texttofront _all "
                                SendCommand(CommandTextPerPlan)
                            End If
                            System.Windows.Forms.Application.DoEvents()
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    End If
                End If

                '--Делаем рамку
                Dim cNewSS As Object = GetSelectionSetsRandomNameAdd(True)

                ' Selection mode 1 is the crossing mode, so objects lying partly inside the frame
                ' are taken as well.
                cNewSS.Select(1, ExportFormatMinArray, ExportFormatMaxArray)

                '--Проверяем наличие пути для сохранения
                If Not Unicode.UnicodeNaitiPapku(DrawingFolderPut) Then
                    ' The output folder is created first because WBlock writes straight to
                    ' DrawingPutNameFaileSave.
                    Unicode.UnicodeSozdatFolder(DrawingFolderPut)
                End If

                '--Переносить в нули, только если галка стоит
                If FormExportFormatov.Check_PeremestitVNoli.Checked Then

                    '16 MAR 2023
                    ThisDrawing.WBlock(DrawingPutNameFaileSave, cNewSS)

                    ' The point passed becomes 0,0 in the new file. For a frame from 100,200 to
                    ' 520,497, the centre option moves 310,348.5 to the origin; otherwise 100,200
                    ' goes there. In this branch, properties are copied inside SubPeremestitRamku.
                    If FormExportFormatov.Check_PeremestitCentrVNoli.Checked Then
                        SubPeremestitRamku(FormExportFormatov, DrawingPutNameFaileSave, ExportFormatMinX + ((ExportFormatMaxX - ExportFormatMinX) / 2), ExportFormatMinY + ((ExportFormatMaxY - ExportFormatMinY) / 2))
                    Else
                        SubPeremestitRamku(FormExportFormatov, DrawingPutNameFaileSave, ExportFormatMinX, ExportFormatMinY)
                    End If

                    '21 MAR 2023
                    ThisDrawing = AppCAD.ActiveDocument
                Else
                    '16 MAR 2023
                    ThisDrawing.WBlock(DrawingPutNameFaileSave, cNewSS)

                    'Сохраняем свойства (Автоматом в новом документе)
                    If .Check_CopyPropToFile.Checked Then
                        ' The file is written first and only then reopened, because custom
                        ' properties can only be set on an open document.
                        CopyPropToFileExportFile(DrawingPutNameFaileSave)

                        '21 MAR 2023
                        ThisDrawing = AppCAD.ActiveDocument
                    End If
                End If

                System.Windows.Forms.Application.DoEvents()

                ' A cancel noticed here ends the run after this row's file is written but before
                ' the row is counted.
                If Prervat Then Exit For
                ' Remembering the path lets the next row of the same drawing skip activation,
                ' property reading and TEXTTOFRONT.
                DrawingFileNameStarOst = DrawingFullPut
                NumExportDWG += 1
            Next

            '---Проверка на 255 символов
            For i = 0 To .Tablica.Rows.Count - 1
                ' This pass reads the paths from the grid, not the suffixed names actually
                ' written, and stops at the first row for which FileDlinaProverka255 returns
                ' False.
                Dim DrawingPutNameFaileSave As String = CStr(.Tablica.Item(ExportFormatColumnPolniiPutFileSave, i).Value)
                If Not FileDlinaProverka255(DrawingPutNameFaileSave) Then
                    Exit For
                End If
            Next
        End With

        ' FILEDIA is set back to 1 so the CAD application shows its file dialogs again after the
        ' export.
        SetVariableFILEDIA(1)

        '24 MAR 2023
        FormExportFormatov.ZProgress.NewValue(0)

        ' NumExportDWG counts processed rows, not verified files.
        If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieExport.Value Then
            TopMostMessageBox.Show(LangAllModul.Lang_ExportComplete & Environment.NewLine & Environment.NewLine & LangAllModul.Lang_Exportirovano & " " & NumExportDWG & " " & LangAllModul.Lang_FormataOv, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    '===================================================================================================================
    'Перемещение рамки если была нарушена геометрия
    Private Sub SubPeremestitRamku(ByRef FormExportFormatov As FormTempExportFormatov, PutNameFail As String, CoordX As Double, CoordY As Double)
        On Error Resume Next
        ' If WBlock produced no file, there is nothing to open and the move is skipped.
        If Not Unicode.UnicodeNaitiFail(PutNameFail) Then Exit Sub
        AppCAD.Application.Documents.Open(PutNameFail)
        ThisDrawing = AppCAD.ActiveDocument

        '--Включаем слои
        Dim Layers(ThisDrawing.Layers.Count - 1, 2)
        For i As Integer = 0 To ThisDrawing.Layers.Count - 1
            Dim Slou As String = ThisDrawing.Layers(i).name
            Layers(i, 0) = LayerGetLock(Slou)
            Layers(i, 1) = LayerGetFreeze(Slou)
            Layers(i, 2) = LayerGetLayerOn(Slou)

            LayerSetLock(Slou, False)
            LayerSetFreeze(Slou, False)
            LayerSetLayerOn(Slou, True)
        Next

        Dim PereCoordX As String = API.CStr_TolkoTochka(CoordX)
        Dim PereCoordY As String = API.CStr_TolkoTochka(CoordY)
        Dim CommandPerem As String

        '--Перемещаем в нули контур
        '------Быстрое
        CommandPerem = "(command ""_.move"" ""_all"" """" (list " & PereCoordX & " " & PereCoordY & ") (list 0 0))"
        SendCommand(CommandPerem)

        '--Выключаем слои
        For i As Integer = 0 To ThisDrawing.Layers.Count - 1
            Dim Slou As String = ThisDrawing.Layers(i).name
            LayerSetLayerOn(Slou, Layers(i, 2))
            LayerSetFreeze(Slou, Layers(i, 1))
            LayerSetLock(Slou, Layers(i, 0))
        Next

        ' Zooming to extents and then scaling by 0.9 leaves the moved contents framed with a
        ' margin in the saved view.
        ZoomExtents()
        Dim Kof As Double = 0.9
        Dim Centr As Integer = 1
        ZoomScaled(Kof, Centr)

        If FormExportFormatov.Check_CopyPropToFile.Checked Then
            ' The properties written here are those read from the source drawing, so they still
            ' belong to the drawing of the current row.
            SetPropFileExportFile()
        End If

        '--Save
        CommandPerem = "_qsave"
        SendCommand(CommandPerem)

        ' Close(True) asks the document to save changes as it closes, after the explicit _qsave.
        ThisDrawing.Close(True)

        '--Удаляем ненужные файлы
        Dim PathBak As String = Path.ChangeExtension(PutNameFail, ".bak")
        If Unicode.UnicodeNaitiFail(PathBak) Then
            Unicode.UnicodeDeleteFile(PathBak)
        End If
    End Sub

    '===================================================================================================================
    'Сохраняем свойства файла
    '13 Mar 2023 - Копирование свойств файла
    Private Sub CopyPropToFileExportFile(PutNameFail As String)
        On Error Resume Next

        ' This routine follows the same open, set, save, close and .bak removal sequence as
        ' SubPeremestitRamku, but moves nothing and touches no layers.
        If Not Unicode.UnicodeNaitiFail(PutNameFail) Then Exit Sub

        '1 - Открываем файл
        AppCAD.Application.Documents.Open(PutNameFail)
        ThisDrawing = AppCAD.ActiveDocument

        '2 - Задаем свойства
        SetPropFileExportFile()

        '3 - Save
        Dim CommandPerem As String
        CommandPerem = "_qsave"
        SendCommand(CommandPerem)

        '4 - Закрываем документ
        ThisDrawing.Close(True)

        '--Удаляем ненужные файлы
        Dim PathBak As String = Path.ChangeExtension(PutNameFail, ".bak")
        If Unicode.UnicodeNaitiFail(PathBak) Then
            Unicode.UnicodeDeleteFile(PathBak)
        End If
    End Sub
    '===================================================================================================================
    '---Работа со свйствами файла
    '13 Mar 2023
    'Получаем свойства активного документа и записываем их в словарь
    '(Активный документ)(ЛИСТ МОДЕЛИ) Нужно сначала активировать файл
    Private Sub GetPropFileExportFile()
        On Error Resume Next
        ' If the CAD connection check fails, the dictionary is left untouched, so properties of an
        ' earlier drawing remain in it.
        If Not GetCADPodklusen(True) Then Exit Sub

        ' Clearing first keeps properties from a previous drawing out of this one. A drawing with
        ' no custom properties leaves the dictionary empty, and the setter then strips all custom
        ' properties from the written file.
        DictListPropExportFile.Clear()
        Dim countA As Integer = ThisDrawing.SummaryInfo.NumCustomInfo
        If countA = 0 Then Exit Sub
        For i = 0 To countA - 1
            Dim pName = ""
            Dim pValue = ""
            ' CustomPropGetByIndex fills pName and pValue by reference. Only pairs for which it
            ' returns True are kept.
            If CustomPropGetByIndex(i, pName, pValue) Then
                DictListPropExportFile.Add(pName, pValue)
            End If
        Next
    End Sub
    '===================================================================================================================
    '13 Mar 2023
    '(Активный документ)(ЛИСТ МОДЕЛИ) Нужно сначала активировать файл
    Private Sub SetPropFileExportFile()
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub

        '1 - Очищаем
        Dim count As Integer = ThisDrawing.SummaryInfo.NumCustomInfo
        If count > 0 Then
            ' Properties are removed from the last index down, so removing one never shifts the
            ' indexes still to be visited. With a count of 3, indexes 2, 1 and 0 are removed.
            For i = count - 1 To 0 Step -1
                ThisDrawing.SummaryInfo.RemoveCustomByIndex(i)
            Next
        End If

        '2 - Ставим
        For Each KeyValue As KeyValuePair(Of String, String) In DictListPropExportFile
            Dim SetKey As String
            Dim SetValue As String

            SetKey = KeyValue.Key
            SetValue = KeyValue.Value

            ' The CR LF pair is replaced before the single characters, so a Windows line break
            ' becomes one space, not two.
            SetValue = SetValue.Replace(vbCrLfChr, " ")
            SetValue = SetValue.Replace(vbLfChr10, " ")
            SetValue = SetValue.Replace(vbCrChr13, " ")

            ' The first checked setting decides how special characters in the key are handled:
            ' replaced by "_", replaced by a space, or removed. If none is checked, the key is
            ' used unchanged.
            Select Case True
                Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaSlech.Value
                    SetKey = CpecSimvolZamenaCAD(SetKey, "_")
                Case ParamFormNastrObshii.Settings.Radio_ZamenaCpecSimvolNaProbel.Value
                    SetKey = CpecSimvolZamenaCAD(SetKey, " ")
                Case ParamFormNastrObshii.Settings.Radio_UdalitCpecSimvol.Value
                    SetKey = CpecSimvolZamenaCAD(SetKey, "")
            End Select

            ' A key that ends up empty, for example one made only of special characters under the
            ' removal option, is not added.
            If Not SetKey = "" Then
                ThisDrawing.SummaryInfo.AddCustomInfo(SetKey, SetValue)
            End If
        Next
    End Sub

    '===================================================================================================================

End Module
