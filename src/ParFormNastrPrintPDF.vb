''' <summary>
''' Default values for the PDF print dialog settings, one property per setting. Each property is
''' created with As New, so every instance of this class starts from these defaults and holds its
''' own ControlValue objects.
''' </summary>
Public Class ParFormNastrPrintPDF
    'Add-ParString -a Check_ZamenaFailov -v False
    Public Property Check_ZamenaFailov As New ControlValue(Of Boolean)(False, "Check_ZamenaFailov")
    'Add-ParString -a Check_UchetAutopovorot -v False
    Public Property Check_UchetAutopovorot As New ControlValue(Of Boolean)(False, "Check_UchetAutopovorot")
    ''' <summary>
    ''' This is the only setting without an Add-ParString line above it. It starts False, like the
    ''' other Check_ settings.
    ''' </summary>
    Public Property Check_AddSHX As New ControlValue(Of Boolean)(False, "Check_AddSHX")

    'Add-ParString -a Radio_SaveFileVozle -v $true
    Public Property Radio_SaveFileVozle As New ControlValue(Of Boolean)(True, "Radio_SaveFileVozle")
    'Add-ParString -a Radio_SaveFileToFolder -v $false
    Public Property Radio_SaveFileToFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToFolder")
    'Add-ParString -a Radio_SaveFileToSubFolder -v $false
    Public Property Radio_SaveFileToSubFolder As New ControlValue(Of Boolean)(False, "Radio_SaveFileToSubFolder")
    'Add-ParString -a Text_PutSaveKuda -v "C:\"
    Public Property Text_PutSaveKuda As New ControlValue(Of String)("C:\", "Text_PutSaveKuda")
    'Add-ParString -a Text_NamePapkaSavePDF -v "PDF"
    Public Property Text_NamePapkaSavePDF As New ControlValue(Of String)("PDF", "Text_NamePapkaSavePDF")

    'Add-ParString -a Text_StrokaNameFile -v "10-11-30-20"
    Public Property Text_StrokaNameFile As New ControlValue(Of String)("10-11-30-20", "Text_StrokaNameFile")
    'Add-ParString -a Text_Razdelitel -v "-"
    Public Property Text_Razdelitel As New ControlValue(Of String)("-", "Text_Razdelitel")
    'Add-ParString -a Check_UchetPusto -v $true
    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, "Check_UchetPusto")

    'Add-ParString -a Check_NomerAtributTolkoCifra -v $false
    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    'Add-ParString -a Check_NameFileTolkoCifra -v $false
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    'Add-ParString -a Check_NameVkladkaTolkoCifra -v $false
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    'Add-ParString -a Check_Prefiks -v $false
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, "Check_Prefiks")
    'Add-ParString -a Check_Suffiks -v $false
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, "Check_Suffiks")

    'Add-ParString -a Check_Translit -v $false
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, "Check_Translit")
    'Add-ParString -a Check_TitulEsli40Pusto -v $false
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")

    'Add-ParString -a Combo_FormatList -v "#"
    Public Property Combo_FormatList As New ControlValue(Of String)("#", "Combo_FormatList")
    'Add-ParString -a Combo_FormatNaimenovanie -v "#"
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    'Add-ParString -a Combo_FormatShifr -v "#"
    Public Property Combo_FormatShifr As New ControlValue(Of String)("#", "Combo_FormatShifr")
    'Add-ParString -a Combo_FormatNomerStranica -v "#"
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)("#", "Combo_FormatNomerStranica")
    'Add-ParString -a Combo_FormatVsegoListov -v "#"
    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    'Add-ParString -a Combo_FormatRevizia -v "#"
    Public Property Combo_FormatRevizia As New ControlValue(Of String)("#", "Combo_FormatRevizia")
    'Add-ParString -a Combo_FormatIzm -v "#"
    Public Property Combo_FormatIzm As New ControlValue(Of String)("#", "Combo_FormatIzm")

    'Add-ParString -a Combo_Translit -v "ГОСТ Р 52535.1-2006"
    Public Property Combo_Translit As New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")

    'Add-ParString -a Text_StartNomer -v 1
    Public Property Text_StartNomer As New ControlValue(Of Integer)(1, "Text_StartNomer")

    'Add-ParString -a Text_Polzovatel0 -v "-"
    Public Property Text_Polzovatel0 As New ControlValue(Of String)("-", "Text_Polzovatel0")
    'Add-ParString -a Text_Polzovatel1 -v "-"
    Public Property Text_Polzovatel1 As New ControlValue(Of String)("-", "Text_Polzovatel1")
    'Add-ParString -a Text_Polzovatel2 -v "-"
    Public Property Text_Polzovatel2 As New ControlValue(Of String)("-", "Text_Polzovatel2")

    'Add-ParString -a Text_PrefList -v ""
    Public Property Text_PrefList As New ControlValue(Of String)("", "Text_PrefList")
    'Add-ParString -a Text_SuffList -v ""
    Public Property Text_SuffList As New ControlValue(Of String)("", "Text_SuffList")
    'Add-ParString -a Text_PrefNaimenovanie -v ""
    Public Property Text_PrefNaimenovanie As New ControlValue(Of String)("", "Text_PrefNaimenovanie")
    'Add-ParString -a Text_SuffNaimenovanie -v ""
    Public Property Text_SuffNaimenovanie As New ControlValue(Of String)("", "Text_SuffNaimenovanie")
    'Add-ParString -a Text_PrefShifr -v ""
    Public Property Text_PrefShifr As New ControlValue(Of String)("", "Text_PrefShifr")
    'Add-ParString -a Text_SuffShifr -v ""
    Public Property Text_SuffShifr As New ControlValue(Of String)("", "Text_SuffShifr")
    'Add-ParString -a Text_PrefNomerStranica -v ""
    Public Property Text_PrefNomerStranica As New ControlValue(Of String)("", "Text_PrefNomerStranica")
    'Add-ParString -a Text_SuffNomerStranica -v ""
    Public Property Text_SuffNomerStranica As New ControlValue(Of String)("", "Text_SuffNomerStranica")
    'Add-ParString -a Text_PrefVsegoListov -v ""
    Public Property Text_PrefVsegoListov As New ControlValue(Of String)("", "Text_PrefVsegoListov")
    'Add-ParString -a Text_SuffVsegoListov -v ""
    Public Property Text_SuffVsegoListov As New ControlValue(Of String)("", "Text_SuffVsegoListov")
    'Add-ParString -a Text_PrefRevizia -v ""
    Public Property Text_PrefRevizia As New ControlValue(Of String)("", "Text_PrefRevizia")
    'Add-ParString -a Text_SuffRevizia -v ""
    Public Property Text_SuffRevizia As New ControlValue(Of String)("", "Text_SuffRevizia")
    'Add-ParString -a Text_PrefIzm -v ""
    Public Property Text_PrefIzm As New ControlValue(Of String)("", "Text_PrefIzm")
    'Add-ParString -a Text_SuffIzm -v ""
    Public Property Text_SuffIzm As New ControlValue(Of String)("", "Text_SuffIzm")

    'Add-ParString -a Text_DataTime -v "dd.MM.yyyy HH:mm:ss"
    Public Property Text_DataTime As New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    'Add-ParString -a Text_ZamenitShto -v "-"
    Public Property Text_ZamenitShto As New ControlValue(Of String)("-", "Text_ZamenitShto")
    'Add-ParString -a Text_ZamenitNa -v "-"
    Public Property Text_ZamenitNa As New ControlValue(Of String)("-", "Text_ZamenitNa")
    'Add-ParString -a Text_Prefiks -v "-"
    Public Property Text_Prefiks As New ControlValue(Of String)("-", "Text_Prefiks")
    'Add-ParString -a Text_Suffiks -v "-"
    Public Property Text_Suffiks As New ControlValue(Of String)("-", "Text_Suffiks")

End Class
