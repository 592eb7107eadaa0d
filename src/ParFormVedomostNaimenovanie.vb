''' <summary>
''' Holds one flat set of settings for ParFormVedomostNaimenovanie as public ControlValue
''' properties, grouped as Boolean flags, String choices, one Integer and String texts. Each
''' property is built with a starting value and a second string that repeats the property's own
''' name; every declaration here keeps that pattern. The class has no methods, so any use of these
''' values lives in ControlValue and in the code that reads these properties.
''' </summary>
Public Class ParFormVedomostNaimenovanie
    ''' <summary>
    ''' Check_UchetPusto is the only one of the eight Boolean flags that starts True; the other
    ''' seven start False.
    ''' </summary>
    Public Property Check_UchetPusto As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_UchetPusto")
    Public Property Check_NomerAtributTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Public Property Check_NameFileTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Public Property Check_NameVkladkaTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Public Property Check_Prefiks As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Public Property Check_Suffiks As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Public Property Check_Translit As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Translit")
    Public Property Check_TitulEsli40Pusto As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")

    ''' <summary>
    ''' All seven format choices, List through Izm, start at "#". When renaming any property, keep
    ''' its second argument equal to the new name so the pattern holds.
    ''' </summary>
    Public Property Combo_FormatList As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatList")
    Public Property Combo_FormatNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    Public Property Combo_FormatShifr As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatShifr")
    Public Property Combo_FormatNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatNomerStranica")
    Public Property Combo_FormatVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    Public Property Combo_FormatRevizia As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatRevizia")
    Public Property Combo_FormatIzm As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatIzm")
    ''' <summary>
    ''' Unlike the other combos, this one starts with the text of a named standard rather than "#".
    ''' Check_Translit, the flag sharing its name, starts False.
    ''' </summary>
    Public Property Combo_Translit As ControlValue(Of String) = New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")

    ''' <summary>
    ''' This is the only Integer setting, and it starts at 1.
    ''' </summary>
    Public Property Text_StartNomer As ControlValue(Of Integer) = New ControlValue(Of Integer)(1, "Text_StartNomer")
    ''' <summary>
    ''' The three Polzovatel texts all start as "-".
    ''' </summary>
    Public Property Text_Polzovatel0 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel0")
    Public Property Text_Polzovatel1 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel1")
    Public Property Text_Polzovatel2 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel2")
    ''' <summary>
    ''' Each format combo above has one Pref/Suff pair here, fourteen properties in all. Every pair
    ''' starts as an empty string.
    ''' </summary>
    Public Property Text_PrefList As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefList")
    Public Property Text_SuffList As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffList")
    Public Property Text_PrefNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefNaimenovanie")
    Public Property Text_SuffNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffNaimenovanie")
    Public Property Text_PrefShifr As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefShifr")
    Public Property Text_SuffShifr As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffShifr")
    Public Property Text_PrefNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefNomerStranica")
    Public Property Text_SuffNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffNomerStranica")
    Public Property Text_PrefVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefVsegoListov")
    Public Property Text_SuffVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffVsegoListov")
    Public Property Text_PrefRevizia As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefRevizia")
    Public Property Text_SuffRevizia As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffRevizia")
    Public Property Text_PrefIzm As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefIzm")
    Public Property Text_SuffIzm As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffIzm")
    ''' <summary>
    ''' The default is a .NET custom date-time pattern: two-digit day, month and four-digit year
    ''' separated by dots, then 24-hour time with seconds. If passed to DateTime.ToString, changing
    ''' it changes that output shape.
    ''' </summary>
    Public Property Text_DataTime As ControlValue(Of String) = New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    ''' <summary>
    ''' The pair ZamenitShto and ZamenitNa both start as "-".
    ''' </summary>
    Public Property Text_ZamenitShto As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_ZamenitShto")
    Public Property Text_ZamenitNa As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_ZamenitNa")
    ''' <summary>
    ''' Text_Prefiks and Text_Suffiks start as "-" rather than empty like the per-field pairs.
    ''' Check_Prefiks and Check_Suffiks, the flags sharing their names, start False.
    ''' </summary>
    Public Property Text_Prefiks As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Prefiks")
    Public Property Text_Suffiks As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Suffiks")
End Class
