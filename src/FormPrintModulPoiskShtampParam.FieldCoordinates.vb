Partial Module FormPrintModulPoiskShtampParam

    ''' <summary>
    ''' Fills ParamPoiskText with the position and extent of each title-block field for the
    ''' title-block type named by Stamp. X is measured from MaxX, and Y from MinY, or from MaxY for
    ''' the page number. MashtabRamki converts the table's unscaled offsets and extents. The result
    ''' is left in ParamPoiskText rather than returned, so callers read it after this call.
    ''' </summary>
    Public Sub SubPoluchitKoordinatiShtamp(ByVal Stamp As String, ByVal MaxX As Double, ByVal MaxY As Double, ByVal MinY As Double, ByVal OtstupSnizuRamkiY As String, ByVal MashtabRamki As Double)
        ' With On Error Resume Next, any statement that raises an error is skipped and the next
        ' one runs. A failing assignment therefore leaves only that one coordinate as New
        ' TypeParam2 made it, the remaining fields are still filled in, and no error from this
        ' method reaches the caller.
        On Error Resume Next
        ' OtX only ever enters Y coordinates, never an X coordinate. It is in table units and is
        ' scaled with the offsets it is added to.
        Dim OtX As Double = 0
        ' The margin is matched as exact text. Only "10" produces a shift. "0", "5" and any other
        ' string, such as "10.0", " 10", an empty string or Nothing, leave OtX at its initial 0. A
        ' new margin value needs its own line here, or it gets no shift without any error.
        If OtstupSnizuRamkiY = "0" Then OtX = 0
        ' The three margin tests are separate If statements that all run on every call, so a later
        ' match would overwrite an earlier one; because their texts differ, at most one of them
        ' assigns. OtX is settled here, before ParamPoiskText is replaced, and is not changed
        ' again. Every field in whichever block runs therefore sees the same shift, and no block
        ' can give two of its fields different margins.
        If OtstupSnizuRamkiY = "5" Then OtX = 0
        ' A margin of "10" shifts the fields by 5 table units, so the actual shift is 5 *
        ' MashtabRamki. At scale 2 the fields measured from MinY move up by 10, and the page
        ' number moves down by 10.
        If OtstupSnizuRamkiY = "10" Then OtX = 5
        ' A fresh TypeParam2 replaces the previous result on every call, so nothing carries over
        ' from an earlier stamp type. If Stamp equals none of the six names tested below, no field
        ' is assigned here and the object stays as its constructor left it.
        ParamPoiskText = New TypeParam2
        ' The six stamp blocks are separate If statements, not an If/ElseIf chain. Because their
        ' names differ, at most one of them runs per call. Each block sets the same seventeen
        ' fields (seven fixed, ten custom) from that type's own table, using identical formulas
        ' apart from the page number's Y.
        If Stamp = "Titul" Then
            ' TextCheck is copied unchanged from the per-type setting. Only the geometry below
            ' depends on the frame, the margin and the scale.
            ParamPoiskText.Shifr.TextCheck = CheckShifrTitul
            ' X is measured leftwards from the frame's right edge MaxX. The table offset is in
            ' unscaled units and is multiplied by MashtabRamki. With example values MaxX 420,
            ' offset 100 and scale 2, this gives 420 - 100 * 2 = 220. A scale of 0 puts every
            ' field on MaxX. A negative scale puts fields to the right of it.
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXTitul * MashtabRamki
            ' Y rises from the frame's bottom edge MinY. OtX is added to the table offset before
            ' scaling, so the margin shift grows with the scale. With example values MinY 0,
            ' offset 15, OtX 5 and scale 2, this gives 0 + (15 + 5) * 2 = 40. With margin "0" it
            ' would be 30.
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYTitul + OtX) * MashtabRamki
            ' The Rad values are extents, not positions. They are multiplied by the scale but
            ' never shifted by MaxX, MinY, MaxY or OtX, so they keep their size wherever the frame
            ' sits. A negative MashtabRamki makes them negative, and a zero scale makes them 0.
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXTitul * MashtabRamki
            ' RadY is multiplied by the same factor as RadX, so the ratio of the two extents
            ' survives scaling. With example values RadX 40, RadY 8 and scale 2, the extents
            ' become 80 and 16, still five to one.
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYTitul * MashtabRamki

            ' NomerLista reads only its own Titul entries. No right-hand side anywhere in this
            ' method reads a value already written to ParamPoiskText, so the field groups, and the
            ' lines inside a group, can be reordered without changing any result. With example
            ' values MaxX 420, MinY 0, X offset 30, Y offset 10, margin "0" and scale 1, this
            ' field lands at (390, 10).
            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaTitul
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXTitul * MashtabRamki
            ' Every MinY-based field gets the same OtX, so the vertical distance between two of
            ' them depends only on their table offsets and the scale. With Y offsets 10 here and
            ' 15 for Shifr at scale 2, the two stay (15 - 10) * 2 = 10 apart for margin "0" and
            ' margin "10" alike. Only their common height changes.
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYTitul + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXTitul * MashtabRamki
            ' A negative table extent stays negative after scaling by a positive factor, and a
            ' zero extent stays zero at any scale. Nothing here replaces such values, so a zero
            ' RadY gives NomerLista a vertical extent of 0 whatever MashtabRamki is.
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYTitul * MashtabRamki

            ' Each group copies TextCheck first and then sets four geometry values, but nothing
            ' depends on that order. If copying CheckVsegoListovTitul raises an error, that line
            ' is skipped and the four VsegoListov coordinates below are still computed from the
            ' table.
            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovTitul
            ' No clamping is applied to any X. An offset wider than the frame puts CoordX left of
            ' it. With example values MaxX 420, offset 250 and scale 2, CoordX is 420 - 500 = -80,
            ' and nothing here compares it with the frame's left edge, which this method is never
            ' given.
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXTitul * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYTitul + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXTitul * MashtabRamki
            ' With example values RadX 30, RadY 5 and scale 1.25, the VsegoListov extents become
            ' 37.5 and 6.25. The same scale that stretches the offsets also stretches the extents,
            ' so a field and its distance from the frame edge grow together.
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYTitul * MashtabRamki

            ' This method never reads TextCheck back, so Naimenovanie and every other field get
            ' their geometry whatever value the check setting holds. Any decision based on
            ' TextCheck is made after this call, by code that reads ParamPoiskText.
            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieTitul
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXTitul * MashtabRamki
            ' MinY enters unscaled and only the offset sum is multiplied. With example values MinY
            ' 10, Y offset 25, margin "10" and scale 1.5, CoordY is 10 + (25 + 5) * 1.5 = 55.
            ' Moving the whole frame up by 100 raises this field by exactly 100 at any scale,
            ' while doubling the scale doubles only the 45 above MinY.
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYTitul + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXTitul * MashtabRamki
            ' Because MashtabRamki is a Double, each product here is computed in floating point. A
            ' product too large for Double gives infinity and a NaN scale gives NaN, and neither
            ' raises an error, so the floating-point multiplication itself leaves nothing for On
            ' Error Resume Next to skip.
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYTitul * MashtabRamki

            ' The page number's X still counts leftwards from MaxX like every other field. Only
            ' its Y uses the top edge.
            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciTitul
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXTitul * MashtabRamki
            ' The page number is the only field placed from the top edge. Its Y counts down from
            ' MaxY, so a larger OtX moves it down. All other fields count up from MinY, so OtX
            ' moves them up. This is the only use of MaxY in the method.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYTitul + OtX) * MashtabRamki
            ' The page number's extents use neither MaxY nor OtX, so moving its Y reference to the
            ' top edge leaves it the same size that a bottom field with equal table extents would
            ' have. With RadX 20 and scale 2, its width is 40 whatever the margin.
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXTitul * MashtabRamki
            ' For the page number, a table RadY of 6 at scale 2 gives 12, the same as a bottom
            ' field with RadY 6 would get.
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYTitul * MashtabRamki

            ' Revizia returns to the MinY formula, because the top-edge formula belongs only to
            ' the NomerStranici group of each block. When a group is copied to add a field, the
            ' template chosen decides whether the new field is measured up from MinY and rises
            ' with the margin, or measured down from MaxY and falls with it.
            ParamPoiskText.Revizia.TextCheck = CheckReviziaTitul
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXTitul * MashtabRamki
            ' Bottom fields and the page number move towards each other as the margin grows. Take
            ' example values MinY 0, MaxY 297, scale 1, a Revizia Y offset 15 and a page-number
            ' offset 10. Margin "0" gives 15 and 287, which are 272 apart. Margin "10" gives 20
            ' and 282, which are 262 apart, so the gap shrinks by 2 * 5 * scale.
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYTitul + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXTitul * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYTitul * MashtabRamki

            ' The formulas for Izm, like those of every group, are written out again in each of
            ' the six type blocks. A change to how any coordinate is derived must be repeated in
            ' every block, or the stamp types will place the same field by different rules. Forma
            ' 3 already differs in one line.
            ParamPoiskText.Izm.TextCheck = CheckIzmTitul
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXTitul * MashtabRamki
            ' A zero Y offset still yields a shifted position when the margin is "10". At scale 1,
            ' CoordY is MinY + (0 + 5) * 1 = MinY + 5, not MinY, because OtX is added before
            ' scaling whatever the offset is.
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYTitul + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXTitul * MashtabRamki
            ' At scale 1, every extent equals its table value and every X equals MaxX minus the
            ' table offset, so the tables can be compared with a drawing at that scale without any
            ' conversion.
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYTitul * MashtabRamki

            ' The ten custom fields use the same formulas as the fixed ones. A field added to
            ' TypeParam2 needs its lines in all six blocks. Any type that lacks them leaves that
            ' field at its constructor value.
            ParamPoiskText.User1.TextCheck = CheckUser1Titul
            ' User1 through User10 each read their own Titul entries. The same custom slot can
            ' therefore sit at a completely different place, or carry a different check value,
            ' under another stamp type. A slot whose offsets are 0 still gets a position: across
            ' at MaxX, and up at MinY plus the scaled OtX.
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XTitul * MashtabRamki
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YTitul + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXTitul * MashtabRamki
            ' With example values RadX 50, RadY 6 and scale 0.5, the User1 extents become 25 and
            ' 3. A fractional scale can shrink an extent below one unit, and this method applies
            ' no minimum.
            ParamPoiskText.User1.CoordRadY = TextUser1RadYTitul * MashtabRamki

            ParamPoiskText.User2.TextCheck = CheckUser2Titul
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XTitul * MashtabRamki
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YTitul + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXTitul * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYTitul * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3Titul
            ' Negative table offsets are passed through unchanged. With example values MaxX 420, X
            ' offset -10 and scale 2, CoordX is 420 + 20 = 440, to the right of MaxX, and no step
            ' here rejects it.
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XTitul * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YTitul + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXTitul * MashtabRamki
            ' Scale acts on the distance from MaxX, not on MaxX itself. An X offset of 35 puts
            ' User3 at MaxX - 35 for scale 1 and at MaxX - 70 for scale 2, so raising the scale
            ' pushes every field further left of the right edge.
            ParamPoiskText.User3.CoordRadY = TextUser3RadYTitul * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4Titul
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XTitul * MashtabRamki
            ' A negative Y offset can outweigh OtX and put a bottom field below MinY. With offset
            ' -8, margin "10" and scale 1, CoordY is MinY + (-8 + 5) * 1 = MinY - 3.
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YTitul + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXTitul * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYTitul * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5Titul
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XTitul * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YTitul + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXTitul * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYTitul * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6Titul
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XTitul * MashtabRamki
            ' Nothing checks that MinY lies below MaxY or that a result falls inside the frame.
            ' Edges passed in swapped order produce positions on the wrong side without raising an
            ' error, so On Error Resume Next has nothing to skip.
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YTitul + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXTitul * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYTitul * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7Titul
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XTitul * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YTitul + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXTitul * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYTitul * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8Titul
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XTitul * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YTitul + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXTitul * MashtabRamki
            ' MaxX and MinY may be negative, and the offsets apply to them in the same way. MaxX
            ' -100 with X offset 20 at scale 1 gives User8 a CoordX of -120.
            ParamPoiskText.User8.CoordRadY = TextUser8RadYTitul * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9Titul
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XTitul * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YTitul + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXTitul * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYTitul * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10Titul
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XTitul * MashtabRamki
            ' User10 is the last field for Titul. When Stamp is "Titul", the five If tests that
            ' follow are still evaluated, each comparing Stamp with its own name, and none of
            ' their blocks runs, so nothing below overwrites these values.
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YTitul + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXTitul * MashtabRamki
            ParamPoiskText.User10.CoordRadY = TextUser10RadYTitul * MashtabRamki
        End If

        ' "Forma 3" uses the "Titul" formulas with values from the Form3 table, except for the
        ' page number's Y, which is different as noted below.
        If Stamp = "Forma 3" Then
            ' Shifr for Forma 3 uses the Titul formulas with Form3 entries. With example values
            ' MaxX 420, MinY 0, X offset 120, Y offset 15, margin "10" and scale 1, it lands at
            ' (300, 20). Margin "0" would put it at (300, 15).
            ParamPoiskText.Shifr.TextCheck = CheckShifrForm3
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXForm3 * MashtabRamki
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYForm3 + OtX) * MashtabRamki
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXForm3 * MashtabRamki
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYForm3 * MashtabRamki

            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaForm3
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXForm3 * MashtabRamki
            ' The margin still moves this field. OtX is left out only for the page number, so in
            ' Forma 3 NomerLista rises by 5 * scale with margin "10", exactly as it does in Titul.
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYForm3 + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXForm3 * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYForm3 * MashtabRamki

            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovForm3
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXForm3 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYForm3 + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXForm3 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYForm3 * MashtabRamki

            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieForm3
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXForm3 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYForm3 + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXForm3 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYForm3 * MashtabRamki

            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciForm3
            ' The page number's X keeps the usual scaled subtraction from MaxX, so only its Y
            ' departs from the other five types. With MaxX 420, offset 40 and scale 1, CoordX is
            ' 380 for every margin.
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXForm3 * MashtabRamki
            ' For "Forma 3" the page number's Y leaves OtX out entirely, so this field stays at
            ' the same height whatever OtstupSnizuRamkiY is. Every other type subtracts the scaled
            ' OtX here. With example values scale 1, MaxY 297 and table offset 10, this gives 297
            ' - 10 = 287 for any margin. "Titul" with margin "10" would give 297 - (10 + 5) = 282.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYForm3) * MashtabRamki
            ' Its extents are scaled as in every other type, so the Forma 3 page number keeps both
            ' a fixed height and the same extents for every margin.
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXForm3 * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYForm3 * MashtabRamki

            ' Revizia and every later field in this block add OtX again, so with margin "10" they
            ' rise by 5 * scale while the page number stays put. At scale 1, a Revizia Y offset 15
            ' gives 20 against a page number at 287. They are 267 apart, instead of 272 with
            ' margin "0", so the gap shrinks by 5 * scale here, not by 10 * scale.
            ParamPoiskText.Revizia.TextCheck = CheckReviziaForm3
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXForm3 * MashtabRamki
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYForm3 + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm3 * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm3 * MashtabRamki

            ParamPoiskText.Izm.TextCheck = CheckIzmForm3
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXForm3 * MashtabRamki
            ' Izm in Forma 3 likewise moves with the margin. Y offset 8, margin "10" and scale 2
            ' give MinY + (8 + 5) * 2 = MinY + 26.
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYForm3 + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm3 * MashtabRamki
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm3 * MashtabRamki

            ParamPoiskText.User1.TextCheck = CheckUser1Form3
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XForm3 * MashtabRamki
            ' The custom fields in Forma 3 all keep OtX in their Y, so NomerStranici is the only
            ' field in this block whose height does not depend on the margin.
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXForm3 * MashtabRamki
            ParamPoiskText.User1.CoordRadY = TextUser1RadYForm3 * MashtabRamki

            ParamPoiskText.User2.TextCheck = CheckUser2Form3
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XForm3 * MashtabRamki
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXForm3 * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYForm3 * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3Form3
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XForm3 * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXForm3 * MashtabRamki
            ParamPoiskText.User3.CoordRadY = TextUser3RadYForm3 * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4Form3
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XForm3 * MashtabRamki
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXForm3 * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYForm3 * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5Form3
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XForm3 * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXForm3 * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYForm3 * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6Form3
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XForm3 * MashtabRamki
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXForm3 * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYForm3 * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7Form3
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XForm3 * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXForm3 * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYForm3 * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8Form3
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XForm3 * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXForm3 * MashtabRamki
            ' User8's Form3 entries feed the same formulas, so a scale of 3 with X offset 15 puts
            ' it at MaxX - 45.
            ParamPoiskText.User8.CoordRadY = TextUser8RadYForm3 * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9Form3
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XForm3 * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXForm3 * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYForm3 * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10Form3
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XForm3 * MashtabRamki
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YForm3 + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXForm3 * MashtabRamki
            ' User10 closes Forma 3. The six blocks are independent If statements with distinct
            ' names, so their order has no effect on the result. A further stamp type could be
            ' added as another block among them without changing what the existing types produce.
            ParamPoiskText.User10.CoordRadY = TextUser10RadYForm3 * MashtabRamki
        End If

        ' "Forma 5" follows the "Titul" formulas exactly, including the OtX shift on the page
        ' number, with values from the Form5 table.
        If Stamp = "Forma 5" Then
            ' Take Forma 5 with a fractional scale. MaxX 420, X offset 100, MinY 0, Y offset 20,
            ' margin "10" and scale 0.5 give a Shifr X of 420 - 50 = 370 and a Y of (20 + 5) * 0.5
            ' = 12.5, so the margin shift itself becomes 2.5.
            ParamPoiskText.Shifr.TextCheck = CheckShifrForm5
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXForm5 * MashtabRamki
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYForm5 + OtX) * MashtabRamki
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXForm5 * MashtabRamki
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYForm5 * MashtabRamki

            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaForm5
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXForm5 * MashtabRamki
            ' With example values MinY 0, Y offset 5, margin "0" and scale 2, NomerLista's CoordY
            ' is 10. Margin "10" doubles it to 20, since OtX equals the offset here.
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYForm5 + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXForm5 * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYForm5 * MashtabRamki

            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovForm5
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXForm5 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYForm5 + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXForm5 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYForm5 * MashtabRamki

            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieForm5
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXForm5 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYForm5 + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXForm5 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYForm5 * MashtabRamki

            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciForm5
            ' A Forma 5 page number at X offset 40 and scale 2 sits at MaxX - 80, and no margin
            ' value changes that.
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXForm5 * MashtabRamki
            ' Here, as in "Titul", OtX is subtracted from MaxY, so the page number moves down as
            ' the bottom margin grows.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYForm5 + OtX) * MashtabRamki
            ' With example values MaxY 297, page-number offset 10, margin "10" and scale 1, CoordY
            ' is 297 - 15 = 282, the same as Titul gives for equal table values. The extents set
            ' here ignore that shift.
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXForm5 * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYForm5 * MashtabRamki

            ParamPoiskText.Revizia.TextCheck = CheckReviziaForm5
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXForm5 * MashtabRamki
            ' Apart from the table read, Forma 5 matches Titul line for line. Two types with equal
            ' table entries therefore produce the same coordinates and check values in
            ' ParamPoiskText.
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYForm5 + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm5 * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm5 * MashtabRamki

            ParamPoiskText.Izm.TextCheck = CheckIzmForm5
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXForm5 * MashtabRamki
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYForm5 + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm5 * MashtabRamki
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm5 * MashtabRamki

            ParamPoiskText.User1.TextCheck = CheckUser1Form5
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XForm5 * MashtabRamki
            ' User1 here reads Form5 entries. With an X offset of 0, the field lies exactly on
            ' MaxX at any scale.
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXForm5 * MashtabRamki
            ParamPoiskText.User1.CoordRadY = TextUser1RadYForm5 * MashtabRamki

            ParamPoiskText.User2.TextCheck = CheckUser2Form5
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XForm5 * MashtabRamki
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXForm5 * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYForm5 * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3Form5
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XForm5 * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXForm5 * MashtabRamki
            ParamPoiskText.User3.CoordRadY = TextUser3RadYForm5 * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4Form5
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XForm5 * MashtabRamki
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXForm5 * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYForm5 * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5Form5
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XForm5 * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXForm5 * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYForm5 * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6Form5
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XForm5 * MashtabRamki
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXForm5 * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYForm5 * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7Form5
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XForm5 * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXForm5 * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYForm5 * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8Form5
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XForm5 * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXForm5 * MashtabRamki
            ParamPoiskText.User8.CoordRadY = TextUser8RadYForm5 * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9Form5
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XForm5 * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXForm5 * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYForm5 * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10Form5
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XForm5 * MashtabRamki
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YForm5 + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXForm5 * MashtabRamki
            ' User10 ends Forma 5. With Stamp "Forma 5", this is the only block that has run, so
            ' all seventeen field groups now hold Form5-derived values, except where an assignment
            ' raised an error.
            ParamPoiskText.User10.CoordRadY = TextUser10RadYForm5 * MashtabRamki
        End If

        ' "Forma 6" follows the "Titul" formulas exactly, including the OtX shift on the page
        ' number, with values from the Form6 table.
        If Stamp = "Forma 6" Then
            ' Forma 6 is chosen only by the exact text "Forma 6" with one space. A Stamp such as
            ' "Forma6", or "Forma 6 " with a trailing space, matches none of the six blocks.
            ParamPoiskText.Shifr.TextCheck = CheckShifrForm6
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXForm6 * MashtabRamki
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYForm6 + OtX) * MashtabRamki
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXForm6 * MashtabRamki
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYForm6 * MashtabRamki

            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaForm6
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXForm6 * MashtabRamki
            ' With example values MinY 0, Y offset 12, margin "10" and scale 2, NomerLista lands
            ' at Y = (12 + 5) * 2 = 34.
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYForm6 + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXForm6 * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYForm6 * MashtabRamki

            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovForm6
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXForm6 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYForm6 + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXForm6 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYForm6 * MashtabRamki

            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieForm6
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXForm6 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYForm6 + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXForm6 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYForm6 * MashtabRamki

            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciForm6
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXForm6 * MashtabRamki
            ' The Forma 6 page number counts down from MaxY with the OtX shift. With example
            ' values MaxY 594, offset 10, margin "10" and scale 2, CoordY is 594 - (10 + 5) * 2 =
            ' 564. With margin "0" it is 574.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYForm6 + OtX) * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXForm6 * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYForm6 * MashtabRamki

            ParamPoiskText.Revizia.TextCheck = CheckReviziaForm6
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXForm6 * MashtabRamki
            ' With a zero scale the margin also has no effect, since OtX is scaled together with
            ' the offset. Every bottom field's Y then equals MinY, and the page number's Y equals
            ' MaxY.
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYForm6 + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXForm6 * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYForm6 * MashtabRamki

            ParamPoiskText.Izm.TextCheck = CheckIzmForm6
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXForm6 * MashtabRamki
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYForm6 + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXForm6 * MashtabRamki
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYForm6 * MashtabRamki

            ParamPoiskText.User1.TextCheck = CheckUser1Form6
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XForm6 * MashtabRamki
            ' Custom fields in Forma 6 read Form6 entries with the same numbering, so User1 here
            ' and User1 under Forma 5 coincide only if their tables agree.
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXForm6 * MashtabRamki
            ParamPoiskText.User1.CoordRadY = TextUser1RadYForm6 * MashtabRamki

            ParamPoiskText.User2.TextCheck = CheckUser2Form6
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XForm6 * MashtabRamki
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXForm6 * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYForm6 * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3Form6
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XForm6 * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXForm6 * MashtabRamki
            ParamPoiskText.User3.CoordRadY = TextUser3RadYForm6 * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4Form6
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XForm6 * MashtabRamki
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXForm6 * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYForm6 * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5Form6
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XForm6 * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXForm6 * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYForm6 * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6Form6
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XForm6 * MashtabRamki
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXForm6 * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYForm6 * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7Form6
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XForm6 * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXForm6 * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYForm6 * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8Form6
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XForm6 * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXForm6 * MashtabRamki
            ParamPoiskText.User8.CoordRadY = TextUser8RadYForm6 * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9Form6
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XForm6 * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXForm6 * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYForm6 * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10Form6
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XForm6 * MashtabRamki
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YForm6 + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXForm6 * MashtabRamki
            ' In Forma 6 all seventeen Y values include OtX: sixteen rise with the margin and the
            ' page number's falls, as in Titul and Forma 5.
            ParamPoiskText.User10.CoordRadY = TextUser10RadYForm6 * MashtabRamki
        End If

        ' "User1" here is a stamp type, not the custom field User1 set inside every block. Its
        ' table entries end in User1, with the field name in the middle.
        If Stamp = "User1" Then
            ' With example values MaxX 594, MinY 0, X offset 120, Y offset 15, margin "10" and
            ' scale 1, Shifr for stamp type User1 lands at (474, 20), as Titul would with the same
            ' entries.
            ParamPoiskText.Shifr.TextCheck = CheckShifrUser1
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXUser1 * MashtabRamki
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYUser1 + OtX) * MashtabRamki
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXUser1 * MashtabRamki
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYUser1 * MashtabRamki

            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaUser1
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXUser1 * MashtabRamki
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYUser1 + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXUser1 * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYUser1 * MashtabRamki

            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovUser1
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXUser1 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYUser1 + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXUser1 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYUser1 * MashtabRamki

            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieUser1
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXUser1 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYUser1 + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXUser1 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYUser1 * MashtabRamki

            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciUser1
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXUser1 * MashtabRamki
            ' The page number of stamp type User1 shifts with the margin as in Titul. MaxY 420,
            ' offset 10, margin "10" and scale 1 give 420 - 15 = 405.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYUser1 + OtX) * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXUser1 * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYUser1 * MashtabRamki

            ParamPoiskText.Revizia.TextCheck = CheckReviziaUser1
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXUser1 * MashtabRamki
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYUser1 + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXUser1 * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYUser1 * MashtabRamki

            ParamPoiskText.Izm.TextCheck = CheckIzmUser1
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXUser1 * MashtabRamki
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYUser1 + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXUser1 * MashtabRamki
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYUser1 * MashtabRamki

            ' In this block the field name and the stamp type name coincide. CheckUser1User1 and
            ' TextUser1XUser1 are field User1 of stamp type User1.
            ParamPoiskText.User1.TextCheck = CheckUser1User1
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XUser1 * MashtabRamki
            ' With example values MinY 0, Y offset 30, margin "0" and scale 1.5, field User1 of
            ' this type lands at Y 45. Margin "10" raises it to 52.5.
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXUser1 * MashtabRamki
            ParamPoiskText.User1.CoordRadY = TextUser1RadYUser1 * MashtabRamki

            ParamPoiskText.User2.TextCheck = CheckUser2User1
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XUser1 * MashtabRamki
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXUser1 * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYUser1 * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3User1
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XUser1 * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXUser1 * MashtabRamki
            ParamPoiskText.User3.CoordRadY = TextUser3RadYUser1 * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4User1
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XUser1 * MashtabRamki
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXUser1 * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYUser1 * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5User1
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XUser1 * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXUser1 * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYUser1 * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6User1
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XUser1 * MashtabRamki
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXUser1 * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYUser1 * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7User1
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XUser1 * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXUser1 * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYUser1 * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8User1
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XUser1 * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXUser1 * MashtabRamki
            ParamPoiskText.User8.CoordRadY = TextUser8RadYUser1 * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9User1
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XUser1 * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXUser1 * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYUser1 * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10User1
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XUser1 * MashtabRamki
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YUser1 + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXUser1 * MashtabRamki
            ParamPoiskText.User10.CoordRadY = TextUser10RadYUser1 * MashtabRamki
        End If

        ' "User2" is the second user-defined stamp type. It follows the "Titul" formulas exactly,
        ' including the OtX shift on the page number, with values from the User2 table.
        If Stamp = "User2" Then
            ' For stamp type User2, example values MaxX 420, MinY 0, X offset 60, Y offset 20,
            ' margin "0" and scale 2 put Shifr at (300, 40). Margin "10" would move it to (300,
            ' 50).
            ParamPoiskText.Shifr.TextCheck = CheckShifrUser2
            ParamPoiskText.Shifr.CoordX = MaxX - TextShifrXUser2 * MashtabRamki
            ParamPoiskText.Shifr.CoordY = MinY + (TextShifrYUser2 + OtX) * MashtabRamki
            ParamPoiskText.Shifr.CoordRadX = TextShifrRadXUser2 * MashtabRamki
            ParamPoiskText.Shifr.CoordRadY = TextShifrRadYUser2 * MashtabRamki

            ParamPoiskText.NomerLista.TextCheck = CheckNomerListaUser2
            ParamPoiskText.NomerLista.CoordX = MaxX - TextNomerListaXUser2 * MashtabRamki
            ParamPoiskText.NomerLista.CoordY = MinY + (TextNomerListaYUser2 + OtX) * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadX = TextNomerListaRadXUser2 * MashtabRamki
            ParamPoiskText.NomerLista.CoordRadY = TextNomerListaRadYUser2 * MashtabRamki

            ParamPoiskText.VsegoListov.TextCheck = CheckVsegoListovUser2
            ParamPoiskText.VsegoListov.CoordX = MaxX - TextVsegoListovXUser2 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordY = MinY + (TextVsegoListovYUser2 + OtX) * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadX = TextVsegoListovRadXUser2 * MashtabRamki
            ParamPoiskText.VsegoListov.CoordRadY = TextVsegoListovRadYUser2 * MashtabRamki

            ParamPoiskText.Naimenovanie.TextCheck = CheckNaimenovanieUser2
            ParamPoiskText.Naimenovanie.CoordX = MaxX - TextNaimenovanieXUser2 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordY = MinY + (TextNaimenovanieYUser2 + OtX) * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadX = TextNaimenovanieRadXUser2 * MashtabRamki
            ParamPoiskText.Naimenovanie.CoordRadY = TextNaimenovanieRadYUser2 * MashtabRamki

            ParamPoiskText.NomerStranici.TextCheck = CheckNomerStraniciUser2
            ParamPoiskText.NomerStranici.CoordX = MaxX - TextNomerStraniciXUser2 * MashtabRamki
            ' MaxY 297, offset 12, margin "0" and scale 1 give 285 for the page number of the
            ' User2 type. Margin "10" gives 280.
            ParamPoiskText.NomerStranici.CoordY = MaxY - (TextNomerStraniciYUser2 + OtX) * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadX = TextNomerStraniciRadXUser2 * MashtabRamki
            ParamPoiskText.NomerStranici.CoordRadY = TextNomerStraniciRadYUser2 * MashtabRamki

            ParamPoiskText.Revizia.TextCheck = CheckReviziaUser2
            ParamPoiskText.Revizia.CoordX = MaxX - TextReviziaXUser2 * MashtabRamki
            ParamPoiskText.Revizia.CoordY = MinY + (TextReviziaYUser2 + OtX) * MashtabRamki
            ParamPoiskText.Revizia.CoordRadX = TextReviziaRadXUser2 * MashtabRamki
            ParamPoiskText.Revizia.CoordRadY = TextReviziaRadYUser2 * MashtabRamki

            ParamPoiskText.Izm.TextCheck = CheckIzmUser2
            ParamPoiskText.Izm.CoordX = MaxX - TextIzmXUser2 * MashtabRamki
            ParamPoiskText.Izm.CoordY = MinY + (TextIzmYUser2 + OtX) * MashtabRamki
            ParamPoiskText.Izm.CoordRadX = TextIzmRadXUser2 * MashtabRamki
            ParamPoiskText.Izm.CoordRadY = TextIzmRadYUser2 * MashtabRamki

            ParamPoiskText.User1.TextCheck = CheckUser1User2
            ParamPoiskText.User1.CoordX = MaxX - TextUser1XUser2 * MashtabRamki
            ParamPoiskText.User1.CoordY = MinY + (TextUser1YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User1.CoordRadX = TextUser1RadXUser2 * MashtabRamki
            ParamPoiskText.User1.CoordRadY = TextUser1RadYUser2 * MashtabRamki

            ' Field User2 of stamp type User2, so the type name repeats in the table names.
            ParamPoiskText.User2.TextCheck = CheckUser2User2
            ParamPoiskText.User2.CoordX = MaxX - TextUser2XUser2 * MashtabRamki
            ' With example values MinY 5, Y offset 10, margin "10" and scale 1, this field's
            ' CoordY is 5 + (10 + 5) * 1 = 20.
            ParamPoiskText.User2.CoordY = MinY + (TextUser2YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User2.CoordRadX = TextUser2RadXUser2 * MashtabRamki
            ParamPoiskText.User2.CoordRadY = TextUser2RadYUser2 * MashtabRamki

            ParamPoiskText.User3.TextCheck = CheckUser3User2
            ParamPoiskText.User3.CoordX = MaxX - TextUser3XUser2 * MashtabRamki
            ParamPoiskText.User3.CoordY = MinY + (TextUser3YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User3.CoordRadX = TextUser3RadXUser2 * MashtabRamki
            ParamPoiskText.User3.CoordRadY = TextUser3RadYUser2 * MashtabRamki

            ParamPoiskText.User4.TextCheck = CheckUser4User2
            ParamPoiskText.User4.CoordX = MaxX - TextUser4XUser2 * MashtabRamki
            ParamPoiskText.User4.CoordY = MinY + (TextUser4YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User4.CoordRadX = TextUser4RadXUser2 * MashtabRamki
            ParamPoiskText.User4.CoordRadY = TextUser4RadYUser2 * MashtabRamki

            ParamPoiskText.User5.TextCheck = CheckUser5User2
            ParamPoiskText.User5.CoordX = MaxX - TextUser5XUser2 * MashtabRamki
            ParamPoiskText.User5.CoordY = MinY + (TextUser5YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User5.CoordRadX = TextUser5RadXUser2 * MashtabRamki
            ParamPoiskText.User5.CoordRadY = TextUser5RadYUser2 * MashtabRamki

            ParamPoiskText.User6.TextCheck = CheckUser6User2
            ParamPoiskText.User6.CoordX = MaxX - TextUser6XUser2 * MashtabRamki
            ParamPoiskText.User6.CoordY = MinY + (TextUser6YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User6.CoordRadX = TextUser6RadXUser2 * MashtabRamki
            ParamPoiskText.User6.CoordRadY = TextUser6RadYUser2 * MashtabRamki

            ParamPoiskText.User7.TextCheck = CheckUser7User2
            ParamPoiskText.User7.CoordX = MaxX - TextUser7XUser2 * MashtabRamki
            ParamPoiskText.User7.CoordY = MinY + (TextUser7YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User7.CoordRadX = TextUser7RadXUser2 * MashtabRamki
            ParamPoiskText.User7.CoordRadY = TextUser7RadYUser2 * MashtabRamki

            ParamPoiskText.User8.TextCheck = CheckUser8User2
            ParamPoiskText.User8.CoordX = MaxX - TextUser8XUser2 * MashtabRamki
            ParamPoiskText.User8.CoordY = MinY + (TextUser8YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User8.CoordRadX = TextUser8RadXUser2 * MashtabRamki
            ParamPoiskText.User8.CoordRadY = TextUser8RadYUser2 * MashtabRamki

            ParamPoiskText.User9.TextCheck = CheckUser9User2
            ParamPoiskText.User9.CoordX = MaxX - TextUser9XUser2 * MashtabRamki
            ParamPoiskText.User9.CoordY = MinY + (TextUser9YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User9.CoordRadX = TextUser9RadXUser2 * MashtabRamki
            ParamPoiskText.User9.CoordRadY = TextUser9RadYUser2 * MashtabRamki

            ParamPoiskText.User10.TextCheck = CheckUser10User2
            ParamPoiskText.User10.CoordX = MaxX - TextUser10XUser2 * MashtabRamki
            ParamPoiskText.User10.CoordY = MinY + (TextUser10YUser2 + OtX) * MashtabRamki
            ParamPoiskText.User10.CoordRadX = TextUser10RadXUser2 * MashtabRamki
            ' User10's extents for stamp type User2 follow the same rule as every group. A table
            ' RadY of 4 at scale 2.5 gives 10, and a zero entry gives 0 at any scale.
            ParamPoiskText.User10.CoordRadY = TextUser10RadYUser2 * MashtabRamki
        End If
        ' This runs after all field positions are set, and for every Stamp value, including one
        ' that matched no block above. Under On Error Resume Next, an error raised inside this
        ' call resumes at the following statement, which ends the method, so the error does not
        ' reach the caller.
        SubPoluchitKoordinatiShtampTablica(Stamp)
    End Sub
End Module
