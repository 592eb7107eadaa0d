' Creates text entities in ThisDrawing and returns the new object, or Nothing when the string is
' empty or no target container is found. Four functions add multiline text to a layout's block, a
' passed space or block, or model or paper space, and a fifth adds single-line text. The multiline
' functions share one order of steps: wrap the string in a tracking code, add the entity, possibly
' shift the insertion point by AppMarkaCAD, then set style, height, attachment, point, color,
' layer and rotation. Style names pass through CpecSimvolZamenaCAD with "_" before being assigned.
Partial Module ModulAPICAD

    Public Function TextAddByNameLayout(ByVal LayoutName As String, ByVal PointX As Double, ByVal PointY As Double, ByVal DlinaX As Double, ByVal Viravnivanie As Integer, ByVal TextStroka As String, ByVal TextVisota As Double, ByVal TextRotate As Double, ByVal TextTreking As Double, ByVal TextStilName As String, ByVal TextLayer As String, ByVal TextColor As String)
        ' Failing calls are skipped. If AddMText fails, ObjText stays Nothing, every later
        ' property assignment also fails, and Nothing is returned.
        On Error Resume Next
        Dim ObjText = Nothing
        If TextStroka = "" Then Return ObjText
        Dim PointText(2) As Double
        Dim Obj_Block
        Obj_Block = ThisDrawing.Layouts(LayoutName).Block
        ' The layout's block is looked up a second time, and the function gives up only if both
        ' lookups yield Nothing.
        If Obj_Block Is Nothing Then Obj_Block = ThisDrawing.Layouts(LayoutName).Block
        If Obj_Block Is Nothing Then Return ObjText

        ' CStr follows the current culture, so a tracking of 1,5 becomes "1.5" and the string
        ' becomes "{\T1.5;text}". A tracking of exactly 1 leaves the text unwrapped.
        If TextTreking <> 1 Then
            Dim bb As String = CStr(TextTreking)
            Dim bss As String = bb.Replace(",", ".")
            TextStroka = "{\T" & bss & ";" & TextStroka & "}"
        End If

        PointText(0) = PointX
        PointText(1) = PointY
        PointText(2) = 0

        ObjText = Obj_Block.AddMText(PointText, DlinaX, TextStroka)

        ' PointText is changed after AddMText has used it, so the shift only takes effect through
        ' the InsertionPoint assignment below. With DlinaX 100, PointY 40, attachment 5 and
        ' rotation 90, the text lands at Y 90.
        Select Case AppMarkaCAD
            Case 2
                If Viravnivanie = 5 Then
                    If TextRotate = 90 Then PointText(1) += DlinaX / 2
                End If
            Case 3
                If Viravnivanie = 5 Then
                    If TextRotate = 90 Then PointText(1) += DlinaX / 2
                End If
        End Select

        TextStilName = CpecSimvolZamenaCAD(TextStilName, "_")

        ObjText.StyleName = TextStilName
        ObjText.Height = TextVisota
        ObjText.AttachmentPoint = Viravnivanie
        ObjText.InsertionPoint = PointText
        If TextColor <> "" Then ObjText.Color = TextColor
        If TextLayer <> "" Then ObjText.Layer = TextLayer

        ' Only exactly 90 rotates the text, by a fixed 1.570796 radians about the possibly shifted
        ' point.
        If TextRotate = 90 Then
            Dim RotationAngleRad As Double = 1.570796
            ObjText.Rotate(PointText, RotationAngleRad)
        End If

        Return ObjText

    End Function

    Public Function TextAddMtext(ByVal ActiveSpace As Object, ByVal PointX As Double, ByVal PointY As Double, ByVal DlinaX As Double, ByVal Viravnivanie As Double, ByVal TextStroka As String, ByVal VisotaTeksta As Double, ByVal Povorot As Double, ByVal Treking As Double, ByVal TextStilName As String, ByVal Layer As String, ByVal NameColor As String)
        On Error Resume Next
        Dim InsPoint(2) As Double
        Dim ObjText = Nothing
        If TextStroka = "" Then Return ObjText
        InsPoint(0) = PointX
        InsPoint(1) = PointY
        InsPoint(2) = 0

        If Treking <> 1 Then
            Dim bb As String = CStr(Treking)
            Dim bss As String = bb.Replace(",", ".")

            TextStroka = "{\T" & bss & ";" & TextStroka & "}"
        End If

        ' A passed ActiveSpace object takes precedence. Only when it is Nothing does
        ' ThisDrawing.ActiveSpace choose the target: the value 1 selects ModelSpace and anything
        ' else selects PaperSpace.
        If Not ActiveSpace Is Nothing Then
            ObjText = ActiveSpace.AddMText(InsPoint, DlinaX, TextStroka)
        ElseIf ThisDrawing.ActiveSpace = 1 Then
            ObjText = ThisDrawing.ModelSpace.AddMText(InsPoint, DlinaX, TextStroka)

        Else
            ObjText = ThisDrawing.PaperSpace.AddMText(InsPoint, DlinaX, TextStroka)
        End If

        ' An empty style name keeps the entity's default style, whereas the other multiline
        ' functions always assign the converted name.
        If TextStilName <> "" Then
            TextStilName = CpecSimvolZamenaCAD(TextStilName, "_")
            ObjText.StyleName = TextStilName
        End If

        ObjText.Height = VisotaTeksta
        ObjText.AttachmentPoint = Viravnivanie
        ObjText.insertionPoint = InsPoint
        If NameColor <> "" Then ObjText.Color = NameColor
        If Layer <> "" Then ObjText.Layer = Layer

        If Povorot <> 0 Then
            ' Any nonzero angle in degrees is converted to radians; for example, 30 becomes about
            ' 0.5236.
            Dim RotationAngleRad As Double = Povorot * (Math.PI / 180)
            ObjText.Rotate(InsPoint, RotationAngleRad)
        End If

        Return ObjText

    End Function

    Public Function TextAdd(ByVal PointX As Double, ByVal PointY As Double, ByVal DlinaX As Double, ByVal Viravnivanie As Double, ByVal TextStroka As String, ByVal VisotaTeksta As Double, ByVal Povorot As Double, ByVal Treking As Double, ByVal TextStilName As String, ByVal Layer As String, ByVal NameColor As String)
        On Error Resume Next
        Dim InsPoint(2) As Double
        Dim ObjText = Nothing
        If TextStroka = "" Then Return ObjText
        InsPoint(0) = PointX
        InsPoint(1) = PointY
        InsPoint(2) = 0

        If Treking <> 1 Then
            Dim bb As String = CStr(Treking)
            Dim bss As String = bb.Replace(",", ".")
            TextStroka = "{\T" & bss & ";" & TextStroka & "}"
        End If

        If ThisDrawing.ActiveSpace = 1 Then
            ObjText = ThisDrawing.ModelSpace.AddMText(InsPoint, DlinaX, TextStroka)
        Else
            ObjText = ThisDrawing.PaperSpace.AddMText(InsPoint, DlinaX, TextStroka)
        End If

        ' For AppMarkaCAD 1, 2 or 3 with attachment 5, the point moves half of DlinaX. It moves up
        ' in Y when the rotation is 90, and right in X otherwise; for example, X 10 with DlinaX 60
        ' becomes 40.
        Select Case AppMarkaCAD
            Case 1, 2
                If Viravnivanie = 5 Then
                    If Povorot = 90 Then
                        InsPoint(1) = InsPoint(1) + DlinaX / 2
                    Else
                        InsPoint(0) = InsPoint(0) + DlinaX / 2
                    End If
                End If

            Case 3
                If Viravnivanie = 5 Then
                    If Povorot = 90 Then
                        InsPoint(1) = InsPoint(1) + DlinaX / 2
                    Else
                        InsPoint(0) = InsPoint(0) + DlinaX / 2
                    End If
                End If

        End Select

        TextStilName = CpecSimvolZamenaCAD(TextStilName, "_")


        ObjText.StyleName = TextStilName
        ObjText.Height = VisotaTeksta
        ObjText.AttachmentPoint = Viravnivanie
        ObjText.insertionPoint = InsPoint
        If NameColor <> "" Then ObjText.Color = NameColor
        If Layer <> "" Then ObjText.Layer = Layer

        ' Povorot values other than exactly 90 are ignored here, even though they still decided
        ' which axis was shifted above.
        If Povorot = 90 Then
            Dim RotationAngleRad As Double = 1.570796
            ObjText.Rotate(InsPoint, RotationAngleRad)
        End If

        Return ObjText

    End Function

    Public Function TextAddByBlock(ByVal ObjBlock As Object, ByVal PointX As Double, ByVal PointY As Double, ByVal DlinaX As Double, ByVal Viravnivanie As Integer, ByVal TextStroka As String, ByVal TextVisota As Double, ByVal TextRotate As Double, ByVal TextTreking As Double, ByVal TextStilName As String, ByVal TextLayer As String, ByVal TextColor As String)
        On Error Resume Next

        Dim ObjText = Nothing
        If TextStroka = "" Then Return ObjText
        ' A missing block returns Nothing before any work is done.
        If ObjBlock Is Nothing Then Return ObjText

        If TextTreking <> 1 Then
            Dim bb As String = CStr(TextTreking)
            Dim bss As String = bb.Replace(",", ".")
            TextStroka = "{\T" & bss & ";" & TextStroka & "}"
        End If


        Dim PointText(2) As Double
        PointText(0) = PointX
        PointText(1) = PointY
        PointText(2) = 0

        ObjText = ObjBlock.AddMText(PointText, DlinaX, TextStroka)

        ' Only 90-degree text with attachment 5 is moved here. Unrotated text keeps its given
        ' point, unlike in TextAdd.
        Select Case AppMarkaCAD
            Case 2
                If Viravnivanie = 5 Then
                    If TextRotate = 90 Then PointText(1) += DlinaX / 2
                End If
            Case 3
                If Viravnivanie = 5 Then
                    If TextRotate = 90 Then PointText(1) += DlinaX / 2
                End If
        End Select

        TextStilName = CpecSimvolZamenaCAD(TextStilName, "_")

        ObjText.StyleName = TextStilName
        ObjText.Height = TextVisota
        ObjText.AttachmentPoint = Viravnivanie
        ObjText.InsertionPoint = PointText
        If TextColor <> "" Then ObjText.Color = TextColor
        If TextLayer <> "" Then ObjText.Layer = TextLayer

        If TextRotate = 90 Then
            Dim RotationAngleRad As Double = 1.570796
            ObjText.Rotate(PointText, RotationAngleRad)
        End If

        Return ObjText

    End Function

    ''' <summary>
    ''' Uses AddText instead of AddMText, so there is no width, attachment or tracking handling, and
    ''' the angle is taken in radians.
    ''' </summary>
    Public Function TextAddActiveSpace(ByVal InsertPoint() As Double, ByVal TextStroka As String, ByVal VisotaTeksta As Double, ByVal RotationAngleRad As Double, ByVal TextStilName As String, ByVal Layer As String, ByVal NameColor As String)
        On Error Resume Next
        Dim ObjText = Nothing
        If TextStroka = "" Then Return ObjText

        If ThisDrawing.ActiveSpace = 1 Then
            ObjText = ThisDrawing.ModelSpace.AddText(TextStroka, InsertPoint, VisotaTeksta)
        Else
            ObjText = ThisDrawing.PaperSpace.AddText(TextStroka, InsertPoint, VisotaTeksta)
        End If

        TextStilName = CpecSimvolZamenaCAD(TextStilName, "_")

        ObjText.StyleName = TextStilName
        ObjText.Height = VisotaTeksta
        ' The angle is assigned as a property rather than applied with Rotate, so it is not
        ' converted or limited to 90.
        ObjText.Rotation = RotationAngleRad
        If NameColor <> "" Then ObjText.Color = NameColor
        If Layer <> "" Then ObjText.Layer = Layer

        Return ObjText

    End Function


End Module
