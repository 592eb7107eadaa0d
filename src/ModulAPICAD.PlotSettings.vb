Imports System.Reflection
Imports System.Runtime.InteropServices

Partial Module ModulAPICAD

#Region "Plot"

    ''' <summary>
    ''' Values outside 0 to 5 leave the layout unchanged. Limits is kept only when GetLayoutActive
    ''' returns 1, and Layout only when it returns 0; otherwise both fall back to display (0).
    ''' </summary>
    Sub PlotSetPlotType(ByVal Layout As Object, ByVal IntPlotType As Integer)
        On Error Resume Next

        Dim LayoutActive As Integer
        LayoutActive = GetLayoutActive()

        'Whats Type (Current,Extents,Limits,View,Windows)
        Select Case IntPlotType
            Case 0 'acDisplay(0) Plots the model space display as it appears on the screen. 
                IntPlotType = 0 'acDisplay
            Case 1 'acExtents(1) Plots the drawing as defined by the current model space extents.
                IntPlotType = 1 'acExtents
            Case 2 'acLimits(2) Plots the configured drawing limits contained in the layout tab.
                If LayoutActive = 1 Then
                    IntPlotType = 2 'acLimits
                Else
                    IntPlotType = 0
                End If
            Case 3 'acView(3) Plots the drawing as defined by a named view previously created using the View command.
                IntPlotType = 3 'acView
            Case 4 'acWindow(4) Plots a drawing view that is defined by user-specified window coordinates.
                IntPlotType = 4 'acWindow
            Case 5 'acLayout(5) Plots the contents of the current paper layout. Layouts are not used in AutoCAD LT.
                If LayoutActive = 0 Then
                    IntPlotType = 5 'acLayout
                Else
                    IntPlotType = 0
                End If
            Case Else : Exit Sub
        End Select

        Layout.PlotType = IntPlotType

    End Sub

    Public Sub PlotGetPaperSize(ByVal LayoutObj As Object, ByRef Width As Double, ByRef Height As Double)

        ' Errors are swallowed, so after a failed call Width and Height keep whatever the caller
        ' passed in.
        On Error Resume Next

        Select Case AppMarkaCAD
            Case 1
                If TypeProgStart = "EXE" Then
                    LayoutObj.GetPaperSize(Width, Height)
                ElseIf AppCADVersia >= 2025 Then
                    Dim args2(1) As Object
                    args2(0) = 0.0   'Width
                    args2(1) = 0.0    'Height
                    ' ParameterModifier marks both arguments as by-reference, so InvokeMember
                    ' copies the outputs back into args2. Only the first modifier element is given
                    ' values.
                    Dim myModifiers2(1) As ParameterModifier
                    myModifiers2(0) = New ParameterModifier(2)  'Two parameters
                    myModifiers2(0)(0) = True 'First parameter By Reference
                    myModifiers2(0)(1) = True
                    LayoutObj.GetType().InvokeMember("GetPaperSize", Reflection.BindingFlags.InvokeMethod, Nothing, LayoutObj, args2, myModifiers2, Nothing, Nothing)
                    Width = Convert.ToDouble(args2(0))
                    Height = Convert.ToDouble(args2(1))
                Else
                    LayoutObj.GetPaperSize(Width, Height)
                End If
            Case Else
                LayoutObj.GetPaperSize(Width, Height)
        End Select

    End Sub

    Public Function GetPaperMargins(ByVal ActiveLayout As Object, ByRef MarginUpperRightX As Double, ByRef MarginUpperRightY As Double, ByRef MarginLowerLeftX As Double, ByRef MarginLowerLeftY As Double) As Boolean

        On Error Resume Next

        ' Отступы в Пространстве листа от края листа до области печати
        Dim PlotMarginLowerLeft As Object = Nothing, PlotMarginUpperRight As Object = Nothing

        ' This is the only False result. Failed margin calls still return True, and the ByRef
        ' outputs keep their incoming values.
        If ActiveLayout Is Nothing Then Return False

        Select Case AppMarkaCAD
            Case 1
                If TypeProgStart = "EXE" Then
                    ActiveLayout.GetPaperMargins(PlotMarginLowerLeft, PlotMarginUpperRight)
                ElseIf AppCADVersia >= 2025 Then
                    Dim oLayout = ActiveLayout
                    Dim args(1) As Object
                    ' VariantWrapper makes the COM call receive VARIANT by-reference slots. After
                    ' the call, each slot is read as a two-element point array.
                    args(0) = New VariantWrapper(0)
                    args(1) = New VariantWrapper(0)
                    Dim myModifiers(0) As ParameterModifier
                    myModifiers(0) = New ParameterModifier(2)
                    myModifiers(0)(0) = True
                    myModifiers(0)(1) = True
                    oLayout.GetType().InvokeMember("GetPaperMargins", Reflection.BindingFlags.IgnoreCase _
                                      Or Reflection.BindingFlags.Instance _
                                      Or Reflection.BindingFlags.Public _
                                      Or Reflection.BindingFlags.InvokeMethod, Nothing, oLayout, args, myModifiers, Nothing, Nothing)

                    'lowerleft Object
                    PlotMarginLowerLeft = args(0)
                    'upperright Object
                    PlotMarginUpperRight = args(1)
                Else
                    ActiveLayout.GetPaperMargins(PlotMarginLowerLeft, PlotMarginUpperRight)
                End If

                ' Index 0 is X and index 1 is Y of the returned point.
                MarginUpperRightX = PlotMarginUpperRight(0)
                MarginUpperRightY = PlotMarginUpperRight(1)

                MarginLowerLeftX = PlotMarginLowerLeft(0)
                MarginLowerLeftY = PlotMarginLowerLeft(1)

            ' Отступы в Пространстве листа от края листа до области печати
            Case 3, 4
                ActiveLayout.GetPaperMargins(PlotMarginLowerLeft, PlotMarginUpperRight)

                'не работает с аргументом Double
                With PlotMarginUpperRight
                    MarginUpperRightX = PlotMarginUpperRight(0)
                    MarginUpperRightY = PlotMarginUpperRight(1)
                End With

                With PlotMarginLowerLeft
                    MarginLowerLeftX = PlotMarginLowerLeft(0)
                    MarginLowerLeftY = PlotMarginLowerLeft(1)
                End With

            Case 7, 8

                ActiveLayout.GetPaperMargins(PlotMarginLowerLeft, PlotMarginUpperRight)

                'не работает с аргументом Double
                With PlotMarginUpperRight
                    ' For these products the margins come back as objects with x and y members
                    ' rather than arrays.
                    MarginUpperRightX = .x
                    MarginUpperRightY = .y
                End With

                With PlotMarginLowerLeft
                    MarginLowerLeftX = .x
                    MarginLowerLeftY = .y
                End With

            Case Else
                ActiveLayout.GetPaperMargins(PlotMarginLowerLeft, PlotMarginUpperRight)

                MarginUpperRightX = PlotMarginUpperRight(0)
                MarginUpperRightY = PlotMarginUpperRight(1)

                MarginLowerLeftX = PlotMarginLowerLeft(0)
                MarginLowerLeftY = PlotMarginLowerLeft(1)

        End Select

        Return True

    End Function

#End Region

#Region "SelectionSets"

    Sub SelectionSetsClear1(ByVal NameSelectionSets As String)

        On Error Resume Next

        On Error Resume Next

        'Clear the Selection Set.
        ThisDrawing.SelectionSets.Item(NameSelectionSets).Clear()

    End Sub

    Function SelectionSetsAdd1(ByVal NameSelectionSets As String) As Object
        'Next, we will add the Selection Set object 
        On Error Resume Next

        Dim ACADSelectionSets As Object = Nothing

        Select Case AppMarkaCAD
            Case 3

            Case Else

                ' For product 3 this is skipped, so the function returns Nothing.
                ACADSelectionSets = ThisDrawing.SelectionSets.add(NameSelectionSets)

        End Select
        Return ACADSelectionSets
    End Function

    Function GetSelectionSetsRandomNameAdd(Optional ByVal DeleteSSet As Boolean = True) As Object

        'Delete all SelectionSets
        On Error Resume Next

        Dim SSet As Object
        If DeleteSSet = True Then
            ' The loop runs backwards because each Delete shifts the later indices down.
            For i As Integer = ThisDrawing.SelectionSets.Count - 1 To 0 Step -1
                ThisDrawing.SelectionSets.Item(i).Delete()
            Next i
        End If

        'Add New SelectionSet
        Randomize()
        Dim RandomSet As Single = Rnd()
        ' Both numbers come from the same Rnd value, so one random draw decides the whole name.
        ' For example, 0.5 gives 2179864 and 3674913, so the name is "SSets21798643674913". A name
        ' can still match an existing set unless the sets were deleted above.
        Dim IntSet1 As Integer = CInt(RandomSet * 4359728)
        Dim IntSet2 As Integer = CInt(RandomSet * 7349826)

        'Add New SelectionSet
        Dim StrSSetName As String = "SSets" & CStr(IntSet1) & CStr(IntSet2)
        SSet = ThisDrawing.SelectionSets.add(StrSSetName)

        Return SSet
    End Function

    Function GetSelectionSetsClear() As Object

        On Error Resume Next

        ' If the drawing has no selection sets, the error is swallowed and Nothing is returned.
        Dim SSet As Object = ThisDrawing.SelectionSets.Item(0)
        SSet.Clear()

        Return SSet
    End Function

    Function SelectionSetsAddByName(ByVal NameSelectionSets As String) As Object
        On Error Resume Next
        Select Case AppMarkaCAD
            Case Else

                SelectionSetsAddByName = ThisDrawing.SelectionSets.add(NameSelectionSets)

        End Select

    End Function

    Sub SelectionSetsDeleteByName(ByVal NameSelectionSets As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 3
                If AppCADVersia = 2015 Then

                    ' For product 3 version 2015, the name is matched first, so Item is only
                    ' called for a set that exists.
                    For Each SelSet In ThisDrawing.SelectionSets
                        If SelSet.Name = NameSelectionSets Then
                            ThisDrawing.SelectionSets.Item(NameSelectionSets).Delete
                            Exit For
                        End If
                    Next SelSet

                Else
                    ThisDrawing.SelectionSets.Item(NameSelectionSets).Delete
                End If

                On Error Resume Next
            Case Else
                On Error Resume Next
                ThisDrawing.SelectionSets.Item(NameSelectionSets).Delete
        End Select

        ' Clearing the error means a missing set leaves no error behind for the caller.
        Err.Clear()

    End Sub

#End Region

#Region "XDataTable"

    Public Sub XDataSetParam(ByVal Obj As Object, ByVal XDataName As String, ByVal XDataValue As String)

        On Error Resume Next

        '	-4043	Error: Property cannot be edited
        'When attempting to edit a read-only property. This error may occur, for example, when setting 
        'the position of a null object.

        Dim HandleApp(1) As Short
        Dim DataApp(1) As Object

        ' Group code 1001 holds the registered application name, which is also the key used by
        ' GetXData.
        HandleApp(0) = 1001
        DataApp(0) = XDataName

        ' Group code 1000 holds a single string value stored under that name.
        HandleApp(1) = 1000
        DataApp(1) = XDataValue

        Obj.SetXData(HandleApp, DataApp)
        Obj.Update

    End Sub

    Public Sub XDataSetParamByHWND(ByVal ObjectHWND As String, ByVal XDataName As String, ByVal XDataValue As String)

        On Error Resume Next

        ' If the handle does not resolve, Obj is Nothing and the later calls fail silently.
        Dim Obj As Object = GetObjectHWNDToObject(ObjectHWND)

        '	-4043	Error: Property cannot be edited
        'When attempting to edit a read-only property. This error may occur, for example, when setting 
        'the position of a null object.

        Dim HandleApp(1) As Short
        Dim DataApp(1) As Object

        HandleApp(0) = 1001
        DataApp(0) = XDataName

        HandleApp(1) = 1000
        DataApp(1) = XDataValue

        Obj.SetXData(HandleApp, DataApp)
        Obj.Update()

    End Sub

    Public Function XDataGetParam(ByVal Obj As Object, ByVal XDataName As String) As String

        On Error Resume Next

        Dim outValueType(1) As Short
        Dim outValue(1) As Object

        ' The arrays are filled by the call. Element 0 is the 1001 name, and element 1 is the 1000
        ' string.
        Obj.GetXData(XDataName, outValueType, outValue)

        ' An empty string is returned when no data is stored under XDataName or the call fails.
        If outValue(1) Is Nothing Then Return ""

        XDataGetParam = CStr(outValue(1))

    End Function

    Public Sub XDataDeleteParam(ByVal Obj As Object, ByVal XDataName As String)
        ' Delete XData from AutoCAD 
        On Error Resume Next

        Dim HandleApp(0) As Short
        Dim DataApp(0) As Object

        ' Passing only the 1001 application name with no data removes that application's extended
        ' data from the object.
        HandleApp(0) = 1001
        DataApp(0) = XDataName

        Obj.SetXData(HandleApp, DataApp)
        Obj.Update

    End Sub

#End Region

End Module
