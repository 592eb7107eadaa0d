' Reads the text of one cell from a drawing table used as a title block, covering AutoCAD-style
' tables and SPDS tables reached through the COM server. FunctionPoiskTekstovShtampTablicei finds
' the table by stamp handle, by a window selection around a point, or through the nanoCAD branch.
' It then picks a reader by ObjectName: FunctionPoiskTekstovVTablice, FunctionPoiskTabliceiSPDS or
' FunctionPoiskTabliceiNanoCAD, whose text is stripped of formatting with UnformatText. Columns
' come from x and rows from y, both 1-based, and the shared setting Check_IacheikaSnizuVerh makes
' all three readers count rows from the bottom. Every function uses On Error Resume Next, so a
' failing COM call is skipped rather than raised.
Imports System.Drawing.Printing
Imports kdmreverscad.RegexCAD
Imports kdmreverscad.General
Imports kdmreverscad.Convert
Imports kdmreverscad.dtb
Imports kdmreverscad.Descriptor
Imports System.Runtime.InteropServices
Imports kdmreverscadClass.Mathemat
Imports System.Reflection
Module FormPrintModulPoiskTekstovShtampTablicei

    ''' <summary>
    ''' Returns the unformatted text of the cell at column xTablica and row yTablica, and stores the
    ''' handle of the table it read in TablicaHWND. Returns "" when no table of a known type is
    ''' found.
    ''' </summary>
    Function FunctionPoiskTekstovShtampTablicei(X As Double, Y As Double, RadX#, RadY#, xTablica%, yTablica%, ShtampHWND$, ByRef TablicaHWND$) As String
        On Error Resume Next
        Dim PoiskTekstaShtampTablica$ = ""
        ' Under AppMarkaCAD 2 the stamp handle goes straight to the nanoCAD reader and is reported
        ' as the table handle without checking the object.
        If AppMarkaCAD = 2 Then
            TablicaHWND = ShtampHWND
            Dim SpdsTekstTablica$ = FunctionPoiskTabliceiNanoCAD(ShtampHWND, xTablica, yTablica)
            PoiskTekstaShtampTablica = torvolio.RegexCAD.UnformatText(SpdsTekstTablica, True)
            Return PoiskTekstaShtampTablica
        End If
        ' With this setting on, the table is searched for around (X, Y) instead of being taken
        ' from ShtampHWND.
        If ParamFormNastrShtampTablica.Settings.Check_UchitivatCoordinatiForm.Value = True Then
            Dim SelectionSet As Object
            SelectionSet = GetSelectionSetsClear()
            '-----------------------------------
            Dim PointMinA(2) As Double
            Dim PointMaxA(2) As Double
            Dim GroupCodesM(0) As Short
            Dim DataVlue(0) As Object
            Dim kol1 As Integer
            kol1 = 1
            ' Group code 0 filters by entity type, and the comma-separated list admits both table
            ' types.
            GroupCodesM(0) = 0
            DataVlue(0) = "ACAD_TABLE,SPDSTABLE2"
            ' The window reaches three radii on each side, e.g. X=100 and RadX=5 give x from 85 to
            ' 115; Z is 0 at both corners.
            PointMinA(0) = X - RadX * 3
            PointMinA(1) = Y - RadY * 3
            PointMinA(2) = 0
            PointMaxA(0) = X + RadX * 3
            PointMaxA(1) = Y + RadY * 3
            PointMaxA(2) = 0
            '----------------tolkiEntityiAvtocad
            SelectionSet.Select(kol1, PointMinA, PointMaxA, GroupCodesM, DataVlue)
            '-----------------------------------
            For Each Entity As Object In SelectionSet
                If Entity IsNot Nothing Then
                    Dim ObjTable$ = Entity.ObjectName
                    If ObjTable = "AcDbTable" Then
                        TablicaHWND = ObjectGetObjectHWND(Entity)
                        ' Row and column are passed in the reader's (row, column) order.
                        Dim SpdsTekstTablica$ = FunctionPoiskTekstovVTablice(Entity, yTablica, xTablica)
                        PoiskTekstaShtampTablica = torvolio.RegexCAD.UnformatText(SpdsTekstTablica, True)
                        Return PoiskTekstaShtampTablica
                    ElseIf ObjTable = "mcsDbObjectTable2" Then
                        TablicaHWND = ObjectGetObjectHWND(Entity)
                        ' The SPDS reader finds its table again from the search point, not from
                        ' the selected entity.
                        Dim SpdsTekstTablica$ = FunctionPoiskTabliceiSPDS(X, Y, xTablica, yTablica)
                        PoiskTekstaShtampTablica = torvolio.RegexCAD.UnformatText(SpdsTekstTablica, True)
                        Return PoiskTekstaShtampTablica
                    End If
                End If
            Next
        Else
            ' The handle is resolved to the entity itself, followed by the same dispatch by
            ' ObjectName as the geometric search.
            Dim Entity As Object = GetObjectHWNDToObject(ShtampHWND)
            Dim ObjTable$ = Entity.ObjectName
            If ObjTable = "AcDbTable" Then
                TablicaHWND = ObjectGetObjectHWND(Entity)
                Dim SpdsTekstTablica$ = FunctionPoiskTekstovVTablice(Entity, yTablica, xTablica)
                PoiskTekstaShtampTablica = torvolio.RegexCAD.UnformatText(SpdsTekstTablica, True)
                Return PoiskTekstaShtampTablica
            ElseIf ObjTable = "mcsDbObjectTable2" Then
                TablicaHWND = ObjectGetObjectHWND(Entity)
                Dim SpdsTekstTablica$ = FunctionPoiskTabliceiSPDS(X, Y, xTablica, yTablica)
                PoiskTekstaShtampTablica = torvolio.RegexCAD.UnformatText(SpdsTekstTablica, True)
                Return PoiskTekstaShtampTablica
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Reads a cell through GetText, which takes 0-based indices, so the 1-based inputs are reduced
    ''' by one.
    ''' </summary>
    Private Function FunctionPoiskTekstovVTablice(TableObj As Object, NomerStroka%, NomerStolbec%) As String
        On Error Resume Next
        Dim PoiskTekstaShtampTablica$ = ""
        Dim rowIndex As Integer = NomerStroka - 1 ' Строка в таблице
        Dim colIndex As Integer = NomerStolbec - 1 ' Столбец в таблице
        If ParamFormNastrShtampTablica.Settings.Check_IacheikaSnizuVerh.Value = True Then
            Dim kolstrok As Int32 = TableObj.Rows
            ' With bottom-up counting, row 1 of a 10-row table gives index 10-0-1 = 9, the last
            ' row.
            rowIndex = kolstrok - rowIndex - 1
        End If
        PoiskTekstaShtampTablica = TableObj.GetText(rowIndex, colIndex)
        Return torvolio.RegexCAD.UnformatText(PoiskTekstaShtampTablica, True)
    End Function
    ''' <summary>
    ''' Reads a cell of an SPDS table given by handle, or returns "" without a COM server. It first
    ''' maps the entity directly to an SPDS object; failing that, it locates the table by query.
    ''' </summary>
    Function FunctionPoiskTabliceiNanoCAD$(ObjectHWND$, NomerStolbec%, NomerStroka%)
        On Error Resume Next
        Dim PoiskTekstaShtampTablica$
        SPDSCSOFTGetServer()
        If McCOM2Server IsNot Nothing Then
            Dim Entity As Object = GetObjectHWNDToObject(ObjectHWND)
            Dim EnityTable = SPDSCSOFTGetObjectByObjectCAD(Entity)
            If EnityTable IsNot Nothing Then
                If ParamFormNastrShtampTablica.Settings.Check_IacheikaSnizuVerh.Value = True Then
                    Dim kolstrok As Int32 = EnityTable.RowCount
                    ' The bottom-up mapping stays 1-based: row 1 of 10 becomes 10-1+1 = 10.
                    NomerStroka = kolstrok - NomerStroka + 1
                End If
                ' A zero index is raised to 1, whether it was passed in or came from the flip,
                ' e.g. row 11 of 10 gives 0.
                If NomerStroka = 0 Then
                    NomerStroka = 1
                End If
                If NomerStolbec = 0 Then
                    NomerStolbec = 1
                End If
                PoiskTekstaShtampTablica = SPDSCSOFTGetTextToTableRowCol(EnityTable, NomerStroka, NomerStolbec)
                Return PoiskTekstaShtampTablica
            End If
            ' Fallback: the table is matched among SymTable objects by the lower-left corner of
            ' the entity's bounding box.
            Dim BoundingBoxTable As BoundingBox = GetBoundingBox(Entity)
            Dim OriginXTable$ = "OriginX=" & BoundingBoxTable.PointX1 & ""
            Dim OriginYTable$ = "OriginY=" & BoundingBoxTable.PointY1 & ""
            ' A decimal comma from the current locale is replaced with a dot, e.g. "OriginX=12,5"
            ' becomes "OriginX=12.5".
            OriginXTable = OriginXTable.Replace(",", ".")
            OriginYTable = OriginYTable.Replace(",", ".")
            Dim Query = SPDSCSOFTGetQueryByParam("SymTable", OriginXTable & ";" & OriginYTable)
            ' Bounds is read with items 1 and 4 as x and items 2 and 5 as y, forming the min and
            ' max corners.
            Dim Bounds = Query.Item(1).Bounds
            Dim xMin# = Bounds(1)
            Dim yMin# = Bounds(2)
            Dim xMax# = Bounds(4)
            Dim yMax# = Bounds(5)
            Dim kolObject% = 1
            ' All-zero bounds count as no usable match, so every SymTable is scanned instead.
            If xMin = 0 And yMin = 0 And xMax = 0 And yMax = 0 Then
                Query = SPDSCSOFTGetQuery("SymTable")
                Dim kolIsklucenia% = 1
                For Each Table As Object In Query
                    Bounds = Table.Bounds
                    Dim xMinTable As Object = Bounds(1)
                    Dim yMinTable As Object = Bounds(2)
                    ' The lower of the two x values and of the two y values is taken, so corners
                    ' stored in either order compare correctly.
                    If xMinTable > Bounds(4) Then
                        xMinTable = Bounds(4)
                    End If
                    If yMinTable > Bounds(5) Then
                        yMinTable = Bounds(5)
                    End If
                    ' Comparing integer parts tolerates fractions, e.g. 100.2 and 100.9 both match
                    ' 100. The last matching table wins, and index 1 stays if none matches.
                    If Math.Truncate(xMinTable) = Math.Truncate(BoundingBoxTable.PointX1) And Math.Truncate(yMinTable) = Math.Truncate(BoundingBoxTable.PointY1) Then
                        kolObject = kolIsklucenia
                    End If
                    kolIsklucenia = kolIsklucenia + 1
                Next
            End If
            EnityTable = Query.Item(kolObject)
            If ParamFormNastrShtampTablica.Settings.Check_IacheikaSnizuVerh.Value = True Then
                Dim kolstrok As Int32 = EnityTable.RowCount
                NomerStroka = kolstrok - NomerStroka + 1
            End If
            If NomerStroka = 0 Then
                NomerStroka = 1
            End If
            If NomerStolbec = 0 Then
                NomerStolbec = 1
            End If
            PoiskTekstaShtampTablica = SPDSCSOFTGetTextToTableRowCol(EnityTable, NomerStroka, NomerStolbec)
            Return PoiskTekstaShtampTablica
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Reads a cell of the SPDS table at point (x, y) through the COM server. Unlike the nanoCAD
    ''' reader, it does not raise zero indices to 1.
    ''' </summary>
    Function FunctionPoiskTabliceiSPDS$(x As Double, y As Double, NomerStolbec%, NomerStroka%)
        On Error Resume Next
        Dim PoiskTekstaShtampTablica$
        Dim OriginXTable$ = "OriginX=" & x & ""
        Dim OriginYTable$ = "OriginY=" & y & ""
        OriginXTable = OriginXTable.Replace(",", ".")
        OriginYTable = OriginYTable.Replace(",", ".")
        SPDSCSOFTGetServer()
        If McCOM2Server IsNot Nothing Then
            Dim Query = SPDSCSOFTGetQueryByParam("SymTable", OriginXTable & ";" & OriginYTable)
            Dim Bounds = Query.Item(1).Bounds
            Dim kolObject% = 1
            If Bounds(1) = 0 And Bounds(2) = 0 And Bounds(4) = 0 And Bounds(5) = 0 Then
                Query = SPDSCSOFTGetQuery("SymTable")
                Dim kolIsklucenia% = 1
                For Each Table As Object In Query
                    Bounds = Table.Bounds
                    ' Keeps tables whose truncated edges strictly enclose the point, e.g. xMin
                    ' 100.9 counts as 100, so x = 100.5 is inside. The last enclosing table wins.
                    If Math.Truncate(Bounds(1)) < x And Math.Truncate(Bounds(4)) > x Then
                        If Math.Truncate(Bounds(2)) < y And Math.Truncate(Bounds(5)) > y Then
                            kolObject = kolIsklucenia
                        End If
                    End If
                    kolIsklucenia = kolIsklucenia + 1
                Next
            End If
            ' Same 1-based bottom-up flip as in the nanoCAD reader.
            If ParamFormNastrShtampTablica.Settings.Check_IacheikaSnizuVerh.Value = True Then
                Dim kolstrok As Int32 = Query.Item(kolObject).RowCount
                NomerStroka = kolstrok - NomerStroka + 1
            End If
            Dim EnityTable = Query.Item(kolObject)
            PoiskTekstaShtampTablica = SPDSCSOFTGetTextToTableRowCol(EnityTable, NomerStroka, NomerStolbec)
            Return PoiskTekstaShtampTablica
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns the unformatted text of the top-left cell (0, 0) of the first table near (X, Y) and
    ''' stores its handle in HWNDTablica. Returns "" if no table is found.
    ''' </summary>
    Function FunctionNaitiTekstVShtampeTablicei$(X As Double, Y As Double, RadX#, RadY#, ByRef HWNDTablica$)
        On Error Resume Next
        Dim PoiskTekstaTablica$ = ""
        Dim SelectionSet As Object
        SelectionSet = GetSelectionSetsClear()
        '-----------------------------------
        Dim PointMinA(2) As Double
        Dim PointMaxA(2) As Double
        Dim GroupCodesM(0) As Short
        Dim DataVlue(0) As Object
        Dim kol1 As Integer
        kol1 = 1
        ' Unlike the main search, the window reaches one radius on each side and admits only
        ' ACAD_TABLE entities.
        PointMinA(0) = X - RadX
        PointMinA(1) = Y - RadY
        PointMinA(2) = 0
        PointMaxA(0) = X + RadX
        PointMaxA(1) = Y + RadY
        PointMaxA(2) = 0
        GroupCodesM(0) = 0
        DataVlue(0) = "ACAD_TABLE"
        '----------------tolkiEntityiAvtocad
        SelectionSet.Select(kol1, PointMinA, PointMaxA, GroupCodesM, DataVlue)
        '-----------------------------------
        For Each Entity As Object In SelectionSet
            If Entity IsNot Nothing Then
                HWNDTablica = ObjectGetObjectHWND(Entity)
                Dim Tekstovka$ = Entity.GetText(0, 0)
                PoiskTekstaTablica = torvolio.RegexCAD.UnformatText(Tekstovka, True)
                Return PoiskTekstaTablica
            End If
        Next
        Return ""
    End Function
End Module
