''' <summary>
''' Holds a flat set of settings, each an auto-implemented property wrapping a ControlValue(Of T)
''' built from a value of that type plus a string that repeats the property's own name exactly.
''' There are no methods or logic here: the class is pure state, and reading, saving or binding
''' these values is left to the code that uses ControlValue and this class. The name prefixes sort
''' settings by kind: Check_ and Radio_ hold Boolean, Text_ and Combo_ hold String, and the single
''' Slider_ holds Integer. Most numeric-looking settings are strings, so any numeric use needs an
''' explicit conversion.
''' </summary>
Public Class ParFormVedomost

    ''' <summary>
    ''' In every constructor the name literal matches its property name character for character;
    ''' renaming a property leaves the literal unchanged, so the two must be edited together to stay
    ''' in step.
    ''' </summary>
    Public Property Check_UchetVseh As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_UchetVseh")
    Public Property Check_UchetBezNomer As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_UchetBezNomer")
    Public Property Check_UchetBezNaimenovania As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_UchetBezNaimenovania")
    Public Property Check_UchetShifr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_UchetShifr")
    Public Property Check_TitulAsForm3 As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_TitulAsForm3")

    ''' <summary>
    ''' No code in this class links one flag to another; Check_RazdelitStroku and
    ''' Slider_RazdelitStroku are paired by name only.
    ''' </summary>
    Public Property Check_SortByNomerList As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_SortByNomerList")
    Public Property Check_PerenosStrok As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_PerenosStrok")
    Public Property Check_UchetNomerPosleduusihListov As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_UchetNomerPosleduusihListov")
    Public Property Check_RazdelitStroku As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_RazdelitStroku")
    ''' <summary>
    ''' The only Integer-typed setting, built with 50, while every other numeric-looking value is
    ''' stored as text.
    ''' </summary>
    Public Property Slider_RazdelitStroku As ControlValue(Of Integer) = New ControlValue(Of Integer)(50, "Slider_RazdelitStroku")

    ''' <summary>
    ''' Several literals are Cyrillic text, so this source must stay in an encoding that keeps those
    ''' characters, or the initial strings change silently.
    ''' </summary>
    Public Property Text_Nazvanie As ControlValue(Of String) = New ControlValue(Of String)("ВЕДОМОСТЬ РАБОЧИХ ЧЕРТЕЖЕЙ ОСНОВНОГО КОМПЛЕКТА", "Text_Nazvanie")
    ''' <summary>
    ''' Each of the three column groups (List, Name/Naimenovanie, Prim/Primechanie) has a
    ''' Text_Stolbec, a Text_Stroka and a Text_Razdelitel setting; all three separators are built
    ''' with "-", while the Stroka values are "40", "41" and an empty string.
    ''' </summary>
    Public Property Text_StolbecList As ControlValue(Of String) = New ControlValue(Of String)("Лист", "Text_StolbecList")
    Public Property Text_StrokaList As ControlValue(Of String) = New ControlValue(Of String)("40", "Text_StrokaList")
    Public Property Text_RazdelitelList As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_RazdelitelList")
    Public Property Text_StolbecName As ControlValue(Of String) = New ControlValue(Of String)("Наименование", "Text_StolbecName")
    Public Property Text_StrokaNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("41", "Text_StrokaNaimenovanie")
    Public Property Text_RazdelitelNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_RazdelitelNaimenovanie")
    Public Property Text_StolbecPrim As ControlValue(Of String) = New ControlValue(Of String)("Примечание", "Text_StolbecPrim")
    Public Property Text_StrokaPrimechanie As ControlValue(Of String) = New ControlValue(Of String)("", "Text_StrokaPrimechanie")
    Public Property Text_RazdelitelPrimechanie As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_RazdelitelPrimechanie")

    Public Property Text_Mashtab As ControlValue(Of String) = New ControlValue(Of String)("1", "Text_Mashtab")

    ''' <summary>
    ''' Built with "Vedomost", the same stem as the three text-style names below.
    ''' </summary>
    Public Property Combo_TableStyleName As ControlValue(Of String) = New ControlValue(Of String)("Vedomost", "Combo_TableStyleName")
    Public Property Check_TableStyleZamenit As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_TableStyleZamenit")

    Public Property Check_VisotaTextNoStyle As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_VisotaTextNoStyle")

    ''' <summary>
    ''' The Nazvanie, Zagolovok and Stroki blocks carry the same eight suffixes in the same order;
    ''' each text-style name's numeric suffix matches its Text_*VisotaText value, e.g. "Vedomost3.5"
    ''' beside "3,5" and "Vedomost5" beside "5", though the style name uses a dot and the height a
    ''' comma.
    ''' </summary>
    Public Property Text_NazvanieVisotaStrok As ControlValue(Of String) = New ControlValue(Of String)("12", "Text_NazvanieVisotaStrok")
    Public Property Combo_NazvanieTextStyle As ControlValue(Of String) = New ControlValue(Of String)("Vedomost5", "Combo_NazvanieTextStyle")
    Public Property Combo_NazvanieTextFont As ControlValue(Of String) = New ControlValue(Of String)("ISOCPEUR.ttf", "Combo_NazvanieTextFont")
    Public Property Text_NazvanieVisotaText As ControlValue(Of String) = New ControlValue(Of String)("5", "Text_NazvanieVisotaText")
    ''' <summary>
    ''' Decimal strings in these blocks use a comma, as in "0,000" and "1,000"; parsed under a
    ''' culture whose decimal separator is a period, "1,000" would read as one thousand, so the
    ''' conversion culture must match.
    ''' </summary>
    Public Property Text_NazvanieUgolNaklon As ControlValue(Of String) = New ControlValue(Of String)("0,000", "Text_NazvanieUgolNaklon")
    Public Property Text_NazvanieStepenSzatia As ControlValue(Of String) = New ControlValue(Of String)("1,000", "Text_NazvanieStepenSzatia")
    Public Property Check_NazvanieTextKursiv As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NazvanieTextKursiv")
    Public Property Check_NazvanieTextJirni As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NazvanieTextJirni")

    Public Property Text_ZagolovokVisotaStrok As ControlValue(Of String) = New ControlValue(Of String)("15", "Text_ZagolovokVisotaStrok")
    Public Property Combo_ZagolovokTextStyle As ControlValue(Of String) = New ControlValue(Of String)("Vedomost3.5", "Combo_ZagolovokTextStyle")
    Public Property Combo_ZagolovokTextFont As ControlValue(Of String) = New ControlValue(Of String)("ISOCPEUR.ttf", "Combo_ZagolovokTextFont")
    Public Property Text_ZagolovokVisotaText As ControlValue(Of String) = New ControlValue(Of String)("3,5", "Text_ZagolovokVisotaText")
    Public Property Text_ZagolovokUgolNaklon As ControlValue(Of String) = New ControlValue(Of String)("0,000", "Text_ZagolovokUgolNaklon")
    Public Property Text_ZagolovokStepenSzatia As ControlValue(Of String) = New ControlValue(Of String)("1,000", "Text_ZagolovokStepenSzatia")
    Public Property Check_ZagolovokTextKursiv As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_ZagolovokTextKursiv")
    Public Property Check_ZagolovokTextJirni As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_ZagolovokTextJirni")

    Public Property Text_StrokiVisotaStrok As ControlValue(Of String) = New ControlValue(Of String)("8", "Text_StrokiVisotaStrok")
    Public Property Combo_StrokiTextStyle As ControlValue(Of String) = New ControlValue(Of String)("Vedomost3.5", "Combo_StrokiTextStyle")
    Public Property Combo_StrokiTextFont As ControlValue(Of String) = New ControlValue(Of String)("ISOCPEUR.ttf", "Combo_StrokiTextFont")
    Public Property Text_StrokiVisotaText As ControlValue(Of String) = New ControlValue(Of String)("3,5", "Text_StrokiVisotaText")
    Public Property Text_StrokiUgolNaklon As ControlValue(Of String) = New ControlValue(Of String)("0,000", "Text_StrokiUgolNaklon")
    Public Property Text_StrokiStepenSzatia As ControlValue(Of String) = New ControlValue(Of String)("1,000", "Text_StrokiStepenSzatia")
    Public Property Check_StrokiTextKursiv As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_StrokiTextKursiv")
    Public Property Check_StrokiTextJirni As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_StrokiTextJirni")

    ''' <summary>
    ''' The three column widths are built as "15", "140" and "30", which add up to 185 once
    ''' converted.
    ''' </summary>
    Public Property Text_ShirinaStolbecList As ControlValue(Of String) = New ControlValue(Of String)("15", "Text_ShirinaStolbecList")
    Public Property Text_ShirinaStolbecName As ControlValue(Of String) = New ControlValue(Of String)("140", "Text_ShirinaStolbecName")
    Public Property Text_ShirinaStolbecPrim As ControlValue(Of String) = New ControlValue(Of String)("30", "Text_ShirinaStolbecPrim")

    Public Property Check_ViravnivanieCol As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_ViravnivanieCol")

    ''' <summary>
    ''' In each three-way Radio_ group exactly one member is built with True: Centr for List, Levo
    ''' for Name, Centr for Prim. Nothing in this class keeps only one True after later changes.
    ''' </summary>
    Public Property Radio_ViravListLevo As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravListLevo")
    Public Property Radio_ViravListCentr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_ViravListCentr")
    Public Property Radio_ViravListPrav As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravListPrav")

    Public Property Radio_ViravNameLevo As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_ViravNameLevo")
    Public Property Radio_ViravNameCentr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravNameCentr")
    Public Property Radio_ViravNamePrav As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravNamePrav")

    Public Property Radio_ViravPrimLevo As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravPrimLevo")
    Public Property Radio_ViravPrimCentr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_ViravPrimCentr")
    Public Property Radio_ViravPrimPrav As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_ViravPrimPrav")

    Public Property Check_Granici As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_Granici")
    ''' <summary>
    ''' Unlike the comma decimals elsewhere, these two are built with a period, "0.30" and "0.20",
    ''' so code converting both kinds of string must handle each separator correctly.
    ''' </summary>
    Public Property Combo_GraniciVneshnie As ControlValue(Of String) = New ControlValue(Of String)("0.30", "Combo_GraniciVneshnie")
    Public Property Combo_GraniciVnutr As ControlValue(Of String) = New ControlValue(Of String)("0.20", "Combo_GraniciVnutr")

    Public Property Check_Razriv As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Razriv")
    ''' <summary>
    ''' The Razriv group starts with Vpravo as its only True radio value, while Check_Razriv itself
    ''' starts False.
    ''' </summary>
    Public Property Radio_RazrivVlevo As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_RazrivVlevo")
    Public Property Radio_RazrivCentr As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Radio_RazrivCentr")
    Public Property Radio_RazrivVpravo As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Radio_RazrivVpravo")
    Public Property Check_PovtorVerh As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_PovtorVerh")
    ''' <summary>
    ''' Built as "287" and "25", plain integer text with no decimal separator.
    ''' </summary>
    Public Property Text_RazrivVisota As ControlValue(Of String) = New ControlValue(Of String)("287", "Text_RazrivVisota")
    Public Property Text_RazrivInterval As ControlValue(Of String) = New ControlValue(Of String)("25", "Text_RazrivInterval")

    Public Property Check_OtstupGorizont As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_OtstupGorizont")
    ''' <summary>
    ''' Both offsets are built as "1,5" with a comma decimal, each paired with a Check_ flag that
    ''' starts True.
    ''' </summary>
    Public Property Text_OtstupGorizont As ControlValue(Of String) = New ControlValue(Of String)("1,5", "Text_OtstupGorizont")
    Public Property Check_OtstupVertical As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_OtstupVertical")
    Public Property Text_OtstupVertical As ControlValue(Of String) = New ControlValue(Of String)("1,5", "Text_OtstupVertical")

    Public Property Check_VstavitText As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_VstavitText")
    ''' <summary>
    ''' Text_VstavitStroka and Text_ImiaAtribut start with non-empty Cyrillic text, so a test for an
    ''' empty value sees them as filled in.
    ''' </summary>
    Public Property Text_VstavitStroka As ControlValue(Of String) = New ControlValue(Of String)("Текст для вставки", "Text_VstavitStroka")
    Public Property Text_ImiaAtribut As ControlValue(Of String) = New ControlValue(Of String)("Имя атрибута", "Text_ImiaAtribut")
    Public Property Check_OchistitAtribut As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_OchistitAtribut")
    Public Property Check_DobavitTolkoEstSledusii As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_DobavitTolkoEstSledusii")
    ''' <summary>
    ''' Like every flag in this last group, this one starts False.
    ''' </summary>
    Public Property Check_DobavitNomerLista As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_DobavitNomerLista")

End Class
