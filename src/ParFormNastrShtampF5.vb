''' <summary>
''' Holds one instance's worth of form settings as public auto-properties, each a ControlValue
''' created with a default value and the property's own name taken through NameOf, so renaming a
''' property also changes the name string its ControlValue receives. There are no methods, so no
''' call order applies; the only state is these ControlValue objects, built afresh for every new
''' instance. Eighteen Boolean flags come first, then two standalone strings, then four parallel
''' string groups (X, Y, RadX, RadY) of seventeen entries each, keyed by the same field names as
''' every flag except Check_PoiskStampForm5. Numeric-looking defaults are kept as text with a comma
''' decimal mark.
''' </summary>
Public Class ParFormNastrShtampF5
    ''' <summary>
    ''' Check_PoiskStampForm5 is the only flag with no X, Y, RadX or RadY counterpart further down;
    ''' it, Check_NomerLista, Check_VsegoListov and Check_Naimenovanie are the four flags that
    ''' default to True, while the other fourteen start False.
    ''' </summary>
    Public Property Check_PoiskStampForm5 As New ControlValue(Of Boolean)(True, 
                                                                 NameOf(Check_PoiskStampForm5))
    ''' <summary>
    ''' Check_Shifr defaults to False even though its text entries below have non-zero defaults (X
    ''' 65, Y 37,5, RadX and RadY 2), so a False flag here does not mean its X and Y values are
    ''' empty.
    ''' </summary>
    Public Property Check_Shifr As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_Shifr))
    Public Property Check_NomerLista As New ControlValue(Of Boolean)(True, 
                                                                 NameOf(Check_NomerLista))
    Public Property Check_VsegoListov As New ControlValue(Of Boolean)(True, 
                                                                 NameOf(Check_VsegoListov))
    Public Property Check_Naimenovanie As New ControlValue(Of Boolean)(True, 
                                                                 NameOf(Check_Naimenovanie))
    ''' <summary>
    ''' Like Check_Shifr, Check_NomerStranici starts False while its X, Y, RadX and RadY defaults
    ''' are non-zero (10, 9, 3 and 3).
    ''' </summary>
    Public Property Check_NomerStranici As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_NomerStranici))
    ''' <summary>
    ''' From Check_Revizia through Check_User10 every flag defaults to False and every matching X,
    ''' Y, RadX and RadY default is the string 0, so these twelve entries carry no preset values.
    ''' </summary>
    Public Property Check_Revizia As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_Revizia))
    Public Property Check_Izm As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_Izm))
    ''' <summary>
    ''' The User1 to User10 entries are a numbered run; adding an eleventh means adding one flag
    ''' plus one property in each of the four text groups, each passing its own NameOf so the name
    ''' strings stay distinct.
    ''' </summary>
    Public Property Check_User1 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User1))
    Public Property Check_User2 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User2))
    Public Property Check_User3 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User3))
    Public Property Check_User4 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User4))
    Public Property Check_User5 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User5))
    Public Property Check_User6 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User6))
    Public Property Check_User7 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User7))
    Public Property Check_User8 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User8))
    Public Property Check_User9 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User9))
    Public Property Check_User10 As New ControlValue(Of Boolean)(False, 
                                                                 NameOf(Check_User10))
    ''' <summary>
    ''' Text_StampVisota and Text_StampDopusk stand apart from the per-field groups: they have no
    ''' matching flag and are single values, stored as text with no parsing or range check in this
    ''' class, so any string assigned is kept as is.
    ''' </summary>
    Public Property Text_StampVisota As New ControlValue(Of String)("45",
                                                                 NameOf(Text_StampVisota))
    Public Property Text_StampDopusk As New ControlValue(Of String)("2",
                                                                 NameOf(Text_StampDopusk))

    ''' <summary>
    ''' Start of the X group, one entry per flagged field in the same order as the flags. Values are
    ''' strings, so a caller turning them into numbers does the conversion itself and must handle
    ''' text that is not a number.
    ''' </summary>
    Public Property Text_ShifrX As New ControlValue(Of String)("65",
                                                             NameOf(Text_ShifrX))
    ''' <summary>
    ''' The default 32,5 uses a comma as the decimal mark; converting it under a culture whose
    ''' decimal mark is a period would not read it as thirty-two and a half, so any parsing must use
    ''' a culture that matches this format.
    ''' </summary>
    Public Property Text_NomerListaX As New ControlValue(Of String)("32,5",
                                                             NameOf(Text_NomerListaX))
    Public Property Text_VsegoListovX As New ControlValue(Of String)("15",
                                                             NameOf(Text_VsegoListovX))
    ''' <summary>
    ''' Naimenovanie has the largest X default, 90, and also the largest RadX and RadY defaults, 6.
    ''' </summary>
    Public Property Text_NaimenovanieX As New ControlValue(Of String)("90",
                                                             NameOf(Text_NaimenovanieX))
    Public Property Text_NomerStraniciX As New ControlValue(Of String)("10",
                                                             NameOf(Text_NomerStraniciX))
    ''' <summary>
    ''' Revizia and Izm sit between the five named fields and the User entries in the flag block and
    ''' in each text group; nothing here links a flag to its text entries except the shared part of
    ''' their names, so keeping the order identical is what keeps the blocks easy to compare.
    ''' </summary>
    Public Property Text_ReviziaX As New ControlValue(Of String)("0",
                                                             NameOf(Text_ReviziaX))
    Public Property Text_IzmX As New ControlValue(Of String)("0",
                                                             NameOf(Text_IzmX))
    Public Property Text_User1X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User1X))
    Public Property Text_User2X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User2X))
    Public Property Text_User3X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User3X))
    Public Property Text_User4X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User4X))
    Public Property Text_User5X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User5X))
    Public Property Text_User6X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User6X))
    Public Property Text_User7X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User7X))
    Public Property Text_User8X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User8X))
    Public Property Text_User9X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User9X))
    Public Property Text_User10X As New ControlValue(Of String)("0",
                                                             NameOf(Text_User10X))

    ''' <summary>
    ''' Start of the Y group. NomerLista and VsegoListov share the default 22,5, while Naimenovanie
    ''' and NomerStranici use 17,5 and 9; as in the X group, these are plain strings with comma
    ''' decimals.
    ''' </summary>
    Public Property Text_ShifrY As New ControlValue(Of String)("37,5",
                                                             NameOf(Text_ShifrY))
    Public Property Text_NomerListaY As New ControlValue(Of String)("22,5",
                                                             NameOf(Text_NomerListaY))
    Public Property Text_VsegoListovY As New ControlValue(Of String)("22,5",
                                                             NameOf(Text_VsegoListovY))
    Public Property Text_NaimenovanieY As New ControlValue(Of String)("17,5",
                                                             NameOf(Text_NaimenovanieY))
    Public Property Text_NomerStraniciY As New ControlValue(Of String)("9",
                                                             NameOf(Text_NomerStraniciY))
    Public Property Text_ReviziaY As New ControlValue(Of String)("0",
                                                             NameOf(Text_ReviziaY))
    Public Property Text_IzmY As New ControlValue(Of String)("0",
                                                             NameOf(Text_IzmY))
    Public Property Text_User1Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User1Y))
    Public Property Text_User2Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User2Y))
    Public Property Text_User3Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User3Y))
    Public Property Text_User4Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User4Y))
    Public Property Text_User5Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User5Y))
    Public Property Text_User6Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User6Y))
    Public Property Text_User7Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User7Y))
    Public Property Text_User8Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User8Y))
    Public Property Text_User9Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User9Y))
    Public Property Text_User10Y As New ControlValue(Of String)("0",
                                                             NameOf(Text_User10Y))

    ''' <summary>
    ''' Start of the RadX group. For each field the RadX default equals the matching RadY default (2
    ''' for Shifr, NomerLista and VsegoListov, 6 for Naimenovanie, 3 for NomerStranici, 0 for the
    ''' rest), so changing one default without the other breaks that symmetry.
    ''' </summary>
    Public Property Text_ShifrRadX As New ControlValue(Of String)("2",
                                                             NameOf(Text_ShifrRadX))
    Public Property Text_NomerListaRadX As New ControlValue(Of String)("2",
                                                             NameOf(Text_NomerListaRadX))
    Public Property Text_VsegoListovRadX As New ControlValue(Of String)("2",
                                                             NameOf(Text_VsegoListovRadX))
    Public Property Text_NaimenovanieRadX As New ControlValue(Of String)("6",
                                                             NameOf(Text_NaimenovanieRadX))
    Public Property Text_NomerStraniciRadX As New ControlValue(Of String)("3",
                                                             NameOf(Text_NomerStraniciRadX))
    Public Property Text_ReviziaRadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_ReviziaRadX))
    Public Property Text_IzmRadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_IzmRadX))
    Public Property Text_User1RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User1RadX))
    Public Property Text_User2RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User2RadX))
    Public Property Text_User3RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User3RadX))
    Public Property Text_User4RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User4RadX))
    Public Property Text_User5RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User5RadX))
    Public Property Text_User6RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User6RadX))
    Public Property Text_User7RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User7RadX))
    Public Property Text_User8RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User8RadX))
    Public Property Text_User9RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User9RadX))
    Public Property Text_User10RadX As New ControlValue(Of String)("0",
                                                             NameOf(Text_User10RadX))

    ''' <summary>
    ''' Start of the RadY group, the last of the four parallel groups, with the same seventeen field
    ''' names in the same order and defaults mirroring RadX one for one.
    ''' </summary>
    Public Property Text_ShifrRadY As New ControlValue(Of String)("2",
                                                             NameOf(Text_ShifrRadY))
    Public Property Text_NomerListaRadY As New ControlValue(Of String)("2",
                                                             NameOf(Text_NomerListaRadY))
    Public Property Text_VsegoListovRadY As New ControlValue(Of String)("2",
                                                             NameOf(Text_VsegoListovRadY))
    Public Property Text_NaimenovanieRadY As New ControlValue(Of String)("6",
                                                             NameOf(Text_NaimenovanieRadY))
    Public Property Text_NomerStraniciRadY As New ControlValue(Of String)("3",
                                                             NameOf(Text_NomerStraniciRadY))
    Public Property Text_ReviziaRadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_ReviziaRadY))
    Public Property Text_IzmRadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_IzmRadY))
    Public Property Text_User1RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User1RadY))
    Public Property Text_User2RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User2RadY))
    Public Property Text_User3RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User3RadY))
    Public Property Text_User4RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User4RadY))
    Public Property Text_User5RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User5RadY))
    Public Property Text_User6RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User6RadY))
    Public Property Text_User7RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User7RadY))
    Public Property Text_User8RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User8RadY))
    Public Property Text_User9RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User9RadY))
    ''' <summary>
    ''' Every property has a public setter, so a caller can swap in a whole new ControlValue; the
    ''' default and name it carries then come from that caller, not from the initializers in this
    ''' class.
    ''' </summary>
    Public Property Text_User10RadY As New ControlValue(Of String)("0",
                                                             NameOf(Text_User10RadY))


End Class
