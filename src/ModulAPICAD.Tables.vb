' Creates and configures drawing objects through the CAD application's object model: multiline
' text inside a block, tables, table styles, table cell text and lines on a named layout. Most
' routines work on the shared ThisDrawing document and branch on AppMarkaCAD where hosts differ.
' The table-style routines each read the drawing's ACAD_TABLESTYLE dictionary and match entries by
' name, then return, create or activate a style. The usual order is to ensure a style
' (TableStyleAddtest or TableStyleGetByNameAdd), make it current, add a table and then fill its
' cells. Every routine uses On Error Resume Next, so a failing call is skipped silently and the
' later lines still run.
Partial Module ModulAPICAD

    Public Function BlockAddTextByParam(ObjBlock As Object, PointX As Double, PointY As Double, DlinaX As Double, Viravnivanie As Double, TextStroka As String, VisotaTeksta As Double, Povorot As Double, Treking As Double, TextStilName As String, Layer As String, NameColor As String)
        On Error Resume Next
        Dim VstavkaTablTochka(2) As Double
        Dim StrTekTreking$
        If TextStroka = "" Then Exit Function
        VstavkaTablTochka(0) = PointX
        VstavkaTablTochka(1) = PointY
        VstavkaTablTochka(2) = 0
        ' Tracking other than 1 is applied by wrapping the text in an MText inline tracking code.
        ' The number is turned into a string in the current locale and any comma is replaced by a
        ' dot, so 1,2 becomes "{\T1.2;text}".
        If Treking <> 1 Then
            StrTekTreking = Treking
            StrTekTreking = StrTekTreking.Replace(",", ".")
            TextStroka = "{\T" & StrTekTreking & ";" & TextStroka & "}"
        End If
        ' With alignment 5, the insertion point is moved by half the text width: along Y when the
        ' text is rotated 90 degrees, otherwise along X. For example, PointX 10 and DlinaX 40 give
        ' X 30. This happens only when AppMarkaCAD is 1, 2 or 3; any other value leaves the point
        ' where it was.
        Select Case AppMarkaCAD
            Case 1, 2
                If Viravnivanie = 5 Then
                    If Povorot = 90 Then
                        VstavkaTablTochka(1) = VstavkaTablTochka(1) + DlinaX / 2  'Посередине слева
                    Else
                        VstavkaTablTochka(0) = VstavkaTablTochka(0) + DlinaX / 2  'Посередине слева
                    End If
                End If
            Case 3
                If Viravnivanie = 5 Then
                    If Povorot = 90 Then
                        VstavkaTablTochka(1) = VstavkaTablTochka(1) + DlinaX / 2  'Посередине слева
                    Else
                        VstavkaTablTochka(0) = VstavkaTablTochka(0) + DlinaX / 2  'Посередине слева
                    End If
                End If
        End Select

        ' If AddMText fails, the result stays empty and the property assignments below fail
        ' quietly. Empty style, layer or colour strings keep the object's defaults.
        BlockAddTextByParam = ObjBlock.AddMText(VstavkaTablTochka, DlinaX, TextStroka)
        If TextStilName <> "" Then BlockAddTextByParam.StyleName = TextStilName
        If Layer <> "" Then BlockAddTextByParam.Layer = Layer
        If NameColor <> "" Then BlockAddTextByParam.Color = NameColor
        BlockAddTextByParam.Height = VisotaTeksta
        BlockAddTextByParam.AttachmentPoint = Viravnivanie
        ' The rotation is applied after creation, about the shifted insertion point, by 1.570796
        ' radians, which is about pi/2. This is why the shift above goes along Y in the rotated
        ' case.
        If Povorot = 90 Then
            BlockAddTextByParam.Rotate(VstavkaTablTochka, 1.570796)
        End If
    End Function

    'Добавлением таблицы Таблицы
    Public Function TableAdd(InsertPoint As Object, Rows As Integer, Cols As Integer, RowHeight As Double, ColumnWidth As Double)
        On Error Resume Next
        ' An ActiveSpace of 1 selects model space; any other value puts the table in paper space.
        If ThisDrawing.ActiveSpace = 1 Then
            TableAdd = ThisDrawing.ModelSpace.AddTable(InsertPoint, Rows, Cols, RowHeight, ColumnWidth)
        Else
            TableAdd = ThisDrawing.PaperSpace.AddTable(InsertPoint, Rows, Cols, RowHeight, ColumnWidth)
        End If
    End Function
    'Конец добавлением таблицы Таблицы
    'Получение активного Стиля по имени Таблицы
    Public Function TableStyleGetActiveName() As String
        On Error Resume Next
        TableStyleGetActiveName = ThisDrawing.GetVariable("CTABLESTYLE")
    End Function

    'Проверка Стиля по имени Таблицы
    Public Function TableStyleEstByName(NameTableStyle As String) As Boolean
        On Error Resume Next
        Dim ListTableStyle, ObDimstyl
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        ' Returns True at the first style whose name matches. Otherwise the loop ends and the
        ' result is False.
        For Each ObDimstyl In ListTableStyle
            If ObDimstyl.name = NameTableStyle Then
                Return True
            End If
        Next
        Return False
    End Function
    'Добавление Стилей Таблицы в Комбо
    Public Sub GetTableStylesToCombo(ByVal Combo As System.Windows.Forms.ComboBox, DefoltName As String)
        On Error Resume Next
        Dim ListTableStyle, ObDimstyl As Object, StylNam As String
        Call Combo.Items.Clear()
        ' The default name is listed first, before every style in the drawing. If it matches an
        ' existing style name, that name appears twice in the combo.
        If DefoltName <> "" Then Call Combo.Items.Add(DefoltName)
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        For Each ObDimstyl In ListTableStyle
            StylNam = ObDimstyl.name
            Call Combo.Items.Add(StylNam)
        Next
    End Sub
    'Установка Активного Стиля Таблицы
    Public Function TableStyleSetActiveByName(NameTableStyle As String)
        On Error Resume Next
        Dim ListTableStyle, ObTableStyle
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        For Each ObTableStyle In ListTableStyle
            ' CTABLESTYLE is changed only when the name matches an existing style, and the style
            ' object is returned. When nothing matches, the current style is left as it was and
            ' Nothing is returned.
            If ObTableStyle.name = NameTableStyle Then
                Call ThisDrawing.SetVariable("CTABLESTYLE", NameTableStyle)
                Return ObTableStyle
            End If
        Next
        Return Nothing
    End Function

    Public Function TableStyleAdd(NameTableStyle As String)
        On Error Resume Next
        Dim ListTableStyle
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        ' Adds the entry with no check for an existing name, unlike the two routines below.
        TableStyleAdd = ListTableStyle.AddObject(NameTableStyle, "AcDbTableStyle")
    End Function

    Public Function TableStyleGetByNameAdd(NameTableStyle As String)
        On Error Resume Next
        Dim ListTableStyle, style
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        For Each style In ListTableStyle
            If style.name = NameTableStyle Then
                Return style
            End If
        Next
        ' Reached only when no existing style matched, so a new style is created only if the name
        ' is missing.
        TableStyleGetByNameAdd = ListTableStyle.AddObject(NameTableStyle, "AcDbTableStyle")
    End Function

    Public Function TableStyleAddProverka(NameTableStyle As String, ByRef StyleEst As Boolean)
        On Error Resume Next
        Dim ListTableStyle, style
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        For Each style In ListTableStyle
            If style.name = NameTableStyle Then
                ' StyleEst is only ever set to True, never reset to False. The caller must set it
                ' to False before calling to tell a found style from a newly created one.
                StyleEst = True
                Return style
            End If
        Next
        TableStyleAddProverka = ListTableStyle.AddObject(NameTableStyle, "AcDbTableStyle")
    End Function

    Public Sub TableStyleAddtest(NameTableStyle As String, TextStil As String)
        On Error Resume Next
        ' An existing style is left unchanged. The text style, heights, margins and alignments
        ' below apply only to a style created here.
        If TableStyleProverkaEst(NameTableStyle) Then Exit Sub
        Dim ListTableStyle, newTableStyle
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        newTableStyle = ListTableStyle.AddObject(NameTableStyle, "AcDbTableStyle")
        newTableStyle.SetTextStyle(7, TextStil)
        newTableStyle.SetTextHeight(2, 3.5)
        newTableStyle.SetTextHeight(4, 2.5)
        newTableStyle.SetTextHeight(1, 2.5)
        newTableStyle.HorzCellMargin = 1.5
        newTableStyle.VertCellMargin = 1.5
        newTableStyle.SetAlignment(2, 5)
        newTableStyle.SetAlignment(4, 5)
        newTableStyle.SetAlignment(1, 5)
    End Sub
    'Проверка естьли Стиль Таблицы в Чертеже
    Public Function TableStyleProverkaEst(NameTableStyle As String) As Boolean
        On Error Resume Next
        Dim ListTableStyle, ObTableStyle
        ListTableStyle = ThisDrawing.Dictionaries.Item("ACAD_TABLESTYLE")
        For Each ObTableStyle In ListTableStyle
            If ObTableStyle.name = NameTableStyle Then
                Return True
            Else
                ' The result stays False unless a name matches. An empty dictionary also gives
                ' False.
                TableStyleProverkaEst = False
            End If
        Next
    End Function
    'Добавление данных в ячейку (строка,столбец)
    Public Sub TableSetTextCADByHWND(TableObjHWND As String, ShtampTablNaprav As String, NomerStolbec As Integer, NomerStroka As Integer, TextStr As String)
        On Error Resume Next
        Dim VsegoStrok As Integer
        Dim TableName
        TableName = GetObjectHWNDToObject(TableObjHWND)
        If TableName Is Nothing Then Exit Sub
        ' The row and column are passed as 1-based numbers and converted to the table's 0-based
        ' indices.
        NomerStroka = NomerStroka - 1
        NomerStolbec = NomerStolbec - 1
        ' Any direction other than "1" counts rows from the bottom of the table. With 10 rows, row
        ' 1 becomes index 0, then 10 - 0 - 1 = 9, which is the last row.
        If ShtampTablNaprav <> "1" Then
            VsegoStrok = TableName.Rows
            NomerStroka = VsegoStrok - NomerStroka - 1
        End If
        TableName.SetText(NomerStroka, NomerStolbec, TextStr)
    End Sub
    'Добавление данных в ячейку (строка,столбец)
    Public Sub TableSetTextCAD(TableObjID As String, ShtampTablNaprav As String, NomerStolbec As Integer, NomerStroka As Integer, TextStr As String)
        On Error Resume Next
        Dim VsegoStrok As Integer
        Dim TableName
        ' Works the same as TableSetTextCADByHWND; only the lookup differs, using an object id
        ' instead of a handle.
        TableName = GetObjectIdToObject(TableObjID)
        If TableName Is Nothing Then Exit Sub
        NomerStroka = NomerStroka - 1
        NomerStolbec = NomerStolbec - 1
        If ShtampTablNaprav <> "1" Then
            VsegoStrok = TableName.Rows
            NomerStroka = VsegoStrok - NomerStroka - 1
        End If
        TableName.SetText(NomerStroka, NomerStolbec, TextStr)
    End Sub

    Public Function LineAddByLayoutName(LayoutName As String, StartX As Double, StartY As Double, EndX As Double, EndY As Double, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String)
        On Error Resume Next
        Dim BlockObjID
        ' Both endpoints get Z = 0, so the line lies in the XY plane of the layout's block.
        Dim StartPoint(2) As Double, EndPoint(2) As Double
        StartPoint(0) = StartX
        StartPoint(1) = StartY
        StartPoint(2) = 0
        EndPoint(0) = EndX
        EndPoint(1) = EndY
        EndPoint(2) = 0
        ' The layout's block is fetched with the default indexer when AppMarkaCAD is 3, and
        ' through Layouts.Item otherwise. If no block is found, the function exits and returns
        ' nothing.
        Select Case AppMarkaCAD
            Case 3
                BlockObjID = ThisDrawing.Layouts(LayoutName).Block
            Case Else
                BlockObjID = ThisDrawing.Layouts.Item(LayoutName).Block
        End Select
        If BlockObjID Is Nothing Then Exit Function
        LineAddByLayoutName = BlockObjID.AddLine(StartPoint, EndPoint)
        If NameColor <> "" Then LineAddByLayoutName.Color = NameColor
        If Linetype <> "" Then LineAddByLayoutName.Linetype = Linetype
        ' The lineweight string is converted by ConvertTolchinaLinii before it is assigned. As
        ' with colour, linetype and layer, an empty string keeps the default value.
        If TolchinaLinii <> "" Then LineAddByLayoutName.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
        If NameLayer <> "" Then LineAddByLayoutName.Layer = NameLayer
        LineAddByLayoutName.update()
    End Function

End Module
