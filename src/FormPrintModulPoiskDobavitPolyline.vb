' Records a found CAD polyline as a frame entry in the shared SpisokLWPOLYLINE list at index
' NomerLWPOLYLINE, then advances that counter so the next call writes the following slot. The
' object's bounding box supplies four corner points and a size. ProverkaMashtab turns the box and
' its size into a scale, and a zero scale drops the object without touching the list. The layout
' name and tab number come either from model space or from the object's owner, as chosen by
' PoiskGde.
Imports jalrorio.Module_API_Windows
Imports jalrorio.ModulAPICAD
Imports jalrorio.ModulAPIPublic
Imports jalrorio.ModulAPIPublicConstant
Imports jalrorio.ModulAPIPublicFunctions
Imports jalrorio.ModulAPIPublicTextBoxProdolg

Module FormPrintModulPoiskDobavitPolyline

    Public Sub DobavitPolyline(ByVal ObiektObrabotki As Object, ByVal PoiskGde As Integer)
        On Error Resume Next 'Обрабатываем неотслеживаемые ошибки
        'Находим координаты углов полилинии
        Dim RectangleCoordiant As BoundingBox = ModulAPICAD.GetBoundingBox(ObiektObrabotki)

        Dim MashtabRamki As Double = ProverkaMashtab(RectangleCoordiant, RectangleCoordiant.Width, RectangleCoordiant.Height)
        ' A zero scale writes no entry and leaves the counter unchanged. Because errors resume at
        ' the next line, a failed scale lookup also leaves the value at 0 and ends here.
        If MashtabRamki = 0 Then Exit Sub
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = RectangleCoordiant.PointX1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = RectangleCoordiant.PointY1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = RectangleCoordiant.PointX2
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = RectangleCoordiant.PointY2
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = RectangleCoordiant.PointX3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = RectangleCoordiant.PointY3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = RectangleCoordiant.PointX4
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = RectangleCoordiant.PointY4

        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = RectangleCoordiant.Width
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = RectangleCoordiant.Height
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektObrabotki.Layer
        ' Only this exact layer name gets kind code 7; any other layer gets 1.
        If SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = "ReversSiberiaFormat" Then
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 7
        Else
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 1
        End If
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabRamki
        Dim ObjectHWND As String = ModulAPICAD.ObjectGetObjectHWND(ObiektObrabotki)
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = ObjectHWND
        'Запись объекта - Layout, НомерВкладки
        Dim NameLayoutObects As String
        Dim NomerVkladkaLayout As String
        ' A PoiskGde of 1 means a model-space search, so no owner lookup is made and the tab is
        ' fixed at "0".
        If PoiskGde = 1 Then
            NameLayoutObects = "Model"
            NomerVkladkaLayout = "0"
        Else
            Dim ObjectHWNDOWNER As String = ModulAPICAD.ObjectGetOwnerHWND(ObiektObrabotki)
            NameLayoutObects = ModulAPICAD.LayoutGetNameLayoutByObjectHWND(ObjectHWNDOWNER)
            NomerVkladkaLayout = ModulAPICAD.LayoutGetTabOrderByObjectHWND(ObjectHWNDOWNER)
        End If
        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = NameLayoutObects
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladkaLayout


        ' Incrementing last keeps the counter on the first unused slot.
        NomerLWPOLYLINE = NomerLWPOLYLINE + 1

    End Sub

End Module
