' Assigns a group of translated interface strings, mostly labels, prefixes and prompts for totals,
' counts, search time and choosing files or folders, according to the language code in ActivLang.
' Each private Sub reads ActivLang and writes one Lang_ field for one of thirteen codes, from "ru"
' to "vi". The subs do not call each other and return nothing, so the result is seen only through
' the field each one sets. ActivLang must hold the chosen code before any of them runs. Because
' the module is Partial, these Private subs are reachable from the other parts of LangAllModul.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_Vpisat, a short verb label. The If lines are independent rather than an ElseIf
    ''' chain, so every comparison runs on each call. Since the thirteen codes are distinct, at most
    ''' one line matches, and the order of the lines does not change the result.
    ''' </summary>
    Private Sub GetVpisat()
        If ActivLang = "ru" Then Lang_Vpisat = "Вписать"
        If ActivLang = "en" Then Lang_Vpisat = "Fit"
        ' Under the default binary string comparison, "zh-TW" must match exactly, including the
        ' hyphen and capitals, so "zh-tw" or "zh" assigns nothing here.
        If ActivLang = "zh-TW" Then Lang_Vpisat = "適合"
        If ActivLang = "cs" Then Lang_Vpisat = "Vepsat"
        If ActivLang = "de" Then Lang_Vpisat = "Einfügen"
        If ActivLang = "fr" Then Lang_Vpisat = "Insérer"
        If ActivLang = "it" Then Lang_Vpisat = "Inserisci"
        If ActivLang = "hi" Then Lang_Vpisat = "डालें"
        If ActivLang = "pl" Then Lang_Vpisat = "Wpisz"
        If ActivLang = "sr" Then Lang_Vpisat = "Упиши"
        If ActivLang = "es" Then Lang_Vpisat = "Insertar"
        If ActivLang = "tr" Then Lang_Vpisat = "Yerleştir"
        If ActivLang = "vi" Then Lang_Vpisat = "Chèn"
    End Sub
    ''' <summary>
    ''' Sets Lang_VpisatShrift to a complete prompt sentence asking for a font name. Each value
    ''' already ends in its language's own full stop, so nothing needs to be appended to it.
    ''' </summary>
    Private Sub GetVpisatShrift()
        If ActivLang = "ru" Then Lang_VpisatShrift = "Впишите название необходимого шрифта."
        If ActivLang = "en" Then Lang_VpisatShrift = "Enter name of required font."
        If ActivLang = "zh-TW" Then Lang_VpisatShrift = "輸入所需字型名稱。"
        If ActivLang = "cs" Then Lang_VpisatShrift = "Zadejte název požadovaného písma."
        If ActivLang = "de" Then Lang_VpisatShrift = "Namen der gewünschten Schriftart eingeben."
        If ActivLang = "fr" Then Lang_VpisatShrift = "Entrez le nom de la police requise."
        If ActivLang = "it" Then Lang_VpisatShrift = "Inserisci il nome del carattere richiesto."
        If ActivLang = "hi" Then Lang_VpisatShrift = "आवश्यक फ़ॉन्ट का नाम दर्ज करें।"
        If ActivLang = "pl" Then Lang_VpisatShrift = "Wprowadź nazwę wymaganej czcionki."
        If ActivLang = "sr" Then Lang_VpisatShrift = "Унесите назив потребног фонта."
        If ActivLang = "es" Then Lang_VpisatShrift = "Ingrese el nombre de la fuente requerida."
        If ActivLang = "tr" Then Lang_VpisatShrift = "Gerekli yazı tipinin adını girin."
        If ActivLang = "vi" Then Lang_VpisatShrift = "Nhập tên phông chữ cần thiết."
    End Sub
    ''' <summary>
    ''' Sets Lang_VremiaPoisk to a prefix ending in " - " with a trailing space, so a value can be
    ''' joined straight on. With ActivLang "en", Lang_VremiaPoisk &amp; "2 s" gives "Search time - 2
    ''' s".
    ''' </summary>
    Private Sub GetVremiaPoisk()
        If ActivLang = "ru" Then Lang_VremiaPoisk = "Время поиска - "
        If ActivLang = "en" Then Lang_VremiaPoisk = "Search time - "
        If ActivLang = "zh-TW" Then Lang_VremiaPoisk = "搜尋時間 - "
        If ActivLang = "cs" Then Lang_VremiaPoisk = "Čas hledání - "
        If ActivLang = "de" Then Lang_VremiaPoisk = "Suchzeit - "
        If ActivLang = "fr" Then Lang_VremiaPoisk = "Temps de recherche - "
        If ActivLang = "it" Then Lang_VremiaPoisk = "Tempo di ricerca - "
        If ActivLang = "hi" Then Lang_VremiaPoisk = "खोज समय - "
        If ActivLang = "pl" Then Lang_VremiaPoisk = "Czas wyszukiwania - "
        If ActivLang = "sr" Then Lang_VremiaPoisk = "Време претраге - "
        If ActivLang = "es" Then Lang_VremiaPoisk = "Tiempo de búsqueda - "
        If ActivLang = "tr" Then Lang_VremiaPoisk = "Arama süresi - "
        If ActivLang = "vi" Then Lang_VremiaPoisk = "Thời gian tìm kiếm - "
    End Sub
    ''' <summary>
    ''' Sets Lang_PageAddFromFile. If ActivLang holds a code outside these thirteen, no line matches
    ''' and the field keeps whatever value it held before the call.
    ''' </summary>
    Private Sub GetPageAddFromFile()
        If ActivLang = "ru" Then Lang_PageAddFromFile = "Вставить страницы из файла"
        If ActivLang = "en" Then Lang_PageAddFromFile = "Insert pages from file"
        If ActivLang = "zh-TW" Then Lang_PageAddFromFile = "從檔案插入頁面"
        If ActivLang = "cs" Then Lang_PageAddFromFile = "Vložit stránky ze souboru"
        If ActivLang = "de" Then Lang_PageAddFromFile = "Seiten aus Datei einfügen"
        If ActivLang = "fr" Then Lang_PageAddFromFile = "Insérer des pages depuis un fichier"
        If ActivLang = "it" Then Lang_PageAddFromFile = "Inserisci pagine da file"
        If ActivLang = "hi" Then Lang_PageAddFromFile = "फाइल से पृष्ठ डालें"
        If ActivLang = "pl" Then Lang_PageAddFromFile = "Wstaw strony z pliku"
        If ActivLang = "sr" Then Lang_PageAddFromFile = "Убаци странице из датотеке"
        If ActivLang = "es" Then Lang_PageAddFromFile = "Insertar páginas desde archivo"
        If ActivLang = "tr" Then Lang_PageAddFromFile = "Dosyadan sayfa ekle"
        If ActivLang = "vi" Then Lang_PageAddFromFile = "Chèn trang từ file"
    End Sub
    ''' <summary>
    ''' Sets Lang_VsegoOtpravlenoNaPrinter to a prefix ending in "= ". The en, fr and es lines hold
    ''' identical text as separate literals, so editing one of them leaves the others unchanged.
    ''' With "de", the field &amp; "7" gives "Gesamt = 7".
    ''' </summary>
    Private Sub GetVsegoOtpravlenoNaPrinter()
        If ActivLang = "ru" Then Lang_VsegoOtpravlenoNaPrinter = "Всего = "
        If ActivLang = "en" Then Lang_VsegoOtpravlenoNaPrinter = "Total = "
        If ActivLang = "zh-TW" Then Lang_VsegoOtpravlenoNaPrinter = "總計 = "
        If ActivLang = "cs" Then Lang_VsegoOtpravlenoNaPrinter = "Celkem = "
        If ActivLang = "de" Then Lang_VsegoOtpravlenoNaPrinter = "Gesamt = "
        If ActivLang = "fr" Then Lang_VsegoOtpravlenoNaPrinter = "Total = "
        If ActivLang = "it" Then Lang_VsegoOtpravlenoNaPrinter = "Totale = "
        If ActivLang = "hi" Then Lang_VsegoOtpravlenoNaPrinter = "कुल = "
        If ActivLang = "pl" Then Lang_VsegoOtpravlenoNaPrinter = "Razem = "
        If ActivLang = "sr" Then Lang_VsegoOtpravlenoNaPrinter = "Укупно = "
        If ActivLang = "es" Then Lang_VsegoOtpravlenoNaPrinter = "Total = "
        If ActivLang = "tr" Then Lang_VsegoOtpravlenoNaPrinter = "Toplam = "
        If ActivLang = "vi" Then Lang_VsegoOtpravlenoNaPrinter = "Tổng = "
    End Sub
    ''' <summary>
    ''' Sets Lang_VsegoListov, a count label with no trailing separator. A joined number needs its
    ''' own spacing: "Total sheets" &amp; " " &amp; "4" gives "Total sheets 4".
    ''' </summary>
    Private Sub GetVsegoListov()
        If ActivLang = "ru" Then Lang_VsegoListov = "Всего листов"
        If ActivLang = "en" Then Lang_VsegoListov = "Total sheets"
        If ActivLang = "zh-TW" Then Lang_VsegoListov = "總圖紙數"
        If ActivLang = "cs" Then Lang_VsegoListov = "Celkem výkresů"
        If ActivLang = "de" Then Lang_VsegoListov = "Blätter insgesamt"
        If ActivLang = "fr" Then Lang_VsegoListov = "Total des feuilles"
        If ActivLang = "it" Then Lang_VsegoListov = "Totale fogli"
        If ActivLang = "hi" Then Lang_VsegoListov = "कुल शीट"
        If ActivLang = "pl" Then Lang_VsegoListov = "Razem arkuszy"
        If ActivLang = "sr" Then Lang_VsegoListov = "Укупно листова"
        If ActivLang = "es" Then Lang_VsegoListov = "Total de hojas"
        If ActivLang = "tr" Then Lang_VsegoListov = "Toplam sayfa"
        If ActivLang = "vi" Then Lang_VsegoListov = "Tổng số tờ"
    End Sub
    ''' <summary>
    ''' Sets Lang_VsegoPages. Unlike Lang_VremiaPoisk, each value ends in "-" with no space after
    ''' it. With "en", Lang_VsegoPages &amp; "12" gives "Total pages -12", so any space has to come
    ''' from the joining code.
    ''' </summary>
    Private Sub GetVsegoPages()
        If ActivLang = "ru" Then Lang_VsegoPages = "Всего страниц -"
        If ActivLang = "en" Then Lang_VsegoPages = "Total pages -"
        If ActivLang = "zh-TW" Then Lang_VsegoPages = "總頁數 -"
        If ActivLang = "cs" Then Lang_VsegoPages = "Celkem stránek -"
        If ActivLang = "de" Then Lang_VsegoPages = "Seiten insgesamt -"
        If ActivLang = "fr" Then Lang_VsegoPages = "Total des pages -"
        If ActivLang = "it" Then Lang_VsegoPages = "Totale pagine -"
        If ActivLang = "hi" Then Lang_VsegoPages = "कुल पृष्ठ -"
        If ActivLang = "pl" Then Lang_VsegoPages = "Razem stron -"
        If ActivLang = "sr" Then Lang_VsegoPages = "Укупно страница -"
        If ActivLang = "es" Then Lang_VsegoPages = "Total de páginas -"
        If ActivLang = "tr" Then Lang_VsegoPages = "Toplam sayfa -"
        If ActivLang = "vi" Then Lang_VsegoPages = "Tổng số trang -"
    End Sub
    ''' <summary>
    ''' Sets Lang_VsegoFormatov to a prefix ending in "- " with a trailing space. With "it",
    ''' Lang_VsegoFormatov &amp; "3" gives "Totale formati - 3".
    ''' </summary>
    Private Sub GetVsegoFormatov()
        If ActivLang = "ru" Then Lang_VsegoFormatov = "Всего форматов - "
        If ActivLang = "en" Then Lang_VsegoFormatov = "Total formats - "
        If ActivLang = "zh-TW" Then Lang_VsegoFormatov = "總格式數 - "
        If ActivLang = "cs" Then Lang_VsegoFormatov = "Celkem formátů - "
        If ActivLang = "de" Then Lang_VsegoFormatov = "Formate insgesamt - "
        If ActivLang = "fr" Then Lang_VsegoFormatov = "Total des formats - "
        If ActivLang = "it" Then Lang_VsegoFormatov = "Totale formati - "
        If ActivLang = "hi" Then Lang_VsegoFormatov = "कुल प्रारूप - "
        If ActivLang = "pl" Then Lang_VsegoFormatov = "Razem formatów - "
        If ActivLang = "sr" Then Lang_VsegoFormatov = "Укупно формата - "
        If ActivLang = "es" Then Lang_VsegoFormatov = "Total de formatos - "
        If ActivLang = "tr" Then Lang_VsegoFormatov = "Toplam format - "
        If ActivLang = "vi" Then Lang_VsegoFormatov = "Tổng số định dạng - "
    End Sub
    ''' <summary>
    ''' Sets Lang_CountObjectProcess. Like Lang_VsegoListov, each value ends on its last word with
    ''' no separator, so a count appended to it needs a space or colon supplied where it is joined.
    ''' </summary>
    Private Sub GetCountObjectProcess()
        If ActivLang = "ru" Then Lang_CountObjectProcess = "Всего обработано"
        If ActivLang = "en" Then Lang_CountObjectProcess = "Total processed"
        If ActivLang = "zh-TW" Then Lang_CountObjectProcess = "總處理數"
        If ActivLang = "cs" Then Lang_CountObjectProcess = "Celkem zpracováno"
        If ActivLang = "de" Then Lang_CountObjectProcess = "Insgesamt verarbeitet"
        If ActivLang = "fr" Then Lang_CountObjectProcess = "Total traités"
        If ActivLang = "it" Then Lang_CountObjectProcess = "Totale elaborati"
        If ActivLang = "hi" Then Lang_CountObjectProcess = "कुल संसाधित"
        If ActivLang = "pl" Then Lang_CountObjectProcess = "Razem przetworzonych"
        If ActivLang = "sr" Then Lang_CountObjectProcess = "Укупно обрађено"
        If ActivLang = "es" Then Lang_CountObjectProcess = "Total procesado"
        If ActivLang = "tr" Then Lang_CountObjectProcess = "Toplam işlenen"
        If ActivLang = "vi" Then Lang_CountObjectProcess = "Tổng số đã xử lý"
    End Sub
    ''' <summary>
    ''' Sets Lang_SelectDocument, a title-style phrase with no final punctuation. To support another
    ''' language, add one If line for its code here and in every other sub of this file. A sub
    ''' without that line leaves its field at its previous value for that language.
    ''' </summary>
    Private Sub GetSelectDocument()
        If ActivLang = "ru" Then Lang_SelectDocument = "Выбор документа"
        If ActivLang = "en" Then Lang_SelectDocument = "Selecting a document"
        If ActivLang = "zh-TW" Then Lang_SelectDocument = "選擇文件"
        If ActivLang = "cs" Then Lang_SelectDocument = "Výběr dokumentu"
        If ActivLang = "de" Then Lang_SelectDocument = "Dokument auswählen"
        If ActivLang = "fr" Then Lang_SelectDocument = "Sélection d'un document"
        If ActivLang = "it" Then Lang_SelectDocument = "Selezione documento"
        If ActivLang = "hi" Then Lang_SelectDocument = "दस्तावेज़ चयन"
        If ActivLang = "pl" Then Lang_SelectDocument = "Wybór dokumentu"
        If ActivLang = "sr" Then Lang_SelectDocument = "Избор документа"
        If ActivLang = "es" Then Lang_SelectDocument = "Selección de documento"
        If ActivLang = "tr" Then Lang_SelectDocument = "Belge seçimi"
        If ActivLang = "vi" Then Lang_SelectDocument = "Chọn tài liệu"
    End Sub
    ''' <summary>
    ''' Sets Lang_FolderSelect. Unlike Lang_SelectDocument, each value already ends with a full
    ''' stop, so no further period is needed.
    ''' </summary>
    Private Sub GetFolderSelect()
        If ActivLang = "ru" Then Lang_FolderSelect = "Выбор папки."
        If ActivLang = "en" Then Lang_FolderSelect = "Folder selection."
        ' The zh-TW value ends with the full-width "。" instead of an ASCII period, and the hi
        ' value below it ends with "।".
        If ActivLang = "zh-TW" Then Lang_FolderSelect = "選擇資料夾。"
        If ActivLang = "cs" Then Lang_FolderSelect = "Výběr složky."
        If ActivLang = "de" Then Lang_FolderSelect = "Ordner auswählen."
        If ActivLang = "fr" Then Lang_FolderSelect = "Sélection du dossier."
        If ActivLang = "it" Then Lang_FolderSelect = "Selezione cartella."
        If ActivLang = "hi" Then Lang_FolderSelect = "फ़ोल्डर चयन।"
        If ActivLang = "pl" Then Lang_FolderSelect = "Wybór folderu."
        If ActivLang = "sr" Then Lang_FolderSelect = "Избор фасцикле."
        If ActivLang = "es" Then Lang_FolderSelect = "Selección de carpeta."
        If ActivLang = "tr" Then Lang_FolderSelect = "Klasör seçimi."
        If ActivLang = "vi" Then Lang_FolderSelect = "Chọn thư mục."
    End Sub

End Module
