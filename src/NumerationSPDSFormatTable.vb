' Writes text into one cell of a table that is identified by an object handle string. If the
' drawing object maps directly to a table, that table is used. Otherwise the tab is activated and
' the object's bounding-box corner is used to query "SymTable" objects by origin. If the table
' found there reports all-zero bounds, the code scans every table for one whose lower corner
' matches the object's bounding-box corner after truncation. Finally SPDSCSOFTSetTextToTableRowCol
' writes TextStr at the row and column given.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports jalrorio.torvolio

Module NumerationSPDSFormatTable
    Public Sub IzmenitNomerSPDSFormatTable(ObjectHWND As String, NameVkladkiObiekta As String, NomerStolbec As Integer, NomerStroka As Integer, TextStr As String)
        ' Errors are suppressed throughout, so a failed lookup or cell write simply ends without
        ' raising.
        On Error Resume Next
        ''2
        Call ModulAPICAD.SPDSCSOFTGetServer()
        If ModulAPICAD.McCOM2Server Is Nothing Then
            Exit Sub
        End If
        ''3
        Dim PublicObiektObiects As Object = ModulAPICAD.GetObjectHWNDToObject(ObjectHWND)
        ''4
        Dim NomerTable As Object = ModulAPICAD.SPDSCSOFTGetObjectByObjectCAD(PublicObiektObiects)
        ' When the object maps straight to a table, the cell is written and the sub returns before
        ' any tab activation or origin search.
        If NomerTable IsNot Nothing Then
            ''10
            ModulAPICAD.SPDSCSOFTSetTextToTableRowCol(NomerTable, NomerStroka, NomerStolbec, TextStr)
            Exit Sub
        Else
            ''4
            Call ModulAPICAD.LayoutActivateByName(NameVkladkiObiekta)
            ''5
            Dim BoundingBoxObiekt As ModulAPICAD.BoundingBox = ModulAPICAD.GetBoundingBox(PublicObiektObiects)
            ' The origin is the bounding box's first corner, formatted like the frame query, with
            ' commas turned into decimal points by the next line.
            Dim ParamSymTable As String = "OriginX=" & BoundingBoxObiekt.PointX1 & ";" & "OriginY=" & BoundingBoxObiekt.PointY1 & ""
            ParamSymTable = ParamSymTable.Replace(",", ".")
            Dim KolObjFr As Object = ModulAPICAD.SPDSCSOFTGetQueryByParam("SymTable", ParamSymTable)
            ''9
            Dim BoundsSPDSCSOFTTable As Object = KolObjFr.Item(1).Bounds()
            Dim lowerY As Double = BoundsSPDSCSOFTTable(1)
            Dim lowerX As Double = BoundsSPDSCSOFTTable(2)
            Dim upperY As Double = BoundsSPDSCSOFTTable(4)
            Dim upperX As Double = BoundsSPDSCSOFTTable(5)
            '6.1
            Dim Nomer As Integer = 1
            ' All-zero bounds send the code to a full scan of every table; if nothing in the scan
            ' matches, Nomer stays 1 and the first query result is used.
            If lowerY = 0 And lowerX = 0 And upperY = 0 And upperX = 0 Then
                KolObjFr = ModulAPICAD.SPDSCSOFTGetQuery("SymTable")
                Dim i As Integer = 1
                For Each obj As Object In KolObjFr
                    Dim ObjBoundsSPDSCSOFTTable As Object = obj.Bounds()
                    Dim ObjlowerY = ObjBoundsSPDSCSOFTTable(1)
                    Dim ObjlowerX = ObjBoundsSPDSCSOFTTable(2)
                    ' The smaller of each coordinate pair is taken, so the corner compared is the
                    ' lower one whatever order Bounds() returns them in.
                    If ObjlowerY > ObjBoundsSPDSCSOFTTable(4) Then
                        ObjlowerY = ObjBoundsSPDSCSOFTTable(4)
                    End If
                    If ObjlowerX > ObjBoundsSPDSCSOFTTable(5) Then
                        ObjlowerX = ObjBoundsSPDSCSOFTTable(5)
                    End If
                    ' Truncation makes the match ignore fractions, e.g. 100.7 and 100.2 both
                    ' become 100; the loop does not stop, so the last matching table wins.
                    If Math.Truncate(ObjlowerY) = Math.Truncate(BoundingBoxObiekt.PointX1) And Math.Truncate(ObjlowerX) = Math.Truncate(BoundingBoxObiekt.PointY1) Then
                        Nomer = i
                    End If
                    i = i + 1
                Next
            End If
            NomerTable = KolObjFr.Item(Nomer)
            ''10
            ModulAPICAD.SPDSCSOFTSetTextToTableRowCol(NomerTable, NomerStroka, NomerStolbec, TextStr)
        End If
    End Sub
End Module
