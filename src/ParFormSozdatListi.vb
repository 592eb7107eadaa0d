''' <summary>
''' Holds one form's settings as a flat set of auto-implemented properties, each a ControlValue
''' built from a default value and a string equal to the property's own name. The class has no
''' methods and imposes no call order. Because every initializer uses New, each instance gets its
''' own ControlValue objects with these defaults. Related Radio defaults are set so that exactly one
''' option per group starts True.
''' </summary>
Public Class ParFormSozdatListi
    ''' <summary>
    ''' Radio_ViewportOne starts True and Radio_ViewportAll starts False, so a fresh instance has
    ''' exactly one of the pair selected; change both defaults together to keep that.
    ''' </summary>
    Public Property Radio_ViewportOne As New ControlValue(Of Boolean)(True, "Radio_ViewportOne")
    Public Property Radio_ViewportAll As New ControlValue(Of Boolean)(False, "Radio_ViewportAll")
    ''' <summary>
    ''' Text_IntervalY and Text_RamkaPrirachenie hold numeric-looking defaults as String rather than
    ''' a number type, so any code reading them must parse the text.
    ''' </summary>
    Public Property Text_IntervalY As New ControlValue(Of String)("30", "Text_IntervalY")
    Public Property Text_RamkaPrirachenie As New ControlValue(Of String)("0", "Text_RamkaPrirachenie")
    Public Property Text_NameSloiViewport As New ControlValue(Of String)("Defpoints", "Text_NameSloiViewport")
    Public Property Check_ZablokirovatVyport As New ControlValue(Of Boolean)(False, "Check_ZablokirovatVyport")
    ''' <summary>
    ''' This pair follows the same pattern: Radio_MasshtabPoVieport starts True and
    ''' Radio_MasshtabPoFormat starts False.
    ''' </summary>
    Public Property Radio_MasshtabPoVieport As New ControlValue(Of Boolean)(True, "Radio_MasshtabPoVieport")
    Public Property Radio_MasshtabPoFormat As New ControlValue(Of Boolean)(False, "Radio_MasshtabPoFormat")
    ''' <summary>
    ''' Text_MashtabBumaga and Text_MashtabModel both default to "1", so the default ratio between
    ''' them is 1:1.
    ''' </summary>
    Public Property Text_MashtabBumaga As New ControlValue(Of String)("1", "Text_MashtabBumaga")
    Public Property Text_MashtabModel As New ControlValue(Of String)("1", "Text_MashtabModel")
    ''' <summary>
    ''' This group has three options, and only Radio_MashtabAnnotNo starts True.
    ''' </summary>
    Public Property Radio_MashtabAnnotNo As New ControlValue(Of Boolean)(True, "Radio_MashtabAnnotNo")
    Public Property Radio_MashtabAnnotByViewport As New ControlValue(Of Boolean)(False, "Radio_MashtabAnnotByViewport")
    Public Property Radio_MashtabAnnotZadano As New ControlValue(Of Boolean)(False, "Radio_MashtabAnnotZadano")
    Public Property Text_MashtabAnnotationBumaga As New ControlValue(Of String)("1", "Text_MashtabAnnotationBumaga")
    Public Property Text_MashtabAnnotationModel As New ControlValue(Of String)("1", "Text_MashtabAnnotationModel")
    Public Property Check_DobavitPrinter As New ControlValue(Of Boolean)(False, "Check_DobavitPrinter")
    Public Property Check_OblastList As New ControlValue(Of Boolean)(False, "Check_OblastList")
    Public Property Check_UdalitListi As New ControlValue(Of Boolean)(False, "Check_UdalitListi")
    ''' <summary>
    ''' The default is five numeric groups joined by "-", which is the same character that
    ''' Text_Razdelitel defaults to.
    ''' </summary>
    Public Property Text_StrokaNameFile As New ControlValue(Of String)("10-11-1-30-20", "Text_StrokaNameFile")

    Public Property Text_Razdelitel As New ControlValue(Of String)("-", "Text_Razdelitel")

    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, "Check_UchetPusto")
    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, "Check_Translit")
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")
    ''' <summary>
    ''' All seven Combo_Format properties share the default "#".
    ''' </summary>
    Public Property Combo_FormatList As New ControlValue(Of String)("#", "Combo_FormatList")
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    Public Property Combo_FormatShifr As New ControlValue(Of String)("#", "Combo_FormatShifr")
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)("#", "Combo_FormatNomerStranica")

    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    Public Property Combo_FormatRevizia As New ControlValue(Of String)("#", "Combo_FormatRevizia")
    Public Property Combo_FormatIzm As New ControlValue(Of String)("#", "Combo_FormatIzm")
    ''' <summary>
    ''' The default is the text of a published standard's designation, stored as a plain String.
    ''' </summary>
    Public Property Combo_Translit As New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")
    ''' <summary>
    ''' Text_StartNomer is the only Integer-typed setting here, defaulting to 1, even though its
    ''' name follows the Text_ pattern of the String settings.
    ''' </summary>
    Public Property Text_StartNomer As New ControlValue(Of Integer)(1, "Text_StartNomer")
    Public Property Text_Polzovatel0 As New ControlValue(Of String)("-", "Text_Polzovatel0")
    Public Property Text_Polzovatel1 As New ControlValue(Of String)("-", "Text_Polzovatel1")
    Public Property Text_Polzovatel2 As New ControlValue(Of String)("-", "Text_Polzovatel2")
    ''' <summary>
    ''' The Pref/Suff pairs from here to Text_SuffIzm all default to an empty string. By contrast,
    ''' Text_Prefiks and Text_Suffiks default to "-".
    ''' </summary>
    Public Property Text_PrefList As New ControlValue(Of String)("", "Text_PrefList")
    Public Property Text_SuffList As New ControlValue(Of String)("", "Text_SuffList")
    Public Property Text_PrefNaimenovanie As New ControlValue(Of String)("", "Text_PrefNaimenovanie")
    Public Property Text_SuffNaimenovanie As New ControlValue(Of String)("", "Text_SuffNaimenovanie")
    Public Property Text_PrefShifr As New ControlValue(Of String)("", "Text_PrefShifr")
    Public Property Text_SuffShifr As New ControlValue(Of String)("", "Text_SuffShifr")
    Public Property Text_PrefNomerStranica As New ControlValue(Of String)("", "Text_PrefNomerStranica")
    Public Property Text_SuffNomerStranica As New ControlValue(Of String)("", "Text_SuffNomerStranica")
    Public Property Text_PrefVsegoListov As New ControlValue(Of String)("", "Text_PrefVsegoListov")
    Public Property Text_SuffVsegoListov As New ControlValue(Of String)("", "Text_SuffVsegoListov")
    Public Property Text_PrefRevizia As New ControlValue(Of String)("", "Text_PrefRevizia")
    Public Property Text_SuffRevizia As New ControlValue(Of String)("", "Text_SuffRevizia")
    Public Property Text_PrefIzm As New ControlValue(Of String)("", "Text_PrefIzm")
    Public Property Text_SuffIzm As New ControlValue(Of String)("", "Text_SuffIzm")
    ''' <summary>
    ''' The default has the form of a .NET custom date and time format pattern: two-digit day, month
    ''' and four-digit year, followed by 24-hour time.
    ''' </summary>
    Public Property Text_DataTime As New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    ''' <summary>
    ''' Text_ZamenitShto and Text_ZamenitNa share the same default "-".
    ''' </summary>
    Public Property Text_ZamenitShto As New ControlValue(Of String)("-", "Text_ZamenitShto")
    Public Property Text_ZamenitNa As New ControlValue(Of String)("-", "Text_ZamenitNa")
    ''' <summary>
    ''' These defaults pair with Check_Prefiks and Check_Suffiks, which both start False.
    ''' </summary>
    Public Property Text_Prefiks As New ControlValue(Of String)("-", "Text_Prefiks")
    Public Property Text_Suffiks As New ControlValue(Of String)("-", "Text_Suffiks")
End Class
