Partial Module ModulAPICAD

#Region "Определяем Значения для Режимов отбора Атрибутов ValAttrMode"

    '1.Если используется блок с атрибутами ATTSYNC=0, и выполняется отбор данных по NAME, то
    'значения в итоговый выходной файл записываются в зависимости от настройки режима отбора таким образом:
    'ValAttrMode = 0, если отбор только атрибутов,находящихся внутри контура; 
    'ValAttrMode = 1, если отбор только значений, совпадающих по координатам с контуром прямоугольника (или текстового объекта, если задействован параметр “Отбирать в одном контуре”); 
    'ValAttrMode = 2 - значения атрибутов по одной полилинии; контура прямоугольника (или текстового объекта, если задействован параметр “Отбирать в одном контуре”); 

    '2.Если выполняется отбор данных по Текст, то значения в итоговый выходной файл записываются в зависимости от настройки режима отбора таким образом: 
    'ValAttrMode = 0, если отбор только значений, находящихся внутри контура; 
    'ValAttrMode = 1, если отбор только значений, совпадающих по координатам с контуром прямоугольника (или текстового объекта, если задействован параметр “Отбирать в одном контуре”); 
    'ValAttrMode = 2 - значения атрибутов по полилиниям; 



#End Region

#Region "Определяем Значения для Режимов отбора Атрибутов ValAttrMode"

    ''' <summary>
    ''' The numbers are not contiguous (3 and 6 to 9 are unused) and are compared as stored values,
    ''' so do not renumber them.
    ''' </summary>
    Public Enum ParamMode

        Mode0Vnutri = 0 'Отбор только внутри контура 
        Mode1Ramka = 1 'Отбор только совпадающие прямоугольники
        Mode2ByPolyline = 2 'Отбор по полилиниям
        Mode4Posledni = 4 'Один объект последний
        Mode5All = 5 'Все объекты
        Mode10Posledni = 10 'Один объект последний
        Mode11All = 11 'Все объекты


    End Enum

#End Region

#Region "Стиль Таблицыв СПДС ПСП ДСС софт"

    ''' <summary>
    ''' The values are distinct bits, so Stroki Or Zagolovok gives 5 and both parts stay
    ''' distinguishable.
    ''' </summary>
    Public Enum TableStyleTyp
        Stroki = 1
        Nazvanie = 2
        Zagolovok = 4
    End Enum

    ''' <summary>
    ''' These values match CenterLeft, CenterCenter and CenterRight in MTextViravnivanie.
    ''' </summary>
    Public Enum TableStyleAlig
        Left = 4
        Centr = 5
        Right = 6
    End Enum

#End Region

#Region "ТипВыравнивания ТЕКСТ"
    ''' <summary>
    ''' The values run 1 to 9, row by row: row = (v-1)\3 and column = (v-1) Mod 3. For example,
    ''' CenterRight 6 gives row 1, column 2.
    ''' </summary>
    Public Enum MTextViravnivanie

        TopLeft = 1
        TopCenter = 2
        TopRight = 3

        CenterLeft = 4
        CenterCenter = 5
        CenterRight = 6

        BottomLeft = 7
        BottomCenter = 8
        BottomRight = 9
    End Enum

#End Region

#Region "Application"

    Public Enum AppWindowState
        NormWindowState = 1
        SvernutWindowState = 2
        RazvernutWindowState = 3
    End Enum

#End Region

#Region "BoundingBox"

    ''' <summary>
    ''' All fields are set independently and nothing keeps them consistent. For Min (0,0) and Max
    ''' (10,4), matching values are Width 10, Height 4 and Centr (5,2).
    ''' </summary>
    Public Structure BoundingBox
        Public MinX As Double
        Public MinY As Double
        Public MinZ As Double
        Public MaxX As Double
        Public MaxY As Double
        Public MaxZ As Double

        Public PointX1 As Double
        Public PointY1 As Double
        Public PointX2 As Double
        Public PointY2 As Double
        Public PointX3 As Double
        Public PointY3 As Double
        Public PointX4 As Double
        Public PointY4 As Double

        Public Height As Double
        Public Width As Double
        Public CentrX As Double
        Public CentrY As Double

    End Structure

#End Region

#Region "Программные Преокты"

    ''' <summary>
    ''' There are no explicit values, so No is 0 and each member adds 1, making Kompas 10. Inserting
    ''' a member shifts every later number.
    ''' </summary>
    Public Enum MarkaCAD
        No 'Нет программы
        AutoCAD 'AutoCAD
        NanoCAD 'nanoCAD
        BricsCAD 'BricsCAD   
        GstarCAD 'GstarCAD
        ZWCAD 'ZWCAD
        ZWCADplus
        ProgeCAD 'ProgeCAD
        IntelliCAD 'IntelliCAD
        AutoCADLT 'AutoCADLT
        Kompas 'Компас

    End Enum
#End Region

#Region "Отбраковать спецсимволы в Имени Файла лист для замены"
    ''' <summary>
    ''' Each of the 13 characters is replaced in turn. For example, "A/B:C" with "_" becomes
    ''' "A_B_C". An empty NewSimbol deletes the characters.
    ''' </summary>
    Public Function CpecSimvolZamenaCAD(ByVal Stroka As String, ByVal NewSimbol As String) As String

        ' Any failing Replace is skipped, and the string keeps whatever replacements were already
        ' made.
        On Error Resume Next
        Dim S1 As String = Stroka
        Dim Mas() As String = {"\", "<", ">", "/", "?", """", ":", ";", "*", "|", ",", "=", "'"}

        For i As Integer = 0 To Mas.Length - 1
            S1 = Replace(S1, Mas(i), NewSimbol)
        Next

        CpecSimvolZamenaCAD = S1
    End Function
#End Region

#Region "Ячейка таблицы СПДС СОФТ"
    Public Function SPDSCSOFTGetTextToTableRowCol(ByVal ObjectMcCOM As Object, _
                                                  ByVal NomerStroka As Integer, _
                                                  ByVal NomerStolbec As Integer) As String 'Взять значение Ячейки таблицы

        ' An early exit returns Nothing. A failed Cell or DisplayText is skipped, leaving NewText
        ' as "", so the caller gets "" in that case.
        On Error Resume Next
        If McCOM2Server Is Nothing Then Exit Function
        If ObjectMcCOM Is Nothing Then Exit Function

        Dim NewText As String = ""

        ' The two numbers go to Cell in the order given.
        Dim TextCell As Object = ObjectMcCOM.Cell(NomerStroka, NomerStolbec)

        NewText = TextCell.DisplayText

        SPDSCSOFTGetTextToTableRowCol = NewText
    End Function

    Public Sub SPDSCSOFTSetTextToTableRowCol(ByVal ObjectMcCOM As Object, _
                                                  ByVal NomerStroka As Integer, _
                                                  ByVal NomerStolbec As Integer, _
                                                  ByVal NewText As String) 'Новое значение Ячейки таблицы

        ' Errors are skipped silently, so the caller cannot tell whether the cell was changed.
        On Error Resume Next
        If McCOM2Server Is Nothing Then Exit Sub
        If ObjectMcCOM Is Nothing Then Exit Sub

        ObjectMcCOM.Cell(NomerStroka, NomerStolbec).Text = NewText

    End Sub
#End Region

End Module
