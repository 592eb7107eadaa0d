' Builds a frame outline from lines and two-vertex polylines whose lengths match the lengths
' stored in the template INI file. One of the two Get routines fills the shared
' GibridMassivPoiskDublikatov array, and SubStartGIBRIDOtrzkiVramki then reduces it to unique
' lengths. For each scale in ListSpisokMashtab, every length becomes a tolerance band, and the
' bands are combined into one LISP "or" test. For each chosen layout, LISP sent to the CAD copies
' matching lines onto the layer RevOtrezkiFormat, and SubDeleteDublicatOtrezkiVRamkiGIBRID then
' removes overlapping copies. Pedit then joins the remaining copies into polylines, and the same
' pass is repeated for two-vertex polylines.
Imports System.IO
Imports jalrorio.torvolio

Module ModulOtrezkiVRamkiGIBRID

    ''' <summary>
    ''' One length read from a template row. It is kept as text, so duplicate checks compare
    ''' strings: "100" and "100.0" count as different lengths.
    ''' </summary>
    Structure TypeGibridMassivPoiskDublikatov

        Dim Dlina As String
        Dim EtoDublicat As Boolean

    End Structure

    ''' <summary>
    ''' Shared between the Get routines, which fill and trim it, and SubStartGIBRIDOtrzkiVramki,
    ''' which reads it and sets EtoDublicat flags on it.
    ''' </summary>
    Public GibridMassivPoiskDublikatov() As TypeGibridMassivPoiskDublikatov

    Public Sub SubStartGIBRIDOtrzkiVramki()

        On Error Resume Next

        ZagruzkaNameProcess = Lang_PoiskOtrezkiCreatePolyline : ZagruzkaItemProgressBar = 0
        ZagruzkaDocName = "Get Massiv"
        ' One progress step for building the length list, plus four per layout (line copy, line
        ' join, polyline copy, polyline join). With 3 layouts the maximum is 1 + 12 = 13.
        ZagruzkaMaximum = 1 + 4 * ThisDrawing.Layouts.Count
        ZagruzkaFormShow = True

        Dim DopuskCD As Double
        DopuskCD = CDbl_Text(ParamFormNastrOtrezkiVRamki.Settings.Text_DopuskDlini.Value)
        Dim DopuskPrirachenie As String
        DopuskPrirachenie = CStr_TolkoTochka(CDbl_Text(ParamFormNastrOtrezkiVRamki.Settings.Text_DopuskPrirachenie.Value))

        If ParamFormNastrOtrezkiVRamki.Settings.Radio_UchetVseShablon.Value = True Then
            GetMassivVsehShablonovGibrid()
        Else
            GetMassivOdnogoShablonaGibrid()
        End If

        ' Sized for the worst case where every length is unique. It is trimmed to the real count V
        ' after the loop.
        Dim MassivGibridTemp(GibridMassivPoiskDublikatov.Length - 1) As Object
        Dim V As Integer = 0
        ' Keeps the first occurrence of each length and flags every later equal string as a
        ' duplicate. Entries equal to "0" are skipped. For example, {"50","0","50","20"} gives
        ' {"50","20"}.
        For i As Integer = 0 To GibridMassivPoiskDublikatov.Length - 1
            If GibridMassivPoiskDublikatov(i).Dlina <> "0" Then
                If GibridMassivPoiskDublikatov(i).EtoDublicat = False Then
                    MassivGibridTemp(V) = GibridMassivPoiskDublikatov(i).Dlina
                    V += 1
                    For j As Integer = i + 1 To GibridMassivPoiskDublikatov.Length - 1
                        If GibridMassivPoiskDublikatov(i).Dlina = GibridMassivPoiskDublikatov(j).Dlina Then
                            GibridMassivPoiskDublikatov(j).EtoDublicat = True
                        End If
                    Next
                End If
            End If
        Next
        ' If no nonzero length was read, V is 0, so this leaves an empty array and no bands are
        ' built.
        ReDim Preserve MassivGibridTemp(V - 1)
        ZagruzkaItemProgressBar += 1

        'Теперь в этом массиве все уникальные значения длинн отрезков

        Dim PoiskTextVRamki As String = ""
        Dim Dlina_ot_CD As String
        Dim Dlina_do_CD As String
        For j As Integer = 0 To ListSpisokMashtab.Count - 1
            Dim ValMasht As Double = ListSpisokMashtab(j)
            ' A zero scale would turn every band into (and (> l 0)(< l 0)), which matches nothing,
            ' so that scale is skipped.
            If ValMasht = 0 Then Continue For
            For i As Integer = 0 To MassivGibridTemp.Length - 1
                ' Band for one length at one scale. For example, length "100", tolerance 0.5 and
                ' scale 2 give bounds 199 and 201, so the clause is (and (> l 199)(< l 201)).
                Dlina_ot_CD = CStr_TolkoTochka(((CDbl_Text(MassivGibridTemp(i)) - DopuskCD) * ValMasht))
                Dlina_do_CD = CStr_TolkoTochka(((CDbl_Text(MassivGibridTemp(i)) + DopuskCD) * ValMasht))

                PoiskTextVRamki = PoiskTextVRamki & "(and (> l " & Dlina_ot_CD & ")" &
                                                    "(< l " & Dlina_do_CD & "))" & vbLfChr10
            Next
        Next

        'Making lisp
        ZagruzkaDocName = "Copy Line" : SubActivateCAD()
        ' PEDITACCEPT 1 lets pedit convert plain lines into polylines without prompting, which the
        ' Multiple Join step needs.
        SetVariablePEDITACCEPT(1)
        ' The old DRAWORDERCTL value is saved here and written back after the layout loop.
        Dim oldDRAWORDERCTL = GetVariableDRAWORDERCTL()
        SetVariableDRAWORDERCTL(0)
        Dim NameLayerVramka As String = "RevOtrezkiFormat"

        ' Makes sure the target layer exists before any copy command refers to it.
        LayerAdd(NameLayerVramka, True, False, False, 1, "30")
        For Each Layout As Object In ThisDrawing.Layouts
            Dim NameLayaut As String = Layout.Name
            ' If only the model check box is ticked, only Model is processed. If only the layout
            ' check box is ticked, Model is skipped. With both or neither ticked, every layout is
            ' processed.
            If FormPrint.Check_VModeli.Checked = True And FormPrint.Check_VListe.Checked = False Then
                If NameLayaut <> "Model" Then Continue For
            ElseIf FormPrint.Check_VModeli.Checked = False And FormPrint.Check_VListe.Checked = True Then
                If NameLayaut = "Model" Then Continue For
            End If
            LayoutActivateByName(NameLayaut)
            ' Clears results of an earlier run on this layout, so repeated runs do not stack
            ' copies.
            LayerVkladkaDeleteAllObject(NameLayaut, NameLayerVramka)
            Dim LispStr As String = "(sssetfirst nil nil)" & vbLfChr10
            ' ssget "_X" reads the whole drawing, filtered by DXF 0 (entity type LINE) and 410
            ' (layout name). Lines are measured from their start point (code 10) to their end
            ' point (code 11), and any line whose length is in no band is removed from the set
            ' with ssdel.
            LispStr = LispStr & "(if (setq ss (ssget " & Chr34 & "_X" & Chr34 & " '((0 . " & Chr34 & "LINE" & Chr34 & ")(410 . " & Chr34 & NameLayaut & Chr34 & "))))" & vbLfChr10
            LispStr = LispStr & "(repeat (setq i (sslength ss))" & vbLfChr10
            LispStr = LispStr & "(setq sn (ssname ss (setq i (1- i))))" & vbLfChr10
            LispStr = LispStr & "(setq l (distance (cdr (assoc 10 (entget sn))) (cdr (assoc 11 (entget sn)))))" & vbLfChr10
            LispStr = LispStr & "(if (or" & vbLfChr10
            LispStr = LispStr & PoiskTextVRamki
            LispStr = LispStr & ")" & vbLfChr10
            LispStr = LispStr & "()" & vbLfChr10
            LispStr = LispStr & "(ssdel sn ss)" & vbLfChr10
            LispStr = LispStr & ")))" & vbLfChr10
            LispStr = LispStr & "(if (/= ss nil)" & vbLfChr10
            ' Copies are made only when more than three matching segments remain on the layout.
            LispStr = LispStr & "(if (> (sslength ss) 3)" & vbLfChr10
            ' Depending on AppMarkaCAD, the set is either copied in place, moved to the layer and
            ' brought to the front, or passed to copytolayer.
            Select Case AppMarkaCAD

                Case 3, 5
                    LispStr = LispStr & "(command " & Chr34 & "_.copy" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "0,0" & Chr34 & " " & Chr34 & "0,0" & Chr34 & " " & Chr34 & "_.chprop" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "_LA" & Chr34 & " " & Chr34 & NameLayerVramka & Chr34 & " " & Chr34 & Chr34 & " " & Chr34 & "_.draworder" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "F" & Chr34 & ")" & vbLfChr10
                Case Else
                    LispStr = LispStr & "(command " & Chr34 & "_.copytolayer" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & NameLayerVramka & Chr34 & " " & Chr34 & "_exit" & Chr34 & ")" & vbLfChr10
            End Select
            LispStr = LispStr & ")"
            LispStr = LispStr & ")"
            SendCommand(LispStr)
            ZagruzkaItemProgressBar += 1

            ' Overlapping copies are removed before joining, so pedit gets one segment per
            ' position.
            SubDeleteDublicatOtrezkiVRamkiGIBRID(NameLayaut, NameLayerVramka, "LINE")

            'Объединяем на слое в один полилиний
            LispStr = "(sssetfirst nil nil)" & vbLfChr10
            ' This selection takes only the copies: LINE entities on the frame layer (code 8) of
            ' this layout.
            LispStr = LispStr & "(setq pp (ssget " & Chr34 & "_X" & Chr34 & " '((0 . " & Chr34 & "LINE" & Chr34 & ") (8 . " & Chr34 & NameLayerVramka & Chr34 & ")(410 . " & Chr34 & NameLayaut & Chr34 & "))))"
            LispStr = LispStr & "(if (/= pp nil)" & vbLfChr10
            LispStr = LispStr & "(if (> (sslength pp) 3)"
            ' Sets the copies' color to ByLayer, so they take the frame layer's color.
            LispStr = LispStr & "(command " & Chr34 & "._change" & Chr34 & " pp " & Chr34 & Chr34 & " " & Chr34 & "_Properties" & Chr34 & " " & Chr34 & "_Color" & Chr34 & " " & Chr34 & "ByLayer" & Chr34 & " " & Chr34 & Chr34 & ")"
            LispStr = LispStr & ")"
            LispStr = LispStr & ")"


            'Обьединение в полилиний
            LispStr = LispStr & "(if (/= pp nil)" & vbLfChr10
            LispStr = LispStr & "(if (> (sslength pp) 3)"

            Select Case AppMarkaCAD

                Case 3, 5
                    ' DopuskPrirachenie is passed as the join fuzz distance. It was formatted
                    ' once, before the layout loop.
                    LispStr = LispStr & "(command " & Chr34 & "_pedit" & Chr34 & " " & Chr34 & "_Multiple" & Chr34 & " pp " & Chr34 & Chr34 & " " & Chr34 & "_Join" & Chr34 & " " & DopuskPrirachenie & " " & Chr34 & Chr34 & ")"
                Case Else
                    LispStr = LispStr & "(command " & Chr34 & "_pedit" & Chr34 & " " & Chr34 & "_Multiple" & Chr34 & " pp " & Chr34 & Chr34 & " " & Chr34 & "_Join" & Chr34 & " " & DopuskPrirachenie & " " & Chr34 & Chr34 & ")"
            End Select

            LispStr = LispStr & ")"
            LispStr = LispStr & ")"
            ZagruzkaItemProgressBar += 1
            SendCommand(LispStr)


            LispStr = "(sssetfirst nil nil)" & vbLfChr10
            ' Second pass over LWPOLYLINE and POLYLINE entities with exactly two vertices (-4 "="
            ' with code 90 = 2). Their length comes from vla-get-Length, because they have no code
            ' 10/11 pair to measure.
            LispStr = LispStr & "(if (setq ss (ssget " & Chr34 & "_X" & Chr34 & " '((0 . " & Chr34 & "*POLYLINE" & Chr34 & ")(-4 . " & Chr34 & "=" & Chr34 & ") (90 . 2)(410 . " & Chr34 & NameLayaut & Chr34 & "))))" & vbLfChr10
            LispStr = LispStr & "(repeat (setq i (sslength ss))" & vbLfChr10
            LispStr = LispStr & "(setq sn (ssname ss (setq i (1- i))))" & vbLfChr10
            LispStr = LispStr & "(setq l (vla-get-Length (vlax-ename->vla-object sn)))" & vbLfChr10
            LispStr = LispStr & "(if (or" & vbLfChr10
            LispStr = LispStr & PoiskTextVRamki
            LispStr = LispStr & ")" & vbLfChr10
            LispStr = LispStr & "()" & vbLfChr10
            LispStr = LispStr & "(ssdel sn ss)" & vbLfChr10
            LispStr = LispStr & ")))" & vbLfChr10
            LispStr = LispStr & "(if (/= ss nil)" & vbLfChr10
            LispStr = LispStr & "(if (> (sslength ss) 3)" & vbLfChr10
            Select Case AppMarkaCAD

                Case 3, 5
                    LispStr = LispStr & "(command " & Chr34 & "_.copy" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "0,0" & Chr34 & " " & Chr34 & "0,0" & Chr34 & " " & Chr34 & "_.chprop" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "_LA" & Chr34 & " " & Chr34 & NameLayerVramka & Chr34 & " " & Chr34 & Chr34 & " " & Chr34 & "_.draworder" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & "F" & Chr34 & ")" & vbLfChr10
                Case Else
                    LispStr = LispStr & "(command " & Chr34 & "_.copytolayer" & Chr34 & " ss " & Chr34 & Chr34 & " " & Chr34 & NameLayerVramka & Chr34 & " " & Chr34 & "_exit" & Chr34 & ")" & vbLfChr10
            End Select
            LispStr = LispStr & ")"
            LispStr = LispStr & ")"
            SendCommand(LispStr)
            ZagruzkaItemProgressBar += 1

            ' With "POLYLINE", the duplicate filter is "*POLYLINE" with two vertices, matching the
            ' selection used in this pass.
            SubDeleteDublicatOtrezkiVRamkiGIBRID(NameLayaut, NameLayerVramka, "POLYLINE")

            'Объединяем на слое в один полилиний
            LispStr = "(sssetfirst nil nil)" & vbLfChr10
            ' The comma in the type filter matches either entity name.
            LispStr = LispStr & "(setq pp (ssget " & Chr34 & "_X" & Chr34 & " '((0 . " & Chr34 & "LWPOLYLINE,SPDSPSEUDOPOLYLINE" & Chr34 & ") (8 . " & Chr34 & NameLayerVramka & Chr34 & ")(410 . " & Chr34 & NameLayaut & Chr34 & "))))"
            LispStr = LispStr & "(if (/= pp nil)" & vbLfChr10
            LispStr = LispStr & "(if (> (sslength pp) 3)"
            LispStr = LispStr & "(command " & Chr34 & "._change" & Chr34 & " pp " & Chr34 & Chr34 & " " & Chr34 & "_Properties" & Chr34 & " " & Chr34 & "_Color" & Chr34 & " " & Chr34 & "ByLayer" & Chr34 & " " & Chr34 & Chr34 & ")"
            LispStr = LispStr & ")"
            LispStr = LispStr & ")"


            'Обьединение в полилиний
            LispStr = LispStr & "(if (/= pp nil)" & vbLfChr10
            LispStr = LispStr & "(if (> (sslength pp) 3)"

            LispStr = LispStr & "(command " & Chr34 & "_pedit" & Chr34 & " " & Chr34 & "_Multiple" & Chr34 & " pp " & Chr34 & Chr34 & " " & Chr34 & "_Join" & Chr34 & " " & DopuskPrirachenie & " " & Chr34 & Chr34 & ")"

            LispStr = LispStr & ")"
            LispStr = LispStr & ")"
            ZagruzkaItemProgressBar += 1
            SendCommand(LispStr)

            ' Regenerates the view so the new polylines appear before the next layout is
            ' activated.
            RegenActiveViewport()

        Next
        ' Runs even when an earlier command failed, because On Error Resume Next keeps execution
        ' going.
        SetVariableDRAWORDERCTL(oldDRAWORDERCTL)
        LayerActivate("0")
        ZagruzkaFormShow = False

    End Sub

    ''' <summary>
    ''' Deletes repeated segments on layer NameLayer of tab NameLayout. TypeObject "LINE" takes
    ''' lines, "POLYLINE" takes polylines with two vertices. Segments with the same end points
    ''' (rounded to 3 decimals, drawn in either direction) are duplicates: the first one stays,
    ''' the others are deleted.
    ''' </summary>
    Public Sub SubDeleteDublicatOtrezkiVRamkiGIBRID(ByVal NameLayout As String, ByVal NameLayer As String, ByVal TypeObject As String)

        On Error Resume Next

        ' The filter arrays start with code 0 (entity type) and grow in pairs. A LINE filter ends
        ' as codes {0,8,410}, and a POLYLINE filter ends as {0,-4,90,8,410}.
        Dim Sset As Object = GetSelectionSetsRandomNameAdd(True)
        Dim Fcode(0) As Short
        Dim Fdata(0) As Object
        Fcode(0) = 0
        Fdata(0) = TypeObject
        If TypeObject = "POLYLINE" Then
            Fdata(0) = "*POLYLINE"
            ReDim Preserve Fcode(UBound(Fcode) + 2), Fdata(UBound(Fdata) + 2)
            Fcode(UBound(Fcode) - 1) = -4 : Fdata(UBound(Fdata) - 1) = "="
            Fcode(UBound(Fcode)) = 90 : Fdata(UBound(Fdata)) = 2
        End If
        ReDim Preserve Fcode(UBound(Fcode) + 2), Fdata(UBound(Fdata) + 2)
        Fcode(UBound(Fcode) - 1) = 8 : Fdata(UBound(Fdata) - 1) = NameLayer
        Fcode(UBound(Fcode)) = 410 : Fdata(UBound(Fdata)) = NameLayout
        Dim FilterType1 As Integer = 5
        ' FilterType1 is the length passed to Select, and it depends on AppMarkaCAD.
        If AppMarkaCAD = 8 Or AppMarkaCAD = 7 Then FilterType1 = 11
        Sset.Select(FilterType1, , , Fcode, Fdata)
        ' With fewer than two objects there is nothing to compare.
        If Sset.Count < 2 Then Exit Sub

        Dim Otrezki(Sset.Count - 1) As Object
        Dim MassivOtrezkov(Sset.Count - 1) As ModulOtrezkiVRamki.TypeMassivPoiskDublikatov
        Dim ik As Integer = 0
        For Each Obj In Sset
            ' Skipped objects do not advance ik, so only the first ik slots of both arrays hold
            ' data.
            If Obj Is Nothing Then Continue For
            Dim sP, eP
            Dim Otvetchik As String = Obj.ObjectName
            If Otvetchik = "AcDbPolyline" Or Otvetchik = "AcDb2dPolyline" Or Otvetchik = "mcsPseudoPolyline" Then
                ' The first two vertices are taken as the segment ends, which holds because the
                ' filter admits only polylines with exactly two vertices.
                sP = Obj.Coordinate(0)
                eP = Obj.Coordinate(1)
            Else
                sP = Obj.StartPoint
                eP = Obj.EndPoint
            End If
            ' Rounding makes near-equal coordinates compare equal. For example, 10.0004 and 9.9996
            ' both become 10.
            Dim sX As Double = Math.Round(sP(0), 3), sY As Double = Math.Round(sP(1), 3)
            Dim eX As Double = Math.Round(eP(0), 3), eY As Double = Math.Round(eP(1), 3)
            ' The lower point goes first, so both directions give the same key.
            If sX > eX Or (sX = eX And sY > eY) Then
                Dim tX As Double = sX, tY As Double = sY
                sX = eX : sY = eY
                eX = tX : eY = tY
            End If
            Otrezki(ik) = Obj
            MassivOtrezkov(ik).sX = sX
            MassivOtrezkov(ik).sY = sY
            MassivOtrezkov(ik).eX = eX
            MassivOtrezkov(ik).eY = eY
            MassivOtrezkov(ik).EtoDublicat = False
            MassivOtrezkov(ik).Index = ik
            ik += 1
        Next

        ' Pairwise comparison over all collected segments, with cost growing with the square of
        ' their count. A segment already flagged is never used as a reference, so each group of
        ' duplicates keeps its first member.
        For i As Integer = 0 To ik - 1
            If MassivOtrezkov(i).EtoDublicat = True Then Continue For
            For j As Integer = i + 1 To ik - 1
                If MassivOtrezkov(j).EtoDublicat = False And MassivOtrezkov(i).sX = MassivOtrezkov(j).sX And MassivOtrezkov(i).sY = MassivOtrezkov(j).sY And MassivOtrezkov(i).eX = MassivOtrezkov(j).eX And MassivOtrezkov(i).eY = MassivOtrezkov(j).eY Then
                    MassivOtrezkov(j).EtoDublicat = True
                    ' Index maps the record back to its drawing object in Otrezki.
                    Otrezki(MassivOtrezkov(j).Index).Delete()
                End If
            Next
        Next

    End Sub

    Private Sub GetMassivVsehShablonovGibrid()

        On Error Resume Next

        ' Preallocated to 100001 slots and trimmed to the count read once loading finishes.
        ReDim GibridMassivPoiskDublikatov(100000)
        Dim ST = 0
        'Create Array
        Dim NameIniFile As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        ' Reads every template in the combo box. Each template is an INI section with rows keyed
        ' "0" to "299".
        For I1 As Integer = 0 To FormShablon.Combo_Shabloni.Items.Count - 1
            Dim NameShablon As String = FormShablon.Combo_Shabloni.Items(I1).ToString
            For I2 As Integer = 0 To 299
                Dim ReadStr = INI.IniGetString(NameIniFile, NameShablon, CStr(I2), "")
                ' Reading stops at the first row without the ";:;" separator, so a gap ends that
                ' template's list.
                If ReadStr.Contains(";:;") = True Then

                    Dim ReadStrArray() As String = ReadStr.Split(New String() {";:;"}, StringSplitOptions.None)

                    ' Fields 2 and 3 of each row are taken as two lengths, so each row adds two
                    ' entries.
                    GibridMassivPoiskDublikatov(ST).Dlina = ReadStrArray(2)
                    GibridMassivPoiskDublikatov(ST + 1).Dlina = ReadStrArray(3)
                    ST += 2
                Else
                    Exit For
                End If
            Next
        Next
        ' If no row was read, ST is 0 and the array becomes empty.
        ReDim Preserve GibridMassivPoiskDublikatov(ST - 1)

    End Sub

    Private Sub GetMassivOdnogoShablonaGibrid()

        On Error Resume Next

        ReDim GibridMassivPoiskDublikatov(100000)
        Dim ST = 0
        'Create Array
        Dim NameIniFile As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        ' Reads only the section named by the combo box text, using the same row rules as
        ' GetMassivVsehShablonovGibrid.
        Dim NameShablon As String = FormShablon.Combo_Shabloni.Text
        For I2 As Integer = 0 To 299
            Dim ReadStr = INI.IniGetString(NameIniFile, NameShablon, CStr(I2), "")
            If ReadStr.Contains(";:;") = True Then

                Dim ReadStrArray() As String = ReadStr.Split(New String() {";:;"}, StringSplitOptions.None)

                GibridMassivPoiskDublikatov(ST).Dlina = ReadStrArray(2)
                GibridMassivPoiskDublikatov(ST + 1).Dlina = ReadStrArray(3)
                ST += 2


            Else
                Exit For
            End If
        Next

        ' Trims to the two entries added per row read. This gives an empty array when none were
        ' read.
        ReDim Preserve GibridMassivPoiskDublikatov(ST - 1)

    End Sub

End Module
