' Holds one set of form settings as public auto-properties, each initialised with its own new
' ControlValue built from a default value and a string. Seventeen entries (Shifr, NomerLista,
' VsegoListov, Naimenovanie, NomerStranici, Revizia, Izm and User1 to User10) each appear in five
' parallel groups: a Boolean Check flag and four String values with the suffixes X, Y, RadX and
' RadY. Two further String settings and the Check_PoiskStampTitul flag stand outside those groups.
' The class has no methods, so code elsewhere reads and writes the ControlValue objects through
' these properties.
Imports NetRevisio
''' <summary>
''' The initialisers run each time an instance is constructed, so every instance gets its own
''' ControlValue objects and no settings object is shared between instances.
''' </summary>
Public Class ParFormNastrShtampFTitul

    ''' <summary>
    ''' Check_PoiskStampTitul is the only Boolean here that defaults to True; every other Check flag
    ''' defaults to False.
    ''' </summary>
    Public Property Check_PoiskStampTitul As New ControlValue(Of Boolean)(True, "Check_PoiskStampTitul")

    ''' <summary>
    ''' The second argument of each ControlValue repeats the property name exactly. When adding or
    ''' renaming an entry, keep that string equal to the property name, as every existing entry
    ''' does.
    ''' </summary>
    Public Property Check_Shifr As New ControlValue(Of Boolean)(False, "Check_Shifr")
    Public Property Check_NomerLista As New ControlValue(Of Boolean)(False, "Check_NomerLista")
    Public Property Check_VsegoListov As New ControlValue(Of Boolean)(False, "Check_VsegoListov")
    Public Property Check_Naimenovanie As New ControlValue(Of Boolean)(False, "Check_Naimenovanie")
    Public Property Check_NomerStranici As New ControlValue(Of Boolean)(False, "Check_NomerStranici")
    Public Property Check_Revizia As New ControlValue(Of Boolean)(False, "Check_Revizia")
    Public Property Check_Izm As New ControlValue(Of Boolean)(False, "Check_Izm")
    ''' <summary>
    ''' The ten User flags complete the set of seventeen Check flags. Each flag has matching X, Y,
    ''' RadX and RadY entries below with the same middle part of the name, so adding an entry means
    ''' adding a property to all five groups.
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
    ''' Numeric-looking settings are stored as strings ("5" here, "2" for Text_StampDopusk), so any
    ''' arithmetic on them needs a string-to-number conversion first.
    ''' </summary>
    Public Property Text_StampVisota As New ControlValue(Of String)("5", "Text_StampVisota")
    Public Property Text_StampDopusk As New ControlValue(Of String)("2", "Text_StampDopusk")

    ''' <summary>
    ''' The X group lists the seventeen entries in the same order as the Check flags. Only the first
    ''' five (Shifr to NomerStranici) have nonzero defaults here and in the Y, RadX and RadY groups;
    ''' Revizia, Izm and User1 to User10 default to "0" in every group.
    ''' </summary>
    Public Property Text_ShifrX As New ControlValue(Of String)("65", "Text_ShifrX")
    ''' <summary>
    ''' This default uses a comma as the decimal separator. A .NET parse under a culture whose
    ''' decimal separator is a period would not yield 32.5 from "32,5", unlike the whole-number
    ''' defaults around it.
    ''' </summary>
    Public Property Text_NomerListaX As New ControlValue(Of String)("32,5", "Text_NomerListaX")
    Public Property Text_VsegoListovX As New ControlValue(Of String)("15", "Text_VsegoListovX")
    Public Property Text_NaimenovanieX As New ControlValue(Of String)("90", "Text_NaimenovanieX")
    Public Property Text_NomerStraniciX As New ControlValue(Of String)("10", "Text_NomerStraniciX")
    ''' <summary>
    ''' Revizia, Izm and all ten User entries start at "0", so their X, Y, RadX and RadY values
    ''' carry no position until they are changed.
    ''' </summary>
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
    ''' The Y group uses the same entry order as X. For example, Shifr defaults to X "65" and Y
    ''' "55", while NomerLista and VsegoListov share Y "25" but differ in X ("32,5" and "15").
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
    ''' RadX defaults are "2" for Shifr, NomerLista and VsegoListov, "6" for Naimenovanie and "3"
    ''' for NomerStranici, and "0" for the rest.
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
    ''' Each RadY default equals the RadX default of the same entry (2, 2, 2, 6, 3, then zeros), so
    ''' a change to one group's defaults will not be mirrored in the other unless both lines are
    ''' edited.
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
    Public Property Text_User10RadY As New ControlValue(Of String)("0", "Text_User10RadY")

End Class
