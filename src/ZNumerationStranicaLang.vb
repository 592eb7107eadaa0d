''' <summary>
''' Supplies the captions of the page-numbering settings control in thirteen languages. Each private
''' dictionary maps a lowercase language code to the caption of one checkbox or text control.
''' ApplyLanguage lowercases the requested code and writes one caption into each of nine controls,
''' each looked up through GetTranslation. GetTranslation falls back from the requested language to
''' Russian, then to any stored entry, so an unknown code still leaves every caption filled.
''' </summary>
Public Class ZNumerationStranicaLang
    ''' <summary>
    ''' Caption for the change-number checkbox. Keys are lowercase so they match the code after
    ''' ApplyLanguage lowercases it, because a Dictionary(Of String, String) with the default
    ''' comparer is case-sensitive. Every dictionary below uses the same thirteen keys.
    ''' </summary>
    Private Shared ReadOnly CheckStranicaIzmenit As New Dictionary(Of String, String) From {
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
    Private Shared ReadOnly CheckStranicaPrefiks As New Dictionary(Of String, String) From {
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
    Private Shared ReadOnly CheckStranicaSuffiks As New Dictionary(Of String, String) From {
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
    ''' Caption for the restart-for-subsequent option. The numbering module reads a checkbox of the
    ''' same name to reset the counter on type 1 rows that have second sheets.
    ''' </summary>
    Private Shared ReadOnly CheckStranicaZanovoF6 As New Dictionary(Of String, String) From {
        {"ru", "Заново при последующих"},
        {"en", "Restart for subsequent"},
        {"zh-tw", "後續重新開始"},
        {"cs", "Znovu pro následující"},
        {"de", "Neu bei nachfolgenden"},
        {"fr", "Recommencer pour les suivants"},
        {"it", "Ricomincia per i successivi"},
        {"hi", "बाद के लिए फिर से शुरू करें"},
        {"pl", "Od nowa dla kolejnych"},
        {"sr", "Ispočetka za naredne"},
        {"es", "Reiniciar para los siguientes"},
        {"tr", "Sonrakiler için yeniden başlat"},
        {"vi", "Bắt đầu lại cho các trang tiếp theo"}
    }
    Private Shared ReadOnly CheckStranicaPropuskTitul As New Dictionary(Of String, String) From {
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
    ''' Caption for the sub-option of skipping titles. In the numbering module, a skipped title
    ''' still advances the counter when this option is checked.
    ''' </summary>
    Private Shared ReadOnly CheckStranicaPropuskTitulUchetNomer As New Dictionary(Of String, String) From {
        {"ru", "Но учитывать номер"},
        {"en", "But count number"},
        {"zh-tw", "但計入編號"},
        {"cs", "Ale počítat číslo"},
        {"de", "Aber Nummer zählen"},
        {"fr", "Mais compter le numéro"},
        {"it", "Ma conta il numero"},
        {"hi", "लेकिन नंबर गिनें"},
        {"pl", "Ale licz numer"},
        {"sr", "Ali brojati broj"},
        {"es", "Pero contar el número"},
        {"tr", "Ama numarayı say"},
        {"vi", "Nhưng tính số"}
    }
    ''' <summary>
    ''' Caption for the option that resets the counter at each title row.
    ''' </summary>
    Private Shared ReadOnly CheckStranicaZanovoTitul As New Dictionary(Of String, String) From {
        {"ru", "Заново начиная с Титула"},
        {"en", "Restart starting from Title"},
        {"zh-tw", "從標題重新開始"},
        {"cs", "Znovu počínaje titulem"},
        {"de", "Neu beginnend mit Titel"},
        {"fr", "Recommencer à partir du titre"},
        {"it", "Ricomincia dal titolo"},
        {"hi", "शीर्षक से शुरू करके फिर से शुरू करें"},
        {"pl", "Od nowa zaczynając od tytułu"},
        {"sr", "Ispočetka počevši od naslova"},
        {"es", "Reiniciar desde el título"},
        {"tr", "Başlıktan başlayarak yeniden başlat"},
        {"vi", "Bắt đầu lại từ tiêu đề"}
    }
    Private Shared ReadOnly TxtStranicaNachalo As New Dictionary(Of String, String) From {
        {"ru", "Начинать с"},
        {"en", "Start with"},
        {"zh-tw", "從開始"},
        {"cs", "Začít s"},
        {"de", "Beginnen mit"},
        {"fr", "Commencer par"},
        {"it", "Inizia con"},
        {"hi", "से शुरू करें"},
        {"pl", "Zacznij od"},
        {"sr", "Početi sa"},
        {"es", "Comenzar con"},
        {"tr", "İle başla"},
        {"vi", "Bắt đầu với"}
    }
    Private Shared ReadOnly TxtStranicaFormat000 As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Writes nine captions in a fixed order. Under On Error Resume Next, a failure on one control
    ''' skips only that assignment, and the remaining captions are still set.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZNumerationStranica, LangCode As String)
        On Error Resume Next
        ' A missing control ends the call before any lookup is made.
        If ActiveControl Is Nothing Then Return

        ' Lowercasing lets codes such as "zh-TW" or "EN" match the keys. If LangCode is Nothing,
        ' this call fails and Lang stays Nothing. Each lookup then falls through to the Russian
        ' caption, because the failing ContainsKey is skipped and execution moves to the "ru"
        ' check.
        Dim Lang As String = LangCode.ToLowerInvariant()

        ActiveControl.Check_StranicaIzmenit.Text = GetTranslation(CheckStranicaIzmenit, Lang)
        ActiveControl.Check_StranicaPrefiks.Text = GetTranslation(CheckStranicaPrefiks, Lang)
        ActiveControl.Check_StranicaSuffiks.Text = GetTranslation(CheckStranicaSuffiks, Lang)
        ActiveControl.Check_StranicaZanovoF6.Text = GetTranslation(CheckStranicaZanovoF6, Lang)
        ActiveControl.Check_StranicaPropuskTitul.Text = GetTranslation(CheckStranicaPropuskTitul, Lang)
        ActiveControl.Check_StranicaPropuskTitulUchetNomer.Text = GetTranslation(CheckStranicaPropuskTitulUchetNomer, Lang)
        ActiveControl.Check_StranicaZanovoTitul.Text = GetTranslation(CheckStranicaZanovoTitul, Lang)
        ActiveControl.TXT_StranicaNachalo.Text = GetTranslation(TxtStranicaNachalo, Lang)
        ActiveControl.TXT_StranicaFormat000.Text = GetTranslation(TxtStranicaFormat000, Lang)
    End Sub

    ''' <summary>
    ''' Looks up one caption with a three-step fallback: the exact code, then "ru", then the first
    ''' value the dictionary enumerates. Only a missing or empty dictionary yields an empty string.
    ''' For example, "ja" is not a key, so the Russian text is returned.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)

        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' Every dictionary above contains "ru", so this line and the empty result are reached only
        ' for a dictionary without that key.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        Return String.Empty
    End Function

End Class
