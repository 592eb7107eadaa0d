''' <summary>
''' Copies the object in ZWCADVibranieObiektiBlock onto the ReversZWDynamicBlock layer, explodes the
''' copy and keeps only its polylines that are large enough, after first clearing that layer on
''' every layout so earlier runs leave nothing behind. ZWCADVibranieObiektiBlock must be set before
''' SubStartZWDynamicBlock runs, and On Error Resume Next makes both routines skip failing steps
''' silently.
''' </summary>
Module FormPrintModulZWDynamicBlock

    Public ZWCADVibranieObiektiBlock

    Sub SubStartZWDynamicBlock()
        On Error Resume Next

        LayerAdd("ReversZWDynamicBlock", False, False, False, "1", "", False, True)


        'ÔÅÐÅÊËÞ×ÀÅÌ ÂÊËÀÄÊÈ ÏÎ ÐÀÑÒÅÑ Â ÎÑÍÎÂÍÓÞ
        For Each sh In ThisDrawing.Layouts
            Dim imya = sh.Name

            'Î×ÈÙÀÅÌ ÏÎÑÒÐÎÅÍÍÓÞ ÂÊËÀÄÊÓ
            LayerVkladkaDeleteAllObject(imya, "ReversZWDynamicBlock")
        Next

        '' Â ÎÁÐÀÇÖÅÂÓÞ ÊÎÏÈÐÓÅÌ ÑÅÊÖÈÎÍÍÛÉ ÇÀÒÎ×ÊÓ ÊÀÊ ÁËÎÊ
        Dim xxx(0)
        ' CopyObjects takes an array, so the single object is wrapped in a one-element array.
        xxx(0) = ZWCADVibranieObiektiBlock

        Dim ss = AppCAD.ActiveDocument.CopyObjects(xxx)


        Dim ob
        For Each ob In ss
            ob.Layer = "ReversZWDynamicBlock"
            Dim obXP = ob.Explode
            ' The copy itself is erased once exploded, so only its parts remain.
            ob.Erase()

            For Each xxxObjekt In obXP
                Select Case xxxObjekt.ObjectName
                    Case "AcDbPolyline", "AcDb3dPolyline", "AcDb2dPolyline", "mcsPseudoPolyline"
                        Dim PT = GetBoundingBox(xxxObjekt)

                        ' A polyline goes if either side falls below MinRazmerVsehShablonov minus
                        ' 2; with 50, a 47 by 100 box is erased while a 48 by 48 box is kept.
                        If PT.Width < MinRazmerVsehShablonov - 2 Or PT.Height < MinRazmerVsehShablonov - 2 Then
                            xxxObjekt.Erase()
                        Else
                            xxxObjekt.Layer = "ReversZWDynamicBlock"
                        End If

                    Case Else
                        ' Every piece that is not one of the listed polyline kinds is discarded.
                        xxxObjekt.Erase()
                End Select
            Next

        Next

    End Sub

    Sub SubPokazatSloiZWDynamicBlock()
        On Error Resume Next

        LayerAdd("ReversZWDynamicBlock", True, False, False, "", "", True, True)
    End Sub

End Module
