''' <summary>
''' Copies block references whose name matches *Siberia.Format* onto a helper layer named
''' ReversSiberiaFormat, explodes the copies layout by layout, and can erase them again.
''' SubStartSPDSExtension selects the blocks together with objects whose group code 302 equals
''' "Лист". Before copying, it erases old helper objects through SubOchistitSloiSPDSExtension, which
''' hands each chosen layout to SubVListahOchistitSloiSPDSExtension. The FormPrint checkboxes
''' Check_VModeli and Check_VListe pick the layouts in both passes: only Model, only the other
''' layouts, or every layout when both boxes are in the same state.
''' FunctionPoluchitSloiRamkiSPDSExtension returns the layer of a matching block found inside a
''' rectangle, and every routine runs under On Error Resume Next, so a failing step is skipped
''' silently.
''' </summary>
Module ModulSPDSExtension


    ''' <summary>
    ''' Builds one drawing-wide selection, then for each chosen layout copies the selected objects
    ''' owned by that layout, moves the copies to the helper layer and explodes them;
    ''' SpisokDostupnihSloev is used as the layer (code 8) value in both filter branches.
    ''' </summary>
    Sub SubStartSPDSExtension(ByVal SpisokDostupnihSloev As String)
        On Error Resume Next
        Dim SpisokPechati As Object = GetSelectionSetsRandomNameAdd(True)
        ' The filter is two parallel arrays of DXF group codes and values, grown one slot at a
        ' time, and each append resizes both so they stay the same length; with AppMarkaCAD not 5
        ' and an empty SpisokDostupnihSloev the list is <OR, (0 . 0), <AND, INSERT,
        ' *Siberia.Format*, AND>, <AND, 302 "Лист", AND>, OR>, which is 10 entries, and a
        ' non-empty layer list adds one code-8 pair per branch for 12.
        Dim Massive1ParamSelect(0) As Short
        Dim Massive2ParamSelect(0) As Object
        Massive1ParamSelect(0) = -4
        Massive2ParamSelect(0) = "<OR"

        ' Unless AppMarkaCAD is 5, a pair with code 0 and value 0 is added as an extra alternative
        ' inside the OR group.
        If AppMarkaCAD <> 5 Then
            ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
            ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
            Massive1ParamSelect(UBound(Massive1ParamSelect)) = 0
            Massive2ParamSelect(UBound(Massive2ParamSelect)) = 0
        End If
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "<AND"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = 0
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "INSERT"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = 2
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "*Siberia.Format*"
        ' An empty SpisokDostupnihSloev leaves out the layer test, so matches on any layer
        ' qualify; the second branch follows the same rule.
        If SpisokDostupnihSloev <> "" Then
            ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
            ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
            Massive1ParamSelect(UBound(Massive1ParamSelect)) = 8
            Massive2ParamSelect(UBound(Massive2ParamSelect)) = SpisokDostupnihSloev
        End If
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "AND>"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "<AND"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = 302
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "Лист"
        If SpisokDostupnihSloev <> "" Then
            ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
            ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
            Massive1ParamSelect(UBound(Massive1ParamSelect)) = 8
            Massive2ParamSelect(UBound(Massive2ParamSelect)) = SpisokDostupnihSloev
        End If
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "AND>"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "OR>"
        ' Mode 5 selects across the whole drawing, every layout at once, so the objects are split
        ' by owner layout further down.
        SpisokPechati.Select(5, , , Massive1ParamSelect, Massive2ParamSelect)

        ' With no match the sub exits before the helper layer is created or old copies are erased.
        If SpisokPechati.Count = 0 Then Exit Sub
        Dim OWNER_HWND As String
        Dim NameOWNER_HWND As String

        ' Ensures the helper layer exists, then erases copies left by an earlier run on the chosen
        ' layouts, so repeating the command does not stack duplicates.
        LayerAdd("ReversSiberiaFormat", False, False, False, "1", "", False, True)
        SubOchistitSloiSPDSExtension()

        For Each adoLayout In ThisDrawing.Layouts
            ' Sized for the worst case, where every selected object sits on this layout, and
            ' declared inside the loop so each layout starts empty; Count is at least 1 here, so
            ' the bound is never negative.
            Dim мАдресаЭлементовПереноса(SpisokPechati.Count - 1) As Object

            Dim curdoc = AppCAD.ActiveDocument
            Dim NameLayoutTek As String = adoLayout.Name
            If FormPrint.Check_VModeli.Checked = True And FormPrint.Check_VListe.Checked = False Then
                If NameLayoutTek <> "Model" Then Continue For
            End If
            If FormPrint.Check_VModeli.Checked = False And FormPrint.Check_VListe.Checked = True Then
                If NameLayoutTek = "Model" Then Continue For
            End If

            Dim NameLayout As String = adoLayout.name
            ' Makes the layout current before its copies are made and the explode command is sent
            ' for it.
            LayoutActivateByName(NameLayout)

            Dim SchetST As Int32 = 0
            Dim _ЕстьЭлементыДляПереноса As Boolean = False
            For Each объект In SpisokPechati
                If объект Is Nothing Then Continue For
                ' The owner handle is mapped to a layout name, and only objects owned by the
                ' current layout are collected; for example, with 5 selected objects of which 2
                ' belong here, SchetST ends at 2.
                OWNER_HWND = ObjectGetOwnerHWND(объект)
                NameOWNER_HWND = LayoutGetNameLayoutByObjectHWND(OWNER_HWND)
                If adoLayout.Name = NameOWNER_HWND Then
                    мАдресаЭлементовПереноса(SchetST) = объект
                    SchetST = SchetST + 1
                    _ЕстьЭлементыДляПереноса = True
                End If
            Next

            If _ЕстьЭлементыДляПереноса = True Then
                ' Shrinks the array from Count slots to SchetST, for example from 5 to 2, so
                ' CopyObjects receives only the collected objects and no empty slots.
                ReDim Preserve мАдресаЭлементовПереноса(SchetST - 1)
                Dim ОбъектыДляПереноса = curdoc.CopyObjects(мАдресаЭлементовПереноса)
                Dim объект
                ' Only the copies move to the helper layer, so the source objects keep their layer
                ' and are not picked by the explode selection.
                For Each объект In ОбъектыДляПереноса
                    объект.Layer = "ReversSiberiaFormat"
                Next

                ' The LISP string pre-selects every object on this layout tab (410) that lies on
                ' the helper layer (8) and runs explode on that pick-first set; for Model it reads
                ' (sssetfirst nil (ssget "_X" '((410 . "Model") (8 . "ReversSiberiaFormat"))))
                ' _.explode.
                Dim Command As String = "(sssetfirst nil (ssget " & Chr(34) & "_X" & Chr(34) & " '((410 . " & Chr(34) & NameLayoutTek & Chr(34) & ") (8 . " & Chr(34) & "ReversSiberiaFormat" & Chr(34) & ")))) _.explode"
                SendCommand(Command)
            End If
        Next
        ' Empties the selection set once all layouts are done; the set itself is not deleted here,
        ' unlike in FunctionPoluchitSloiRamkiSPDSExtension.
        SpisokPechati.Clear()
    End Sub


    ''' <summary>
    ''' Calls LayerAdd on the same helper layer as SubStartSPDSExtension but with a different set of
    ''' flag arguments; no drawing objects are selected or changed.
    ''' </summary>
    Sub SubPokazatSloiSPDSExtension()
        On Error Resume Next
        LayerAdd("ReversSiberiaFormat", True, False, False, "", "", True, True)
    End Sub

    ''' <summary>
    ''' Deletes helper-layer objects only on the layouts the checkboxes pick. With both boxes
    ''' checked or both unchecked, every layout is cleaned.
    ''' </summary>
    Sub SubOchistitSloiSPDSExtension()
        On Error Resume Next
        ' This drawing-wide selection only tests whether any helper-layer object exists, and an
        ' empty result skips all layout switching.
        Dim SpisokPechati As Object = GetSelectionSetsRandomNameAdd(True)
        Dim Massive1ParamSelect(0) As Short
        Dim Massive2ParamSelect(0) As Object
        Massive1ParamSelect(0) = 8
        Massive2ParamSelect(0) = "ReversSiberiaFormat"
        SpisokPechati.Select(5, , , Massive1ParamSelect, Massive2ParamSelect)
        If SpisokPechati.Count = 0 Then Exit Sub

        If FormPrint.Check_VModeli.Checked = True And FormPrint.Check_VListe.Checked = False Then
            ' In the Model-only case no layout is activated before cleaning.
            SubVListahOchistitSloiSPDSExtension("Model")
        End If

        If FormPrint.Check_VModeli.Checked = False And FormPrint.Check_VListe.Checked = True Then
            Dim adoLayout As Object
            Dim NameLayoutTek As String

            For Each adoLayout In ThisDrawing.Layouts
                NameLayoutTek = adoLayout.Name
                ' Each non-Model layout with a non-empty name is made current before its helper
                ' objects are erased.
                If NameLayoutTek <> "Model" And NameLayoutTek <> "" Then LayoutActivateByName(adoLayout.name) : SubVListahOchistitSloiSPDSExtension(NameLayoutTek)
            Next
        End If

        ' Equal checkbox states, both on or both off, clean every named layout, Model included.
        If FormPrint.Check_VModeli.Checked = FormPrint.Check_VListe.Checked Then
            Dim adoLayout As Object
            Dim NameLayoutTek As String

            For Each adoLayout In ThisDrawing.Layouts
                NameLayoutTek = adoLayout.Name
                If NameLayoutTek <> "" Then LayoutActivateByName(adoLayout.name) : SubVListahOchistitSloiSPDSExtension(NameLayoutTek)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Erases helper-layer objects on one layout tab only; both pairs, layer 8 and layout 410, must
    ''' match, because a filter without operators joins its pairs with AND, so NameVkladka "Model"
    ''' removes only model-space copies.
    ''' </summary>
    Sub SubVListahOchistitSloiSPDSExtension(ByVal NameVkladka As String)
        On Error Resume Next
        Dim SpisokPechati As Object = GetSelectionSetsRandomNameAdd(True)
        Dim Massive1ParamSelect(1) As Short
        Dim Massive2ParamSelect(1) As Object

        Massive1ParamSelect(0) = 8
        Massive2ParamSelect(0) = "ReversSiberiaFormat"
        Massive1ParamSelect(1) = 410
        Massive2ParamSelect(1) = NameVkladka
        SpisokPechati.Select(5, , , Massive1ParamSelect, Massive2ParamSelect)
        If SpisokPechati.Count = 0 Then Exit Sub
        ' Erase removes the selected objects from the drawing, not just from the set.
        SpisokPechati.Erase()
    End Sub


    ''' <summary>
    ''' Uses the first filter branch of SubStartSPDSExtension without the 302 branch or layer test,
    ''' which gives 7 entries when AppMarkaCAD is not 5; corners (420, 297) and (0, 0) become MaxRam
    ''' {420, 297, 0} and MinRam {0, 0, 0}, so z is always 0.
    ''' </summary>
    Function FunctionPoluchitSloiRamkiSPDSExtension(ByVal MaxUgolTochkaX As Double, ByVal MaxUgolTochkaY As Double, ByVal MinUgolTochkaX As Double, ByVal MinUgolTochkaY As Double) As String
        On Error Resume Next
        Dim MinRam(2) As Double
        Dim MaxRam(2) As Double
        ' An empty string is returned when nothing is found or a step fails before assignment.
        FunctionPoluchitSloiRamkiSPDSExtension = ""

        Dim SpisokPechati As Object = GetSelectionSetsRandomNameAdd(True)
        Dim Massive1ParamSelect(0) As Short
        Dim Massive2ParamSelect(0) As Object
        Massive1ParamSelect(0) = -4
        Massive2ParamSelect(0) = "<OR"
        If AppMarkaCAD <> 5 Then
            ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
            ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
            Massive1ParamSelect(UBound(Massive1ParamSelect)) = 0
            Massive2ParamSelect(UBound(Massive2ParamSelect)) = 0
        End If
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "<AND"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = 0
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "INSERT"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = 2
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "*Siberia.Format*"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "AND>"
        ReDim Preserve Massive1ParamSelect(0 To UBound(Massive1ParamSelect) + 1)
        ReDim Preserve Massive2ParamSelect(0 To UBound(Massive2ParamSelect) + 1)
        Massive1ParamSelect(UBound(Massive1ParamSelect)) = -4
        Massive2ParamSelect(UBound(Massive2ParamSelect)) = "OR>"
        MinRam(0) = MinUgolTochkaX
        MinRam(1) = MinUgolTochkaY
        MinRam(2) = 0
        MaxRam(0) = MaxUgolTochkaX
        MaxRam(1) = MaxUgolTochkaY
        MaxRam(2) = 0
        SpisokPechati.Select(ParamMode.Mode1Ramka, MinRam, MaxRam, Massive1ParamSelect, Massive2ParamSelect)
        Dim obj
        For Each obj In SpisokPechati
            If obj Is Nothing Then Continue For
            ' Each hit overwrites the result, so with several blocks in the rectangle the last one
            ' iterated wins.
            FunctionPoluchitSloiRamkiSPDSExtension = obj.Layer
        Next
        ' Delete removes the selection set itself once its objects have been read.
        SpisokPechati.Delete()
    End Function
End Module
