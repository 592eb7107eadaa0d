''' <summary>
''' Each property pairs a default value with a control name. A format has one check and an X and Y
''' text for each of its seven fields. So adding a format takes 21 properties (7 checks and 14
''' texts), and adding a field takes 18 (3 for each of six formats).
''' </summary>
Public Class ParFormNastrShtampTablica

    ''' <summary>
    ''' The second argument repeats the property name letter for letter throughout this class.
    ''' Renaming a property does not change the string, so keep the two in step by hand.
    ''' </summary>
    Public Property Check_ShifrTitul As New ControlValue(Of Boolean)(False, "Check_ShifrTitul")
    ''' <summary>
    ''' Sheet number is the only field whose check starts True, and this holds in every format. All
    ''' other field checks start False.
    ''' </summary>
    Public Property Check_NomerListaTitul As New ControlValue(Of Boolean)(True, "Check_NomerListaTitul")
    ''' <summary>
    ''' The title block fixes the field order that every later block repeats: Shifr, NomerLista,
    ''' VsegoListov, Naimenovanie, NomerStranici, Revizia, Izm. Each format's checks, X texts and Y
    ''' texts follow that order, so comparing blocks side by side shows a missing or misplaced
    ''' property.
    ''' </summary>
    Public Property Check_VsegoListovTitul As New ControlValue(Of Boolean)(False, "Check_VsegoListovTitul")
    Public Property Check_NaimenovanieTitul As New ControlValue(Of Boolean)(False, "Check_NaimenovanieTitul")
    Public Property Check_NomerStraniciTitul As New ControlValue(Of Boolean)(False, "Check_NomerStraniciTitul")
    Public Property Check_ReviziaTitul As New ControlValue(Of Boolean)(False, "Check_ReviziaTitul")
    ''' <summary>
    ''' Izm closes each block of seven checks, and the next block starts again with Shifr for the
    ''' next format. A new field added to one format must go in at the same spot in the five other
    ''' blocks.
    ''' </summary>
    Public Property Check_IzmTitul As New ControlValue(Of Boolean)(False, "Check_IzmTitul")

    ''' <summary>
    ''' Form3 checks carry the same defaults as the title page, False everywhere except NomerLista.
    ''' The block differs from the title block only in the suffix on each property name and control
    ''' string.
    ''' </summary>
    Public Property Check_ShifrForm3 As New ControlValue(Of Boolean)(False, "Check_ShifrForm3")
    Public Property Check_NomerListaForm3 As New ControlValue(Of Boolean)(True, "Check_NomerListaForm3")
    Public Property Check_VsegoListovForm3 As New ControlValue(Of Boolean)(False, "Check_VsegoListovForm3")
    Public Property Check_NaimenovanieForm3 As New ControlValue(Of Boolean)(False, "Check_NaimenovanieForm3")
    Public Property Check_NomerStraniciForm3 As New ControlValue(Of Boolean)(False, "Check_NomerStraniciForm3")
    Public Property Check_ReviziaForm3 As New ControlValue(Of Boolean)(False, "Check_ReviziaForm3")
    Public Property Check_IzmForm3 As New ControlValue(Of Boolean)(False, "Check_IzmForm3")

    ''' <summary>
    ''' Form5 keeps the same check defaults as the other formats even though its Y defaults differ.
    ''' Where a field sits and whether it starts checked are set independently.
    ''' </summary>
    Public Property Check_ShifrForm5 As New ControlValue(Of Boolean)(False, "Check_ShifrForm5")
    Public Property Check_NomerListaForm5 As New ControlValue(Of Boolean)(True, "Check_NomerListaForm5")
    Public Property Check_VsegoListovForm5 As New ControlValue(Of Boolean)(False, "Check_VsegoListovForm5")
    Public Property Check_NaimenovanieForm5 As New ControlValue(Of Boolean)(False, "Check_NaimenovanieForm5")
    Public Property Check_NomerStraniciForm5 As New ControlValue(Of Boolean)(False, "Check_NomerStraniciForm5")
    Public Property Check_ReviziaForm5 As New ControlValue(Of Boolean)(False, "Check_ReviziaForm5")
    Public Property Check_IzmForm5 As New ControlValue(Of Boolean)(False, "Check_IzmForm5")

    ''' <summary>
    ''' Form6 also starts with only NomerLista checked. Of its seven default positions, only
    ''' NomerLista at (8,2) belongs to a field whose check starts True.
    ''' </summary>
    Public Property Check_ShifrForm6 As New ControlValue(Of Boolean)(False, "Check_ShifrForm6")
    Public Property Check_NomerListaForm6 As New ControlValue(Of Boolean)(True, "Check_NomerListaForm6")
    Public Property Check_VsegoListovForm6 As New ControlValue(Of Boolean)(False, "Check_VsegoListovForm6")
    Public Property Check_NaimenovanieForm6 As New ControlValue(Of Boolean)(False, "Check_NaimenovanieForm6")
    Public Property Check_NomerStraniciForm6 As New ControlValue(Of Boolean)(False, "Check_NomerStraniciForm6")
    Public Property Check_ReviziaForm6 As New ControlValue(Of Boolean)(False, "Check_ReviziaForm6")
    Public Property Check_IzmForm6 As New ControlValue(Of Boolean)(False, "Check_IzmForm6")

    ''' <summary>
    ''' User1 follows the same pattern as the other formats. None of its defaults, in checks or in
    ''' coordinates, differ from the title page.
    ''' </summary>
    Public Property Check_ShifrUser1 As New ControlValue(Of Boolean)(False, "Check_ShifrUser1")
    Public Property Check_NomerListaUser1 As New ControlValue(Of Boolean)(True, "Check_NomerListaUser1")
    Public Property Check_VsegoListovUser1 As New ControlValue(Of Boolean)(False, "Check_VsegoListovUser1")
    Public Property Check_NaimenovanieUser1 As New ControlValue(Of Boolean)(False, "Check_NaimenovanieUser1")
    Public Property Check_NomerStraniciUser1 As New ControlValue(Of Boolean)(False, "Check_NomerStraniciUser1")
    Public Property Check_ReviziaUser1 As New ControlValue(Of Boolean)(False, "Check_ReviziaUser1")
    Public Property Check_IzmUser1 As New ControlValue(Of Boolean)(False, "Check_IzmUser1")

    ''' <summary>
    ''' User2 copies User1's defaults exactly, and only the suffix in names and control strings
    ''' tells them apart. A slip in a suffix string would give two properties the same control name,
    ''' and the compiler would not flag it because the name is plain text.
    ''' </summary>
    Public Property Check_ShifrUser2 As New ControlValue(Of Boolean)(False, "Check_ShifrUser2")
    Public Property Check_NomerListaUser2 As New ControlValue(Of Boolean)(True, "Check_NomerListaUser2")
    Public Property Check_VsegoListovUser2 As New ControlValue(Of Boolean)(False, "Check_VsegoListovUser2")
    Public Property Check_NaimenovanieUser2 As New ControlValue(Of Boolean)(False, "Check_NaimenovanieUser2")
    Public Property Check_NomerStraniciUser2 As New ControlValue(Of Boolean)(False, "Check_NomerStraniciUser2")
    Public Property Check_ReviziaUser2 As New ControlValue(Of Boolean)(False, "Check_ReviziaUser2")
    Public Property Check_IzmUser2 As New ControlValue(Of Boolean)(False, "Check_IzmUser2")

    ''' <summary>
    ''' These three flags have no per-format copy, and all start False.
    ''' </summary>
    Public Property Check_NomeraSozdaniTablicei As New ControlValue(Of Boolean)(False, "Check_NomeraSozdaniTablicei")
    ''' <summary>
    ''' These flags carry no format suffix, so each instance of this class holds one value for each,
    ''' not one per format.
    ''' </summary>
    Public Property Check_UchitivatCoordinatiForm As New ControlValue(Of Boolean)(False, "Check_UchitivatCoordinatiForm")
    ''' <summary>
    ''' Check_IacheikaSnizuVerh is the last Boolean property, and everything after it is a String.
    ''' That gives 42 per-format checks plus these 3 flags, 45 Booleans in all.
    ''' </summary>
    Public Property Check_IacheikaSnizuVerh As New ControlValue(Of Boolean)(False, "Check_IacheikaSnizuVerh")

    ''' <summary>
    ''' Coordinates are stored as text, not numbers. Nothing in this class checks that they hold a
    ''' whole number, so any reader must handle empty or non-numeric text.
    ''' </summary>
    Public Property Text_ShifrXTitul As New ControlValue(Of String)("7", "Text_ShifrXTitul")
    ''' <summary>
    ''' Title X defaults run Shifr 7, NomerLista 9, VsegoListov 10, Naimenovanie 7, NomerStranici
    ''' 10. Shifr and Naimenovanie share X 7, and VsegoListov and NomerStranici share X 10, so
    ''' within each pair only Y tells them apart.
    ''' </summary>
    Public Property Text_NomerListaXTitul As New ControlValue(Of String)("9", "Text_NomerListaXTitul")
    Public Property Text_VsegoListovXTitul As New ControlValue(Of String)("10", "Text_VsegoListovXTitul")
    Public Property Text_NaimenovanieXTitul As New ControlValue(Of String)("7", "Text_NaimenovanieXTitul")
    Public Property Text_NomerStraniciXTitul As New ControlValue(Of String)("10", "Text_NomerStraniciXTitul")
    ''' <summary>
    ''' Revision and change have no default position. Both coordinates start at 0 in every format,
    ''' and their checks start False.
    ''' </summary>
    Public Property Text_ReviziaXTitul As New ControlValue(Of String)("0", "Text_ReviziaXTitul")
    ''' <summary>
    ''' Izm ends the title X block. The Y block that follows lists the same seven fields in the same
    ''' order, so the n-th X text and the n-th Y text form one coordinate pair.
    ''' </summary>
    Public Property Text_IzmXTitul As New ControlValue(Of String)("0", "Text_IzmXTitul")

    ''' <summary>
    ''' Shifr defaults to (7,1) in all six formats, since every X block gives it 7 and every Y block
    ''' gives it 1.
    ''' </summary>
    Public Property Text_ShifrYTitul As New ControlValue(Of String)("1", "Text_ShifrYTitul")
    ''' <summary>
    ''' Read together with the X block, the title defaults are Shifr (7,1), NomerLista (9,7),
    ''' VsegoListov (10,7), Naimenovanie (7,9) and NomerStranici (10,2). NomerLista and VsegoListov
    ''' share Y 7 and differ by one in X, 9 and 10.
    ''' </summary>
    Public Property Text_NomerListaYTitul As New ControlValue(Of String)("7", "Text_NomerListaYTitul")
    Public Property Text_VsegoListovYTitul As New ControlValue(Of String)("7", "Text_VsegoListovYTitul")
    Public Property Text_NaimenovanieYTitul As New ControlValue(Of String)("9", "Text_NaimenovanieYTitul")
    ''' <summary>
    ''' NomerStranici has Y 2 and X 10 in every format, so its default position (10,2) is the same
    ''' across all six.
    ''' </summary>
    Public Property Text_NomerStraniciYTitul As New ControlValue(Of String)("2", "Text_NomerStraniciYTitul")
    Public Property Text_ReviziaYTitul As New ControlValue(Of String)("0", "Text_ReviziaYTitul")
    Public Property Text_IzmYTitul As New ControlValue(Of String)("0", "Text_IzmYTitul")


    ''' <summary>
    ''' Form3 X and Y defaults match the title page value for value, so the two formats start at
    ''' identical positions. They are stored in separate properties, so editing one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property Text_ShifrXForm3 As New ControlValue(Of String)("7", "Text_ShifrXForm3")
    Public Property Text_NomerListaXForm3 As New ControlValue(Of String)("9", "Text_NomerListaXForm3")
    Public Property Text_VsegoListovXForm3 As New ControlValue(Of String)("10", "Text_VsegoListovXForm3")
    Public Property Text_NaimenovanieXForm3 As New ControlValue(Of String)("7", "Text_NaimenovanieXForm3")
    Public Property Text_NomerStraniciXForm3 As New ControlValue(Of String)("10", "Text_NomerStraniciXForm3")
    Public Property Text_ReviziaXForm3 As New ControlValue(Of String)("0", "Text_ReviziaXForm3")
    Public Property Text_IzmXForm3 As New ControlValue(Of String)("0", "Text_IzmXForm3")

    Public Property Text_ShifrYForm3 As New ControlValue(Of String)("1", "Text_ShifrYForm3")
    Public Property Text_NomerListaYForm3 As New ControlValue(Of String)("7", "Text_NomerListaYForm3")
    Public Property Text_VsegoListovYForm3 As New ControlValue(Of String)("7", "Text_VsegoListovYForm3")
    Public Property Text_NaimenovanieYForm3 As New ControlValue(Of String)("9", "Text_NaimenovanieYForm3")
    Public Property Text_NomerStraniciYForm3 As New ControlValue(Of String)("2", "Text_NomerStraniciYForm3")
    Public Property Text_ReviziaYForm3 As New ControlValue(Of String)("0", "Text_ReviziaYForm3")
    Public Property Text_IzmYForm3 As New ControlValue(Of String)("0", "Text_IzmYForm3")

    ''' <summary>
    ''' Form5 X defaults repeat the title values exactly. All of its differences lie in the Y block
    ''' below.
    ''' </summary>
    Public Property Text_ShifrXForm5 As New ControlValue(Of String)("7", "Text_ShifrXForm5")
    Public Property Text_NomerListaXForm5 As New ControlValue(Of String)("9", "Text_NomerListaXForm5")
    Public Property Text_VsegoListovXForm5 As New ControlValue(Of String)("10", "Text_VsegoListovXForm5")
    Public Property Text_NaimenovanieXForm5 As New ControlValue(Of String)("7", "Text_NaimenovanieXForm5")
    Public Property Text_NomerStraniciXForm5 As New ControlValue(Of String)("10", "Text_NomerStraniciXForm5")
    Public Property Text_ReviziaXForm5 As New ControlValue(Of String)("0", "Text_ReviziaXForm5")
    Public Property Text_IzmXForm5 As New ControlValue(Of String)("0", "Text_IzmXForm5")

    ''' <summary>
    ''' Format 5 keeps the X values of the title page and format 3 and changes only Y. Sheet number
    ''' and total sheets move from 7 to 5, and the name moves from 9 to 4.
    ''' </summary>
    Public Property Text_ShifrYForm5 As New ControlValue(Of String)("1", "Text_ShifrYForm5")
    ''' <summary>
    ''' In Form5, NomerLista (9,5) and VsegoListov (10,5) still share a Y value as on the title
    ''' page, only at 5 instead of 7.
    ''' </summary>
    Public Property Text_NomerListaYForm5 As New ControlValue(Of String)("5", "Text_NomerListaYForm5")
    Public Property Text_VsegoListovYForm5 As New ControlValue(Of String)("5", "Text_VsegoListovYForm5")
    ''' <summary>
    ''' On the title page Naimenovanie has a larger Y than NomerLista (9 against 7), but in Form5 it
    ''' has a smaller one (4 against 5). The order of these two fields along Y reverses between the
    ''' formats.
    ''' </summary>
    Public Property Text_NaimenovanieYForm5 As New ControlValue(Of String)("4", "Text_NaimenovanieYForm5")
    Public Property Text_NomerStraniciYForm5 As New ControlValue(Of String)("2", "Text_NomerStraniciYForm5")
    Public Property Text_ReviziaYForm5 As New ControlValue(Of String)("0", "Text_ReviziaYForm5")
    Public Property Text_IzmYForm5 As New ControlValue(Of String)("0", "Text_IzmYForm5")

    ''' <summary>
    ''' Form6 X defaults copy the title values except NomerLista, so Shifr and Naimenovanie still
    ''' share X 7.
    ''' </summary>
    Public Property Text_ShifrXForm6 As New ControlValue(Of String)("7", "Text_ShifrXForm6")
    ''' <summary>
    ''' Format 6 is the only format whose sheet number X is not 9: it starts at 8.
    ''' </summary>
    Public Property Text_NomerListaXForm6 As New ControlValue(Of String)("8", "Text_NomerListaXForm6")
    ''' <summary>
    ''' VsegoListov keeps X 10 in Form6. With NomerLista at 8, the gap between them is 2, where
    ''' every other format has 10 - 9 = 1.
    ''' </summary>
    Public Property Text_VsegoListovXForm6 As New ControlValue(Of String)("10", "Text_VsegoListovXForm6")
    Public Property Text_NaimenovanieXForm6 As New ControlValue(Of String)("7", "Text_NaimenovanieXForm6")
    Public Property Text_NomerStraniciXForm6 As New ControlValue(Of String)("10", "Text_NomerStraniciXForm6")
    Public Property Text_ReviziaXForm6 As New ControlValue(Of String)("0", "Text_ReviziaXForm6")
    Public Property Text_IzmXForm6 As New ControlValue(Of String)("0", "Text_IzmXForm6")

    ''' <summary>
    ''' Format 6 uses the format 5 Y values except for sheet number, which is 2 instead of 5. With
    ''' the defaults, sheet number (8,2) and page number (10,2) share Y 2 and differ only in X.
    ''' </summary>
    Public Property Text_ShifrYForm6 As New ControlValue(Of String)("1", "Text_ShifrYForm6")
    Public Property Text_NomerListaYForm6 As New ControlValue(Of String)("2", "Text_NomerListaYForm6")
    ''' <summary>
    ''' VsegoListov stays at (10,5) in Form6 while NomerLista moves to Y 2. Form6 is the one format
    ''' where these two fields do not share a Y value (title 7/7, Form3 7/7, Form5 5/5, User1 and
    ''' User2 7/7).
    ''' </summary>
    Public Property Text_VsegoListovYForm6 As New ControlValue(Of String)("5", "Text_VsegoListovYForm6")
    Public Property Text_NaimenovanieYForm6 As New ControlValue(Of String)("4", "Text_NaimenovanieYForm6")
    Public Property Text_NomerStraniciYForm6 As New ControlValue(Of String)("2", "Text_NomerStraniciYForm6")
    Public Property Text_ReviziaYForm6 As New ControlValue(Of String)("0", "Text_ReviziaYForm6")
    Public Property Text_IzmYForm6 As New ControlValue(Of String)("0", "Text_IzmYForm6")

    '_______________________________________________
    Public Property Text_ShifrXUser1 As New ControlValue(Of String)("7", "Text_ShifrXUser1")
    Public Property Text_NomerListaXUser1 As New ControlValue(Of String)("9", "Text_NomerListaXUser1")
    Public Property Text_VsegoListovXUser1 As New ControlValue(Of String)("10", "Text_VsegoListovXUser1")
    Public Property Text_NaimenovanieXUser1 As New ControlValue(Of String)("7", "Text_NaimenovanieXUser1")
    Public Property Text_NomerStraniciXUser1 As New ControlValue(Of String)("10", "Text_NomerStraniciXUser1")
    Public Property Text_ReviziaXUser1 As New ControlValue(Of String)("0", "Text_ReviziaXUser1")
    Public Property Text_IzmXUser1 As New ControlValue(Of String)("0", "Text_IzmXUser1")

    Public Property Text_ShifrYUser1 As New ControlValue(Of String)("1", "Text_ShifrYUser1")
    Public Property Text_NomerListaYUser1 As New ControlValue(Of String)("7", "Text_NomerListaYUser1")
    Public Property Text_VsegoListovYUser1 As New ControlValue(Of String)("7", "Text_VsegoListovYUser1")
    Public Property Text_NaimenovanieYUser1 As New ControlValue(Of String)("9", "Text_NaimenovanieYUser1")
    Public Property Text_NomerStraniciYUser1 As New ControlValue(Of String)("2", "Text_NomerStraniciYUser1")
    Public Property Text_ReviziaYUser1 As New ControlValue(Of String)("0", "Text_ReviziaYUser1")
    Public Property Text_IzmYUser1 As New ControlValue(Of String)("0", "Text_IzmYUser1")
    '____________________________________________________________
    Public Property Text_ShifrXUser2 As New ControlValue(Of String)("7", "Text_ShifrXUser2")
    Public Property Text_NomerListaXUser2 As New ControlValue(Of String)("9", "Text_NomerListaXUser2")
    Public Property Text_VsegoListovXUser2 As New ControlValue(Of String)("10", "Text_VsegoListovXUser2")
    Public Property Text_NaimenovanieXUser2 As New ControlValue(Of String)("7", "Text_NaimenovanieXUser2")
    Public Property Text_NomerStraniciXUser2 As New ControlValue(Of String)("10", "Text_NomerStraniciXUser2")
    Public Property Text_ReviziaXUser2 As New ControlValue(Of String)("0", "Text_ReviziaXUser2")
    Public Property Text_IzmXUser2 As New ControlValue(Of String)("0", "Text_IzmXUser2")

    ''' <summary>
    ''' User2's Y block also matches the title, so four of the six formats share one full default
    ''' layout: title, Form3, User1 and User2. Only Form5 and Form6 differ, and a change to the
    ''' shared layout has to be made in all four blocks.
    ''' </summary>
    Public Property Text_ShifrYUser2 As New ControlValue(Of String)("1", "Text_ShifrYUser2")
    Public Property Text_NomerListaYUser2 As New ControlValue(Of String)("7", "Text_NomerListaYUser2")
    Public Property Text_VsegoListovYUser2 As New ControlValue(Of String)("7", "Text_VsegoListovYUser2")
    Public Property Text_NaimenovanieYUser2 As New ControlValue(Of String)("9", "Text_NaimenovanieYUser2")
    Public Property Text_NomerStraniciYUser2 As New ControlValue(Of String)("2", "Text_NomerStraniciYUser2")
    Public Property Text_ReviziaYUser2 As New ControlValue(Of String)("0", "Text_ReviziaYUser2")
    ''' <summary>
    ''' This is the last of 84 String properties (6 formats × 7 fields × 2 axes), which with the 45
    ''' Booleans makes 129 ControlValue properties. Each As New initializer runs per instance, so
    ''' two instances of this class get separate ControlValue objects. Every property also has a
    ''' public setter, so a caller can replace a whole ControlValue, including its control name
    ''' string.
    ''' </summary>
    Public Property Text_IzmYUser2 As New ControlValue(Of String)("0", "Text_IzmYUser2")

End Class
