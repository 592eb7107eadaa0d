Partial Module ModulAPICAD

    ''' <summary>
    ''' АПИ КАД. Функция проверяет наличие блока в БД чертежа.
    ''' </summary>
    ''' <param name="NameBlock">Имя блока.</param>
    ''' <returns>Возвращаемое значение булево: True или False.</returns>
    Public Function BlockTablEst(NameBlock As String) As Boolean
        ' If the lookup raises an error, execution continues with ObjBlock still Nothing, so a
        ' missing block yields False instead of an exception.
        On Error Resume Next
        Dim ObjBlock
        ObjBlock = ThisDrawing.Blocks.Item(NameBlock)
        If Not ObjBlock Is Nothing Then Return True Else Return False
    End Function

    ''' <summary>
    ''' АПИ КАД. Получение объекта блока по его имени.
    ''' </summary>
    ''' <param name="NameBlock">Имя блока.</param>
    ''' <returns>Возвращает объект блока или ничего (Nothing).</returns>
    Public Function BlockGetObjectByName(ByVal NameBlock As String)
        On Error Resume Next
        Dim Block
        ' Both branches look the block up by name; only AppMarkaCAD = 3 uses the explicit Item
        ' call. A missing name leaves Block as Nothing.
        If AppMarkaCAD = 3 Then
            Block = ThisDrawing.Blocks.Item(NameBlock)
        Else
            Block = ThisDrawing.Blocks(NameBlock)
        End If
        Return Block
    End Function

    ''' <summary>
    ''' АПИ КАД. Вставка блока в активное пространство чертежа.
    ''' </summary>
    ''' <param name="InsertPoint">Координаты точки вставки блока.</param>
    ''' <param name="NameBlock">Имя блока вставки.</param>
    ''' <param name="Scale">Коэффициент масштабирования.</param>
    ''' <param name="RotateAngle">Угол поворота.</param>
    ''' <returns>Созданный блок.</returns>
    Public Function BlockInsertActiveSpace(ByVal InsertPoint() As Double, ByVal NameBlock As String, _
                                    ByVal Scale As Double, ByVal RotateAngle As Double)
        On Error Resume Next
        Dim ObjBlock
        ' ActiveSpace = 1 inserts into model space; any other value inserts into paper space.
        If ThisDrawing.ActiveSpace = 1 Then
            ' The same Scale is passed for X, Y and Z, so the block is always scaled uniformly.
            ObjBlock = ThisDrawing.ModelSpace.InsertBlock(InsertPoint, NameBlock, Scale, Scale, Scale, RotateAngle)
        Else : ObjBlock = ThisDrawing.PaperSpace.InsertBlock(InsertPoint, NameBlock, Scale, Scale, Scale, RotateAngle)
        End If
        Return ObjBlock
    End Function

    ''' <summary>
    ''' АПИ КАД. Прикрепление внешней ссылки на рисунок в активном пространстве чертежа.
    ''' </summary>
    ''' <param name="PolniiPutFaila">Полный путь к файлу рисунка.</param>
    ''' <param name="XrefName">Имя внешней ссылки.</param>
    ''' <param name="InsertPoint">Точка вставки.</param>
    ''' <param name="Scale">Коэффициент масштабирования.</param>
    ''' <param name="RotateAngle">Угол поворота.</param>
    ''' <param name="XrefType">Тип прикрепления внешней ссылки.</param>
    ''' <returns>Новая внешняя ссылка.</returns>
    Public Function BlockAttachExternalReferenceInsertActiveSpace(ByVal PolniiPutFaila As String, ByVal XrefName As String, _
                                                                  ByVal InsertPoint() As Double, ByVal Scale As Double, _
                                                                  ByVal RotateAngle As Double, ByVal XrefType As Boolean)
        On Error Resume Next
        Dim ObjBlock
        If ThisDrawing.ActiveSpace = 1 Then
            ' XrefType is passed through unchanged as the last argument of the attach call.
            ObjBlock = ThisDrawing.ModelSpace.AttachExternalReference(PolniiPutFaila, XrefName, InsertPoint, Scale, Scale, Scale, RotateAngle, XrefType)
        Else : ObjBlock = ThisDrawing.PaperSpace.AttachExternalReference(PolniiPutFaila, XrefName, InsertPoint, Scale, Scale, Scale, RotateAngle, XrefType)
        End If
        Return ObjBlock
    End Function

    ''' <summary>
    ''' АПИ КАД. Добавление растрового рисунка в активное пространство чертежа.
    ''' </summary>
    ''' <param name="PolniiPutFaila">Полный путь к файлу рисунка.</param>
    ''' <param name="InsertPoint">Координаты точки вставки.</param>
    ''' <param name="Scale">Коэффициент масштабирования.</param>
    ''' <param name="RotateAngle">Угол поворота.</param>
    ''' <returns>Добавленный растр.</returns>
    Public Function BlockAddRasterActiveSpace(ByVal PolniiPutFaila As String, ByVal InsertPoint() As Double, _
                                             ByVal Scale As Double, ByVal RotateAngle As Double)
        On Error Resume Next
        Dim ObjBlock
        If ThisDrawing.ActiveSpace = 1 Then
            ' AddRaster takes a single scale factor, unlike InsertBlock.
            ObjBlock = ThisDrawing.ModelSpace.AddRaster(PolniiPutFaila, InsertPoint, Scale, RotateAngle)
        Else : ObjBlock = ThisDrawing.PaperSpace.AddRaster(PolniiPutFaila, InsertPoint, Scale, RotateAngle)
        End If
        Return ObjBlock
    End Function

    ''' <summary>
    ''' АПИ КАД. Вставка блока в активное пространство чертежа.
    ''' </summary>
    ''' <param name="PointX">Координаты точки вставки по оси Х</param>
    ''' <param name="PointY">Координаты точки вставки по оси У</param>
    ''' <param name="Name">Имя блока.</param>
    ''' <returns>Возвращаемое значение объект: блок или ничего (Nothing).</returns>
    Public Function AddBLOK(ByVal PointX As Double, PointY As Double, ByVal Name As String)
        On Error Resume Next
        ' Fixed scale 1 and rotation X = 0; only the position comes from the caller.
        Dim Scale As Double = 1, X As Double = 0
        Dim ObjBlock
        Dim point(2) As Double
        ' Z is always 0, so the block is placed in the XY plane, e.g. (10, 5) becomes (10, 5, 0).
        point(0) = PointX : point(1) = PointY : point(2) = 0
        If ThisDrawing.ActiveSpace = 1 Then
            ObjBlock = ThisDrawing.ModelSpace.InsertBlock(point, Name, Scale, Scale, Scale, X)
        Else : ObjBlock = ThisDrawing.PaperSpace.InsertBlock(point, Name, Scale, Scale, Scale, X)
        End If
        Return ObjBlock
    End Function

    ''' <summary>
    ''' АПИ КАД. Проверяет, что блок является внешней ссылкой.
    ''' </summary>
    ''' <param name="NameBlock">Имя блока.</param>
    ''' <returns>Возвращаемое значение булево: True или False.</returns>
    Public Function BlockEtoVnechniaSsilka(ByVal NameBlock As String) As Boolean
        On Error Resume Next
        ' If the block is missing or the property cannot be read, the error is skipped and flag
        ' keeps its default False.
        Dim flag As Boolean = ThisDrawing.Blocks(NameBlock).IsXRef
        Return flag
    End Function

    ''' <summary>
    ''' АПИ КАД. Удаление блока из БД чертежа по имени.
    ''' </summary>
    ''' <param name="NameBlock">Имя блока.</param>
    Public Function BlocksTableDeleteByName(ByVal NameBlock As String) As Boolean
        Try
            Dim Block = ThisDrawing.Blocks.Item(NameBlock)
            ' True only when Delete returns without error; an exception from the lookup or from
            ' Delete goes to the Catch and gives False.
            If Not Block Is Nothing Then Block.Delete() : Return True Else Return False
        Catch ex As Exception : Return False
        End Try
    End Function

    ''' <summary>
    ''' АПИ КАД. Добавление в блок полилинии с вершинами облегченной полилинии.
    ''' </summary>
    ''' <param name="Block">Объект блока.</param>
    ''' <param name="Points">Координаты точек.</param>
    ''' <param name="NanoPoints">Координаты точек. Работает только в наноКАД. Для исключения ошибок дополнительный параметр.</param>
    ''' <param name="Closed">Флаг замкнутости полилинии.</param>
    ''' <param name="NameLayer">Имя слоя полилинии.</param>
    ''' <param name="NameColor">Цвет полилинии.</param>
    ''' <param name="Linetype">Тип линии.</param>
    ''' <param name="TolchinaLinii">Толщина линии полилинии.</param>
    ''' <returns>Созданный объект.</returns>
    Public Function BlockAddPolyline(ByVal Block As Object, ByVal Points() As Double, ByVal NanoPoints As String, ByVal Closed As Boolean,
                        ByVal NameLayer As String, ByVal NameColor As String, ByVal Linetype As String, ByVal TolchinaLinii As String)
        On Error Resume Next
        Dim ObjSwrds
        ' Only Case 2 below version 2020 reads NanoPoints and ignores Points. Case 4 below 2021
        ' returns Nothing without creating anything.
        Select Case AppMarkaCAD
            Case 2
                If AppCADVersia < 2020 Then
                    ObjSwrds = Block.AddLightWeightPolyline(ThisDrawing.Utility.CreateTypedArrayFromJSArray(5, NanoPoints))
                Else : ObjSwrds = Block.AddLightWeightPolyline(Points)
                End If
            Case 4
                If AppCADVersia < 2021 Then Return Nothing
                ObjSwrds = Block.AddLightWeightPolyline(Points)
            Case Else : ObjSwrds = Block.AddLightWeightPolyline(Points)
        End Select
        ' If creation failed, ObjSwrds is Nothing, each property set below raises an error that is
        ' skipped, and Nothing is returned.
        ObjSwrds.Closed = Closed
        ' An empty string leaves that property at the value the new object gets by default.
        If NameLayer <> "" Then ObjSwrds.Layer = NameLayer
        If NameColor <> "" Then ObjSwrds.Color = NameColor
        If Linetype <> "" Then ObjSwrds.Linetype = Linetype
        ' Every AppMarkaCAD value falls into Case Else, so the line weight is always converted and
        ' set when given.
        Select Case AppMarkaCAD
            Case Else : If TolchinaLinii <> "" Then ObjSwrds.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
        End Select
        Return ObjSwrds
    End Function

    ''' <summary>
    ''' АПИ КАД. Добавление в блок отрезка.
    ''' </summary>
    ''' <param name="ObjBlock">Объект блока, в который добавляется линия.</param>
    ''' <param name="StartX">Координаты начальной точки по оси Х.</param>
    ''' <param name="StartY">Координаты начальной точки по оси У.</param>
    ''' <param name="EndX">Координаты конечной точки по оси Х.</param>
    ''' <param name="EndY">Координаты конечной точки по оси У.</param>
    ''' <param name="NameLayer">Имя слоя линии.</param>
    ''' <param name="NameColor">Цвет линии.</param>
    ''' <param name="Linetype">Тип линии.</param>
    ''' <param name="TolchinaLinii">Толщина линии.</param>
    ''' <returns>Созданный объект.</returns>
    Public Function BlockAddLine(ByVal ObjBlock As Object, ByVal StartX As Double, ByVal StartY As Double, ByVal EndX As Double, ByVal EndY As Double, _
                            ByVal NameLayer As String, ByVal NameColor As String, ByVal Linetype As String, ByVal TolchinaLinii As String)
        On Error Resume Next
        Dim StartPoint(2) As Double, EndPoint(2) As Double
        StartPoint(0) = StartX : StartPoint(1) = StartY : StartPoint(2) = 0
        EndPoint(0) = EndX : EndPoint(1) = EndY : EndPoint(2) = 0
        ' A Nothing block returns Nothing before any line is created; the point arrays above are
        ' filled either way.
        If ObjBlock Is Nothing Then Return Nothing
        Dim ObjSwrds = ObjBlock.AddLine(StartPoint, EndPoint)
        If NameColor <> "" Then ObjSwrds.Color = NameColor
        If Linetype <> "" Then ObjSwrds.Linetype = Linetype
        If TolchinaLinii <> "" Then ObjSwrds.Lineweight = ConvertTolchinaLinii(TolchinaLinii)
        If NameLayer <> "" Then ObjSwrds.Layer = NameLayer
        Return ObjSwrds
    End Function

End Module
