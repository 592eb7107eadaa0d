' Reads and changes a host CAD application through its automation objects: block attribute text is
' rewritten or blanked after finding the block by handle or by ID, host preferences are read or
' set, and the user is prompted for points and distances or has commands sent to the command line.
' Every routine runs under On Error Resume Next, so a failing host call is skipped instead of
' raised. GetDistance and GetPoint clear Err first and test Err.Number afterwards to detect
' failure. The shared AppMarkaCAD code picks the host branch and AppCADVersia narrows some
' branches, while AppCAD and ThisDrawing are the shared application and document objects each
' routine works through.
Imports jalrorio.torvolio.API

Partial Module ModulAPICAD

    ''' <summary>
    ''' Every attribute whose tag matches, ignoring case, is changed, not only the first. Constant
    ''' attributes are changed too. Because of Resume Next, an attribute that fails is skipped and
    ''' the loop goes on. False when no block has this handle.
    ''' </summary>
    Public Function AtributIzmenitByHWND(BlockObjectHWND As String, NameAtribut As String, NoviiText As String) As Boolean
        ' If the lookup itself raises, obj keeps Nothing under Resume Next and the function
        ' returns False; errors later in the loops never change the True result.
        On Error Resume Next
        Dim obj = GetObjectHWNDToObject(BlockObjectHWND)
        If obj Is Nothing Then Return False
        ' An object without attributes is left unchanged but still reports True.
        If obj.HasAttributes = True Then
            ' GetAttributes gives only the variable attributes; the constant ones come from the
            ' separate GetConstantAttributes call below, so both arrays must be scanned to reach
            ' every tag.
            Dim collAttribut() : collAttribut = obj.GetAttributes
            For i2 = 0 To collAttribut.Count - 1
                Dim AttributeName As String : AttributeName = collAttribut(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttribut(i2).TextString = NoviiText
                End If
            Next
            Dim collAttributConst() : collAttributConst = obj.GetConstantAttributes
            For i2 = 0 To collAttributConst.Count - 1
                Dim AttributeName As String : AttributeName = collAttributConst(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttributConst(i2).TextString = NoviiText
                End If
            Next
        End If
        ' True only means the block was found; it does not say whether any tag matched.
        Return True
    End Function

    ''' <summary>
    ''' Does the same two-pass update as AtributIzmenitByHWND, but finds the block through
    ''' GetObjectIdToObject from an object ID. It returns nothing, so the caller cannot tell a
    ''' missing object from a missing tag.
    ''' </summary>
    Public Sub PoNomeruIDAtributIzmenit(IDobject As String, NameAtribut As String, NoviiText As String)
        On Error Resume Next
        Dim obj = GetObjectIdToObject(IDobject)
        If obj Is Nothing Then Return
        If obj.HasAttributes = True Then
            Dim collAttribut() : collAttribut = obj.GetAttributes
            For i2 = 0 To collAttribut.Count - 1
                Dim AttributeName As String : AttributeName = collAttribut(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttribut(i2).TextString = NoviiText
                End If
            Next
            ' Without this second pass, a tag defined as a constant attribute would keep its old
            ' text.
            Dim collAttributConst() : collAttributConst = obj.GetConstantAttributes
            For i2 = 0 To collAttributConst.Count - 1
                Dim AttributeName As String : AttributeName = collAttributConst(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttributConst(i2).TextString = NoviiText
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Blanks the text of each matching variable and constant attribute by writing an empty string.
    ''' The attributes and their tags stay in place, so a later AtributIzmenitByHWND with the same
    ''' handle and tag can fill them again.
    ''' </summary>
    Public Sub AtributClearByHWND(ObjectHWND As String, NameAtribut As String)
        On Error Resume Next
        Dim obj = GetObjectHWNDToObject(ObjectHWND)
        If obj Is Nothing Then Return
        If obj.HasAttributes = True Then
            Dim collAttribut() : collAttribut = obj.GetAttributes
            For i2 = 0 To collAttribut.Count - 1
                Dim AttributeName As String : AttributeName = collAttribut(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttribut(i2).TextString = ""
                End If
            Next
            Dim collAttributConst() : collAttributConst = obj.GetConstantAttributes
            For i2 = 0 To collAttributConst.Count - 1
                Dim AttributeName As String : AttributeName = collAttributConst(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttributConst(i2).TextString = ""
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clearing counterpart of PoNomeruIDAtributIzmenit: same ID lookup and the same two passes,
    ''' but it writes an empty string instead of new text.
    ''' </summary>
    Public Sub PoNomeruIDAtributUdalitText(IDobject As String, NameAtribut As String)
        On Error Resume Next
        Dim obj = GetObjectIdToObject(IDobject)
        If obj Is Nothing Then Return

        If obj.HasAttributes = True Then
            Dim collAttribut() : collAttribut = obj.GetAttributes
            For i2 = 0 To collAttribut.Count - 1
                Dim AttributeName As String : AttributeName = collAttribut(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttribut(i2).TextString = ""
                End If
            Next
            Dim collAttributConst() : collAttributConst = obj.GetConstantAttributes
            For i2 = 0 To collAttributConst.Count - 1
                Dim AttributeName As String : AttributeName = collAttributConst(i2).TagString
                If CStr_SravnitIgnoreCase(AttributeName, NameAtribut) Then
                    collAttributConst(i2).TextString = ""
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Codes 2, 3, 4, 5 and 7 return without touching anything. Code 6 has an empty branch, so,
    ''' like code 1 and any unlisted code, it goes on to write the preference below.
    ''' </summary>
    Public Sub ParamSetSysDlgOLE(OnOff As Boolean)
        On Error Resume Next
        'true - по умолчанию (диалог вставки объекта OLE)
        Select Case AppMarkaCAD
            Case 2 'ZwCAD
                Exit Sub
            Case 3 'IntelliCAD
                Exit Sub
            Case 4 'AutoCAD
                Exit Sub
            Case 5 'CorelCAD
                Exit Sub
            Case 6 'GstarCAD
            Case 7 'AlfaCAD
                Exit Sub
        End Select
        ' OnOff is copied straight into DisplayOLEScale; if the host's Preferences object cannot
        ' supply it, the error is swallowed and nothing changes.
        Dim sys = AppCAD.Preferences.System
        sys.DisplayOLEScale = OnOff
    End Sub

    ''' <summary>
    ''' Starts from a default and overrides it per host: codes 2 and 7 get fixed values, code 4
    ''' reads SaveAsType only at AppCADVersia 202025 or above, and any unlisted code reads
    ''' SaveAsType. Example: with AppMarkaCAD = 4 and AppCADVersia = 2021, 2021 is neither 2018 nor
    ''' at least 202025, so the default 60 is returned.
    ''' </summary>
    Public Function ParamGetSysVersFileSave() As Integer
        On Error Resume Next
        ' Held as Object because SaveAsType comes from the host; Return converts it to Integer. If
        ' reading SaveAsType fails, the value already held stays.
        Dim VersSave As Object = 60 '21.05.2023 AlfaCAD
        Select Case AppMarkaCAD
            Case 2 'ZwCAD
                VersSave = 48
            Case 4 'AutoCAD
                If AppCADVersia = 2018 Then
                    VersSave = 60
                ElseIf AppCADVersia >= 202025 Then
                    Dim open_save = AppCAD.Preferences.OpenSave
                    VersSave = open_save.SaveAsType
                End If
            Case 7
                VersSave = 60
            Case Else
                Dim open_save = AppCAD.Preferences.OpenSave
                VersSave = open_save.SaveAsType
        End Select

        Return VersSave
    End Function

    ''' <summary>
    ''' If Preferences.Files cannot be read, both later lines fail under Resume Next,
    ''' TemplateDwgPath stays Nothing and Nothing is returned.
    ''' </summary>
    Public Function ParamGetTemplateDwgPath() As String
        On Error Resume Next
        Dim files = AppCAD.Preferences.Files
        Dim TemplateDwgPath As String = files.TemplateDwgPath
        Return TemplateDwgPath
    End Function

    ''' <summary>
    ''' Prompts for a distance in the drawing and returns 0 when any prompt call raises, so a 0
    ''' result cannot be told apart from a failed prompt.
    ''' </summary>
    Public Function GetDistance() As Double
        On Error Resume Next
        Err.Clear()
        Dim TochkaVstavki() As Double
        Dim TochkaVstavki2() As Double
        Dim dlina As Double
        Dim StrZapros2 As String : StrZapros2 = "Insert distance: "

        ' For code 2, a base point is picked with GetPoint first and the distance is measured from
        ' it. Version 51 passes a three-element array of zeros as GetPoint's base argument, while
        ' other versions omit it. For every other code, GetDistance is called with no base point.
        Select Case AppMarkaCAD
            Case 2 'ZwCAD
                Select Case AppCADVersia
                    Case 51 'ZwCAD 2024
                        ReDim TochkaVstavki(2)
                        TochkaVstavki2 = ThisDrawing.Utility.GetPoint(TochkaVstavki, StrZapros2)
                        dlina = ThisDrawing.Utility.GetDistance(TochkaVstavki2, StrZapros2)
                    Case Else
                        TochkaVstavki2 = ThisDrawing.Utility.GetPoint(, StrZapros2)
                        dlina = ThisDrawing.Utility.GetDistance(TochkaVstavki2, StrZapros2)
                End Select
            Case Else
                dlina = ThisDrawing.Utility.GetDistance(, StrZapros2)
        End Select
        ' Err was cleared on entry, so a nonzero number here comes from one of the prompt calls
        ' above.
        If Err.Number Then
            GetDistance = 0
            Exit Function
        End If
        GetDistance = dlina
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object: the host's point array, or Nothing on
    ''' error. X and Y are written back through the ByRef arguments only on success; on error they
    ''' keep the caller's values.
    ''' </summary>
    Public Function GetPoint(ByRef TochkaVstavkiX As Double, ByRef TochkaVstavkiY As Double, ByRef Otmena As Boolean)
        On Error Resume Next
        Dim TochkaVstavki(2) As Double
        Dim Tochka As Object
        Dim StrZapros As String : StrZapros = Environment.NewLine & "Select point: "
        Err.Clear()
        ' Reset first so that a cancel left from an earlier call is not reported again.
        Otmena = False
        Tochka = ThisDrawing.Utility.GetPoint(, StrZapros)
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()
        ' Any error returns Nothing; only the cancel code sets Otmena.
        If Err.Number Then
            '-2147352567 (80020009) Операция прервана пользователем.
            Otmena = (Err.Number = -2147352567)
            Err.Clear()
            GetPoint = Nothing
            Exit Function
        End If
        Err.Clear()
        ' Elements 0 and 1 are X and Y; the Z element at index 2 is not passed back separately.
        TochkaVstavkiX = Tochka(0)
        TochkaVstavkiY = Tochka(1)
        GetPoint = Tochka
    End Function

    ''' <summary>
    ''' Writes Stroka to the host command line with vbCrLfChr in front of it; any error is ignored.
    ''' </summary>
    Public Sub UtilityPrompt(Stroka As String)
        On Error Resume Next
        ThisDrawing.Utility.Prompt(vbCrLfChr & Stroka)
    End Sub

    ''' <summary>
    ''' Adds vbCrChr13 to submit ComStr. For codes 2, 4 and 5, it then polls the host state until
    ''' IsQuiescent is True or 30000 ms have passed, calling DoEvents on each turn. Code 1 and any
    ''' unlisted code only get the single DoEvents at the end.
    ''' </summary>
    Public Sub SendCommand(ComStr As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 1 'BricsCad
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
            Case 2 'zwCad
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
                Dim timer As New Stopwatch
                timer.Start()
                ' If the host never reports itself idle, the loop runs for about 30 seconds and
                ' then returns to the caller with no error and no signal.
                Do While timer.ElapsedMilliseconds < 30000
                    Dim state_zcad = AppCAD.GetState
                    If state_zcad.IsQuiescent = True Then
                        timer.Stop()
                        Exit Do
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Loop
                timer.Stop()
            Case 5 'CorelCad
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
                Dim timer As New Stopwatch
                timer.Start()
                Do While timer.ElapsedMilliseconds < 30000
                    Dim state_ccad = AppCAD.GetZcadState
                    If state_ccad.IsQuiescent = True Then
                        timer.Stop()
                        Exit Do
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Loop
                timer.Stop()
            Case 4 'AutoCAD
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
                Dim timer As New Stopwatch
                timer.Start()
                Do While timer.ElapsedMilliseconds < 30000
                    Dim state_zcad As Object
                    ' For code 4, the state object comes from GetAcadState from version 2022 on,
                    ' and from GetGcadState for lower versions.
                    If AppCADVersia >= 2022 Then
                        state_zcad = AppCAD.GetAcadState
                    Else
                        state_zcad = AppCAD.GetGcadState
                    End If
                    If state_zcad.IsQuiescent = True Then
                        timer.Stop()
                        Exit Do
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Loop
                timer.Stop()
            Case Else
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
        End Select
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Uses PostCommand only for code 1 at version 2015 or later and for code 4 at exactly version
    ''' 2020; every other case calls SendCommand on the document directly. Unlike the SendCommand
    ''' routine above, it runs no loop waiting for the host to become idle.
    ''' </summary>
    Public Sub PostCommand(ComStr As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 1 'BricsCad
                If AppCADVersia >= 2015 Then
                    ThisDrawing.PostCommand(ComStr & vbCrChr13)
                Else
                    ThisDrawing.SendCommand(ComStr & vbCrChr13)
                End If
            Case 2 'ZwCad
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
            Case 5 'CorelCad
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
            Case 4 'AutoCAD
                If AppCADVersia = 2020 Then
                    ThisDrawing.PostCommand(ComStr & vbCrChr13)
                Else
                    ThisDrawing.SendCommand(ComStr & vbCrChr13)
                End If
            Case Else
                ThisDrawing.SendCommand(ComStr & vbCrChr13)
        End Select
    End Sub

End Module
