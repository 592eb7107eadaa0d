' Wraps late-bound calls on the shared ThisDrawing object to read an object's extents and the
' drawing's custom summary properties, and to check, create, activate and delete layers and the
' objects on a layer. AppMarkaCAD, TypeProgStart and AppCADVersia together choose how each call is
' made. For brand 1 outside the EXE start type, with version 2025 or later, arguments filled by
' reference go through InvokeMember with a ParameterModifier so the results come back in the
' argument array. Most members use On Error Resume Next, so a failure yields Nothing, False, 0 or
' an empty result instead of an exception. LayerAdd and LayerDelete call LayerActivate("0") before
' changing a layer that is current.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports System
Imports kdmreverscadx64

Partial Module ModulAPICAD

#Region "BoundingBox"
    ''' <summary>
    ''' Builds the box from the min and max corner arrays and lists four 2D corners in this order:
    ''' (minX,minY), (minX,maxY), (maxX,maxY), (maxX,minY). For min (0,0,0) and max (10,4,2) this
    ''' gives Width 10, Height 4, CentrX 5 and CentrY 2. Z is kept only in MinZ and MaxZ.
    ''' </summary>
    Public Function GetBoundingBox(ByVal Obiekt As Object) As BoundingBox
        'поиск ограничивающего прямоугильника объекта, где BoundingBox- пользовательский ТИП
        On Error Resume Next
        Dim minExtArray As Object = Nothing
        Dim maxExtArray As Object = Nothing
        Select Case AppMarkaCAD
            Case 1
                If TypeProgStart = "EXE" Then
                    Obiekt.GetBoundingBox(minExtArray, maxExtArray)
                Else
                    If AppCADVersia >= 2025 Then
                        Dim arg(2 - 1) As Object

                        ' Each slot is wrapped in a VariantWrapper so that COM receives a VARIANT
                        ' it can write the corner array into.
                        arg(0) = New VariantWrapper(0)
                        arg(1) = New VariantWrapper(0)

                        ' Both arguments are flagged as by-reference, so InvokeMember copies the
                        ' values written by the callee back into arg. Without this flag, arg would
                        ' still hold the wrappers after the call. NameOf here yields the plain
                        ' text "GetBoundingBox", which is the name of the method called on the
                        ' object.
                        Dim modifier As New ParameterModifier(2)
                        modifier(0) = True
                        modifier(1) = True

                        Obiekt.GetType().InvokeMember(NameOf(GetBoundingBox), BindingFlags.InvokeMethod, Nothing, Obiekt, arg, {modifier}, Nothing, Nothing)

                        Dim minPnt As Double() = CType(arg(0), Double())
                        Dim maxPnt As Double() = CType(arg(1), Double())

                        minExtArray = minPnt
                        maxExtArray = maxPnt
                    Else
                        Obiekt.GetBoundingBox(minExtArray, maxExtArray)
                    End If
                End If
            Case Else
                Obiekt.GetBoundingBox(minExtArray, maxExtArray)
        End Select
        ' When the call fails or returns no corners, minExtArray stays Nothing and the caller
        ' receives Nothing, so callers must check the result before reading its fields.
        If minExtArray Is Nothing Then Return Nothing
        Dim bndBox As New BoundingBox With {.MinX = minExtArray(0), .MinY = minExtArray(1), .MinZ = minExtArray(2), .MaxX = maxExtArray(0), .MaxY = maxExtArray(1), .MaxZ = maxExtArray(2), .PointX1 = minExtArray(0), .PointY1 = minExtArray(1), .PointX2 = minExtArray(0), .PointY2 = maxExtArray(1), .PointX3 = maxExtArray(0), .PointY3 = maxExtArray(1), .PointX4 = maxExtArray(0), .PointY4 = minExtArray(1), .Height = maxExtArray(1) - minExtArray(1), .Width = maxExtArray(0) - minExtArray(0), .CentrX = minExtArray(0) + ((maxExtArray(0) - minExtArray(0)) / 2), .CentrY = minExtArray(1) + ((maxExtArray(1) - minExtArray(1)) / 2)}
        Return bndBox
    End Function

#End Region 'End BoundingBox

#Region "CustomPropGet"
    ''' <summary>
    ''' Returns the number of custom summary properties. Because errors are skipped, a failure
    ''' leaves the function's default value of 0.
    ''' </summary>
    Public Function CustomPropGetGetCount() As Integer
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 1
                If TypeProgStart = "EXE" Then
                    CustomPropGetGetCount = ThisDrawing.SummaryInfo.NumCustomInfo
                Else
                    If AppCADVersia >= 2025 Then
                        CustomPropGetGetCount = ThisDrawing.SummaryInfo.NumCustomInfo
                    Else
                        CustomPropGetGetCount = ThisDrawing.SummaryInfo.NumCustomInfo
                    End If
                End If
            Case Else
                CustomPropGetGetCount = ThisDrawing.SummaryInfo.NumCustomInfo
        End Select
    End Function
    Public Function CustomPropGetByIndex(ByVal index As Integer, ByRef propName As String, ByRef propValue As String) As Boolean
        On Error Resume Next
        ' The outputs are cleared first, so a failed read leaves empty strings instead of the
        ' caller's earlier values.
        propName = ""
        propValue = ""
        Select Case AppMarkaCAD
            Case 1
                If TypeProgStart = "EXE" Then
                    ThisDrawing.SummaryInfo.GetCustomByIndex(index, propName, propValue)
                Else
                    If AppCADVersia >= 2025 Then

                        Dim cadApp As Object = ThisDrawing.SummaryInfo
                        If cadApp Is Nothing Then

                            Return False
                        End If

                        Dim args2(3 - 1) As Object

                        args2(0) = index
                        args2(1) = ""
                        args2(2) = ""
                        ' ParameterModifier for parameter passed by reference
                        Dim modifiers2(1 - 1) As ParameterModifier
                        ' The index is passed by value, while the name and value slots are by
                        ' reference so that InvokeMember writes them back into args2.
                        modifiers2(0) = New ParameterModifier(3)
                        modifiers2(0)(0) = False
                        modifiers2(0)(1) = True
                        modifiers2(0)(2) = True

                        cadApp.GetType().InvokeMember("GetCustomByIndex",
                                                      BindingFlags.IgnoreCase Or BindingFlags.InvokeMethod Or BindingFlags.Instance Or BindingFlags.Public,
                                                      Nothing,
                                                      cadApp,
                                                      args2,
                                                      modifiers2,
                                                      Nothing,
                                                      Nothing)

                        ' Values read back are turned into strings, and a slot left as Nothing
                        ' becomes an empty string.
                        propName = If(args2(1) Is Nothing, "", args2(1).ToString)
                        propValue = If(args2(2) Is Nothing, "", args2(2).ToString)
                    Else
                        ThisDrawing.SummaryInfo.GetCustomByIndex(index, propName, propValue)
                    End If
                End If
            Case Else
                ThisDrawing.SummaryInfo.GetCustomByIndex(index, propName, propValue)
        End Select
        ' False is returned when SummaryInfo is Nothing on the reflective path or when the read
        ' raised an error; otherwise True is returned.
        Return Err.Number = 0
    End Function
#End Region 'End CustomPropGet

#Region "Layer"
    Public Function LayerNameSushestvuet(ByVal LayerName As String) As Boolean
        'Проверка существует-ли слой с именем LayerName в текущем чертеже(True - если слой существует)
        On Error Resume Next
        ' An empty name is rejected without a lookup.
        If LayerName = "" Then Return False
        ' The lookup is tried through the default indexer first and then through Item. If a lookup
        ' raises an error, it is skipped and ActiveLayer stays Nothing, which turns a missing
        ' layer into False.
        Dim ActiveLayer = ThisDrawing.Layers(LayerName)
        If ActiveLayer Is Nothing Then ActiveLayer = ThisDrawing.Layers.Item(LayerName)
        If ActiveLayer Is Nothing Then Return False
        If ActiveLayer Is Nothing Then Return False
        Return True
    End Function
    Public Function LayerGetActive() As Object
        'Получение активного слоя
        On Error Resume Next
        Dim ActiveLayer = ThisDrawing.ActiveLayer
        Return ActiveLayer
    End Function
    ''' <summary>
    ''' On error, the function returns Nothing, the default for a String.
    ''' </summary>
    Public Function LayerGetActiveLayerName() As String
        On Error Resume Next
        Dim NameLayer = ThisDrawing.ActiveLayer.Name
        Return NameLayer
    End Function
    Public Function LayerAdd(ByVal LayerName As String,
                              ByVal LayerOn As Boolean,
                              ByVal Lock As Boolean,
                              ByVal Freeze As Boolean,
                              ByVal Color As String,
                              ByVal LineWeight As String,
                              Optional ByVal Plottable As Boolean = False,
                              Optional ByVal Activate As Boolean = True) As Object
        'Добавление нового слоя в чертеж установка все его параметров
        On Error Resume Next
        ' Layers.add returns the layer object whose flags are then set one by one, and a Nothing
        ' result ends the method early.
        If LayerName = "" Then Return Nothing
        LayerAdd = ThisDrawing.Layers.add(LayerName)
        If LayerAdd Is Nothing Then Return Nothing
        LayerAdd.LayerOn = LayerOn
        LayerAdd.Lock = Lock
        ' If the new layer is the current one, the current layer is switched to "0" before the
        ' Freeze flag is set. Layer "0" itself is never frozen here.
        If ThisDrawing.ActiveLayer.Name = LayerName Then LayerActivate("0")
        If LayerName <> "0" Then LayerAdd.Freeze = Freeze
        ' Empty Color or LineWeight text leaves that property unchanged. Otherwise the text is
        ' assigned through late binding.
        If Color <> "" Then LayerAdd.Color = Color
        If LineWeight <> "" Then LayerAdd.LineWeight = LineWeight
        LayerAdd.Plottable = Plottable
        ' Activate defaults to True, so the layer normally becomes current at the end, even if it
        ' was moved off just above.
        If Activate Then
            LayerActivate(LayerName)
        End If
        ' DoEvents lets the application process pending window messages before returning.
        Windows.Forms.Application.DoEvents()
        Return LayerAdd
    End Function
    Public Function LayerActivate(ByVal LayerName As String) As Object
        'Установка слой с именем LayerName активным
        On Error Resume Next
        ' Returns the layer object, or Nothing when no layer has that name.
        Dim ActiveLayer = ThisDrawing.Layers(LayerName)
        If ActiveLayer Is Nothing Then ActiveLayer = ThisDrawing.Layers.Item(LayerName)
        If ActiveLayer Is Nothing Then Return Nothing
        ' Brands 1, 3 and 4 set ActiveLayer through reflection with SetProperty, and brands 2, 5,
        ' 7 and 8 assign it directly. For any other brand, nothing is set, but the layer is still
        ' returned.
        Select Case AppMarkaCAD
            Case 1
                Dim args1(1 - 1) As Object
                args1(0) = ActiveLayer
                ThisDrawing.GetType().InvokeMember(
                    "ActiveLayer",
                    BindingFlags.SetProperty,
                    Nothing,
                    ThisDrawing,
                    args1)
            Case 2
                ThisDrawing.ActiveLayer = ActiveLayer
            Case 5
                ThisDrawing.ActiveLayer = ActiveLayer
            Case 3
                Dim args1(1 - 1) As Object
                args1(0) = ActiveLayer
                ThisDrawing.GetType().InvokeMember(
                    "ActiveLayer",
                    BindingFlags.SetProperty,
                    Nothing,
                    ThisDrawing,
                    args1)
            Case 4
                Dim args1(1 - 1) As Object
                args1(0) = ActiveLayer
                ThisDrawing.GetType().InvokeMember(
                    "ActiveLayer",
                    BindingFlags.SetProperty,
                    Nothing,
                    ThisDrawing,
                    args1)
            Case 7
                ThisDrawing.ActiveLayer = ActiveLayer
            Case 8
                ThisDrawing.ActiveLayer = ActiveLayer
        End Select
        Windows.Forms.Application.DoEvents()
        Return ActiveLayer
    End Function
    Public Sub LayerDelete(ByVal LayerName As String)
        'Удаление слоя с именем LayerName из чертежа ThisDrawing
        Try
            ' The whole body sits in a Try with an empty Catch. A missing name, a failed switch to
            ' "0" or a refused Delete therefore ends the method silently.
            Dim ActiveLayer = ThisDrawing.Layers.Item(LayerName)
            If ActiveLayer Is Nothing Then Exit Sub
            If ThisDrawing.ActiveLayer.Name = LayerName Then LayerActivate("0")
            ActiveLayer.Delete()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub LayerDeleteAllObject(ByVal NameLayer As String)
        'Удаление всех примитивов находяшихся на слое с именем NameLayer
        On Error Resume Next
        ' The layer is unlocked so its objects can be deleted, and it stays unlocked afterwards.
        LayerSetLock(NameLayer, False)
        ' Any earlier selection set with this name is removed first, so the add that follows does
        ' not clash with it.
        SelectionSetsDeleteByName("NaborLayerDeleteAllObject")
        Dim SS = ThisDrawing.SelectionSets.add("NaborLayerDeleteAllObject")
        Dim GroupCode(1 - 1) As Short
        Dim GroupValue(1 - 1) As Object
        ' DXF group code 8 filters on layer name, so only entities on NameLayer are selected.
        GroupCode(0) = 8
        GroupValue(0) = NameLayer
        ' The selection mode is 5, or 11 for brands 7 and 8.
        Dim ss_sort As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then
            ss_sort = 11
        End If
        ' Type.Missing fills the two point arguments, which are not needed here.
        SS.Select(ss_sort, Type.Missing, Type.Missing, GroupCode, GroupValue)
        If SS.Count = 0 Then
            Exit Sub
        End If
        ' Each selected entity is deleted, and any errors are skipped. The selection set is left
        ' in the drawing afterwards.
        For Each Obiekt In SS
            Obiekt.Delete()
        Next
    End Sub

#End Region 'End Layer


End Module
