''' <summary>
''' Holds a settings object of default values. Each value is wrapped in a ControlValue that receives
''' its starting value and its property's own name through NameOf. The entries form families: one
''' standalone switch (Check_PoiskStampForm6), seventeen per-item Check_ switches, two standalone
''' Text_Stamp values, and four parallel string families (X, Y, RadX, RadY) keyed by the same
''' seventeen item names as the switches. The families line up by item name, so Shifr has
''' Check_Shifr plus Text_ShifrX, Text_ShifrY, Text_ShifrRadX and Text_ShifrRadY, and a new item
''' keeps them aligned only if a property is added to each. There are no methods, and each new
''' instance gets its own fresh ControlValue objects from these auto-property initializers.
''' </summary>
Public Class ParFormNastrShtampF6

    ''' <summary>
    ''' The only switch outside the per-item set, defaulting to True. Because the name comes from
    ''' NameOf, renaming the property also changes the string handed to ControlValue, so anything
    ''' that matches entries by that string must change with it.
    ''' </summary>
    Public Property Check_PoiskStampForm6 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_PoiskStampForm6))

    ''' <summary>
    ''' Seventeen per-item switches, one for each item that also has X, Y, RadX and RadY entries
    ''' below. Check_Shifr starts False even though Shifr is given nonzero positions in every string
    ''' family.
    ''' </summary>
    Public Property Check_Shifr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Shifr))
    ''' <summary>
    ''' NomerLista is the only item switched on by default. Its X, Y, RadX and RadY defaults are
    ''' "10", "9", "2" and "2".
    ''' </summary>
    Public Property Check_NomerLista As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, NameOf(Check_NomerLista))
    Public Property Check_VsegoListov As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_VsegoListov))
    Public Property Check_Naimenovanie As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Naimenovanie))
    Public Property Check_NomerStranici As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_NomerStranici))
    Public Property Check_Revizia As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Revizia))
    Public Property Check_Izm As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_Izm))
    ''' <summary>
    ''' User1 to User10 are generic slots. Each has a False switch and "0" for every X, Y, RadX and
    ''' RadY default, so none carries a preset layout until changed.
    ''' </summary>
    Public Property Check_User1 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User1))
    Public Property Check_User2 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User2))
    Public Property Check_User3 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User3))
    Public Property Check_User4 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User4))
    Public Property Check_User5 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User5))
    Public Property Check_User6 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User6))
    Public Property Check_User7 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User7))
    Public Property Check_User8 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User8))
    Public Property Check_User9 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User9))
    Public Property Check_User10 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, NameOf(Check_User10))

    ''' <summary>
    ''' Two values not tied to an item: Text_StampVisota defaults to "20" and Text_StampDopusk to
    ''' "2". Like every Text_ entry they are held as strings, not numbers, so arithmetic needs a
    ''' parse step, and nothing here rejects a non-numeric entry.
    ''' </summary>
    Public Property Text_StampVisota As ControlValue(Of String) = New ControlValue(Of String)("20", NameOf(Text_StampVisota))
    Public Property Text_StampDopusk As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_StampDopusk))

    ''' <summary>
    ''' X family, in the same item order as the switches. Shifr at "70", and NomerLista and
    ''' NomerStranici at "10", are the only nonzero defaults; every other item starts at "0".
    ''' </summary>
    Public Property Text_ShifrX As ControlValue(Of String) = New ControlValue(Of String)("70", NameOf(Text_ShifrX))
    Public Property Text_NomerListaX As ControlValue(Of String) = New ControlValue(Of String)("10", NameOf(Text_NomerListaX))
    Public Property Text_VsegoListovX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_VsegoListovX))
    Public Property Text_NaimenovanieX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_NaimenovanieX))
    Public Property Text_NomerStraniciX As ControlValue(Of String) = New ControlValue(Of String)("10", NameOf(Text_NomerStraniciX))
    Public Property Text_ReviziaX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_ReviziaX))
    Public Property Text_IzmX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_IzmX))
    Public Property Text_User1X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User1X))
    Public Property Text_User2X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User2X))
    Public Property Text_User3X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User3X))
    Public Property Text_User4X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User4X))
    Public Property Text_User5X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User5X))
    Public Property Text_User6X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User6X))
    Public Property Text_User7X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User7X))
    Public Property Text_User8X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User8X))
    Public Property Text_User9X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User9X))
    Public Property Text_User10X As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User10X))
    ''' <summary>
    ''' Y family, same order as X. "12,5" writes its fraction with a comma, so if it is read as a
    ''' number it needs a culture whose decimal separator is a comma. Under a period-decimal culture
    ''' it does not come out as twelve and a half.
    ''' </summary>
    Public Property Text_ShifrY As ControlValue(Of String) = New ControlValue(Of String)("12,5", NameOf(Text_ShifrY))
    Public Property Text_NomerListaY As ControlValue(Of String) = New ControlValue(Of String)("9", NameOf(Text_NomerListaY))
    Public Property Text_VsegoListovY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_VsegoListovY))
    Public Property Text_NaimenovanieY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_NaimenovanieY))
    ''' <summary>
    ''' NomerStranici shares NomerLista's X "10" and Y "9". The two items differ only in their Rad
    ''' defaults, "3" against "2", and in their switches, where only NomerLista starts True.
    ''' </summary>
    Public Property Text_NomerStraniciY As ControlValue(Of String) = New ControlValue(Of String)("9", NameOf(Text_NomerStraniciY))
    Public Property Text_ReviziaY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_ReviziaY))
    Public Property Text_IzmY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_IzmY))
    Public Property Text_User1Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User1Y))
    Public Property Text_User2Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User2Y))
    Public Property Text_User3Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User3Y))
    Public Property Text_User4Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User4Y))
    Public Property Text_User5Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User5Y))
    Public Property Text_User6Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User6Y))
    Public Property Text_User7Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User7Y))
    Public Property Text_User8Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User8Y))
    Public Property Text_User9Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User9Y))
    Public Property Text_User10Y As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User10Y))

    ''' <summary>
    ''' RadX family. Shifr and NomerLista default to "2", NomerStranici to "3", and all other items
    ''' to "0", which mirrors which items have nonzero X and Y.
    ''' </summary>
    Public Property Text_ShifrRadX As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_ShifrRadX))
    Public Property Text_NomerListaRadX As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_NomerListaRadX))
    Public Property Text_VsegoListovRadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_VsegoListovRadX))
    Public Property Text_NaimenovanieRadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_NaimenovanieRadX))
    Public Property Text_NomerStraniciRadX As ControlValue(Of String) = New ControlValue(Of String)("3", NameOf(Text_NomerStraniciRadX))
    Public Property Text_ReviziaRadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_ReviziaRadX))
    Public Property Text_IzmRadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_IzmRadX))
    Public Property Text_User1RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User1RadX))
    Public Property Text_User2RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User2RadX))
    Public Property Text_User3RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User3RadX))
    Public Property Text_User4RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User4RadX))
    Public Property Text_User5RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User5RadX))
    Public Property Text_User6RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User6RadX))
    Public Property Text_User7RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User7RadX))
    Public Property Text_User8RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User8RadX))
    Public Property Text_User9RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User9RadX))
    Public Property Text_User10RadX As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User10RadX))
    ''' <summary>
    ''' RadY family, which does not mirror RadX. Besides Shifr "2", NomerLista "2" and NomerStranici
    ''' "3", VsegoListov defaults to "2" and Naimenovanie to "6", even though their X, Y and RadX
    ''' are all "0".
    ''' </summary>
    Public Property Text_ShifrRadY As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_ShifrRadY))
    Public Property Text_NomerListaRadY As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_NomerListaRadY))
    Public Property Text_VsegoListovRadY As ControlValue(Of String) = New ControlValue(Of String)("2", NameOf(Text_VsegoListovRadY))
    Public Property Text_NaimenovanieRadY As ControlValue(Of String) = New ControlValue(Of String)("6", NameOf(Text_NaimenovanieRadY))
    Public Property Text_NomerStraniciRadY As ControlValue(Of String) = New ControlValue(Of String)("3", NameOf(Text_NomerStraniciRadY))
    Public Property Text_ReviziaRadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_ReviziaRadY))
    Public Property Text_IzmRadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_IzmRadY))
    Public Property Text_User1RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User1RadY))
    Public Property Text_User2RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User2RadY))
    Public Property Text_User3RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User3RadY))
    Public Property Text_User4RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User4RadY))
    Public Property Text_User5RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User5RadY))
    Public Property Text_User6RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User6RadY))
    Public Property Text_User7RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User7RadY))
    Public Property Text_User8RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User8RadY))
    Public Property Text_User9RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User9RadY))
    ''' <summary>
    ''' User10 closes each of the four string families, so each holds exactly seventeen entries in
    ''' the same item order as the Check_ switches. An item added to one family without the others
    ''' breaks that one-to-one pairing by name.
    ''' </summary>
    Public Property Text_User10RadY As ControlValue(Of String) = New ControlValue(Of String)("0", NameOf(Text_User10RadY))


End Class
