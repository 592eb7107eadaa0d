' Creates lines and lightweight polylines through the CAD application's late-bound object model,
' and maps between entities, object IDs and handles, branching on AppMarkaCAD and AppCADVersia
' where platforms differ. The line and polyline creators share one styling pattern: each non-empty
' string argument sets Color, Linetype, Layer or Lineweight, and ConvertTolchinaLinii turns
' lineweight text into an integer. GetObjectIdToObject can fall back to GetObjectHWNDToObject, and
' ObjectGetOwnerHWND chains an owner ID lookup, object resolution and Handle. Every routine except
' GetObjectHWNDToObject uses On Error Resume Next, so a failing step is skipped and functions end
' up returning Nothing or a partly styled object.
Imports System.Runtime.InteropServices
Imports jalrorio.ModulAPIPublic

Partial Module ModulAPICAD

    ''' <summary>
    ''' Adds a line at z = 0 to any container that has AddLine, and returns Nothing when ObjBlock is
    ''' Nothing. An empty string argument leaves that property at the entity's default.
    ''' </summary>
    Public Function LineAddByBlock(ObjBlock As Object, StartX As Double, StartY As Double, EndX As Double, EndY As Double, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String) As Object
        On Error Resume Next
        Dim Obj As Object
        Dim ApPoint(2) As Double
        Dim ApPointNext(2) As Double
        ApPoint(0) = StartX
        ApPoint(1) = StartY
        ApPoint(2) = 0
        ApPointNext(0) = EndX
        ApPointNext(1) = EndY
        ApPointNext(2) = 0
        ' The null check comes before any object-model call, so nothing is created when the
        ' container is missing.
        If ObjBlock Is Nothing Then Return Nothing
        Obj = ObjBlock.AddLine(ApPoint, ApPointNext)
        If NameColor <> "" Then
            Obj.Color = NameColor
        End If
        If Linetype <> "" Then
            Obj.Linetype = Linetype
        End If
        If TolchinaLinii <> "" Then
            ' For example, "0.25" becomes 25 through ConvertTolchinaLinii.
            Obj.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
        End If
        If NameLayer <> "" Then
            Obj.Layer = NameLayer
        End If
        Return Obj
    End Function

    ''' <summary>
    ''' Same as LineAddByBlock, but the target is the drawing's current space instead of a supplied
    ''' block.
    ''' </summary>
    Public Function LineAdd(StartX As Double, StartY As Double, EndX As Double, EndY As Double, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String) As Object
        On Error Resume Next
        Dim Obj As Object
        Dim ApPoint(2) As Double
        Dim ApPointNext(2) As Double
        ApPoint(0) = StartX
        ApPoint(1) = StartY
        ApPoint(2) = 0
        ApPointNext(0) = EndX
        ApPointNext(1) = EndY
        ApPointNext(2) = 0
        ' An ActiveSpace value of 1 selects ModelSpace, and any other value selects PaperSpace.
        If ThisDrawing.ActiveSpace = 1 Then
            Obj = ThisDrawing.ModelSpace.AddLine(ApPoint, ApPointNext)
        Else
            Obj = ThisDrawing.PaperSpace.AddLine(ApPoint, ApPointNext)
        End If
        ' If AddLine failed, Obj is Nothing, these assignments fail silently, and the function
        ' returns Nothing.
        If NameColor <> "" Then
            Obj.Color = NameColor
        End If
        If Linetype <> "" Then
            Obj.Linetype = Linetype
        End If
        If TolchinaLinii <> "" Then
            Obj.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
        End If
        If NameLayer <> "" Then
            Obj.Layer = NameLayer
        End If
        Return Obj
    End Function

    ''' <summary>
    ''' An unstyled variant that takes the target space directly and assigns the numeric lineweight
    ''' without conversion. The z coordinates stay 0 from array initialization.
    ''' </summary>
    Public Function LineAddByParam(ActiveSpace As Object, StartX As Double, StartY As Double, EndX As Double, EndY As Double, TolchinaLinii As Int32) As Object
        On Error Resume Next
        Dim Obj As Object
        Dim ApPoint(2) As Double
        Dim ApPointNext(2) As Double
        ApPoint(0) = StartX : ApPoint(1) = StartY
        ApPointNext(0) = EndX : ApPointNext(1) = EndY
        Obj = ActiveSpace.AddLine(ApPoint, ApPointNext)
        Obj.Lineweight = TolchinaLinii
        Return Obj
    End Function

    ''' <summary>
    ''' For every AppMarkaCAD value except 2, sets PLINETYPE to 2 and sends a convert command that
    ''' targets all polylines through "_all".
    ''' </summary>
    Public Sub Convert2DPoliLWpoly()
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 2
                Exit Sub
            Case Else
                ThisDrawing.SetVariable("PLINETYPE", 2)
                Dim DefCommand As String = "_.convert" & vbCrChr13 & "_poly" & vbCrChr13 & "_all"
                SendCommand(DefCommand)
        End Select
    End Sub

    ''' <summary>
    ''' Matches exact strings only and returns hundredths, for example "0.35" gives 35 and "2.11"
    ''' gives 211. ByLayer, ByBlock and ByDefault give -1, -2 and -3. Any unmatched text, such as
    ''' "0.2" or "0.250", falls through to 100.
    ''' </summary>
    Public Function ConvertTolchinaLinii(ByVal TolchinaLinii As String) As Integer
        On Error Resume Next
        If TolchinaLinii = "0" Then
            Return 0
        ElseIf TolchinaLinii = "0.05" Then
            Return 5
        ElseIf TolchinaLinii = "0.09" Then
            Return 9
        ElseIf TolchinaLinii = "0.13" Then
            Return 13
        ElseIf TolchinaLinii = "0.15" Then
            Return 15
        ElseIf TolchinaLinii = "0.18" Then
            Return 18
        ElseIf TolchinaLinii = "0.20" Then
            Return 20
        ElseIf TolchinaLinii = "0.25" Then
            Return 25
        ElseIf TolchinaLinii = "0.30" Then
            Return 30
        ElseIf TolchinaLinii = "0.35" Then
            Return 35
        ElseIf TolchinaLinii = "0.40" Then
            Return 40
        ElseIf TolchinaLinii = "0.50" Then
            Return 50
        ElseIf TolchinaLinii = "0.53" Then
            Return 53
        ElseIf TolchinaLinii = "0.60" Then
            Return 60
        ElseIf TolchinaLinii = "0.70" Then
            Return 70
        ElseIf TolchinaLinii = "0.80" Then
            Return 80
        ElseIf TolchinaLinii = "0.90" Then
            Return 90
        ElseIf TolchinaLinii = "1.00" Then
            Return 100
        ElseIf TolchinaLinii = "1.06" Then
            Return 106
        ElseIf TolchinaLinii = "1.20" Then
            Return 120
        ElseIf TolchinaLinii = "1.40" Then
            Return 140
        ElseIf TolchinaLinii = "1.58" Then
            Return 158
        ElseIf TolchinaLinii = "2.00" Then
            Return 200
        ElseIf TolchinaLinii = "2.11" Then
            Return 211
        ElseIf TolchinaLinii = "ByLayer" Then
            Return -1
        ElseIf TolchinaLinii = "ByBlock" Then
            Return -2
        ElseIf TolchinaLinii = "ByDefault" Then
            Return -3
        End If
        Return 100
    End Function


    ''' <summary>
    ''' Under MarkaCAD.NanoCAD, versions from 2025 read ObjectID and older ones read ObjectID32.
    ''' Other platforms always read ObjectID. The value is returned as a String.
    ''' </summary>
    Public Function ObjectGetObjectID(Obj As Object) As String
        On Error Resume Next
        Select Case AppMarkaCAD
            Case MarkaCAD.NanoCAD
                If AppCADVersia >= 2025 Then
                    Return Obj.ObjectID
                Else
                    Return Obj.ObjectID32
                End If
            Case Else
                Return Obj.ObjectID
        End Select
    End Function

    ''' <summary>
    ''' Reads OwnerID32 first and replaces it with OwnerID only from version 2025, so older versions
    ''' keep the OwnerID32 value.
    ''' </summary>
    Public Function ObjectGetOwnerID(Obj As Object) As String
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                'nanoCAD
                Dim ObjectID As String = Obj.OwnerID32
                If AppCADVersia >= 2025 Then ObjectID = Obj.OwnerID
                Return ObjectID
            Case Else
                Return Obj.OwnerID
        End Select
    End Function

    ''' <summary>
    ''' Under MarkaCAD.NanoCAD before 2023, converts the ID with Hex (for example "255" gives "FF")
    ''' and resolves the result as a handle. If that lookup, or the 2023+ lookup, yields Nothing, it
    ''' retries ObjectIdToObject with the raw ID.
    ''' </summary>
    Public Function GetObjectIdToObject(IDobject As String) As Object
        On Error Resume Next
        Select Case AppMarkaCAD
            Case MarkaCAD.NanoCAD
                Dim Object1 As Object
                If AppCADVersia >= 2023 Then
                    Object1 = ThisDrawing.ObjectIdToObject(IDobject)
                Else
                    Dim ObjectID As String = Hex(IDobject)
                    Object1 = GetObjectHWNDToObject(ObjectID)
                End If
                If Object1 Is Nothing Then
                    Object1 = ThisDrawing.ObjectIdToObject(IDobject)
                End If
                Return Object1
            Case Else
                Return ThisDrawing.ObjectIdToObject(IDobject)
        End Select
    End Function

    ''' <summary>
    ''' Reads Handle as a String. If the read fails, the result stays Nothing.
    ''' </summary>
    Public Function ObjectGetObjectHWND(Obj As Object) As String
        On Error Resume Next
        Dim ObjectID As String = Obj.Handle
        Return ObjectID
    End Function

    ''' <summary>
    ''' Finds the owner's handle in three steps: the owner ID, then the owner object through
    ''' GetObjectIdToObject, then its Handle. Under MarkaCAD.NanoCAD, the ID property depends on the
    ''' version (OwnerID from 2023, OwnerID32 before). OwnerID is also read as a fallback when the
    ''' first read yields Nothing.
    ''' </summary>
    Public Function ObjectGetOwnerHWND(Obj As Object) As String
        On Error Resume Next
        Dim ObjectID As String
        Dim Object1 As Object
        Dim ObjectHWND As String
        Select Case AppMarkaCAD
            Case MarkaCAD.NanoCAD
                If AppCADVersia >= 2023 Then
                    ObjectID = Obj.OwnerID
                Else
                    ObjectID = Obj.OwnerID32
                End If
                If ObjectID Is Nothing Then
                    ObjectID = Obj.OwnerID
                End If
            Case Else
                ObjectID = Obj.OwnerID
        End Select
        Object1 = GetObjectIdToObject(ObjectID)
        ObjectHWND = Object1.Handle
        Return ObjectHWND
    End Function

    ''' <summary>
    ''' Uses Try/Catch instead of On Error, so an unknown handle yields Nothing. GetObjectIdToObject
    ''' checks for that Nothing before it retries.
    ''' </summary>
    Public Function GetObjectHWNDToObject(ObjectHWND As String) As Object
        Try
            Return ThisDrawing.HandleToObject(ObjectHWND)
        Catch ex As Exception
            Return (Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Only the Case Else branch exists, so every platform gets Explode's result. The final Return
    ''' Nothing runs only when Explode raises an error.
    ''' </summary>
    Public Function ObjectExplode(Obj As Object) As Object()
        On Error Resume Next
        Select Case AppMarkaCAD
            Case Else
                Return Obj.Explode
        End Select
        Return Nothing
    End Function

    Public Sub ObjectDelete(Obj As Object)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case Else
                Obj.Delete()
        End Select
    End Sub

    ''' <summary>
    ''' Builds the expression (command "_.UPDATEFIELD" "_all" "") with Chr(34) quotes, where the
    ''' trailing empty string acts as an Enter that ends the command's input.
    ''' </summary>
    Public Sub FieldUpdate()
        On Error Resume Next
        Dim DefCommand As String = "(command " & Chr(34) & "_.UPDATEFIELD" & Chr(34) & vbCrChr13 & Chr(34) & "_all" & Chr(34) & vbCrChr13 & Chr(34) & Chr(34) & ")"
        SendCommand(DefCommand)
    End Sub

    ''' <summary>
    ''' A thin wrapper over GetObjectIdToObject that returns Nothing when the ID does not resolve.
    ''' </summary>
    Public Function PolylineGetByObjectID(PolylineID As String) As Object
        On Error Resume Next
        Dim Obj As Object = GetObjectIdToObject(PolylineID)
        Dim Obj1 As Object = Obj
        Return Obj1
    End Function

    ''' <summary>
    ''' Adds a lightweight polyline to the block of the layout named NameVkladka, sets Closed, and
    ''' styles it as LineAdd does. Points is a flat x,y list, so {0,0, 10,0, 10,5} gives three
    ''' vertices. NanoPoints is used only for AppMarkaCAD 2 before version 2020.
    ''' </summary>
    Public Function AddPolylinePoNameVkladka(NameVkladka As String, Points() As Double, NanoPoints As String, Closed As Boolean, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String) As Object
        On Error Resume Next
        Dim Obj As Object
        Dim LayoutBlock As Object = Nothing
        Select Case AppMarkaCAD
            Case MarkaCAD.ZWCAD
                If LayoutBlock Is Nothing Then
                    LayoutBlock = ThisDrawing.Layouts(NameVkladka).Block
                End If
                ' A missing layout ends the call with Nothing before any geometry is created.
                If LayoutBlock Is Nothing Then Return Nothing
            Case Else
                LayoutBlock = ThisDrawing.Layouts(NameVkladka).Block
                If LayoutBlock Is Nothing Then
                    LayoutBlock = ThisDrawing.Layouts(NameVkladka).Block
                End If
                If LayoutBlock Is Nothing Then Return Nothing
        End Select

        Select Case AppMarkaCAD
            Case 2
                If AppCADVersia >= 2020 Then
                    Obj = LayoutBlock.AddLightWeightPolyline(Points)
                Else
                    ' Older versions receive the vertices as the NanoPoints text, converted by
                    ' CreateTypedArrayFromJSArray, instead of the Double array.
                    Obj = LayoutBlock.AddLightWeightPolyline(ThisDrawing.Utility.CreateTypedArrayFromJSArray(5, NanoPoints))
                End If
            Case 4
                ' For AppMarkaCAD 4, versions before 2021 create nothing and return Nothing.
                If AppCADVersia < 2021 Then Return Nothing
                Obj = LayoutBlock.AddLightWeightPolyline(Points)
            Case Else
                Obj = LayoutBlock.AddLightWeightPolyline(Points)
        End Select
        ' Closed is always assigned, unlike the style strings, which apply only when they are
        ' non-empty.
        Obj.Closed = Closed
        If NameLayer <> "" Then
            Obj.Layer = NameLayer
        End If

        If NameColor <> "" Then
            Obj.Color = NameColor
        End If
        If Linetype <> "" Then
            Obj.Linetype = Linetype
        End If
        Select Case AppMarkaCAD
            Case Else
                If TolchinaLinii <> "" Then
                    Obj.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
                End If
        End Select
        Return Obj
    End Function

End Module
