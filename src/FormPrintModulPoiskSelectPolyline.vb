''' <summary>
''' Lets the user pick lightweight polylines on screen and hands each one's bounding box to the
''' format search; it also turns a polyline's flat X,Y list into X,Y,Z triples, skipping errors
''' silently.
''' </summary>
Module FormPrintModulPoiskSelectPolyline

    Sub SubPoiskSelectPolyline()
        On Error Resume Next
        Call ModulAPICAD.SubActivateCAD()

        Dim sset = ModulAPICAD.GetSelectionSetsRandomNameAdd(True)
        Dim Values(0) As Int16, Types(0) As Object
        ' Group code 0 filters by entity type, so only lightweight polylines can be picked.
        Values(0) = 0 : Types(0) = "LWPOLYLINE"
        sset.SelectOnScreen(Values, Types)

        ' n counts down from the last index; with three items it runs 2, 1, 0, so j2 turns true
        ' only on the third.
        Dim n As Integer = sset.Count - 1

        Dim j2 As Boolean = False 'удаление старых точек для повторногозаполнения
        For Each objЭлемент In sset
            If objЭлемент Is Nothing Then Continue For
            Dim rect As ModulAPICAD.BoundingBox = ModulAPICAD.GetBoundingBox(objЭлемент)
            If n = 0 Then j2 = True ' удаление старых точек для повторногозаполнения

            ' n still equals its start on the first item: only that call clears the table.
            FormPrintModulPoisk.SubNaitiFormati(0, rect, j2, n = sset.Count - 1)

            n -= 1
        Next
    End Sub

    Function PlanTo3d(ByVal pl)
        On Error Resume Next
        Dim plinecoord = pl.Coordinates
        Dim Ik As Integer = (pl.Coordinates.Length - 1)
        Dim arr() As Object, i As Integer, iii As Integer
        If pl.Closed Then
            ' Each coordinate pair becomes a triple with Z of 0, and a closed polyline repeats its
            ' first vertex, so 4 coordinates give 6 slots open or 9 closed.
            ReDim arr(((Ik + 1) / 2 * 3) + 2)
        Else
            ReDim arr(((Ik + 1) / 2 * 3) - 1)
        End If
        iii = 0
        For i = 0 To Ik Step 2
            arr(iii) = plinecoord(i)
            arr(iii + 1) = plinecoord(i + 1)
            arr(iii + 2) = 0
            iii = iii + 3
        Next
        If pl.Closed Then
            arr(iii) = plinecoord(0)
            arr(iii + 1) = plinecoord(1)
            arr(iii + 2) = 0
        End If
        PlanTo3d = arr
    End Function

End Module
