Imports jalrorio.torvolio.API

Partial Module FormPrintModulPoiskShtampParam


#Region "ПОЛУЧЕНИЕ КООРДИНАТ ПОИСКА ШТАМПА По Форме"
    ''' <summary>
    ''' Copies the saved stamp-search settings into module-level variables. It covers the sheet
    ''' layouts Titul, Form3, Form5, Form6, User1 and User2, then the table layout. It takes no
    ''' arguments and returns nothing. Each call overwrites every variable it manages to read, so
    ''' calling it again after the settings change picks up the new values.
    ''' </summary>
    Public Sub SubGetAllParamShtampCoordinati()
        ' With On Error Resume Next, any statement that raises is skipped and the routine goes on
        ' with the next line. A failed assignment therefore leaves its variable holding whatever
        ' it held before this call, and no error reaches the caller. The caller cannot tell a full
        ' load from a partial one. Without this line, the first bad value would end the routine,
        ' and every field after it would stay unread.
        On Error Resume Next

        ' Each layout block reads the same seventeen fields in the same order: Shifr, NomerLista,
        ' VsegoListov, Naimenovanie, NomerStranici, Revizia, Izm, and User1 to User10. Every field
        ' gives five values: a Check flag, then X, Y, RadX and RadY. One block makes 17 × 5 = 85
        ' assignments, and the six layout blocks make 510.
        With ParamFormNastrShtampFTitul.Settings
            ' The Check flag is taken as stored, with no conversion. Every coordinate and radius
            ' in this routine goes through CDbl_Text, so a new numeric field should be read the
            ' same way to match its neighbours.
            CheckShifrTitul = .Check_Shifr.Value
            ' The Y read here pairs with the X above as the search point for Shifr on the Titul
            ' layout.
            TextShifrXTitul = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYTitul = CDbl_Text(.Text_ShifrY.Value)
            ' RadX and RadY hold the search radius separately for each axis, next to the X and Y
            ' of the field. A field therefore has two radius values, not one.
            TextShifrRadXTitul = CDbl_Text(.Text_ShifrRadX.Value)
            ' No statement here compares RadX with RadY or with the coordinates, and nothing
            ' checks that a radius is positive. Whatever CDbl_Text returns is stored as it is, so
            ' a zero or negative radius in the settings reaches the variables unchanged. Any limit
            ' on these values has to be applied by the code that reads them.
            TextShifrRadYTitul = CDbl_Text(.Text_ShifrRadY.Value)
            ' Each variable name is built from its setting name by dropping the underscore after
            ' Check or Text and adding the layout suffix. For example, .Text_NomerListaX of the
            ' Titul settings goes to TextNomerListaXTitul, and .Check_NomerLista goes to
            ' CheckNomerListaTitul. Because of this pattern, the source of any variable can be
            ' found from its name alone.
            CheckNomerListaTitul = .Check_NomerLista.Value
            TextNomerListaXTitul = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYTitul = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXTitul = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYTitul = CDbl_Text(.Text_NomerListaRadY.Value)
            ' All five values of a field are read whatever the Check flag holds, because no
            ' statement here tests it. A field whose Check is off still gets fresh coordinates and
            ' radii. Code that uses TextVsegoListovXTitul and its siblings has to look at
            ' CheckVsegoListovTitul itself before relying on them.
            CheckVsegoListovTitul = .Check_VsegoListov.Value
            TextVsegoListovXTitul = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYTitul = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXTitul = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYTitul = CDbl_Text(.Text_VsegoListovRadY.Value)
            ' No statement in the routine reads any of the variables it writes, because every
            ' right-hand side is a member of a settings object. The order of the assignments
            ' inside a block therefore carries no meaning. A field can be moved up or down without
            ' effect, as long as each setting member still goes to the variable with the matching
            ' field name and suffix.
            CheckNaimenovanieTitul = .Check_Naimenovanie.Value
            TextNaimenovanieXTitul = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYTitul = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXTitul = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYTitul = CDbl_Text(.Text_NaimenovanieRadY.Value)
            ' NomerStranici is the fifth of the seven fixed fields. These seven, Shifr through
            ' Izm, are the only fields that also appear in the table block at the end of the
            ' routine. There each of them keeps Check, X and Y but has no radii.
            CheckNomerStraniciTitul = .Check_NomerStranici.Value
            TextNomerStraniciXTitul = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYTitul = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXTitul = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYTitul = CDbl_Text(.Text_NomerStraniciRadY.Value)
            ' Revizia is read exactly like the fields before it. Every numeric value in the
            ' routine goes through the same CDbl_Text call, so a change to how that function
            ' treats its input changes all 408 coordinates and radii of the six layout blocks (6 ×
            ' 17 × 4) and the 84 table coordinates (6 × 7 × 2) at once.
            CheckReviziaTitul = .Check_Revizia.Value
            TextReviziaXTitul = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYTitul = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXTitul = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYTitul = CDbl_Text(.Text_ReviziaRadY.Value)
            ' Izm closes the seven fixed fields at 7 × 5 = 35 assignments. The ten User fields
            ' that follow take the remaining 10 × 5 = 50 of the block's 85, so most of each layout
            ' block is spent on User fields.
            CheckIzmTitul = .Check_Izm.Value
            TextIzmXTitul = CDbl_Text(.Text_IzmX.Value)
            TextIzmYTitul = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXTitul = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYTitul = CDbl_Text(.Text_IzmRadY.Value)
            ' The User1 to User10 fields start here. Their numbers count fields within the layout
            ' and are unrelated to the User1 and User2 layout blocks further down.
            CheckUser1Titul = .Check_User1.Value
            ' The User fields follow the same five-value pattern as the fixed fields, with the
            ' field number placed right after User in both the setting name and the variable name.
            ' For example, .Text_User1X goes to TextUser1XTitul and .Text_User10X goes to
            ' TextUser10XTitul. Each number is written out in the name, with no index computed
            ' anywhere.
            TextUser1XTitul = CDbl_Text(.Text_User1X.Value)
            TextUser1YTitul = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXTitul = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYTitul = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2Titul = .Check_User2.Value
            TextUser2XTitul = CDbl_Text(.Text_User2X.Value)
            TextUser2YTitul = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXTitul = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYTitul = CDbl_Text(.Text_User2RadY.Value)
            ' The ten User fields are held in separate named variables, not in an array. Reaching
            ' the third one therefore means naming CheckUser3Titul, TextUser3XTitul and the rest
            ' directly, and no loop can walk over them.
            CheckUser3Titul = .Check_User3.Value
            TextUser3XTitul = CDbl_Text(.Text_User3X.Value)
            TextUser3YTitul = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXTitul = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYTitul = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4Titul = .Check_User4.Value
            TextUser4XTitul = CDbl_Text(.Text_User4X.Value)
            TextUser4YTitul = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXTitul = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYTitul = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5Titul = .Check_User5.Value
            TextUser5XTitul = CDbl_Text(.Text_User5X.Value)
            TextUser5YTitul = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXTitul = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYTitul = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6Titul = .Check_User6.Value
            TextUser6XTitul = CDbl_Text(.Text_User6X.Value)
            TextUser6YTitul = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXTitul = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYTitul = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7Titul = .Check_User7.Value
            TextUser7XTitul = CDbl_Text(.Text_User7X.Value)
            TextUser7YTitul = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXTitul = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYTitul = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8Titul = .Check_User8.Value
            TextUser8XTitul = CDbl_Text(.Text_User8X.Value)
            TextUser8YTitul = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXTitul = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYTitul = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9Titul = .Check_User9.Value
            TextUser9XTitul = CDbl_Text(.Text_User9X.Value)
            TextUser9YTitul = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXTitul = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYTitul = CDbl_Text(.Text_User9RadY.Value)
            ' User10 is the last field of the Titul block, and its five values are the block's
            ' last assignments. When the With ends, the routine has attempted each Titul variable
            ' exactly once, whether or not each attempt succeeded.
            CheckUser10Titul = .Check_User10.Value
            TextUser10XTitul = CDbl_Text(.Text_User10X.Value)
            TextUser10YTitul = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXTitul = CDbl_Text(.Text_User10RadX.Value)
            ' The variables change one statement at a time. After this line the Titul variables
            ' are fresh, while those of the other five layouts and of the table still hold what
            ' they held before the call. There is no moment during the call when every layout
            ' switches to its new values at once.
            TextUser10RadYTitul = CDbl_Text(.Text_User10RadY.Value)
        End With


        ' This block writes only variables ending in Form3, and no block reads a variable that
        ' another block writes. The blocks depend only on their own settings object, so they can
        ' be reordered without changing any result.
        With ParamFormNastrShtampF3.Settings
            ' The With evaluates ParamFormNastrShtampF3.Settings once, and each member access
            ' below goes through that single reference. The member names are the same as in the
            ' Titul block, such as .Check_Shifr and .Text_ShifrX. Only the object named in the
            ' With line decides that these values belong to Form3.
            CheckShifrForm3 = .Check_Shifr.Value
            TextShifrXForm3 = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYForm3 = CDbl_Text(.Text_ShifrY.Value)
            TextShifrRadXForm3 = CDbl_Text(.Text_ShifrRadX.Value)
            TextShifrRadYForm3 = CDbl_Text(.Text_ShifrRadY.Value)
            CheckNomerListaForm3 = .Check_NomerLista.Value
            TextNomerListaXForm3 = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYForm3 = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXForm3 = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYForm3 = CDbl_Text(.Text_NomerListaRadY.Value)
            CheckVsegoListovForm3 = .Check_VsegoListov.Value
            TextVsegoListovXForm3 = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYForm3 = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXForm3 = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYForm3 = CDbl_Text(.Text_VsegoListovRadY.Value)
            CheckNaimenovanieForm3 = .Check_Naimenovanie.Value
            TextNaimenovanieXForm3 = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYForm3 = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXForm3 = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYForm3 = CDbl_Text(.Text_NaimenovanieRadY.Value)
            CheckNomerStraniciForm3 = .Check_NomerStranici.Value
            TextNomerStraniciXForm3 = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYForm3 = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXForm3 = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYForm3 = CDbl_Text(.Text_NomerStraniciRadY.Value)
            CheckReviziaForm3 = .Check_Revizia.Value
            TextReviziaXForm3 = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYForm3 = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXForm3 = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYForm3 = CDbl_Text(.Text_ReviziaRadY.Value)
            CheckIzmForm3 = .Check_Izm.Value
            TextIzmXForm3 = CDbl_Text(.Text_IzmX.Value)
            TextIzmYForm3 = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXForm3 = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYForm3 = CDbl_Text(.Text_IzmRadY.Value)
            ' The User fields of Form3 are read only from ParamFormNastrShtampF3. Nothing copies
            ' User values from one layout to another, so a User field set up for Titul does not
            ' show up here unless the Form3 settings hold it too.
            CheckUser1Form3 = .Check_User1.Value
            TextUser1XForm3 = CDbl_Text(.Text_User1X.Value)
            TextUser1YForm3 = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXForm3 = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYForm3 = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2Form3 = .Check_User2.Value
            TextUser2XForm3 = CDbl_Text(.Text_User2X.Value)
            TextUser2YForm3 = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXForm3 = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYForm3 = CDbl_Text(.Text_User2RadY.Value)
            CheckUser3Form3 = .Check_User3.Value
            TextUser3XForm3 = CDbl_Text(.Text_User3X.Value)
            TextUser3YForm3 = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXForm3 = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYForm3 = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4Form3 = .Check_User4.Value
            TextUser4XForm3 = CDbl_Text(.Text_User4X.Value)
            TextUser4YForm3 = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXForm3 = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYForm3 = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5Form3 = .Check_User5.Value
            TextUser5XForm3 = CDbl_Text(.Text_User5X.Value)
            TextUser5YForm3 = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXForm3 = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYForm3 = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6Form3 = .Check_User6.Value
            TextUser6XForm3 = CDbl_Text(.Text_User6X.Value)
            TextUser6YForm3 = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXForm3 = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYForm3 = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7Form3 = .Check_User7.Value
            TextUser7XForm3 = CDbl_Text(.Text_User7X.Value)
            TextUser7YForm3 = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXForm3 = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYForm3 = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8Form3 = .Check_User8.Value
            TextUser8XForm3 = CDbl_Text(.Text_User8X.Value)
            TextUser8YForm3 = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXForm3 = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYForm3 = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9Form3 = .Check_User9.Value
            TextUser9XForm3 = CDbl_Text(.Text_User9X.Value)
            TextUser9YForm3 = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXForm3 = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYForm3 = CDbl_Text(.Text_User9RadY.Value)
            CheckUser10Form3 = .Check_User10.Value
            TextUser10XForm3 = CDbl_Text(.Text_User10X.Value)
            TextUser10YForm3 = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXForm3 = CDbl_Text(.Text_User10RadX.Value)
            ' With this line the Form3 block has attempted all 85 of its variables. A failure on
            ' any one of them skipped only that statement, so the other 84 were still attempted.
            TextUser10RadYForm3 = CDbl_Text(.Text_User10RadY.Value)
        End With


        ' The layouts are listed by hand, with no loop over them. A field added to one layout
        ' block is not picked up by the others and has to be written into each block separately.
        With ParamFormNastrShtampF5.Settings
            ' Two layout blocks, Titul and Form3, have run before this one, putting 2 × 85 = 170
            ' assignments ahead of this line. The Form5 block adds 85 more, and the count grows by
            ' 85 with each layout block until the table block starts.
            CheckShifrForm5 = .Check_Shifr.Value
            TextShifrXForm5 = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYForm5 = CDbl_Text(.Text_ShifrY.Value)
            TextShifrRadXForm5 = CDbl_Text(.Text_ShifrRadX.Value)
            TextShifrRadYForm5 = CDbl_Text(.Text_ShifrRadY.Value)
            CheckNomerListaForm5 = .Check_NomerLista.Value
            TextNomerListaXForm5 = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYForm5 = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXForm5 = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYForm5 = CDbl_Text(.Text_NomerListaRadY.Value)
            CheckVsegoListovForm5 = .Check_VsegoListov.Value
            TextVsegoListovXForm5 = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYForm5 = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXForm5 = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYForm5 = CDbl_Text(.Text_VsegoListovRadY.Value)
            CheckNaimenovanieForm5 = .Check_Naimenovanie.Value
            TextNaimenovanieXForm5 = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYForm5 = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXForm5 = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYForm5 = CDbl_Text(.Text_NaimenovanieRadY.Value)
            CheckNomerStraniciForm5 = .Check_NomerStranici.Value
            TextNomerStraniciXForm5 = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYForm5 = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXForm5 = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYForm5 = CDbl_Text(.Text_NomerStraniciRadY.Value)
            CheckReviziaForm5 = .Check_Revizia.Value
            TextReviziaXForm5 = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYForm5 = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXForm5 = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYForm5 = CDbl_Text(.Text_ReviziaRadY.Value)
            CheckIzmForm5 = .Check_Izm.Value
            TextIzmXForm5 = CDbl_Text(.Text_IzmX.Value)
            TextIzmYForm5 = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXForm5 = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYForm5 = CDbl_Text(.Text_IzmRadY.Value)
            ' Form5 keeps its User fields apart from those of Form3 and Form6 by suffix alone.
            ' TextUser1XForm5 and TextUser1XForm6 read the same member name, .Text_User1X, from
            ' two different settings objects, and they never share a value.
            CheckUser1Form5 = .Check_User1.Value
            TextUser1XForm5 = CDbl_Text(.Text_User1X.Value)
            TextUser1YForm5 = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXForm5 = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYForm5 = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2Form5 = .Check_User2.Value
            TextUser2XForm5 = CDbl_Text(.Text_User2X.Value)
            TextUser2YForm5 = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXForm5 = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYForm5 = CDbl_Text(.Text_User2RadY.Value)
            CheckUser3Form5 = .Check_User3.Value
            TextUser3XForm5 = CDbl_Text(.Text_User3X.Value)
            TextUser3YForm5 = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXForm5 = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYForm5 = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4Form5 = .Check_User4.Value
            TextUser4XForm5 = CDbl_Text(.Text_User4X.Value)
            TextUser4YForm5 = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXForm5 = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYForm5 = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5Form5 = .Check_User5.Value
            TextUser5XForm5 = CDbl_Text(.Text_User5X.Value)
            TextUser5YForm5 = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXForm5 = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYForm5 = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6Form5 = .Check_User6.Value
            TextUser6XForm5 = CDbl_Text(.Text_User6X.Value)
            TextUser6YForm5 = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXForm5 = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYForm5 = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7Form5 = .Check_User7.Value
            TextUser7XForm5 = CDbl_Text(.Text_User7X.Value)
            TextUser7YForm5 = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXForm5 = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYForm5 = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8Form5 = .Check_User8.Value
            TextUser8XForm5 = CDbl_Text(.Text_User8X.Value)
            TextUser8YForm5 = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXForm5 = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYForm5 = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9Form5 = .Check_User9.Value
            TextUser9XForm5 = CDbl_Text(.Text_User9X.Value)
            TextUser9YForm5 = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXForm5 = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYForm5 = CDbl_Text(.Text_User9RadY.Value)
            CheckUser10Form5 = .Check_User10.Value
            TextUser10XForm5 = CDbl_Text(.Text_User10X.Value)
            TextUser10YForm5 = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXForm5 = CDbl_Text(.Text_User10RadX.Value)
            ' .Text_User10RadY is the 85th and last value of the Form5 block. The Form6 block that
            ' follows reads its own settings object, so no value read for Form5 carries over into
            ' Form6.
            TextUser10RadYForm5 = CDbl_Text(.Text_User10RadY.Value)
        End With


        ' If reading ParamFormNastrShtampF6.Settings itself raises, the With line is skipped and
        ' each member access below raises in turn and is skipped too. All 85 Form6 variables then
        ' keep their earlier values, and nothing signals the failure.
        With ParamFormNastrShtampF6.Settings
            ' A failure limited to one member, for example a value that CDbl_Text raises on, skips
            ' only the assignment it sits in. The next statement reads the next member as usual,
            ' so Form6 can end up with most fields fresh and a few still holding earlier values.
            CheckShifrForm6 = .Check_Shifr.Value
            TextShifrXForm6 = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYForm6 = CDbl_Text(.Text_ShifrY.Value)
            TextShifrRadXForm6 = CDbl_Text(.Text_ShifrRadX.Value)
            TextShifrRadYForm6 = CDbl_Text(.Text_ShifrRadY.Value)
            CheckNomerListaForm6 = .Check_NomerLista.Value
            TextNomerListaXForm6 = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYForm6 = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXForm6 = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYForm6 = CDbl_Text(.Text_NomerListaRadY.Value)
            CheckVsegoListovForm6 = .Check_VsegoListov.Value
            TextVsegoListovXForm6 = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYForm6 = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXForm6 = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYForm6 = CDbl_Text(.Text_VsegoListovRadY.Value)
            CheckNaimenovanieForm6 = .Check_Naimenovanie.Value
            TextNaimenovanieXForm6 = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYForm6 = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXForm6 = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYForm6 = CDbl_Text(.Text_NaimenovanieRadY.Value)
            CheckNomerStraniciForm6 = .Check_NomerStranici.Value
            TextNomerStraniciXForm6 = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYForm6 = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXForm6 = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYForm6 = CDbl_Text(.Text_NomerStraniciRadY.Value)
            CheckReviziaForm6 = .Check_Revizia.Value
            TextReviziaXForm6 = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYForm6 = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXForm6 = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYForm6 = CDbl_Text(.Text_ReviziaRadY.Value)
            CheckIzmForm6 = .Check_Izm.Value
            TextIzmXForm6 = CDbl_Text(.Text_IzmX.Value)
            TextIzmYForm6 = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXForm6 = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYForm6 = CDbl_Text(.Text_IzmRadY.Value)
            ' The first Form6 User field starts here. The User fields of Form6 have no Tabl
            ' counterparts, because for each layout the table block reads only the seven fixed
            ' fields.
            CheckUser1Form6 = .Check_User1.Value
            TextUser1XForm6 = CDbl_Text(.Text_User1X.Value)
            TextUser1YForm6 = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXForm6 = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYForm6 = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2Form6 = .Check_User2.Value
            TextUser2XForm6 = CDbl_Text(.Text_User2X.Value)
            TextUser2YForm6 = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXForm6 = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYForm6 = CDbl_Text(.Text_User2RadY.Value)
            CheckUser3Form6 = .Check_User3.Value
            TextUser3XForm6 = CDbl_Text(.Text_User3X.Value)
            TextUser3YForm6 = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXForm6 = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYForm6 = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4Form6 = .Check_User4.Value
            TextUser4XForm6 = CDbl_Text(.Text_User4X.Value)
            TextUser4YForm6 = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXForm6 = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYForm6 = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5Form6 = .Check_User5.Value
            TextUser5XForm6 = CDbl_Text(.Text_User5X.Value)
            TextUser5YForm6 = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXForm6 = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYForm6 = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6Form6 = .Check_User6.Value
            TextUser6XForm6 = CDbl_Text(.Text_User6X.Value)
            TextUser6YForm6 = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXForm6 = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYForm6 = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7Form6 = .Check_User7.Value
            TextUser7XForm6 = CDbl_Text(.Text_User7X.Value)
            TextUser7YForm6 = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXForm6 = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYForm6 = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8Form6 = .Check_User8.Value
            TextUser8XForm6 = CDbl_Text(.Text_User8X.Value)
            TextUser8YForm6 = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXForm6 = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYForm6 = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9Form6 = .Check_User9.Value
            TextUser9XForm6 = CDbl_Text(.Text_User9X.Value)
            TextUser9YForm6 = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXForm6 = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYForm6 = CDbl_Text(.Text_User9RadY.Value)
            CheckUser10Form6 = .Check_User10.Value
            TextUser10XForm6 = CDbl_Text(.Text_User10X.Value)
            TextUser10YForm6 = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXForm6 = CDbl_Text(.Text_User10RadX.Value)
            ' The Form6 block ends with this radius. Four of the six layout blocks are done. The
            ' two still to come, User1 and User2, read their own settings objects in the same way.
            TextUser10RadYForm6 = CDbl_Text(.Text_User10RadY.Value)
        End With


        ' The User1 layout reads ParamFormNastrShtampFUser1 with the same seventeen fields and
        ' five values per field as the fixed forms above.
        With ParamFormNastrShtampFUser1.Settings
            ' The User1 layout uses the same member names as the fixed forms, from .Check_Shifr to
            ' .Text_User10RadY. Any two layout blocks can therefore be compared line by line,
            ' since only the suffix on the left and the object in the With line differ.
            CheckShifrUser1 = .Check_Shifr.Value
            TextShifrXUser1 = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYUser1 = CDbl_Text(.Text_ShifrY.Value)
            TextShifrRadXUser1 = CDbl_Text(.Text_ShifrRadX.Value)
            TextShifrRadYUser1 = CDbl_Text(.Text_ShifrRadY.Value)
            CheckNomerListaUser1 = .Check_NomerLista.Value
            TextNomerListaXUser1 = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYUser1 = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXUser1 = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYUser1 = CDbl_Text(.Text_NomerListaRadY.Value)
            CheckVsegoListovUser1 = .Check_VsegoListov.Value
            TextVsegoListovXUser1 = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYUser1 = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXUser1 = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYUser1 = CDbl_Text(.Text_VsegoListovRadY.Value)
            ' The fixed fields of the User1 layout keep their names unchanged, and only the
            ' trailing User1 marks the layout. CheckNaimenovanieUser1 is therefore the
            ' Naimenovanie flag of the User1 layout, with no field number in its name.
            CheckNaimenovanieUser1 = .Check_Naimenovanie.Value
            TextNaimenovanieXUser1 = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYUser1 = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXUser1 = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYUser1 = CDbl_Text(.Text_NaimenovanieRadY.Value)
            CheckNomerStraniciUser1 = .Check_NomerStranici.Value
            TextNomerStraniciXUser1 = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYUser1 = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXUser1 = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYUser1 = CDbl_Text(.Text_NomerStraniciRadY.Value)
            CheckReviziaUser1 = .Check_Revizia.Value
            TextReviziaXUser1 = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYUser1 = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXUser1 = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYUser1 = CDbl_Text(.Text_ReviziaRadY.Value)
            CheckIzmUser1 = .Check_Izm.Value
            TextIzmXUser1 = CDbl_Text(.Text_IzmX.Value)
            TextIzmYUser1 = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXUser1 = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYUser1 = CDbl_Text(.Text_IzmRadY.Value)
            ' From here the names carry two User parts. In CheckUser1User1 the inner User1 is the
            ' field number within the layout, and the trailing User1 is the layout being read.
            CheckUser1User1 = .Check_User1.Value
            TextUser1XUser1 = CDbl_Text(.Text_User1X.Value)
            TextUser1YUser1 = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXUser1 = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYUser1 = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2User1 = .Check_User2.Value
            ' Swapping the two User numbers gives a different variable. TextUser2XUser1 is field
            ' User2 of layout User1, read here from .Text_User2X. TextUser1XUser2 is field User1
            ' of layout User2, read in the next block from .Text_User1X. Reading the number right
            ' after User first keeps the two apart.
            TextUser2XUser1 = CDbl_Text(.Text_User2X.Value)
            TextUser2YUser1 = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXUser1 = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYUser1 = CDbl_Text(.Text_User2RadY.Value)
            CheckUser3User1 = .Check_User3.Value
            TextUser3XUser1 = CDbl_Text(.Text_User3X.Value)
            TextUser3YUser1 = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXUser1 = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYUser1 = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4User1 = .Check_User4.Value
            TextUser4XUser1 = CDbl_Text(.Text_User4X.Value)
            TextUser4YUser1 = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXUser1 = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYUser1 = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5User1 = .Check_User5.Value
            TextUser5XUser1 = CDbl_Text(.Text_User5X.Value)
            TextUser5YUser1 = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXUser1 = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYUser1 = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6User1 = .Check_User6.Value
            TextUser6XUser1 = CDbl_Text(.Text_User6X.Value)
            TextUser6YUser1 = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXUser1 = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYUser1 = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7User1 = .Check_User7.Value
            TextUser7XUser1 = CDbl_Text(.Text_User7X.Value)
            TextUser7YUser1 = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXUser1 = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYUser1 = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8User1 = .Check_User8.Value
            TextUser8XUser1 = CDbl_Text(.Text_User8X.Value)
            TextUser8YUser1 = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXUser1 = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYUser1 = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9User1 = .Check_User9.Value
            TextUser9XUser1 = CDbl_Text(.Text_User9X.Value)
            TextUser9YUser1 = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXUser1 = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYUser1 = CDbl_Text(.Text_User9RadY.Value)
            CheckUser10User1 = .Check_User10.Value
            TextUser10XUser1 = CDbl_Text(.Text_User10X.Value)
            TextUser10YUser1 = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXUser1 = CDbl_Text(.Text_User10RadX.Value)
            ' This is the last value read from ParamFormNastrShtampFUser1. Five layout blocks have
            ' now run, for 5 × 85 = 425 assignments, and one layout block is left before the
            ' table.
            TextUser10RadYUser1 = CDbl_Text(.Text_User10RadY.Value)
        End With


        ' Every layout suffix has a matching set of variables. A line copied from another block
        ' with its suffix left unchanged still compiles, and it quietly overwrites that other
        ' layout instead of this one. In TextUser2XUser2 the inner User2 is the field and the
        ' trailing User2 is the layout.
        With ParamFormNastrShtampFUser2.Settings
            CheckShifrUser2 = .Check_Shifr.Value
            TextShifrXUser2 = CDbl_Text(.Text_ShifrX.Value)
            TextShifrYUser2 = CDbl_Text(.Text_ShifrY.Value)
            TextShifrRadXUser2 = CDbl_Text(.Text_ShifrRadX.Value)
            TextShifrRadYUser2 = CDbl_Text(.Text_ShifrRadY.Value)
            CheckNomerListaUser2 = .Check_NomerLista.Value
            TextNomerListaXUser2 = CDbl_Text(.Text_NomerListaX.Value)
            TextNomerListaYUser2 = CDbl_Text(.Text_NomerListaY.Value)
            TextNomerListaRadXUser2 = CDbl_Text(.Text_NomerListaRadX.Value)
            TextNomerListaRadYUser2 = CDbl_Text(.Text_NomerListaRadY.Value)
            ' VsegoListov of User2 writes CheckVsegoListovUser2 and its four numbers. The table
            ' block later writes TablCheckVsegoListovUser2 and two numbers for the same field and
            ' layout from a different settings object. After the call both sets exist side by
            ' side, and neither is derived from the other.
            CheckVsegoListovUser2 = .Check_VsegoListov.Value
            TextVsegoListovXUser2 = CDbl_Text(.Text_VsegoListovX.Value)
            TextVsegoListovYUser2 = CDbl_Text(.Text_VsegoListovY.Value)
            TextVsegoListovRadXUser2 = CDbl_Text(.Text_VsegoListovRadX.Value)
            TextVsegoListovRadYUser2 = CDbl_Text(.Text_VsegoListovRadY.Value)
            CheckNaimenovanieUser2 = .Check_Naimenovanie.Value
            TextNaimenovanieXUser2 = CDbl_Text(.Text_NaimenovanieX.Value)
            TextNaimenovanieYUser2 = CDbl_Text(.Text_NaimenovanieY.Value)
            TextNaimenovanieRadXUser2 = CDbl_Text(.Text_NaimenovanieRadX.Value)
            TextNaimenovanieRadYUser2 = CDbl_Text(.Text_NaimenovanieRadY.Value)
            CheckNomerStraniciUser2 = .Check_NomerStranici.Value
            TextNomerStraniciXUser2 = CDbl_Text(.Text_NomerStraniciX.Value)
            TextNomerStraniciYUser2 = CDbl_Text(.Text_NomerStraniciY.Value)
            TextNomerStraniciRadXUser2 = CDbl_Text(.Text_NomerStraniciRadX.Value)
            TextNomerStraniciRadYUser2 = CDbl_Text(.Text_NomerStraniciRadY.Value)
            CheckReviziaUser2 = .Check_Revizia.Value
            TextReviziaXUser2 = CDbl_Text(.Text_ReviziaX.Value)
            TextReviziaYUser2 = CDbl_Text(.Text_ReviziaY.Value)
            TextReviziaRadXUser2 = CDbl_Text(.Text_ReviziaRadX.Value)
            TextReviziaRadYUser2 = CDbl_Text(.Text_ReviziaRadY.Value)
            CheckIzmUser2 = .Check_Izm.Value
            TextIzmXUser2 = CDbl_Text(.Text_IzmX.Value)
            TextIzmYUser2 = CDbl_Text(.Text_IzmY.Value)
            TextIzmRadXUser2 = CDbl_Text(.Text_IzmRadX.Value)
            TextIzmRadYUser2 = CDbl_Text(.Text_IzmRadY.Value)
            ' The ten User fields of the User2 layout start here, and they close the layout
            ' blocks. Each one is the same five lines as in the other layouts. With no loop to
            ' share, these 50 lines have to be kept in step with the other blocks by hand.
            CheckUser1User2 = .Check_User1.Value
            TextUser1XUser2 = CDbl_Text(.Text_User1X.Value)
            TextUser1YUser2 = CDbl_Text(.Text_User1Y.Value)
            TextUser1RadXUser2 = CDbl_Text(.Text_User1RadX.Value)
            TextUser1RadYUser2 = CDbl_Text(.Text_User1RadY.Value)
            CheckUser2User2 = .Check_User2.Value
            TextUser2XUser2 = CDbl_Text(.Text_User2X.Value)
            TextUser2YUser2 = CDbl_Text(.Text_User2Y.Value)
            TextUser2RadXUser2 = CDbl_Text(.Text_User2RadX.Value)
            TextUser2RadYUser2 = CDbl_Text(.Text_User2RadY.Value)
            CheckUser3User2 = .Check_User3.Value
            TextUser3XUser2 = CDbl_Text(.Text_User3X.Value)
            TextUser3YUser2 = CDbl_Text(.Text_User3Y.Value)
            TextUser3RadXUser2 = CDbl_Text(.Text_User3RadX.Value)
            TextUser3RadYUser2 = CDbl_Text(.Text_User3RadY.Value)
            CheckUser4User2 = .Check_User4.Value
            TextUser4XUser2 = CDbl_Text(.Text_User4X.Value)
            TextUser4YUser2 = CDbl_Text(.Text_User4Y.Value)
            TextUser4RadXUser2 = CDbl_Text(.Text_User4RadX.Value)
            TextUser4RadYUser2 = CDbl_Text(.Text_User4RadY.Value)
            CheckUser5User2 = .Check_User5.Value
            TextUser5XUser2 = CDbl_Text(.Text_User5X.Value)
            TextUser5YUser2 = CDbl_Text(.Text_User5Y.Value)
            TextUser5RadXUser2 = CDbl_Text(.Text_User5RadX.Value)
            TextUser5RadYUser2 = CDbl_Text(.Text_User5RadY.Value)
            CheckUser6User2 = .Check_User6.Value
            TextUser6XUser2 = CDbl_Text(.Text_User6X.Value)
            TextUser6YUser2 = CDbl_Text(.Text_User6Y.Value)
            TextUser6RadXUser2 = CDbl_Text(.Text_User6RadX.Value)
            TextUser6RadYUser2 = CDbl_Text(.Text_User6RadY.Value)
            CheckUser7User2 = .Check_User7.Value
            TextUser7XUser2 = CDbl_Text(.Text_User7X.Value)
            TextUser7YUser2 = CDbl_Text(.Text_User7Y.Value)
            TextUser7RadXUser2 = CDbl_Text(.Text_User7RadX.Value)
            TextUser7RadYUser2 = CDbl_Text(.Text_User7RadY.Value)
            CheckUser8User2 = .Check_User8.Value
            TextUser8XUser2 = CDbl_Text(.Text_User8X.Value)
            TextUser8YUser2 = CDbl_Text(.Text_User8Y.Value)
            TextUser8RadXUser2 = CDbl_Text(.Text_User8RadX.Value)
            TextUser8RadYUser2 = CDbl_Text(.Text_User8RadY.Value)
            CheckUser9User2 = .Check_User9.Value
            TextUser9XUser2 = CDbl_Text(.Text_User9X.Value)
            TextUser9YUser2 = CDbl_Text(.Text_User9Y.Value)
            TextUser9RadXUser2 = CDbl_Text(.Text_User9RadX.Value)
            TextUser9RadYUser2 = CDbl_Text(.Text_User9RadY.Value)
            CheckUser10User2 = .Check_User10.Value
            TextUser10XUser2 = CDbl_Text(.Text_User10X.Value)
            TextUser10YUser2 = CDbl_Text(.Text_User10Y.Value)
            TextUser10RadXUser2 = CDbl_Text(.Text_User10RadX.Value)
            ' This radius is the last assignment of the layout blocks. What follows reads
            ' ParamFormNastrShtampTablica, a different settings object with a different way of
            ' naming members. A table value that fails to read keeps its own earlier value and
            ' never falls back to anything read above.
            TextUser10RadYUser2 = CDbl_Text(.Text_User10RadY.Value)
        End With


        'с форме "Таблица"
        With ParamFormNastrShtampTablica.Settings
            ' The table block reads one settings object that holds all six layouts, with the
            ' layout carried in each setting name rather than in a separate object. Each layout
            ' has only the seven fixed fields, Shifr to Izm, and only Check, X and Y. There are no
            ' RadX, RadY or User fields, so this block makes 6 × 7 × 3 = 126 assignments.
            TablCheckShifrTitul = .Check_ShifrTitul.Value
            ' In the table settings the layout name comes last, after X or Y. The layout blocks
            ' above end their setting names with X or Y instead. For example, Text_ShifrXTitul is
            ' the X of Shifr for the Titul layout, and its value goes to TablTextShifrXTitul.
            TablTextShifrXTitul = CDbl_Text(.Text_ShifrXTitul.Value)
            ' Y of Shifr for the Titul layout of the table follows the table naming, with Y before
            ' the layout name: .Text_ShifrYTitul goes to TablTextShifrYTitul. Compared with the
            ' layout blocks, the variable gains the Tabl prefix and the setting gains the layout
            ' suffix. In the layout blocks only the variable carried that suffix.
            TablTextShifrYTitul = CDbl_Text(.Text_ShifrYTitul.Value)
            ' In the table, too, the Check flags skip CDbl_Text, while X and Y go through it. Each
            ' table field thus comes down to a flag and a single point, three variables instead of
            ' the five a field gets in a layout block.
            TablCheckNomerListaTitul = .Check_NomerListaTitul.Value
            TablTextNomerListaXTitul = CDbl_Text(.Text_NomerListaXTitul.Value)
            TablTextNomerListaYTitul = CDbl_Text(.Text_NomerListaYTitul.Value)
            TablCheckVsegoListovTitul = .Check_VsegoListovTitul.Value
            TablTextVsegoListovXTitul = CDbl_Text(.Text_VsegoListovXTitul.Value)
            TablTextVsegoListovYTitul = CDbl_Text(.Text_VsegoListovYTitul.Value)
            TablCheckNaimenovanieTitul = .Check_NaimenovanieTitul.Value
            TablTextNaimenovanieXTitul = CDbl_Text(.Text_NaimenovanieXTitul.Value)
            TablTextNaimenovanieYTitul = CDbl_Text(.Text_NaimenovanieYTitul.Value)
            TablCheckNomerStraniciTitul = .Check_NomerStraniciTitul.Value
            TablTextNomerStraniciXTitul = CDbl_Text(.Text_NomerStraniciXTitul.Value)
            TablTextNomerStraniciYTitul = CDbl_Text(.Text_NomerStraniciYTitul.Value)
            TablCheckReviziaTitul = .Check_ReviziaTitul.Value
            TablTextReviziaXTitul = CDbl_Text(.Text_ReviziaXTitul.Value)
            TablTextReviziaYTitul = CDbl_Text(.Text_ReviziaYTitul.Value)
            ' Izm is the seventh and last fixed field of the Titul part. This routine writes no
            ' Tabl variable for any User field, so none of the User fields of any layout has a
            ' table value.
            TablCheckIzmTitul = .Check_IzmTitul.Value
            TablTextIzmXTitul = CDbl_Text(.Text_IzmXTitul.Value)
            ' The Titul part of the table ends here. The next five layouts repeat the same seven
            ' fields with the suffix changed, and only the Check flags skip CDbl_Text.
            TablTextIzmYTitul = CDbl_Text(.Text_IzmYTitul.Value)
            'Форма 3
            TablCheckShifrForm3 = .Check_ShifrForm3.Value
            ' The Tabl prefix keeps these variables apart from the layout variables of the same
            ' field. TablTextShifrXForm3 and TextShifrXForm3 are both set in one call, from
            ' different settings objects, and neither overwrites the other.
            TablTextShifrXForm3 = CDbl_Text(.Text_ShifrXForm3.Value)
            ' Each layout part of the table adds 7 × 3 = 21 assignments. By the end of this Form3
            ' part 42 have run, and the routine as a whole has made 510 + 42 = 552.
            TablTextShifrYForm3 = CDbl_Text(.Text_ShifrYForm3.Value)
            TablCheckNomerListaForm3 = .Check_NomerListaForm3.Value
            TablTextNomerListaXForm3 = CDbl_Text(.Text_NomerListaXForm3.Value)
            TablTextNomerListaYForm3 = CDbl_Text(.Text_NomerListaYForm3.Value)
            TablCheckVsegoListovForm3 = .Check_VsegoListovForm3.Value
            TablTextVsegoListovXForm3 = CDbl_Text(.Text_VsegoListovXForm3.Value)
            TablTextVsegoListovYForm3 = CDbl_Text(.Text_VsegoListovYForm3.Value)
            TablCheckNaimenovanieForm3 = .Check_NaimenovanieForm3.Value
            TablTextNaimenovanieXForm3 = CDbl_Text(.Text_NaimenovanieXForm3.Value)
            TablTextNaimenovanieYForm3 = CDbl_Text(.Text_NaimenovanieYForm3.Value)
            TablCheckNomerStraniciForm3 = .Check_NomerStraniciForm3.Value
            TablTextNomerStraniciXForm3 = CDbl_Text(.Text_NomerStraniciXForm3.Value)
            TablTextNomerStraniciYForm3 = CDbl_Text(.Text_NomerStraniciYForm3.Value)
            TablCheckReviziaForm3 = .Check_ReviziaForm3.Value
            TablTextReviziaXForm3 = CDbl_Text(.Text_ReviziaXForm3.Value)
            TablTextReviziaYForm3 = CDbl_Text(.Text_ReviziaYForm3.Value)
            TablCheckIzmForm3 = .Check_IzmForm3.Value
            TablTextIzmXForm3 = CDbl_Text(.Text_IzmXForm3.Value)
            ' This Y closes the Form3 part. All six table layouts are read from one object, so
            ' here the member suffix, not the object, picks the layout. A member name with another
            ' layout's ending would put that layout's table value into these Form3 variables, and
            ' no error would be raised.
            TablTextIzmYForm3 = CDbl_Text(.Text_IzmYForm3.Value)
            'Форма 5
            TablCheckShifrForm5 = .Check_ShifrForm5.Value
            ' A failed read in the Form5 part does not stop the Form6, User1 and User2 parts that
            ' follow, because they sit in the same With under the same On Error Resume Next. Each
            ' of the 126 table assignments succeeds or is skipped on its own.
            TablTextShifrXForm5 = CDbl_Text(.Text_ShifrXForm5.Value)
            TablTextShifrYForm5 = CDbl_Text(.Text_ShifrYForm5.Value)
            TablCheckNomerListaForm5 = .Check_NomerListaForm5.Value
            TablTextNomerListaXForm5 = CDbl_Text(.Text_NomerListaXForm5.Value)
            TablTextNomerListaYForm5 = CDbl_Text(.Text_NomerListaYForm5.Value)
            TablCheckVsegoListovForm5 = .Check_VsegoListovForm5.Value
            TablTextVsegoListovXForm5 = CDbl_Text(.Text_VsegoListovXForm5.Value)
            TablTextVsegoListovYForm5 = CDbl_Text(.Text_VsegoListovYForm5.Value)
            TablCheckNaimenovanieForm5 = .Check_NaimenovanieForm5.Value
            TablTextNaimenovanieXForm5 = CDbl_Text(.Text_NaimenovanieXForm5.Value)
            TablTextNaimenovanieYForm5 = CDbl_Text(.Text_NaimenovanieYForm5.Value)
            TablCheckNomerStraniciForm5 = .Check_NomerStraniciForm5.Value
            TablTextNomerStraniciXForm5 = CDbl_Text(.Text_NomerStraniciXForm5.Value)
            TablTextNomerStraniciYForm5 = CDbl_Text(.Text_NomerStraniciYForm5.Value)
            TablCheckReviziaForm5 = .Check_ReviziaForm5.Value
            TablTextReviziaXForm5 = CDbl_Text(.Text_ReviziaXForm5.Value)
            TablTextReviziaYForm5 = CDbl_Text(.Text_ReviziaYForm5.Value)
            TablCheckIzmForm5 = .Check_IzmForm5.Value
            TablTextIzmXForm5 = CDbl_Text(.Text_IzmXForm5.Value)
            ' This line ends the Form5 part of the table. Three of the six table layouts are done,
            ' which is 3 × 21 = 63 of the 126 table assignments and 510 + 63 = 573 for the routine
            ' so far.
            TablTextIzmYForm5 = CDbl_Text(.Text_IzmYForm5.Value)
            'Форма 6
            TablCheckShifrForm6 = .Check_ShifrForm6.Value
            ' The Form6 part repeats the Form5 part with the suffix changed. A new fixed field
            ' added to the table needs three lines in each of the six parts, eighteen in all, and
            ' the table settings object must expose a matching member for each of them.
            TablTextShifrXForm6 = CDbl_Text(.Text_ShifrXForm6.Value)
            TablTextShifrYForm6 = CDbl_Text(.Text_ShifrYForm6.Value)
            TablCheckNomerListaForm6 = .Check_NomerListaForm6.Value
            TablTextNomerListaXForm6 = CDbl_Text(.Text_NomerListaXForm6.Value)
            TablTextNomerListaYForm6 = CDbl_Text(.Text_NomerListaYForm6.Value)
            TablCheckVsegoListovForm6 = .Check_VsegoListovForm6.Value
            TablTextVsegoListovXForm6 = CDbl_Text(.Text_VsegoListovXForm6.Value)
            TablTextVsegoListovYForm6 = CDbl_Text(.Text_VsegoListovYForm6.Value)
            TablCheckNaimenovanieForm6 = .Check_NaimenovanieForm6.Value
            TablTextNaimenovanieXForm6 = CDbl_Text(.Text_NaimenovanieXForm6.Value)
            TablTextNaimenovanieYForm6 = CDbl_Text(.Text_NaimenovanieYForm6.Value)
            TablCheckNomerStraniciForm6 = .Check_NomerStraniciForm6.Value
            TablTextNomerStraniciXForm6 = CDbl_Text(.Text_NomerStraniciXForm6.Value)
            TablTextNomerStraniciYForm6 = CDbl_Text(.Text_NomerStraniciYForm6.Value)
            TablCheckReviziaForm6 = .Check_ReviziaForm6.Value
            TablTextReviziaXForm6 = CDbl_Text(.Text_ReviziaXForm6.Value)
            TablTextReviziaYForm6 = CDbl_Text(.Text_ReviziaYForm6.Value)
            TablCheckIzmForm6 = .Check_IzmForm6.Value
            TablTextIzmXForm6 = CDbl_Text(.Text_IzmXForm6.Value)
            ' With this line four table layouts are done: 4 × 21 = 84 table assignments, and 510 +
            ' 84 = 594 for the routine.
            TablTextIzmYForm6 = CDbl_Text(.Text_IzmYForm6.Value)
            'Форма Пользовательская 1
            TablCheckShifrUser1 = .Check_ShifrUser1.Value
            ' The table values for User1 land in Tabl-prefixed variables, so CheckShifrUser1 and
            ' the other User1 variables read from ParamFormNastrShtampFUser1 above keep their own
            ' values.
            TablTextShifrXUser1 = CDbl_Text(.Text_ShifrXUser1.Value)
            TablTextShifrYUser1 = CDbl_Text(.Text_ShifrYUser1.Value)
            TablCheckNomerListaUser1 = .Check_NomerListaUser1.Value
            TablTextNomerListaXUser1 = CDbl_Text(.Text_NomerListaXUser1.Value)
            TablTextNomerListaYUser1 = CDbl_Text(.Text_NomerListaYUser1.Value)
            TablCheckVsegoListovUser1 = .Check_VsegoListovUser1.Value
            TablTextVsegoListovXUser1 = CDbl_Text(.Text_VsegoListovXUser1.Value)
            TablTextVsegoListovYUser1 = CDbl_Text(.Text_VsegoListovYUser1.Value)
            TablCheckNaimenovanieUser1 = .Check_NaimenovanieUser1.Value
            TablTextNaimenovanieXUser1 = CDbl_Text(.Text_NaimenovanieXUser1.Value)
            TablTextNaimenovanieYUser1 = CDbl_Text(.Text_NaimenovanieYUser1.Value)
            TablCheckNomerStraniciUser1 = .Check_NomerStraniciUser1.Value
            TablTextNomerStraniciXUser1 = CDbl_Text(.Text_NomerStraniciXUser1.Value)
            TablTextNomerStraniciYUser1 = CDbl_Text(.Text_NomerStraniciYUser1.Value)
            TablCheckReviziaUser1 = .Check_ReviziaUser1.Value
            TablTextReviziaXUser1 = CDbl_Text(.Text_ReviziaXUser1.Value)
            TablTextReviziaYUser1 = CDbl_Text(.Text_ReviziaYUser1.Value)
            TablCheckIzmUser1 = .Check_IzmUser1.Value
            TablTextIzmXUser1 = CDbl_Text(.Text_IzmXUser1.Value)
            ' The User1 part of the table ends here, at 105 of the 126 table assignments. The
            ' remaining 21 belong to User2, and after them the routine returns with no value and
            ' no status.
            TablTextIzmYUser1 = CDbl_Text(.Text_IzmYUser1.Value)
            'Форма Пользовательская 2
            TablCheckShifrUser2 = .Check_ShifrUser2.Value
            ' The table part for User2 is the last step of the routine. Any error here is skipped
            ' like the rest, and it leaves the earlier User2 table values in place.
            TablTextShifrXUser2 = CDbl_Text(.Text_ShifrXUser2.Value)
            ' If CDbl_Text raises for this value, TablTextShifrYUser2 keeps what it held before.
            ' The routine then goes straight on to .Check_NomerListaUser2, so the rest of the
            ' User2 table part is still read.
            TablTextShifrYUser2 = CDbl_Text(.Text_ShifrYUser2.Value)
            TablCheckNomerListaUser2 = .Check_NomerListaUser2.Value
            TablTextNomerListaXUser2 = CDbl_Text(.Text_NomerListaXUser2.Value)
            TablTextNomerListaYUser2 = CDbl_Text(.Text_NomerListaYUser2.Value)
            TablCheckVsegoListovUser2 = .Check_VsegoListovUser2.Value
            TablTextVsegoListovXUser2 = CDbl_Text(.Text_VsegoListovXUser2.Value)
            TablTextVsegoListovYUser2 = CDbl_Text(.Text_VsegoListovYUser2.Value)
            TablCheckNaimenovanieUser2 = .Check_NaimenovanieUser2.Value
            TablTextNaimenovanieXUser2 = CDbl_Text(.Text_NaimenovanieXUser2.Value)
            TablTextNaimenovanieYUser2 = CDbl_Text(.Text_NaimenovanieYUser2.Value)
            TablCheckNomerStraniciUser2 = .Check_NomerStraniciUser2.Value
            TablTextNomerStraniciXUser2 = CDbl_Text(.Text_NomerStraniciXUser2.Value)
            TablTextNomerStraniciYUser2 = CDbl_Text(.Text_NomerStraniciYUser2.Value)
            TablCheckReviziaUser2 = .Check_ReviziaUser2.Value
            TablTextReviziaXUser2 = CDbl_Text(.Text_ReviziaXUser2.Value)
            TablTextReviziaYUser2 = CDbl_Text(.Text_ReviziaYUser2.Value)
            TablCheckIzmUser2 = .Check_IzmUser2.Value
            TablTextIzmXUser2 = CDbl_Text(.Text_IzmXUser2.Value)
            ' This is the last assignment the routine makes. Counting 510 in the layout blocks and
            ' 126 in the table, it is assignment 636. The With and the Sub end right after it, and
            ' On Error Resume Next ends with the Sub, so callers do not inherit it.
            TablTextIzmYUser2 = CDbl_Text(.Text_IzmYUser2.Value)
        End With

    End Sub
#End Region

End Module
