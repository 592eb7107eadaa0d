' Turns viewports on or off, deletes a layout's viewports, switches into model space and zooms the
' view, all through late-bound COM calls on ThisDrawing. Viewports are gathered with named
' selection sets built from DXF filter pairs of group codes and values. The on and off routines
' temporarily set LAYOUTREGENCTL to 0 and restore it afterwards on AppMarkaCAD 1 from version
' 2010. Every routine uses On Error Resume Next, so a failing call is skipped and the routine
' carries on or returns silently.
Partial Module ModulAPICAD
#Region " Публичные переменные "
    '------------- Общие объекты --------------------------
#End Region

#Region " Datamodel "

#Region "ОБЪЕКТЫ КАД "

    ''' <summary>
    ''' Отключить все видовые экраны на всех видовых 
    ''' </summary>
    Public Sub ViewportAllOff()
        On Error Resume Next
        ' The set name must be free before SelectionSets.add, so any leftover set with this name
        ' from an earlier call is removed first; ViewportAllOn shares the same name.
        Call SelectionSetsDeleteByName("NaborVewportsAllOnOff")
        Dim NV As Object = ThisDrawing.SelectionSets.add("NaborVewportsAllOnOff")

        Dim GroupCode(0) As Short
        Dim DataValue(0) As Object

        ' Group code 0 filters by entity type, so only VIEWPORT entities are gathered.
        GroupCode(0) = 0
        DataValue(0) = "VIEWPORT"

        ' Selection mode 5 is used by default and 11 when AppMarkaCAD is 8 or 7; the filter arrays
        ' are the same either way.
        Dim fs As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then fs = 11

        NV.Select(fs, , , GroupCode, DataValue)
        ' Returning here comes before LAYOUTREGENCTL is changed, so an empty drawing needs no
        ' restore.
        If NV.Count = 0 Then Exit Sub
        Dim LAYOUTREGENCTL As Short = 0

        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            ' The current value is kept so it can be put back after the loop; between these calls
            ' the variable is 0.
            LAYOUTREGENCTL = ThisDrawing.GetVariable("LAYOUTREGENCTL")
            ThisDrawing.SetVariable("LAYOUTREGENCTL", 0)
        End If

        For Each VP In NV
            If VP Is Nothing Then Continue For
            Dim LayoutHWND As String = ObjectGetOwnerHWND(VP)
            Dim LayoutName As String = LayoutGetNameLayoutByObjectHWND(LayoutHWND)
            ' The handle of the first item in the owning layout's block is read; a viewport with
            ' that same handle is treated as the layout's own viewport and is left unchanged.
            Dim LayoutBlockRecord As String = ThisDrawing.Layouts(LayoutName).Block.Item(0).Handle
            Dim VPHandl As String = VP.Handle
            If LayoutBlockRecord <> VPHandl Then
                ' The ObjectName check limits the change to AcDbViewport objects even if the set
                ' holds something else.
                If VP.ObjectName = "AcDbViewport" Then VP.ViewportOn = False
            End If
        Next

        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            ' Runs even if a call inside the loop failed, because errors resume at the next
            ' statement.
            Call ThisDrawing.SetVariable("LAYOUTREGENCTL", LAYOUTREGENCTL)
        End If

    End Sub

    ''' <summary>
    ''' Включить все видовые экраны на всех видовых кроме Пространство Модели
    ''' </summary>
    Public Sub ViewportAllOn()
        On Error Resume Next
        Call SelectionSetsDeleteByName("NaborVewportsAllOnOff")
        Dim NV As Object = ThisDrawing.SelectionSets.add("NaborVewportsAllOnOff")

        Dim GroupCode(0) As Short
        Dim DataValue(0) As Object

        GroupCode(0) = 0
        DataValue(0) = "VIEWPORT"

        Dim fs As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then fs = 11

        NV.Select(fs, , , GroupCode, DataValue)
        If NV.Count = 0 Then Exit Sub
        Dim LAYOUTREGENCTL As Short = 0
        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            LAYOUTREGENCTL = ThisDrawing.GetVariable("LAYOUTREGENCTL")
            ThisDrawing.SetVariable("LAYOUTREGENCTL", 0)
        End If

        For Each VP In NV
            If VP Is Nothing Then Continue For
            Dim LayoutHWND As String = ObjectGetOwnerHWND(VP)
            Dim LayoutName As String = LayoutGetNameLayoutByObjectHWND(LayoutHWND)
            ' Same skip rule as in ViewportAllOff: the item whose handle matches the first item of
            ' its layout block is not switched on.
            Dim LayoutBlockRecord As String = ThisDrawing.Layouts(LayoutName).Block.Item(0).Handle
            Dim VPHandl As String = VP.Handle
            If LayoutBlockRecord <> VPHandl Then
                If VP.ObjectName = "AcDbViewport" Then VP.ViewportOn = True
            End If
        Next
        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            Call ThisDrawing.SetVariable("LAYOUTREGENCTL", LAYOUTREGENCTL)
        End If
    End Sub

    ''' <summary>
    ''' Включение/выключение пространства модели
    ''' </summary>
    Public Sub ViewportMSpace(ByVal Activ As Boolean)
        On Error Resume Next
        ' MSpace is set only when GetLayoutActive returns 0; any other value leaves the drawing
        ' unchanged.
        Dim dd As Integer = GetLayoutActive()
        If dd = 0 Then ThisDrawing.MSpace = Activ
    End Sub

    ''' <summary>
    ''' Удалить все видовые экраны в Layout по его имени
    ''' </summary>
    Public Sub ViewportDeleteAllByLayoutName(ByVal LayoutName As String)
        On Error Resume Next
        Call SelectionSetsDeleteByName("NaborDeleteAllByLayoutName")
        Dim DV As Object = ThisDrawing.SelectionSets.add("NaborDeleteAllByLayoutName")

        Dim GroupCode(0) As Short
        Dim DataValue(0) As Object

        ' GroupCode and DataValue are parallel arrays: each ReDim Preserve grows both by one, so
        ' index i of one always pairs with index i of the other.
        GroupCode(0) = -4
        DataValue(0) = "<OR"
        ' When AppMarkaCAD is not 5, an extra pair with code 0 and value 0 goes inside the OR. The
        ' filter then has 9 pairs (indices 0 to 8); with AppMarkaCAD 5 it has 8.
        If AppMarkaCAD <> 5 Then
            ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
            ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
            GroupCode(UBound(GroupCode)) = 0
            DataValue(UBound(DataValue)) = 0
        End If
        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        GroupCode(UBound(GroupCode)) = -4
        DataValue(UBound(DataValue)) = "<AND"

        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        GroupCode(UBound(GroupCode)) = 0
        DataValue(UBound(DataValue)) = "VIEWPORT"

        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        ' Group code 410 is the layout name, which limits the AND branch to viewports on the named
        ' layout.
        GroupCode(UBound(GroupCode)) = 410
        DataValue(UBound(DataValue)) = LayoutName

        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        GroupCode(UBound(GroupCode)) = -4
        DataValue(UBound(DataValue)) = "!="

        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        ' Group code 69 is the viewport ID; with the "!=" operator, the viewport with ID 1, the
        ' layout's paper space viewport, is left out and survives the deletion.
        GroupCode(UBound(GroupCode)) = 69
        DataValue(UBound(DataValue)) = 1

        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        GroupCode(UBound(GroupCode)) = -4
        DataValue(UBound(DataValue)) = "AND>"
        ReDim Preserve GroupCode(0 To UBound(GroupCode) + 1)
        ReDim Preserve DataValue(0 To UBound(DataValue) + 1)
        GroupCode(UBound(GroupCode)) = -4
        DataValue(UBound(DataValue)) = "OR>"
        Dim f As Integer = 5
        Dim fs As Integer = f
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then fs = 11

        DV.Select(fs, , , GroupCode, DataValue)
        If DV.Count = 0 Then Exit Sub

        For Each VP In DV
            ' Only objects whose ObjectName is AcDbViewport are deleted; a failed Delete is
            ' skipped and the loop continues.
            If VP.ObjectName = "AcDbViewport" Then VP.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Отображение 3D модели в пространстве
    ''' ZWCAD 2010 IntelliCAD 
    ''' </summary>
    Public Sub ZoomExtents()
        On Error Resume Next
        ThisDrawing.Application.ZoomExtents()
        ' DoEvents lets pending Windows messages, such as the repaint after the zoom, be handled
        ' before the caller goes on.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Отображение фрагмента в пространстве
    ''' Меод не корректно работыет
    ''' </summary>
    Public Sub ZoomWindow(ByVal Point1() As Double, ByVal Point2() As Double)
        On Error Resume Next
        ' Point1 and Point2 are handed to the application unchanged as the window corners; a
        ' failing zoom is ignored.
        ThisDrawing.Application.ZoomWindow(Point1, Point2)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Увеличение/уменьшение на заданный коэффициент Scalefactor
    ''' Scaletype 0 - Указывает Scalefactor относительно реальных единиц рисунка.
    ''' 1 - Указывает Scalefactor в виде непосредственного значения.
    ''' 2 - Указывает Scalefactor относительно текущего вида. 
    ''' 3 - Указывает Scalefactor относительно пространства листа.
    ''' Меод не корректно работыет
    ''' </summary>
    Public Sub ZoomScaled(ByVal Scalefactor As Double, ByVal Scaletype As Integer)
        On Error Resume Next
        ' Scalefactor and Scaletype are passed through unchanged, so Scaletype must be one of the
        ' values 0 to 3 from the summary.
        ThisDrawing.Application.ZoomScaled(Scalefactor, Scaletype)
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

#End Region

End Module
