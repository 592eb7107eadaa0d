''' <summary>
''' Supplies the localized captions for the checkboxes and text labels of a ZNomerName control, in
''' thirteen languages. Each caption has its own shared read-only dictionary, and every table holds
''' the same thirteen lowercase language codes. ApplyLanguage lowercases the requested code once,
''' then sets each control's Text through GetTranslation. GetTranslation falls back to the Russian
''' entry when the code is missing, and to the first stored value when Russian is also absent. The
''' tables are built once, when the class is first used, and are only read after that, so one table
''' can feed several controls.
''' </summary>
Public Class ZNomerNameLang

    ''' <summary>
    ''' Caption for Check_UchetPusto. Keys are all lowercase because ApplyLanguage lowercases its
    ''' input before lookup, and these dictionaries use the default case-sensitive comparer. For
    ''' example, "EN" becomes "en" and yields "Consider empty values". A new key written with
    ''' capitals would never be found.
    ''' </summary>
    Private Shared ReadOnly CheckUchetPusto As New Dictionary(Of String, String) From {
        {"ru", "Учитывать пустые значения"}, {"en", "Consider empty values"}, {"zh-tw", "考慮空值"},
        {"cs", "Zohlednit prázdné hodnoty"}, {"de", "Leere Werte berücksichtigen"}, {"fr", "Prendre en compte les valeurs vides"},
        {"it", "Considera valori vuoti"}, {"hi", "रिक्त मानों पर विचार करें"}, {"pl", "Uwzględnij puste wartości"},
        {"sr", "Uzmi u obzir prazne vrednosti"}, {"es", "Considerar valores vacíos"}, {"tr", "Boş değerleri dikkate al"},
        {"vi", "Xem xét giá trị trống"}
    }

    ''' <summary>
    ''' Shared by three checkboxes (Check_NomerAtributTolkoCifra, Check_NameFileTolkoCifra and
    ''' Check_NameVkladkaTolkoCifra), so editing an entry here relabels all three at once.
    ''' </summary>
    Private Shared ReadOnly CheckTolkoCifra As New Dictionary(Of String, String) From {
        {"ru", "Только цифры"}, {"en", "Only digits"}, {"zh-tw", "僅數字"},
        {"cs", "Pouze číslice"}, {"de", "Nur Ziffern"}, {"fr", "Chiffres uniquement"},
        {"it", "Solo cifre"}, {"hi", "केवल अंक"}, {"pl", "Tylko cyfry"},
        {"sr", "Samo cifre"}, {"es", "Solo dígitos"}, {"tr", "Yalnızca rakamlar"},
        {"vi", "Chỉ số"}
    }

    Private Shared ReadOnly CheckTranslit As New Dictionary(Of String, String) From {
        {"ru", "Транслитерация"}, {"en", "Transliteration"}, {"zh-tw", "音譯"},
        {"cs", "Transliterace"}, {"de", "Transliteration"}, {"fr", "Translittération"},
        {"it", "Traslitterazione"}, {"hi", "लिप्यंतरण"}, {"pl", "Transliteracja"},
        {"sr", "Transliteracija"}, {"es", "Transliteración"}, {"tr", "Transliterasyon"},
        {"vi", "Chuyển ngữ"}
    }

    Private Shared ReadOnly CheckPrefiks As New Dictionary(Of String, String) From {
        {"ru", "Префикс"}, {"en", "Prefix"}, {"zh-tw", "前綴"},
        {"cs", "Předpona"}, {"de", "Präfix"}, {"fr", "Préfixe"},
        {"it", "Prefisso"}, {"hi", "उपसर्ग"}, {"pl", "Prefiks"},
        {"sr", "Prefiks"}, {"es", "Prefijo"}, {"tr", "Önek"},
        {"vi", "Tiền tố"}
    }

    Private Shared ReadOnly CheckSuffiks As New Dictionary(Of String, String) From {
        {"ru", "Суффикс"}, {"en", "Suffix"}, {"zh-tw", "後綴"},
        {"cs", "Přípona"}, {"de", "Suffix"}, {"fr", "Suffixe"},
        {"it", "Suffisso"}, {"hi", "प्रत्यय"}, {"pl", "Sufiks"},
        {"sr", "Sufiks"}, {"es", "Sufijo"}, {"tr", "Sonek"},
        {"vi", "Hậu tố"}
    }

    ''' <summary>
    ''' The number 40 and the word Titul stay literal in every language. The number matches the "40
    ''' -" prefix of the TxtList caption, so renumbering that field means editing both tables.
    ''' </summary>
    Private Shared ReadOnly CheckTitulEsli40Pusto As New Dictionary(Of String, String) From {
        {"ru", "Вписать Titul если 40 пустой"}, {"en", "Write Titul if 40 is empty"}, {"zh-tw", "如果 40 為空則寫入 Titul"},
        {"cs", "Napsat Titul pokud je 40 prázdné"}, {"de", "Titul schreiben wenn 40 leer ist"}, {"fr", "Écrire Titul si 40 est vide"},
        {"it", "Scrivi Titul se 40 è vuoto"}, {"hi", "यदि 40 खाली है तो Titul लिखें"}, {"pl", "Wpisz Titul jeśli 40 jest puste"},
        {"sr", "Upiši Titul ako je 40 prazno"}, {"es", "Escribir Titul si 40 está vacío"}, {"tr", "40 boşsa Titul yaz"},
        {"vi", "Ghi Titul nếu 40 trống"}
    }

    ''' <summary>
    ''' The numeric prefixes ("1-9", "10", "11" and so on) belong to the stored text and are
    ''' identical in every language. Code adds nothing to them, so any new or edited translation
    ''' must repeat the same prefix by hand.
    ''' </summary>
    Private Shared ReadOnly TxtNomerAtribut As New Dictionary(Of String, String) From {
        {"ru", "1-9 - Значение атрибута"}, {"en", "1-9 - Attribute value"}, {"zh-tw", "1-9 - 屬性值"},
        {"cs", "1-9 - Hodnota atributu"}, {"de", "1-9 - Attributwert"}, {"fr", "1-9 - Valeur d'attribut"},
        {"it", "1-9 - Valore attributo"}, {"hi", "1-9 - विशेषता मान"}, {"pl", "1-9 - Wartość atrybutu"},
        {"sr", "1-9 - Vrednost atributa"}, {"es", "1-9 - Valor del atributo"}, {"tr", "1-9 - Öznitelik değeri"},
        {"vi", "1-9 - Giá trị thuộc tính"}
    }

    Private Shared ReadOnly TxtNameFile As New Dictionary(Of String, String) From {
        {"ru", "10 - Имя файла"}, {"en", "10 - File name"}, {"zh-tw", "10 - 檔案名稱"},
        {"cs", "10 - Název souboru"}, {"de", "10 - Dateiname"}, {"fr", "10 - Nom du fichier"},
        {"it", "10 - Nome del file"}, {"hi", "10 - फ़ाइल का नाम"}, {"pl", "10 - Nazwa pliku"},
        {"sr", "10 - Naziv datoteke"}, {"es", "10 - Nombre del archivo"}, {"tr", "10 - Dosya adı"},
        {"vi", "10 - Tên tệp"}
    }

    Private Shared ReadOnly TxtNameVkladka As New Dictionary(Of String, String) From {
        {"ru", "11 - Имя вкладки"}, {"en", "11 - Tab name"}, {"zh-tw", "11 - 頁籤名稱"},
        {"cs", "11 - Název karty"}, {"de", "11 - Registerkartenname"}, {"fr", "11 - Nom de l'onglet"},
        {"it", "11 - Nome della scheda"}, {"hi", "11 - टैब का नाम"}, {"pl", "11 - Nazwa karty"},
        {"sr", "11 - Naziv kartice"}, {"es", "11 - Nombre de la pestaña"}, {"tr", "11 - Sekme adı"},
        {"vi", "11 - Tên tab"}
    }

    ''' <summary>
    ''' Longer captions are written one entry per line. The table still carries the same thirteen
    ''' codes as the compact tables.
    ''' </summary>
    Private Shared ReadOnly TxtFormat As New Dictionary(Of String, String) From {
        {"ru", "12 - Формат (имя формата в окне настроек)"},
        {"en", "12 - Format (format name in settings window)"},
        {"zh-tw", "12 - 格式（設定視窗中的格式名稱）"},
        {"cs", "12 - Formát (název formátu v okně nastavení)"},
        {"de", "12 - Format (Formatname im Einstellungsfenster)"},
        {"fr", "12 - Format (nom du format dans la fenêtre des paramètres)"},
        {"it", "12 - Formato (nome del formato nella finestra delle impostazioni)"},
        {"hi", "12 - प्रारूप (सेटिंग्स विंडो में प्रारूप नाम)"},
        {"pl", "12 - Format (nazwa formatu w oknie ustawień)"},
        {"sr", "12 - Format (naziv formata u prozoru podešavanja)"},
        {"es", "12 - Formato (nombre del formato en la ventana de configuración)"},
        {"tr", "12 - Biçim (ayarlar penceresindeki biçim adı)"},
        {"vi", "12 - Định dạng (tên định dạng trong cửa sổ cài đặt)"}
    }

    ''' <summary>
    ''' The parenthesised part names the printer settings as the source of this value. It is
    ''' translated together with the rest of the caption, so there is no separate string for it.
    ''' </summary>
    Private Shared ReadOnly TxtListFormat As New Dictionary(Of String, String) From {
        {"ru", "13 - Формат листа (настройки принтера)"},
        {"en", "13 - Sheet format (printer settings)"},
        {"zh-tw", "13 - 圖紙格式（印表機設定）"},
        {"cs", "13 - Formát listu (nastavení tiskárny)"},
        {"de", "13 - Blattformat (Druckereinstellungen)"},
        {"fr", "13 - Format de feuille (paramètres d'impression)"},
        {"it", "13 - Formato foglio (impostazioni stampante)"},
        {"hi", "13 - शीट प्रारूप (प्रिंटर सेटिंग्स)"},
        {"pl", "13 - Format arkusza (ustawienia drukarki)"},
        {"sr", "13 - Format lista (podešavanja štampača)"},
        {"es", "13 - Formato de hoja (configuración de impresora)"},
        {"tr", "13 - Sayfa biçimi (yazıcı ayarları)"},
        {"vi", "13 - Định dạng trang (cài đặt máy in)"}
    }

    Private Shared ReadOnly TxtStilPrint As New Dictionary(Of String, String) From {
        {"ru", "14 - Стиль печати (настройки принтера)"},
        {"en", "14 - Print style (printer settings)"},
        {"zh-tw", "14 - 列印樣式（印表機設定）"},
        {"cs", "14 - Styl tisku (nastavení tiskárny)"},
        {"de", "14 - Druckstil (Druckereinstellungen)"},
        {"fr", "14 - Style d'impression (paramètres d'impression)"},
        {"it", "14 - Stile di stampa (impostazioni stampante)"},
        {"hi", "14 - प्रिंट शैली (प्रिंटर सेटिंग्स)"},
        {"pl", "14 - Styl drukowania (ustawienia drukarki)"},
        {"sr", "14 - Stil štampanja (podešavanja štampača)"},
        {"es", "14 - Estilo de impresión (configuración de impresora)"},
        {"tr", "14 - Yazdırma stili (yazıcı ayarları)"},
        {"vi", "14 - Kiểu in (cài đặt máy in)"}
    }

    Private Shared ReadOnly TxtLayerFormat As New Dictionary(Of String, String) From {
        {"ru", "15 - Слой формата"}, {"en", "15 - Format layer"}, {"zh-tw", "15 - 格式圖層"},
        {"cs", "15 - Vrstva formátu"}, {"de", "15 - Formatebene"}, {"fr", "15 - Calque de format"},
        {"it", "15 - Livello formato"}, {"hi", "15 - प्रारूप परत"}, {"pl", "15 - Warstwa formatu"},
        {"sr", "15 - Sloj formata"}, {"es", "15 - Capa de formato"}, {"tr", "15 - Biçim katmanı"},
        {"vi", "15 - Lớp định dạng"}
    }

    ''' <summary>
    ''' The caption ends with a dash. The control that shows it is a label, so any start value the
    ''' user enters comes from a different control.
    ''' </summary>
    Private Shared ReadOnly TxtNomerFile As New Dictionary(Of String, String) From {
        {"ru", "20 - Номер по порядку, начинать с -"}, {"en", "20 - Serial number, start with -"}, {"zh-tw", "20 - 序號，從 - 開始"},
        {"cs", "20 - Pořadové číslo, začít s -"}, {"de", "20 - Seriennummer, beginnen mit -"}, {"fr", "20 - Numéro de série, commencer par -"},
        {"it", "20 - Numero seriale, iniziare da -"}, {"hi", "20 - क्रम संख्या, - से शुरू करें"}, {"pl", "20 - Numer seryjny, zacznij od -"},
        {"sr", "20 - Redni broj, početi sa -"}, {"es", "20 - Número de serie, comenzar con -"}, {"tr", "20 - Seri numarası, - ile başla"},
        {"vi", "20 - Số thứ tự, bắt đầu với -"}
    }

    ''' <summary>
    ''' Tables 30, 31 and 32 differ only in their number. ApplyLanguage maps them to
    ''' TXT_TextPolzovatel0, 1 and 2 in that order, so the label suffix runs 30 lower than the
    ''' caption number.
    ''' </summary>
    Private Shared ReadOnly TxtTextPolzovatel30 As New Dictionary(Of String, String) From {
        {"ru", "30 - Текст пользователя"}, {"en", "30 - User text"}, {"zh-tw", "30 - 使用者文字"},
        {"cs", "30 - Uživatelský text"}, {"de", "30 - Benutzertext"}, {"fr", "30 - Texte utilisateur"},
        {"it", "30 - Testo utente"}, {"hi", "30 - उपयोगकर्ता पाठ"}, {"pl", "30 - Tekst użytkownika"},
        {"sr", "30 - Korisnički tekst"}, {"es", "30 - Texto de usuario"}, {"tr", "30 - Kullanıcı metni"},
        {"vi", "30 - Văn bản người dùng"}
    }

    Private Shared ReadOnly TxtTextPolzovatel31 As New Dictionary(Of String, String) From {
        {"ru", "31 - Текст пользователя"}, {"en", "31 - User text"}, {"zh-tw", "31 - 使用者文字"},
        {"cs", "31 - Uživatelský text"}, {"de", "31 - Benutzertext"}, {"fr", "31 - Texte utilisateur"},
        {"it", "31 - Testo utente"}, {"hi", "31 - उपयोगकर्ता पाठ"}, {"pl", "31 - Tekst użytkownika"},
        {"sr", "31 - Korisnički tekst"}, {"es", "31 - Texto de usuario"}, {"tr", "31 - Kullanıcı metni"},
        {"vi", "31 - Văn bản người dùng"}
    }

    Private Shared ReadOnly TxtTextPolzovatel32 As New Dictionary(Of String, String) From {
        {"ru", "32 - Текст пользователя"}, {"en", "32 - User text"}, {"zh-tw", "32 - 使用者文字"},
        {"cs", "32 - Uživatelský text"}, {"de", "32 - Benutzertext"}, {"fr", "32 - Texte utilisateur"},
        {"it", "32 - Testo utente"}, {"hi", "32 - उपयोगकर्ता पाठ"}, {"pl", "32 - Tekst użytkownika"},
        {"sr", "32 - Korisnički tekst"}, {"es", "32 - Texto de usuario"}, {"tr", "32 - Kullanıcı metni"},
        {"vi", "32 - Văn bản người dùng"}
    }

    ''' <summary>
    ''' In Turkish and Vietnamese this caption and TxtNomerStranica have the same words ("Sayfa No",
    ''' "Trang No"). Only the 40 versus 43 prefix tells them apart.
    ''' </summary>
    Private Shared ReadOnly TxtList As New Dictionary(Of String, String) From {
        {"ru", "40 - Лист No"}, {"en", "40 - Sheet No"}, {"zh-tw", "40 - 圖紙 No"},
        {"cs", "40 - List No"}, {"de", "40 - Blatt Nr."}, {"fr", "40 - Feuille No"},
        {"it", "40 - Foglio No"}, {"hi", "40 - शीट No"}, {"pl", "40 - Arkusz No"},
        {"sr", "40 - List No"}, {"es", "40 - Hoja No"}, {"tr", "40 - Sayfa No"},
        {"vi", "40 - Trang No"}
    }

    Private Shared ReadOnly TxtNaimenovanie As New Dictionary(Of String, String) From {
        {"ru", "41 - Наименование"}, {"en", "41 - Name"}, {"zh-tw", "41 - 名稱"},
        {"cs", "41 - Název"}, {"de", "41 - Bezeichnung"}, {"fr", "41 - Nom"},
        {"it", "41 - Nome"}, {"hi", "41 - नाम"}, {"pl", "41 - Nazwa"},
        {"sr", "41 - Naziv"}, {"es", "41 - Nombre"}, {"tr", "41 - Ad"},
        {"vi", "41 - Tên"}
    }

    Private Shared ReadOnly TxtShifr As New Dictionary(Of String, String) From {
        {"ru", "42 - Шифр"}, {"en", "42 - Code"}, {"zh-tw", "42 - 代碼"},
        {"cs", "42 - Kód"}, {"de", "42 - Code"}, {"fr", "42 - Code"},
        {"it", "42 - Codice"}, {"hi", "42 - कोड"}, {"pl", "42 - Kod"},
        {"sr", "42 - Šifra"}, {"es", "42 - Código"}, {"tr", "42 - Kod"},
        {"vi", "42 - Mã"}
    }

    ''' <summary>
    ''' Page-number caption, numbered 43. In some languages its words match the sheet caption, so
    ''' keep the prefix in every edit.
    ''' </summary>
    Private Shared ReadOnly TxtNomerStranica As New Dictionary(Of String, String) From {
        {"ru", "43 - Страница No"}, {"en", "43 - Page No"}, {"zh-tw", "43 - 頁碼 No"},
        {"cs", "43 - Stránka No"}, {"de", "43 - Seite Nr."}, {"fr", "43 - Page No"},
        {"it", "43 - Pagina No"}, {"hi", "43 - पृष्ठ No"}, {"pl", "43 - Strona No"},
        {"sr", "43 - Stranica No"}, {"es", "43 - Página No"}, {"tr", "43 - Sayfa No"},
        {"vi", "43 - Trang No"}
    }

    Private Shared ReadOnly TxtVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "44 - Всего листов"}, {"en", "44 - Total sheets"}, {"zh-tw", "44 - 總頁數"},
        {"cs", "44 - Celkem listů"}, {"de", "44 - Gesamtblätter"}, {"fr", "44 - Total de feuilles"},
        {"it", "44 - Totale fogli"}, {"hi", "44 - कुल शीट"}, {"pl", "44 - Razem arkuszy"},
        {"sr", "44 - Ukupno listova"}, {"es", "44 - Total de hojas"}, {"tr", "44 - Toplam sayfa"},
        {"vi", "44 - Tổng số trang"}
    }

    Private Shared ReadOnly TxtRevizia As New Dictionary(Of String, String) From {
        {"ru", "45 - Ревизия"}, {"en", "45 - Revision"}, {"zh-tw", "45 - 修訂"},
        {"cs", "45 - Revize"}, {"de", "45 - Revision"}, {"fr", "45 - Révision"},
        {"it", "45 - Revisione"}, {"hi", "45 - संशोधन"}, {"pl", "45 - Rewizja"},
        {"sr", "45 - Revizija"}, {"es", "45 - Revisión"}, {"tr", "45 - Revizyon"},
        {"vi", "45 - Sửa đổi"}
    }

    Private Shared ReadOnly TxtIzm As New Dictionary(Of String, String) From {
        {"ru", "46 - Изм"}, {"en", "46 - Change"}, {"zh-tw", "46 - 變更"},
        {"cs", "46 - Změna"}, {"de", "46 - Änderung"}, {"fr", "46 - Modification"},
        {"it", "46 - Modifica"}, {"hi", "46 - परिवर्तन"}, {"pl", "46 - Zmiana"},
        {"sr", "46 - Izm"}, {"es", "46 - Cambio"}, {"tr", "46 - Değişiklik"},
        {"vi", "46 - Thay đổi"}
    }

    ''' <summary>
    ''' TxtZamenitShto and TxtZamenitNa form a pair, the text to find and the text to put in its
    ''' place. They carry no numeric prefix, unlike the field captions above.
    ''' </summary>
    Private Shared ReadOnly TxtZamenitShto As New Dictionary(Of String, String) From {
        {"ru", "Заменить текст, что"}, {"en", "Replace text, what"}, {"zh-tw", "取代文字，什麼"},
        {"cs", "Nahradit text, co"}, {"de", "Text ersetzen, was"}, {"fr", "Remplacer le texte, quoi"},
        {"it", "Sostituisci testo, cosa"}, {"hi", "पाठ बदलें, क्या"}, {"pl", "Zastąp tekst, co"},
        {"sr", "Zameni tekst, šta"}, {"es", "Reemplazar texto, qué"}, {"tr", "Metni değiştir, ne"},
        {"vi", "Thay thế văn bản, cái gì"}
    }

    Private Shared ReadOnly TxtZamenitNa As New Dictionary(Of String, String) From {
        {"ru", "Заменить текст, чем"}, {"en", "Replace text, with"}, {"zh-tw", "取代文字，使用"},
        {"cs", "Nahradit text, čím"}, {"de", "Text ersetzen, womit"}, {"fr", "Remplacer le texte, par"},
        {"it", "Sostituisci testo, con"}, {"hi", "पाठ बदलें, किससे"}, {"pl", "Zastąp tekst, czym"},
        {"sr", "Zameni tekst, čime"}, {"es", "Reemplazar texto, con"}, {"tr", "Metni değiştir, ile"},
        {"vi", "Thay thế văn bản, bằng"}
    }

    ''' <summary>
    ''' Every translation ends with a space and a colon, so the label reads as a lead-in to the
    ''' value that sits next to it.
    ''' </summary>
    Private Shared ReadOnly TxtDataTime As New Dictionary(Of String, String) From {
        {"ru", "50 - Дата и Время :"}, {"en", "50 - Date and Time :"}, {"zh-tw", "50 - 日期和時間 :"},
        {"cs", "50 - Datum a čas :"}, {"de", "50 - Datum und Uhrzeit :"}, {"fr", "50 - Date et heure :"},
        {"it", "50 - Data e ora :"}, {"hi", "50 - दिनांक और समय :"}, {"pl", "50 - Data i czas :"},
        {"sr", "50 - Datum i vreme :"}, {"es", "50 - Fecha y hora :"}, {"tr", "50 - Tarih ve Saat :"},
        {"vi", "50 - Ngày và Giờ :"}
    }

    ''' <summary>
    ''' Short form of the CheckPrefiks caption for a narrow label. In zh-tw, hi, tr and vi, however,
    ''' it is the same full word as CheckPrefiks.
    ''' </summary>
    Private Shared ReadOnly TxtPref As New Dictionary(Of String, String) From {
        {"ru", "Преф"}, {"en", "Pref"}, {"zh-tw", "前綴"},
        {"cs", "Před"}, {"de", "Prä"}, {"fr", "Pré"},
        {"it", "Pref"}, {"hi", "उपसर्ग"}, {"pl", "Pref"},
        {"sr", "Pref"}, {"es", "Pref"}, {"tr", "Önek"},
        {"vi", "Tiền tố"}
    }

    ''' <summary>
    ''' Short form of the CheckSuffiks caption. As with TxtPref, the zh-tw, hi, tr and vi entries
    ''' repeat the full word from CheckSuffiks.
    ''' </summary>
    Private Shared ReadOnly TxtSuf As New Dictionary(Of String, String) From {
        {"ru", "Суфф"}, {"en", "Suf"}, {"zh-tw", "後綴"},
        {"cs", "Pří"}, {"de", "Suf"}, {"fr", "Suf"},
        {"it", "Suf"}, {"hi", "प्रत्यय"}, {"pl", "Suf"},
        {"sr", "Suf"}, {"es", "Suf"}, {"tr", "Sonek"},
        {"vi", "Hậu tố"}
    }

    ''' <summary>
    ''' Sets the caption of each checkbox and label on ActiveControl from the tables above. It can
    ''' be called again at any time to switch language, because each call overwrites every Text it
    ''' reaches. A code that is not in the tables, such as "ja" or a regional code like "en-us",
    ''' gives Russian captions throughout.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZNomerName, LangCode As String)

        ' With errors resumed, a failing assignment (for example, a child control that is Nothing)
        ' skips only that one caption, and the rest are still set. A Nothing LangCode makes
        ' ToLowerInvariant fail, which leaves Code as Nothing. Each later lookup then fails on
        ' ContainsKey and resumes at the Russian check, so Russian captions appear.
        On Error Resume Next

        ' Without a control there is nothing to label, so the method returns before reading
        ' LangCode at all.
        If ActiveControl Is Nothing Then Return

        Dim Code As String = LangCode.ToLowerInvariant()

        ' Checkbox captions. Each line looks up its table on its own, so a missing control affects
        ' only its own line.
        ActiveControl.Check_UchetPusto.Text = GetTranslation(CheckUchetPusto, Code)
        ' These three lines read the same table on purpose, so the three "only digits" options
        ' always show identical text.
        ActiveControl.Check_NomerAtributTolkoCifra.Text = GetTranslation(CheckTolkoCifra, Code)
        ActiveControl.Check_NameFileTolkoCifra.Text = GetTranslation(CheckTolkoCifra, Code)
        ActiveControl.Check_NameVkladkaTolkoCifra.Text = GetTranslation(CheckTolkoCifra, Code)
        ActiveControl.Check_Translit.Text = GetTranslation(CheckTranslit, Code)
        ActiveControl.Check_Prefiks.Text = GetTranslation(CheckPrefiks, Code)
        ActiveControl.Check_Suffiks.Text = GetTranslation(CheckSuffiks, Code)
        ActiveControl.Check_TitulEsli40Pusto.Text = GetTranslation(CheckTitulEsli40Pusto, Code)

        ' Label captions follow, in the same order as the numbered tables, from 1-9 up to 46.
        ActiveControl.TXT_NomerAtribut.Text = GetTranslation(TxtNomerAtribut, Code)
        ActiveControl.TXT_NameFile.Text = GetTranslation(TxtNameFile, Code)
        ActiveControl.TXT_NameVkladka.Text = GetTranslation(TxtNameVkladka, Code)
        ActiveControl.TXT_Format.Text = GetTranslation(TxtFormat, Code)
        ActiveControl.TXT_ListFormat.Text = GetTranslation(TxtListFormat, Code)
        ActiveControl.TXT_StilPrint.Text = GetTranslation(TxtStilPrint, Code)
        ActiveControl.TXT_LayerFormat.Text = GetTranslation(TxtLayerFormat, Code)
        ActiveControl.TXT_NomerFile.Text = GetTranslation(TxtNomerFile, Code)
        ' Label index 0, 1 and 2 take tables 30, 31 and 32. Keep this pairing if labels or tables
        ' are renumbered.
        ActiveControl.TXT_TextPolzovatel0.Text = GetTranslation(TxtTextPolzovatel30, Code)
        ActiveControl.TXT_TextPolzovatel1.Text = GetTranslation(TxtTextPolzovatel31, Code)
        ActiveControl.TXT_TextPolzovatel2.Text = GetTranslation(TxtTextPolzovatel32, Code)
        ActiveControl.TXT_List.Text = GetTranslation(TxtList, Code)
        ActiveControl.TXT_Naimenovanie.Text = GetTranslation(TxtNaimenovanie, Code)
        ActiveControl.TXT_Shifr.Text = GetTranslation(TxtShifr, Code)
        ActiveControl.TXT_NomerStranica.Text = GetTranslation(TxtNomerStranica, Code)
        ActiveControl.TXT_VsegoListov.Text = GetTranslation(TxtVsegoListov, Code)
        ActiveControl.TXT_Revizia.Text = GetTranslation(TxtRevizia, Code)
        ActiveControl.TXT_Izm.Text = GetTranslation(TxtIzm, Code)
        ' The replace pair has no number in its caption, unlike the surrounding labels.
        ActiveControl.TXT_ZamenitShto.Text = GetTranslation(TxtZamenitShto, Code)
        ActiveControl.TXT_ZamenitNa.Text = GetTranslation(TxtZamenitNa, Code)
        ActiveControl.TXT_DataTime.Text = GetTranslation(TxtDataTime, Code)
        ' The short prefix and suffix labels get the abbreviated tables, not CheckPrefiks and
        ' CheckSuffiks.
        ActiveControl.TXT_Pref.Text = GetTranslation(TxtPref, Code)
        ActiveControl.TXT_Suf.Text = GetTranslation(TxtSuf, Code)

    End Sub

    ''' <summary>
    ''' Returns the caption for LangCode from one table. Lookup order: the exact key, then "ru",
    ''' then the first stored value, and String.Empty for an empty or Nothing table. For example,
    ''' CheckUchetPusto with "de" gives "Leere Werte berücksichtigen", while "ja" is not present and
    ''' gives the Russian entry. The code is matched as given, so callers must pass it already
    ''' lowercased, as ApplyLanguage does.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String),
                                           ByVal LangCode As String) As String

        ' If a statement fails, execution goes on with the next fallback step rather than raising
        ' the error to ApplyLanguage.
        On Error Resume Next

        ' A Nothing table yields an empty string, which blanks the control's caption rather than
        ' leaving old text in place.
        If Dictionary Is Nothing Then Return String.Empty

        ' ContainsKey fails when LangCode is Nothing. Because errors are resumed, execution then
        ' falls through to the Russian lookup on the next line.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the default language: every table in this class has a "ru" entry, so any
        ' unknown code ends here.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' Only reached for a table without "ru", which none of the tables here are. The Count
        ' check keeps an empty table from failing on First and returns String.Empty instead.
        Return If(Dictionary.Count > 0, Dictionary.Values.First(), String.Empty)

    End Function

End Class
