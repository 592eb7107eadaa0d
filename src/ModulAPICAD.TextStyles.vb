' Creates, activates, configures and lists text styles in the current drawing's TextStyles
' collection. Each style procedure first calls Add with the style name, re-reads the style by name
' when AppMarkaCAD is 5, and then works on the returned object. TextStylesAdd only configures the
' style, TextStylesActivate only makes it current, and SubActivateTextStylesTextFont does both.
' Every procedure runs under On Error Resume Next, so a failing call is skipped and the next line
' still runs. The style procedures end with DoEvents.
Imports System.IO

Partial Module ModulAPICAD

    '//////////////////////Subrutins Teksta///////////////////////
#Region "Teksti"
    ''' <summary>
    ''' Fills the combo with DefoltName first, when it is not empty, and then with every style name
    ''' in collection order. A default name that matches an existing style therefore appears twice.
    ''' </summary>
    Public Sub GetTextStylesToCombo(Combo As System.Windows.Forms.ComboBox, DefoltName As String)
        On Error Resume Next
        Combo.Items.Clear()
        If DefoltName <> "" Then
            Combo.Items.Add(DefoltName)
        End If
        Dim nTextStyle As String, i As Object
        ' With an empty collection the loop body never runs, so the combo holds only the default
        ' name, or nothing.
        For i = 0 To ThisDrawing.TextStyles.Count - 1 Step +1
            nTextStyle = CStr(ThisDrawing.TextStyles.Item(i).Name)
            Combo.Items.Add(nTextStyle)
        Next
    End Sub
    ''' <summary>
    ''' AppMarkaCAD 2 has its own case here, but every branch except 5 runs the same Add and
    ''' ActiveTextStyle assignment.
    ''' </summary>
    Public Sub TextStylesActivate(NameTextStyles As Object)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 1
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 2
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 5
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ' Only this branch replaces the object that Add returned with the style looked up
                ' by name through Item.
                arrNameTextStyles = ThisDrawing.TextStyles.item(CStr(NameTextStyles))
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 3
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 4
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles

            Case Else
                Dim arrNameTextStyles As Object
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles

        End Select
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Configures the style without making it active. A zero height, width factor or oblique angle
    ''' keeps the style's current value.
    ''' </summary>
    Public Sub TextStylesAdd(NameTextStyles As String,
                             NameTextFont As String,
                             Jirnii As Boolean,
                             Kursiv As Boolean,
                             TextStilVisota As Double,
                             Sjatie As Double,
                             Naklon As Double)

        On Error Resume Next
        Dim arrNameTextStyles As Object
        Select Case AppMarkaCAD
            Case 1
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
            Case 5
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                arrNameTextStyles = ThisDrawing.TextStyles.item((NameTextStyles))
            Case 3
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
            Case 4
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
            Case Else
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
        End Select

        ' An empty font name falls back to the style's current font file name with its
        ' extension, so the style keeps its font.
        If NameTextFont = "" Then NameTextFont = System.IO.Path.GetFileName(arrNameTextStyles.FontFile)

        ' This comparison ignores case, so a .shx extension in any case is treated as a
        ' shape file. Any other name loses its extension and goes to SetFont.
        If String.Equals(IO.Path.GetExtension(NameTextFont), ".shx", StringComparison.OrdinalIgnoreCase) Then
            arrNameTextStyles.Fontfile = NameTextFont
            Err.Clear()
        Else
            NameTextFont = IO.Path.GetFileNameWithoutExtension(NameTextFont)
            ' Swaps ISOCPEUR for Arial only when AppMarkaCAD is 2 and AppCADVersia is below 2022.
            ' The fixed arguments 1 and 0 are the character set and pitch-and-family passed to
            ' SetFont.
            If AppMarkaCAD = 2 And AppCADVersia < 2022 And NameTextFont = "ISOCPEUR" Then
                arrNameTextStyles.SetFont("Arial", Jirnii, Kursiv, 1, 0)
            Else
                arrNameTextStyles.SetFont(NameTextFont, Jirnii, Kursiv, 1, 0)
            End If
        End If

        ' Clears any error left by the font calls, so that Err does not carry it to callers after
        ' the sub returns.
        Err.Clear()

        ' Each property is set only when its argument is nonzero. For example, 0, 0.8, 0 changes
        ' the width factor alone.
        If TextStilVisota <> 0 Then arrNameTextStyles.Height = TextStilVisota
        If Sjatie <> 0 Then arrNameTextStyles.Width = Sjatie
        If Naklon <> 0 Then arrNameTextStyles.ObliqueAngle = Naklon

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Unlike TextStylesAdd, this sub activates the style and always writes all three properties:
    ''' Height takes TextStilVisota even when it is 0, and width and oblique angle are reset to 1
    ''' and 0.
    ''' </summary>
    Public Sub SubActivateTextStylesTextFont(NameTextStyles As String, NameTextFont As String, Bold As Boolean, Italic As Boolean, charSet As Integer, PitchandFamily As Integer, TextStilVisota As Double)
        On Error Resume Next

        Dim arrNameTextStyles As Object
        Select Case AppMarkaCAD
            Case 1
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ' Case 1 activates the style through the TEXTSTYLE system variable rather than
                ' ActiveTextStyle. AppMarkaCAD 2 has no case here and falls to Case Else.
                ThisDrawing.SetVariable("TEXTSTYLE", NameTextStyles)

            Case 5
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                arrNameTextStyles = ThisDrawing.TextStyles.item((NameTextStyles))
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 3
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case 4
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
            Case Else
                arrNameTextStyles = ThisDrawing.TextStyles.add(NameTextStyles)
                ThisDrawing.ActiveTextStyle = arrNameTextStyles
        End Select

        ' InStr matches ".shx" anywhere in the name, in any case. "romans.shx" goes to Fontfile,
        ' and an empty name leaves the font untouched.
        If InStr(1, NameTextFont, ".shx", vbTextCompare) <> 0 Then
            arrNameTextStyles.Fontfile = NameTextFont
            Err.Clear()
        ElseIf NameTextFont <> "" Then
            arrNameTextStyles.SetFont(NameTextFont, Bold, Italic, charSet, PitchandFamily)
            ' For AppMarkaCAD 2, ISOCPEUR is first applied and then overwritten by Arial, whatever
            ' the CAD version.
            If (AppMarkaCAD = 2 And NameTextFont = "ISOCPEUR") Then arrNameTextStyles.SetFont("Arial", Bold, Italic, charSet, PitchandFamily)
        End If
        Err.Clear()

        arrNameTextStyles.Height = TextStilVisota
        arrNameTextStyles.Width = 1.0
        arrNameTextStyles.ObliqueAngle = 0
        System.Windows.Forms.Application.DoEvents()
    End Sub
#End Region

End Module
