' Layout-tab and viewport editing routines that drive the CAD application's COM object model
' through ThisDrawing, AppCAD and the branch selector AppMarkaCAD. Some routines work on layout
' collections directly. Others build DXF-style filter pairs (group codes in Fcode, values in
' Fdata) and fill a named selection set with them. They then erase, toggle or re-layer the matched
' entities. All of them run under On Error Resume Next, so a failing COM call is skipped rather
' than raised. Results come only from the Boolean return, the ByRef name or the state of the
' drawing.
Imports jalrorio.torvolio

Partial Module ModulAPICAD

#Region "Layout"

    ''' <summary>
    ''' Returns True once a matching layout's Delete has been called, and False if no layout name
    ''' matches. Matching uses an exact string comparison.
    ''' </summary>
    Public Function LayoutDeleteByName(ByVal LayoutName As String) As Boolean
        'LayoutDeleteByName удаляем Вкладку по имени (англ)
        On Error Resume Next
        Select Case AppMarkaCAD
            ' In this branch the Model tab is skipped. When Layouts.Count is 2, meaning Model plus
            ' one paper layout, LayoutAdd creates "TempLayout" first, so the drawing still has a
            ' paper layout after the deletion. If that single layout is not the target, the loop
            ' stops there.
            Case 2 'zwsoft zwcad 

                'создаем временную Вкладку
                For Each Layout As Object In ThisDrawing.Layouts
                    Dim NameLayout As String = Layout.Name
                    If NameLayout = "Model" Then Continue For
                    If ThisDrawing.Layouts.Count = 2 Then
                        Dim NewLayoutName As String = "TempLayout"
                        Dim xxx = LayoutAdd(NewLayoutName, False, True)
                        If NameLayout = LayoutName Then
                            Layout.Delete()
                            Return True
                        Else
                            Exit For
                        End If
                    End If
                    If NameLayout = LayoutName Then
                        Layout.Delete()
                        Return True
                    End If
                Next

            Case Else

                ' Every layout, Model included, is compared by name here. The first match is
                ' deleted.
                For Each Layout As Object In ThisDrawing.Layouts
                    If Layout.Name = LayoutName Then
                        Layout.Delete()
                        Return True
                    End If
                Next

        End Select
        Return False
    End Function

    ''' <summary>
    ''' The OR filter matches every entity on the named layout that is not a viewport. It also
    ''' matches the viewports on that layout whose group 69 ID is not 1. ID 1 is the paper-space
    ''' overall viewport, so only that viewport survives.
    ''' </summary>
    Public Sub LayoutDeleteAllObjectByName(ByVal LayoutName)
        'LayoutDeleteAllObjectByName() удаление всех объектов, кроме как видового экрана, на именованном макете
        'LayoutDeleteAllObjectByName(string LayoutName) LayoutName - Имя макета
        On Error Resume Next
        ' With an empty name there is nothing to filter by, so nothing is selected or erased.
        If LayoutName = "" Then Exit Sub
        ' The set is removed first so that SelectionSets.add can reuse the same fixed name on
        ' every call.
        SelectionSetsDeleteByName("NaborLayoutDeleteAllObjectByName")
        Dim Sset = ThisDrawing.SelectionSets.add("NaborLayoutDeleteAllObjectByName")
        Dim Fcode(0) As Short
        Dim Fdata(0)
        Fcode(0) = -4
        Fdata(0) = "<OR"
        ' The extra group 0 entry is added inside the OR for every branch except AppMarkaCAD 5.
        If AppMarkaCAD <> 5 Then
            ' Both arrays are grown together with ReDim Preserve, so each group code keeps the
            ' same index as its value. Select relies on that pairing.
            ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
            Fcode(UBound(Fcode)) = 0
            Fdata(UBound(Fdata)) = 0
        End If
        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "<AND"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 410
        Fdata(UBound(Fdata)) = LayoutName

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "<NOT"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 0
        Fdata(UBound(Fdata)) = "VIEWPORT"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "NOT>"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4 : Fdata(UBound(Fdata)) = "AND>"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4 : Fdata(UBound(Fdata)) = "<AND"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 410 : Fdata(UBound(Fdata)) = LayoutName

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 0 : Fdata(UBound(Fdata)) = "VIEWPORT"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4 : Fdata(UBound(Fdata)) = "!="

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 69 : Fdata(UBound(Fdata)) = 1

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4 : Fdata(UBound(Fdata)) = "AND>"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4 : Fdata(UBound(Fdata)) = "OR>"
        ' Select is called with mode 5, except in branches 7 and 8, which pass 11.
        Dim FilterType1 As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then
            FilterType1 = 11
        End If
        Sset.Select(FilterType1, , , Fcode, Fdata)
        If Sset.Count = 0 Then Exit Sub
        ' Items are erased by index from 0 to Count - 1 after the whole selection has been made.
        For i As Integer = 0 To Sset.Count - 1
            Sset(i).Erase()
        Next
    End Sub

    ''' <summary>
    ''' Only the cleaned-up name is written back to NewLayoutName, and only after the layout reports
    ''' that name. A caller can therefore use the ByRef value as the actual tab name.
    ''' </summary>
    Public Function LayoutRename(ByVal OldLayoutName As String, ByRef NewLayoutName As String) As Boolean
        'LayoutRename переименовываем Вкладку. Процесс написания имени проверяется
        'LayoutRename(string OldLayoutName, ref string NewLayoutName) As Boolean
        'OldLayoutName - Старое имя вкладки
        'NewLayoutName - Новое имя вкладки
        On Error Resume Next
        ' The requested name always goes through API.CpecSimvolZamenaCAD before any comparison or
        ' assignment.
        Dim NewName As String = API.CpecSimvolZamenaCAD(NewLayoutName)
        Select Case AppMarkaCAD
            Case Else
                Dim Lay = ThisDrawing.Layouts(OldLayoutName)
                ' A failed lookup leaves Lay as Nothing, because errors are resumed. A refused
                ' rename (e.g. a name another layout has) leaves the old name and returns False.
                If Lay Is Nothing = False Then
                    Lay.Name = NewName
                    If Lay.Name <> NewName Then Return False
                    NewLayoutName = NewName
                    Return True
                End If
        End Select
        Return False
    End Function

    ''' <summary>
    ''' This works like LayoutRename, but Proverka first turns the name into one that no existing
    ''' layout uses.
    ''' </summary>
    Public Function LayoutRenameAddNomer(ByVal OldLayoutName As String, ByRef NewLayoutName As String, ByVal Proverka As Boolean) As Boolean
        'LayoutRenameAddNomer переименовываем Вкладку. Процесс написания имени проверяется, если вкладка такая существует, то добавляется нумерация
        'LayoutRenameAddNomer(string OldLayoutName, ref string NewLayoutName, bool Proverka) As Boolean
        'OldLayoutName - Старое имя вкладки
        'NewLayoutName - Новое имя вкладки
        'Proverka - если вкладка такая существует, то добавляется нумерация типа (1),(2) и т.д.
        On Error Resume Next

        Dim NewName As String = API.CpecSimvolZamenaCAD(NewLayoutName)
        If Proverka = True Then
            Dim noi As Integer = 1
            Dim NewName1 As String = NewName
            Dim Ok As Boolean = False
            ' Each pass looks up the candidate name, and a lookup that errors leaves Vkladka as
            ' Nothing, which ends the loop. For example, if "Sheet" and "Sheet(1)" both exist, the
            ' candidates tried are "Sheet", "Sheet(1)" and then "Sheet(2)". The suffix is always
            ' added to the base name and never stacked.
            Do Until Ok = True
                ' Vkladka is reset on every pass. A failed lookup does not overwrite the variable,
                ' so a value left from the previous pass would otherwise keep the loop running.
                Dim Vkladka As Object = Nothing
                Vkladka = ThisDrawing.Layouts(NewName1)
                If Vkladka Is Nothing Then
                    Ok = True
                Else
                    NewName1 = NewName & "(" & CStr(noi) & ")"
                    noi = noi + 1
                End If
            Loop
            NewName = NewName1
        End If
        Select Case AppMarkaCAD
            Case Else
                Dim Lay = ThisDrawing.Layouts(OldLayoutName)
                If Lay Is Nothing = False Then
                    Lay.Name = NewName
                    If Lay.Name <> NewName Then Return False
                    NewLayoutName = NewName
                    Return True
                End If
        End Select
        Return False
    End Function

    ''' <summary>
    ''' If reading ModelSpace.Count fails, the function returns the Integer default of 0.
    ''' </summary>
    Public Function LayoutGetModelSpaceCount() As Integer
        'LayoutGetModelSpaceCount() количество объектов на вкладке модель 
        On Error Resume Next
        LayoutGetModelSpaceCount = ThisDrawing.ModelSpace.Count
    End Function

#End Region

#Region "Viewport"

    ''' <summary>
    ''' Sets Preferences.Display.LayoutCreateViewport to OnOff. Branch 2 changes nothing. Branch 4
    ''' makes the change only when AppCADVersia is 2025 or later.
    ''' </summary>
    Public Sub ViewportAutoOnOff(ByVal OnOff As Boolean)
        'Отключение автоматического создания видовых экранов при создании вкладки
        'ViewportAutoOnOff(bool OnOff) OnOf - состояние
        On Error Resume Next
        Dim Disp As Object
        Select Case AppMarkaCAD
            Case 2 'zwsoft zwcad 

            Case 4 'nanocad
                If AppCADVersia >= 2025 Then
                    Disp = AppCAD.Preferences.Display
                    Disp.LayoutCreateViewport = OnOff
                End If
            Case Else
                Disp = AppCAD.Preferences.Display
                Disp.LayoutCreateViewport = OnOff
        End Select
    End Sub

    ''' <summary>
    ''' Selects every viewport whose group 69 ID is not 1, so the paper-space overall viewport is
    ''' left untouched. It then sets ViewportOn to OnOff on each one.
    ''' </summary>
    Public Sub ViewportAllOnOff(ByVal OnOff As Boolean)
        'ViewportAllOnOff(bool OnOff) OnOf - состояние
        On Error Resume Next
        SelectionSetsDeleteByName("ViewportAllOnOff")
        Dim Sset = ThisDrawing.SelectionSets.add("ViewportAllOnOff")
        Dim Fcode(0) As Short
        Dim Fdata(0) As Object
        Fcode(0) = -4
        Fdata(0) = "<OR"
        If AppMarkaCAD <> 5 Then
            ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
            Fcode(UBound(Fcode)) = 0
            Fdata(UBound(Fdata)) = 0
        End If
        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "<AND"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 0
        Fdata(UBound(Fdata)) = "VIEWPORT"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "!="

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = 69
        Fdata(UBound(Fdata)) = 1

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "AND>"

        ReDim Preserve Fcode(UBound(Fcode) + 1), Fdata(UBound(Fdata) + 1)
        Fcode(UBound(Fcode)) = -4
        Fdata(UBound(Fdata)) = "OR>"
        Dim FilterType1 As Integer = 5
        Dim FilterType As Integer = FilterType1
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then
            FilterType = 11
        End If
        ' Select is called with mode 5, except in branches 7 and 8, which pass 11.
        Sset.Select(FilterType, , , Fcode, Fdata)

        If Sset.Count = 0 Then Exit Sub
        Dim ViewportOnOld As Short = 0
        ' In branch 1 from version 2010 on, LAYOUTREGENCTL is set to 0 while the viewports change.
        ' The saved value is restored after the loop.
        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            ViewportOnOld = ThisDrawing.GetVariable("LAYOUTREGENCTL")
            ThisDrawing.SetVariable("LAYOUTREGENCTL", 0)
        End If
        ' The ObjectName check limits the change to viewports. The OR filter can also admit
        ' entities through its group 0 entry.
        For Each Lay In Sset
            With Lay
                If .ObjectName = "AcDbViewport" Then
                    ' The annotation scales are read before ViewportOn changes and Update runs.
                    ' They are applied again afterwards, so the viewport keeps the scales it had
                    ' before the toggle.
                    Dim ds1 = .GetAnnotationScales
                    .ViewportOn = OnOff
                    .Update()
                    .SetAnnotationScales(ds1)
                End If
            End With
        Next
        If AppMarkaCAD = 1 And AppCADVersia >= 2010 Then
            ThisDrawing.SetVariable("LAYOUTREGENCTL", ViewportOnOld)
        End If
    End Sub

    ''' <summary>
    ''' Every viewport on the named layout is moved to the layer "RevNoPrint", which LayerAdd
    ''' creates or prepares first. Because this filter does not test group 69, the overall viewport
    ''' is moved too.
    ''' </summary>
    Public Sub ViewportPerenestiNaNoPrintSloi(ByVal NameVkladka As String)
        'ViewportPerenestiNaNoPrintSloi() перенос существующих видовых экранов на слой НеПечатать
        'ViewportPerenestiNaNoPrintSloi(string NameVkladka) NameVkladka - Имя вкладки
        On Error Resume Next
        Dim NameLayer As String = "RevNoPrint"
        LayerAdd(NameLayer, True, False, False, "", "", False, True)
        Dim Sset As Object = GetSelectionSetsRandomNameAdd(True)

        ' The two pairs are not grouped with -4 operators, so the filter requires both: the entity
        ' type is VIEWPORT and the layout is NameVkladka.
        Dim Fcode(1) As Short
        Dim Fdata(1)
        Fcode(0) = 0
        Fdata(0) = "VIEWPORT"
        Fcode(1) = 410
        Fdata(1) = NameVkladka
        Dim FilterType1 As Integer = 5
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then
            FilterType1 = 11
        End If
        Sset.Select(FilterType1, , , Fcode, Fdata)
        ' When nothing matches, the routine returns before LayerActivate, so the current layer is
        ' left as it was.
        If Sset.Count = 0 Then Exit Sub

        For Each Obj In Sset
            If Obj Is Nothing Then Continue For
            Obj.Layer = NameLayer
        Next
        ' After the viewports are moved, layer "0" is made active.
        LayerActivate("0")
    End Sub

#End Region

End Module
