''' <summary>
''' Holds the settings for a stamp-search settings form and translates that form's captions.
''' ParFormNastrShtamp pairs each checkbox, radio button and text box with a starting value and a
''' key string that repeats the control's name. FormTempNastrShtampLang keeps one read-only table
''' per caption, mapping a lowercase language code to the text. ApplyLanguage lowercases the
''' requested code and passes each table to GetTranslation. GetTranslation returns the exact match,
''' or else the Russian entry, or else any entry, or else an empty string, and the result is written
''' into the matching control's Text.
''' </summary>
Public Class ParFormNastrShtamp

    ''' <summary>
    ''' Starting values: searching for the stamp among lines and among blocks is on, searching
    ''' inside a table is off. The three "frame as block" variants are off, and automatic
    ''' bottom-margin detection is on. The string argument repeats the property name exactly, so
    ''' renaming one without the other breaks the pairing.
    ''' </summary>
    Public Property Check_ShtampSozdanLinia As New ControlValue(Of Boolean)(True, "Check_ShtampSozdanLinia")
    Public Property Check_ShtampSozdanBlock As New ControlValue(Of Boolean)(True, "Check_ShtampSozdanBlock")
    Public Property Check_ShtampSozdanTablica As New ControlValue(Of Boolean)(False, "Check_ShtampSozdanTablica")
    Public Property Check_ShtampOtdelnimBlokom As New ControlValue(Of Boolean)(False, "Check_ShtampOtdelnimBlokom")
    Public Property Check_ShtampOtdelnimiTekstami As New ControlValue(Of Boolean)(False, "Check_ShtampOtdelnimiTekstami")
    Public Property Check_RamkaBlokNomerStraniciTekstom As New ControlValue(Of Boolean)(False, "Check_RamkaBlokNomerStraniciTekstom")
    Public Property Check_OtstupSnizuRamki As New ControlValue(Of Boolean)(True, "Check_OtstupSnizuRamki")

    ''' <summary>
    ''' The radio values come in pairs, with exactly one True in each pair. "Width unknown" is False
    ''' while "fixed width" is True, and "left" is True while "right" is False. Changing one value
    ''' of a pair without the other gives a state that two grouped radio buttons could not show.
    ''' </summary>
    Public Property Radio_ShtampShirinaNE185 As New ControlValue(Of Boolean)(False, "Radio_ShtampShirinaNE185")
    Public Property Radio_ShtampShirina As New ControlValue(Of Boolean)(True, "Radio_ShtampShirina")
    Public Property Radio_OtstupSnizuSleva As New ControlValue(Of Boolean)(True, "Radio_OtstupSnizuSleva")
    Public Property Radio_OtstupSnizuSprava As New ControlValue(Of Boolean)(False, "Radio_OtstupSnizuSprava")

    ''' <summary>
    ''' Both values are kept as strings, not numbers: 185 for the stamp width and 10 for the
    ''' horizontal search offset. Code that reads them must parse the text. The width value goes
    ''' with Radio_ShtampShirina, whose opposite option is named for widths other than 185.
    ''' </summary>
    Public Property Text_ShtampShirina As New ControlValue(Of String)("185", "Text_ShtampShirina")
    Public Property Text_PoiskStampOtstup As New ControlValue(Of String)("10", "Text_PoiskStampOtstup")

End Class


''' <summary>
''' Translates every caption of FormTempNastrShtamp. It keeps one shared table per control and uses
''' a single entry point that writes the translated text into the controls.
''' </summary>
Public Class FormTempNastrShtampLang
    ''' <summary>
    ''' Every table in this class has the same 13 keys: ru, en, zh-tw, cs, de, fr, it, hi, pl, sr,
    ''' es, tr, vi. All keys are lowercase because ApplyLanguage lowercases the requested code
    ''' before lookup. A new language needs an entry in each table, or those captions fall back to
    ''' Russian.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа"}, {"en", "Stamp search"}, {"zh-tw", "圖章搜尋"}, {"cs", "Hledání razítka"}, {"de", "Stempelsuche"}, {"fr", "Recherche de tampon"}, {"it", "Ricerca timbro"}, {"hi", "स्टैंप खोज"}, {"pl", "Wyszukiwanie pieczątki"}, {"sr", "Pretraga pečata"}, {"es", "Búsqueda de sello"}, {"tr", "Damga arama"}, {"vi", "Tìm kiếm tem"}}

    ''' <summary>
    ''' Has the same texts as FormTitle but is kept as a separate table. The window title and the
    ''' TXT_Name label can therefore be changed independently.
    ''' </summary>
    Private Shared ReadOnly TxtName As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа"}, {"en", "Stamp search"}, {"zh-tw", "圖章搜尋"}, {"cs", "Hledání razítka"}, {"de", "Stempelsuche"}, {"fr", "Recherche de tampon"}, {"it", "Ricerca timbro"}, {"hi", "स्टैंप खोज"}, {"pl", "Wyszukiwanie pieczątki"}, {"sr", "Pretraga pečata"}, {"es", "Búsqueda de sello"}, {"tr", "Damga arama"}, {"vi", "Tìm kiếm tem"}}

    Private Shared ReadOnly TxtProfil As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Для каждого Профиля"}, {"en", "For each Profile"}, {"zh-tw", "每個設定檔"}, {"cs", "Pro každý profil"}, {"de", "Für jedes Profil"}, {"fr", "Pour chaque profil"}, {"it", "Per ogni profilo"}, {"hi", "प्रत्येक प्रोफ़ाइल के लिए"}, {"pl", "Dla każdego profilu"}, {"sr", "Za svaki profil"}, {"es", "Para cada perfil"}, {"tr", "Her profil için"}, {"vi", "Cho mỗi hồ sơ"}}

    Private Shared ReadOnly ButtonDefault As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "По умолчанию"}, {"en", "Default"}, {"zh-tw", "預設"}, {"cs", "Výchozí"}, {"de", "Standard"}, {"fr", "Par défaut"}, {"it", "Predefinito"}, {"hi", "डिफ़ॉल्ट"}, {"pl", "Domyślny"}, {"sr", "Podrazumevano"}, {"es", "Predeterminado"}, {"tr", "Varsayılan"}, {"vi", "Mặc định"}}

    Private Shared ReadOnly ButtonSave As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Сохранить"}, {"en", "Save"}, {"zh-tw", "儲存"}, {"cs", "Uložit"}, {"de", "Speichern"}, {"fr", "Enregistrer"}, {"it", "Salva"}, {"hi", "सहेजें"}, {"pl", "Zapisz"}, {"sr", "Sačuvaj"}, {"es", "Guardar"}, {"tr", "Kaydet"}, {"vi", "Lưu"}}

    Private Shared ReadOnly GroupTipShtamp As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Тип штампа"}, {"en", "Stamp type"}, {"zh-tw", "圖章類型"}, {"cs", "Typ razítka"}, {"de", "Stempeltyp"}, {"fr", "Type de tampon"}, {"it", "Tipo di timbro"}, {"hi", "स्टैंप प्रकार"}, {"pl", "Typ pieczątki"}, {"sr", "Tip pečata"}, {"es", "Tipo de sello"}, {"tr", "Damga türü"}, {"vi", "Loại tem"}}

    Private Shared ReadOnly GroupIndividual As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Индивидуальные настройки"}, {"en", "Individual settings"}, {"zh-tw", "個別設定"}, {"cs", "Individuální nastavení"}, {"de", "Individuelle Einstellungen"}, {"fr", "Paramètres individuels"}, {"it", "Impostazioni individuali"}, {"hi", "व्यक्तिगत सेटिंग्स"}, {"pl", "Ustawienia indywidualne"}, {"sr", "Individualna podešavanja"}, {"es", "Configuración individual"}, {"tr", "Bireysel ayarlar"}, {"vi", "Cài đặt cá nhân"}}

    Private Shared ReadOnly GroupParamShtamp As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Параметры поиска штампа"}, {"en", "Stamp search parameters"}, {"zh-tw", "圖章搜尋參數"}, {"cs", "Parametry hledání razítka"}, {"de", "Stempelsuchparameter"}, {"fr", "Paramètres de recherche de tampon"}, {"it", "Parametri di ricerca timbro"}, {"hi", "स्टैंप खोज पैरामीटर"}, {"pl", "Parametry wyszukiwania pieczątki"}, {"sr", "Parametri pretrage pečata"}, {"es", "Parámetros de búsqueda de sello"}, {"tr", "Damga arama parametreleri"}, {"vi", "Tham số tìm kiếm tem"}}

    Private Shared ReadOnly CheckShtampSozdanLinia As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа из Линий"}, {"en", "Search stamp from Lines"}, {"zh-tw", "從線條搜尋圖章"}, {"cs", "Hledání razítka z Čar"}, {"de", "Stempel aus Linien suchen"}, {"fr", "Rechercher un tampon à partir de Lignes"}, {"it", "Cerca timbro da Linee"}, {"hi", "लाइनों से स्टैंप खोजें"}, {"pl", "Szukaj pieczątki z Linii"}, {"sr", "Pretraga pečata iz Linija"}, {"es", "Buscar sello desde Líneas"}, {"tr", "Çizgilerden damga ara"}, {"vi", "Tìm kiếm tem từ Đường"}}

    Private Shared ReadOnly CheckShtampSozdanBlock As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа из Блоков"}, {"en", "Search stamp from Blocks"}, {"zh-tw", "從圖塊搜尋圖章"}, {"cs", "Hledání razítka z Bloků"}, {"de", "Stempel aus Blöcken suchen"}, {"fr", "Rechercher un tampon à partir de Blocs"}, {"it", "Cerca timbro da Blocchi"}, {"hi", "ब्लॉकों से स्टैंप खोजें"}, {"pl", "Szukaj pieczątki z Bloków"}, {"sr", "Pretraga pečata iz Blokova"}, {"es", "Buscar sello desde Bloques"}, {"tr", "Bloklardan damga ara"}, {"vi", "Tìm kiếm tem từ Khối"}}

    Private Shared ReadOnly CheckShtampSozdanTablica As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа из Таблицы"}, {"en", "Search stamp from Table"}, {"zh-tw", "從表格搜尋圖章"}, {"cs", "Hledání razítka z Tabulky"}, {"de", "Stempel aus Tabelle suchen"}, {"fr", "Rechercher un tampon à partir du Tableau"}, {"it", "Cerca timbro da Tabella"}, {"hi", "तालिका से स्टैंप खोजें"}, {"pl", "Szukaj pieczątki z Tabeli"}, {"sr", "Pretraga pečata iz Tabele"}, {"es", "Buscar sello desde Tabla"}, {"tr", "Tablodan damga ara"}, {"vi", "Tìm kiếm tem từ Bảng"}}

    ''' <summary>
    ''' This caption and the next two share the wording "Format (frame) as block, but …". The
    ''' checkboxes differ only in what follows the comma.
    ''' </summary>
    Private Shared ReadOnly CheckShtampOtdelnimBlokom As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Формат (рамка) блоком, но штамп отдельным блоком"}, {"en", "Format (frame) as block, but stamp as separate block"}, {"zh-tw", "格式（框架）為圖塊，但圖章為單獨圖塊"}, {"cs", "Formát (rámeček) jako blok, ale razítko jako samostatný blok"}, {"de", "Format (Rahmen) als Block, aber Stempel als separater Block"}, {"fr", "Format (cadre) en bloc, mais tampon en tant que bloc séparé"}, {"it", "Formato (cornice) come blocco, ma timbro come blocco separato"}, {"hi", "प्रारूप (फ्रेम) ब्लॉक के रूप में, लेकिन स्टैंप अलग ब्लॉक के रूप में"}, {"pl", "Format (ramka) jako blok, ale pieczątka jako oddzielny blok"}, {"sr", "Format (okvir) kao blok, ali pečat kao poseban blok"}, {"es", "Formato (marco) como bloque, pero sello como bloque separado"}, {"tr", "Format (çerçeve) blok olarak, ancak damga ayrı blok olarak"}, {"vi", "Định dạng (khung) dưới dạng khối, nhưng tem là khối riêng biệt"}}

    Private Shared ReadOnly CheckShtampOtdelnimiTekstami As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Формат (рамка) блоком, но штамп заполнен текстами"}, {"en", "Format (frame) as block, but stamp filled with texts"}, {"zh-tw", "格式（框架）為圖塊，但圖章由文字填充"}, {"cs", "Formát (rámeček) jako blok, ale razítko vyplněné texty"}, {"de", "Format (Rahmen) als Block, aber Stempel mit Texten gefüllt"}, {"fr", "Format (cadre) en bloc, mais tampon rempli de textes"}, {"it", "Formato (cornice) come blocco, ma timbro riempito con testi"}, {"hi", "प्रारूप (फ्रेम) ब्लॉक के रूप में, लेकिन स्टैंप टेक्स्ट से भरा हुआ"}, {"pl", "Format (ramka) jako blok, ale pieczątka wypełniona tekstami"}, {"sr", "Format (okvir) kao blok, ali pečat ispunjen tekstovima"}, {"es", "Formato (marco) como bloque, pero sello relleno con textos"}, {"tr", "Format (çerçeve) blok olarak, ancak damga metinlerle dolu"}, {"vi", "Định dạng (khung) dưới dạng khối, nhưng tem được điền văn bản"}}

    Private Shared ReadOnly CheckRamkaBlokNomerStraniciTekstom As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Формат (рамка) блоком, но номер страницы отдельным текстом"}, {"en", "Format (frame) as block, but page number as separate text"}, {"zh-tw", "格式（框架）為圖塊，但頁碼為單獨文字"}, {"cs", "Formát (rámeček) jako blok, ale číslo stránky jako samostatný text"}, {"de", "Format (Rahmen) als Block, aber Seitenzahl als separater Text"}, {"fr", "Format (cadre) en bloc, mais numéro de page en tant que texte séparé"}, {"it", "Formato (cornice) come blocco, ma numero di pagina come testo separato"}, {"hi", "प्रारूप (फ्रेम) ब्लॉक के रूप में, लेकिन पृष्ठ संख्या अलग टेक्स्ट के रूप में"}, {"pl", "Format (ramka) jako blok, ale numer strony jako oddzielny tekst"}, {"sr", "Format (okvir) kao blok, ali broj stranice kao poseban tekst"}, {"es", "Formato (marco) como bloque, pero número de página como texto separado"}, {"tr", "Format (çerçeve) blok olarak, ancak sayfa numarası ayrı metin olarak"}, {"vi", "Định dạng (khung) dưới dạng khối, nhưng số trang là văn bản riêng biệt"}}

    ''' <summary>
    ''' This is the longest caption and holds three sentences, so the checkbox it goes into needs
    ''' room for the text to wrap or it will be cut off. The 5 and 10 mm figures are only part of
    ''' the label text; no code in this class uses them.
    ''' </summary>
    Private Shared ReadOnly CheckOtstupSnizuRamki As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Автоматическое определение нижнего отступа. Разный отступ у форматов (5 или 10 мм). Только для форматов по ГОСТ Р 21.1101-2013"}, {"en", "Automatic determination of the bottom margin. Different margin for formats (5 or 10 mm). Only for formats according to GOST R 21.1101-2013"}, {"zh-tw", "自動確定下邊距。不同格式（5 或 10 毫米）有不同的邊距。僅適用於符合 GOST R 21.1101-2013 的格式"}, {"cs", "Automatické určení spodního okraje. Různý okraj u formátů (5 nebo 10 mm). Pouze pro formáty podle GOST R 21.1101-2013"}, {"de", "Automatische Bestimmung des unteren Randes. Unterschiedlicher Rand bei Formaten (5 oder 10 mm). Nur für Formate nach GOST R 21.1101-2013"}, {"fr", "Détermination automatique de la marge inférieure. Marge différente pour les formats (5 ou 10 mm). Uniquement pour les formats selon GOST R 21.1101-2013"}, {"it", "Determinazione automatica del margine inferiore. Margine diverso per i formati (5 o 10 mm). Solo per formati secondo GOST R 21.1101-2013"}, {"hi", "निचले मार्जिन का स्वचालित निर्धारण। प्रारूपों के लिए अलग-अलग मार्जिन (5 या 10 मिमी)। केवल GOST R 21.1101-2013 के अनुसार प्रारूपों के लिए"}, {"pl", "Automatyczne określanie dolnego marginesu. Różne marginesy dla formatów (5 lub 10 mm). Tylko dla formatów zgodnych z GOST R 21.1101-2013"}, {"sr", "Automatsko određivanje donje margine. Različita margina za formate (5 ili 10 mm). Samo za formate prema GOST R 21.1101-2013"}, {"es", "Determinación automática del margen inferior. Margen diferente para formatos (5 o 10 mm). Solo para formatos según GOST R 21.1101-2013"}, {"tr", "Alt kenar boşluğunun otomatik belirlenmesi. Formatlar için farklı kenar boşluğu (5 veya 10 mm). Yalnızca GOST R 21.1101-2013'e göre formatlar için"}, {"vi", "Xác định tự động lề dưới. Lề khác nhau cho các định dạng (5 hoặc 10 mm). Chỉ dành cho các định dạng theo GOST R 21.1101-2013"}}

    Private Shared ReadOnly RadioShtampShirinaNE185 As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Ширина штампа неизвестна"}, {"en", "Stamp width is unknown"}, {"zh-tw", "圖章寬度未知"}, {"cs", "Šířka razítka není známa"}, {"de", "Stempelbreite ist unbekannt"}, {"fr", "La largeur du tampon est inconnue"}, {"it", "La larghezza del timbro è sconosciuta"}, {"hi", "स्टैंप की चौड़ाई अज्ञात है"}, {"pl", "Szerokość pieczątki jest nieznana"}, {"sr", "Širina pečata je nepoznata"}, {"es", "El ancho del sello es desconocido"}, {"tr", "Damga genişliği bilinmiyor"}, {"vi", "Chiều rộng tem không xác định"}}

    Private Shared ReadOnly RadioShtampShirina As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Ширина штампа :"}, {"en", "Stamp width :"}, {"zh-tw", "圖章寬度 :"}, {"cs", "Šířka razítka :"}, {"de", "Stempelbreite :"}, {"fr", "Largeur du tampon :"}, {"it", "Larghezza del timbro :"}, {"hi", "स्टैंप की चौड़ाई :"}, {"pl", "Szerokość pieczątki :"}, {"sr", "Širina pečata :"}, {"es", "Ancho del sello :"}, {"tr", "Damga genişliği :"}, {"vi", "Chiều rộng tem :"}}

    Private Shared ReadOnly RadioOtstupSnizuSleva As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Слева"}, {"en", "Left"}, {"zh-tw", "左側"}, {"cs", "Vlevo"}, {"de", "Links"}, {"fr", "Gauche"}, {"it", "Sinistra"}, {"hi", "बाएँ"}, {"pl", "Lewo"}, {"sr", "Levo"}, {"es", "Izquierda"}, {"tr", "Sol"}, {"vi", "Trái"}}

    Private Shared ReadOnly RadioOtstupSnizuSprava As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Справа"}, {"en", "Right"}, {"zh-tw", "右側"}, {"cs", "Vpravo"}, {"de", "Rechts"}, {"fr", "Droite"}, {"it", "Destra"}, {"hi", "दाएँ"}, {"pl", "Prawo"}, {"sr", "Desno"}, {"es", "Derecha"}, {"tr", "Sağ"}, {"vi", "Phải"}}

    Private Shared ReadOnly TxtPoiskStampOtstupByGoriz As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "Поиск штампа - отступ по горизонтали :"}, {"en", "Stamp search - horizontal offset :"}, {"zh-tw", "圖章搜尋 - 水平偏移 :"}, {"cs", "Hledání razítka - horizontální odsazení :"}, {"de", "Stempelsuche - horizontaler Versatz :"}, {"fr", "Recherche de tampon - décalage horizontal :"}, {"it", "Ricerca timbro - offset orizzontale :"}, {"hi", "स्टैंप खोज - क्षैतिज ऑफसेट :"}, {"pl", "Wyszukiwanie pieczątki - przesunięcie poziome :"}, {"sr", "Pretraga pečata - horizontalno pomeranje :"}, {"es", "Búsqueda de sello - desplazamiento horizontal :"}, {"tr", "Damga arama - yatay ofset :"}, {"vi", "Tìm kiếm tem - độ lệch ngang :"}}

    ''' <summary>
    ''' Every language gets the identical text "0,0,0". It is still sent through the same lookup so
    ''' that ApplyLanguage handles all captions the same way.
    ''' </summary>
    Private Shared ReadOnly TxtCoord000 As New System.Collections.Generic.Dictionary(Of String, String) From {
    {"ru", "0,0,0"}, {"en", "0,0,0"}, {"zh-tw", "0,0,0"}, {"cs", "0,0,0"}, {"de", "0,0,0"}, {"fr", "0,0,0"}, {"it", "0,0,0"}, {"hi", "0,0,0"}, {"pl", "0,0,0"}, {"sr", "0,0,0"}, {"es", "0,0,0"}, {"tr", "0,0,0"}, {"vi", "0,0,0"}}

    ''' <summary>
    ''' Sets the form's title and each listed control's Text for one language. It can be called
    ''' again at any time to switch languages, since every assignment overwrites the previous text.
    ''' Controls not named here keep whatever caption they already had.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtamp, LangCode As String)

        ' With this in effect, a statement that raises an error is skipped and execution continues
        ' with the next one. So if one control is Nothing at call time, its caption is left
        ' unchanged and the remaining captions are still set. No error reaches the caller.
        On Error Resume Next

        ' A missing form makes this a no-op instead of raising an error on each assignment.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing lets callers pass codes such as "EN" or "zh-TW" and still match the
        ' lowercase keys. For example, "zh-TW" becomes "zh-tw" and selects the Traditional Chinese
        ' entries.
        Dim NowLang As String = LangCode.ToLowerInvariant()

        ' The form's own Text is the window title, so it comes from FormTitle rather than from a
        ' child control.
        ActiveForm.Text = GetTranslation(FormTitle, NowLang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, NowLang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, NowLang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, NowLang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, NowLang)

        ' These three lines set the group box headings; the checkboxes and radio buttons inside
        ' them are set below.
        ActiveForm.Group_TipShtamp.Text = GetTranslation(GroupTipShtamp, NowLang)
        ActiveForm.Group_Individual.Text = GetTranslation(GroupIndividual, NowLang)
        ActiveForm.Group_ParamShtamp.Text = GetTranslation(GroupParamShtamp, NowLang)

        ' Each checkbox caption comes from the table with the same name minus the underscore. That
        ' matches the naming of the value properties in ParFormNastrShtamp.
        ActiveForm.Check_ShtampSozdanLinia.Text = GetTranslation(CheckShtampSozdanLinia, NowLang)
        ActiveForm.Check_ShtampSozdanBlock.Text = GetTranslation(CheckShtampSozdanBlock, NowLang)
        ActiveForm.Check_ShtampSozdanTablica.Text = GetTranslation(CheckShtampSozdanTablica, NowLang)
        ActiveForm.Check_ShtampOtdelnimBlokom.Text = GetTranslation(CheckShtampOtdelnimBlokom, NowLang)
        ActiveForm.Check_ShtampOtdelnimiTekstami.Text = GetTranslation(CheckShtampOtdelnimiTekstami, NowLang)
        ActiveForm.Check_RamkaBlokNomerStraniciTekstom.Text = GetTranslation(CheckRamkaBlokNomerStraniciTekstom, NowLang)
        ActiveForm.Check_OtstupSnizuRamki.Text = GetTranslation(CheckOtstupSnizuRamki, NowLang)

        ' The radio captions are set as two pairs: the width choice (unknown or fixed) and the
        ' left or right side.
        ActiveForm.Radio_ShtampShirinaNE185.Text = GetTranslation(RadioShtampShirinaNE185, NowLang)
        ActiveForm.Radio_ShtampShirina.Text = GetTranslation(RadioShtampShirina, NowLang)
        ActiveForm.Radio_OtstupSnizuSleva.Text = GetTranslation(RadioOtstupSnizuSleva, NowLang)
        ActiveForm.Radio_OtstupSnizuSprava.Text = GetTranslation(RadioOtstupSnizuSprava, NowLang)

        ' These two labels finish the list, and after them every table declared in this class has
        ' been used once.
        ActiveForm.TXT_PoiskStampOtstupByGoriz.Text = GetTranslation(TxtPoiskStampOtstupByGoriz, NowLang)
        ActiveForm.TXT_Coord000.Text = GetTranslation(TxtCoord000, NowLang)

    End Sub

    ''' <summary>
    ''' Resolves one caption in four steps and stops at the first that yields text. First the exact
    ''' code, then Russian, then whatever value enumeration yields first, then an empty string. For
    ''' example, "ja" is not a key in any table here, so "Поиск штампа" comes back for FormTitle.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As System.Collections.Generic.Dictionary(Of String, String), LangCode As String) As String

        ' Errors in the lookup are skipped statement by statement, in the same way as in
        ' ApplyLanguage.
        On Error Resume Next

        ' A missing table gives an empty caption instead of an error.
        If Dictionary Is Nothing Then Return String.Empty

        ' The comparison is exact and case-sensitive, because the tables use the default string
        ' comparer. This is why ApplyLanguage lowercases the code before calling.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' fallback на русский
        If Dictionary.ContainsKey("ru") Then
            ' Russian is the fallback for any code outside the 13 keys, so a new table without a
            ' "ru" entry moves on to the next step.
            Return Dictionary("ru")
        End If

        ' если вообще нет ни русского, ни нужного языка — вернуть первый попавшийся
        If Dictionary.Count > 0 Then
            ' This step is used only for a non-empty table that has neither the requested code nor
            ' "ru". None of the tables in this class is like that, because each has a "ru" entry.
            Return Dictionary.Values.First()
        End If

        ' Reached only for an empty table, so the control's text is set to an empty string rather
        ' than left as it was.
        Return String.Empty

    End Function

End Class
