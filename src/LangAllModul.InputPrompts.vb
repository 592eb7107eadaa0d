' Supplies the user-facing text for several prompts and messages in the active language, with one
' Private Sub per message. Each routine compares the language code in ActivLang against the same
' thirteen codes (ru, en, zh-TW, cs, de, fr, it, hi, pl, sr, es, tr, vi) and stores the matching
' text in its own Lang_ value, which other code then reads. ActivLang has to be set before any
' routine runs, and the routines must run again whenever ActivLang changes. A code outside the
' list assigns nothing, so the Lang_ value keeps whatever it held before the call. The routines
' share no state with each other, so they can run in any order.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_BezLayer, the label meaning "without layer". The tests are separate If statements
    ''' rather than ElseIf, so all thirteen comparisons run on every call. Because the codes are
    ''' distinct, at most one of them assigns. Example: ActivLang = "fr" matches only the sixth test
    ''' and yields "Sans calque".
    ''' </summary>
    Private Sub GetBezLayer()

        ' The test is whole-string equality on ActivLang. A regional code such as "ru-RU"
        ' therefore matches none of these lines, and Lang_BezLayer stays unchanged.
        If ActivLang = "ru" Then Lang_BezLayer = "Без слоя"

        If ActivLang = "en" Then Lang_BezLayer = "Without layer"

        ' zh-TW is the only code here with a region suffix, so the full five-character code must
        ' match exactly.
        If ActivLang = "zh-TW" Then Lang_BezLayer = "無圖層"

        If ActivLang = "cs" Then Lang_BezLayer = "Bez vrstvy"

        If ActivLang = "de" Then Lang_BezLayer = "Ohne Layer"

        If ActivLang = "fr" Then Lang_BezLayer = "Sans calque"

        If ActivLang = "it" Then Lang_BezLayer = "Senza layer"

        If ActivLang = "hi" Then Lang_BezLayer = "लेयर के बिना"

        If ActivLang = "pl" Then Lang_BezLayer = "Bez warstwy"

        If ActivLang = "sr" Then Lang_BezLayer = "Без слоја"

        If ActivLang = "es" Then Lang_BezLayer = "Sin capa"

        If ActivLang = "tr" Then Lang_BezLayer = "Katman olmadan"

        If ActivLang = "vi" Then Lang_BezLayer = "Không có lớp"

    End Sub

    ''' <summary>
    ''' Sets Lang_BuferPusto, the message shown when the clipboard is empty. Example: ActivLang =
    ''' "de" gives "Zwischenablage leer!". An unsupported code such as "pt" leaves the text the
    ''' field already held, or its initial value if no earlier call set it.
    ''' </summary>
    Private Sub GetBuferPusto()

        If ActivLang = "ru" Then Lang_BuferPusto = "Буфер обмена пуст!"

        If ActivLang = "en" Then Lang_BuferPusto = "Clipboard empty!"

        If ActivLang = "zh-TW" Then Lang_BuferPusto = "剪貼簿為空！"

        If ActivLang = "cs" Then Lang_BuferPusto = "Schránka je prázdná!"

        If ActivLang = "de" Then Lang_BuferPusto = "Zwischenablage leer!"

        If ActivLang = "fr" Then Lang_BuferPusto = "Presse-papiers vide!"

        If ActivLang = "it" Then Lang_BuferPusto = "Appunti vuoti!"

        If ActivLang = "hi" Then Lang_BuferPusto = "क्लिपबोर्ड खाली है!"

        If ActivLang = "pl" Then Lang_BuferPusto = "Schowek jest pusty!"

        If ActivLang = "sr" Then Lang_BuferPusto = "Клипборд је празан!"

        If ActivLang = "es" Then Lang_BuferPusto = "¡Portapapeles vacío!"

        If ActivLang = "tr" Then Lang_BuferPusto = "Pano boş!"

        If ActivLang = "vi" Then Lang_BuferPusto = "Bộ nhớ tạm trống!"

    End Sub

    ''' <summary>
    ''' Sets Lang_InputChislo, the prompt asking for a number or a word meaning "different". The
    ''' quoted word is itself translated, so the prompt shows 'Verschieden' under "de" and 'Khác'
    ''' under "vi".
    ''' </summary>
    Private Sub GetInputChislo()

        If ActivLang = "ru" Then Lang_InputChislo = "Введите число или 'Различные'"

        If ActivLang = "en" Then Lang_InputChislo = "Enter a number or 'Different'"

        If ActivLang = "zh-TW" Then Lang_InputChislo = "輸入數字或「不同」"

        If ActivLang = "cs" Then Lang_InputChislo = "Zadejte číslo nebo 'Různé'"

        If ActivLang = "de" Then Lang_InputChislo = "Zahl oder 'Verschieden' eingeben"

        If ActivLang = "fr" Then Lang_InputChislo = "Entrez un nombre ou 'Différent'"

        If ActivLang = "it" Then Lang_InputChislo = "Inserisci un numero o 'Diverso'"

        If ActivLang = "hi" Then Lang_InputChislo = "संख्या या 'भिन्न' दर्ज करें"

        If ActivLang = "pl" Then Lang_InputChislo = "Wprowadź liczbę lub 'Różne'"

        If ActivLang = "sr" Then Lang_InputChislo = "Унесите број или 'Различито'"

        If ActivLang = "es" Then Lang_InputChislo = "Ingrese un número o 'Diferente'"

        If ActivLang = "tr" Then Lang_InputChislo = "Bir sayı veya 'Farklı' girin"

        If ActivLang = "vi" Then Lang_InputChislo = "Nhập số hoặc 'Khác'"

    End Sub

    ''' <summary>
    ''' Sets Lang_InterNameProfil, the prompt for naming a new profile. It only writes the field and
    ''' never displays the prompt or reads a reply itself.
    ''' </summary>
    Private Sub GetInterNameProfil()

        If ActivLang = "ru" Then Lang_InterNameProfil = "Введите имя нового профиля"

        If ActivLang = "en" Then Lang_InterNameProfil = "Enter name new profile"

        If ActivLang = "zh-TW" Then Lang_InterNameProfil = "輸入新設定檔名稱"

        If ActivLang = "cs" Then Lang_InterNameProfil = "Zadejte název nového profilu"

        If ActivLang = "de" Then Lang_InterNameProfil = "Namen des neuen Profils eingeben"

        If ActivLang = "fr" Then Lang_InterNameProfil = "Entrez le nom du nouveau profil"

        If ActivLang = "it" Then Lang_InterNameProfil = "Inserisci nome nuovo profilo"

        If ActivLang = "hi" Then Lang_InterNameProfil = "नई प्रोफ़ाइल का नाम दर्ज करें"

        If ActivLang = "pl" Then Lang_InterNameProfil = "Wprowadź nazwę nowego profilu"

        If ActivLang = "sr" Then Lang_InterNameProfil = "Унесите назив новог профила"

        If ActivLang = "es" Then Lang_InterNameProfil = "Ingrese el nombre del nuevo perfil"

        If ActivLang = "tr" Then Lang_InterNameProfil = "Yeni profil adını girin"

        If ActivLang = "vi" Then Lang_InterNameProfil = "Nhập tên hồ sơ mới"

    End Sub

    ''' <summary>
    ''' Sets Lang_SelectNameTemplate, the prompt for naming a new template. Example: ActivLang =
    ''' "en" gives "Enter name for new template", and "es" gives the longest variant, "Ingrese el
    ''' nombre para la nueva plantilla".
    ''' </summary>
    Private Sub GetSelectNameTemplate()

        If ActivLang = "ru" Then Lang_SelectNameTemplate = "Введите название нового шаблона"

        If ActivLang = "en" Then Lang_SelectNameTemplate = "Enter name for new template"

        If ActivLang = "zh-TW" Then Lang_SelectNameTemplate = "輸入新範本名稱"

        If ActivLang = "cs" Then Lang_SelectNameTemplate = "Zadejte název nové šablony"

        If ActivLang = "de" Then Lang_SelectNameTemplate = "Namen für neue Vorlage eingeben"

        If ActivLang = "fr" Then Lang_SelectNameTemplate = "Entrez le nom du nouveau modèle"

        If ActivLang = "it" Then Lang_SelectNameTemplate = "Inserisci nome per nuovo modello"

        If ActivLang = "hi" Then Lang_SelectNameTemplate = "नए टेम्पलेट के लिए नाम दर्ज करें"

        If ActivLang = "pl" Then Lang_SelectNameTemplate = "Wprowadź nazwę nowego szablonu"

        If ActivLang = "sr" Then Lang_SelectNameTemplate = "Унесите назив за нови шаблон"

        If ActivLang = "es" Then Lang_SelectNameTemplate = "Ingrese el nombre para la nueva plantilla"

        If ActivLang = "tr" Then Lang_SelectNameTemplate = "Yeni şablon için ad girin"

        If ActivLang = "vi" Then Lang_SelectNameTemplate = "Nhập tên cho mẫu mới"

    End Sub

    ''' <summary>
    ''' Sets Lang_Vkladka, the single word for a tab. Both "cs" and "pl" produce "Karta", so the
    ''' resulting string alone does not show which of those two languages is active.
    ''' </summary>
    Private Sub GetVkladka()

        If ActivLang = "ru" Then Lang_Vkladka = "Вкладка"

        If ActivLang = "en" Then Lang_Vkladka = "Tab"

        If ActivLang = "zh-TW" Then Lang_Vkladka = "標籤"

        If ActivLang = "cs" Then Lang_Vkladka = "Karta"

        If ActivLang = "de" Then Lang_Vkladka = "Registerkarte"

        If ActivLang = "fr" Then Lang_Vkladka = "Onglet"

        If ActivLang = "it" Then Lang_Vkladka = "Scheda"

        If ActivLang = "hi" Then Lang_Vkladka = "टैब"

        ' Matches the cs text above. Keeping a separate line for each language lets either
        ' translation change without affecting the other.
        If ActivLang = "pl" Then Lang_Vkladka = "Karta"

        If ActivLang = "sr" Then Lang_Vkladka = "Картица"

        If ActivLang = "es" Then Lang_Vkladka = "Pestaña"

        If ActivLang = "tr" Then Lang_Vkladka = "Sekme"

        If ActivLang = "vi" Then Lang_Vkladka = "Thẻ"

    End Sub

    ''' <summary>
    ''' Sets Lang_VkluchitViewports, the label for enabling viewports. Example: ActivLang = "tr"
    ''' gives "Görünüm pencerelerini etkinleştir", at 33 characters the longest of the thirteen
    ''' texts.
    ''' </summary>
    Private Sub GetVkluchitViewports()

        If ActivLang = "ru" Then Lang_VkluchitViewports = "Включить видовые экраны"

        If ActivLang = "en" Then Lang_VkluchitViewports = "Enable viewports"

        If ActivLang = "zh-TW" Then Lang_VkluchitViewports = "啟用視埠"

        If ActivLang = "cs" Then Lang_VkluchitViewports = "Zapnout výřezy"

        If ActivLang = "de" Then Lang_VkluchitViewports = "Ansichtsfenster aktivieren"

        If ActivLang = "fr" Then Lang_VkluchitViewports = "Activer les fenêtres"

        If ActivLang = "it" Then Lang_VkluchitViewports = "Abilita viewport"

        If ActivLang = "hi" Then Lang_VkluchitViewports = "व्यूपोर्ट सक्षम करें"

        If ActivLang = "pl" Then Lang_VkluchitViewports = "Włącz okna widokowe"

        If ActivLang = "sr" Then Lang_VkluchitViewports = "Укључи приказе"

        If ActivLang = "es" Then Lang_VkluchitViewports = "Activar viewports"

        If ActivLang = "tr" Then Lang_VkluchitViewports = "Görünüm pencerelerini etkinleştir"

        If ActivLang = "vi" Then Lang_VkluchitViewports = "Bật cổng nhìn"

    End Sub

    ''' <summary>
    ''' Sets Lang_EstNewVersion, the notice that a newer program version is available. This routine
    ''' only picks the wording and performs no version check.
    ''' </summary>
    Private Sub GetEstNewVersion()

        If ActivLang = "ru" Then Lang_EstNewVersion = "Внимание ! Доступна новая версия программы."

        If ActivLang = "en" Then Lang_EstNewVersion = "Attention! A new version of the program is available."

        If ActivLang = "zh-TW" Then Lang_EstNewVersion = "注意！程式有新版本可用。"

        If ActivLang = "cs" Then Lang_EstNewVersion = "Pozor! Je k dispozici nová verze programu."

        If ActivLang = "de" Then Lang_EstNewVersion = "Achtung! Eine neue Version des Programms ist verfügbar."

        If ActivLang = "fr" Then Lang_EstNewVersion = "Attention ! Une nouvelle version du programme est disponible."

        If ActivLang = "it" Then Lang_EstNewVersion = "Attenzione! È disponibile una nuova versione del programma."

        If ActivLang = "hi" Then Lang_EstNewVersion = "ध्यान दें! प्रोग्राम का नया संस्करण उपलब्ध है।"

        If ActivLang = "pl" Then Lang_EstNewVersion = "Uwaga! Dostępna jest nowa wersja programu."

        If ActivLang = "sr" Then Lang_EstNewVersion = "Пажња! Доступна је нова верзија програма."

        If ActivLang = "es" Then Lang_EstNewVersion = "¡Atención! Hay una nueva versión del programa disponible."

        If ActivLang = "tr" Then Lang_EstNewVersion = "Dikkat! Programın yeni bir sürümü mevcut."

        If ActivLang = "vi" Then Lang_EstNewVersion = "Chú ý! Đã có phiên bản mới của chương trình."

    End Sub

    ''' <summary>
    ''' Sets Lang_UncraunPage, the warning that not every page was calculated. Each text pairs an
    ''' attention word with a warning word, for example "Achtung! Warnung." under "de", followed by
    ''' the statement itself.
    ''' </summary>
    Private Sub GetUncraunPage()

        If ActivLang = "ru" Then Lang_UncraunPage = "Внимание ! Предупреждение. Расчет не всех страниц !"

        If ActivLang = "en" Then Lang_UncraunPage = "Attention! Warning. Not all pages are calculated!"

        If ActivLang = "zh-TW" Then Lang_UncraunPage = "注意！警告。並非所有頁面都已計算！"

        If ActivLang = "cs" Then Lang_UncraunPage = "Pozor! Varování. Ne všechny stránky jsou vypočteny!"

        If ActivLang = "de" Then Lang_UncraunPage = "Achtung! Warnung. Nicht alle Seiten wurden berechnet!"

        If ActivLang = "fr" Then Lang_UncraunPage = "Attention! Avertissement. Toutes les pages ne sont pas calculées!"

        If ActivLang = "it" Then Lang_UncraunPage = "Attenzione! Avviso. Non tutte le pagine sono state calcolate!"

        If ActivLang = "hi" Then Lang_UncraunPage = "ध्यान दें! चेतावनी। सभी पृष्ठों की गणना नहीं की गई है!"

        If ActivLang = "pl" Then Lang_UncraunPage = "Uwaga! Ostrzeżenie. Nie wszystkie strony zostały obliczone!"

        If ActivLang = "sr" Then Lang_UncraunPage = "Пажња! Упозорење. Нису све странице израчунате!"

        If ActivLang = "es" Then Lang_UncraunPage = "¡Atención! Advertencia. ¡No todas las páginas están calculadas!"

        If ActivLang = "tr" Then Lang_UncraunPage = "Dikkat! Uyarı. Tüm sayfalar hesaplanmadı!"

        If ActivLang = "vi" Then Lang_UncraunPage = "Chú ý! Cảnh báo. Không phải tất cả các trang đều được tính toán!"

    End Sub

    ''' <summary>
    ''' Sets Lang_NeUnicalName, a three-sentence message saying that duplicate names were found in a
    ''' table, that this is not allowed, and that unique names must be created. The routine supplies
    ''' only the wording and checks for no duplicates itself.
    ''' </summary>
    Private Sub GetNeUnicalName()

        If ActivLang = "ru" Then Lang_NeUnicalName = "В таблице найдены одинаковые Имена. Это недопустимо. Создайте уникальные Имя."

        If ActivLang = "en" Then Lang_NeUnicalName = "Duplicate Names found in table. This is not allowed. Create unique Names."

        If ActivLang = "zh-TW" Then Lang_NeUnicalName = "表格中發現重複的名稱。這是不允許的。請建立唯一的名稱。"

        If ActivLang = "cs" Then Lang_NeUnicalName = "V tabulce byly nalezeny duplicitní názvy. To není povoleno. Vytvořte jedinečné názvy."

        If ActivLang = "de" Then Lang_NeUnicalName = "Doppelte Namen in Tabelle gefunden. Dies ist nicht erlaubt. Erstellen Sie eindeutige Namen."

        If ActivLang = "fr" Then Lang_NeUnicalName = "Des noms en double ont été trouvés dans le tableau. Ce n'est pas autorisé. Créez des noms uniques."

        If ActivLang = "it" Then Lang_NeUnicalName = "Nomi duplicati trovati nella tabella. Questo non è consentito. Crea nomi unici."

        If ActivLang = "hi" Then Lang_NeUnicalName = "तालिका में डुप्लिकेट नाम मिले। यह अनुमत नहीं है। अद्वितीय नाम बनाएं।"

        If ActivLang = "pl" Then Lang_NeUnicalName = "Znaleziono zduplikowane nazwy w tabeli. To jest niedozwolone. Utwórz unikalne nazwy."

        If ActivLang = "sr" Then Lang_NeUnicalName = "Пронађени су дупликати назива у табели. То није дозвољено. Направите јединствене називе."

        If ActivLang = "es" Then Lang_NeUnicalName = "Se encontraron nombres duplicados en la tabla. Esto no está permitido. Cree nombres únicos."

        If ActivLang = "tr" Then Lang_NeUnicalName = "Tabloda yinelenen adlar bulundu. Buna izin verilmez. Benzersiz adlar oluşturun."

        ' This is the last test. If ActivLang matches none of the thirteen codes, execution
        ' reaches End Sub with Lang_NeUnicalName untouched, so readers of the field see its
        ' earlier text rather than an error.
        If ActivLang = "vi" Then Lang_NeUnicalName = "Tìm thấy tên trùng lặp trong bảng. Điều này không được phép. Tạo tên duy nhất."

    End Sub

End Module
