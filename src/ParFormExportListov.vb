''' <summary>
''' Holds the settings for exporting sheets as a flat set of typed values, each wrapped in a
''' ControlValue built from a default and a key string. In every property the key string is the
''' property's own name written as a separate literal, so renaming a property does not change its
''' key. Defaults are fixed by these initializers whenever a new instance is created.
''' </summary>
Public Class ParFormExportListov
    ''' <summary>
    ''' This pair of Radio_Export options starts with exactly one set to True, so by default
    ''' Radio_ExportVseh is the selected option.
    ''' </summary>
    Public Property Radio_ExportVseh As New ControlValue(Of Boolean)(True, "Radio_ExportVseh")
    Public Property Radio_ExportPoTabl As New ControlValue(Of Boolean)(False, "Radio_ExportPoTabl")
    Public Property Check_VseFaili As New ControlValue(Of Boolean)(False, "Check_VseFaili")
    Public Property Check_ZamenaNameFaili As New ControlValue(Of Boolean)(False, "Check_ZamenaNameFaili")
    ''' <summary>
    ''' Of the three Radio_SaveFile options, only Radio_SaveFileVozle starts as True.
    ''' </summary>
    Public Property Radio_SaveFileVozle As New ControlValue(Of Boolean)(True, "Radio_SaveFileVozle")
    Public Property Radio_SaveFileToFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToFolder")
    Public Property Radio_SaveFileToSubFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToSubFolder")
    ''' <summary>
    ''' The default is five numeric groups joined by "-". That is the same character Text_Razdelitel
    ''' defaults to below, so changing one default without the other makes them differ.
    ''' </summary>
    Public Property Text_StrokaNameFile As New ControlValue(Of String)("10-11-1-30-20", "Text_StrokaNameFile")
    Public Property Text_Razdelitel As New ControlValue(Of String)("-", "Text_Razdelitel")
    Public Property Text_PutSaveKuda As New ControlValue(Of String)("C:\", "Text_PutSaveKuda")
    Public Property Text_NamePapkaSave As New ControlValue(Of String)("DWG", "Text_NamePapkaSave")
    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, "Check_UchetPusto")
    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, "Check_Translit")
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")
    ''' <summary>
    ''' All seven Combo_Format properties default to "#". They match by suffix the seven prefix and
    ''' suffix text pairs declared further down.
    ''' </summary>
    Public Property Combo_FormatList As New ControlValue(Of String)("#", "Combo_FormatList")
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    Public Property Combo_FormatShifr As New ControlValue(Of String)("#", "Combo_FormatShifr")
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)("#", "Combo_FormatNomerStranica")
    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    Public Property Combo_FormatRevizia As New ControlValue(Of String)("#", "Combo_FormatRevizia")
    Public Property Combo_FormatIzm As New ControlValue(Of String)("#", "Combo_FormatIzm")
    ''' <summary>
    ''' Unlike the other Combo_ properties, this one defaults to a named string rather than "#".
    ''' </summary>
    Public Property Combo_Translit As New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")
    ''' <summary>
    ''' This is the only Integer-typed value in the class, and it starts at 1.
    ''' </summary>
    Public Property Text_StartNomer As New ControlValue(Of Integer)(1, "Text_StartNomer")
    Public Property Text_Polzovatel0 As New ControlValue(Of String)("-", "Text_Polzovatel0")
    Public Property Text_Polzovatel1 As New ControlValue(Of String)("-", "Text_Polzovatel1")
    Public Property Text_Polzovatel2 As New ControlValue(Of String)("-", "Text_Polzovatel2")
    ''' <summary>
    ''' The fourteen lines from here form seven Pref and Suff pairs for List, Naimenovanie, Shifr,
    ''' NomerStranica, VsegoListov, Revizia and Izm. Every one of them defaults to an empty string.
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
    ''' This is a .NET custom date and time format: dd is a two-digit day, MM a two-digit month,
    ''' yyyy a four-digit year and HH a 24-hour hour. Lowercase mm means minutes, so swapping MM for
    ''' mm would put minutes where the month should be.
    ''' </summary>
    Public Property Text_DataTime As New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    ''' <summary>
    ''' Text_ZamenitShto and Text_ZamenitNa both default to "-", so the two default strings are
    ''' identical.
    ''' </summary>
    Public Property Text_ZamenitShto As New ControlValue(Of String)("-", "Text_ZamenitShto")
    Public Property Text_ZamenitNa As New ControlValue(Of String)("-", "Text_ZamenitNa")
    ''' <summary>
    ''' Text_Prefiks and Text_Suffiks default to "-", while Check_Prefiks and Check_Suffiks start as
    ''' False.
    ''' </summary>
    Public Property Text_Prefiks As New ControlValue(Of String)("-", "Text_Prefiks")
    Public Property Text_Suffiks As New ControlValue(Of String)("-", "Text_Suffiks")
End Class
