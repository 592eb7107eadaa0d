''' <summary>
''' Holds a group of settings as a flat set of ControlValue properties, each created inline with a
''' default value and the property's own name taken through NameOf. The properties share no state
''' and none of them refers to another, so they can be read or set in any order. The type argument
''' fixes what each setting stores: Integer for numbers, Boolean for on/off flags and String for
''' text and format entries. NameOf is evaluated at compile time, so renaming a property also
''' changes the name string handed to its ControlValue.
''' </summary>
Public Class ParFormAtributIzmenit
    Public Property Combo_NomerAtributa As New ControlValue(Of Integer)("1", NameOf(Combo_NomerAtributa))

    ''' <summary>
    ''' The default is five number groups joined by hyphens, the same character that Text_Razdelitel
    ''' below uses as its default.
    ''' </summary>
    Public Property Text_StrokaNameFile As New ControlValue(Of String)("10-11-1-30-20", NameOf(Text_StrokaNameFile))
    Public Property Text_Razdelitel As New ControlValue(Of String)("-", NameOf(Text_Razdelitel))

    ''' <summary>
    ''' Of the eight Boolean settings from here through Check_TitulEsli40Pusto, this is the only one
    ''' that starts as True; the other seven start as False.
    ''' </summary>
    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, NameOf(Check_UchetPusto))
    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, NameOf(Check_NomerAtributTolkoCifra))
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, NameOf(Check_NameFileTolkoCifra))
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, NameOf(Check_NameVkladkaTolkoCifra))
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, NameOf(Check_Prefiks))
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, NameOf(Check_Suffiks))
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, NameOf(Check_Translit))
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, NameOf(Check_TitulEsli40Pusto))

    ''' <summary>
    ''' The seven format entries from here through Combo_FormatIzm all share the same one-character
    ''' default.
    ''' </summary>
    Public Property Combo_FormatList As New ControlValue(Of String)("#", NameOf(Combo_FormatList))
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)("#", NameOf(Combo_FormatNaimenovanie))
    Public Property Combo_FormatShifr As New ControlValue(Of String)("#", NameOf(Combo_FormatShifr))
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)("#", NameOf(Combo_FormatNomerStranica))
    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)("#", NameOf(Combo_FormatVsegoListov))
    Public Property Combo_FormatRevizia As New ControlValue(Of String)("#", NameOf(Combo_FormatRevizia))
    Public Property Combo_FormatIzm As New ControlValue(Of String)("#", NameOf(Combo_FormatIzm))

    ''' <summary>
    ''' The default is the title of a Russian national transliteration standard, stored as plain
    ''' text.
    ''' </summary>
    Public Property Combo_Translit As New ControlValue(Of String)("ГОСТ Р 52535.1-2006", NameOf(Combo_Translit))
    Public Property Text_StartNomer As New ControlValue(Of Integer)(1, NameOf(Text_StartNomer))

    Public Property Text_Polzovatel0 As New ControlValue(Of String)("-", NameOf(Text_Polzovatel0))
    Public Property Text_Polzovatel1 As New ControlValue(Of String)("-", NameOf(Text_Polzovatel1))
    Public Property Text_Polzovatel2 As New ControlValue(Of String)("-", NameOf(Text_Polzovatel2))

    ''' <summary>
    ''' The fourteen entries from here to Text_SuffIzm form seven Pref/Suff pairs, one pair for each
    ''' format entry above, and all start as empty strings.
    ''' </summary>
    Public Property Text_PrefList As New ControlValue(Of String)("", NameOf(Text_PrefList))
    Public Property Text_SuffList As New ControlValue(Of String)("", NameOf(Text_SuffList))
    Public Property Text_PrefNaimenovanie As New ControlValue(Of String)("", NameOf(Text_PrefNaimenovanie))
    Public Property Text_SuffNaimenovanie As New ControlValue(Of String)("", NameOf(Text_SuffNaimenovanie))
    Public Property Text_PrefShifr As New ControlValue(Of String)("", NameOf(Text_PrefShifr))
    Public Property Text_SuffShifr As New ControlValue(Of String)("", NameOf(Text_SuffShifr))
    Public Property Text_PrefNomerStranica As New ControlValue(Of String)("", NameOf(Text_PrefNomerStranica))
    Public Property Text_SuffNomerStranica As New ControlValue(Of String)("", NameOf(Text_SuffNomerStranica))
    Public Property Text_PrefVsegoListov As New ControlValue(Of String)("", NameOf(Text_PrefVsegoListov))
    Public Property Text_SuffVsegoListov As New ControlValue(Of String)("", NameOf(Text_SuffVsegoListov))
    Public Property Text_PrefRevizia As New ControlValue(Of String)("", NameOf(Text_PrefRevizia))
    Public Property Text_SuffRevizia As New ControlValue(Of String)("", NameOf(Text_SuffRevizia))
    Public Property Text_PrefIzm As New ControlValue(Of String)("", NameOf(Text_PrefIzm))
    Public Property Text_SuffIzm As New ControlValue(Of String)("", NameOf(Text_SuffIzm))

    ''' <summary>
    ''' This is a .NET custom date-time format string: day, month and four-digit year separated by
    ''' dots, then a 24-hour time, so a quarter past two in the afternoon with nine seconds prints
    ''' as 14:15:09.
    ''' </summary>
    Public Property Text_DataTime As New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", NameOf(Text_DataTime))
    ''' <summary>
    ''' These four text settings, like the three Polzovatel entries above, start as a single hyphen
    ''' rather than an empty string.
    ''' </summary>
    Public Property Text_ZamenitShto As New ControlValue(Of String)("-", NameOf(Text_ZamenitShto))
    Public Property Text_ZamenitNa As New ControlValue(Of String)("-", NameOf(Text_ZamenitNa))
    Public Property Text_Prefiks As New ControlValue(Of String)("-", NameOf(Text_Prefiks))
    Public Property Text_Suffiks As New ControlValue(Of String)("-", NameOf(Text_Suffiks))

End Class
