' Records one viewport as a print frame. It measures the object's bounding box and derives a
' scale, and only when that scale is nonzero fills the SpisokLWPOLYLINE slot at index
' NomerLWPOLYLINE with the corners, size, type, scale, layer, handle and layout, then advances
' NomerLWPOLYLINE. The shared list must already have a slot at that index.
Imports jalrorio.ModulAPICAD
Imports jalrorio.ModulAPIPublic

Module FormPrintModulPoiskDobavitViewport
    Public Sub DobavitViewport(ObiektObrabotki As Object, PoiskGde As Integer)
        ' On Error Resume Next

        Dim BoundingBoxObject = GetBoundingBox(ObiektObrabotki)

        Dim MashtabRamki = ProverkaMashtab(BoundingBoxObject, BoundingBoxObject.Width, BoundingBoxObject.Height)
        ' A scale of 0 leaves the slot untouched and the counter unchanged, so the next recorded
        ' frame reuses the same index.
        If MashtabRamki = 0 Then Exit Sub

        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = BoundingBoxObject.PointX1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = BoundingBoxObject.PointY1
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = BoundingBoxObject.PointX2
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = BoundingBoxObject.PointY2
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = BoundingBoxObject.PointX3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = BoundingBoxObject.PointY3
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = BoundingBoxObject.PointX4
        SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = BoundingBoxObject.PointY4
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = BoundingBoxObject.Width
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = BoundingBoxObject.Height
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = TypObjRamka.Viewport
        SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabRamki
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = ObiektObrabotki.Layer

        Dim RamkaHWND = ObjectGetObjectHWND(ObiektObrabotki)
        SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = RamkaHWND

        Dim LayoutName As String
        Dim LayoutTab As String

        ' PoiskGde = 1 means model space, whose layout name and tab are fixed; any other value
        ' looks up the owning layout through the object's owner handle.
        If PoiskGde = 1 Then
            LayoutName = "Model"
            LayoutTab = "0"
        Else
            Dim LayoutHWND = ObjectGetOwnerHWND(ObiektObrabotki)
            LayoutName = LayoutGetNameLayoutByObjectHWND(LayoutHWND)
            LayoutTab = LayoutGetTabOrderByObjectHWND(LayoutHWND)
        End If

        SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = LayoutName
        SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = LayoutTab
        ' The counter moves only after every field is set, so each successful call fills exactly
        ' one slot.
        NomerLWPOLYLINE += 1

    End Sub
End Module
