''' <summary>
''' Holds the captions for a ZNumerationVsego control in several languages and applies them.
''' ApplyLanguage lowercases the language code and sets each checkbox, radio button and format label
''' from its own dictionary through GetTranslation. GetTranslation falls back to the Russian entry,
''' then to the first stored value, then to an empty string. Every dictionary is shared, read-only
''' and keyed by lowercase codes such as "ru", "en" and "zh-tw", so a new language needs a key in
''' each dictionary to avoid the Russian fallback.
''' </summary>
Public Class ZNumerationVsegoLang

    ' Словарь переводов для всей формы ZNumerationVsego
    Private Shared ReadOnly CheckVsegoIzmenit As New Dictionary(Of String, String) From {
        {"ru", "Изменить Номер"},
        {"en", "Change Number"},
        {"zh-tw", "更改編號"},
        {"cs", "Změnit číslo"},
        {"de", "Nummer ändern"},
        {"fr", "Changer le numéro"},
        {"it", "Cambia numero"},
        {"hi", "नंबर बदलें"},
        {"pl", "Zmień numer"},
        {"sr", "Promeni broj"},
        {"es", "Cambiar número"},
        {"tr", "Numarayı değiştir"},
        {"vi", "Thay đổi số"}
    }

    ''' <summary>
    ''' Caption for Check_VsegoPrefiks. When that box is checked, the numbering module puts
    ''' Text_VsegoPrefiks in front of every non-empty total.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoPrefiks As New Dictionary(Of String, String) From {
        {"ru", "Префикс"},
        {"en", "Prefix"},
        {"zh-tw", "前綴"},
        {"cs", "Předpona"},
        {"de", "Präfix"},
        {"fr", "Préfixe"},
        {"it", "Prefisso"},
        {"hi", "उपसर्ग"},
        {"pl", "Prefiks"},
        {"sr", "Prefiks"},
        {"es", "Prefijo"},
        {"tr", "Önek"},
        {"vi", "Tiền tố"}
    }

    ''' <summary>
    ''' Caption for Check_VsegoSuffiks. When that box is checked, Text_VsegoSuffiks is appended to
    ''' every non-empty total.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoSuffiks As New Dictionary(Of String, String) From {
        {"ru", "Суффикс"},
        {"en", "Suffix"},
        {"zh-tw", "後綴"},
        {"cs", "Přípona"},
        {"de", "Suffix"},
        {"fr", "Suffixe"},
        {"it", "Suffisso"},
        {"hi", "प्रत्यय"},
        {"pl", "Sufiks"},
        {"sr", "Sufiks"},
        {"es", "Sufijo"},
        {"tr", "Sonek"},
        {"vi", "Hậu tố"}
    }

    ''' <summary>
    ''' Caption for Check_VsegoNaVsehPropuskTitul. In VsegoNaVseh this option subtracts the type-0
    ''' rows from the total and leaves those rows blank.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoNaVsehPropuskTitul As New Dictionary(Of String, String) From {
        {"ru", "Пропустить Титулы"},
        {"en", "Skip Titles"},
        {"zh-tw", "跳過標題"},
        {"cs", "Přeskočit tituly"},
        {"de", "Titel überspringen"},
        {"fr", "Sauter les titres"},
        {"it", "Salta i titoli"},
        {"hi", "शीर्षक छोड़ें"},
        {"pl", "Pomiń tytuły"},
        {"sr", "Preskoči naslove"},
        {"es", "Omitir títulos"},
        {"tr", "Başlıkları atla"},
        {"vi", "Bỏ qua tiêu đề"}
    }

    ''' <summary>
    ''' Caption for Radio_VsegoTolkoNaPervi. In the numbering module this mode writes the total only
    ''' on the first printed row of each range.
    ''' </summary>
    Private Shared ReadOnly RadioVsegoTolkoNaPervi As New Dictionary(Of String, String) From {
        {"ru", "Только на первом"},
        {"en", "Only on first"},
        {"zh-tw", "僅在第一個"},
        {"cs", "Pouze na prvním"},
        {"de", "Nur auf dem ersten"},
        {"fr", "Uniquement sur le premier"},
        {"it", "Solo sul primo"},
        {"hi", "केवल पहले पर"},
        {"pl", "Tylko na pierwszym"},
        {"sr", "Samo na prvom"},
        {"es", "Solo en el primero"},
        {"tr", "Yalnızca ilkinde"},
        {"vi", "Chỉ trên trang đầu tiên"}
    }

    ''' <summary>
    ''' Caption for Radio_VsegoNaKajdiPervi. This mode works like only-first but also splits ranges
    ''' into runs of equal NCGruppa, even when Check_SplitByGruppa is off.
    ''' </summary>
    Private Shared ReadOnly RadioVsegoNaKajdiPervi As New Dictionary(Of String, String) From {
        {"ru", "На каждом первом Ф3"},
        {"en", "On each first F3"},
        {"zh-tw", "在每個第一個 F3 上"},
        {"cs", "Na každém prvním F3"},
        {"de", "Auf jedem ersten F3"},
        {"fr", "Sur chaque premier F3"},
        {"it", "Su ogni primo F3"},
        {"hi", "प्रत्येक पहले F3 पर"},
        {"pl", "Na każdym pierwszym F3"},
        {"sr", "Na svakom prvom F3"},
        {"es", "En cada primer F3"},
        {"tr", "Her ilk F3'te"},
        {"vi", "Trên mỗi F3 đầu tiên"}
    }

    ''' <summary>
    ''' Caption for Radio_VsegoNaVseh. This mode writes the total on every row of each range.
    ''' </summary>
    Private Shared ReadOnly RadioVsegoNaVseh As New Dictionary(Of String, String) From {
        {"ru", "На всех"},
        {"en", "On all"},
        {"zh-tw", "在所有"},
        {"cs", "Na všech"},
        {"de", "Auf allen"},
        {"fr", "Sur tous"},
        {"it", "Su tutti"},
        {"hi", "सभी पर"},
        {"pl", "Na wszystkich"},
        {"sr", "Na svim"},
        {"es", "En todos"},
        {"tr", "Tümünde"},
        {"vi", "Trên tất cả"}
    }

    ''' <summary>
    ''' Caption for Radio_VsegoNaVsehKajdiPervi. This mode writes on every row and also splits
    ''' ranges by NCGruppa runs.
    ''' </summary>
    Private Shared ReadOnly RadioVsegoNaVsehKajdiPervi As New Dictionary(Of String, String) From {
        {"ru", "На всех по каждому Ф3"},
        {"en", "On all for each F3"},
        {"zh-tw", "在每個 F3 的所有上"},
        {"cs", "Na všech pro každé F3"},
        {"de", "Auf allen für jedes F3"},
        {"fr", "Sur tous pour chaque F3"},
        {"it", "Su tutti per ogni F3"},
        {"hi", "प्रत्येक F3 के लिए सभी पर"},
        {"pl", "Na wszystkich dla każdego F3"},
        {"sr", "Na svim za svaki F3"},
        {"es", "En todos para cada F3"},
        {"tr", "Her F3 için tümünde"},
        {"vi", "Trên tất cả cho mỗi F3"}
    }

    ''' <summary>
    ''' Caption for TXT_VsegoFormat000, the label beside Combo_VsegoFormat000. The text of that
    ''' combo box is passed to ConvertStrToNomerFormatNol as the number format.
    ''' </summary>
    Private Shared ReadOnly TxtVsegoFormat000 As New Dictionary(Of String, String) From {
    {"ru", "Формат"},
    {"en", "Format"},
    {"zh-tw", "格式"},
    {"cs", "Formát"},
    {"de", "Format"},
    {"fr", "Format"},
    {"it", "Formato"},
    {"hi", "प्रारूप"},
    {"pl", "Format"},
    {"sr", "Format"},
    {"es", "Formato"},
    {"tr", "Biçim"},
    {"vi", "Định dạng"}
}


    ' Основной метод для применения языка ко всей форме
    Public Shared Sub ApplyLanguage(ByVal ActiveControl As ZNumerationVsego, ByVal LangCode As String)
        ' With On Error Resume Next, a failure on one caption moves on to the next assignment, so
        ' the other controls are still set.
        On Error Resume Next
        If ActiveControl Is Nothing Then Return
        ' Lowercasing makes codes such as "DE" or "zh-TW" match the lowercase keys "de" and
        ' "zh-tw".
        Dim lang As String = LangCode.ToLowerInvariant()

        ActiveControl.Check_VsegoIzmenit.Text = GetTranslation(CheckVsegoIzmenit, lang)
        ActiveControl.Check_VsegoPrefiks.Text = GetTranslation(CheckVsegoPrefiks, lang)
        ActiveControl.Check_VsegoSuffiks.Text = GetTranslation(CheckVsegoSuffiks, lang)
        ActiveControl.Check_VsegoNaVsehPropuskTitul.Text = GetTranslation(CheckVsegoNaVsehPropuskTitul, lang)
        ActiveControl.Radio_VsegoTolkoNaPervi.Text = GetTranslation(RadioVsegoTolkoNaPervi, lang)
        ActiveControl.Radio_VsegoNaKajdiPervi.Text = GetTranslation(RadioVsegoNaKajdiPervi, lang)
        ActiveControl.Radio_VsegoNaVseh.Text = GetTranslation(RadioVsegoNaVseh, lang)
        ActiveControl.Radio_VsegoNaVsehKajdiPervi.Text = GetTranslation(RadioVsegoNaVsehKajdiPervi, lang)

        ActiveControl.TXT_VsegoFormat000.Text = GetTranslation(TxtVsegoFormat000, lang)
    End Sub

    ' Универсальный метод получения перевода
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty
        ' For example, "uk" is not a key in any dictionary, so the Russian caption is returned.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' This branch and the empty-string branch run only for a dictionary without "ru".
            ' Every dictionary here has an "ru" key.
            Return Dictionary.Values.First()
        Else
            Return String.Empty
        End If
    End Function

End Class
