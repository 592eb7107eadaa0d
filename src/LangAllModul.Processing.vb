' Supplies the translated text for page processing, its interruption and stop, the processed-page
' count, the single-page and orientation labels, and the prompts to open an item, a CAD program or
' a folder. Each private Sub reads the shared ActivLang code and writes exactly one matching
' module-level Lang_ field. ActivLang must therefore be set before a Sub runs, and the field only
' reflects the current language after that Sub has run. The Subs depend on nothing but ActivLang
' and their own field, so they can be called in any order. Every Sub tests the same thirteen
' language codes.
Partial Public Module LangAllModul


    ''' <summary>
    ''' Fills Lang_ProcessParamPage with the label for handling page parameters in the active
    ''' language. Being Private, it can only be reached from code inside the LangAllModul partial
    ''' module.
    ''' </summary>
    Private Sub GetProcessParamPage()
        ' Codes are tested from top to bottom, and the colon-joined Return leaves at the first
        ' match. With ActivLang set to "de", for example, the ru, en, zh-TW and cs tests fail and
        ' the fifth test assigns "Seitenparameter verarbeiten".
        If ActivLang = "ru" Then Lang_ProcessParamPage = "Обработка параметров страниц" : Return
        If ActivLang = "en" Then Lang_ProcessParamPage = "Processing page parameters" : Return
        ' The code carries a region part, so a bare "zh" or a lower-case variant is not this code
        ' and falls through.
        If ActivLang = "zh-TW" Then Lang_ProcessParamPage = "處理頁面參數" : Return
        If ActivLang = "cs" Then Lang_ProcessParamPage = "Zpracování parametrů stránky" : Return
        If ActivLang = "de" Then Lang_ProcessParamPage = "Seitenparameter verarbeiten" : Return
        If ActivLang = "fr" Then Lang_ProcessParamPage = "Traitement des paramètres de page" : Return
        If ActivLang = "it" Then Lang_ProcessParamPage = "Elaborazione parametri pagina" : Return
        If ActivLang = "hi" Then Lang_ProcessParamPage = "पृष्ठ पैरामीटर संसाधित करना" : Return
        If ActivLang = "pl" Then Lang_ProcessParamPage = "Przetwarzanie parametrów strony" : Return
        If ActivLang = "sr" Then Lang_ProcessParamPage = "Обрада параметара странице" : Return
        If ActivLang = "es" Then Lang_ProcessParamPage = "Procesando parámetros de página" : Return
        If ActivLang = "tr" Then Lang_ProcessParamPage = "Sayfa parametreleri işleniyor" : Return
        ' No line follows the vi test. For any unlisted code, such as "ja", an empty string or
        ' Nothing, the Sub ends without assigning, and the field keeps its previous value, which
        ' is Nothing if it was never set.
        If ActivLang = "vi" Then Lang_ProcessParamPage = "Đang xử lý thông số trang" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_ProcessPrervan with the message that the user interrupted processing. Unlike the
    ''' short labels, every translation is a complete sentence with its own closing punctuation,
    ''' including the ideographic full stop in zh-TW and the danda in hi.
    ''' </summary>
    Private Sub GetProcessPrervan()
        If ActivLang = "ru" Then Lang_ProcessPrervan = "Обработка прервана пользователем." : Return
        If ActivLang = "en" Then Lang_ProcessPrervan = "Processing was interrupted by user." : Return
        If ActivLang = "zh-TW" Then Lang_ProcessPrervan = "處理被使用者中斷。" : Return
        If ActivLang = "cs" Then Lang_ProcessPrervan = "Zpracování bylo přerušeno uživatelem." : Return
        If ActivLang = "de" Then Lang_ProcessPrervan = "Verarbeitung wurde vom Benutzer unterbrochen." : Return
        If ActivLang = "fr" Then Lang_ProcessPrervan = "Le traitement a été interrompu par l'utilisateur." : Return
        If ActivLang = "it" Then Lang_ProcessPrervan = "Elaborazione interrotta dall'utente." : Return
        If ActivLang = "hi" Then Lang_ProcessPrervan = "प्रक्रिया उपयोगकर्ता द्वारा बाधित की गई।" : Return
        If ActivLang = "pl" Then Lang_ProcessPrervan = "Przetwarzanie zostało przerwane przez użytkownika." : Return
        If ActivLang = "sr" Then Lang_ProcessPrervan = "Обрада је прекинута од стране корисника." : Return
        If ActivLang = "es" Then Lang_ProcessPrervan = "El procesamiento fue interrumpido por el usuario." : Return
        If ActivLang = "tr" Then Lang_ProcessPrervan = "İşlem kullanıcı tarafından kesildi." : Return
        If ActivLang = "vi" Then Lang_ProcessPrervan = "Quá trình xử lý bị người dùng gián đoạn." : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_ProcessEndPage with a page-count caption. Each text ends in " -" with no trailing
    ''' space, so whatever is appended sits directly after the dash: "Pages processed -" &amp; "12"
    ''' yields "Pages processed -12".
    ''' </summary>
    Private Sub GetProcessEndPage()
        If ActivLang = "ru" Then Lang_ProcessEndPage = "Обработано страниц -" : Return
        If ActivLang = "en" Then Lang_ProcessEndPage = "Pages processed -" : Return
        If ActivLang = "zh-TW" Then Lang_ProcessEndPage = "已處理頁面 -" : Return
        If ActivLang = "cs" Then Lang_ProcessEndPage = "Zpracováno stránek -" : Return
        If ActivLang = "de" Then Lang_ProcessEndPage = "Verarbeitete Seiten -" : Return
        If ActivLang = "fr" Then Lang_ProcessEndPage = "Pages traitées -" : Return
        If ActivLang = "it" Then Lang_ProcessEndPage = "Pagine elaborate -" : Return
        If ActivLang = "hi" Then Lang_ProcessEndPage = "संसाधित पृष्ठ -" : Return
        If ActivLang = "pl" Then Lang_ProcessEndPage = "Przetworzone strony -" : Return
        If ActivLang = "sr" Then Lang_ProcessEndPage = "Обрађене странице -" : Return
        If ActivLang = "es" Then Lang_ProcessEndPage = "Páginas procesadas -" : Return
        If ActivLang = "tr" Then Lang_ProcessEndPage = "İşlenen sayfa -" : Return
        If ActivLang = "vi" Then Lang_ProcessEndPage = "Trang đã xử lý -" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_OnePage with the single-page label. It has the same thirteen codes in the same
    ''' order as the other Subs, so adding a language means adding a line to each Sub separately.
    ''' </summary>
    Private Sub GetOnePage()
        If ActivLang = "ru" Then Lang_OnePage = "Одна страница" : Return
        If ActivLang = "en" Then Lang_OnePage = "One Page" : Return
        If ActivLang = "zh-TW" Then Lang_OnePage = "單頁" : Return
        If ActivLang = "cs" Then Lang_OnePage = "Jedna stránka" : Return
        If ActivLang = "de" Then Lang_OnePage = "Eine Seite" : Return
        If ActivLang = "fr" Then Lang_OnePage = "Une page" : Return
        If ActivLang = "it" Then Lang_OnePage = "Una pagina" : Return
        If ActivLang = "hi" Then Lang_OnePage = "एक पृष्ठ" : Return
        If ActivLang = "pl" Then Lang_OnePage = "Jedna strona" : Return
        If ActivLang = "sr" Then Lang_OnePage = "Једна страница" : Return
        If ActivLang = "es" Then Lang_OnePage = "Una página" : Return
        If ActivLang = "tr" Then Lang_OnePage = "Tek sayfa" : Return
        If ActivLang = "vi" Then Lang_OnePage = "Một trang" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_Orientacia with the orientation label. The fr and en texts are the identical word
    ''' but are separate assignments, so editing one leaves the other unchanged.
    ''' </summary>
    Private Sub GetOrientacia()
        If ActivLang = "ru" Then Lang_Orientacia = "Ориентация" : Return
        If ActivLang = "en" Then Lang_Orientacia = "Orientation" : Return
        If ActivLang = "zh-TW" Then Lang_Orientacia = "方向" : Return
        If ActivLang = "cs" Then Lang_Orientacia = "Orientace" : Return
        If ActivLang = "de" Then Lang_Orientacia = "Ausrichtung" : Return
        If ActivLang = "fr" Then Lang_Orientacia = "Orientation" : Return
        If ActivLang = "it" Then Lang_Orientacia = "Orientamento" : Return
        If ActivLang = "hi" Then Lang_Orientacia = "अभिविन्यास" : Return
        If ActivLang = "pl" Then Lang_Orientacia = "Orientacja" : Return
        If ActivLang = "sr" Then Lang_Orientacia = "Оријентација" : Return
        If ActivLang = "es" Then Lang_Orientacia = "Orientación" : Return
        If ActivLang = "tr" Then Lang_Orientacia = "Yön" : Return
        If ActivLang = "vi" Then Lang_Orientacia = "Hướng" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_ProcessStop with a stop notice. All thirteen texts end in the same run of eight
    ''' periods, so only the leading word differs between languages.
    ''' </summary>
    Private Sub GetProcessStop()
        If ActivLang = "ru" Then Lang_ProcessStop = "Остановка........" : Return
        If ActivLang = "en" Then Lang_ProcessStop = "Stop........" : Return
        If ActivLang = "zh-TW" Then Lang_ProcessStop = "停止........" : Return
        If ActivLang = "cs" Then Lang_ProcessStop = "Zastavení........" : Return
        If ActivLang = "de" Then Lang_ProcessStop = "Stopp........" : Return
        If ActivLang = "fr" Then Lang_ProcessStop = "Arrêt........" : Return
        If ActivLang = "it" Then Lang_ProcessStop = "Stop........" : Return
        If ActivLang = "hi" Then Lang_ProcessStop = "रोकें........" : Return
        If ActivLang = "pl" Then Lang_ProcessStop = "Zatrzymaj........" : Return
        If ActivLang = "sr" Then Lang_ProcessStop = "Заустави........" : Return
        If ActivLang = "es" Then Lang_ProcessStop = "Detener........" : Return
        If ActivLang = "tr" Then Lang_ProcessStop = "Dur........" : Return
        If ActivLang = "vi" Then Lang_ProcessStop = "Dừng........" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_StopAfterClose with a sentence that, in every language, announces stopping before
    ''' the file is closed, whatever the field name suggests.
    ''' </summary>
    Private Sub GetStopAfterClose()
        If ActivLang = "ru" Then Lang_StopAfterClose = "Остановка перед закрытием файла." : Return
        If ActivLang = "en" Then Lang_StopAfterClose = "Stopping before closing the file." : Return
        If ActivLang = "zh-TW" Then Lang_StopAfterClose = "關閉檔案前停止。" : Return
        If ActivLang = "cs" Then Lang_StopAfterClose = "Zastavení před zavřením souboru." : Return
        If ActivLang = "de" Then Lang_StopAfterClose = "Stopp vor dem Schließen der Datei." : Return
        If ActivLang = "fr" Then Lang_StopAfterClose = "Arrêt avant la fermeture du fichier." : Return
        If ActivLang = "it" Then Lang_StopAfterClose = "Arresto prima di chiudere il file." : Return
        If ActivLang = "hi" Then Lang_StopAfterClose = "फाइल बंद करने से पहले रोकें।" : Return
        If ActivLang = "pl" Then Lang_StopAfterClose = "Zatrzymanie przed zamknięciem pliku." : Return
        If ActivLang = "sr" Then Lang_StopAfterClose = "Заустављање пре затварања датотеке." : Return
        If ActivLang = "es" Then Lang_StopAfterClose = "Deteniendo antes de cerrar el archivo." : Return
        If ActivLang = "tr" Then Lang_StopAfterClose = "Dosyayı kapatmadan önce durduruluyor." : Return
        If ActivLang = "vi" Then Lang_StopAfterClose = "Dừng trước khi đóng file." : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_Open with a bare verb that has no punctuation. This makes it usable on its own,
    ''' unlike the question texts set by the following Subs.
    ''' </summary>
    Private Sub GetOpen()
        If ActivLang = "ru" Then Lang_Open = "Открыть" : Return
        If ActivLang = "en" Then Lang_Open = "Open" : Return
        If ActivLang = "zh-TW" Then Lang_Open = "開啟" : Return
        If ActivLang = "cs" Then Lang_Open = "Otevřít" : Return
        If ActivLang = "de" Then Lang_Open = "Öffnen" : Return
        If ActivLang = "fr" Then Lang_Open = "Ouvrir" : Return
        If ActivLang = "it" Then Lang_Open = "Apri" : Return
        If ActivLang = "hi" Then Lang_Open = "खोलें" : Return
        If ActivLang = "pl" Then Lang_Open = "Otwórz" : Return
        If ActivLang = "sr" Then Lang_Open = "Отвори" : Return
        If ActivLang = "es" Then Lang_Open = "Abrir" : Return
        If ActivLang = "tr" Then Lang_Open = "Aç" : Return
        If ActivLang = "vi" Then Lang_Open = "Mở" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_CADOpen with a yes/no question. "CAD" stays in Latin letters in every
    ''' translation, including zh-TW, hi and sr. Spacing before the question mark varies: ru, en and
    ''' fr put a space before "?", while zh-TW uses the full-width "？".
    ''' </summary>
    Private Sub GetCADOpen()
        ' The Cyrillic and Latin texts are in the same source file, so the file encoding has to
        ' preserve non-ASCII characters for these literals to display correctly.
        If ActivLang = "ru" Then Lang_CADOpen = "Открыть CAD программу ?" : Return
        If ActivLang = "en" Then Lang_CADOpen = "Open CAD program ?" : Return
        If ActivLang = "zh-TW" Then Lang_CADOpen = "開啟CAD程式？" : Return
        If ActivLang = "cs" Then Lang_CADOpen = "Otevřít CAD program?" : Return
        If ActivLang = "de" Then Lang_CADOpen = "CAD-Programm öffnen?" : Return
        If ActivLang = "fr" Then Lang_CADOpen = "Ouvrir le programme CAD ?" : Return
        If ActivLang = "it" Then Lang_CADOpen = "Aprire il programma CAD?" : Return
        If ActivLang = "hi" Then Lang_CADOpen = "CAD प्रोग्राम खोलें?" : Return
        If ActivLang = "pl" Then Lang_CADOpen = "Otworzyć program CAD?" : Return
        If ActivLang = "sr" Then Lang_CADOpen = "Отворити CAD програм?" : Return
        If ActivLang = "es" Then Lang_CADOpen = "¿Abrir programa CAD?" : Return
        If ActivLang = "tr" Then Lang_CADOpen = "CAD programı açılsın mı?" : Return
        If ActivLang = "vi" Then Lang_CADOpen = "Mở chương trình CAD?" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_OpenFolderVopros with a question offering to open a folder. Only the es text adds
    ''' an opening "¿", which is the same pattern as the other es questions.
    ''' </summary>
    Private Sub GetOpenFolderVopros()
        If ActivLang = "ru" Then Lang_OpenFolderVopros = "Открыть папку ?" : Return
        If ActivLang = "en" Then Lang_OpenFolderVopros = "Open folder ?" : Return
        If ActivLang = "zh-TW" Then Lang_OpenFolderVopros = "開啟資料夾？" : Return
        If ActivLang = "cs" Then Lang_OpenFolderVopros = "Otevřít složku?" : Return
        If ActivLang = "de" Then Lang_OpenFolderVopros = "Ordner öffnen?" : Return
        If ActivLang = "fr" Then Lang_OpenFolderVopros = "Ouvrir le dossier ?" : Return
        If ActivLang = "it" Then Lang_OpenFolderVopros = "Aprire la cartella?" : Return
        If ActivLang = "hi" Then Lang_OpenFolderVopros = "फ़ोल्डर खोलें?" : Return
        If ActivLang = "pl" Then Lang_OpenFolderVopros = "Otworzyć folder?" : Return
        If ActivLang = "sr" Then Lang_OpenFolderVopros = "Отворити фасциклу?" : Return
        If ActivLang = "es" Then Lang_OpenFolderVopros = "¿Abrir carpeta?" : Return
        If ActivLang = "tr" Then Lang_OpenFolderVopros = "Klasör açılsın mı?" : Return
        If ActivLang = "vi" Then Lang_OpenFolderVopros = "Mở thư mục?" : Return
    End Sub

    ''' <summary>
    ''' Fills Lang_OpenFolderNewFile with a question offering to open the new file's folder. The en
    ''' text has no space before "?", while the ru text keeps one, so the language affects the
    ''' spacing.
    ''' </summary>
    Private Sub GetOpenFolderNewFile()
        If ActivLang = "ru" Then Lang_OpenFolderNewFile = "Открыть папку нового файла ?" : Return
        If ActivLang = "en" Then Lang_OpenFolderNewFile = "Open new file folder?" : Return
        If ActivLang = "zh-TW" Then Lang_OpenFolderNewFile = "開啟新檔案資料夾？" : Return
        If ActivLang = "cs" Then Lang_OpenFolderNewFile = "Otevřít složku s novým souborem?" : Return
        If ActivLang = "de" Then Lang_OpenFolderNewFile = "Neuen Dateiordner öffnen?" : Return
        If ActivLang = "fr" Then Lang_OpenFolderNewFile = "Ouvrir le dossier du nouveau fichier ?" : Return
        If ActivLang = "it" Then Lang_OpenFolderNewFile = "Aprire la cartella del nuovo file?" : Return
        If ActivLang = "hi" Then Lang_OpenFolderNewFile = "नई फाइल फ़ोल्डर खोलें?" : Return
        If ActivLang = "pl" Then Lang_OpenFolderNewFile = "Otworzyć folder nowego pliku?" : Return
        If ActivLang = "sr" Then Lang_OpenFolderNewFile = "Отворити фасциклу нове датотеке?" : Return
        If ActivLang = "es" Then Lang_OpenFolderNewFile = "¿Abrir carpeta de nuevo archivo?" : Return
        If ActivLang = "tr" Then Lang_OpenFolderNewFile = "Yeni dosya klasörü açılsın mı?" : Return
        ' This is the last test. An ActivLang value not handled above leaves
        ' Lang_OpenFolderNewFile as it was, in the same way as every other Sub in this file.
        If ActivLang = "vi" Then Lang_OpenFolderNewFile = "Mở thư mục file mới?" : Return
    End Sub

End Module
