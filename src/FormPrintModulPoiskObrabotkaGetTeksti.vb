''' <summary>
''' Fills the title-block text fields of one entry in SpisokLWPOLYLINE, selected by ItemLW, using
''' per-field search settings from ParamPoiskText and global switches from ModulParamControlsForm.
''' GetTekstAll runs seven stamp-field procedures and then ten user-area procedures, all writing
''' into the same record. Each stamp-field procedure leaves an already filled field alone. Otherwise
''' it tries up to four sources in a fixed order, moving on only while the text is still empty:
''' plain text near a point, a stamp kept as a separate block, a table reached through the stamp
''' handle, and a numbering table. A table hit also fills the record's stamp kind and handle if they
''' are still empty, so the first field found in a table decides them. User-area procedures use only
''' the point search and overwrite their attribute whenever text is found.
''' </summary>
Module FormPrintModulPoiskObrabotkaGetTeksti

#Region "Подобрать текст"
    ''' <summary>
    ''' Процедура получения констант текстов
    ''' </summary>
    Sub GetTekstAll(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Each called procedure sets its own error handler, so this one only covers errors raised
        ' by the calls themselves; with it, a failure in one field's lookup does not stop the
        ' lookups that follow it.
        On Error Resume Next

        ' Order matters for shared record members: ShtampObject and ShtampHWND are written only
        ' while still 0 or empty. Among these seven calls, the first table hit therefore decides
        ' them unless they were already set. For example, if the sheet number comes from table T1
        ' and the cipher from table T2, ShtampHWND stays T1 while ShifrObjHWND is T2.
        GetTekstNomerLista(ItemLW, ShtampHWND)
        GetTekstVsegoListov(ItemLW, ShtampHWND)
        GetTekstNaimenovanie(ItemLW, ShtampHWND)
        GetTekstShifr(ItemLW, ShtampHWND)
        GetTekstNomerStranici(ItemLW, ShtampHWND)
        GetTekstRevizia(ItemLW, ShtampHWND)
        GetTekstIzm(ItemLW, ShtampHWND)
        ' The ten user areas take no stamp handle because they search only plain text by
        ' coordinates; they run after the stamp fields and write only their own Atribut member.
        GetTextUser1(ItemLW)
        GetTextUser2(ItemLW)
        GetTextUser3(ItemLW)
        GetTextUser4(ItemLW)
        GetTextUser5(ItemLW)
        GetTextUser6(ItemLW)
        GetTextUser7(ItemLW)
        GetTextUser8(ItemLW)
        GetTextUser9(ItemLW)
        GetTextUser10(ItemLW)

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Номер листа'
    ''' </summary>
    Sub GetTekstNomerLista(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Errors do not reach the caller: a failing statement is skipped and the next one runs, so
        ' some members of the record may be written while others are not.
        On Error Resume Next

        ' All settings are read up front from the NomerLista entry of ParamPoiskText. The point
        ' and the X/Y radii feed every stage. CoordXTabl and CoordYTabl are cell coordinates,
        ' passed only to the stamp-table search but stored by both table stages.
        Dim CheckText = ParamPoiskText.NomerLista.TextCheck
        Dim CheckTabl = ParamPoiskText.NomerLista.TablCheck
        Dim CoordX = ParamPoiskText.NomerLista.CoordX
        Dim CoordY = ParamPoiskText.NomerLista.CoordY
        Dim CoordRadX = ParamPoiskText.NomerLista.CoordRadX
        Dim CoordRadY = ParamPoiskText.NomerLista.CoordRadY
        Dim CoordXTabl = ParamPoiskText.NomerLista.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.NomerLista.CoordYTabl
        ' The table direction is one shared setting for all stamp fields, not per field; only a
        ' hit in the stamp-handle table stage copies it into the record.
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        ' NomerLista is the running result: each later stage tests it and runs only while it is
        ' still empty. The handle, style and height locals collect the extra outputs of the point
        ' search.
        Dim NomerLista = ""
        Dim NomerListaObjHWND = ""
        Dim NomerListaStil = ""
        Dim NomerListaVisota = ""
        ' A value already in the record is kept and no search is done. An empty string is the only
        ' "not found" marker, so a blank value stored earlier by a table stage is searched again
        ' on the next call.
        If SpisokLWPOLYLINE(ItemLW).NomerLista = "" Then

            ' Stage 1, the point search, runs only when text search is switched on for this field.
            If CheckText Then

                ' GetTextByCoordinates gets the point and radii and fills the four trailing
                ' variables: text, source object handle, style and height, which are stored
                ' together below.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, NomerLista, NomerListaObjHWND, NomerListaStil, NomerListaVisota)

                ' Success is decided by the text alone; a handle, style or height returned with
                ' empty text is dropped, and the record stays untouched for this stage.
                If NomerLista <> "" Then

                    SpisokLWPOLYLINE(ItemLW).NomerLista = NomerLista
                    ' The Obj member records which kind of object supplied the value:
                    ' TypObjInStamp.Text for this stage, TypObjInStamp.Tabl for both table stages.
                    SpisokLWPOLYLINE(ItemLW).NomerListaObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).NomerListaObjHWND = NomerListaObjHWND
                    SpisokLWPOLYLINE(ItemLW).NomerListaStil = NomerListaStil
                    SpisokLWPOLYLINE(ItemLW).NomerListaVisota = NomerListaVisota

                End If

            End If

            ' Stage 2 runs when either the general stamp or the SPDS stamp is configured as a
            ' separate block; one switch is enough.
            If NomerLista = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' The call receives the entry index and the field kind
                    ' TypParamPoiskTekstov.NomerLista rather than a record member, and this
                    ' procedure stores nothing for this stage; the later stages are skipped only
                    ' if NomerLista is non-empty after the call.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.NomerLista, NomerLista)

                End If

            End If

            ' Stage 3 needs both this field's own table switch and the global setting that the
            ' stamp is built as a table.
            If NomerLista = "" Then

                If CheckTabl Then
                    Dim TablHWND = ""
                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        ' The search gets the point, radii, cell coordinates and the stamp handle
                        ' passed into GetTekstAll. It returns the text and reports the table it
                        ' used through TablHWND, which starts empty here.
                        NomerLista = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' A hit is accepted when either text or a table handle comes back. A table
                        ' whose cell is empty still records the table and cell, and the field
                        ' itself is then stored as an empty string.
                        If NomerLista <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).NomerLista = NomerLista
                            ' ShtampObject 0 means no stamp kind is recorded yet; a kind recorded
                            ' earlier is never replaced here.
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            ' Only an empty stamp handle is filled, so a handle set earlier by
                            ' another field or by other code wins over this table.
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).NomerListaObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).NomerListaObjHWND = TablHWND
                            ' Only this stage copies the shared table direction into the record
                            ' together with the configured cell coordinates.
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).NomerListaTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).NomerListaTablY = CoordYTabl
                        End If
                    End If
                End If


            End If

            ' Stage 4 runs whenever NomerLista is still empty, including after a stage-3 hit with
            ' an empty cell. Example: stage 3 returns empty text with TablHWND T1, so the record
            ' gets ShtampHWND T1 (if it was empty) and NomerListaObjHWND T1. If stage 4 then
            ' returns T2, NomerListaObjHWND becomes T2 while ShtampHWND stays T1.
            If NomerLista = "" Then

                ' Governed by the global numbering-table switch of the table settings form, not by
                ' this field's TablCheck, so it can run even when TablCheck is off.
                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    ' This search gets only the point and radii, neither the cell coordinates nor
                    ' the stamp handle, and reports its table through a fresh TablHWND.
                    NomerLista = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If NomerLista <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).NomerLista = NomerLista

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).NomerListaObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).NomerListaObjHWND = TablHWND

                        ' The configured cell coordinates are stored even though this search was
                        ' not given them, and unlike stage 3 the record's table direction is left
                        ' as it was.
                        SpisokLWPOLYLINE(ItemLW).NomerListaTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).NomerListaTablY = CoordYTabl

                    End If

                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Всего листов'
    ''' </summary>
    Sub GetTekstVsegoListov(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Same error handling and the same four-stage order as the sheet-number procedure, applied
        ' to the total-sheets members; the caller cannot learn whether a stage failed.
        On Error Resume Next

        ' With both TextCheck and TablCheck off, the field can still be found by the block stage
        ' and the numbering-table stage, because those depend only on global switches.
        Dim CheckText = ParamPoiskText.VsegoListov.TextCheck
        Dim CheckTabl = ParamPoiskText.VsegoListov.TablCheck
        Dim CoordX = ParamPoiskText.VsegoListov.CoordX
        Dim CoordY = ParamPoiskText.VsegoListov.CoordY
        Dim CoordRadX = ParamPoiskText.VsegoListov.CoordRadX
        Dim CoordRadY = ParamPoiskText.VsegoListov.CoordRadY
        Dim CoordXTabl = ParamPoiskText.VsegoListov.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.VsegoListov.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim VsegoListov = ""
        Dim VsegoListovHWND = ""
        Dim VsegoListovStil = ""
        Dim VsegoListovVisota = ""
        ' Skipping a filled field means a value found by any source on an earlier call is never
        ' replaced by a later search.
        If SpisokLWPOLYLINE(ItemLW).VsegoListov = "" Then

            If CheckText Then

                ' Style and height are written only by this point-search stage; the table stages
                ' leave VsegoListovStil and VsegoListovVisota as they were.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, VsegoListov, VsegoListovHWND, VsegoListovStil, VsegoListovVisota)

                If VsegoListov <> "" Then

                    SpisokLWPOLYLINE(ItemLW).VsegoListov = VsegoListov
                    SpisokLWPOLYLINE(ItemLW).VsegoListovObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).VsegoListovObjHWND = VsegoListovHWND
                    SpisokLWPOLYLINE(ItemLW).VsegoListovStil = VsegoListovStil
                    SpisokLWPOLYLINE(ItemLW).VsegoListovVisota = VsegoListovVisota

                End If

            End If

            If VsegoListov = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' The field kind tells the block search which item it is after; the
                    ' coordinates passed are the same ones stage 1 used.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.VsegoListov, VsegoListov)

                End If

            End If

            If VsegoListov = "" Then


                If CheckTabl Then

                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        VsegoListov = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' With both text and handle empty nothing is written, and stage 4 still
                        ' gets its turn.
                        If VsegoListov <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).VsegoListov = VsegoListov
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            ' Example: GetTekstAll receives stamp handle S1, the record's
                            ' ShtampHWND is empty, and the search returns TablHWND T1. The
                            ' record's ShtampHWND becomes T1, not S1, because the parameter only
                            ' drives the search.
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).VsegoListovObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).VsegoListovObjHWND = TablHWND

                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).VsegoListovTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).VsegoListovTablY = CoordYTabl
                        End If
                    End If
                End If


            End If

            If VsegoListov = "" Then

                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    ' A new TablHWND is declared in this block, so a handle returned by stage 3
                    ' cannot make this stage's hit test pass.
                    Dim TablHWND = ""
                    VsegoListov = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If VsegoListov <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).VsegoListov = VsegoListov

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).VsegoListovObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).VsegoListovObjHWND = TablHWND

                        SpisokLWPOLYLINE(ItemLW).VsegoListovTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).VsegoListovTablY = CoordYTabl

                    End If

                End If

            End If


        End If


    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Наименование'
    ''' </summary>
    Sub GetTekstNaimenovanie(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Errors inside any stage are swallowed, so a failing name lookup leaves the record as far
        ' as it got and returns normally.
        On Error Resume Next

        ' The Naimenovanie entry's point and radii are reused unchanged by all four stages of this
        ' field; only stage 3 also uses the cell coordinates.
        Dim CheckText = ParamPoiskText.Naimenovanie.TextCheck
        Dim CheckTabl = ParamPoiskText.Naimenovanie.TablCheck
        Dim CoordX = ParamPoiskText.Naimenovanie.CoordX
        Dim CoordY = ParamPoiskText.Naimenovanie.CoordY
        Dim CoordRadX = ParamPoiskText.Naimenovanie.CoordRadX
        Dim CoordRadY = ParamPoiskText.Naimenovanie.CoordRadY
        Dim CoordXTabl = ParamPoiskText.Naimenovanie.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.Naimenovanie.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim Naimenovanie = ""
        Dim NaimenovanieHWND = ""
        Dim NaimenovanieStil = ""
        Dim NaimenovanieVisota = ""

        ' The name gets the same fill-once rule as the other stamp fields: a non-empty
        ' Naimenovanie in the record ends the procedure with no search.
        If SpisokLWPOLYLINE(ItemLW).Naimenovanie = "" Then

            If CheckText Then

                ' The four outputs go into Naimenovanie, NaimenovanieHWND, NaimenovanieStil and
                ' NaimenovanieVisota, in the order the point search fills them.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Naimenovanie, NaimenovanieHWND, NaimenovanieStil, NaimenovanieVisota)

                If Naimenovanie <> "" Then

                    SpisokLWPOLYLINE(ItemLW).Naimenovanie = Naimenovanie
                    SpisokLWPOLYLINE(ItemLW).NaimenovanieObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).NaimenovanieObjHWND = NaimenovanieHWND
                    SpisokLWPOLYLINE(ItemLW).NaimenovanieStil = NaimenovanieStil
                    SpisokLWPOLYLINE(ItemLW).NaimenovanieVisota = NaimenovanieVisota

                End If

            End If

            If Naimenovanie = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' The block search is told it is looking for the name via
                    ' TypParamPoiskTekstov.Naimenovanie and reports its text back through
                    ' Naimenovanie.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.Naimenovanie, Naimenovanie)

                End If

            End If

            If Naimenovanie = "" Then

                If CheckTabl Then

                    ' The global stamp-as-table switch is checked inside the TablCheck test, so
                    ' both must be true for the stamp-handle table to be searched.
                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        Naimenovanie = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' Example: the search returns "" and TablHWND "". Nothing is stored,
                        ' NaimenovanieObj keeps any earlier value, and the numbering-table stage
                        ' below is tried next.
                        If Naimenovanie <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).Naimenovanie = Naimenovanie
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).NaimenovanieObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).NaimenovanieObjHWND = TablHWND
                            ' The direction copied here is the shared ParamPoiskText setting, so
                            ' every stamp field that hits in this stage writes the same value.
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).NaimenovanieTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).NaimenovanieTablY = CoordYTabl
                        End If
                    End If
                End If

            End If

            If Naimenovanie = "" Then

                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    ' The search may return a handle with empty text; that still counts as a hit
                    ' and overwrites NaimenovanieObj and NaimenovanieObjHWND set by a stage-3
                    ' empty-cell hit.
                    Naimenovanie = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If Naimenovanie <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).Naimenovanie = Naimenovanie

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).NaimenovanieObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).NaimenovanieObjHWND = TablHWND

                        SpisokLWPOLYLINE(ItemLW).NaimenovanieTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).NaimenovanieTablY = CoordYTabl

                    End If

                End If

            End If

            Dim NaimenovanieEdit = SpisokLWPOLYLINE(ItemLW).Naimenovanie
            SpisokLWPOLYLINE(ItemLW).Naimenovanie = NaimenovanieEdit

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Шифр'
    ''' </summary>
    Sub GetTekstShifr(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Errors do not propagate; with an invalid ItemLW, the record reads and writes fail and
        ' are skipped rather than stopping GetTekstAll.
        On Error Resume Next

        ' The cipher settings come from the Shifr entry; the same ParamPoiskText.ShtampTablNaprav
        ' shared by all stamp fields is read below.
        Dim CheckText = ParamPoiskText.Shifr.TextCheck
        Dim CheckTabl = ParamPoiskText.Shifr.TablCheck
        Dim CoordX = ParamPoiskText.Shifr.CoordX
        Dim CoordY = ParamPoiskText.Shifr.CoordY
        Dim CoordRadX = ParamPoiskText.Shifr.CoordRadX
        Dim CoordRadY = ParamPoiskText.Shifr.CoordRadY
        Dim CoordXTabl = ParamPoiskText.Shifr.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.Shifr.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim Shifr = ""
        Dim ShifrHWND = ""
        Dim ShifrStil = ""
        Dim ShifrVisota = ""
        ' An existing cipher in the record stops all four stages, so a cipher set by other code
        ' before this call is kept.
        If SpisokLWPOLYLINE(ItemLW).Shifr = "" Then

            If CheckText Then

                ' The point search fills Shifr, ShifrHWND, ShifrStil and ShifrVisota; only a
                ' non-empty Shifr causes them to be stored.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Shifr, ShifrHWND, ShifrStil, ShifrVisota)

                If Shifr <> "" Then

                    SpisokLWPOLYLINE(ItemLW).Shifr = Shifr
                    SpisokLWPOLYLINE(ItemLW).ShifrObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).ShifrObjHWND = ShifrHWND
                    SpisokLWPOLYLINE(ItemLW).ShifrStil = ShifrStil
                    SpisokLWPOLYLINE(ItemLW).ShifrVisota = ShifrVisota

                End If

            End If

            If Shifr = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' The field kind TypParamPoiskTekstov.Shifr selects what the block search
                    ' looks for in the separately stored stamp.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.Shifr, Shifr)

                End If

            End If

            If Shifr = "" Then

                If CheckTabl Then

                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        Shifr = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' Example: the search returns "12" with TablHWND T3 while ShtampObject is
                        ' already set to another kind. Shifr becomes "12" and ShifrObjHWND T3, but
                        ' ShtampObject keeps its kind and ShtampHWND is changed only if empty.
                        If Shifr <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).Shifr = Shifr
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ShifrObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).ShifrObjHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).ShifrTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).ShifrTablY = CoordYTabl
                        End If
                    End If
                End If
            End If

            ' Reached only when stages 1 to 3 left Shifr empty; a blank-cell hit in stage 3 counts
            ' as empty here.
            If Shifr = "" Then

                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    Shifr = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If Shifr <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).Shifr = Shifr

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).ShifrObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).ShifrObjHWND = TablHWND

                        ' Cell coordinates come from the Shifr settings, not from the search
                        ' result, so they describe the configured cell whichever table was
                        ' matched.
                        SpisokLWPOLYLINE(ItemLW).ShifrTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).ShifrTablY = CoordYTabl

                    End If

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Номер страницы'
    ''' </summary>
    Sub GetTekstNomerStranici(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' Errors are swallowed here as in the other field procedures, so GetTekstAll always
        ' continues with the revision field.
        On Error Resume Next

        ' Page-number settings come from the NomerStranici entry; TextCheck gates stage 1 and
        ' TablCheck gates stage 3 only.
        Dim CheckText = ParamPoiskText.NomerStranici.TextCheck
        Dim CheckTabl = ParamPoiskText.NomerStranici.TablCheck
        Dim CoordX = ParamPoiskText.NomerStranici.CoordX
        Dim CoordY = ParamPoiskText.NomerStranici.CoordY
        Dim CoordRadX = ParamPoiskText.NomerStranici.CoordRadX
        Dim CoordRadY = ParamPoiskText.NomerStranici.CoordRadY
        Dim CoordXTabl = ParamPoiskText.NomerStranici.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.NomerStranici.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim NomerStranici = ""
        Dim NomerStraniciHWND = ""
        Dim NomerStraniciStil = ""
        Dim NomerStraniciVisota = ""
        ' An empty page number in the record is what starts the search; any non-empty value, even
        ' a stale one, is kept.
        If SpisokLWPOLYLINE(ItemLW).NomerStranici = "" Then

            If CheckText Then

                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, NomerStranici, NomerStraniciHWND, NomerStraniciStil, NomerStraniciVisota)

                ' The page number found at the point is stored together with its object handle,
                ' style and height, and the object kind is set to text.
                If NomerStranici <> "" Then

                    SpisokLWPOLYLINE(ItemLW).NomerStranici = NomerStranici
                    SpisokLWPOLYLINE(ItemLW).NomerStraniciObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).NomerStraniciObjHWND = NomerStraniciHWND
                    SpisokLWPOLYLINE(ItemLW).NomerStraniciStil = NomerStraniciStil
                    SpisokLWPOLYLINE(ItemLW).NomerStraniciVisota = NomerStraniciVisota

                End If

            End If

            If NomerStranici = "" Then

                ' Either stamp-as-block switch, general or SPDS, lets the block search run for the
                ' page number.
                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.NomerStranici, NomerStranici)

                End If

            End If

            If NomerStranici = "" Then

                If CheckTabl Then

                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        NomerStranici = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' The hit test accepts a table handle with empty text, so NomerStraniciObj
                        ' can become a table source while NomerStranici stays empty.
                        If NomerStranici <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).NomerStranici = NomerStranici
                            ' The stamp kind becomes Table only when no kind is recorded yet, so a
                            ' stamp already known as another kind keeps that kind even when its
                            ' page number sits in a table.
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).NomerStraniciObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).NomerStraniciObjHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).NomerStraniciTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).NomerStraniciTablY = CoordYTabl
                        End If
                    End If
                End If
            End If

            If NomerStranici = "" Then

                ' This stage has no per-field switch: with the global numbering-table setting on,
                ' every stamp field still empty reaches it.
                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    NomerStranici = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If NomerStranici <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).NomerStranici = NomerStranici

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).NomerStraniciObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).NomerStraniciObjHWND = TablHWND

                        ' As in the other fields, this stage stores the configured cell position
                        ' but leaves the table direction untouched.
                        SpisokLWPOLYLINE(ItemLW).NomerStraniciTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).NomerStraniciTablY = CoordYTabl

                    End If

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Ревизия'
    ''' </summary>
    Sub GetTekstRevizia(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' The revision lookup follows the same error policy: no error leaves this procedure.
        On Error Resume Next

        ' Revision settings come from the Revizia entry; the X/Y radii pair is passed unchanged to
        ' the point, block and both table searches.
        Dim CheckText = ParamPoiskText.Revizia.TextCheck
        Dim CheckTabl = ParamPoiskText.Revizia.TablCheck
        Dim CoordX = ParamPoiskText.Revizia.CoordX
        Dim CoordY = ParamPoiskText.Revizia.CoordY
        Dim CoordRadX = ParamPoiskText.Revizia.CoordRadX
        Dim CoordRadY = ParamPoiskText.Revizia.CoordRadY
        Dim CoordXTabl = ParamPoiskText.Revizia.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.Revizia.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim Revizia = ""
        Dim ReviziaHWND = ""
        Dim ReviziaStil = ""
        Dim ReviziaVisota = ""
        ' The revision is searched only while the record's Revizia is empty.
        If SpisokLWPOLYLINE(ItemLW).Revizia = "" Then

            If CheckText Then

                ' The trailing outputs arrive as ReviziaHWND, ReviziaStil and ReviziaVisota and
                ' are kept only with non-empty text.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Revizia, ReviziaHWND, ReviziaStil, ReviziaVisota)

                If Revizia <> "" Then

                    SpisokLWPOLYLINE(ItemLW).Revizia = Revizia
                    SpisokLWPOLYLINE(ItemLW).ReviziaObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).ReviziaObjHWND = ReviziaHWND
                    SpisokLWPOLYLINE(ItemLW).ReviziaStil = ReviziaStil
                    SpisokLWPOLYLINE(ItemLW).ReviziaVisota = ReviziaVisota

                End If

            End If

            If Revizia = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' Field kind TypParamPoiskTekstov.Revizia identifies the revision for the
                    ' block search; a found value comes back in Revizia and ends the chain.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.Revizia, Revizia)

                End If

            End If

            If Revizia = "" Then

                If CheckTabl Then

                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        Revizia = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' Example: the search returns "B" with TablHWND T1. Revizia is "B",
                        ' ReviziaObj is Tabl, ReviziaObjHWND is T1, the shared direction is
                        ' copied, and stage 4 is skipped because Revizia is no longer empty.
                        If Revizia <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).Revizia = Revizia
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ReviziaObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).ReviziaObjHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).ReviziaTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).ReviziaTablY = CoordYTabl
                        End If
                    End If
                End If
            End If

            If Revizia = "" Then

                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    ' Only the point and radii are passed; the stamp handle given to this
                    ' procedure is used by stage 3 alone.
                    Revizia = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If Revizia <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).Revizia = Revizia

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).ReviziaObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).ReviziaObjHWND = TablHWND

                        SpisokLWPOLYLINE(ItemLW).ReviziaTablX = CoordXTabl
                        SpisokLWPOLYLINE(ItemLW).ReviziaTablY = CoordYTabl

                    End If

                End If

            End If

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Изм.'
    ''' </summary>
    Sub GetTekstIzm(ByVal ItemLW As Integer, ByVal ShtampHWND As String)

        ' The change-number lookup swallows its errors like the others; it is the last stamp field
        ' before the user areas.
        On Error Resume Next

        ' Change-number settings come from the Izm entry of ParamPoiskText.
        Dim CheckText = ParamPoiskText.Izm.TextCheck
        Dim CheckTabl = ParamPoiskText.Izm.TablCheck
        Dim CoordX = ParamPoiskText.Izm.CoordX
        Dim CoordY = ParamPoiskText.Izm.CoordY
        Dim CoordRadX = ParamPoiskText.Izm.CoordRadX
        Dim CoordRadY = ParamPoiskText.Izm.CoordRadY
        Dim CoordXTabl = ParamPoiskText.Izm.CoordXTabl
        Dim CoordYTabl = ParamPoiskText.Izm.CoordYTabl
        Dim ShtampTablNaprav = ParamPoiskText.ShtampTablNaprav
        Dim Izm = ""
        Dim IzmHWND = ""
        Dim IzmStil = ""
        Dim IzmVisota = ""
        ' A filled Izm in the record skips every stage below.
        If SpisokLWPOLYLINE(ItemLW).Izm = "" Then

            If CheckText Then

                ' The point search writes Izm, IzmHWND, IzmStil and IzmVisota, which are stored
                ' only when Izm comes back non-empty.
                GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Izm, IzmHWND, IzmStil, IzmVisota)

                If Izm <> "" Then

                    SpisokLWPOLYLINE(ItemLW).Izm = Izm
                    SpisokLWPOLYLINE(ItemLW).IzmObj = TypObjInStamp.Text
                    SpisokLWPOLYLINE(ItemLW).IzmObjHWND = IzmHWND
                    SpisokLWPOLYLINE(ItemLW).IzmStil = IzmStil
                    SpisokLWPOLYLINE(ItemLW).IzmVisota = IzmVisota

                End If

            End If

            If Izm = "" Then

                If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampOtdelnimBlokom.Value Or ModulParamControlsForm.ParamFormNastrShtampSPDS.Settings.Check_SPDSShtampOtdelnimBlokom.Value Then

                    ' The block search gets the entry index, so it can reach the record itself;
                    ' this procedure only checks whether Izm is non-empty afterwards.
                    SubNaitiTekstVShtampeOtdelnimBlokom(ItemLW, CoordX, CoordY, CoordRadX, CoordRadY, TypParamPoiskTekstov.Izm, Izm)

                End If

            End If

            If Izm = "" Then

                If CheckTabl Then

                    If ModulParamControlsForm.ParamFormNastrShtamp.Settings.Check_ShtampSozdanTablica.Value Then
                        Dim TablHWND = ""
                        Izm = FunctionPoiskTekstovShtampTablicei(CoordX, CoordY, CoordRadX, CoordRadY, CoordXTabl, CoordYTabl, ShtampHWND, TablHWND)
                        ' A hit with text or only a table handle sets IzmObj to Tabl and
                        ' IzmObjHWND to the returned table, and fills the stamp kind and handle
                        ' only where still unset.
                        If Izm <> "" Or TablHWND <> "" Then
                            SpisokLWPOLYLINE(ItemLW).Izm = Izm
                            If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                                SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                            End If
                            If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).IzmObj = TypObjInStamp.Tabl
                            SpisokLWPOLYLINE(ItemLW).IzmObjHWND = TablHWND
                            SpisokLWPOLYLINE(ItemLW).ShtampTablNaprav = ShtampTablNaprav
                            SpisokLWPOLYLINE(ItemLW).IzmTablX = CoordXTabl
                            SpisokLWPOLYLINE(ItemLW).IzmTablY = CoordYTabl
                        End If
                    End If
                End If
            End If

            ' Runs after a stage-3 miss or after a stage-3 hit with an empty cell, in which case
            ' it may replace the table handle recorded for Izm.
            If Izm = "" Then

                If ModulParamControlsForm.ParamFormNastrShtampTablica.Settings.Check_NomeraSozdaniTablicei.Value Then

                    Dim TablHWND = ""
                    Izm = FunctionNaitiTekstVShtampeTablicei(CoordX, CoordY, CoordRadX, CoordRadY, TablHWND)
                    If Izm <> "" Or TablHWND <> "" Then

                        SpisokLWPOLYLINE(ItemLW).Izm = Izm

                        If SpisokLWPOLYLINE(ItemLW).ShtampObject = 0 Then
                            SpisokLWPOLYLINE(ItemLW).ShtampObject = TypObjStamp.Table
                        End If
                        If SpisokLWPOLYLINE(ItemLW).ShtampHWND = "" Then SpisokLWPOLYLINE(ItemLW).ShtampHWND = TablHWND
                        SpisokLWPOLYLINE(ItemLW).IzmObj = TypObjInStamp.Tabl
                        SpisokLWPOLYLINE(ItemLW).IzmObjHWND = TablHWND

                        SpisokLWPOLYLINE(ItemLW).IzmTablX = CoordXTabl
                        ' Stores the configured Izm cell coordinates; IzmStil and IzmVisota from
                        ' an earlier point hit are not cleared.
                        SpisokLWPOLYLINE(ItemLW).IzmTablY = CoordYTabl

                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 1'
    ''' </summary>
    Sub GetTextUser1(ByVal ItemLW As Integer)

        ' Errors are swallowed, so a failed search leaves Atribut1 as it was.
        On Error Resume Next
        ' Nothing runs unless text search is switched on for user area 1; user areas have no block
        ' or table fallback.
        Dim CheckText = ParamPoiskText.User1.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User1.CoordX
            Dim CoordY = ParamPoiskText.User1.CoordY
            Dim CoordRadX = ParamPoiskText.User1.CoordRadX
            Dim CoordRadY = ParamPoiskText.User1.CoordRadY
            Dim Atribut1 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            ' Only the text is kept. The handle, style and fourth output go into locals that are
            ' discarded, so the record holds no source object for user areas.
            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut1, AtributDiscr, AtributStil, AtributTablY)

            ' There is no check of an existing value: a non-empty result replaces Atribut1 on
            ' every call, while an empty one keeps the old value. Example: Atribut1 is "A"; a
            ' search returning "B" gives "B", and one returning "" keeps "A".
            If Atribut1 <> "" Then

                SpisokLWPOLYLINE(ItemLW).Atribut1 = Atribut1

            End If

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 2'
    ''' </summary>
    Sub GetTextUser2(ByVal ItemLW As Integer)

        On Error Resume Next
        ' Area 2 is searched only when its own TextCheck is on; the settings of area 1 have no
        ' effect here.
        Dim CheckText = ParamPoiskText.User2.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User2.CoordX
            Dim CoordY = ParamPoiskText.User2.CoordY
            Dim CoordRadX = ParamPoiskText.User2.CoordRadX
            Dim CoordRadY = ParamPoiskText.User2.CoordRadY

            Dim Atribut2 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            ' Same point search as the stamp fields, but with the User2 point and radii; only its
            ' first output is used.
            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut2, AtributDiscr, AtributStil, AtributTablY)

            If Atribut2 <> "" Then

                ' Writes Atribut2 only; no other record member, such as the stamp kind or handle,
                ' is touched by user areas.
                SpisokLWPOLYLINE(ItemLW).Atribut2 = Atribut2

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 3'
    ''' </summary>
    Sub GetTextUser3(ByVal ItemLW As Integer)

        On Error Resume Next

        ' With TextCheck off for area 3, Atribut3 is left exactly as it was.
        Dim CheckText = ParamPoiskText.User3.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User3.CoordX
            Dim CoordY = ParamPoiskText.User3.CoordY
            Dim CoordRadX = ParamPoiskText.User3.CoordRadX
            Dim CoordRadY = ParamPoiskText.User3.CoordRadY
            Dim Atribut3 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut3, AtributDiscr, AtributStil, AtributTablY)

            If Atribut3 <> "" Then

                ' Unlike the stamp fields, a value found here replaces one already in the record,
                ' so later calls keep refreshing Atribut3.
                SpisokLWPOLYLINE(ItemLW).Atribut3 = Atribut3

            End If

        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 4'
    ''' </summary>
    Sub GetTextUser4(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 4 follows the same single-stage rule: point search only, gated by its own switch.
        Dim CheckText = ParamPoiskText.User4.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User4.CoordX
            Dim CoordY = ParamPoiskText.User4.CoordY
            Dim CoordRadX = ParamPoiskText.User4.CoordRadX
            Dim CoordRadY = ParamPoiskText.User4.CoordRadY
            Dim Atribut4 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            ' The User4 point and radii are read only after the switch check, so a disabled area
            ' reads no coordinates.
            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut4, AtributDiscr, AtributStil, AtributTablY)

            If Atribut4 <> "" Then

                SpisokLWPOLYLINE(ItemLW).Atribut4 = Atribut4

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 5'
    ''' </summary>
    Sub GetTextUser5(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 5 has no ShtampHWND parameter, so it cannot search the stamp tables.
        Dim CheckText = ParamPoiskText.User5.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User5.CoordX
            Dim CoordY = ParamPoiskText.User5.CoordY
            Dim CoordRadX = ParamPoiskText.User5.CoordRadX
            Dim CoordRadY = ParamPoiskText.User5.CoordRadY

            Dim Atribut5 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut5, AtributDiscr, AtributStil, AtributTablY)

            If Atribut5 <> "" Then

                ' Atribut5 changes only on non-empty text; an empty search result is not written
                ' as a blank.
                SpisokLWPOLYLINE(ItemLW).Atribut5 = Atribut5

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 6'
    ''' </summary>
    Sub GetTextUser6(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 6 is gated by the User6 TextCheck setting alone.
        Dim CheckText = ParamPoiskText.User6.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User6.CoordX
            Dim CoordY = ParamPoiskText.User6.CoordY
            Dim CoordRadX = ParamPoiskText.User6.CoordRadX
            Dim CoordRadY = ParamPoiskText.User6.CoordRadY

            Dim Atribut6 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            ' The discarded outputs include style and height, so nothing about the formatting of
            ' area 6's text is recorded.
            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut6, AtributDiscr, AtributStil, AtributTablY)

            If Atribut6 <> "" Then

                SpisokLWPOLYLINE(ItemLW).Atribut6 = Atribut6

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 7'
    ''' </summary>
    Sub GetTextUser7(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 7 is searched only when its switch is on; otherwise the procedure returns without
        ' reading settings.
        Dim CheckText = ParamPoiskText.User7.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User7.CoordX
            Dim CoordY = ParamPoiskText.User7.CoordY
            Dim CoordRadX = ParamPoiskText.User7.CoordRadX
            Dim CoordRadY = ParamPoiskText.User7.CoordRadY
            Dim Atribut7 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut7, AtributDiscr, AtributStil, AtributTablY)

            If Atribut7 <> "" Then

                ' Example: Atribut7 is "" and the search returns "X", so Atribut7 becomes "X"; on
                ' a later call returning "Y" it becomes "Y".
                SpisokLWPOLYLINE(ItemLW).Atribut7 = Atribut7

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 8'
    ''' </summary>
    Sub GetTextUser8(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 8 uses the same gate and point search as the other user areas.
        Dim CheckText = ParamPoiskText.User8.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User8.CoordX
            Dim CoordY = ParamPoiskText.User8.CoordY
            Dim CoordRadX = ParamPoiskText.User8.CoordRadX
            Dim CoordRadY = ParamPoiskText.User8.CoordRadY
            Dim Atribut8 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut8, AtributDiscr, AtributStil, AtributTablY)

            If Atribut8 <> "" Then

                ' Only a non-empty Atribut8 is stored; a miss keeps the previous value, which may
                ' have come from an earlier call.
                SpisokLWPOLYLINE(ItemLW).Atribut8 = Atribut8

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 9'
    ''' </summary>
    Sub GetTextUser9(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 9 is controlled by the User9 TextCheck setting.
        Dim CheckText = ParamPoiskText.User9.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User9.CoordX
            Dim CoordY = ParamPoiskText.User9.CoordY
            Dim CoordRadX = ParamPoiskText.User9.CoordRadX
            Dim CoordRadY = ParamPoiskText.User9.CoordRadY
            Dim Atribut9 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut9, AtributDiscr, AtributStil, AtributTablY)

            If Atribut9 <> "" Then

                ' Writes Atribut9 only, with no record of where the text was found.
                SpisokLWPOLYLINE(ItemLW).Atribut9 = Atribut9

            End If
        End If

    End Sub
    ''' <summary>
    ''' Процедура получения текста 'Обозначение области 10'
    ''' </summary>
    Sub GetTextUser10(ByVal ItemLW As Integer)

        On Error Resume Next

        ' Area 10 is the last lookup GetTekstAll makes, and it is gated by its own TextCheck.
        Dim CheckText = ParamPoiskText.User10.TextCheck
        If CheckText Then

            Dim CoordX = ParamPoiskText.User10.CoordX
            Dim CoordY = ParamPoiskText.User10.CoordY
            Dim CoordRadX = ParamPoiskText.User10.CoordRadX
            Dim CoordRadY = ParamPoiskText.User10.CoordRadY
            Dim Atribut10 = ""
            Dim AtributDiscr = ""
            Dim AtributStil = ""
            Dim AtributTablY = ""

            ' Only the first output is used; the three others are discarded when the procedure
            ' returns.
            Call GetTextByCoordinates(CoordX, CoordY, CoordRadX, CoordRadY, Atribut10, AtributDiscr, AtributStil, AtributTablY)

            If Atribut10 <> "" Then

                ' A non-empty result replaces any earlier Atribut10; an empty one leaves it
                ' unchanged.
                SpisokLWPOLYLINE(ItemLW).Atribut10 = Atribut10

            End If
        End If

    End Sub

#End Region


End Module
