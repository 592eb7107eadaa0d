''' <summary>
''' Stores the bounding frame of one drawing object as the next entry of the shared SpisokLWPOLYLINE
''' list at index NomerLWPOLYLINE, then advances that index. Objects whose scale check returns zero
''' add no entry. Layout name and tab number come either fixed as Model and "0" or from the object's
''' owner.
''' </summary>
Module FormPrintModulPoiskDobavitTable
    Public Sub DobavitTable(ByVal ObiektObrabotki As Object, ByVal PoiskGde As Integer)
        ' If a call fails, execution moves on to the next line. A failure inside ProverkaMashtab
        ' leaves MashtabRamki at 0, so the object is skipped.
        On Error Resume Next
        Dim Ramka As BoundingBox = GetBoundingBox(ObiektObrabotki)
        Dim MashtabRamki As Double = FormPrintModulPoisk.ProverkaMashtab(Ramka, Ramka.Width, Ramka.Height)
        If MashtabRamki = 0 Then
            Exit Sub
        Else
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX1 = Ramka.PointX1
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY1 = Ramka.PointY1
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX2 = Ramka.PointX2
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY2 = Ramka.PointY2
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX3 = Ramka.PointX3
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY3 = Ramka.PointY3
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointX4 = Ramka.PointX4
            SpisokLWPOLYLINE(NomerLWPOLYLINE).PointY4 = Ramka.PointY4
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaDlina = Ramka.Width
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaVisota = Ramka.Height
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaObject = CStr(10)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).MashtabRamki = MashtabRamki
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaLayerName = CStr(ObiektObrabotki.Layer)
            ' The object is its own frame, so one handle fills the object, frame and block handle
            ' fields.
            Dim ObjectHWND As String = ObjectGetObjectHWND(ObiektObrabotki)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).ObjectHWND = ObjectHWND
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaHWND = ObjectHWND
            SpisokLWPOLYLINE(NomerLWPOLYLINE).RamkaBlockHWND = ObjectHWND
            Dim LayoutName As String
            Dim NomerVkladka As String
            ' Any PoiskGde other than 1 resolves the layout through the owner's handle.
            If PoiskGde = 1 Then '//Если вставка в Model
                LayoutName = "Model"
                NomerVkladka = "0"
            Else
                Dim OwnerHWND As String = ObjectGetOwnerHWND(ObiektObrabotki)
                LayoutName = LayoutGetNameLayoutByObjectHWND(OwnerHWND)
                NomerVkladka = LayoutGetTabOrderByObjectHWND(OwnerHWND)
            End If
            SpisokLWPOLYLINE(NomerLWPOLYLINE).LayoutName = LayoutName
            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerVkladka = NomerVkladka
            ' Advancing last means the next call fills the following slot.
            NomerLWPOLYLINE = NomerLWPOLYLINE + 1
        End If
    End Sub
End Module
