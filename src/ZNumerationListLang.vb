''' <summary>
''' Supplies localized captions for fifteen captioned members of a ZNumerationList control. Each
''' caption has its own shared table keyed by a lowercase language code. ApplyLanguage lowercases
''' the requested code once, asks GetTranslation for each table's entry and writes the result to the
''' matching member's Text. GetTranslation falls back to the Russian entry when the code is absent,
''' so an unsupported language still gets a full set of captions rather than blanks. The tables are
''' built once for the class and are only read afterwards, so ApplyLanguage can be called again at
''' any time to switch language.
''' </summary>
Public Class ZNumerationListLang

    ''' <summary>
    ''' Each caption table maps the same thirteen lowercase codes, such as "en", "zh-tw" and "vi",
    ''' to one caption. Keys must stay lowercase because ApplyLanguage lowercases the code before
    ''' the lookup, which uses the default case-sensitive comparer. Every table includes "ru", which
    ''' GetTranslation relies on as its fallback.
    ''' </summary>
    Private Shared ReadOnly CheckListIzmenit As New Dictionary(Of String, String) From {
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
    ''' Adding a language means adding its key here and in every other table; a table that lacks the
    ''' key shows its Russian caption on that one member while the rest are translated.
    ''' </summary>
    Private Shared ReadOnly CheckListPrefiks As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckListSuffiks As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckListZanovoF6 As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckListLinia1Kol As New Dictionary(Of String, String) From {
        {"ru", "Задать если только 1"},
        {"en", "Set if only 1"},
        {"zh-tw", "僅 1 時設定"},
        {"cs", "Nastavit pokud pouze 1"},
        {"de", "Setzen wenn nur 1"},
        {"fr", "Définir si seulement 1"},
        {"it", "Imposta se solo 1"},
        {"hi", "केवल 1 होने पर सेट करें"},
        {"pl", "Ustaw jeśli tylko 1"},
        {"sr", "Postavi ako je samo 1"},
        {"es", "Establecer si solo 1"},
        {"tr", "Yalnızca 1 ise ayarla"},
        {"vi", "Đặt nếu chỉ có 1"}
    }

    Private Shared ReadOnly CheckListPropuskTitul As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckListPropuskTitulUchetNomer As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckListZanovoPosleTitul As New Dictionary(Of String, String) From {
        {"ru", "Заново после Титула"},
        {"en", "Restart after Title"},
        {"zh-tw", "標題後重新開始"},
        {"cs", "Znovu po titulu"},
        {"de", "Neu nach Titel"},
        {"fr", "Recommencer après le titre"},
        {"it", "Ricomincia dopo il titolo"},
        {"hi", "शीर्षक के बाद फिर से शुरू करें"},
        {"pl", "Od nowa po tytule"},
        {"sr", "Ispočetka nakon naslova"},
        {"es", "Reiniciar después del título"},
        {"tr", "Başlıktan sonra yeniden başlat"},
        {"vi", "Bắt đầu lại sau tiêu đề"}
    }

    Private Shared ReadOnly CheckListNomDrobVsego As New Dictionary(Of String, String) From {
        {"ru", "Номер = Лист/Всего"},
        {"en", "Number = Sheet/Total"},
        {"zh-tw", "編號 = 頁/總數"},
        {"cs", "Číslo = List/Celkem"},
        {"de", "Nummer = Blatt/Gesamt"},
        {"fr", "Numéro = Feuille/Total"},
        {"it", "Numero = Foglio/Totale"},
        {"hi", "संख्या = शीट/कुल"},
        {"pl", "Numer = Arkusz/Razem"},
        {"sr", "Broj = List/Ukupno"},
        {"es", "Número = Hoja/Total"},
        {"tr", "Numara = Sayfa/Toplam"},
        {"vi", "Số = Trang/Tổng"}
    }

    Private Shared ReadOnly CheckListStochkoiOnlyForm6 As New Dictionary(Of String, String) From {
        {"ru", "Если есть последующие"},
        {"en", "If there are subsequent"},
        {"zh-tw", "如果有後續"},
        {"cs", "Pokud existují následující"},
        {"de", "Wenn es nachfolgende gibt"},
        {"fr", "S'il y a des suivants"},
        {"it", "Se ci sono successivi"},
        {"hi", "यदि बाद के हैं"},
        {"pl", "Jeśli są kolejne"},
        {"sr", "Ako postoje naredni"},
        {"es", "Si hay siguientes"},
        {"tr", "Sonrakiler varsa"},
        {"vi", "Nếu có các trang tiếp theo"}
    }

    ''' <summary>
    ''' The three Radio tables use the same key set as the Check tables, and ApplyLanguage writes
    ''' them to the Radio_ members.
    ''' </summary>
    Private Shared ReadOnly RadioListPoPoriadku As New Dictionary(Of String, String) From {
        {"ru", "Номер по порядку"},
        {"en", "Number in order"},
        {"zh-tw", "按順序編號"},
        {"cs", "Číslo v pořadí"},
        {"de", "Nummer in Reihenfolge"},
        {"fr", "Numéro dans l'ordre"},
        {"it", "Numero in ordine"},
        {"hi", "क्रम में संख्या"},
        {"pl", "Numer w kolejności"},
        {"sr", "Broj po redu"},
        {"es", "Número en orden"},
        {"tr", "Sırayla numara"},
        {"vi", "Số theo thứ tự"}
    }

    Private Shared ReadOnly RadioListStochkoi As New Dictionary(Of String, String) From {
        {"ru", "Номер через точку цифра"},
        {"en", "Number with dot digit"},
        {"zh-tw", "點數字編號"},
        {"cs", "Číslo s tečkou číslice"},
        {"de", "Nummer mit Punkt Ziffer"},
        {"fr", "Numéro avec point chiffre"},
        {"it", "Numero con punto cifra"},
        {"hi", "बिंदु अंक के साथ संख्या"},
        {"pl", "Numer z kropką cyfrą"},
        {"sr", "Broj sa tačkom cifra"},
        {"es", "Número con punto dígito"},
        {"tr", "Nokta rakamı ile numara"},
        {"vi", "Số với dấu chấm chữ số"}
    }

    Private Shared ReadOnly RadioListPoNameLeyout As New Dictionary(Of String, String) From {
        {"ru", "Номер из имени вкладки"},
        {"en", "Number from tab name"},
        {"zh-tw", "從標籤名稱取得編號"},
        {"cs", "Číslo z názvu karty"},
        {"de", "Nummer aus Registerkartenname"},
        {"fr", "Numéro du nom de l'onglet"},
        {"it", "Numero dal nome della scheda"},
        {"hi", "टैब नाम से संख्या"},
        {"pl", "Numer z nazwy karty"},
        {"sr", "Broj iz naziva kartice"},
        {"es", "Número del nombre de la pestaña"},
        {"tr", "Sekme adından numara"},
        {"vi", "Số từ tên tab"}
    }

    ''' <summary>
    ''' The last two tables feed the Text of TXT_ListNachalo and TXT_ListFormat000, so on those
    ''' members the translated word replaces whatever Text they held.
    ''' </summary>
    Private Shared ReadOnly TxtListNachalo As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly TxtListFormat000 As New Dictionary(Of String, String) From {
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
    ''' Sets every caption of the given control for one language. The fifteen assignments are
    ''' independent of each other, so their order does not matter.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZNumerationList, LangCode As String)
        ' Under resumption, a failing assignment, for example to a member that is Nothing, is
        ' skipped and the remaining captions are still set; no error reaches the caller.
        On Error Resume Next
        ' A missing control ends the call before any lookup.
        If ActiveControl Is Nothing Then Exit Sub
        ' "EN" or "Zh-TW" only match after lowering to "en" or "zh-tw". A regional code such as
        ' "en-US" becomes "en-us", finds no key and gets the Russian captions. If LangCode is
        ' Nothing, this call raises, the error is skipped, and Lang stays Nothing.
        Dim Lang = LangCode.ToLowerInvariant()
        ' Trace for "DE": it is lowered to "de", the lookup finds that key, and the member shows
        ' "Nummer ändern".
        ActiveControl.Check_ListIzmenit.Text = GetTranslation(CheckListIzmenit, Lang)
        ActiveControl.Check_ListPrefiks.Text = GetTranslation(CheckListPrefiks, Lang)
        ActiveControl.Check_ListSuffiks.Text = GetTranslation(CheckListSuffiks, Lang)
        ActiveControl.Check_ListZanovoF6.Text = GetTranslation(CheckListZanovoF6, Lang)
        ActiveControl.Check_ListLinia1Kol.Text = GetTranslation(CheckListLinia1Kol, Lang)
        ActiveControl.Check_ListPropuskTitul.Text = GetTranslation(CheckListPropuskTitul, Lang)
        ActiveControl.Check_ListPropuskTitulUchetNomer.Text = GetTranslation(CheckListPropuskTitulUchetNomer, Lang)
        ActiveControl.Check_ListZanovoPosleTitul.Text = GetTranslation(CheckListZanovoPosleTitul, Lang)
        ActiveControl.Check_ListNomDrobVsego.Text = GetTranslation(CheckListNomDrobVsego, Lang)
        ActiveControl.Check_ListStochkoiOnlyForm6.Text = GetTranslation(CheckListStochkoiOnlyForm6, Lang)
        ActiveControl.Radio_ListPoPoriadku.Text = GetTranslation(RadioListPoPoriadku, Lang)
        ActiveControl.Radio_ListStochkoi.Text = GetTranslation(RadioListStochkoi, Lang)
        ActiveControl.Radio_ListPoNameLeyout.Text = GetTranslation(RadioListPoNameLeyout, Lang)
        ActiveControl.TXT_ListNachalo.Text = GetTranslation(TxtListNachalo, Lang)
        ActiveControl.TXT_ListFormat000.Text = GetTranslation(TxtListFormat000, Lang)
    End Sub

    ''' <summary>
    ''' Looks up one caption in this order: the exact code, then "ru", then whatever entry the
    ''' dictionary enumerates first, then an empty string. A caption is therefore returned whenever
    ''' the table has any entry.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Local resumption means a failed test falls through to the next fallback line instead of
        ' leaving the function.
        On Error Resume Next
        ' A table that is Nothing yields an empty caption.
        If Dictionary Is Nothing Then Return String.Empty
        ' ContainsKey raises on a Nothing key. Under resumption the next line runs, so a Nothing
        ' code also ends up with the Russian caption.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback for any code not in the table. For example, "en-us" or "ja"
        ' return "Изменить Номер" from CheckListIzmenit.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This line is reached only for a table without "ru". Every table in this class has "ru",
        ' so this line and the empty-string return serve only as a last resort. First() comes from
        ' LINQ and takes the first value the dictionary enumerates.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' An empty table gives an empty caption, which blanks the member's Text rather than
        ' keeping its old value.
        Return String.Empty
    End Function

End Class
