' Both routines search the drawing inside a rectangular window centred on (X, Y) and pass their
' results back through ByRef strings. The first collects TEXT, MTEXT and ATTDEF objects. It
' returns a single object's data directly, or sorts several by position and joins their text. The
' second finds block references that carry attributes and hands each one to
' FormPrintModulPoiskTextAtribut to look for text. Option Compare Text makes the ObjectName
' comparisons case-insensitive.
Option Compare Text

Module FormPrintModulPoiskTekstov
    ''' <summary>
    ''' Fills all four outputs: the text, the object handle string, the style name and the height.
    ''' When nothing lies in the window, all four are set to empty strings.
    ''' </summary>
    Public Sub GetTextByCoordinates(ByVal X As Double, ByVal Y As Double, ByVal RadX As Double, ByVal RadY As Double, ByRef StringText As String, ByRef TextHWND As String, ByRef StilText As String, ByRef VisotaText As String)
        On Error Resume Next

        Dim NewSS = GetSelectionSetsClear()

        Dim fType(0) As Short
        Dim fData(0) As Object

        Dim pnt5(2) As Double
        Dim pnt6(2) As Double

        ' The window spans the centre plus or minus the radii at Z = 0. For example, X = 100 and
        ' RadX = 5 give X from 95 to 105.
        pnt5(0) = X - RadX
        pnt5(1) = Y - RadY
        pnt5(2) = 0

        pnt6(0) = X + RadX
        pnt6(1) = Y + RadY
        pnt6(2) = 0

        ' Group code 0 filters by entity type, and the comma list accepts any of the three types.
        fType(0) = 0
        fData(0) = "TEXT,MTEXT,ATTDEF"
        NewSS.Select(ParamMode.Mode1Ramka, pnt5, pnt6, fType, fData)

        If NewSS.Count = 0 Then
            StringText = ""
            TextHWND = ""
            StilText = ""
            VisotaText = ""

            Exit Sub
        End If

        Dim CountSS As Integer
        CountSS = NewSS.Count

        If CountSS = 1 Then
            For Each SS In NewSS
                If IsNothing(SS) Then Continue For

                ' An attribute definition's tag is used as its text, while TEXT and MTEXT supply
                ' TextString.
                If SS.ObjectName = "AcDbAttributeDefinition" Then
                    StringText = torvolio.RegexCAD.UnformatText(SS.TagString, True)
                    TextHWND = ObjectGetObjectHWND(SS)
                    StilText = SS.StyleName
                    VisotaText = SS.height
                Else
                    StringText = torvolio.RegexCAD.UnformatText(SS.TextString, True)
                    TextHWND = ObjectGetObjectHWND(SS)
                    StilText = SS.StyleName
                    VisotaText = SS.height
                End If

            Next
            Exit Sub
        End If

        ' The grid is never shown. It serves only as an in-memory table so the rows can be sorted
        ' with a row comparer.
        Dim FormTaskPane As New System.Windows.Forms.DataGridView

        With FormTaskPane
            .ColumnCount = 6
            .Rows.Clear()
        End With

        Dim i As Integer = 0
        For Each SS In NewSS
            If IsNothing(SS) Then Continue For

            If SS.ObjectName = "AcDbAttributeDefinition" Then
                StringText = torvolio.RegexCAD.UnformatText(SS.TagString, True)
                TextHWND = ObjectGetObjectHWND(SS)
                StilText = SS.StyleName
                VisotaText = SS.height
            Else
                StringText = torvolio.RegexCAD.UnformatText(SS.TextString, True)
                TextHWND = ObjectGetObjectHWND(SS)
                StilText = SS.StyleName
                VisotaText = SS.height
            End If

            Dim ObjMinMax As BoundingBox = GetBoundingBox(SS)

            With FormTaskPane
                .Rows.Add()
                ' Column 0 stores the negated top Y, so higher text gets the smaller value. For
                ' example, MaxY 200 becomes -200 and MaxY 150 becomes -150.
                .Item(0, i).Value = ObjMinMax.MaxY * (-1)
                .Item(1, i).Value = ObjMinMax.MaxX
                .Item(2, i).Value = StringText
                .Item(3, i).Value = TextHWND
                .Item(4, i).Value = StilText
                .Item(5, i).Value = VisotaText
            End With

            i += 1
        Next

        With FormTaskPane
            .Sort(New torvolio.GridRowComparer2YXXY(1, 0, 1))
        End With

        Dim StringTextAll As String = ""
        ' Rows are joined with vbCrLfChr between them and no trailing separator, and empty or null
        ' cells become strings.
        For i = 0 To FormTaskPane.RowCount - 1
            If i = 0 Then
                StringTextAll = torvolio.API.CStr_IsNothingNullEmptyToStr(FormTaskPane.Item(2, i).Value)
            Else
                StringTextAll = StringTextAll + vbCrLfChr + torvolio.API.CStr_IsNothingNullEmptyToStr(FormTaskPane.Item(2, i).Value)
            End If
        Next

        StringText = StringTextAll
        ' The text combines every row, but the handle, style and height come only from the first
        ' row after sorting.
        TextHWND = torvolio.API.CStr_IsNothingNullEmptyToStr(FormTaskPane.Item(3, 0).Value)
        StilText = torvolio.API.CStr_IsNothingNullEmptyToStr(FormTaskPane.Item(4, 0).Value)
        VisotaText = torvolio.API.CStr_IsNothingNullEmptyToStr(FormTaskPane.Item(5, 0).Value)

        FormTaskPane = Nothing

    End Sub

    ''' <summary>
    ''' Exits at once when quick search is selected, which leaves StringText unchanged.
    ''' </summary>
    Public Sub SubNaitiTekstVShtampeOtdelnimBlokom(ByVal NomerLWPOLYLINE As Integer, ByVal X As Double, ByVal Y As Double, ByVal RadX As Double, ByVal RadY As Double, ByVal PoiskParam As TypParamPoiskTekstov, ByRef StringText As String)
        On Error Resume Next

        If FormPrint.Radio_BistriiPoisk.Checked = True Then Exit Sub

        Dim NewSS = GetSelectionSetsClear()

        Dim fType(1) As Short
        Dim fData(1) As Object

        Dim pnt5(2) As Double
        Dim pnt6(2) As Double

        Dim ModeSearch = 1
        pnt5(0) = X - RadX
        pnt5(1) = Y - RadY
        pnt5(2) = 0

        pnt6(0) = X + RadX
        pnt6(1) = Y + RadY
        pnt6(2) = 0

        fType(0) = 0
        fData(0) = "INSERT"

        ' Group code 66 set to 1 restricts the selection to block references that have attributes
        ' following them.
        fType(1) = 66
        fData(1) = 1

        NewSS.Select(ModeSearch, pnt5, pnt6, fType, fData)

        For Each SS In NewSS
            If IsNothing(SS) Then Continue For

            Dim MinMaxIntersect = GetBoundingBox(SS)

            'Поиск блоков в окне
            If MinMaxIntersect.MinX <= pnt6(0) And MinMaxIntersect.MaxX >= pnt5(0) And MinMaxIntersect.MinY <= pnt6(1) And MinMaxIntersect.MaxY >= pnt5(1) Then
                If SS.HasAttributes = True Then
                    Dim BlocName As String = SS.Name
                    Dim BlockHWND = ObjectGetObjectHWND(SS)

                    ' StringText is passed by reference, so each qualifying block's attribute
                    ' search can set it.
                    FormPrintModulPoiskTextAtribut.SubGetAllAttribut(SS)

                    FormPrintModulPoiskTextAtribut.SubNaitiTekstVAttributVShtampeOtdelnimBlokom(NomerLWPOLYLINE, BlockHWND, BlocName, PoiskParam, StringText)  'ищем текст в блоке

                End If
            End If
        Next

    End Sub

End Module
