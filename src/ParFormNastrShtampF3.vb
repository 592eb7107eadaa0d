''' <summary>
''' Holds a set of named settings, each wrapped in a ControlValue created with a starting value and
''' the string NameOf gives for its own property, so each stored name always equals the property
''' name and follows it on a rename. One Boolean flag exists per field, plus four text groups
''' suffixed X, Y, RadX and RadY, plus two stamp-wide values. Shifr, NomerLista, VsegoListov,
''' Naimenovanie, NomerStranici, Revizia, Izm and User1 through User10 appear once in every group,
''' in the same order. Because each auto-property uses As New, every instance of the class gets its
''' own wrapper objects.
''' </summary>
Public Class ParFormNastrShtampF3

    ''' <summary>
    ''' Check_PoiskStampForm3 is the one flag with no matching entry in the text groups below. It
    ''' starts True.
    ''' </summary>
    Public Property Check_PoiskStampForm3 As New ControlValue(Of Boolean)(True, NameOf(Check_PoiskStampForm3))
    ''' <summary>
    ''' Shifr starts off, yet its X, Y, RadX and RadY defaults are nonzero (65, 55, 2, 2). Its flag
    ''' and its numbers are separate values, and one does not change the other here.
    ''' </summary>
    Public Property Check_Shifr As New ControlValue(Of Boolean)(False, NameOf(Check_Shifr))
    ''' <summary>
    ''' NomerLista, VsegoListov and Naimenovanie start True. Together with Check_PoiskStampForm3,
    ''' these are the only flags that start on.
    ''' </summary>
    Public Property Check_NomerLista As New ControlValue(Of Boolean)(True, NameOf(Check_NomerLista))
    Public Property Check_VsegoListov As New ControlValue(Of Boolean)(True, NameOf(Check_VsegoListov))
    Public Property Check_Naimenovanie As New ControlValue(Of Boolean)(True, NameOf(Check_Naimenovanie))
    ''' <summary>
    ''' NomerStranici follows the Shifr pattern: off by default, but with nonzero defaults of 10, 9,
    ''' 3 and 3 across the four text groups.
    ''' </summary>
    Public Property Check_NomerStranici As New ControlValue(Of Boolean)(False, NameOf(Check_NomerStranici))
    ''' <summary>
    ''' Revizia and Izm start off and, like the User fields, have "0" in every text group.
    ''' </summary>
    Public Property Check_Revizia As New ControlValue(Of Boolean)(False, NameOf(Check_Revizia))
    Public Property Check_Izm As New ControlValue(Of Boolean)(False, NameOf(Check_Izm))
    ''' <summary>
    ''' Check_User1 through Check_User10 all start False. Their matching X, Y, RadX and RadY entries
    ''' are all "0".
    ''' </summary>
    Public Property Check_User1 As New ControlValue(Of Boolean)(False, NameOf(Check_User1))
    Public Property Check_User2 As New ControlValue(Of Boolean)(False, NameOf(Check_User2))
    Public Property Check_User3 As New ControlValue(Of Boolean)(False, NameOf(Check_User3))
    Public Property Check_User4 As New ControlValue(Of Boolean)(False, NameOf(Check_User4))
    Public Property Check_User5 As New ControlValue(Of Boolean)(False, NameOf(Check_User5))
    Public Property Check_User6 As New ControlValue(Of Boolean)(False, NameOf(Check_User6))
    Public Property Check_User7 As New ControlValue(Of Boolean)(False, NameOf(Check_User7))
    Public Property Check_User8 As New ControlValue(Of Boolean)(False, NameOf(Check_User8))
    Public Property Check_User9 As New ControlValue(Of Boolean)(False, NameOf(Check_User9))
    Public Property Check_User10 As New ControlValue(Of Boolean)(False, NameOf(Check_User10))


    ''' <summary>
    ''' All sizes and positions are held as strings, not numbers, so any numeric use needs a
    ''' conversion. Text_StampVisota ("60") and Text_StampDopusk ("2") belong to the stamp as a
    ''' whole, not to one field.
    ''' </summary>
    Public Property Text_StampVisota As New ControlValue(Of String)("60", NameOf(Text_StampVisota))
    Public Property Text_StampDopusk As New ControlValue(Of String)("2", NameOf(Text_StampDopusk))

    ''' <summary>
    ''' The X group holds one horizontal default per field: Shifr 65, NomerLista 32,5, VsegoListov
    ''' 15, Naimenovanie 90 and NomerStranici 10. Every remaining field is 0.
    ''' </summary>
    Public Property Text_ShifrX As New ControlValue(Of String)("65", NameOf(Text_ShifrX))
    ''' <summary>
    ''' "32,5" is the only default with a fractional part, written with a comma as the decimal
    ''' separator. Because it stays text, the comma is kept as typed, and how it reads as a number
    ''' depends on the conversion used.
    ''' </summary>
    Public Property Text_NomerListaX As New ControlValue(Of String)("32,5", NameOf(Text_NomerListaX))
    Public Property Text_VsegoListovX As New ControlValue(Of String)("15", NameOf(Text_VsegoListovX))
    Public Property Text_NaimenovanieX As New ControlValue(Of String)("90", NameOf(Text_NaimenovanieX))
    Public Property Text_NomerStraniciX As New ControlValue(Of String)("10", NameOf(Text_NomerStraniciX))
    Public Property Text_ReviziaX As New ControlValue(Of String)("0", NameOf(Text_ReviziaX))
    Public Property Text_IzmX As New ControlValue(Of String)("0", NameOf(Text_IzmX))
    Public Property Text_User1X As New ControlValue(Of String)("0", NameOf(Text_User1X))
    Public Property Text_User2X As New ControlValue(Of String)("0", NameOf(Text_User2X))
    Public Property Text_User3X As New ControlValue(Of String)("0", NameOf(Text_User3X))
    Public Property Text_User4X As New ControlValue(Of String)("0", NameOf(Text_User4X))
    Public Property Text_User5X As New ControlValue(Of String)("0", NameOf(Text_User5X))
    Public Property Text_User6X As New ControlValue(Of String)("0", NameOf(Text_User6X))
    Public Property Text_User7X As New ControlValue(Of String)("0", NameOf(Text_User7X))
    Public Property Text_User8X As New ControlValue(Of String)("0", NameOf(Text_User8X))
    Public Property Text_User9X As New ControlValue(Of String)("0", NameOf(Text_User9X))
    Public Property Text_User10X As New ControlValue(Of String)("0", NameOf(Text_User10X))

    ''' <summary>
    ''' The Y group pairs with the X group field by field. For example, Naimenovanie gets (90, 12)
    ''' and NomerLista gets (32,5, 25). NomerLista and VsegoListov share Y 25 but have different X
    ''' values.
    ''' </summary>
    Public Property Text_ShifrY As New ControlValue(Of String)("55", NameOf(Text_ShifrY))
    Public Property Text_NomerListaY As New ControlValue(Of String)("25", NameOf(Text_NomerListaY))
    Public Property Text_VsegoListovY As New ControlValue(Of String)("25", NameOf(Text_VsegoListovY))
    Public Property Text_NaimenovanieY As New ControlValue(Of String)("12", NameOf(Text_NaimenovanieY))
    Public Property Text_NomerStraniciY As New ControlValue(Of String)("9", NameOf(Text_NomerStraniciY))
    Public Property Text_ReviziaY As New ControlValue(Of String)("0", NameOf(Text_ReviziaY))
    Public Property Text_IzmY As New ControlValue(Of String)("0", NameOf(Text_IzmY))
    Public Property Text_User1Y As New ControlValue(Of String)("0", NameOf(Text_User1Y))
    Public Property Text_User2Y As New ControlValue(Of String)("0", NameOf(Text_User2Y))
    Public Property Text_User3Y As New ControlValue(Of String)("0", NameOf(Text_User3Y))
    Public Property Text_User4Y As New ControlValue(Of String)("0", NameOf(Text_User4Y))
    Public Property Text_User5Y As New ControlValue(Of String)("0", NameOf(Text_User5Y))
    Public Property Text_User6Y As New ControlValue(Of String)("0", NameOf(Text_User6Y))
    Public Property Text_User7Y As New ControlValue(Of String)("0", NameOf(Text_User7Y))
    Public Property Text_User8Y As New ControlValue(Of String)("0", NameOf(Text_User8Y))
    Public Property Text_User9Y As New ControlValue(Of String)("0", NameOf(Text_User9Y))
    Public Property Text_User10Y As New ControlValue(Of String)("0", NameOf(Text_User10Y))

    ''' <summary>
    ''' Among the RadX defaults, Naimenovanie's 6 is the largest, NomerStranici has 3, and Shifr,
    ''' NomerLista and VsegoListov have 2. Every field after NomerStranici is 0.
    ''' </summary>
    Public Property Text_ShifrRadX As New ControlValue(Of String)("2", NameOf(Text_ShifrRadX))
    Public Property Text_NomerListaRadX As New ControlValue(Of String)("2", NameOf(Text_NomerListaRadX))
    Public Property Text_VsegoListovRadX As New ControlValue(Of String)("2", NameOf(Text_VsegoListovRadX))
    Public Property Text_NaimenovanieRadX As New ControlValue(Of String)("6", NameOf(Text_NaimenovanieRadX))
    Public Property Text_NomerStraniciRadX As New ControlValue(Of String)("3", NameOf(Text_NomerStraniciRadX))
    Public Property Text_ReviziaRadX As New ControlValue(Of String)("0", NameOf(Text_ReviziaRadX))
    Public Property Text_IzmRadX As New ControlValue(Of String)("0", NameOf(Text_IzmRadX))
    Public Property Text_User1RadX As New ControlValue(Of String)("0", NameOf(Text_User1RadX))
    Public Property Text_User2RadX As New ControlValue(Of String)("0", NameOf(Text_User2RadX))
    Public Property Text_User3RadX As New ControlValue(Of String)("0", NameOf(Text_User3RadX))
    Public Property Text_User4RadX As New ControlValue(Of String)("0", NameOf(Text_User4RadX))
    Public Property Text_User5RadX As New ControlValue(Of String)("0", NameOf(Text_User5RadX))
    Public Property Text_User6RadX As New ControlValue(Of String)("0", NameOf(Text_User6RadX))
    Public Property Text_User7RadX As New ControlValue(Of String)("0", NameOf(Text_User7RadX))
    Public Property Text_User8RadX As New ControlValue(Of String)("0", NameOf(Text_User8RadX))
    Public Property Text_User9RadX As New ControlValue(Of String)("0", NameOf(Text_User9RadX))
    Public Property Text_User10RadX As New ControlValue(Of String)("0", NameOf(Text_User10RadX))

    ''' <summary>
    ''' RadY repeats RadX for every field (2, 2, 2, 6, 3, then 0), so each field's two Rad defaults
    ''' are equal. Changing one group alone would break that match.
    ''' </summary>
    Public Property Text_ShifrRadY As New ControlValue(Of String)("2", NameOf(Text_ShifrRadY))
    Public Property Text_NomerListaRadY As New ControlValue(Of String)("2", NameOf(Text_NomerListaRadY))
    Public Property Text_VsegoListovRadY As New ControlValue(Of String)("2", NameOf(Text_VsegoListovRadY))
    Public Property Text_NaimenovanieRadY As New ControlValue(Of String)("6", NameOf(Text_NaimenovanieRadY))
    Public Property Text_NomerStraniciRadY As New ControlValue(Of String)("3", NameOf(Text_NomerStraniciRadY))
    Public Property Text_ReviziaRadY As New ControlValue(Of String)("0", NameOf(Text_ReviziaRadY))
    Public Property Text_IzmRadY As New ControlValue(Of String)("0", NameOf(Text_IzmRadY))
    Public Property Text_User1RadY As New ControlValue(Of String)("0", NameOf(Text_User1RadY))
    Public Property Text_User2RadY As New ControlValue(Of String)("0", NameOf(Text_User2RadY))
    Public Property Text_User3RadY As New ControlValue(Of String)("0", NameOf(Text_User3RadY))
    Public Property Text_User4RadY As New ControlValue(Of String)("0", NameOf(Text_User4RadY))
    Public Property Text_User5RadY As New ControlValue(Of String)("0", NameOf(Text_User5RadY))
    Public Property Text_User6RadY As New ControlValue(Of String)("0", NameOf(Text_User6RadY))
    Public Property Text_User7RadY As New ControlValue(Of String)("0", NameOf(Text_User7RadY))
    Public Property Text_User8RadY As New ControlValue(Of String)("0", NameOf(Text_User8RadY))
    Public Property Text_User9RadY As New ControlValue(Of String)("0", NameOf(Text_User9RadY))
    Public Property Text_User10RadY As New ControlValue(Of String)("0", NameOf(Text_User10RadY))

End Class
