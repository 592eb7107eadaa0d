''' <summary>
''' Caption tables for FormTempNastrObshii: one shared read-only dictionary per control, keyed by
''' lowercase language code. Every table lists the same thirteen codes, including "ru". Adding a
''' language means adding its key to every table, or the missing controls show Russian.
''' </summary>
Public Class FormTempNastrObshiiLang

    ' Словари для всех текстовых элементов формы
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Общие настройки"},
        {"en", "General settings"},
        {"zh-tw", "一般設定"},
        {"cs", "Obecná nastavení"},
    {"de", "Allgemeine Einstellungen"},
    {"fr", "Paramètres généraux"},
    {"it", "Impostazioni generali"},
    {"hi", "सामान्य सेटिंग्स"},
    {"pl", "Ustawienia ogólne"},
        {"sr", "Opšta podešavanja"},
        {"es", "Configuración general"},
        {"tr", "Genel ayarlar"},
    {"vi", "Cài đặt chung"}
    }

    ''' <summary>
    ''' The strings are the same as FormTitle, but the tables are separate. Editing one leaves the
    ''' title and the TXT_Name label out of step.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Общие настройки"},
        {"en", "General settings"},
        {"zh-tw", "一般設定"},
        {"cs", "Obecná nastavení"},
    {"de", "Allgemeine Einstellungen"},
    {"fr", "Paramètres généraux"},
    {"it", "Impostazioni generali"},
    {"hi", "सामान्य सेटिंग्स"},
    {"pl", "Ustawienia ogólne"},
    {"sr", "Opšta podešavanja"},
    {"es", "Configuración general"},
        {"tr", "Genel ayarlar"},
    {"vi", "Cài đặt chung"}
    }

    ''' <summary>
    ''' TxtProfil feeds the TXT_Profil label in ApplyLanguage. With an unlisted code such as "pt",
    ''' GetTranslation misses the exact key and then finds "ru", so the label shows "Для каждого
    ''' Профиля" and is never left blank.
    ''' </summary>
    Private Shared ReadOnly TxtProfil As New Dictionary(Of String, String) From {
        {"ru", "Для каждого Профиля"},
        {"en", "For each Profile"},
        {"zh-tw", "每個設定檔"},
        {"cs", "Pro každý profil"},
    {"de", "Für jedes Profil"},
    {"fr", "Pour chaque profil"},
    {"it", "Per ogni profilo"},
    {"hi", "प्रत्येक प्रोफ़ाइल के लिए"},
    {"pl", "Dla każdego profilu"},
    {"sr", "Za svaki profil"},
    {"es", "Para cada perfil"},
        {"tr", "Her profil için"},
    {"vi", "Cho mỗi hồ sơ"}
    }

    ''' <summary>
    ''' The Default and Save captions are separate tables, so each button can be retranslated alone.
    ''' </summary>
    Private Shared ReadOnly ButtonDefault As New Dictionary(Of String, String) From {
        {"ru", "По умолчанию"},
        {"en", "Default"},
        {"zh-tw", "預設"},
        {"cs", "Výchozí"},
    {"de", "Standard"},
    {"fr", "Par défaut"},
    {"it", "Predefinito"},
    {"hi", "डिफ़ॉल्ट"},
    {"pl", "Domyślny"},
    {"sr", "Podrazumevano"},
    {"es", "Predeterminado"},
        {"tr", "Varsayılan"},
    {"vi", "Mặc định"}
    }

    ''' <summary>
    ''' Caption for Button_Save. With Lang "es" the exact key matches and "Guardar" is returned. If
    ''' "ES" reached GetTranslation unlowered, the case-sensitive lookup would miss and give
    ''' "Сохранить", so the lowering in ApplyLanguage matters for this table as for all the others.
    ''' </summary>
    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
        {"ru", "Сохранить"},
        {"en", "Save"},
        {"zh-tw", "儲存"},
        {"cs", "Uložit"},
    {"de", "Speichern"},
    {"fr", "Enregistrer"},
    {"it", "Salva"},
    {"hi", "सहेजें"},
    {"pl", "Zapisz"},
    {"sr", "Sačuvaj"},
    {"es", "Guardar"},
        {"tr", "Kaydet"},
    {"vi", "Lưu"}
    }

    ''' <summary>
    ''' TARGET is written in Latin capitals in every language, so the same token appears whatever
    ''' language is chosen.
    ''' </summary>
    Private Shared ReadOnly ButtonIspravitTARGET As New Dictionary(Of String, String) From {
        {"ru", "Исправить TARGET"},
        {"en", "Fix TARGET"},
        {"zh-tw", "修復 TARGET"},
        {"cs", "Opravit TARGET"},
    {"de", "TARGET reparieren"},
    {"fr", "Réparer TARGET"},
    {"it", "Ripara TARGET"},
    {"hi", "TARGET ठीक करें"},
    {"pl", "Napraw TARGET"},
    {"sr", "Popravi TARGET"},
    {"es", "Reparar TARGET"},
        {"tr", "TARGET'ı düzelt"},
    {"vi", "Sửa TARGET"}
    }

    ''' <summary>
    ''' "Not recommended to disable" is part of the caption text itself in every language, so it
    ''' shows on the form as written.
    ''' </summary>
    Private Shared ReadOnly CheckUpdateTablPrint As New Dictionary(Of String, String) From {
        {"ru", "Обновить таблицу печати при выборе шаблона. Не рекомендуется отключать"},
        {"en", "Update print table when selecting template. Not recommended to disable"},
        {"zh-tw", "選擇範本時更新列印表格。不建議停用"},
        {"cs", "Aktualizovat tiskovou tabulku při výběru šablony. Nedoporučuje se vypínat"},
    {"de", "Drucktabelle bei Auswahl der Vorlage aktualisieren. Nicht empfohlen zu deaktivieren"},
    {"fr", "Mettre à jour la table d'impression lors de la sélection du modèle. Déconseillé de désactiver"},
    {"it", "Aggiorna tabella di stampa quando si seleziona il modello. Non consigliato disabilitare"},
    {"hi", "टेम्पलेट चुनते समय प्रिंट तालिका अपडेट करें। अक्षम करने की अनुशंसा नहीं की जाती"},
    {"pl", "Aktualizuj tabelę drukowania przy wyborze szablonu. Nie zaleca się wyłączania"},
        {"sr", "Ažuriraj tabelu štampanja pri odabiru šablona. Ne preporučuje se isključivanje"},
        {"es", "Actualizar tabla de impresión al seleccionar plantilla. No se recomienda desactivar"},
        {"tr", "Şablon seçerken yazdırma tablosunu güncelle. Devre dışı bırakılması önerilmez"},
    {"vi", "Cập nhật bảng in khi chọn mẫu. Không khuyến nghị tắt"}
    }

    ''' <summary>
    ''' Caption for Check_OpenSpisokOpenFile. Only the caption text lives here. This class reads and
    ''' writes nothing but Text properties, so the checked state of the option is neither read nor
    ''' changed when the language is applied.
    ''' </summary>
    Private Shared ReadOnly CheckOpenSpisokOpenFile As New Dictionary(Of String, String) From {
        {"ru", "Открывать файлы при открытии сохранённого списка"},
        {"en", "Open files when opening saved list"},
        {"zh-tw", "開啟儲存清單時開啟檔案"},
        {"cs", "Otevírat soubory při otevírání uloženého seznamu"},
    {"de", "Dateien beim Öffnen der gespeicherten Liste öffnen"},
    {"fr", "Ouvrir les fichiers lors de l'ouverture de la liste enregistrée"},
    {"it", "Apri file quando si apre l'elenco salvato"},
    {"hi", "सहेजी गई सूची खोलते समय फ़ाइलें खोलें"},
    {"pl", "Otwieraj pliki podczas otwierania zapisanej listy"},
    {"sr", "Otvaraj datoteke prilikom otvaranja sačuvane liste"},
    {"es", "Abrir archivos al abrir la lista guardada"},
        {"tr", "Kaydedilmiş listeyi açarken dosyaları aç"},
    {"vi", "Mở tệp khi mở danh sách đã lưu"}
    }

    ''' <summary>
    ''' Every entry is three phrases joined by " - ", with a short middle word ("для", "for",
    ''' "için") between them. Keeping that shape when editing one language keeps the captions
    ''' parallel across all thirteen.
    ''' </summary>
    Private Shared ReadOnly CheckZadanieVseOpenFile As New Dictionary(Of String, String) From {
        {"ru", "Делить на Задание - для - Во всех открытых документах"},
        {"en", "Divide into Task - for - In all open documents"},
        {"zh-tw", "劃分為任務 - 用於 - 在所有開啟的文件中"},
        {"cs", "Rozdělit na Úkol - pro - Ve všech otevřených dokumentech"},
    {"de", "Aufteilen in Aufgabe - für - In allen geöffneten Dokumenten"},
    {"fr", "Diviser en Tâche - pour - Dans tous les documents ouverts"},
    {"it", "Dividi in Attività - per - In tutti i documenti aperti"},
    {"hi", "कार्य में विभाजित करें - के लिए - सभी खुले दस्तावेज़ों में"},
    {"pl", "Podziel na Zadanie - dla - We wszystkich otwartych dokumentach"},
    {"sr", "Podeli na Zadatak - za - U svim otvorenim dokumentima"},
    {"es", "Dividir en Tarea - para - En todos los documentos abiertos"},
        {"tr", "Göreve böl - için - Tüm açık belgelerde"},
    {"vi", "Chia thành Nhiệm vụ - cho - Trong tất cả tài liệu đang mở"}
    }

    ''' <summary>
    ''' Every entry has two parts joined by " - ": a verb, then the action. It is assigned to
    ''' Check_PublishPrinter; for "it" the lookup returns "Usa - Pubblica su stampante", and for
    ''' "sr" it returns "Koristi - Objavi na štampaču".
    ''' </summary>
    Private Shared ReadOnly CheckPublishPrinter As New Dictionary(Of String, String) From {
        {"ru", "Использвать - Публикация на принтер"},
        {"en", "Use - Publish to printer"},
        {"zh-tw", "使用 - 發佈到印表機"},
        {"cs", "Použít - Publikovat na tiskárnu"},
    {"de", "Verwenden - Auf Drucker veröffentlichen"},
    {"fr", "Utiliser - Publier sur l'imprimante"},
    {"it", "Usa - Pubblica su stampante"},
    {"hi", "उपयोग करें - प्रिंटर पर प्रकाशित करें"},
    {"pl", "Użyj - Publikuj na drukarce"},
    {"sr", "Koristi - Objavi na štampaču"},
    {"es", "Usar - Publicar en impresora"},
        {"tr", "Kullan - Yazıcıda yayınla"},
    {"vi", "Sử dụng - Xuất bản lên máy in"}
    }

    ''' <summary>
    ''' Caption for Check_IgnorDublicatRamka. It names the print table, as CheckUpdateTablPrint
    ''' does, but the two dictionaries are independent. Changing how "print table" is worded in one
    ''' language means editing both tables, or the two check boxes will use different terms.
    ''' </summary>
    Private Shared ReadOnly CheckIgnorDublicatRamka As New Dictionary(Of String, String) From {
        {"ru", "Игнорировать дубликаты форматов при поиске в таблице печати"},
        {"en", "Ignore duplicate formats when searching in the print table"},
        {"zh-tw", "在列印表格中搜尋時忽略重複的格式"},
        {"cs", "Ignorovat duplicitní formáty při vyhledávání v tiskové tabulce"},
    {"de", "Doppelte Formate bei der Suche in der Drucktabelle ignorieren"},
    {"fr", "Ignorer les formats en double lors de la recherche dans la table d'impression"},
    {"it", "Ignora formati duplicati durante la ricerca nella tabella di stampa"},
    {"hi", "प्रिंट तालिका में खोजते समय डुप्लिकेट प्रारूपों को अनदेखा करें"},
    {"pl", "Ignoruj duplikaty formatów podczas wyszukiwania w tabeli drukowania"},
    {"sr", "Ignoriši duplikate formata pri pretrazi u tabeli štampanja"},
    {"es", "Ignorar formatos duplicados al buscar en la tabla de impresión"},
        {"tr", "Yazdırma tablosunda ararken yinelenen formatları yoksay"},
    {"vi", "Bỏ qua các định dạng trùng lặp khi tìm kiếm trong bảng in"}
    }

    ''' <summary>
    ''' Doubled quotes inside a VB string literal produce one quotation mark, so the caption shows
    ''' the word in quotes. Keep the doubling when editing, or the literal ends early and breaks the
    ''' file.
    ''' </summary>
    Private Shared ReadOnly CheckUchetMashtabDopusk As New Dictionary(Of String, String) From {
        {"ru", "Учитывать масштаб рамок в ""Допуск"""},
        {"en", "Take into account frame scale in ""Tolerance"""},
        {"zh-tw", "在 ""公差"" 中考慮框架比例"},
        {"cs", "Zohlednit měřítko rámečků v ""Tolerance"""},
    {"de", "Rahmenmaßstab in ""Toleranz"" berücksichtigen"},
    {"fr", "Prendre en compte l'échelle des cadres dans ""Tolérance"""},
    {"it", "Tenere conto della scala dei frame in ""Tolleranza"""},
    {"hi", """सहनशीलता"" में फ्रेम स्केल को ध्यान में रखें"},
    {"pl", "Uwzględnić skalę ramek w ""Tolerancja"""},
    {"sr", "Uzeti u obzir razmer okvira u ""Tolerancija"""},
    {"es", "Tener en cuenta la escala de los marcos en ""Tolerancia"""},
        {"tr", """Tolerans"" içinde çerçeve ölçeğini dikkate al"},
    {"vi", "Tính đến tỷ lệ khung trong ""Dung sai"""}
    }

    ''' <summary>
    ''' Every language whose script has letter case writes the word for turning viewports off in
    ''' capitals (ОТКЛЮЧЕНИЕ, DISABLE, KAPAT, TẮT). The zh-tw and hi entries have no case to use.
    ''' Each entry is two sentences, and each ends with its script's full stop.
    ''' </summary>
    Private Shared ReadOnly CheckAutoViewportOffOn As New Dictionary(Of String, String) From {
        {"ru", "Автоматическая подготовка листов - ОТКЛЮЧЕНИЕ вьюпортов. Увеличение скорости поиска в листах."},
        {"en", "Automatic sheet preparation - DISABLE viewports. Increased search speed in sheets."},
        {"zh-tw", "自動圖紙準備 - 停用視埠。提高圖紙中的搜尋速度。"},
        {"cs", "Automatická příprava výkresů - VYPNUTÍ výřezů. Zvýšení rychlosti vyhledávání ve výkresech."},
    {"de", "Automatische Blattvorbereitung - Viewports AUSSCHALTEN. Erhöhte Suchgeschwindigkeit in Blättern."},
    {"fr", "Préparation automatique des feuilles - DÉSACTIVATION des viewports. Augmentation de la vitesse de recherche dans les feuilles."},
    {"it", "Preparazione automatica dei fogli - DISATTIVAZIONE dei viewport. Maggiore velocità di ricerca nei fogli."},
    {"hi", "स्वचालित शीट तैयारी - व्यूपोर्ट बंद करें। शीट में खोज गति में वृद्धि।"},
    {"pl", "Automatyczne przygotowanie arkuszy - WYŁĄCZENIE viewportów. Zwiększona prędkość wyszukiwania w arkuszach."},
    {"sr", "Automatska priprema listova - ISKLJUČIVANJE vjuporta. Povećana brzina pretrage u listovima."},
    {"es", "Preparación automática de láminas - DESACTIVAR viewports. Mayor velocidad de búsqueda en láminas."},
        {"tr", "Otomatik sayfa hazırlığı - Viewport'ları KAPAT. Sayfalarda arama hızını artırır."},
    {"vi", "Chuẩn bị trang tự động - TẮT viewport. Tăng tốc độ tìm kiếm trong các trang."}
    }

    ''' <summary>
    ''' Caption for Check_ProverkaOdinakovNomer. A key added here in uppercase, such as "De", would
    ''' never be found through ApplyLanguage, which lowers the code before every lookup. That
    ''' language would silently get the Russian text instead.
    ''' </summary>
    Private Shared ReadOnly CheckProverkaOdinakovNomer As New Dictionary(Of String, String) From {
        {"ru", "Проверка одинаковых номеров"},
        {"en", "Check for duplicate numbers"},
        {"zh-tw", "檢查重複的編號"},
        {"cs", "Kontrola duplicitních čísel"},
    {"de", "Prüfung auf doppelte Nummern"},
    {"fr", "Vérification des numéros en double"},
    {"it", "Controlla numeri duplicati"},
    {"hi", "डुप्लिकेट नंबरों की जाँच करें"},
    {"pl", "Sprawdź duplikaty numerów"},
    {"sr", "Provera duplih brojeva"},
    {"es", "Verificar números duplicados"},
        {"tr", "Yinelenen numaraları kontrol et"},
    {"vi", "Kiểm tra số trùng lặp"}
    }

    ''' <summary>
    ''' Holds only the bare verb ("Активировать", "Activate"). The same word begins
    ''' GroupPeredVidelit and GroupPosleVidelit, but each table has its own copy, so rewording the
    ''' verb here leaves those two group captions unchanged.
    ''' </summary>
    Private Shared ReadOnly CheckTablDragDropActiv As New Dictionary(Of String, String) From {
        {"ru", "Активировать"},
        {"en", "Activate"},
        {"zh-tw", "啟用"},
        {"cs", "Aktivovat"},
    {"de", "Aktivieren"},
    {"fr", "Activer"},
    {"it", "Attiva"},
    {"hi", "सक्रिय करें"},
    {"pl", "Aktywuj"},
    {"sr", "Aktiviraj"},
    {"es", "Activar"},
        {"tr", "Etkinleştir"},
    {"vi", "Kích hoạt"}
    }

    ''' <summary>
    ''' Caption for Check_VidelitPoslePoiska. For "zh-TW" passed to ApplyLanguage, the lowered key
    ''' "zh-tw" matches and the lookup returns "搜尋後自動突出顯示找到的格式". For "vi" it returns the Vietnamese
    ''' sentence as written.
    ''' </summary>
    Private Shared ReadOnly CheckVidelitPoslePoiska As New Dictionary(Of String, String) From {
        {"ru", "После поиска автоматически выделить найденные форматы"},
        {"en", "Automatically highlight found formats after search"},
        {"zh-tw", "搜尋後自動突出顯示找到的格式"},
        {"cs", "Po vyhledání automaticky zvýraznit nalezené formáty"},
    {"de", "Gefundene Formate nach der Suche automatisch hervorheben"},
    {"fr", "Surligner automatiquement les formats trouvés après la recherche"},
    {"it", "Evidenzia automaticamente i formati trovati dopo la ricerca"},
    {"hi", "खोज के बाद स्वचालित रूप से मिले प्रारूपों को हाइलाइट करें"},
    {"pl", "Automatycznie podświetl znalezione formaty po wyszukiwaniu"},
    {"sr", "Automatski istakni pronađene formate nakon pretrage"},
    {"es", "Resaltar automáticamente los formatos encontrados después de la búsqueda"},
        {"tr", "Aramadan sonra bulunan formatları otomatik olarak vurgula"},
    {"vi", "Tự động đánh dấu các định dạng tìm thấy sau khi tìm kiếm"}
    }

    ''' <summary>
    ''' Caption for Check_VidelitAddNomerList. The TxtVidelitAddNomerList table at the end of the
    ''' class feeds TXT_VidelitAddNomerList, which shares this name suffix. The two are looked up
    ''' and assigned by separate lines of ApplyLanguage, with nothing linking them.
    ''' </summary>
    Private Shared ReadOnly CheckVidelitAddNomerList As New Dictionary(Of String, String) From {
        {"ru", "Вписать номер"},
        {"en", "Insert number"},
        {"zh-tw", "插入編號"},
        {"cs", "Vložit číslo"},
    {"de", "Nummer einfügen"},
    {"fr", "Insérer un numéro"},
    {"it", "Inserisci numero"},
    {"hi", "नंबर डालें"},
    {"pl", "Wstaw numer"},
    {"sr", "Ubaci broj"},
    {"es", "Insertar número"},
        {"tr", "Numara ekle"},
    {"vi", "Chèn số"}
    }

    ''' <summary>
    ''' Caption for Check_VidelitZoomAll. If a key were removed from this table, GetTranslation
    ''' would fall back and show "Показать выделенное" for that language rather than an empty
    ''' caption.
    ''' </summary>
    Private Shared ReadOnly CheckVidelitZoomAll As New Dictionary(Of String, String) From {
        {"ru", "Показать выделенное"},
        {"en", "Show selected"},
        {"zh-tw", "顯示所選"},
        {"cs", "Zobrazit vybrané"},
    {"de", "Ausgewählte anzeigen"},
    {"fr", "Afficher la sélection"},
    {"it", "Mostra selezionati"},
    {"hi", "चयनित दिखाएँ"},
    {"pl", "Pokaż zaznaczone"},
    {"sr", "Prikaži odabrano"},
    {"es", "Mostrar seleccionados"},
        {"tr", "Seçili olanları göster"},
    {"vi", "Hiển thị đã chọn"}
    }

    ''' <summary>
    ''' "CAD" is kept in Latin letters in every entry here, as in CheckRazvernutWindowState and the
    ''' CAD radio tables, so that token reads the same whatever language is chosen. This table is
    ''' assigned to Check_RazvernutWindowAll.
    ''' </summary>
    Private Shared ReadOnly CheckRazvernutWindowAll As New Dictionary(Of String, String) From {
        {"ru", "Развернуть окно CAD если свёрнуто"},
        {"en", "Expand CAD window if minimized"},
        {"zh-tw", "如果最小化則展開 CAD 視窗"},
        {"cs", "Rozbalit okno CAD, pokud je minimalizováno"},
    {"de", "CAD-Fenster erweitern, wenn es minimiert ist"},
    {"fr", "Développer la fenêtre CAD si elle est réduite"},
    {"it", "Espandi la finestra CAD se minimizzata"},
    {"hi", "यदि न्यूनतम किया गया है तो CAD विंडो का विस्तार करें"},
    {"pl", "Rozwiń okno CAD, jeśli jest zminimalizowane"},
    {"sr", "Proširi CAD prozor ako je minimiziran"},
    {"es", "Expandir ventana CAD si está minimizada"},
    {"tr", "CAD penceresini simge durumunda ise genişlet"},
    {"vi", "Mở rộng cửa sổ CAD nếu bị thu nhỏ"}
    }

    ''' <summary>
    ''' Caption for Check_RazvernutWindowState. It uses the same "CAD" token as the table above, but
    ''' the two texts say different things (expand if minimized, or maximize before search), and
    ''' each is looked up on its own.
    ''' </summary>
    Private Shared ReadOnly CheckRazvernutWindowState As New Dictionary(Of String, String) From {
        {"ru", "Развернуть окно CAD во весь экран перед поиском"},
        {"en", "Maximize CAD window before search"},
        {"zh-tw", "搜尋前將 CAD 視窗最大化"},
        {"cs", "Maximalizovat okno CAD před vyhledáváním"},
    {"de", "CAD-Fenster vor der Suche maximieren"},
    {"fr", "Maximiser la fenêtre CAD avant la recherche"},
    {"it", "Massimizza la finestra CAD prima della ricerca"},
    {"hi", "खोज से पहले CAD विंडो को अधिकतम करें"},
    {"pl", "Maksymalizuj okno CAD przed wyszukiwaniem"},
    {"sr", "Maksimiziraj CAD prozor pre pretrage"},
    {"es", "Maximizar ventana CAD antes de la búsqueda"},
        {"tr", "Aramadan önce CAD penceresini büyüt"},
    {"vi", "Phóng to cửa sổ CAD trước khi tìm kiếm"}
    }

    ''' <summary>
    ''' Caption for Check_ZoomPrint. For "fr" the lookup returns "Zoomer le format avant
    ''' l'impression". The apostrophe needs no escaping inside a VB string literal; only the double
    ''' quote must be doubled.
    ''' </summary>
    Private Shared ReadOnly CheckZoomPrint As New Dictionary(Of String, String) From {
        {"ru", "Зуммировать формат перед печатью"},
        {"en", "Zoom format before printing"},
        {"zh-tw", "列印前縮放格式"},
        {"cs", "Přiblížit formát před tiskem"},
    {"de", "Format vor dem Drucken zoomen"},
    {"fr", "Zoomer le format avant l'impression"},
    {"it", "Zoom formato prima della stampa"},
    {"hi", "प्रिंट करने से पहले प्रारूप को ज़ूम करें"},
    {"pl", "Powiększ format przed drukowaniem"},
    {"sr", "Zumiraj format pre štampanja"},
    {"es", "Zoom al formato antes de imprimir"},
        {"tr", "Yazdırmadan önce formatı yakınlaştır"},
    {"vi", "Phóng to định dạng trước khi in"}
    }

    ''' <summary>
    ''' The command name is quoted with doubled quotes, as in the other quoted captions.
    ''' </summary>
    Private Shared ReadOnly CheckZoomPeredViborRamkoi As New Dictionary(Of String, String) From {
        {"ru", "Зуммировать перед поиском рамок при команде ""Выбрать рамкой"""},
        {"en", "Zoom before searching for frames with the ""Select by frame"" command"},
        {"zh-tw", "使用 ""按框架選擇"" 命令搜尋框架前縮放"},
        {"cs", "Přiblížit před hledáním rámečků příkazem ""Vybrat rámečkem"""},
    {"de", "Vor der Suche nach Rahmen mit dem Befehl ""Mit Rahmen auswählen"" zoomen"},
    {"fr", "Zoomer avant de rechercher des cadres avec la commande ""Sélectionner par cadre"""},
    {"it", "Zoom prima di cercare i frame con il comando ""Seleziona per frame"""},
    {"hi", " ""फ्रेम द्वारा चुनें"" कमांड के साथ फ्रेम खोजने से पहले ज़ूम करें"},
    {"pl", "Powiększ przed wyszukiwaniem ramek poleceniem ""Wybierz ramką"""},
    {"sr", "Zumiraj pre traženja okvira komandom ""Izaberi okvirom"""},
    {"es", "Zoom antes de buscar marcos con el comando ""Seleccionar por marco"""},
        {"tr", """Çerçeve ile seç"" komutu ile çerçeve aramadan önce yakınlaştır"},
    {"vi", "Phóng To trước khi tìm kiếm khung với lệnh ""Chọn bằng khung"""}
    }

    ''' <summary>
    ''' Same shape as CheckZoomPeredViborRamkoi, but a separate table for the second search command.
    ''' </summary>
    Private Shared ReadOnly CheckZOOMNaitiFormati As New Dictionary(Of String, String) From {
        {"ru", "Зуммировать перед поиском рамок при команде ""Найти все форматы"""},
        {"en", "Zoom before searching For frames With the ""Find all formats"" command"},
        {"zh-tw", "使用 ""尋找所有格式"" 命令搜尋框架前縮放"},
        {"cs", "Přiblížit před hledáním rámečků příkazem ""Najít všechny formáty"""},
    {"de", "Vor der Suche nach Rahmen mit dem Befehl ""Alle Formate finden"" zoomen"},
    {"fr", "Zoomer avant de rechercher des cadres avec la commande ""Trouver tous les formats"""},
    {"it", "Zoom prima di cercare i frame con il comando ""Trova tutti i formati"""},
    {"hi", " ""सभी प्रारूप खोजें"" कमांड के साथ फ्रेम खोजने से पहले ज़ूम करें"},
    {"pl", "Powiększ przed wyszukiwaniem ramek poleceniem ""Znajdź wszystkie formaty"""},
    {"sr", "Zumiraj pre traženja okvira komandom ""Pronađi sve formate"""},
    {"es", "Zoom antes de buscar marcos con el comando ""Encontrar todos los formatos"""},
        {"tr", """Tüm formatları bul"" komutu ile çerçeve aramadan önce yakınlaştır"},
    {"vi", "Phóng to trước khi tìm kiếm khung với lệnh ""Tìm tất cả định dạng"""}
    }

    ''' <summary>
    ''' This caption also carries the warning against turning the option off, in every language.
    ''' </summary>
    Private Shared ReadOnly CheckUstanovitVidSverhu As New Dictionary(Of String, String) From {
        {"ru", "Установить вид ""Сверху"" перед поиском рамок. Не рекомендуется отключать"},
        {"en", "Set view to ""Top"" before searching for frames. Not recommended to disable"},
        {"zh-tw", "搜尋框架前將視圖設定為 ""俯視""。不建議停用"},
        {"cs", "Nastavit pohled ""Shora"" před hledáním rámečků. Nedoporučuje se vypínat"},
    {"de", "Ansicht auf ""Oben"" vor der Rahmensuche einstellen. Nicht empfohlen zu deaktivieren"},
    {"fr", "Définir la vue sur ""Dessus"" avant de rechercher des cadres. Déconseillé de désactiver"},
    {"it", "Imposta la vista su ""Dall'alto"" prima di cercare i frame. Non consigliato disabilitare"},
    {"hi", "फ्रेम खोजने से पहले दृश्य को ""शीर्ष"" पर सेट करें। अक्षम करने की अनुशंसा नहीं की जाती"},
    {"pl", "Ustaw widok ""Z góry"" przed wyszukiwaniem ramek. Nie zaleca się wyłączania"},
    {"sr", "Postavi prikaz ""Odozgo"" pre traženja okvira. Ne preporučuje se isključivanje"},
    {"es", "Establecer vista ""Superior"" antes de buscar marcos. No se recomienda desactivar"},
        {"tr", "Çerçeve aramadan önce görünümü ""Üst"" olarak ayarla. Devre dışı bırakılması önerilmez"},
    {"vi", "Đặt chế độ xem ""Trên cùng"" trước khi tìm kiếm khung. Không khuyến nghị tắt"}
    }

    ''' <summary>
    ''' Like CheckUstanovitVidSverhu, the warning is part of the caption; OLE stays in Latin
    ''' capitals in every language.
    ''' </summary>
    Private Shared ReadOnly CheckUstanovitVidSverhuPublish As New Dictionary(Of String, String) From {
        {"ru", "Установить вид ""Сверху"" перед Публикацией для OLE. Не рекомендуется отключать"},
        {"en", "Set view to ""Top"" before Publishing for OLE. Not recommended to disable"},
        {"zh-tw", "為 OLE 發佈前將視圖設定為 ""俯視""。不建議停用"},
        {"cs", "Nastavit pohled ""Shora"" před Publikováním pro OLE. Nedoporučuje se vypínat"},
    {"de", "Ansicht auf ""Oben"" vor der Veröffentlichung für OLE einstellen. Nicht empfohlen zu deaktivieren"},
    {"fr", "Définir la vue sur ""Dessus"" avant la Publication pour OLE. Déconseillé de désactiver"},
    {"it", "Imposta la vista su ""Dall'alto"" prima della Pubblicazione per OLE. Non consigliato disabilitare"},
    {"hi", "OLE के लिए प्रकाशन से पहले दृश्य को ""शीर्ष"" पर सेट करें। अक्षम करने की अनुशंसा नहीं की जाती"},
    {"pl", "Ustaw widok ""Z góry"" przed Publikowaniem dla OLE. Nie zaleca się wyłączania"},
    {"sr", "Postavi prikaz ""Odozgo"" pre Objavljivanja za OLE. Ne preporučuje se isključivanje"},
    {"es", "Establecer vista ""Superior"" antes de Publicar para OLE. No se recomienda desactivar"},
        {"tr", "OLE için Yayınlamadan önce görünümü ""Üst"" olarak ayarla. Devre dışı bırakılması önerilmez"},
    {"vi", "Đặt chế độ xem ""Trên cùng"" trước khi Xuất bản cho OLE. Không khuyến nghị tắt"}
    }

    ''' <summary>
    ''' "2D" stays in digits and Latin letters in every entry. Each entry ends with its script's
    ''' sentence mark: ".", "。" for zh-tw, "।" for hi. The table feeds Check_2DPoliLWpoly.
    ''' </summary>
    Private Shared ReadOnly Check2DPoliLWpoly As New Dictionary(Of String, String) From {
        {"ru", "Принудительно преобразовывать 2D полилинии перед поиском."},
        {"en", "Force convert 2D polylines before search."},
        {"zh-tw", "搜尋前強制轉換 2D 聚合線。"},
        {"cs", "Před vyhledáváním vynutit převod 2D křivek."},
    {"de", "2D-Polylinien vor der Suche zwangsweise konvertieren."},
    {"fr", "Forcer la conversion des polylignes 2D avant la recherche."},
    {"it", "Convertire forzatamente le polilinee 2D prima della ricerca."},
    {"hi", "खोज से पहले 2D पॉलीलाइनों को बलपूर्वक परिवर्तित करें।"},
    {"pl", "Wymuś konwersję polilinii 2D przed wyszukiwaniem."},
    {"sr", "Prinudno konvertuj 2D polilinije pre pretrage."},
    {"es", "Convertir forzosamente polilíneas 2D antes de la búsqueda."},
        {"tr", "Aramadan önce 2D çoklu çizgileri zorla dönüştür."},
    {"vi", "Buộc chuyển đổi đa tuyến 2D trước khi tìm kiếm."}
    }

    ''' <summary>
    ''' Caption for Check_Regen, the last check box set in ApplyLanguage. For "tr" the lookup yields
    ''' "Yazdırmadan önce yeniden oluştur", and for "pl" it yields "Regeneruj przed drukowaniem".
    ''' </summary>
    Private Shared ReadOnly CheckRegen As New Dictionary(Of String, String) From {
        {"ru", "Регенерировать перед печатью"},
        {"en", "Regenerate before printing"},
        {"zh-tw", "列印前重新生成"},
        {"cs", "Regenerovat před tiskem"},
    {"de", "Vor dem Drucken regenerieren"},
    {"fr", "Régénérer avant l'impression"},
    {"it", "Rigenera prima della stampa"},
    {"hi", "प्रिंट करने से पहले पुनः उत्पन्न करें"},
    {"pl", "Regeneruj przed drukowaniem"},
    {"sr", "Regeneriši pre štampanja"},
    {"es", "Regenerar antes de imprimir"},
        {"tr", "Yazdırmadan önce yeniden oluştur"},
    {"vi", "Tái tạo trước khi in"}
    }

    ''' <summary>
    ''' Caption for Group_PoslePoisk. It speaks of what follows a format search, like
    ''' CheckVidelitPoslePoiska, but the wording is in a separate table, so the group heading and
    ''' the check box can be reworded apart and can drift apart.
    ''' </summary>
    Private Shared ReadOnly GroupPoslePoisk As New Dictionary(Of String, String) From {
        {"ru", "После поиска форматов"},
        {"en", "After searching formats"},
        {"zh-tw", "搜尋格式後"},
        {"cs", "Po vyhledání formátů"},
    {"de", "Nach der Formatsuche"},
    {"fr", "Après la recherche de formats"},
    {"it", "Dopo la ricerca dei formati"},
    {"hi", "प्रारूप खोजने के बाद"},
    {"pl", "Po wyszukaniu formatów"},
    {"sr", "Nakon pretrage formata"},
    {"es", "Después de buscar formatos"},
        {"tr", "Format aramasından sonra"},
    {"vi", "Sau khi tìm kiếm định dạng"}
    }

    ''' <summary>
    ''' Caption for Group_Videlenie. For "de" the lookup returns "Formate per Befehl hervorheben",
    ''' which is shorter than the other languages' wording of the same heading.
    ''' </summary>
    Private Shared ReadOnly GroupVidelenie As New Dictionary(Of String, String) From {
        {"ru", "Выделение форматов по команде кнопок"},
        {"en", "Highlighting formats by button command"},
        {"zh-tw", "按鈕命令突出顯示格式"},
        {"cs", "Zvýraznění formátů příkazem tlačítka"},
    {"de", "Formate per Befehl hervorheben"},
    {"fr", "Mise en surbrillance des formats par commande de bouton"},
    {"it", "Evidenziazione dei formati tramite comando pulsante"},
    {"hi", "बटन कमांड द्वारा प्रारूपों को हाइलाइट करना"},
    {"pl", "Podświetlanie formatów poleceniem przycisku"},
    {"sr", "Isticanje formata komandom dugmeta"},
    {"es", "Resaltar formatos por comando de botón"},
        {"tr", "Düğme komutuyla formatları vurgulama"},
    {"vi", "Đánh dấu định dạng bằng lệnh nút"}
    }

    ''' <summary>
    ''' Caption for Group_DragDropTabl. Check_TablDragDropActiv and the two Radio_TablDragDrop
    ''' options share this name part, and each takes its text from its own table.
    ''' </summary>
    Private Shared ReadOnly GroupDragDropTabl As New Dictionary(Of String, String) From {
        {"ru", "Обработка перетаскиванием файлов в таблицу"},
        {"en", "Drag and drop files into the table"},
        {"zh-tw", "拖放檔案到表格中"},
        {"cs", "Zpracování přetažením souborů do tabulky"},
    {"de", "Drag & Drop von Dateien in die Tabelle"},
    {"fr", "Glisser-déposer des fichiers dans la table"},
    {"it", "Trascina e rilascia file nella tabella"},
    {"hi", "तालिका में फ़ाइलों को खींचें और छोड़ें"},
    {"pl", "Przeciąganie i upuszczanie plików do tabeli"},
    {"sr", "Prevlačenje i otpuštanje datoteka u tabelu"},
    {"es", "Arrastrar y soltar archivos en la tabla"},
        {"tr", "Dosyaları tabloya sürükle ve bırak"},
    {"vi", "Kéo và thả tệp vào bảng"}
    }

    ''' <summary>
    ''' Caption for Group_PeredVidelit. Its counterpart GroupPosleVidelit differs only in the final
    ''' word ("перед" / "после", "before" / "after"). Rewording the shared verb means editing both
    ''' tables in every language.
    ''' </summary>
    Private Shared ReadOnly GroupPeredVidelit As New Dictionary(Of String, String) From {
        {"ru", "Активировать перед"},
        {"en", "Activate before"},
        {"zh-tw", "之前啟用"},
        {"cs", "Aktivovat před"},
    {"de", "Aktivieren vor"},
    {"fr", "Activer avant"},
    {"it", "Attiva prima"},
    {"hi", "पहले सक्रिय करें"},
    {"pl", "Aktywuj przed"},
    {"sr", "Aktiviraj pre"},
    {"es", "Activar antes"},
        {"tr", "Önce etkinleştir"},
    {"vi", "Kích hoạt trước"}
    }

    ''' <summary>
    ''' Caption for Group_PosleVidelit. For "fr" the lookup returns "Activer après", shown beside
    ''' "Activer avant" from GroupPeredVidelit.
    ''' </summary>
    Private Shared ReadOnly GroupPosleVidelit As New Dictionary(Of String, String) From {
        {"ru", "Активировать после"},
        {"en", "Activate after"},
        {"zh-tw", "之後啟用"},
        {"cs", "Aktivovat po"},
    {"de", "Aktivieren nach"},
    {"fr", "Activer après"},
    {"it", "Attiva dopo"},
    {"hi", "बाद में सक्रिय करें"},
    {"pl", "Aktywuj po"},
    {"sr", "Aktiviraj posle"},
    {"es", "Activar después"},
        {"tr", "Sonra etkinleştir"},
    {"vi", "Kích hoạt sau"}
    }

    ''' <summary>
    ''' The six spaces are part of the caption and set the gap before the character list. The
    ''' closing """ is an escaped quote followed by the end of the literal, so the caption ends with
    ''' a literal double-quote character.
    ''' </summary>
    Private Shared ReadOnly GroupZamenaCpecSimvol As New Dictionary(Of String, String) From {
        {"ru", "Обработка специальных символов      > < | ? * / \ : """},
        {"en", "Processing special characters      > < | ? * / \ : """},
        {"zh-tw", "處理特殊字符      > < | ? * / \ : """},
        {"cs", "Zpracování speciálních znaků      > < | ? * / \ : """},
    {"de", "Verarbeitung von Sonderzeichen      > < | ? * / \ : """},
    {"fr", "Traitement des caractères spéciaux      > < | ? * / \ : """},
    {"it", "Elaborazione dei caratteri speciali      > < | ? * / \ : """},
    {"hi", "विशेष वर्णों की प्रक्रिया      > < | ? * / \ : """},
    {"pl", "Przetwarzanie znaków specjalnych      > < | ? * / \ : """},
    {"sr", "Obrada specijalnih karaktera      > < | ? * / \ : """},
    {"es", "Procesamiento de caracteres especiales      > < | ? * / \ : """},
        {"tr", "Özel karakterlerin işlenmesi      > < | ? * / \ : """},
    {"vi", "Xử lý ký tự đặc biệt      > < | ? * / \ : """}
    }

    ''' <summary>
    ''' Caption for Group_PeredPoiskFormat. It mirrors GroupPoslePoisk, with "before" in place of
    ''' "after" in each language, and the two tables are looked up independently.
    ''' </summary>
    Private Shared ReadOnly GroupPeredPoiskFormat As New Dictionary(Of String, String) From {
        {"ru", "Перед поиском форматов"},
        {"en", "Before searching formats"},
        {"zh-tw", "搜尋格式前"},
        {"cs", "Před vyhledáváním formátů"},
    {"de", "Vor der Formatsuche"},
    {"fr", "Avant la recherche de formats"},
    {"it", "Prima della ricerca dei formati"},
    {"hi", "प्रारूप खोजने से पहले"},
    {"pl", "Przed wyszukaniem formatów"},
    {"sr", "Pre pretrage formata"},
    {"es", "Antes de buscar formatos"},
        {"tr", "Format aramadan önce"},
    {"vi", "Trước khi tìm kiếm định dạng"}
    }

    ''' <summary>
    ''' Every entry joins printing and publishing with a slash ("печать/публикация",
    ''' "printing/publishing", "列印/發佈"). The table is assigned to Group_PeredPrint.
    ''' </summary>
    Private Shared ReadOnly GroupPeredPrint As New Dictionary(Of String, String) From {
        {"ru", "Перед печать/публикация"},
        {"en", "Before printing/publishing"},
        {"zh-tw", "列印/發佈前"},
        {"cs", "Před tiskem/publikováním"},
    {"de", "Vor Druck/Veröffentlichung"},
    {"fr", "Avant impression/publication"},
    {"it", "Prima di stampa/pubblicazione"},
    {"hi", "प्रिंट/प्रकाशन से पहले"},
    {"pl", "Przed drukowaniem/publikowaniem"},
    {"sr", "Pre štampanja/objavljivanja"},
    {"es", "Antes de imprimir/publicar"},
        {"tr", "Yazdırma/yayınlamadan önce"},
    {"vi", "Trước khi in/xuất bản"}
    }

    ''' <summary>
    ''' "Revers" stays in Latin letters in every language except Russian. A missing key would
    ''' therefore surface the Cyrillic form.
    ''' </summary>
    Private Shared ReadOnly RadioPoslePoiskActiveRevers As New Dictionary(Of String, String) From {
        {"ru", "Активировать Реверс"},
        {"en", "Activate Revers"},
        {"zh-tw", "啟用 Revers"},
        {"cs", "Aktivovat Revers"},
    {"de", "Revers aktivieren"},
    {"fr", "Activer Revers"},
    {"it", "Attiva Revers"},
    {"hi", "Revers सक्रिय करें"},
    {"pl", "Aktywuj Revers"},
    {"sr", "Aktiviraj Revers"},
    {"es", "Activar Revers"},
        {"tr", "Revers'i etkinleştir"},
    {"vi", "Kích hoạt Revers"}
    }

    ''' <summary>
    ''' CAD stays in Latin letters in every entry, Russian included. For an unlisted code, the
    ''' Russian fallback "Активировать CAD" therefore still shows the CAD token, with only the verb
    ''' in Cyrillic.
    ''' </summary>
    Private Shared ReadOnly RadioPoslePoiskActiveCAD As New Dictionary(Of String, String) From {
        {"ru", "Активировать CAD"},
        {"en", "Activate CAD"},
        {"zh-tw", "啟用 CAD"},
        {"cs", "Aktivovat CAD"},
    {"de", "CAD aktivieren"},
    {"fr", "Activer CAD"},
    {"it", "Attiva CAD"},
    {"hi", "CAD सक्रिय करें"},
    {"pl", "Aktywuj CAD"},
    {"sr", "Aktiviraj CAD"},
    {"es", "Activar CAD"},
        {"tr", "CAD'i etkinleştir"},
    {"vi", "Kích hoạt CAD"}
    }

    ''' <summary>
    ''' This text matches the Latin spelling in every non-Russian language, but the entries are
    ''' still needed. If one is dropped, that language falls back to the Russian "Реверс", not to
    ''' "Revers".
    ''' </summary>
    Private Shared ReadOnly RadioVidelitActiveRevers As New Dictionary(Of String, String) From {
        {"ru", "Реверс"},
        {"en", "Revers"},
        {"zh-tw", "Revers"},
        {"cs", "Revers"},
    {"de", "Revers"},
    {"fr", "Revers"},
    {"it", "Revers"},
    {"hi", "Revers"},
    {"pl", "Revers"},
    {"sr", "Revers"},
    {"es", "Revers"},
        {"tr", "Revers"},
    {"vi", "Revers"}
    }

    ''' <summary>
    ''' Identical in all languages. Unlike the Revers tables, the Russian fallback here shows the
    ''' same "CAD", so a missing key would not change what the user sees.
    ''' </summary>
    Private Shared ReadOnly RadioVidelitActiveCAD As New Dictionary(Of String, String) From {
        {"ru", "CAD"},
        {"en", "CAD"},
        {"zh-tw", "CAD"},
        {"cs", "CAD"},
    {"de", "CAD"},
    {"fr", "CAD"},
    {"it", "CAD"},
    {"hi", "CAD"},
    {"pl", "CAD"},
    {"sr", "CAD"},
    {"es", "CAD"},
        {"tr", "CAD"},
    {"vi", "CAD"}
    }

    ''' <summary>
    ''' Same strings as RadioVidelitActiveRevers, kept separate because it serves
    ''' Radio_NeVidelitActiveRevers.
    ''' </summary>
    Private Shared ReadOnly RadioNeVidelitActiveRevers As New Dictionary(Of String, String) From {
        {"ru", "Реверс"},
        {"en", "Revers"},
        {"zh-tw", "Revers"},
        {"cs", "Revers"},
    {"de", "Revers"},
    {"fr", "Revers"},
    {"it", "Revers"},
    {"hi", "Revers"},
    {"pl", "Revers"},
    {"sr", "Revers"},
    {"es", "Revers"},
        {"tr", "Revers"},
    {"vi", "Revers"}
    }

    ''' <summary>
    ''' Same strings as RadioVidelitActiveCAD, but a separate table for a different radio button, so
    ''' the two can diverge.
    ''' </summary>
    Private Shared ReadOnly RadioNeVidelitActiveCAD As New Dictionary(Of String, String) From {
        {"ru", "CAD"},
        {"en", "CAD"},
        {"zh-tw", "CAD"},
        {"cs", "CAD"},
    {"de", "CAD"},
    {"fr", "CAD"},
    {"it", "CAD"},
    {"hi", "CAD"},
    {"pl", "CAD"},
    {"sr", "CAD"},
    {"es", "CAD"},
        {"tr", "CAD"},
    {"vi", "CAD"}
    }

    ''' <summary>
    ''' The underscore is quoted with doubled quotes, so the caption shows it between quotation
    ''' marks.
    ''' </summary>
    Private Shared ReadOnly RadioZamenaCpecSimvolNaSlech As New Dictionary(Of String, String) From {
        {"ru", "Заменить специальные символы на ""_"""},
        {"en", "Replace special characters with ""_"""},
        {"zh-tw", "將特殊字符替換為 ""_"""},
        {"cs", "Nahradit speciální znaky za ""_"""},
    {"de", "Sonderzeichen durch ""_"" ersetzen"},
    {"fr", "Remplacer les caractères spéciaux par ""_"""},
    {"it", "Sostituisci i caratteri speciali con ""_"""},
    {"hi", "विशेष वर्णों को ""_"" से बदलें"},
    {"pl", "Zastąp znaki specjalne ""_"""},
    {"sr", "Zameni specijalne karaktere sa ""_"""},
    {"es", "Reemplazar caracteres especiales por ""_"""},
        {"tr", "Özel karakterleri ""_"" ile değiştir"},
    {"vi", "Thay thế ký tự đặc biệt bằng ""_"""}
    }

    ''' <summary>
    ''' Caption for Radio_ZamenaCpecSimvolNaProbel. Every language names the space in words, unlike
    ''' the "_" option above, where the replacement character itself appears between quotation
    ''' marks.
    ''' </summary>
    Private Shared ReadOnly RadioZamenaCpecSimvolNaProbel As New Dictionary(Of String, String) From {
        {"ru", "Заменить специальные символы на пробел"},
        {"en", "Replace special characters with space"},
        {"zh-tw", "將特殊字符替換為空格"},
        {"cs", "Nahradit speciální znaky mezerou"},
    {"de", "Sonderzeichen durch Leerzeichen ersetzen"},
    {"fr", "Remplacer les caractères spéciaux par un espace"},
    {"it", "Sostituisci i caratteri speciali con spazio"},
    {"hi", "विशेष वर्णों को स्थान से बदलें"},
    {"pl", "Zastąp znaki specjalne spacją"},
    {"sr", "Zameni specijalne karaktere razmakom"},
    {"es", "Reemplazar caracteres especiales con espacio"},
        {"tr", "Özel karakterleri boşluk ile değiştir"},
    {"vi", "Thay thế ký tự đặc biệt bằng dấu cách"}
    }

    ''' <summary>
    ''' Caption for Radio_UdalitCpecSimvol, the third option beside the "_" and space replacements.
    ''' The affected characters appear only in the GroupZamenaCpecSimvol caption, not in any of the
    ''' three radio captions.
    ''' </summary>
    Private Shared ReadOnly RadioUdalitCpecSimvol As New Dictionary(Of String, String) From {
        {"ru", "Удалить специальные символы"},
        {"en", "Remove special characters"},
        {"zh-tw", "移除特殊字符"},
        {"cs", "Odstranit speciální znaky"},
    {"de", "Sonderzeichen entfernen"},
    {"fr", "Supprimer les caractères spéciaux"},
    {"it", "Rimuovi caratteri speciali"},
    {"hi", "विशेष वर्ण हटाएँ"},
    {"pl", "Usuń znaki specjalne"},
    {"sr", "Ukloni specijalne karaktere"},
    {"es", "Eliminar caracteres especiales"},
        {"tr", "Özel karakterleri kaldır"},
    {"vi", "Xóa ký tự đặc biệt"}
    }

    ''' <summary>
    ''' The three steps are joined by commas; zh-tw uses the full-width comma "，". The table feeds
    ''' Radio_TablDragDropOpenFindPrint, which is paired with the PDF option in the next table.
    ''' </summary>
    Private Shared ReadOnly RadioTablDragDropOpenFindPrint As New Dictionary(Of String, String) From {
        {"ru", "Открыть, найти, Печать"},
        {"en", "Open, find, Print"},
        {"zh-tw", "開啟，尋找，列印"},
        {"cs", "Otevřít, najít, Tisk"},
    {"de", "Öffnen, finden, Drucken"},
    {"fr", "Ouvrir, trouver, Imprimer"},
    {"it", "Apri, trova, Stampa"},
    {"hi", "खोलें, खोजें, प्रिंट करें"},
    {"pl", "Otwórz, znajdź, Drukuj"},
    {"sr", "Otvori, pronađi, Štampaj"},
    {"es", "Abrir, buscar, Imprimir"},
        {"tr", "Aç, bul, Yazdır"},
    {"vi", "Mở, tìm, In"}
    }

    ''' <summary>
    ''' PDF stays in Latin capitals in every language.
    ''' </summary>
    Private Shared ReadOnly RadioTablDragDropOpenFindPublish As New Dictionary(Of String, String) From {
        {"ru", "Открыть, найти, Публикация в PDF"},
        {"en", "Open, find, Publish to PDF"},
        {"zh-tw", "開啟，尋找，發佈為 PDF"},
        {"cs", "Otevřít, najít, Publikovat do PDF"},
    {"de", "Öffnen, finden, Als PDF veröffentlichen"},
    {"fr", "Ouvrir, trouver, Publier en PDF"},
    {"it", "Apri, trova, Pubblica in PDF"},
    {"hi", "खोलें, खोजें, PDF में प्रकाशित करें"},
    {"pl", "Otwórz, znajdź, Publikuj do PDF"},
    {"sr", "Otvori, pronađi, Objavi u PDF"},
    {"es", "Abrir, buscar, Publicar en PDF"},
        {"tr", "Aç, bul, PDF'de yayınla"},
    {"vi", "Mở, tìm, Xuất bản sang PDF"}
    }

    ''' <summary>
    ''' Every entry ends in "1/", so the label reads the same way before whatever follows it on the
    ''' form in all languages.
    ''' </summary>
    Private Shared ReadOnly TxtVidelitAddNomerList As New Dictionary(Of String, String) From {
        {"ru", "Высота текста 1/"},
        {"en", "Text height 1/"},
        {"zh-tw", "文字高度 1/"},
        {"cs", "Výška textu 1/"},
    {"de", "Texthöhe 1/"},
    {"fr", "Hauteur du texte 1/"},
    {"it", "Altezza del testo 1/"},
    {"hi", "पाठ ऊँचाई 1/"},
    {"pl", "Wysokość tekstu 1/"},
    {"sr", "Visina teksta 1/"},
    {"es", "Altura del texto 1/"},
        {"tr", "Metin yüksekliği 1/"},
    {"vi", "Chiều cao văn bản 1/"}
    }

    ''' <summary>
    ''' Sets every caption on the given form for one language code. An unknown or empty code gives
    ''' Russian, and a Nothing form is ignored.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrObshii, LangCode As String)

        ' On Error Resume Next makes every assignment below independent. If one control is missing
        ' or throws, only that caption keeps its old text and the rest are still set. A Nothing
        ' LangCode is covered too: ToLowerInvariant fails, Lang stays Nothing, and each lookup
        ' falls through to Russian.
        On Error Resume Next
        ' Without a form there is nothing to label, so the call does nothing.
        If ActiveForm Is Nothing Then Return

        ' The table keys are all lowercase and the dictionaries use the default case-sensitive
        ' comparer, so the code is lowered here. For example, "EN" and "zh-TW" both match. A
        ' regional form such as "en-US" or "zh-Hant" has no key of its own, so the window shows
        ' Russian, not English or Chinese.
        Dim Lang = LangCode.ToLowerInvariant()

        ' Элементы интерфейса формы
        ' Форма
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ' The label reuses the title wording from its own table, TxtName.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ' TXT_Profil takes its text from TxtProfil. With Lang "cs" the result is "Pro každý
        ' profil"; with "pt", which no table lists, it is the Russian entry.
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)

        ' Кнопки
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ' Each control has its own table. A control added to the form also needs a new dictionary
        ' and a line here, or it keeps its designer text.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)
        ' Button_IspravitTARGET gets its text from ButtonIspravitTARGET. Word order varies by
        ' language ("TARGET reparieren" for "de", "Fix TARGET" for "en") while the token itself
        ' stays the same.
        ActiveForm.Button_IspravitTARGET.Text = GetTranslation(ButtonIspravitTARGET, Lang)

        ' Check
        ActiveForm.Check_UpdateTablPrint.Text = GetTranslation(CheckUpdateTablPrint, Lang)
        ' Check boxes are set one by one. Their order here does not matter, because no assignment
        ' reads another.
        ActiveForm.Check_OpenSpisokOpenFile.Text = GetTranslation(CheckOpenSpisokOpenFile, Lang)
        ' Check_ZadanieVseOpenFile. All tables have the same Dictionary(Of String, String) type,
        ' so pairing a control with the wrong table on a line like this compiles without complaint
        ' and simply shows another control's caption.
        ActiveForm.Check_ZadanieVseOpenFile.Text = GetTranslation(CheckZadanieVseOpenFile, Lang)
        ' Check_PublishPrinter gets the two-part " - " caption; for "es" the result is "Usar -
        ' Publicar en impresora".
        ActiveForm.Check_PublishPrinter.Text = GetTranslation(CheckPublishPrinter, Lang)
        ' Check_IgnorDublicatRamka. Every line passes the same Lang, computed once above, so all
        ' captions on the form come from one language unless a single table lacks that key.
        ActiveForm.Check_IgnorDublicatRamka.Text = GetTranslation(CheckIgnorDublicatRamka, Lang)
        ' Check_UchetMashtabDopusk receives text with real quotation marks; for "en" it reads:
        ' Take into account frame scale in "Tolerance".
        ActiveForm.Check_UchetMashtabDopusk.Text = GetTranslation(CheckUchetMashtabDopusk, Lang)
        ' Check_AutoViewportOffOn gets a two-sentence caption. It is assigned as is: nothing in
        ' this method wraps, trims or shortens a caption to fit its control.
        ActiveForm.Check_AutoViewportOffOn.Text = GetTranslation(CheckAutoViewportOffOn, Lang)
        ' Check_ProverkaOdinakovNomer; for "hi" the caption becomes "डुप्लिकेट नंबरों की जाँच
        ' करें".
        ActiveForm.Check_ProverkaOdinakovNomer.Text = GetTranslation(CheckProverkaOdinakovNomer, Lang)
        ' Check_TablDragDropActiv gets only the bare verb, for example "Aktywuj" for "pl" or
        ' "Etkinleştir" for "tr".
        ActiveForm.Check_TablDragDropActiv.Text = GetTranslation(CheckTablDragDropActiv, Lang)
        ' Check_VidelitPoslePoiska; for "cs" the result is "Po vyhledání automaticky zvýraznit
        ' nalezené formáty".
        ActiveForm.Check_VidelitPoslePoiska.Text = GetTranslation(CheckVidelitPoslePoiska, Lang)
        ' Check_VidelitAddNomerList is set here, while TXT_VidelitAddNomerList, which shares its
        ' name suffix, is set on the last line of the method. Neither assignment depends on the
        ' other.
        ActiveForm.Check_VidelitAddNomerList.Text = GetTranslation(CheckVidelitAddNomerList, Lang)
        ' Check_VidelitZoomAll; for "it" the text is "Mostra selezionati".
        ActiveForm.Check_VidelitZoomAll.Text = GetTranslation(CheckVidelitZoomAll, Lang)
        ' Check_RazvernutWindowAll; for "de" the text is "CAD-Fenster erweitern, wenn es minimiert
        ' ist".
        ActiveForm.Check_RazvernutWindowAll.Text = GetTranslation(CheckRazvernutWindowAll, Lang)
        ' Check_RazvernutWindowState; for "es" the text is "Maximizar ventana CAD antes de la
        ' búsqueda".
        ActiveForm.Check_RazvernutWindowState.Text = GetTranslation(CheckRazvernutWindowState, Lang)
        ' Check_ZoomPrint; for "vi" the text is "Phóng to định dạng trước khi in".
        ActiveForm.Check_ZoomPrint.Text = GetTranslation(CheckZoomPrint, Lang)
        ' Check_ZoomPeredViborRamkoi gets the caption that names the frame-selection command in
        ' quotation marks.
        ActiveForm.Check_ZoomPeredViborRamkoi.Text = GetTranslation(CheckZoomPeredViborRamkoi, Lang)
        ' The control is spelled Check_ZOOMNaitiFormati and the table CheckZOOMNaitiFormati. VB
        ' identifiers ignore case, so the uppercase ZOOM makes no difference to which member is
        ' bound.
        ActiveForm.Check_ZOOMNaitiFormati.Text = GetTranslation(CheckZOOMNaitiFormati, Lang)
        ' Check_UstanovitVidSverhu gets a caption that carries its own warning sentence after the
        ' option text.
        ActiveForm.Check_UstanovitVidSverhu.Text = GetTranslation(CheckUstanovitVidSverhu, Lang)
        ' Check_UstanovitVidSverhuPublish; like the line above, the warning comes from the table
        ' text, not from any code here.
        ActiveForm.Check_UstanovitVidSverhuPublish.Text = GetTranslation(CheckUstanovitVidSverhuPublish, Lang)
        ' Check_2DPoliLWpoly; for "sr" the text is "Prinudno konvertuj 2D polilinije pre
        ' pretrage.", full stop included.
        ActiveForm.Check_2DPoliLWpoly.Text = GetTranslation(Check2DPoliLWpoly, Lang)
        ' Check_Regen is the last check box; for "en" it reads "Regenerate before printing".
        ActiveForm.Check_Regen.Text = GetTranslation(CheckRegen, Lang)

        ' Groups
        ActiveForm.Group_PoslePoisk.Text = GetTranslation(GroupPoslePoisk, Lang)
        ' Group captions come after the check boxes only by grouping in this method. Nothing
        ' depends on that order.
        ActiveForm.Group_PeredVidelit.Text = GetTranslation(GroupPeredVidelit, Lang)
        ' Group_PosleVidelit; for "fr" the text is "Activer après", set just after "Activer avant"
        ' for Group_PeredVidelit.
        ActiveForm.Group_PosleVidelit.Text = GetTranslation(GroupPosleVidelit, Lang)
        ' Group_Videlenie; for "en" it reads "Highlighting formats by button command".
        ActiveForm.Group_Videlenie.Text = GetTranslation(GroupVidelenie, Lang)
        ' Group_DragDropTabl; for "es" it reads "Arrastrar y soltar archivos en la tabla".
        ActiveForm.Group_DragDropTabl.Text = GetTranslation(GroupDragDropTabl, Lang)
        ' Group_ZamenaCpecSimvol gets the caption with the six-space gap and the character list,
        ' ending in a literal double-quote character.
        ActiveForm.Group_ZamenaCpecSimvol.Text = GetTranslation(GroupZamenaCpecSimvol, Lang)
        ' Group_PeredPoiskFormat; for "tr" it reads "Format aramadan önce".
        ActiveForm.Group_PeredPoiskFormat.Text = GetTranslation(GroupPeredPoiskFormat, Lang)
        ' Group_PeredPrint; for "pl" it reads "Przed drukowaniem/publikowaniem".
        ActiveForm.Group_PeredPrint.Text = GetTranslation(GroupPeredPrint, Lang)

        ' Radio
        ActiveForm.Radio_PoslePoiskActiveRevers.Text = GetTranslation(RadioPoslePoiskActiveRevers, Lang)
        ' Both radio options of a pair get their own lookup, so each can fall back to Russian on
        ' its own.
        ActiveForm.Radio_PoslePoiskActiveCAD.Text = GetTranslation(RadioPoslePoiskActiveCAD, Lang)
        ' Radio_VidelitActiveRevers shows "Реверс" only for "ru" or a fallback. Every other listed
        ' code gives "Revers".
        ActiveForm.Radio_VidelitActiveRevers.Text = GetTranslation(RadioVidelitActiveRevers, Lang)
        ' Radio_VidelitActiveCAD shows "CAD" for every listed code and for the Russian fallback,
        ' so the chosen language never changes this caption.
        ActiveForm.Radio_VidelitActiveCAD.Text = GetTranslation(RadioVidelitActiveCAD, Lang)
        ' Radio_NeVidelitActiveRevers reads its own table but gets the same result as
        ' Radio_VidelitActiveRevers for any given Lang.
        ActiveForm.Radio_NeVidelitActiveRevers.Text = GetTranslation(RadioNeVidelitActiveRevers, Lang)
        ' Radio_NeVidelitActiveCAD, like Radio_VidelitActiveCAD, ends up as "CAD" whichever code
        ' is passed.
        ActiveForm.Radio_NeVidelitActiveCAD.Text = GetTranslation(RadioNeVidelitActiveCAD, Lang)
        ' Radio_ZamenaCpecSimvolNaSlech shows the underscore between quotation marks, e.g. Replace
        ' special characters with "_".
        ActiveForm.Radio_ZamenaCpecSimvolNaSlech.Text = GetTranslation(RadioZamenaCpecSimvolNaSlech, Lang)
        ' Radio_ZamenaCpecSimvolNaProbel; for "de" it reads "Sonderzeichen durch Leerzeichen
        ' ersetzen".
        ActiveForm.Radio_ZamenaCpecSimvolNaProbel.Text = GetTranslation(RadioZamenaCpecSimvolNaProbel, Lang)
        ' Radio_UdalitCpecSimvol; for "it" it reads "Rimuovi caratteri speciali".
        ActiveForm.Radio_UdalitCpecSimvol.Text = GetTranslation(RadioUdalitCpecSimvol, Lang)
        ' Radio_TablDragDropOpenFindPrint; for "zh-tw" it reads "開啟，尋找，列印", with full-width
        ' commas.
        ActiveForm.Radio_TablDragDropOpenFindPrint.Text = GetTranslation(RadioTablDragDropOpenFindPrint, Lang)
        ' Radio_TablDragDropOpenFindPublish; for "cs" it reads "Otevřít, najít, Publikovat do
        ' PDF".
        ActiveForm.Radio_TablDragDropOpenFindPublish.Text = GetTranslation(RadioTablDragDropOpenFindPublish, Lang)

        ' Txt
        ActiveForm.TXT_VidelitAddNomerList.Text = GetTranslation(TxtVidelitAddNomerList, Lang)
    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then any value. The key comparison is
    ''' case-sensitive and not lowered here, so callers must pass a lowercase code. Only
    ''' ApplyLanguage does that in this class.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' With errors resumed, a failed lookup does not reach the caller. For example,
        ' ContainsKey(Nothing) throws, so the next test runs and returns the Russian text.
        On Error Resume Next

        ' A missing table clears the caption instead of throwing.
        If Dictionary Is Nothing Then Return String.Empty

        ' Пробуем найти перевод по коду языка
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)

        ' Если не нашли, возвращаем русский как fallback
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' Если вдруг и русского нет, возвращаем первый попавшийся
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Reached only for a dictionary with no entries, which leaves the control with an empty
        ' caption.
        Return String.Empty
    End Function

End Class
