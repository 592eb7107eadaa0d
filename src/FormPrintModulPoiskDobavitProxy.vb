' Records a found proxy object as a frame entry in the shared SpisokLWPOLYLINE list, following the
' same steps as the polyline path. It takes the bounding-box corners and size, gets a scale from
' ProverkaMashtab, and looks up the layout name and tab number before advancing NomerLWPOLYLINE.
' Unlike polylines, the kind code is always 8 whatever the layer. The object's own handle is
' stored in three handle fields. A zero scale skips the object entirely.
Imports jalrorio.Module_API_Windows
Imports jalrorio.ModulAPICAD
Imports jalrorio.ModulAPIPublic
Imports jalrorio.ModulAPIPublicConstant
Imports jalrorio.ModulAPIPublicFunctions
Imports jalrorio.ModulAPIPublicTextBoxProdolg

Module FormPrintModulPoiskDobavitProxy

    Public Sub DobavitProxy(ByVal ObiektObrabotki As Object, ByVal PoiskGde As Integer)
        On Error Resume Next 'Обрабатываем неотслеживаемые ошибки
        'Находим координаты углов объекта
        Dim RectangleCoordiant As BoundingBox = ModulAPICAD.GetBoundingBox(ObiektObrabotki)

        Dim MashtabRamki As Double = ProverkaMashtab(RectangleCoordiant, RectangleCoordiant.Width, RectangleCoordiant.Height)
        ' Nothing is stored and the counter is unchanged when ProverkaMashtab returns 0, including
        ' when that call fails under resume-next.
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
        ' Fixed at 8 here, while the polyline path sets 7 or 1 depending on the layer name.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = 8
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabRamki
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektObrabotki.Layer
        Dim ObjectHWND As String = ModulAPICAD.ObjectGetObjectHWND(ObiektObrabotki)
        SpisokLWPOLYLINE(NomerLWPOLYLINE).ObjectHWND = ObjectHWND
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = ObjectHWND
        ' The same handle fills ObjectHWND, RamkaHWND and RamkaBlockHWND, so a reader of any of
        ' the three fields gets the proxy object itself.
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaBlockHWND = ObjectHWND
        'Запись объекта - Layout, НомерВкладки
        Dim NameLayoutObects As String
        Dim NomerVkladkaLayout As String
        If PoiskGde = 1 Then
            NameLayoutObects = "Model"
            NomerVkladkaLayout = "0"
        Else
            ' Outside model space, the layout name and tab order are found through the owner's
            ' handle, not the object's own.
            Dim ObjectHWNDOWNER As String = ModulAPICAD.ObjectGetOwnerHWND(ObiektObrabotki)
            NameLayoutObects = ModulAPICAD.LayoutGetNameLayoutByObjectHWND(ObjectHWNDOWNER)
            NomerVkladkaLayout = ModulAPICAD.LayoutGetTabOrderByObjectHWND(ObjectHWNDOWNER)
        End If
        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = NameLayoutObects
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladkaLayout


        ' Advancing only after every field is written leaves the counter pointing at the next free
        ' slot.
        NomerLWPOLYLINE = NomerLWPOLYLINE + 1

    End Sub

End Module
