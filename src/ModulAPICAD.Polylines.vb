Partial Module ModulAPICAD

    'Полилинии
    ''' <summary>
    ''' Добавляет в чертеж облегченную полилинию в виде среза координат 2D точек, можно (нужно) добавлять свойства: слой, цвет, тики
    ''' </summary>
    ''' <param name="LayoutObj">COM объект чертежа</param>
    ''' <param name="Points">Массив координат</param>
    ''' <param name="NanoPoints">Точки для Nanocad в к.с. Nanocad</param>
    ''' <param name="Closed">Замыкание полилинии: Истина или Ложь</param>
    ''' <returns>COM объект</returns>
    Public Function AddPolylineByLayoutObj(LayoutObj As Object, Points() As Double, NanoPoints As String, Closed As Boolean, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String)
        'Чтобы не делать проверку на наличие параметра. Пример ошибки: если не задан Тип линии, она из-за ошибки не задает из-за ошибки ниже Толщину линии
        On Error Resume Next
        Dim PolylineObj,Uti,nuti,str
        Select Case AppMarkaCAD
            Case 2
                ' Below 2020 only the NanoPoints string is used and Points is ignored; the string
                ' is turned into a typed array through the drawing's Utility object.
                If AppCADVersia>=2020 Then
                    PolylineObj = LayoutObj.AddLightWeightPolyline(Points)
                Else
                    PolylineObj = LayoutObj.AddLightWeightPolyline(ThisDrawing.Utility.CreateTypedArrayFromJSArray(5,NanoPoints))
                End If
            Case 4
                ' With this program below 2021 no polyline is drawn, so callers must handle
                ' Nothing.
                If AppCADVersia<2021 Then Return Nothing
                PolylineObj = LayoutObj.AddLightWeightPolyline(Points)
            Case Else
                PolylineObj = LayoutObj.AddLightWeightPolyline(Points)
        End Select

        ' Under Resume Next a failed setter is skipped and the rest still run, so a bad Linetype
        ' does not stop the Lineweight. If the polyline was not created, every line below fails
        ' silently and Nothing is returned.
        PolylineObj.Closed = Closed
        ' An empty string leaves that property at the value the new polyline was created with.
        If Not NameLayer = "" Then PolylineObj.Layer = NameLayer
        If Not NameColor = "" Then PolylineObj.Color = NameColor
        If Not Linetype = "" Then PolylineObj.Linetype = Linetype
        Select Case AppMarkaCAD
            Case 2

            Case 4

        End Select
        ' The lineweight arrives as text and is converted before it is set.
        If Not TolchinaLinii = "" Then PolylineObj.Lineweight = ConvertTolchinaLinii(TolchinaLinii) 'Nanocad
        ' Redraws the new polyline so the property changes show.
        PolylineObj.update()
        Return PolylineObj
    End Function

    ''' <summary>
    ''' Добавляет в чертеж облегченную полилинию в виде среза координат 2D точек, можно (нужно) добавлять свойства: слой, цвет, тики
    ''' </summary>
    ''' <param name="Block">COM объект</param>
    ''' <param name="Points">Массив координат</param>
    ''' <param name="NanoPoints">Точки для Nanocad в к.с. Nanocad</param>
    ''' <param name="Closed">Замыкание полилинии: Истина или Ложь</param>
    ''' <returns>COM объект</returns>
    Public Function AddPolylineByBlock(Block As Object, Points() As Double, NanoPoints As String, Closed As Boolean, NameLayer As String, NameColor As String, Linetype As String, TolchinaLinii As String)
        'Чтобы не делать проверку на наличие параметра. Пример ошибки: если не задан Тип линии, она из-за ошибки не задает из-за ошибки ниже Толщину линии
        On Error Resume Next
        Dim PolylineObj,Uti,nuti,str
        Select Case AppMarkaCAD
            Case 2
                If AppCADVersia>=2020 Then
                    PolylineObj = [Block].AddLightWeightPolyline(Points)
                Else
                    PolylineObj = [Block].AddLightWeightPolyline(ThisDrawing.Utility.CreateTypedArrayFromJSArray(5,NanoPoints))
                End If
            Case 4
                If AppCADVersia<2021 Then Return Nothing
                PolylineObj = [Block].AddLightWeightPolyline(Points)
            Case Else
                PolylineObj = [Block].AddLightWeightPolyline(Points)
        End Select
        PolylineObj.Closed = Closed
        If Not NameLayer = "" Then PolylineObj.Layer = NameLayer
        If Not NameColor = "" Then PolylineObj.Color = NameColor
        If Not Linetype = "" Then PolylineObj.Linetype = Linetype
        Select Case AppMarkaCAD
            Case 2

            Case 4

        End Select
        If Not TolchinaLinii = "" Then PolylineObj.Lineweight = ConvertTolchinaLinii(TolchinaLinii) 'Nanocad
        Return PolylineObj
    End Function

    ''' <summary>
    ''' Добавляет в чертеж облегченную полилинию в виде среза координат 2D точек, можно (нужно) добавлять свойства: слой, цвет, тики
    ''' </summary>
    ''' <param name="ActiveSpace">COM объект или COM выбора объекта в модели</param>
    ''' <param name="Points">Массив координат</param>
    ''' <param name="NanoPoints">Точки для Nanocad в к.с. Nanocad</param>
    ''' <param name="Closed">Замыкание полилинии: Истина или Ложь</param>
    ''' <returns>COM объект</returns>
    Public Function AddPolylineByParam(ActiveSpace As Object, Points() As Double, NanoPoints As String, Closed As Boolean, TolchinaLinii As Integer)
        On Error Resume Next
        Dim PolylineObj,Uti,nuti,str
        Select Case AppMarkaCAD
            Case 2
                If AppCADVersia>=2020 Then
                    PolylineObj = ActiveSpace.AddLightWeightPolyline(Points)
                Else
                    PolylineObj = ActiveSpace.AddLightWeightPolyline(ThisDrawing.Utility.CreateTypedArrayFromJSArray(5,NanoPoints))
                End If
            Case 4
                If AppCADVersia<2021 Then Return Nothing
                PolylineObj = ActiveSpace.AddLightWeightPolyline(Points)
            Case Else
                PolylineObj = ActiveSpace.AddLightWeightPolyline(Points)
        End Select
        PolylineObj.Closed = Closed
            ' Set on every call, with no empty check or conversion, so the value must already be a
            ' valid lineweight number.
            PolylineObj.Lineweight = TolchinaLinii
            Return PolylineObj
    End Function

    ''' <summary>
    ''' Копирование полилинии по точкам
    ''' </summary>
    ''' <param name="ObjPolyline">Объект полилинии</param>
    ''' <returns>Возвращает объект</returns>
    Public Function PolylineCopyByPoint(ObjPolyline)
        On Error GoTo tryerr
        Dim ActiveSpace, PointsPline, PolylineNew
        ' The copy goes into the same space that owns the source, found through the owner handle.
        ' Only vertex coordinates are carried over; Closed, bulges, layer and color are not set on
        ' the copy.
        ActiveSpace = GetObjectHWNDToObject(ObjectGetOwnerHWND(ObjPolyline))
        PointsPline = ObjPolyline.Coordinates
        PolylineNew = ActiveSpace.AddLightWeightPolyline(PointsPline)
        Return PolylineNew
' Reached only on error because the Return above skips it. The function then returns Nothing.
tryerr:
        MsgBox(Err.Description)
        Err.Clear()
    End Function

    ''' <summary>
    ''' Копирование полилинии по точкам в блок
    ''' </summary>
    ''' <param name="ObjPolyline">Объект полилинии</param>
    ''' <returns>Возвращает объект</returns>
    Public Function PolylineCopyByPointInBlock(ObjPolyline, ObjBlock)
        On Error GoTo tryerr
        Dim PointsPline, PolylineNew
        PointsPline = ObjPolyline.Coordinates
        PolylineNew = ObjBlock.AddLightWeightPolyline(PointsPline)
        Return PolylineNew
tryerr:
        MsgBox(Err.Description)
        Err.Clear()
    End Function

    ''' <summary>
    '''Обратное направление полилинии
    ''' </summary>
    ''' <param name="ObjPolyline">Объект полилинии, через ObjectNameFilterObj</param>
    Public Function PolylineReversePoint(ObjPolyline)
        Dim index As Integer = 0, i As Integer
        On Error GoTo tryerr
        Dim ActiveSpace, PointsPline, PolylineNew
        ActiveSpace = GetObjectHWNDToObject(ObjectGetOwnerHWND(ObjPolyline))
        PointsPline = ObjPolyline.Coordinates
        ' Coordinates are flat x,y pairs. Example: (x0,y0,x1,y1,x2,y2) becomes
        ' (x2,y2,x1,y1,x0,y0). i points at a y and i-1 at its x, so each pair keeps x before y.
        Dim temp(UBound(PointsPline)) As Double
        Dim stepPoint As Integer = 2
        For i = UBound(PointsPline) To LBound(PointsPline) Step -stepPoint
            temp(index + 1) = PointsPline(i)
            temp(index) = PointsPline(i - 1)
            index += stepPoint
        Next i
        PolylineNew = ActiveSpace.AddLightWeightPolyline(temp)
        PolylineNew.Closed = ObjPolyline.Closed
        PolylineNew.Layer = ObjPolyline.Layer
        PolylineNew.Color = ObjPolyline.Color
        PolylineNew.Linetype = ObjPolyline.Linetype
        'Обратные выступы полилинии если они есть
        Dim lastBulge As Integer = (UBound(PointsPline) - 1) / 2 - 1
        For i = 0 To lastBulge
            ' Reversing the direction flips each arc's sweep, so the bulge is negated. The segment
            ' order is also mirrored: new segment 0 takes old segment 1.
            PolylineNew.SetBulge(i, -ObjPolyline.GetBulge(lastBulge - i))
        Next i
        If ObjPolyline.Closed Then PolylineNew.SetBulge(lastBulge + 1, -ObjPolyline.GetBulge(lastBulge + 1))
        ' The source is deleted only after the new polyline and its bulges exist; an earlier error
        ' leaves it in place.
        ObjPolyline.Delete()
        Return PolylineNew
tryerr:
        MsgBox(Err.Description)
        Err.Clear()
    End Function
    '==========================================

    'CANNOSCALE
    Public Function GetVariableCANNOSCALE() As String
        On Error Resume Next
        GetVariableCANNOSCALE = ThisDrawing.GetVariable("CANNOSCALE")
    End Function
    Public Sub SetVariableCANNOSCALE(CANNOSCALE As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 2
                ' Here the scale is sent as command text after the command name rather than
                ' through SetVariable.
                Dim command = "GSCALE" & vbCrChr13 & CANNOSCALE
                SendCommand(command)
            Case 4
                ' This program is given GSCALE instead of CANNOSCALE.
                ThisDrawing.SetVariable("GSCALE", CANNOSCALE) 'Пробный
            Case Else
                ThisDrawing.SetVariable("CANNOSCALE", CANNOSCALE)
        End Select
    End Sub

    'Текущий Цвет объекта
    Public Function GetVariableCECOLOR() As String
        On Error Resume Next
        GetVariableCECOLOR = ThisDrawing.GetVariable("CECOLOR")
    End Function
    Public Sub SetVariableCECOLOR(CECOLOR As Short)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 2
                Dim command = "CECOLOR" & vbCrChr13 & CECOLOR
                SendCommand(command)
            Case 4
                ' This program gets the color as an Integer; the others get text, so 1 becomes
                ' "1".
                ThisDrawing.SetVariable("CECOLOR", CInt(CECOLOR))
            Case Else
                ThisDrawing.SetVariable("CECOLOR", CStr(CECOLOR))
        End Select
    End Sub

    'Текущий Тип линии  объекта
    Public Function GetVariableCELTYPE() As String
        On Error Resume Next
        GetVariableCELTYPE = ThisDrawing.GetVariable("CELTYPE")
    End Function
    Public Sub SetVariableCELTYPE(CELTYPE As String)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                ThisDrawing.SetVariable("CELTYPE", CELTYPE)
            Case Else
                ThisDrawing.SetVariable("CELTYPE", CELTYPE)
        End Select
    End Sub

    'Текущая Толщина линий объекта
    Public Function GetVariableCELWEIGHT() As String
        On Error Resume Next
        GetVariableCELWEIGHT = ThisDrawing.GetVariable("CELWEIGHT")
    End Function
    Public Sub SetVariableCELWEIGHT(CELWEIGHT As Short)
        On Error Resume Next
        Select Case AppMarkaCAD
            Case 4
                ' Widened to Integer here; other programs receive the Short unchanged.
                ThisDrawing.SetVariable("CELWEIGHT", CInt(CELWEIGHT))
            Case Else
                ThisDrawing.SetVariable("CELWEIGHT", CELWEIGHT)
        End Select
    End Sub
End Module
