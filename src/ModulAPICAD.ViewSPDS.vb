' Helpers that act on the current drawing through late-bound calls on ThisDrawing, plus wrappers
' around the McCOM2Server object. The drawing helpers branch first on GetLayoutActive and then on
' AppMarkaCAD, and they act only when GetLayoutActive returns 1. SPDSCSOFTGetServer must run first
' to create McCOM2Server. Every other SPDSCSOFT routine checks it for Nothing and returns Nothing,
' an empty string or False, or does nothing. Most routines swallow errors through On Error Resume
' Next or Try/Catch, so callers get those defaults instead of exceptions.
Partial Module ModulAPICAD

#Region "Переменные"

#End Region

#Region "ОБЩИЕ ФУНКЦИИ ДЛЯ ПОДДЕРЖИВАЕМЫХ CADов"

    ''' <summary>
    ''' Nothing is sent when ThisDrawing is Nothing. With On Error Resume Next, a failing call is
    ''' skipped silently.
    ''' </summary>
    Public Sub SendCommandESCAPE()
        On Error Resume Next

        If ThisDrawing IsNot Nothing Then

            Select Case AppMarkaCAD
                Case 1 'ACAD
                    ' Only AppMarkaCAD 1 with AppCADVersia of 2015 or more calls
                    ' GetActivRunCommandMessageBox and then uses PostCommand. Every other case
                    ' uses SendCommand.
                    If AppCADVersia >= 2015 Then
                        GetActivRunCommandMessageBox()
                        ThisDrawing.PostCommand(vbChr27) 'Send ESC
                    Else
                        ThisDrawing.SendCommand(vbChr27) 'Send ESC
                    End If
                Case Else
                    ThisDrawing.SendCommand(vbChr27) 'Send ESC
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing for error code -2147352567, or when the same error is raised on two
    ''' attempts in a row. Any other error restarts the selection. Success returns 0, so callers
    ''' must test for Nothing rather than for a value.
    ''' </summary>
    Public Function GetSelectOnScreen(ByRef VibranieObiekti As Object, ByVal FilterType() As Short, ByVal FilterData() As Object) As Object
        On Error Resume Next
        ' Holds the error number of the previous attempt, starting at 0. Example: error 5 on one
        ' attempt and then 5 again returns Nothing. Error 5 followed by error 7 retries once more,
        ' now comparing against 7.
        Dim PrevErrNumber As Integer = 0

Start_NazotObjectPodCursorOrPick:

        Err.Clear()
        VibranieObiekti.SelectOnScreen(FilterType, FilterData)

        Application.DoEvents()
        Application.DoEvents()
        'Висечение всех сообщений из очереди сообщений
        'Нужно для того чтобы после закрытия диалогового окна многолетнего Gcad
        'в очереди исообщения появлялись только выбраные объекты

        If Err.Number = -2147352567 Then
            Err.Clear()
            Return Nothing
        End If
        ' A jump back to the label that calls Err.Clear first, so a stale error number cannot end
        ' the loop. The same error on two attempts in a row ends it with Nothing.
        If Err.Number <> 0 Then
            If Err.Number = PrevErrNumber Then
                Err.Clear()
                Return Nothing
            End If
            PrevErrNumber = Err.Number
            GoTo Start_NazotObjectPodCursorOrPick
        End If
        Err.Clear()

        Return 0
    End Function

    Public Sub VidSetTOP()
        On Error Resume Next
        Dim ObjectTeck As Object = Nothing
        Dim ObjectRefView As Object = Nothing
        ' (0, 0, 1) is a view direction along the +Z axis, which gives the top view.
        Dim NewDirection(2) As Double
        NewDirection(0) = 0
        NewDirection(1) = 0
        NewDirection(2) = 1

        Select Case GetLayoutActive()
            Case 1 'в пространстве модели

                Select Case AppMarkaCAD
                    ' AppMarkaCAD 7 leaves the view unchanged.
                    Case 7 'SPDS Model

                    Case 1 'ACAD

                        ObjectTeck = ThisDrawing.GetVariable("VIEWDIR")
                        ' The viewport is rewritten only when VIEWDIR differs from (0, 0, 1) in
                        ' any component. This avoids a redundant regeneration when the view is
                        ' already from the top.
                        If ObjectTeck(0) <> 0 Or ObjectTeck(1) <> 0 Or ObjectTeck(2) <> 1 Then

                            ObjectRefView = ThisDrawing.ActiveViewport
                            ObjectRefView.Direction = NewDirection
                            ' The modified viewport object is assigned back to ActiveViewport so
                            ' the new Direction is applied to the drawing.
                            ThisDrawing.ActiveViewport = ObjectRefView
                        End If
                    Case 2 'ZWCAD

                        ObjectTeck = ThisDrawing.GetVariable("VIEWDIR")
                        If ObjectTeck(0) <> 0 Or ObjectTeck(1) <> 0 Or ObjectTeck(2) <> 1 Then

                            ObjectRefView = ThisDrawing.ActiveViewport
                            ObjectRefView.Direction = NewDirection
                            ThisDrawing.ActiveViewport = ObjectRefView
                        End If
                    Case 5 'GStarCAD

                        ' AppMarkaCAD 5 and the Case Else branch set the direction without first
                        ' reading VIEWDIR. They reassign ActiveViewport to itself so the change
                        ' takes effect.
                        ThisDrawing.ActiveViewport.Direction = NewDirection
                        ThisDrawing.ActiveViewport = ThisDrawing.ActiveViewport

                    Case 3 'BricsCAD

                        ObjectTeck = ThisDrawing.GetVariable("VIEWDIR")
                        If ObjectTeck(0) <> 0 Or ObjectTeck(1) <> 0 Or ObjectTeck(2) <> 1 Then

                            ObjectRefView = ThisDrawing.ActiveViewport
                            ObjectRefView.Direction = NewDirection
                            ThisDrawing.ActiveViewport = ObjectRefView
                        End If
                    Case 4 'CorelCAD

                        ObjectTeck = ThisDrawing.GetVariable("VIEWDIR")
                        If ObjectTeck(0) <> 0 Or ObjectTeck(1) <> 0 Or ObjectTeck(2) <> 1 Then

                            ObjectRefView = ThisDrawing.ActiveViewport
                            ObjectRefView.Direction = NewDirection
                            ThisDrawing.ActiveViewport = ObjectRefView
                        End If
                    Case Else

                        ThisDrawing.ActiveViewport.Direction = NewDirection
                        ThisDrawing.ActiveViewport = ThisDrawing.ActiveViewport

                End Select
            ' In paper space, GetLayoutActive returns 0 and the view is left alone.
            Case 0 'в пространстве листа

        End Select
    End Sub

    Public Sub UCSSetWorld()
        On Error Resume Next

        Select Case GetLayoutActive()
            Case 1 'в пространстве модели

                Select Case AppMarkaCAD
                    Case 1 'ACAD
                        ' Every branch does the same thing: when WORLDUCS is not 1, it sends _UCS,
                        ' then Enter (vbCrChr13), then the _World option. The underscore prefix
                        ' selects the language-independent command names.
                        If ThisDrawing.GetVariable("WORLDUCS") <> 1 Then
                            SendCommand("_UCS" & vbCrChr13 & "_World")
                        End If
                    Case 5 'GStarCAD
                        If ThisDrawing.GetVariable("WORLDUCS") <> 1 Then
                            SendCommand("_UCS" & vbCrChr13 & "_World")
                        End If
                    Case 4 'CorelCAD
                        If ThisDrawing.GetVariable("WORLDUCS") <> 1 Then
                            SendCommand("_UCS" & vbCrChr13 & "_World")
                        End If
                    Case Else
                        If ThisDrawing.GetVariable("WORLDUCS") <> 1 Then
                            SendCommand("_UCS" & vbCrChr13 & "_World")
                        End If
                End Select

            Case 0 'в пространстве листа

        End Select
    End Sub

    Public Sub TARGETSetNul()
        On Error Resume Next
        Dim ObjectTeck As Object
        Dim ObjectTeck1 As Object = Nothing
        Dim ObjectRefView As Object = Nothing
        Dim NewTarget(2) As Double

        Select Case GetLayoutActive()
            Case 1 'в пространстве модели

                Select Case AppMarkaCAD
                    Case 1 'ACAD
                        ObjectTeck1 = ThisDrawing.GetVariable("TARGET")
                        ' The TARGET point is passed through TranslateCoordinates with both system
                        ' codes 0 before it is compared.
                        ObjectTeck = ThisDrawing.Utility.TranslateCoordinates(ObjectTeck1, 0, 0, False)

                        ' Only X and Y are tested, so a target offset only in Z leaves the
                        ' viewport unchanged.
                        If ObjectTeck(0) <> 0.0 Or ObjectTeck(1) <> 0.0 Then

                            ObjectRefView = ThisDrawing.ActiveViewport
                            NewTarget(0) = 0.0
                            NewTarget(1) = 0.0
                            NewTarget(2) = 0.0

                            ObjectRefView.Target = NewTarget
                            ThisDrawing.ActiveViewport = ObjectRefView
                        End If
                    Case Else
                        ' Other AppMarkaCAD values always reset the target to the origin, without
                        ' checking it first.
                        ObjectRefView = ThisDrawing.ActiveViewport
                        NewTarget(0) = 0.0
                        NewTarget(1) = 0.0
                        NewTarget(2) = 0.0
                        ObjectRefView.Target = NewTarget
                        ThisDrawing.ActiveViewport = ObjectRefView

                End Select

            Case 0 'в пространстве листа

        End Select

        ' Runs in every case, including paper space, so pending messages are processed after any
        ' view change.
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

#Region "Для работы с классификатрами и базами данных"

    Public Sub SPDSCSOFTGetServer()
        Try
            ' Cleared before creation so a failed CreateObject leaves McCOM2Server as Nothing. The
            ' later guards rely on this Nothing check.
            McCOM2Server = Nothing
            McCOM2Server = CreateObject("McCOM2.Server")
        Catch ex As Exception
            Err.Clear()
            McCOM2Server = Nothing
        End Try
    End Sub

    Public Function SPDSCSOFTGetQuery(NameClass As String) As Object
        On Error Resume Next

        If McCOM2Server Is Nothing Then Return Nothing

        ' If the call fails, On Error Resume Next leaves Query as Nothing, so callers get Nothing
        ' both when there is no server and when the query fails.
        Dim Query As Object = McCOM2Server.Query(NameClass)

        Return Query
    End Function

    Public Function SPDSCSOFTGetQueryByParam(NameClass As String, Param As String) As Object
        On Error Resume Next

        If McCOM2Server Is Nothing Then Return Nothing

        Dim Query As Object = McCOM2Server.Query(NameClass, Param)

        Return Query
    End Function

    Public Function SPDSCSOFTGetObjectByObjectCAD(CadObj As Object) As Object
        On Error Resume Next

        If McCOM2Server Is Nothing Then Return Nothing

        Dim TechObj As Object = Nothing
        ' Looks up the server object that corresponds to the given drawing object. The result is
        ' Nothing when there is none or when the call fails.
        TechObj = McCOM2Server.[Object](CadObj)

        If TechObj Is Nothing Then
            Return Nothing
        End If
        Return TechObj
    End Function

    Public Function SPDSCSOFTUnformatRTF(ByVal TextStr As String) As String
        ' This function has no error handler, so failures from the server's Text object reach the
        ' caller. SPDSCSOFTGetObjectText and SPDSCSOFTGetObjectFooter catch them.
        If McCOM2Server Is Nothing Then Return ""

        Dim Text As Object = McCOM2Server.CreateObject("Text")
        Text.text = TextStr

        ' The formatted string goes into a server-created Text object, and Raw returns its
        ' unformatted form.
        Return Text.Raw
    End Function

    Public Function SPDSCSOFTGetObjectPropValueByNameProp(ObjectMcCOM As Object, PropName As String) As String
        ' An empty property name, a missing server or a missing object all give an empty string
        ' before any call is made.
        If PropName = "" Then Return ""
        If McCOM2Server Is Nothing Then Return ""
        If ObjectMcCOM Is Nothing Then Return ""

        Dim Properties As Object
        Dim KolEl As Object

        Try
            'Получение всех свойств объекта
            Properties = ObjectMcCOM.Properties

            ' Properties and Names are read before the indexed lookup. Any exception in these
            ' calls or in the lookup returns an empty string.
            KolEl = Properties.Names

            'Получение значения искомого свойства у объекта
            Return ObjectMcCOM(PropName).Raw
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub SPDSCSOFTSetObjectPropValueByNameProp(ObjectMcCOM As Object, PropName As String, PropValue As String)
        On Error Resume Next

        If McCOM2Server Is Nothing Then Exit Sub
        If ObjectMcCOM Is Nothing Then Exit Sub

        Dim Properties = ObjectMcCOM.Properties
        Dim KolEl = Properties.Names
        ' The value is written as a string. A failed write is ignored, so callers cannot detect
        ' it.
        ObjectMcCOM(PropName).Value = PropValue
    End Sub

    Public Function SPDSCSOFTGetObjectText(ObjectMcCOM As Object) As String
        If McCOM2Server Is Nothing Then Return ""
        If ObjectMcCOM Is Nothing Then Return ""

        Try
            ' The Text property is converted with CStr and then unformatted through
            ' SPDSCSOFTUnformatRTF, so callers receive plain text.
            Return SPDSCSOFTUnformatRTF(CStr(ObjectMcCOM.Text))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Sub SPDSCSOFTSetObjectText(ObjectMcCOM As Object, StrText As String)
        On Error Resume Next
        If McCOM2Server Is Nothing Then Exit Sub
        If ObjectMcCOM Is Nothing Then Exit Sub

        ' The string is stored as given, with no RTF conversion. Text read back through
        ' SPDSCSOFTGetObjectText is the unformatted form.
        ObjectMcCOM.Text = StrText
    End Sub

    Public Function SPDSCSOFTGetObjectFooter(ObjectMcCOM As Object) As String
        If McCOM2Server Is Nothing Then Return ""
        If ObjectMcCOM Is Nothing Then Return ""

        Try
            Return SPDSCSOFTUnformatRTF(CStr(ObjectMcCOM.Footer))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Sub SPDSCSOFTSetObjectFooter(ObjectMcCOM As Object, StrText As String)
        On Error Resume Next
        If McCOM2Server Is Nothing Then Exit Sub
        If ObjectMcCOM Is Nothing Then Exit Sub

        ObjectMcCOM.Footer = StrText
    End Sub

    'Проверка строки на наличие формулы
    Public Function SPDSCSOFTProverkaFormula(TextStr As String) As Boolean
        If McCOM2Server Is Nothing Then Return False

        ' The checks are case-sensitive. Example: "=A1" and "x <ref id=3>" give True, while "abc"
        ' gives False. Without a server, the function returns False even for "=A1".
        If TextStr.StartsWith("=") _
            Or TextStr.StartsWith("ctlSetValue(") _
            Or TextStr.Contains("<ref id=") _
            Or TextStr.Contains("<obj class=") _
            Or TextStr.Contains("<obj stream=") Then

            Return True
        Else
            Return False
        End If
    End Function

#End Region

End Module
