' Reads the attribute tags and texts of one CAD block into a module-level cache, then copies
' matching texts into the title-block fields of one SpisokLWPOLYLINE entry. SubGetAllAttribut must
' run for a block before either search routine, because both read ParamAllAttribut and neither
' refills it. SubNaitiTekstVAttribut fills every enabled field in one pass.
' SubNaitiTekstVAttributVShtampeOtdelnimBlokom fills only the field chosen by PoiskParam and
' returns that text through StringText. Both also fill the ten extra attribute slots and record
' where each value came from. Option Compare Text makes the = and <> string tests here ignore
' case, so a tag matches its configured name in any letter case.
Option Compare Text
Imports jalrorio.torvolio
Module FormPrintModulPoiskTextAtribut

    ''' <summary>
    ''' Cache shared by all three routines: regular attributes first, then constant ones, each group
    ''' in the order the block returns it. Until SubGetAllAttribut runs, it holds one element with
    ''' every field left as Nothing.
    ''' </summary>
    Private ParamAllAttribut(0) As TypeParamAllAttribut
    ''' <summary>
    ''' Only these three properties are kept. Visible is stored as a String, so a Boolean becomes
    ''' "True" or "False", and the search routines convert it back when they test it with If.
    ''' </summary>
    Private Structure TypeParamAllAttribut
        Public Visible As String
        Public TagString As String
        Public TextString As String
    End Structure
    ''' <summary>
    ''' Rebuilds the cache from one block object, called late-bound so any object exposing
    ''' GetAttributes and GetConstantAttributes is accepted.
    ''' </summary>
    Public Sub SubGetAllAttribut(ByVal ObiektBlock As Object)
        ' With Resume Next, a failing late-bound call or property read skips only that statement
        ' instead of leaving the routine.
        On Error Resume Next
        ' ReDim to -1 leaves an empty list, so a block with no attributes of either kind leaves no
        ' entries from the previous block.
        ReDim ParamAllAttribut(-1)
        Dim AllAttribut = ObiektBlock.GetAttributes
        Dim KolvoAtributAll As Integer = AllAttribut.Length - 1
        ' After the first loop this equals the number of regular attributes, which is the first
        ' free index for constant ones. It stays 0 when there are none.
        Dim NomerCiklStart As Integer = 0
        If KolvoAtributAll > -1 Then
            ReDim ParamAllAttribut(KolvoAtributAll)
            For i = 0 To KolvoAtributAll
                ParamAllAttribut(i).Visible = AllAttribut(i).Visible
                ParamAllAttribut(i).TagString = AllAttribut(i).TagString
                ParamAllAttribut(i).TextString = AllAttribut(i).TextString
                NomerCiklStart = i + 1
            Next
        End If

        Dim ConstantAttribut = ObiektBlock.GetConstantAttributes
        Dim KolvoConstantAttributAll As Integer = ConstantAttribut.Length - 1
        If KolvoConstantAttributAll > -1 Then
            ' Example: 3 regular and 2 constant attributes give NomerCiklStart = 3, the array
            ' grows to indexes 0..4, and constants land at 3 and 4. Preserve keeps the regular
            ' entries already copied.
            ReDim Preserve ParamAllAttribut(NomerCiklStart + KolvoConstantAttributAll)
            For i = 0 To KolvoConstantAttributAll
                ParamAllAttribut(NomerCiklStart + i).Visible = ConstantAttribut(i).Visible
                ParamAllAttribut(NomerCiklStart + i).TagString = ConstantAttribut(i).TagString
                ParamAllAttribut(NomerCiklStart + i).TextString = ConstantAttribut(i).TextString
            Next
        End If

    End Sub

    ''' <summary>
    ''' Fills every enabled title-block field of SpisokLWPOLYLINE(NomerLWPOLYLINE) from the cached
    ''' attributes. Each match records the field's text, marks its source as a block, and stores
    ''' TablObjectHWND, TablImiaBlokaU and the tag, so the value can later be traced back to the
    ''' attribute it came from.
    ''' </summary>
    Public Sub SubNaitiTekstVAttribut(ByVal NomerLWPOLYLINE As Integer, ByVal TablObjectHWND As String, ByVal TablImiaBlokaU As String)
        On Error Resume Next
        Dim TemTagString As Object
        Dim TemTextString As Object

        Dim TablBlockHWND(9) As String
        Dim TablImiaBlok(9) As String
        Dim TablImiaAtribut(9) As String
        Dim ZapolnielAtributObj As Boolean = False

        ' Clears the extra-attribute values from the previous block, so a slot with no match in
        ' this block reads as empty rather than stale.
        For i = 0 To 9
            ParamAtribut.AtrDop(i).AtrZnachenie = ""
        Next

        ' Reads whatever SubGetAllAttribut last cached. It must have been called for this same
        ' block first, or the fields are filled from another block's attributes.
        Dim KolvoAtributAll As Integer = ParamAllAttribut.Length - 1
        For i = 0 To KolvoAtributAll
            ' Hidden attributes are ignored entirely in this routine, including for the extra
            ' slots.
            If ParamAllAttribut(i).Visible Then

                TemTagString = ParamAllAttribut(i).TagString
                TemTextString = ParamAllAttribut(i).TextString

                ' When the setting is on, an attribute whose whole text is one space is skipped
                ' for every field and every extra slot.
                If TemTextString = " " And ParamFormNastrShtampBlock.Settings.Check_PropuskAttributOnlyProbel.Value Then
                    Continue For
                End If


                ' Each main field has four configurable tag names. Element 0's Check switches the
                ' whole field on or off, and a tag matching any of the four names fills it.
                For n = 0 To 3
                    If ParamAtribut.Shifr(0).Check Then
                        If TemTagString = ParamAtribut.Shifr(n).AtrName Then
                            ' Plain assignment, so when several attributes match, the last one in
                            ' cache order wins.
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).Shifr = RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrNameAtribut = TemTagString
                        End If
                    End If

                    If ParamAtribut.NomerLista(0).Check Then
                        If TemTagString = ParamAtribut.NomerLista(n).AtrName Then
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerLista = RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaNameAtribut = TemTagString
                        End If
                    End If

                    If ParamAtribut.VsegoListov(0).Check Then
                        If TemTagString = ParamAtribut.VsegoListov(n).AtrName Then
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListov = RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovNameAtribut = TemTagString
                        End If
                    End If

                    If ParamAtribut.Naimenovanie(0).Check Then
                        If TemTagString = ParamAtribut.Naimenovanie(n).AtrName Then
                            ' Naimenovanie accumulates instead of being overwritten. Example:
                            ' starting from "", the tags "Plan" and "Floor 1" give " Plan",
                            ' trimmed to "Plan", then "Plan Floor 1". The TrimStart only removes
                            ' the space added before the first piece.
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie += " " & RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie = SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie.TrimStart(" "c)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieNameAtribut = TemTagString
                        End If
                    End If

                    If ParamAtribut.NomerStranici(0).Check Then
                        If TemTagString = ParamAtribut.NomerStranici(n).AtrName Then
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStranici = RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciNameAtribut = TemTagString
                        End If
                    End If

                    If ParamAtribut.Revizia(0).Check Then
                        If TemTagString = ParamAtribut.Revizia(n).AtrName Then
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).Revizia = RegexCAD.UnformatText(TemTextString, True)
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObj = TypObjInStamp.Block
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObjHWND = TablObjectHWND
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaNameBlock = TablImiaBlokaU
                            SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaNameAtribut = TemTagString
                        End If
                    End If

                Next
                ' Izm has six candidate tag names, one more loop than the other fields because it
                ' is searched separately.
                For n = 0 To 5
                    If ParamAtribut.Izm(0).Check Then
                        If TemTagString = ParamAtribut.Izm(n).AtrName Then
                            Dim perIzm As String = RegexCAD.UnformatText(TemTextString, True)
                            Dim perIzmInt As Integer = API.ExtractNumberFromText(perIzm, 0)
                            Dim peremennoyaIzm As String = SpisokLWPOLYLINE(NomerLWPOLYLINE).Izm
                            Dim peremennoyaIzmInt As Integer = API.ExtractNumberFromText(peremennoyaIzm, 0)
                            ' Keeps the change value with the largest extracted number. Example:
                            ' current "2" and new "3" gives 3 > 2, so it is replaced. A new "1"
                            ' leaves "2". An equal number keeps the earlier attribute, so the
                            ' first of several equal values wins.
                            If perIzmInt > peremennoyaIzmInt Then
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Izm = perIzm
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmNameAtribut = TemTagString
                            End If
                        End If
                    End If
                Next

                ' Unformatted once per attribute and shared by all ten extra slots. The slot value
                ' itself gets the raw text.
                Dim perTemTextString As String = RegexCAD.UnformatText(TemTextString, True)
                For e = 0 To 9
                    ' Unlike the main fields, each extra slot has its own Check flag.
                    If ParamAtribut.AtrDop(e).Check Then
                        ' An empty name or "-" marks an unused slot, which never matches even if
                        ' it is checked.
                        If ParamAtribut.AtrDop(e).AtrName <> "" And ParamAtribut.AtrDop(e).AtrName <> "-" Then
                            If ParamAtribut.AtrDop(e).AtrName.ToLower() = TemTagString.ToLower() Then
                                ' The raw text, possibly with formatting codes, goes back into the
                                ' settings entry, while the list entry gets the unformatted text.
                                ParamAtribut.AtrDop(e).AtrZnachenie = TemTextString
                                Select Case e
                                    Case 0
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut1 = perTemTextString
                                    Case 1
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut2 = perTemTextString
                                    Case 2
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut3 = perTemTextString
                                    Case 3
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut4 = perTemTextString
                                    Case 4
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut5 = perTemTextString
                                    Case 5
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut6 = perTemTextString
                                    Case 6
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut7 = perTemTextString
                                    Case 7
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut8 = perTemTextString
                                    Case 8
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut9 = perTemTextString
                                    Case 9
                                        SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut10 = perTemTextString
                                End Select
                                ' Local tables indexed by slot. Slots that never match stay
                                ' Nothing.
                                TablBlockHWND(e) = TablObjectHWND
                                TablImiaBlok(e) = TablImiaBlokaU
                                TablImiaAtribut(e) = TemTagString
                                ZapolnielAtributObj = True
                            End If
                        End If
                    End If
                Next
            End If
        Next


        ' Only overwrites the three source fields when at least one slot matched, so a block with
        ' no extra attributes keeps the values from earlier blocks. Example: a match only in slot
        ' 0 gives "h;:;;:;;:;;:;;:;;:;;:;;:;;:;", one entry followed by nine empty ones, because
        ' String.Join writes Nothing elements as empty strings.
        If ZapolnielAtributObj = True Then
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributBlockHWND = String.Join(";:;", TablBlockHWND)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributNameBlock = String.Join(";:;", TablImiaBlok)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributNameAtribut = String.Join(";:;", TablImiaAtribut)
        End If

    End Sub


    ''' <summary>
    ''' Like SubNaitiTekstVAttribut, but only the field selected by PoiskParam is searched. The text
    ''' of the last matching attribute for that field is returned through StringText and also stored
    ''' in the list entry. The extra slots are still filled on every call.
    ''' </summary>
    Public Sub SubNaitiTekstVAttributVShtampeOtdelnimBlokom(ByVal NomerLWPOLYLINE As Integer, ByVal TablObjectHWND As String, ByVal TablImiaBlokaU As String, ByVal PoiskParam As TypParamPoiskTekstov, ByRef StringText As String)
        On Error Resume Next

        Dim TemTagString As String
        Dim TemTextString As String
        Dim TablBlockHWND(9) As String
        Dim TablImiaBlok(9) As String
        Dim TablImiaAtribut(9) As String
        ' Unlike the all-fields routine, this one does not clear ParamAtribut.AtrDop values first,
        ' so slots with no match keep values set earlier.
        Dim ZapolnielAtributObj As Boolean = False

        Dim KolvoAtributAll As Integer = ParamAllAttribut.Length - 1
        ' The same cache from SubGetAllAttribut is read here, so it must have been filled for this
        ' block beforehand.
        For i = 0 To KolvoAtributAll
            If ParamAllAttribut(i).Visible Then

                TemTagString = ParamAllAttribut(i).TagString
                TemTextString = ParamAllAttribut(i).TextString

                ' The Continue For skips the whole iteration, so a visible single-space attribute
                ' also bypasses the extra-slot loop below.
                If TemTextString = " " And ParamFormNastrShtampBlock.Settings.Check_PropuskAttributOnlyProbel.Value Then
                    Continue For
                End If

                ' The four tag names per field are scanned, but only the branch equal to
                ' PoiskParam can act, so at most one field changes per call.
                For n = 0 To 3

                    If PoiskParam = TypParamPoiskTekstov.Shifr Then
                        If ParamAtribut.Shifr(0).Check Then
                            If TemTagString = ParamAtribut.Shifr(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Shifr = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ShifrNameAtribut = TemTagString
                            End If
                        End If
                    End If

                    If PoiskParam = TypParamPoiskTekstov.NomerLista Then
                        If ParamAtribut.NomerLista(0).Check Then
                            If TemTagString = ParamAtribut.NomerLista(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerLista = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerListaNameAtribut = TemTagString
                            End If
                        End If
                    End If

                    If PoiskParam = TypParamPoiskTekstov.VsegoListov Then
                        If ParamAtribut.VsegoListov(0).Check Then
                            If TemTagString = ParamAtribut.VsegoListov(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListov = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).VsegoListovNameAtribut = TemTagString
                            End If
                        End If
                    End If

                    If PoiskParam = TypParamPoiskTekstov.Naimenovanie Then
                        If ParamAtribut.Naimenovanie(0).Check Then
                            If TemTagString = ParamAtribut.Naimenovanie(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                ' Appends with a separating space and trims the leading one, as in
                                ' the all-fields routine. StringText returns only this attribute's
                                ' piece, not the accumulated name.
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie += " " & StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie = SpisokLWPOLYLINE(NomerLWPOLYLINE).Naimenovanie.TrimStart(" "c)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NaimenovanieNameAtribut = TemTagString
                            End If
                        End If
                    End If

                    If PoiskParam = TypParamPoiskTekstov.NomerStranici Then
                        If ParamAtribut.NomerStranici(0).Check Then
                            If TemTagString = ParamAtribut.NomerStranici(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStranici = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).NomerStraniciNameAtribut = TemTagString
                            End If
                        End If
                    End If

                    If PoiskParam = TypParamPoiskTekstov.Revizia Then
                        If ParamAtribut.Revizia(0).Check Then
                            If TemTagString = ParamAtribut.Revizia(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Revizia = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).ReviziaNameAtribut = TemTagString
                            End If
                        End If
                    End If

                Next

                ' Here Izm takes the last matching attribute's text with no numeric comparison,
                ' unlike the all-fields routine, which keeps the highest number.
                If PoiskParam = TypParamPoiskTekstov.Izm Then
                    For n = 0 To 5
                        If ParamAtribut.Izm(0).Check Then
                            If TemTagString = ParamAtribut.Izm(n).AtrName Then
                                StringText = RegexCAD.UnformatText(TemTextString, True)
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).Izm = StringText
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmObj = TypObjInStamp.Block
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmObjHWND = TablObjectHWND
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmNameBlock = TablImiaBlokaU
                                SpisokLWPOLYLINE(NomerLWPOLYLINE).IzmNameAtribut = TemTagString
                            End If

                        End If
                    Next
                End If

            End If

            ' Reloaded outside the Visible test, because the variables are set only in the visible
            ' branch. As a result, hidden attributes also fill extra slots in this routine, while
            ' the all-fields routine skips them.
            TemTagString = ParamAllAttribut(i).TagString
            TemTextString = ParamAllAttribut(i).TextString
            For e = 0 To 9
                If ParamAtribut.AtrDop(e).Check Then
                    If ParamAtribut.AtrDop(e).AtrName <> "" And ParamAtribut.AtrDop(e).AtrName <> "-" Then
                        ' Compared with = under Option Compare Text, so this match ignores case
                        ' just like the ToLower comparison in the other routine.
                        If ParamAtribut.AtrDop(e).AtrName = TemTagString Then
                            ParamAtribut.AtrDop(e).AtrZnachenie = TemTextString
                            ' StringText carries the extra attribute's text only here and is
                            ' restored afterwards, so after the call it holds the text of the
                            ' requested field. With no match it keeps the value the caller passed in.
                            Dim StringTextZapros As String = StringText
                            StringText = RegexCAD.UnformatText(TemTextString, True)
                            Select Case e
                                Case 0
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut1 = StringText
                                Case 1
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut2 = StringText
                                Case 2
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut3 = StringText
                                Case 3
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut4 = StringText
                                Case 4
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut5 = StringText
                                Case 5
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut6 = StringText
                                Case 6
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut7 = StringText
                                Case 7
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut8 = StringText
                                Case 8
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut9 = StringText
                                Case 9
                                    SpisokLWPOLYLINE(NomerLWPOLYLINE).Atribut10 = StringText
                            End Select
                            StringText = StringTextZapros
                            ' Only the last matching attribute per slot is kept in the source
                            ' tables.
                            TablBlockHWND(e) = TablObjectHWND
                            TablImiaBlok(e) = TablImiaBlokaU
                            TablImiaAtribut(e) = TemTagString
                            ZapolnielAtributObj = True
                        End If
                    End If
                End If
            Next

        Next

        ' Written only when some slot matched, in the same ";:;"-joined ten-entry format as the
        ' all-fields routine, with Nothing entries joined as empty strings.
        If ZapolnielAtributObj = True Then
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributBlockHWND = String.Join(";:;", TablBlockHWND)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributNameBlock = String.Join(";:;", TablImiaBlok)
            SpisokLWPOLYLINE(NomerLWPOLYLINE).AtributNameAtribut = String.Join(";:;", TablImiaAtribut)
        End If

    End Sub

End Module
