''' <summary>
''' Holds the settings for a stamp form as public auto-properties, each a ControlValue built from an
''' initial value and a string that repeats the property's own name exactly. There are Boolean flags
''' and String fields, with no methods, so no call order is imposed and every property starts at the
''' default shown beside it. Renaming a property without changing its matching string would break
''' that one-to-one naming.
''' </summary>
Public Class ParFormNastrShtampSPDS

    ''' <summary>
    ''' This is the only Boolean in the class whose default is True; every other flag starts as
    ''' False.
    ''' </summary>
    Public Property Check_AutoMashtabSPDS As New ControlValue(Of Boolean)(True, "Check_AutoMashtabSPDS")

    ''' <summary>
    ''' These two flags both start as False.
    ''' </summary>
    Public Property Check_SPDSShtampOtdelnimBlokom As New ControlValue(Of Boolean)(False, "Check_SPDSShtampOtdelnimBlokom")
    Public Property Check_SPDSShtampOtdelnimiTekstami As New ControlValue(Of Boolean)(False, "Check_SPDSShtampOtdelnimiTekstami")

    ''' <summary>
    ''' Most text settings come in triples with suffixes 1 to 3. Here, as for NomerLista,
    ''' VsegoListov and NomerStranici, slot 1 defaults to a Latin-script word, slot 2 to a Cyrillic
    ''' one, and slot 3 to an empty string.
    ''' </summary>
    Public Property Text_Shifr1 As New ControlValue(Of String)("Designation", "Text_Shifr1")
    Public Property Text_Shifr2 As New ControlValue(Of String)("Шифр", "Text_Shifr2")
    Public Property Text_Shifr3 As New ControlValue(Of String)("", "Text_Shifr3")
    Public Property Text_NomerLista1 As New ControlValue(Of String)("Sheet", "Text_NomerLista1")
    Public Property Text_NomerLista2 As New ControlValue(Of String)("Лист", "Text_NomerLista2")
    Public Property Text_NomerLista3 As New ControlValue(Of String)("", "Text_NomerLista3")
    Public Property Text_VsegoListov1 As New ControlValue(Of String)("SheetCount", "Text_VsegoListov1")
    Public Property Text_VsegoListov2 As New ControlValue(Of String)("Листов", "Text_VsegoListov2")
    Public Property Text_VsegoListov3 As New ControlValue(Of String)("", "Text_VsegoListov3")
    ''' <summary>
    ''' Unlike the other triples, all three Naimenovanie slots have non-empty defaults, differing
    ''' only by a trailing 1 or 2.
    ''' </summary>
    Public Property Text_Naimenovanie1 As New ControlValue(Of String)("Drawing type", "Text_Naimenovanie1")
    Public Property Text_Naimenovanie2 As New ControlValue(Of String)("Drawing type1", "Text_Naimenovanie2")
    Public Property Text_Naimenovanie3 As New ControlValue(Of String)("Drawing type2", "Text_Naimenovanie3")
    Public Property Text_NomerStranici1 As New ControlValue(Of String)("PageNumber", "Text_NomerStranici1")
    Public Property Text_NomerStranici2 As New ControlValue(Of String)("Страница", "Text_NomerStranici2")
    Public Property Text_NomerStranici3 As New ControlValue(Of String)("", "Text_NomerStranici3")
    ''' <summary>
    ''' Only slot 1 of this triple has a default; slots 2 and 3 start empty.
    ''' </summary>
    Public Property Text_OtstupSnizu1 As New ControlValue(Of String)("GOST2013.5mm", "Text_OtstupSnizu1")
    Public Property Text_OtstupSnizu2 As New ControlValue(Of String)("", "Text_OtstupSnizu2")
    Public Property Text_OtstupSnizu3 As New ControlValue(Of String)("", "Text_OtstupSnizu3")
    ''' <summary>
    ''' All three Revizia slots start as empty strings.
    ''' </summary>
    Public Property Text_Revizia1 As New ControlValue(Of String)("", "Text_Revizia1")
    Public Property Text_Revizia2 As New ControlValue(Of String)("", "Text_Revizia2")
    Public Property Text_Revizia3 As New ControlValue(Of String)("", "Text_Revizia3")

    ''' <summary>
    ''' Ten flags numbered 1 to 10, all defaulting to False.
    ''' </summary>
    Public Property Check_Atribut1 As New ControlValue(Of Boolean)(False, "Check_Atribut1")
    Public Property Check_Atribut2 As New ControlValue(Of Boolean)(False, "Check_Atribut2")
    Public Property Check_Atribut3 As New ControlValue(Of Boolean)(False, "Check_Atribut3")
    Public Property Check_Atribut4 As New ControlValue(Of Boolean)(False, "Check_Atribut4")
    Public Property Check_Atribut5 As New ControlValue(Of Boolean)(False, "Check_Atribut5")
    Public Property Check_Atribut6 As New ControlValue(Of Boolean)(False, "Check_Atribut6")
    Public Property Check_Atribut7 As New ControlValue(Of Boolean)(False, "Check_Atribut7")
    Public Property Check_Atribut8 As New ControlValue(Of Boolean)(False, "Check_Atribut8")
    Public Property Check_Atribut9 As New ControlValue(Of Boolean)(False, "Check_Atribut9")
    Public Property Check_Atribut10 As New ControlValue(Of Boolean)(False, "Check_Atribut10")

    ''' <summary>
    ''' These name fields are numbered 0 to 9, so their digits do not match the flags one-to-one:
    ''' Text_ImiaAtribut0 has no Check_Atribut0, and Check_Atribut10 has no Text_ImiaAtribut10. Each
    ''' defaults to "-".
    ''' </summary>
    Public Property Text_ImiaAtribut0 As New ControlValue(Of String)("-", "Text_ImiaAtribut0")
    Public Property Text_ImiaAtribut1 As New ControlValue(Of String)("-", "Text_ImiaAtribut1")
    Public Property Text_ImiaAtribut2 As New ControlValue(Of String)("-", "Text_ImiaAtribut2")
    Public Property Text_ImiaAtribut3 As New ControlValue(Of String)("-", "Text_ImiaAtribut3")
    Public Property Text_ImiaAtribut4 As New ControlValue(Of String)("-", "Text_ImiaAtribut4")
    Public Property Text_ImiaAtribut5 As New ControlValue(Of String)("-", "Text_ImiaAtribut5")
    Public Property Text_ImiaAtribut6 As New ControlValue(Of String)("-", "Text_ImiaAtribut6")
    Public Property Text_ImiaAtribut7 As New ControlValue(Of String)("-", "Text_ImiaAtribut7")
    Public Property Text_ImiaAtribut8 As New ControlValue(Of String)("-", "Text_ImiaAtribut8")
    Public Property Text_ImiaAtribut9 As New ControlValue(Of String)("-", "Text_ImiaAtribut9")

End Class
