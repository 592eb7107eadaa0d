''' <summary>
''' Holds a fixed set of named settings, each a ControlValue created with a default value and a name
''' string that repeats the property name. There are 18 Boolean flags, all False by default, and two
''' standalone string values. Then come four string groups (X, Y, RadX, RadY) covering the same 17
''' items: Shifr, NomerLista, VsegoListov, Naimenovanie, NomerStranici, Revizia, Izm and User1 to
''' User10. Each item's flag and its four values share the item name, so Check_Izm pairs with
''' Text_IzmX, Text_IzmY, Text_IzmRadX and Text_IzmRadY. The class has no methods; each instance
''' builds its own ControlValue objects through the property initializers, and the public setters
''' let callers replace them.
''' </summary>
Public Class ParFormNastrShtampFUser1

    ''' <summary>
    ''' Check_PoiskStampUser1 is the only flag with no X, Y, RadX or RadY values of its own; each of
    ''' the 17 flags that follow has a matching entry in every value group below.
    ''' </summary>
    Public Property Check_PoiskStampUser1 As New ControlValue(Of Boolean)(False, "Check_PoiskStampUser1")
    ''' <summary>
    ''' In every entry the second constructor argument repeats the property name, so a renamed
    ''' property needs this string changed too to keep the pair identical.
    ''' </summary>
    Public Property Check_Shifr As New ControlValue(Of Boolean)(False, "Check_Shifr")
    Public Property Check_NomerLista As New ControlValue(Of Boolean)(False, "Check_NomerLista")
    Public Property Check_VsegoListov As New ControlValue(Of Boolean)(False, "Check_VsegoListov")
    Public Property Check_Naimenovanie As New ControlValue(Of Boolean)(False, "Check_Naimenovanie")
    Public Property Check_NomerStranici As New ControlValue(Of Boolean)(False, "Check_NomerStranici")
    Public Property Check_Revizia As New ControlValue(Of Boolean)(False, "Check_Revizia")
    Public Property Check_Izm As New ControlValue(Of Boolean)(False, "Check_Izm")
    ''' <summary>
    ''' The ten User items default to False here and to "0" in every value group, so they start
    ''' switched off with no position or RadX/RadY value set.
    ''' </summary>
    Public Property Check_User1 As New ControlValue(Of Boolean)(False, "Check_User1")
    Public Property Check_User2 As New ControlValue(Of Boolean)(False, "Check_User2")
    Public Property Check_User3 As New ControlValue(Of Boolean)(False, "Check_User3")
    Public Property Check_User4 As New ControlValue(Of Boolean)(False, "Check_User4")
    Public Property Check_User5 As New ControlValue(Of Boolean)(False, "Check_User5")
    Public Property Check_User6 As New ControlValue(Of Boolean)(False, "Check_User6")
    Public Property Check_User7 As New ControlValue(Of Boolean)(False, "Check_User7")
    Public Property Check_User8 As New ControlValue(Of Boolean)(False, "Check_User8")
    Public Property Check_User9 As New ControlValue(Of Boolean)(False, "Check_User9")
    Public Property Check_User10 As New ControlValue(Of Boolean)(False, "Check_User10")

    ''' <summary>
    ''' Numeric settings are stored as text rather than numbers, so any consumer has to parse them.
    ''' These two defaults, 60 and 2, stand apart from the per-item groups and are tied to no single
    ''' Check flag.
    ''' </summary>
    Public Property Text_StampVisota As New ControlValue(Of String)("60", "Text_StampVisota")
    Public Property Text_StampDopusk As New ControlValue(Of String)("2", "Text_StampDopusk")

    ''' <summary>
    ''' X group, with one value per item in the same order as the Check flags above. Only the first
    ''' five items have non-zero defaults (65, 32,5, 15, 90, 10); Revizia, Izm and every User entry
    ''' start at 0.
    ''' </summary>
    Public Property Text_ShifrX As New ControlValue(Of String)("65", "Text_ShifrX")
    ''' <summary>
    ''' This default uses a comma as the decimal separator. Under a culture with comma decimals it
    ''' parses as 32.5. Invariant-culture parsing treats the comma as a group separator and yields
    ''' 325.
    ''' </summary>
    Public Property Text_NomerListaX As New ControlValue(Of String)("32,5", "Text_NomerListaX")
    Public Property Text_VsegoListovX As New ControlValue(Of String)("15", "Text_VsegoListovX")
    Public Property Text_NaimenovanieX As New ControlValue(Of String)("90", "Text_NaimenovanieX")
    Public Property Text_NomerStraniciX As New ControlValue(Of String)("10", "Text_NomerStraniciX")
    Public Property Text_ReviziaX As New ControlValue(Of String)("0", "Text_ReviziaX")
    Public Property Text_IzmX As New ControlValue(Of String)("0", "Text_IzmX")
    Public Property Text_User1X As New ControlValue(Of String)("0", "Text_User1X")
    Public Property Text_User2X As New ControlValue(Of String)("0", "Text_User2X")
    Public Property Text_User3X As New ControlValue(Of String)("0", "Text_User3X")
    Public Property Text_User4X As New ControlValue(Of String)("0", "Text_User4X")
    Public Property Text_User5X As New ControlValue(Of String)("0", "Text_User5X")
    Public Property Text_User6X As New ControlValue(Of String)("0", "Text_User6X")
    Public Property Text_User7X As New ControlValue(Of String)("0", "Text_User7X")
    Public Property Text_User8X As New ControlValue(Of String)("0", "Text_User8X")
    Public Property Text_User9X As New ControlValue(Of String)("0", "Text_User9X")
    Public Property Text_User10X As New ControlValue(Of String)("0", "Text_User10X")

    ''' <summary>
    ''' Y group, in the same order, with defaults of 55, 25, 25, 12 and 9 for the first five items
    ''' and 0 for the rest. NomerLista and VsegoListov share a Y default of 25, while their X
    ''' defaults differ (32,5 against 15).
    ''' </summary>
    Public Property Text_ShifrY As New ControlValue(Of String)("55", "Text_ShifrY")
    Public Property Text_NomerListaY As New ControlValue(Of String)("25", "Text_NomerListaY")
    Public Property Text_VsegoListovY As New ControlValue(Of String)("25", "Text_VsegoListovY")
    Public Property Text_NaimenovanieY As New ControlValue(Of String)("12", "Text_NaimenovanieY")
    Public Property Text_NomerStraniciY As New ControlValue(Of String)("9", "Text_NomerStraniciY")
    Public Property Text_ReviziaY As New ControlValue(Of String)("0", "Text_ReviziaY")
    Public Property Text_IzmY As New ControlValue(Of String)("0", "Text_IzmY")
    Public Property Text_User1Y As New ControlValue(Of String)("0", "Text_User1Y")
    Public Property Text_User2Y As New ControlValue(Of String)("0", "Text_User2Y")
    Public Property Text_User3Y As New ControlValue(Of String)("0", "Text_User3Y")
    Public Property Text_User4Y As New ControlValue(Of String)("0", "Text_User4Y")
    Public Property Text_User5Y As New ControlValue(Of String)("0", "Text_User5Y")
    Public Property Text_User6Y As New ControlValue(Of String)("0", "Text_User6Y")
    Public Property Text_User7Y As New ControlValue(Of String)("0", "Text_User7Y")
    Public Property Text_User8Y As New ControlValue(Of String)("0", "Text_User8Y")
    Public Property Text_User9Y As New ControlValue(Of String)("0", "Text_User9Y")
    Public Property Text_User10Y As New ControlValue(Of String)("0", "Text_User10Y")

    ''' <summary>
    ''' RadX group, in the same order, with defaults of 2 for Shifr, NomerLista and VsegoListov, 6
    ''' for Naimenovanie and 3 for NomerStranici.
    ''' </summary>
    Public Property Text_ShifrRadX As New ControlValue(Of String)("2", "Text_ShifrRadX")
    Public Property Text_NomerListaRadX As New ControlValue(Of String)("2", "Text_NomerListaRadX")
    Public Property Text_VsegoListovRadX As New ControlValue(Of String)("2", "Text_VsegoListovRadX")
    Public Property Text_NaimenovanieRadX As New ControlValue(Of String)("6", "Text_NaimenovanieRadX")
    Public Property Text_NomerStraniciRadX As New ControlValue(Of String)("3", "Text_NomerStraniciRadX")
    Public Property Text_ReviziaRadX As New ControlValue(Of String)("0", "Text_ReviziaRadX")
    Public Property Text_IzmRadX As New ControlValue(Of String)("0", "Text_IzmRadX")
    Public Property Text_User1RadX As New ControlValue(Of String)("0", "Text_User1RadX")
    Public Property Text_User2RadX As New ControlValue(Of String)("0", "Text_User2RadX")
    Public Property Text_User3RadX As New ControlValue(Of String)("0", "Text_User3RadX")
    Public Property Text_User4RadX As New ControlValue(Of String)("0", "Text_User4RadX")
    Public Property Text_User5RadX As New ControlValue(Of String)("0", "Text_User5RadX")
    Public Property Text_User6RadX As New ControlValue(Of String)("0", "Text_User6RadX")
    Public Property Text_User7RadX As New ControlValue(Of String)("0", "Text_User7RadX")
    Public Property Text_User8RadX As New ControlValue(Of String)("0", "Text_User8RadX")
    Public Property Text_User9RadX As New ControlValue(Of String)("0", "Text_User9RadX")
    Public Property Text_User10RadX As New ControlValue(Of String)("0", "Text_User10RadX")

    ''' <summary>
    ''' Each item's RadY default equals its RadX default (2, 2, 2, 6, 3, then 0), but the two are
    ''' stored separately and can be set to different values.
    ''' </summary>
    Public Property Text_ShifrRadY As New ControlValue(Of String)("2", "Text_ShifrRadY")
    Public Property Text_NomerListaRadY As New ControlValue(Of String)("2", "Text_NomerListaRadY")
    Public Property Text_VsegoListovRadY As New ControlValue(Of String)("2", "Text_VsegoListovRadY")
    Public Property Text_NaimenovanieRadY As New ControlValue(Of String)("6", "Text_NaimenovanieRadY")
    Public Property Text_NomerStraniciRadY As New ControlValue(Of String)("3", "Text_NomerStraniciRadY")
    Public Property Text_ReviziaRadY As New ControlValue(Of String)("0", "Text_ReviziaRadY")
    Public Property Text_IzmRadY As New ControlValue(Of String)("0", "Text_IzmRadY")
    Public Property Text_User1RadY As New ControlValue(Of String)("0", "Text_User1RadY")
    Public Property Text_User2RadY As New ControlValue(Of String)("0", "Text_User2RadY")
    Public Property Text_User3RadY As New ControlValue(Of String)("0", "Text_User3RadY")
    Public Property Text_User4RadY As New ControlValue(Of String)("0", "Text_User4RadY")
    Public Property Text_User5RadY As New ControlValue(Of String)("0", "Text_User5RadY")
    Public Property Text_User6RadY As New ControlValue(Of String)("0", "Text_User6RadY")
    Public Property Text_User7RadY As New ControlValue(Of String)("0", "Text_User7RadY")
    Public Property Text_User8RadY As New ControlValue(Of String)("0", "Text_User8RadY")
    Public Property Text_User9RadY As New ControlValue(Of String)("0", "Text_User9RadY")
    ''' <summary>
    ''' A new item follows the existing pattern only if it is added to all five groups (Check, X, Y,
    ''' RadX, RadY), with each name string matching its property name.
    ''' </summary>
    Public Property Text_User10RadY As New ControlValue(Of String)("0", "Text_User10RadY")

End Class
