''' <summary>
''' Sets the visible captions of a FormTempNastrProgramm settings window from built-in translations.
''' Each caption has its own Shared ReadOnly table that maps a lowercase language code to text: 26
''' tables in all, each filled for the same 13 codes. ApplyLanguage lowercases the requested code
''' and assigns 26 Text properties: the form itself, the TXT_, Button_, Group_ and Check_ controls,
''' one table per property. Every lookup goes through GetTranslation, which tries the exact code,
''' then "ru", then any stored value, then an empty string. Both methods run under On Error Resume
''' Next, so a failing step is skipped rather than raised. The tables are only read, so calling
''' ApplyLanguage again with another code simply overwrites every caption.
''' </summary>
Public Class FormTempNastrProgrammLang

    ''' <summary>
    ''' Заголовок окна
    ''' </summary>
    Private Shared ReadOnly FormTitle As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Настройки программы"},
        {"en", "Program settings"},
        {"zh-tw", "程式設定"},
        {"cs", "Nastavení programu"},
        {"de", "Programmeinstellungen"},
        {"fr", "Paramètres du programme"},
        {"it", "Impostazioni del programma"},
        {"hi", "प्रोग्राम सेटिंग्स"},
        {"pl", "Ustawienia programu"},
        {"sr", "Podešavanja programa"},
        {"es", "Configuración del programa"},
        {"tr", "Program ayarları"},
        {"vi", "Cài đặt chương trình"}
    }

    ''' <summary>
    ''' Текст под заголовком
    ''' </summary>
    Private Shared ReadOnly TxtName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Настройки программы"},
        {"en", "Program settings"},
        {"zh-tw", "程式設定"},
        {"cs", "Nastavení programu"},
        {"de", "Programmeinstellungen"},
        {"fr", "Paramètres du programme"},
        {"it", "Impostazioni del programma"},
        {"hi", "प्रोग्राम सेटिंग्स"},
        {"pl", "Ustawienia programu"},
        {"sr", "Podešavanja programa"},
        {"es", "Configuración del programa"},
        {"tr", "Program ayarları"},
        {"vi", "Cài đặt chương trình"}
    }

    ''' <summary>
    ''' Текст: "Для всех Профилей"
    ''' </summary>
    Private Shared ReadOnly TxtProfil As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Для всех Профилей"},
        {"en", "For all Profiles"},
        {"zh-tw", "適用於所有設定檔"},
        {"cs", "Pro všechny profily"},
        {"de", "Für alle Profile"},
        {"fr", "Pour tous les profils"},
        {"it", "Per tutti i profili"},
        {"hi", "सभी प्रोफ़ाइलों के लिए"},
        {"pl", "Dla wszystkich profili"},
        {"sr", "Za sve profile"},
        {"es", "Para todos los perfiles"},
        {"tr", "Tüm profiller için"},
        {"vi", "Cho tất cả hồ sơ"}
    }

    ''' <summary>
    ''' Текст кнопки: "По умолчанию"
    ''' </summary>
    Private Shared ReadOnly ButtonDefault As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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
    ''' Текст кнопки: "Сохранить"
    ''' </summary>
    Private Shared ReadOnly ButtonSave As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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
    ''' Текст кнопки: "Показать новости"
    ''' </summary>
    Private Shared ReadOnly ButtonShowNews As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Показать новости"},
        {"en", "Show news"},
        {"zh-tw", "顯示新聞"},
        {"cs", "Zobrazit novinky"},
        {"de", "Neuigkeiten anzeigen"},
        {"fr", "Afficher les actualités"},
        {"it", "Mostra notizie"},
        {"hi", "समाचार दिखाएँ"},
        {"pl", "Pokaż nowości"},
        {"sr", "Prikaži vesti"},
        {"es", "Mostrar noticias"},
        {"tr", "Haberleri göster"},
        {"vi", "Hiển thị tin tức"}
    }

    ''' <summary>
    ''' Текст кнопки: "Показать помощь"
    ''' </summary>
    Private Shared ReadOnly ButtonShowStartHelp As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Показать помощь"},
        {"en", "Show help"},
        {"zh-tw", "顯示說明"},
        {"cs", "Zobrazit nápovědu"},
        {"de", "Hilfe anzeigen"},
        {"fr", "Afficher l'aide"},
        {"it", "Mostra aiuto"},
        {"hi", "सहायता दिखाएँ"},
        {"pl", "Pokaż pomoc"},
        {"sr", "Prikaži pomoć"},
        {"es", "Mostrar ayuda"},
        {"tr", "Yardımı göster"},
        {"vi", "Hiển thị trợ giúp"}
    }

    ''' <summary>
    ''' Текст кнопки: "Проверить обновления"
    ''' </summary>
    Private Shared ReadOnly ButtonShowUpdate As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Проверить обновления"},
        {"en", "Check for updates"},
        {"zh-tw", "檢查更新"},
        {"cs", "Zkontrolovat aktualizace"},
        {"de", "Nach Updates suchen"},
        {"fr", "Vérifier les mises à jour"},
        {"it", "Verifica aggiornamenti"},
        {"hi", "अपडेट की जाँच करें"},
        {"pl", "Sprawdź aktualizacje"},
        {"sr", "Proveri ažuriranja"},
        {"es", "Buscar actualizaciones"},
        {"tr", "Güncellemeleri kontrol et"},
        {"vi", "Kiểm tra cập nhật"}
    }

    ''' <summary>
    ''' Текст кнопки: "Открыть папку программы"
    ''' </summary>
    Private Shared ReadOnly ButtonOpenFolderProgram As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Открыть папку программы"},
        {"en", "Open program folder"},
        {"zh-tw", "開啟程式資料夾"},
        {"cs", "Otevřít složku programu"},
        {"de", "Programmordner öffnen"},
        {"fr", "Ouvrir le dossier du programme"},
        {"it", "Apri cartella del programma"},
        {"hi", "प्रोग्राम फ़ोल्डर खोलें"},
        {"pl", "Otwórz folder programu"},
        {"sr", "Otvorite fasciklu programa"},
        {"es", "Abrir carpeta del programa"},
        {"tr", "Program klasörünü aç"},
        {"vi", "Mở thư mục chương trình"}
    }

    ''' <summary>
    ''' Заголовок группы: "Автозапуск"
    ''' </summary>
    Private Shared ReadOnly GroupAvtozapusk As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Автозапуск"},
        {"en", "Autostart"},
        {"zh-tw", "自動啟動"},
        {"cs", "Automatické spuštění"},
        {"de", "Autostart"},
        {"fr", "Démarrage automatique"},
        {"it", "Avvio automatico"},
        {"hi", "स्वचालित प्रारंभ"},
        {"pl", "Autostart"},
        {"sr", "Automatsko pokretanje"},
        {"es", "Inicio automático"},
        {"tr", "Otomatik başlatma"},
        {"vi", "Tự động khởi động"}
    }

    ''' <summary>
    ''' Заголовок группы: "Сохранение"
    ''' </summary>
    Private Shared ReadOnly GroupSave As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранение"},
        {"en", "Saving"},
        {"zh-tw", "儲存"},
        {"cs", "Ukládání"},
        {"de", "Speichern"},
        {"fr", "Enregistrement"},
        {"it", "Salvataggio"},
        {"hi", "सहेजना"},
        {"pl", "Zapisywanie"},
        {"sr", "Čuvanje"},
        {"es", "Guardado"},
        {"tr", "Kaydetme"},
        {"vi", "Lưu"}
    }

    ''' <summary>
    ''' Заголовок группы: "Окна программы"
    ''' </summary>
    Private Shared ReadOnly GroupWindowsProgram As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Окна программы"},
        {"en", "Program windows"},
        {"zh-tw", "程式視窗"},
        {"cs", "Okna programu"},
        {"de", "Programmfenster"},
        {"fr", "Fenêtres du programme"},
        {"it", "Finestre del programma"},
        {"hi", "प्रोग्राम विंडो"},
        {"pl", "Okna programu"},
        {"sr", "Prozori programa"},
        {"es", "Ventanas del programa"},
        {"tr", "Program pencereleri"},
        {"vi", "Cửa sổ chương trình"}
    }

    ''' <summary>
    ''' Заголовок группы: "Таблица печати"
    ''' </summary>
    Private Shared ReadOnly GroupTablPrint As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Таблица печати"},
        {"en", "Print table"},
        {"zh-tw", "列印表格"},
        {"cs", "Tisková tabulka"},
        {"de", "Drucktabelle"},
        {"fr", "Table d'impression"},
        {"it", "Tabella di stampa"},
        {"hi", "प्रिंट तालिका"},
        {"pl", "Tabela drukowania"},
        {"sr", "Tabela štampanja"},
        {"es", "Tabla de impresión"},
        {"tr", "Yazdırma tablosu"},
        {"vi", "Bảng in"}
    }

    ''' <summary>
    ''' Checkbox: "Автоматический запуск с Windows"
    ''' </summary>
    Private Shared ReadOnly CheckAvtozapusk As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Автоматический запуск с Windows"},
        {"en", "Automatic launch with Windows"},
        {"zh-tw", "與 Windows 一起自動啟動"},
        {"cs", "Automatické spuštění s Windows"},
        {"de", "Automatischer Start mit Windows"},
        {"fr", "Lancement automatique avec Windows"},
        {"it", "Avvio automatico con Windows"},
        {"hi", "Windows के साथ स्वचालित लॉन्च"},
        {"pl", "Automatyczne uruchamianie z Windows"},
        {"sr", "Automatsko pokretanje sa Windows-om"},
        {"es", "Inicio automático con Windows"},
        {"tr", "Windows ile otomatik başlatma"},
        {"vi", "Tự động khởi động với Windows"}
    }

    ''' <summary>
    ''' Checkbox: "Запускать свернуто к иконке в трее (где часы)"
    ''' </summary>
    Private Shared ReadOnly CheckSvernutAvtozapusk As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Запускать свернуто к иконке в трее (где часы)"},
        {"en", "Launch minimized to tray icon (near the clock)"},
        {"zh-tw", "啟動時最小化到系統托盤（時鐘附近）"},
        {"cs", "Spustit minimalizované na ikonu v zásobníku (kde jsou hodiny)"},
        {"de", "Minimiert zum Tray-Symbol starten (neben der Uhr)"},
        {"fr", "Lancer réduit à l'icône de la barre d'état (près de l'horloge)"},
        {"it", "Avvia ridotto a icona nel tray (vicino all'orologio)"},
        {"hi", "ट्रे आइकन पर छोटा करके लॉन्च करें (घड़ी के पास)"},
        {"pl", "Uruchom zminimalizowane do ikony w zasobniku (obok zegara)"},
        {"sr", "Pokreni umanjeno na ikonu u traci (pored sata)"},
        {"es", "Iniciar minimizado al icono de la bandeja (junto al reloj)"},
        {"tr", "Sistem tepsisine simge olarak başlat (saatin yanında)"},
        {"vi", "Khởi chạy thu nhỏ xuống biểu tượng khay (gần đồng hồ)"}
    }

    ''' <summary>
    ''' Checkbox: "При нажатии X - Свернуть к иконке вместо закрытия (где часы)"
    ''' </summary>
    Private Shared ReadOnly CheckSvernutVmestoClose As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "При нажатии X - Свернуть к иконке вместо закрытия (где часы)"},
        {"en", "When pressing X - Minimize to icon instead of closing (near the clock)"},
        {"zh-tw", "按下 X 時 - 最小化到圖示而非關閉（時鐘附近）"},
        {"cs", "Při stisknutí X - Minimalizovat na ikonu místo zavření (kde jsou hodiny)"},
        {"de", "Beim Drücken von X - Statt schließen zum Symbol minimieren (neben der Uhr)"},
        {"fr", "Lorsque vous appuyez sur X - Réduire à l'icône au lieu de fermer (près de l'horloge)"},
        {"it", "Quando si preme X - Riduci a icona invece di chiudere (vicino all'orologio)"},
        {"hi", "X दबाने पर - बंद करने के बजाय आइकन पर छोटा करें (घड़ी के पास)"},
        {"pl", "Po naciśnięciu X - Zminimalizuj do ikony zamiast zamykać (obok zegara)"},
        {"sr", "Kada pritisnete X - Umanji na ikonu umesto zatvaranja (pored sata)"},
        {"es", "Al presionar X - Minimizar a icono en lugar de cerrar (junto al reloj)"},
        {"tr", "X'e basıldığında - Kapatmak yerine simge durumuna küçült (saatin yanında)"},
        {"vi", "Khi nhấn X - Thu nhỏ xuống biểu tượng thay vì đóng (gần đồng hồ)"}
    }

    ''' <summary>
    ''' Checkbox: "Сохранить размеры основного окна при закрытии"
    ''' </summary>
    Private Shared ReadOnly CheckSaveKoordinatiOknoPrint As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранить размеры основного окна при закрытии"},
        {"en", "Save main window size when closing"},
        {"zh-tw", "關閉時儲存主視窗大小"},
        {"cs", "Uložit velikost hlavního okna při zavření"},
        {"de", "Hauptfenstergröße beim Schließen speichern"},
        {"fr", "Enregistrer la taille de la fenêtre principale lors de la fermeture"},
        {"it", "Salva le dimensioni della finestra principale alla chiusura"},
        {"hi", "बंद करते समय मुख्य विंडो का आकार सहेजें"},
        {"pl", "Zapisz rozmiar głównego okna podczas zamykania"},
        {"sr", "Sačuvaj veličinu glavnog prozora pri zatvaranju"},
        {"es", "Guardar tamaño de la ventana principal al cerrar"},
        {"tr", "Kapatırken ana pencere boyutunu kaydet"},
        {"vi", "Lưu kích thước cửa sổ chính khi đóng"}
    }

    ''' <summary>
    ''' Checkbox: "Сохранить ВСЕ настройки при закрытии окна Настройки"
    ''' </summary>
    Private Shared ReadOnly CheckSaveAllNastrClose As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранить ВСЕ настройки при закрытии окна Настройки"},
        {"en", "Save ALL settings when closing Settings window"},
        {"zh-tw", "關閉設定視窗時儲存所有設定"},
        {"cs", "Uložit VŠECHNA nastavení při zavření okna Nastavení"},
        {"de", "ALLE Einstellungen beim Schließen des Einstellungsfensters speichern"},
        {"fr", "Enregistrer TOUS les paramètres lors de la fermeture de la fenêtre Paramètres"},
        {"it", "Salva TUTTE le impostazioni quando si chiude la finestra Impostazioni"},
        {"hi", "सेटिंग्स विंडो बंद करते समय सभी सेटिंग्स सहेजें"},
        {"pl", "Zapisz WSZYSTKIE ustawienia przy zamykaniu okna Ustawień"},
        {"sr", "Sačuvaj SVA podešavanja pri zatvaranju prozora Podešavanja"},
        {"es", "Guardar TODA la configuración al cerrar la ventana de Configuración"},
        {"tr", "Ayarlar penceresini kapatırken TÜM ayarları kaydet"},
        {"vi", "Lưu TẤT CẢ cài đặt khi đóng cửa sổ Cài đặt"}
    }

    ''' <summary>
    ''' Checkbox: "Поверх всех окон для окна отображения процесса поиска/печати/обработки."
    ''' </summary>
    Private Shared ReadOnly CheckPoverhVsehFZagruzka As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Поверх всех окон для окна отображения процесса поиска/печати/обработки."},
        {"en", "On top of all windows for the search/print/process display window."},
        {"zh-tw", "在搜尋/列印/處理顯示視窗中位於所有視窗頂端。"},
        {"cs", "Na vrchu všech oken pro okno zobrazení procesu vyhledávání/tisku/zpracování."},
        {"de", "Über allen Fenstern für das Such-/Druck-/Verarbeitungsanzeigefenster."},
        {"fr", "Au-dessus de toutes les fenêtres pour la fenêtre d'affichage de recherche/impression/traitement."},
        {"it", "In primo piano su tutte le finestre per la finestra di visualizzazione ricerca/stampa/elaborazione."},
        {"hi", "खोज/प्रिंट/प्रक्रिया प्रदर्शन विंडो के लिए सभी विंडो के शीर्ष पर।"},
        {"pl", "Na wierzchu wszystkich okien dla okna wyświetlania wyszukiwania/drukowania/przetwarzania."},
        {"sr", "Iznad svih prozora za prozor prikaza pretrage/štampanja/obrade."},
        {"es", "Encima de todas las ventanas para la ventana de visualización de búsqueda/impresión/procesamiento."},
        {"tr", "Arama/yazdırma/işlem görüntüleme penceresi için tüm pencerelerin üstünde."},
        {"vi", "Trên cùng tất cả cửa sổ cho cửa sổ hiển thị tìm kiếm/in/xử lý."}
    }

    ''' <summary>
    ''' Checkbox: "После печати показывать окно запроса закрытия распечатанных файлов"
    ''' </summary>
    Private Shared ReadOnly CheckZakritFailPoslePechati As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "После печати показывать окно запроса закрытия распечатанных файлов"},
        {"en", "After printing, show a window asking to close printed files"},
        {"zh-tw", "列印後顯示詢問是否關閉已列印檔案的視窗"},
        {"cs", "Po tisku zobrazit okno s dotazem na zavření vytištěných souborů"},
        {"de", "Nach dem Drucken ein Fenster mit der Frage zum Schließen der gedruckten Dateien anzeigen"},
        {"fr", "Après l'impression, afficher une fenêtre demandant de fermer les fichiers imprimés"},
        {"it", "Dopo la stampa, mostra una finestra che chiede di chiudere i file stampati"},
        {"hi", "प्रिंट करने के बाद, मुद्रित फ़ाइलों को बंद करने के लिए पूछने वाली विंडो दिखाएँ"},
        {"pl", "Po wydrukowaniu pokaż okno z pytaniem o zamknięcie wydrukowanych plików"},
        {"sr", "Nakon štampanja prikaži prozor sa upitom za zatvaranje odštampanih datoteka"},
        {"es", "Después de imprimir, mostrar una ventana preguntando si cerrar los archivos impresos"},
        {"tr", "Yazdırmadan sonra, yazdırılan dosyaları kapatmak için soran bir pencere göster"},
        {"vi", "Sau khi in, hiển thị cửa sổ hỏi đóng các tệp đã in"}
    }

    ''' <summary>
    ''' Checkbox: "Показать окно - Ожидание окончания публикации."
    ''' </summary>
    Private Shared ReadOnly CheckOknoProverkaPUBLISH As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Показать окно - Ожидание окончания публикации."},
        {"en", "Show window - Waiting for publication to complete."},
        {"zh-tw", "顯示視窗 - 等待發佈完成。"},
        {"cs", "Zobrazit okno - Čekání na dokončení publikování."},
        {"de", "Fenster anzeigen - Warten auf Abschluss der Veröffentlichung."},
        {"fr", "Afficher la fenêtre - Attente de la fin de la publication."},
        {"it", "Mostra finestra - Attesa del completamento della pubblicazione."},
        {"hi", "विंडो दिखाएँ - प्रकाशन पूरा होने की प्रतीक्षा करें।"},
        {"pl", "Pokaż okno - Oczekiwanie na zakończenie publikowania."},
        {"sr", "Prikaži prozor - Čekanje na završetak objavljivanja."},
        {"es", "Mostrar ventana - Esperando a que se complete la publicación."},
        {"tr", "Pencereyi göster - Yayınlamanın tamamlanması bekleniyor."},
        {"vi", "Hiển thị cửa sổ - Đợi xuất bản hoàn tất."}
    }

    ''' <summary>
    ''' Checkbox: "Запрос подтверждения перед удалением строки в таблице печати"
    ''' </summary>
    Private Shared ReadOnly CheckPredupreditUdalitStroka As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Запрос подтверждения перед удалением строки в таблице печати"},
        {"en", "Confirmation request before deleting a row in the print table"},
        {"zh-tw", "刪除列印表格中的列之前要求確認"},
        {"cs", "Dotaz na potvrzení před smazáním řádku v tiskové tabulce"},
        {"de", "Bestätigungsanfrage vor dem Löschen einer Zeile in der Drucktabelle"},
        {"fr", "Demande de confirmation avant de supprimer une ligne dans la table d'impression"},
        {"it", "Richiesta di conferma prima di eliminare una riga nella tabella di stampa"},
        {"hi", "प्रिंट तालिका में पंक्ति हटाने से पहले पुष्टिकरण अनुरोध"},
        {"pl", "Żądanie potwierdzenia przed usunięciem wiersza w tabeli drukowania"},
        {"sr", "Zahtev za potvrdu pre brisanja reda u tabeli štampanja"},
        {"es", "Solicitud de confirmación antes de eliminar una fila en la tabla de impresión"},
        {"tr", "Yazdırma tablosunda satır silmeden önce onay isteği"},
        {"vi", "Yêu cầu xác nhận trước khi xóa hàng trong bảng in"}
    }

    ''' <summary>
    ''' Checkbox: "Прокрутка таблицы файлов при перемещении строки в конец"
    ''' </summary>
    Private Shared ReadOnly CheckScrollFullTabl As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Прокрутка таблицы файлов при перемещении строки в конец"},
        {"en", "Scroll file table when moving row to end"},
        {"zh-tw", "將列移動到結尾時滾動檔案表格"},
        {"cs", "Posouvání tabulky souborů při přesunu řádku na konec"},
        {"de", "Dateitabelle beim Verschieben der Zeile ans Ende scrollen"},
        {"fr", "Faire défiler la table des fichiers lors du déplacement d'une ligne vers la fin"},
        {"it", "Scorrere la tabella dei file quando si sposta una riga alla fine"},
        {"hi", "पंक्ति को अंत में ले जाने पर फ़ाइल तालिका स्क्रॉल करें"},
        {"pl", "Przewijanie tabeli plików podczas przenoszenia wiersza na koniec"},
        {"sr", "Pomeranje tabele datoteka pri pomeranju reda na kraj"},
        {"es", "Desplazar la tabla de archivos al mover una fila al final"},
        {"tr", "Satırı sona taşırken dosya tablosunu kaydır"},
        {"vi", "Cuộn bảng tệp khi di chuyển hàng đến cuối"}
    }

    ''' <summary>
    ''' Checkbox: "Сохранить настройки столбцов для каждого профиля"
    ''' </summary>
    Private Shared ReadOnly CheckSaveStolbciProfil As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранить настройки столбцов для каждого профиля"},
        {"en", "Save column settings for each profile"},
        {"zh-tw", "為每個設定檔儲存欄位設定"},
        {"cs", "Uložit nastavení sloupců pro každý profil"},
        {"de", "Spalteneinstellungen für jedes Profil speichern"},
        {"fr", "Enregistrer les paramètres de colonnes pour chaque profil"},
        {"it", "Salva le impostazioni delle colonne per ogni profilo"},
        {"hi", "प्रत्येक प्रोफ़ाइल के लिए कॉलम सेटिंग्स सहेजें"},
        {"pl", "Zapisz ustawienia kolumn dla każdego profilu"},
        {"sr", "Sačuvaj podešavanja kolona za svaki profil"},
        {"es", "Guardar la configuración de columnas para cada perfil"},
        {"tr", "Her profil için sütun ayarlarını kaydet"},
        {"vi", "Lưu cài đặt cột cho mỗi hồ sơ"}
    }

    ''' <summary>
    ''' Checkbox: "Проверять наличие обновлений"
    ''' </summary>
    Private Shared ReadOnly CheckProverkaObnovlenia As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Проверять наличие обновлений"},
        {"en", "Check for updates"},
        {"zh-tw", "檢查更新"},
        {"cs", "Kontrolovat aktualizace"},
        {"de", "Nach Updates suchen"},
        {"fr", "Vérifier les mises à jour"},
        {"it", "Verifica aggiornamenti"},
        {"hi", "अपडेट की जाँच करें"},
        {"pl", "Sprawdź aktualizacje"},
        {"sr", "Proveri ažuriranja"},
        {"es", "Buscar actualizaciones"},
        {"tr", "Güncellemeleri kontrol et"},
        {"vi", "Kiểm tra cập nhật"}
    }

    ''' <summary>
    ''' Checkbox: "Проверять новости"
    ''' </summary>
    Private Shared ReadOnly CheckProverkaNews As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Проверять новости"},
        {"en", "Check news"},
        {"zh-tw", "檢查新聞"},
        {"cs", "Kontrolovat novinky"},
        {"de", "Neuigkeiten prüfen"},
        {"fr", "Vérifier les actualités"},
        {"it", "Controlla notizie"},
        {"hi", "समाचार जाँचें"},
        {"pl", "Sprawdź nowości"},
        {"sr", "Proveri vesti"},
        {"es", "Verificar noticias"},
        {"tr", "Haberleri kontrol et"},
        {"vi", "Kiểm tra tin tức"}
    }

    ''' <summary>
    ''' Применение локали формы
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastrProgramm, ByVal LangCode As String)

        ' Any runtime error in this method jumps to the next statement instead of propagating. One
        ' failing assignment, for example on a control that is Nothing, leaves only that caption
        ' unchanged, and all later captions are still set. The caller gets no sign that any step
        ' failed.
        On Error Resume Next

        ' A missing form ends the call before the code is touched. No caption changes and no error
        ' is reported.
        If IsNothing(ActiveForm) = True Then Exit Sub

        ' The tables use the default case-sensitive string comparer, so the code is lowercased
        ' first: "zh-TW" becomes "zh-tw" and "EN" becomes "en", both of which are keys.
        ' ToLowerInvariant keeps this independent of the current culture. If LangCode is Nothing,
        ' this call raises, the error is skipped and LangCode stays Nothing. Each lookup below
        ' then ends up returning the Russian text, as traced in GetTranslation.
        LangCode = LangCode.ToLowerInvariant()

        'форма
        ActiveForm.Text = GetTranslation(FormTitle, LangCode)
        ' Each assignment is a separate statement with its own lookup, so the order of these lines
        ' carries no meaning and a failure on one line does not stop the next. TxtName holds the
        ' same text as FormTitle in all 13 languages, so this heading repeats the window title.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, LangCode)
        ' With "fr" this caption becomes "Pour tous les profils". With an unlisted code such as
        ' "ja" it becomes the Russian entry, because GetTranslation falls back to "ru".
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, LangCode)
        ' Only the Text property is changed here and in every line below. Checked states and other
        ' control settings on the form are left as they are, so reapplying a language does not
        ' alter anything the user has chosen.
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, LangCode)
        ' The tables are Shared and initialized once for the type, so every form instance and
        ' every call reads the same dictionaries. ReadOnly fixes only the field reference; it does
        ' not make the dictionary contents immutable.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, LangCode)
        ' Lookups match the whole code exactly. A regional code such as "en-us" is not a key in
        ' any table, so it falls back to Russian rather than to "en".
        ActiveForm.Button_ShowNews.Text = GetTranslation(ButtonShowNews, LangCode)
        ' With "it" the key is found directly and the caption becomes "Mostra aiuto". The "ru" and
        ' first-value fallbacks in GetTranslation are never consulted for any of the 13 listed
        ' codes, because every table carries all of them.
        ActiveForm.Button_ShowStartHelp.Text = GetTranslation(ButtonShowStartHelp, LangCode)
        ' Control and table are paired only by these two identifiers. Renaming either side without
        ' updating this line fails to compile, while pairing a control with the wrong table
        ' compiles and shows the wrong caption.
        ActiveForm.Button_ShowUpdate.Text = GetTranslation(ButtonShowUpdate, LangCode)
        ' GetTranslation returns an empty string only for a table that is Nothing or empty. In
        ' that case this caption would be blanked rather than kept at its previous text. Every
        ' table above has entries, so that does not happen here.
        ActiveForm.Button_OpenFolderProgram.Text = GetTranslation(ButtonOpenFolderProgram, LangCode)

        'группы
        ActiveForm.Group_Avtozapusk.Text = GetTranslation(GroupAvtozapusk, LangCode)
        ' ButtonSave and GroupSave hold the same text for "de", "zh-tw" and "vi". In those three
        ' languages the Save button and this group heading read alike; in the other ten they
        ' differ.
        ActiveForm.Group_Save.Text = GetTranslation(GroupSave, LangCode)
        ActiveForm.Group_WindowsProgram.Text = GetTranslation(GroupWindowsProgram, LangCode)
        ' A mixed-case code such as "Tr" is lowercased above to "tr", so this heading becomes
        ' "Yazdırma tablosu".
        ActiveForm.Group_TablPrint.Text = GetTranslation(GroupTablPrint, LangCode)

        'настройки
        ActiveForm.Check_Avtozapusk.Text = GetTranslation(CheckAvtozapusk, LangCode)
        ' A new checkbox added to this block needs its own table with at least a "ru" key. Without
        ' one, an unlisted language code falls through to the first stored value, or to an empty
        ' string if the table is empty.
        ActiveForm.Check_SvernutAvtozapusk.Text = GetTranslation(CheckSvernutAvtozapusk, LangCode)
        ActiveForm.Check_SvernutVmestoClose.Text = GetTranslation(CheckSvernutVmestoClose, LangCode)
        ' Like every other line here, this relies on the control name and the table name staying
        ' in step. The caption text is assigned exactly as stored, with no trimming, formatting or
        ' placeholders.
        ActiveForm.Check_SaveKoordinatiOknoPrint.Text = GetTranslation(CheckSaveKoordinatiOknoPrint, LangCode)
        ActiveForm.Check_SaveAllNastrClose.Text = GetTranslation(CheckSaveAllNastrClose, LangCode)
        ' The texts in this table, and in CheckOknoProverkaPUBLISH, end with a period in every
        ' language. They are copied unchanged, so the period appears on screen.
        ActiveForm.Check_PoverhVsehFZagruzka.Text = GetTranslation(CheckPoverhVsehFZagruzka, LangCode)
        ActiveForm.Check_ZakritFailPoslePechati.Text = GetTranslation(CheckZakritFailPoslePechati, LangCode)
        ActiveForm.Check_OknoProverkaPUBLISH.Text = GetTranslation(CheckOknoProverkaPUBLISH, LangCode)
        ActiveForm.Check_PredupreditUdalitStroka.Text = GetTranslation(CheckPredupreditUdalitStroka, LangCode)
        ActiveForm.Check_ScrollFullTabl.Text = GetTranslation(CheckScrollFullTabl, LangCode)
        ActiveForm.Check_SaveStolbciProfil.Text = GetTranslation(CheckSaveStolbciProfil, LangCode)
        ' CheckProverkaObnovlenia and ButtonShowUpdate hold identical text in every listed
        ' language except "ru" and "cs". With "en", for example, the checkbox and the button both
        ' read "Check for updates".
        ActiveForm.Check_ProverkaObnovlenia.Text = GetTranslation(CheckProverkaObnovlenia, LangCode)
        ' Nothing runs after the last assignment. The method neither returns a status nor records
        ' skipped errors, so a caller cannot tell whether all 26 captions were actually set.
        ActiveForm.Check_ProverkaNews.Text = GetTranslation(CheckProverkaNews, LangCode)

    End Sub
    ''' <summary>
    ''' Picks one caption from a table: the entry for LangCode if present, otherwise the "ru" entry,
    ''' otherwise the first value the dictionary enumerates, otherwise an empty string. For example,
    ''' ButtonSave gives "Lưu" for "vi", "Сохранить" for "ja", and an empty table gives an empty
    ''' string. Inside this function the parameter named Dictionary shadows the type name, so
    ''' Dictionary(LangCode) indexes the argument.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String

        ' Errors are skipped statement by statement. A LangCode of Nothing makes ContainsKey raise
        ' ArgumentNullException, so the whole If line is skipped and execution continues with the
        ' "ru" check, which returns the Russian text. No exception ever leaves this function.
        On Error Resume Next

        ' None of the fields above is Nothing, since each is initialized inline. A Nothing
        ' argument yields a blank caption rather than an error.
        If Dictionary Is Nothing Then Return String.Empty
        ' This is an exact, case-sensitive match on the code ApplyLanguage has already lowercased.
        ' It is the path taken for all 13 listed codes.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback language. Any code not in the table, such as "ja" or "en-us",
        ' returns the "ru" text instead of failing.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This is reached only by a non-empty table without a "ru" key, and none of the tables
        ' above is like that. First comes from System.Linq and returns whichever value the
        ' dictionary enumerates first, so which language is shown then depends on that enumeration
        ' order.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Only an empty table gets here, so the caption of the control being set becomes an empty
        ' string.
        Return String.Empty

    End Function

End Class
