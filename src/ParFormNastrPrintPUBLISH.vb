''' <summary>
''' Groups a set of typed settings as public read-write properties, each a ControlValue built from a
''' starting value and a string that repeats the property's own name exactly. The class has no
''' methods, so any reading, writing or matching of these values happens in the code that uses it.
''' Property types follow the name prefix: Check_ and Radio_ properties hold Boolean, Combo_
''' properties hold String, and Text_ properties hold String except Text_StartNomer, which holds
''' Integer. If a property is renamed without changing its string argument, the two will no longer
''' agree.
''' </summary>
Public Class ParFormNastrPrintPUBLISH
    ''' <summary>
    ''' Each initializer runs once for every new instance, so separate instances start with separate
    ''' ControlValue objects. Because the properties are read-write, a caller can also replace a
    ''' whole ControlValue rather than change what it holds.
    ''' </summary>
    Public Property Check_ZamenaFailov As New ControlValue(Of Boolean)(False, "Check_ZamenaFailov")
    Public Property Check_MultiPageFile As New ControlValue(Of Boolean)(True, "Check_MultiPageFile")
    Public Property Check_OpenFilePDF As New ControlValue(Of Boolean)(True, "Check_OpenFilePDF")
    Public Property Check_PublDWFx As New ControlValue(Of Boolean)(False, "Check_PublDWFx")
    Public Property Check_ProverkaPrinter As New ControlValue(Of Boolean)(True, "Check_ProverkaPrinter")
    Public Property Check_PublishFon As New ControlValue(Of Boolean)(False, "Check_PublishFon")
    Public Property Check_AddSHX As New ControlValue(Of Boolean)(False, "Check_AddSHX")
    Public Property Check_AddSloiInfo As New ControlValue(Of Boolean)(True, "Check_AddSloiInfo")
    Public Property Check_DobavitNomerLineZadanie As New ControlValue(Of Boolean)(True, "Check_DobavitNomerLineZadanie")
    Public Property Check_DobavitNomerListov As New ControlValue(Of Boolean)(False, "Check_DobavitNomerListov")
    ''' <summary>
    ''' Of the three Radio_SaveFile properties only this one starts True, and of the two Radio_Nano
    ''' properties below only Radio_NanoVstroeniiPDF does. Nothing in this class keeps one True per
    ''' group once values change.
    ''' </summary>
    Public Property Radio_SaveFileVozle As New ControlValue(Of Boolean)(True, "Radio_SaveFileVozle")
    Public Property Radio_SaveFileToFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToFolder")
    Public Property Radio_SaveFileToSubFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToSubFolder")
    Public Property Radio_NanoPrinterPDF As New ControlValue(Of Boolean)(False, "Radio_NanoPrinterPDF")
    Public Property Radio_NanoVstroeniiPDF As New ControlValue(Of Boolean)(True, "Radio_NanoVstroeniiPDF")
    Public Property Text_PutSaveKuda As New ControlValue(Of String)("C:\", "Text_PutSaveKuda")
    Public Property Text_NamePapkaSavePDF As New ControlValue(Of String)("PDF", "Text_NamePapkaSavePDF")
    Public Property Text_StrokaNameFile As New ControlValue(Of String)("10-11-30-20", "Text_StrokaNameFile")
    Public Property Text_Razdelitel As New ControlValue(Of String)("-", "Text_Razdelitel")
    Public Property Text_StrokaZakladki As New ControlValue(Of String)("20", "Text_StrokaZakladki")
    Public Property Text_RazdelitelZakladki As New ControlValue(Of String)("-", "Text_RazdelitelZakladki")
    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, "Check_UchetPusto")
    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, "Check_Translit")
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")
    ''' <summary>
    ''' All seven Combo_Format properties start at "#". Their stems (List, Naimenovanie, Shifr,
    ''' NomerStranica, VsegoListov, Revizia, Izm) match the Text_Pref and Text_Suff pairs further
    ''' down, so a new stem would need three properties to keep these sets aligned.
    ''' </summary>
    Public Property Combo_FormatList As New ControlValue(Of String)(
        "#", "Combo_FormatList")
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)(
        "#", "Combo_FormatNaimenovanie")
    Public Property Combo_FormatShifr As New ControlValue(Of String)(
        "#", "Combo_FormatShifr")
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)(
        "#", "Combo_FormatNomerStranica")
    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)(
        "#", "Combo_FormatVsegoListov")
    Public Property Combo_FormatRevizia As New ControlValue(Of String)(
        "#", "Combo_FormatRevizia")
    Public Property Combo_FormatIzm As New ControlValue(Of String)(
        "#", "Combo_FormatIzm")
    Public Property Combo_Translit As New ControlValue(Of String)(
        "ГОСТ Р 52535.1-2006", "Combo_Translit")
    ''' <summary>
    ''' This is the only Integer setting, so its starting value 1 is stored as a number, not as text
    ''' like the other Text_ values.
    ''' </summary>
    Public Property Text_StartNomer As New ControlValue(Of Integer)(
        1, "Text_StartNomer")
    ''' <summary>
    ''' The three Text_Polzovatel properties start as "-", as do Text_ZamenitShto and Text_ZamenitNa
    ''' below.
    ''' </summary>
    Public Property Text_Polzovatel0 As New ControlValue(Of String)(
        "-", "Text_Polzovatel0")
    Public Property Text_Polzovatel1 As New ControlValue(Of String)(
        "-", "Text_Polzovatel1")
    Public Property Text_Polzovatel2 As New ControlValue(Of String)(
        "-", "Text_Polzovatel2")
    ''' <summary>
    ''' Each of the fourteen Text_Pref and Text_Suff properties starts empty, while the separate
    ''' Text_Prefiks and Text_Suffiks at the end start as "-".
    ''' </summary>
    Public Property Text_PrefList As New ControlValue(Of String)(
        "", "Text_PrefList")
    Public Property Text_SuffList As New ControlValue(Of String)(
        "", "Text_SuffList")
    Public Property Text_PrefNaimenovanie As New ControlValue(Of String)(
        "", "Text_PrefNaimenovanie")
    Public Property Text_SuffNaimenovanie As New ControlValue(Of String)(
        "", "Text_SuffNaimenovanie")
    Public Property Text_PrefShifr As New ControlValue(Of String)(
        "", "Text_PrefShifr")
    Public Property Text_SuffShifr As New ControlValue(Of String)(
        "", "Text_SuffShifr")
    Public Property Text_PrefNomerStranica As New ControlValue(Of String)(
        "", "Text_PrefNomerStranica")
    Public Property Text_SuffNomerStranica As New ControlValue(Of String)(
        "", "Text_SuffNomerStranica")
    Public Property Text_PrefVsegoListov As New ControlValue(Of String)(
        "", "Text_PrefVsegoListov")
    Public Property Text_SuffVsegoListov As New ControlValue(Of String)(
        "", "Text_SuffVsegoListov")
    Public Property Text_PrefRevizia As New ControlValue(Of String)(
        "", "Text_PrefRevizia")
    Public Property Text_SuffRevizia As New ControlValue(Of String)(
        "", "Text_SuffRevizia")
    Public Property Text_PrefIzm As New ControlValue(Of String)(
        "", "Text_PrefIzm")
    Public Property Text_SuffIzm As New ControlValue(Of String)(
        "", "Text_SuffIzm")
    ''' <summary>
    ''' The starting value follows .NET custom date and time format syntax: a two-digit day and
    ''' month, a four-digit year, then hours on a 24-hour clock, minutes and seconds.
    ''' </summary>
    Public Property Text_DataTime As New ControlValue(Of String)(
        "dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    Public Property Text_ZamenitShto As New ControlValue(Of String)(
        "-", "Text_ZamenitShto")
    Public Property Text_ZamenitNa As New ControlValue(Of String)(
        "-", "Text_ZamenitNa")
    ''' <summary>
    ''' Text_Prefiks and Text_Suffiks share stems with the Boolean Check_Prefiks and Check_Suffiks,
    ''' which both start False, while these text values start as "-".
    ''' </summary>
    Public Property Text_Prefiks As New ControlValue(Of String)(
        "-", "Text_Prefiks")
    Public Property Text_Suffiks As New ControlValue(Of String)(
        "-", "Text_Suffiks")
End Class
