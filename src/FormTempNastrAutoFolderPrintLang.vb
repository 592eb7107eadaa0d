''' <summary>
''' Holds one translation table per text shown on FormTempNastrAutoFolderPrint and copies the texts
''' for one language onto an open form. The tables are Shared, so every instance of the form reads
''' the same entries.
''' </summary>
Public Class FormTempNastrAutoFolderPrintLang

    ''' <summary>
    ''' Each table holds the same thirteen lowercase codes. A code added to only some tables gives a
    ''' form in mixed languages, because each table that lacks it falls back to Russian on its own.
    ''' New keys must be lowercase, or the lowered code in ApplyLanguage never matches them.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Автоматическая печать из папки"},
        {"en", "Automatic printing from folder"},
        {"zh-tw", "從資料夾自動列印"},
        {"cs", "Automatický tisk ze složky"},
        {"de", "Automatischer Druck aus Ordner"},
        {"fr", "Impression automatique depuis un dossier"},
        {"it", "Stampa automatica dalla cartella"},
        {"hi", "फ़ोल्डर से स्वचालित प्रिंटिंग"},
        {"pl", "Automatyczne drukowanie z folderu"},
        {"sr", "Automatsko štampanje iz fascikle"},
        {"es", "Impresión automática desde carpeta"},
        {"tr", "Klasörden otomatik yazdırma"},
        {"vi", "In tự động từ thư mục"}
    }

    ''' <summary>
    ''' Sets TXT_Name, the form's one-sentence description. It is looked up apart from FormTitle, so
    ''' a code present in FormTitle but missing here shows the title in that language and this
    ''' sentence in Russian.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Автоматическая печать файлов из указанной папки."},
        {"en", "Automatic printing of files from the specified folder."},
        {"zh-tw", "從指定資料夾自動列印檔案。"},
        {"cs", "Automatický tisk souborů ze zadané složky."},
        {"de", "Automatischer Druck von Dateien aus dem angegebenen Ordner."},
        {"fr", "Impression automatique des fichiers depuis le dossier spécifié."},
        {"it", "Stampa automatica dei file dalla cartella specificata."},
        {"hi", "निर्दिष्ट फ़ोल्डर से फ़ाइलों की स्वचालित प्रिंटिंग।"},
        {"pl", "Automatyczne drukowanie plików z określonego folderu."},
        {"sr", "Automatsko štampanje datoteka iz navedene fascikle."},
        {"es", "Impresión automática de archivos desde la carpeta especificada."},
        {"tr", "Belirtilen klasördeki dosyaların otomatik yazdırılması."},
        {"vi", "In tự động các tệp từ thư mục được chỉ định."}
    }

    ''' <summary>
    ''' Sets TXT_Profil. Every entry says the settings apply per profile, but nothing in this class
    ''' reads or stores a profile; only the label text comes from here.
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
    ''' Sets Button_Default. ReadOnly fixes only the reference, not the entries; no code in this
    ''' class adds, removes or changes entries, and every table is read only through GetTranslation.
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
    ''' Sets Button_Save. For example, ApplyLanguage with "IT" lowers the code to "it" and the
    ''' button reads "Salva". With "pt", which no table holds, GetTranslation falls back and the
    ''' button reads "Сохранить".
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
    ''' These browse buttons show the same text in every language, so the chosen language never
    ''' changes what they display. ButtonViborSaveKuda below follows the same rule.
    ''' </summary>
    Private Shared ReadOnly ButtonViborPutFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "....."},
        {"en", "....."},
        {"zh-tw", "....."},
        {"cs", "....."},
        {"de", "....."},
        {"fr", "....."},
        {"it", "....."},
        {"hi", "....."},
        {"pl", "....."},
        {"sr", "....."},
        {"es", "....."},
        {"tr", "....."},
        {"vi", "....."}
    }

    ''' <summary>
    ''' Sets Button_ViborSaveKuda. All thirteen values are identical, so any code, even one that
    ''' falls back to Russian, yields the same five dots; this lookup never changes what the button
    ''' shows.
    ''' </summary>
    Private Shared ReadOnly ButtonViborSaveKuda As New Dictionary(Of String, String) From {
        {"ru", "....."},
        {"en", "....."},
        {"zh-tw", "....."},
        {"cs", "....."},
        {"de", "....."},
        {"fr", "....."},
        {"it", "....."},
        {"hi", "....."},
        {"pl", "....."},
        {"sr", "....."},
        {"es", "....."},
        {"tr", "....."},
        {"vi", "....."}
    }

    ''' <summary>
    ''' Sets Check_AutoFolderPrint. Only the caption comes from here, and ApplyLanguage never
    ''' assigns Checked, so switching language never turns this option on or off.
    ''' </summary>
    Private Shared ReadOnly CheckAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "АвтоПечать"},
        {"en", "AutoPrint"},
        {"zh-tw", "自動列印"},
        {"cs", "AutoTisk"},
        {"de", "AutoDruck"},
        {"fr", "AutoImpression"},
        {"it", "AutoStampa"},
        {"hi", "ऑटोप्रिंट"},
        {"pl", "AutoDruk"},
        {"sr", "AutoŠtampanje"},
        {"es", "AutoImpresión"},
        {"tr", "OtomatikYazdır"},
        {"vi", "Tự động in"}
    }

    ''' <summary>
    ''' Sets Check_NewCADAutoFolderPrint. Its text speaks of a separate CAD process, and
    ''' CheckCloseNewCADAutoFolderPrint refers back to it as "the second CAD process". Edit the two
    ''' tables together to keep the wording consistent in each language.
    ''' </summary>
    Private Shared ReadOnly CheckNewCADAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "Новый процесс CAD. Отдельное открытие и подключение к CAD (не рекомендуется)"},
        {"en", "New CAD process. Separate opening and connection to CAD (not recommended)"},
        {"zh-tw", "新 CAD 程序。獨立開啟和連接到 CAD（不建議）"},
        {"cs", "Nový proces CAD. Samostatné otevření a připojení k CAD (nedoporučuje se)"},
        {"de", "Neuer CAD-Prozess. Separate Öffnung und Verbindung zu CAD (nicht empfohlen)"},
        {"fr", "Nouveau processus CAD. Ouverture et connexion séparées à CAD (déconseillé)"},
        {"it", "Nuovo processo CAD. Apertura e connessione separate a CAD (non consigliato)"},
        {"hi", "नई CAD प्रक्रिया। CAD से अलग खोलना और कनेक्ट करना (अनुशंसित नहीं)"},
        {"pl", "Nowy proces CAD. Osobne otwieranie i łączenie z CAD (niezalecane)"},
        {"sr", "Novi CAD proces. Odvojeno otvaranje i povezivanje sa CAD-om (nije preporučljivo)"},
        {"es", "Nuevo proceso CAD. Apertura y conexión separadas a CAD (no recomendado)"},
        {"tr", "Yeni CAD işlemi. CAD'e ayrı açma ve bağlanma (önerilmez)"},
        {"vi", "Quy trình CAD mới. Mở và kết nối riêng biệt với CAD (không khuyến nghị)"}
    }

    ''' <summary>
    ''' Sets Check_CloseNewCADAutoFolderPrint. ApplyLanguage assigns this text whether or not the
    ''' option above is ticked, because it reads no control state at all.
    ''' </summary>
    Private Shared ReadOnly CheckCloseNewCADAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "Закрыть второй процесс CAD после автопечати"},
        {"en", "Close the second CAD process after autoprint"},
        {"zh-tw", "自動列印後關閉第二個 CAD 程序"},
        {"cs", "Zavřít druhý proces CAD po automatickém tisku"},
        {"de", "Schließen Sie den zweiten CAD-Prozess nach dem Autodruck"},
        {"fr", "Fermer le deuxième processus CAD après l'auto-impression"},
        {"it", "Chiudi il secondo processo CAD dopo la stampa automatica"},
        {"hi", "ऑटोप्रिंट के बाद दूसरी CAD प्रक्रिया बंद करें"},
        {"pl", "Zamknij drugi proces CAD po automatycznym drukowaniu"},
        {"sr", "Zatvori drugi CAD proces nakon automatskog štampanja"},
        {"es", "Cerrar el segundo proceso CAD después de la autoimpresión"},
        {"tr", "Otomatik yazdırmadan sonra ikinci CAD işlemini kapat"},
        {"vi", "Đóng quy trình CAD thứ hai sau khi tự động in"}
    }

    ''' <summary>
    ''' Sets Check_ShowFormAutoFolderPrint. Its text refers to a file list window shown during
    ''' automatic printing; this class only labels the option and shows no window itself.
    ''' </summary>
    Private Shared ReadOnly CheckShowFormAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "Показать окно списка файлов при автоматической печати"},
        {"en", "Show file list window during automatic printing"},
        {"zh-tw", "自動列印時顯示檔案清單視窗"},
        {"cs", "Zobrazit okno se seznamem souborů při automatickém tisku"},
        {"de", "Dateilistenfenster beim automatischen Druck anzeigen"},
        {"fr", "Afficher la fenêtre de liste de fichiers lors de l'impression automatique"},
        {"it", "Mostra la finestra dell'elenco file durante la stampa automatica"},
        {"hi", "स्वचालित प्रिंटिंग के दौरान फ़ाइल सूची विंडो दिखाएँ"},
        {"pl", "Pokaż okno listy plików podczas automatycznego drukowania"},
        {"sr", "Prikaži prozor sa listom datoteka tokom automatskog štampanja"},
        {"es", "Mostrar la ventana de lista de archivos durante la impresión automática"},
        {"tr", "Otomatik yazdırma sırasında dosya listesi penceresini göster"},
        {"vi", "Hiển thị cửa sổ danh sách tệp trong quá trình in tự động"}
    }

    ''' <summary>
    ''' TxtPutFolderPrint repeats these texts word for word. The two tables are separate, so editing
    ''' one label leaves the other unchanged.
    ''' </summary>
    Private Shared ReadOnly GroupFolder As New Dictionary(Of String, String) From {
        {"ru", "Печатать из папки"},
        {"en", "Print from folder"},
        {"zh-tw", "從資料夾列印"},
        {"cs", "Tisk ze složky"},
        {"de", "Aus Ordner drucken"},
        {"fr", "Imprimer depuis un dossier"},
        {"it", "Stampa dalla cartella"},
        {"hi", "फ़ोल्डर से प्रिंट करें"},
        {"pl", "Drukuj z folderu"},
        {"sr", "Štampaj iz fascikle"},
        {"es", "Imprimir desde carpeta"},
        {"tr", "Klasörden yazdır"},
        {"vi", "In từ thư mục"}
    }

    ''' <summary>
    ''' Sets Group_Move's caption. A group box caption is set through the same Text property as the
    ''' other controls, so it follows the same lowercase-key and Russian-fallback rules.
    ''' </summary>
    Private Shared ReadOnly GroupMove As New Dictionary(Of String, String) From {
        {"ru", "Переместить файлы после печати"},
        {"en", "Move files after printing"},
        {"zh-tw", "列印後移動檔案"},
        {"cs", "Přesunout soubory po tisku"},
        {"de", "Dateien nach dem Druck verschieben"},
        {"fr", "Déplacer les fichiers après l'impression"},
        {"it", "Sposta i file dopo la stampa"},
        {"hi", "प्रिंटिंग के बाद फ़ाइलें स्थानांतरित करें"},
        {"pl", "Przenieś pliki po drukowaniu"},
        {"sr", "Premesti datoteke nakon štampanja"},
        {"es", "Mover archivos después de imprimir"},
        {"tr", "Yazdırmadan sonra dosyaları taşı"},
        {"vi", "Di chuyển tệp sau khi in"}
    }

    ''' <summary>
    ''' Sets Group_NewCAD. Its text repeats the first sentence of CheckNewCADAutoFolderPrint in a
    ''' separate table, so rewording one leaves the other unchanged.
    ''' </summary>
    Private Shared ReadOnly GroupNewCAD As New Dictionary(Of String, String) From {
        {"ru", "Новый процесс CAD"},
        {"en", "New CAD process"},
        {"zh-tw", "新 CAD 程序"},
        {"cs", "Nový proces CAD"},
        {"de", "Neuer CAD-Prozess"},
        {"fr", "Nouveau processus CAD"},
        {"it", "Nuovo processo CAD"},
        {"hi", "नई CAD प्रक्रिया"},
        {"pl", "Nowy proces CAD"},
        {"sr", "Novi CAD proces"},
        {"es", "Nuevo proceso CAD"},
        {"tr", "Yeni CAD işlemi"},
        {"vi", "Quy trình CAD mới"}
    }

    ''' <summary>
    ''' Sets Group_ShowWindowsForm. Like every table here it holds exactly the thirteen codes
    ''' listed, and a code missing from it falls back on its own to Russian.
    ''' </summary>
    Private Shared ReadOnly GroupShowWindowsForm As New Dictionary(Of String, String) From {
        {"ru", "Показать окна программы"},
        {"en", "Show program windows"},
        {"zh-tw", "顯示程式視窗"},
        {"cs", "Zobrazit okna programu"},
        {"de", "Programmfenster anzeigen"},
        {"fr", "Afficher les fenêtres du programme"},
        {"it", "Mostra le finestre del programma"},
        {"hi", "प्रोग्राम विंडो दिखाएँ"},
        {"pl", "Pokaż okna programu"},
        {"sr", "Prikaži prozore programa"},
        {"es", "Mostrar ventanas del programa"},
        {"tr", "Program pencerelerini göster"},
        {"vi", "Hiển thị cửa sổ chương trình"}
    }

    ''' <summary>
    ''' Sets Radio_KudaPrintPrint. Only Text is assigned, never Checked, so the selected output mode
    ''' survives a language switch.
    ''' </summary>
    Private Shared ReadOnly RadioKudaPrintPrint As New Dictionary(Of String, String) From {
        {"ru", "Печать"},
        {"en", "Print"},
        {"zh-tw", "列印"},
        {"cs", "Tisk"},
        {"de", "Drucken"},
        {"fr", "Imprimer"},
        {"it", "Stampa"},
        {"hi", "प्रिंट करें"},
        {"pl", "Drukuj"},
        {"sr", "Štampaj"},
        {"es", "Imprimir"},
        {"tr", "Yazdır"},
        {"vi", "In"}
    }

    ''' <summary>
    ''' Sets Radio_KudaPrintNaPrinter. In every language it differs from the plain Print text above,
    ''' so the radio buttons never share a caption.
    ''' </summary>
    Private Shared ReadOnly RadioKudaPrintNaPrinter As New Dictionary(Of String, String) From {
        {"ru", "Публикация на принтер"},
        {"en", "Publish to printer"},
        {"zh-tw", "發佈到印表機"},
        {"cs", "Publikovat na tiskárnu"},
        {"de", "Auf Drucker veröffentlichen"},
        {"fr", "Publier sur l'imprimante"},
        {"it", "Pubblica su stampante"},
        {"hi", "प्रिंटर पर प्रकाशित करें"},
        {"pl", "Publikuj na drukarce"},
        {"sr", "Objavi na štampaču"},
        {"es", "Publicar en impresora"},
        {"tr", "Yazıcıda yayınla"},
        {"vi", "Xuất bản lên máy in"}
    }

    ''' <summary>
    ''' Sets Radio_KudaPrintPublishPDF. "PDF" stays in Latin letters in every entry, including the
    ''' Chinese and Hindi ones.
    ''' </summary>
    Private Shared ReadOnly RadioKudaPrintPublishPDF As New Dictionary(Of String, String) From {
        {"ru", "Публикация в PDF"},
        {"en", "Publish to PDF"},
        {"zh-tw", "發佈為 PDF"},
        {"cs", "Publikovat do PDF"},
        {"de", "Als PDF veröffentlichen"},
        {"fr", "Publier en PDF"},
        {"it", "Pubblica in PDF"},
        {"hi", "PDF में प्रकाशित करें"},
        {"pl", "Publikuj do PDF"},
        {"sr", "Objavi u PDF"},
        {"es", "Publicar en PDF"},
        {"tr", "PDF'de yayınla"},
        {"vi", "Xuất bản sang PDF"}
    }

    ''' <summary>
    ''' Sets Radio_SaveFileVozle. The text only describes where the files go; nothing in this class
    ''' creates folders or formats the date and time it mentions.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileVozle As New Dictionary(Of String, String) From {
        {"ru", "В папку рядом с исходным .dwg. Создать новую папку. Имя папки - Дата и Время печати."},
        {"en", "To folder next to source .dwg. Create a new folder. Folder name - Print Date and Time."},
        {"zh-tw", "到來源 .dwg 旁邊的資料夾。建立新資料夾。資料夾名稱 - 列印日期和時間。"},
        {"cs", "Do složky vedle zdrojového .dwg. Vytvořit novou složku. Název složky - Datum a čas tisku."},
        {"de", "In Ordner neben der Quelle .dwg. Neuen Ordner erstellen. Ordnername - Druckdatum und -zeit."},
        {"fr", "Dans le dossier à côté du .dwg source. Créer un nouveau dossier. Nom du dossier - Date et heure d'impression."},
        {"it", "Nella cartella accanto al .dwg originale. Crea una nuova cartella. Nome cartella - Data e ora di stampa."},
        {"hi", "स्रोत .dwg के बगल में फ़ोल्डर में। नया फ़ोल्डर बनाएँ। फ़ोल्डर का नाम - प्रिंट तिथि और समय।"},
        {"pl", "Do folderu obok źródłowego .dwg. Utwórz nowy folder. Nazwa folderu - Data i czas drukowania."},
        {"sr", "U fasciklu pored izvornog .dwg. Kreiraj novu fasciklu. Naziv fascikle - Datum i vreme štampanja."},
        {"es", "En la carpeta junto al .dwg original. Crear una nueva carpeta. Nombre de la carpeta - Fecha y hora de impresión."},
        {"tr", "Kaynak .dwg'nin yanındaki klasöre. Yeni bir klasör oluşturun. Klasör adı - Yazdırma Tarihi ve Saati."},
        {"vi", "Vào thư mục bên cạnh .dwg nguồn. Tạo thư mục mới. Tên thư mục - Ngày và Giờ in."}
    }

    ''' <summary>
    ''' Sets Radio_SaveFileToFolder. The trailing "..." is part of each stored string in every
    ''' language; no code appends it.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToFolder As New Dictionary(Of String, String) From {
        {"ru", "В папку ..."},
        {"en", "To folder ..."},
        {"zh-tw", "到資料夾 ..."},
        {"cs", "Do složky ..."},
        {"de", "In Ordner ..."},
        {"fr", "Dans le dossier ..."},
        {"it", "Nella cartella ..."},
        {"hi", "फ़ोल्डर में ..."},
        {"pl", "Do folderu ..."},
        {"sr", "U fasciklu ..."},
        {"es", "A la carpeta ..."},
        {"tr", "Klasöre ..."},
        {"vi", "Vào thư mục ..."}
    }

    ''' <summary>
    ''' Sets Radio_SaveFileToSubFolder. Every entry ends with a colon, so the caption reads as a
    ''' prompt for a folder name. This class sets no text for the name being asked for.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToSubFolder As New Dictionary(Of String, String) From {
        {"ru", "В папку рядом с исходным .dwg. Создать новую папку и сохранить в неё файл. Укажите имя папки:"},
        {"en", "To folder next to source .dwg. Create a new folder and save the file to it. Specify folder name:"},
        {"zh-tw", "到來源 .dwg 旁邊的資料夾。建立新資料夾並將檔案儲存到其中。指定資料夾名稱:"},
        {"cs", "Do složky vedle zdrojového .dwg. Vytvořit novou složku a uložit do ní soubor. Zadejte název složky:"},
        {"de", "In Ordner neben der Quelle .dwg. Neuen Ordner erstellen und die Datei darin speichern. Geben Sie den Ordnernamen an:"},
        {"fr", "Dans le dossier à côté du .dwg source. Créer un nouveau dossier et y enregistrer le fichier. Spécifiez le nom du dossier:"},
        {"it", "Nella cartella accanto al .dwg originale. Crea una nuova cartella e salva il file al suo interno. Specificare il nome della cartella:"},
        {"hi", "स्रोत .dwg के बगल में फ़ोल्डर में। नया फ़ोल्डर बनाएँ और उसमें फ़ाइल सहेजें। फ़ोल्डर का नाम निर्दिष्ट करें:"},
        {"pl", "Do folderu obok źródłowego .dwg. Utwórz nowy folder i zapisz w nim plik. Określ nazwę folderu:"},
        {"sr", "U fasciklu pored izvornog .dwg. Kreiraj novu fasciklu i sačuvaj datoteku u nju. Unesite naziv fascikle:"},
        {"es", "En la carpeta junto al .dwg original. Crear una nueva carpeta y guardar el archivo en ella. Especifique el nombre de la carpeta:"},
        {"tr", "Kaynak .dwg'nin yanındaki klasöre. Yeni bir klasör oluşturun ve dosyayı buraya kaydedin. Klasör adını belirtin:"},
        {"vi", "Vào thư mục bên cạnh .dwg nguồn. Tạo thư mục mới và lưu tệp vào đó. Chỉ định tên thư mục:"}
    }

    ''' <summary>
    ''' Sets Radio_SaveFileDelete. Every entry warns that deletion cannot be undone. A code missing
    ''' from this table still shows the Russian warning rather than no warning.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileDelete As New Dictionary(Of String, String) From {
        {"ru", "Удалить (без возможности восстановления)"},
        {"en", "Delete (without recovery possibility)"},
        {"zh-tw", "刪除（無法復原）"},
        {"cs", "Smazat (bez možnosti obnovení)"},
        {"de", "Löschen (ohne Wiederherstellungsmöglichkeit)"},
        {"fr", "Supprimer (sans possibilité de récupération)"},
        {"it", "Elimina (senza possibilità di recupero)"},
        {"hi", "हटाएँ (पुनर्प्राप्ति की संभावना के बिना)"},
        {"pl", "Usuń (bez możliwości odzyskania)"},
        {"sr", "Obriši (bez mogućnosti oporavka)"},
        {"es", "Eliminar (sin posibilidad de recuperación)"},
        {"tr", "Sil (kurtarma imkanı olmadan)"},
        {"vi", "Xóa (không có khả năng khôi phục)"}
    }

    ''' <summary>
    ''' Sets TXT_PutFolderPrint, for example "Print from folder" for "en". A code added to
    ''' GroupFolder but not here shows the group caption in that language and this label in Russian.
    ''' </summary>
    Private Shared ReadOnly TxtPutFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "Печатать из папки"},
        {"en", "Print from folder"},
        {"zh-tw", "從資料夾列印"},
        {"cs", "Tisk ze složky"},
        {"de", "Aus Ordner drucken"},
        {"fr", "Imprimer depuis un dossier"},
        {"it", "Stampa dalla cartella"},
        {"hi", "फ़ोल्डर से प्रिंट करें"},
        {"pl", "Drukuj z folderu"},
        {"sr", "Štampaj iz fascikle"},
        {"es", "Imprimir desde carpeta"},
        {"tr", "Klasörden yazdır"},
        {"vi", "In từ thư mục"}
    }

    ''' <summary>
    ''' Sets TXT_PeriodProverka. The unit, seconds, is written into all thirteen entries, so a
    ''' change of unit means editing every entry.
    ''' </summary>
    Private Shared ReadOnly TxtPeriodProverka As New Dictionary(Of String, String) From {
        {"ru", "Период проверки, секунды"},
        {"en", "Check period, seconds"},
        {"zh-tw", "檢查週期，秒"},
        {"cs", "Období kontroly, sekundy"},
        {"de", "Prüfzeitraum, Sekunden"},
        {"fr", "Période de vérification, secondes"},
        {"it", "Periodo di controllo, secondi"},
        {"hi", "जाँच अवधि, सेकंड"},
        {"pl", "Okres sprawdzania, sekundy"},
        {"sr", "Period provere, sekunde"},
        {"es", "Período de verificación, segundos"},
        {"tr", "Kontrol periyodu, saniye"},
        {"vi", "Chu kỳ kiểm tra, giây"}
    }

    ''' <summary>
    ''' Overwrites every localised text on the form, so calling it again with another code switches
    ''' the form's language in place. Call it once the form's controls exist; any text set on these
    ''' controls before the call is replaced.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrAutoFolderPrint, LangCode As String)
        ' With this handler, an error in one assignment below skips only that label. The remaining
        ' labels are still set and no exception reaches the caller. A control that is still
        ' Nothing is left with its current text instead of stopping the method.
        On Error Resume Next
        ' With no form there is nothing to label, so the method returns without touching any
        ' table.
        If ActiveForm Is Nothing Then Exit Sub

        ' Every table key is lowercase, so lowering the code lets "EN" or "zh-TW" match "en" and
        ' "zh-tw". Beyond that the lookup is exact and case-sensitive, so a regional code such as
        ' "en-us" or "de-de" finds no key and gets the Russian text.
        Dim Lang = LangCode.ToLowerInvariant()

        ' The caption and each control take their text from the table of matching name. A control
        ' that gets no assignment here keeps whatever text it already has, whatever language is
        ' chosen.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ' Each assignment reads only its own table and the shared Lang, so their order has no
        ' effect on the result. Moving or adding a line changes nothing for the others.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)

        ' The two browse buttons get identical dots whatever Lang is, so among the buttons only
        ' Default and Save visibly change when the language changes.
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)
        ActiveForm.Button_ViborPutFolderPrint.Text = GetTranslation(ButtonViborPutFolderPrint, Lang)
        ActiveForm.Button_ViborSaveKuda.Text = GetTranslation(ButtonViborSaveKuda, Lang)

        ' Only captions are replaced. Checked, Enabled and Visible are never assigned here, so
        ' calling ApplyLanguage again does not reset any option the user set.
        ActiveForm.Check_AutoFolderPrint.Text = GetTranslation(CheckAutoFolderPrint, Lang)
        ActiveForm.Check_NewCADAutoFolderPrint.Text = GetTranslation(CheckNewCADAutoFolderPrint, Lang)
        ActiveForm.Check_CloseNewCADAutoFolderPrint.Text = GetTranslation(CheckCloseNewCADAutoFolderPrint, Lang)
        ActiveForm.Check_ShowFormAutoFolderPrint.Text = GetTranslation(CheckShowFormAutoFolderPrint, Lang)

        ' GroupFolder gives the same string as the TxtPutFolderPrint lookup further down for every
        ' code, but the two are read from different tables.
        ActiveForm.Group_Folder.Text = GetTranslation(GroupFolder, Lang)
        ActiveForm.Group_Move.Text = GetTranslation(GroupMove, Lang)
        ActiveForm.Group_NewCAD.Text = GetTranslation(GroupNewCAD, Lang)
        ActiveForm.Group_ShowWindowsForm.Text = GetTranslation(GroupShowWindowsForm, Lang)

        ' As with the check boxes, only captions change, so whichever of the three output modes is
        ' selected stays selected.
        ActiveForm.Radio_KudaPrintPrint.Text = GetTranslation(RadioKudaPrintPrint, Lang)
        ActiveForm.Radio_KudaPrintNaPrinter.Text = GetTranslation(RadioKudaPrintNaPrinter, Lang)
        ActiveForm.Radio_KudaPrintPublishPDF.Text = GetTranslation(RadioKudaPrintPublishPDF, Lang)

        ' These four texts are the longest in the class and are assigned exactly as stored. No
        ' wrapping or shortening is done here.
        ActiveForm.Radio_SaveFileVozle.Text = GetTranslation(RadioSaveFileVozle, Lang)
        ActiveForm.Radio_SaveFileToFolder.Text = GetTranslation(RadioSaveFileToFolder, Lang)
        ActiveForm.Radio_SaveFileToSubFolder.Text = GetTranslation(RadioSaveFileToSubFolder, Lang)
        ActiveForm.Radio_SaveFileDelete.Text = GetTranslation(RadioSaveFileDelete, Lang)

        ' Reads TxtPutFolderPrint, not GroupFolder, even though the strings match, so each label
        ' keeps its own fallback.
        ActiveForm.TXT_PutFolderPrint.Text = GetTranslation(TxtPutFolderPrint, Lang)

        ' This is the last assignment, and the Sub returns nothing. Under the error handler above,
        ' a caller cannot tell from the call whether any assignment failed.
        ActiveForm.TXT_PeriodProverka.Text = GetTranslation(TxtPeriodProverka, Lang)

    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then the first value the dictionary enumerates,
    ''' then an empty string. A Nothing or empty table yields an empty string rather than an
    ''' exception.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' With this handler, an exception inside the lookup does not reach ApplyLanguage. That
        ' method has its own handler too, so errors are absorbed at both levels.
        On Error Resume Next
        ' A missing table gives an empty label instead of an error, matching the empty result for
        ' a table with no entries.
        If Dictionary Is Nothing Then Return String.Empty
        ' ContainsKey runs before the indexer, so a missing code never raises
        ' KeyNotFoundException. The dictionary compares ordinally, so the caller must pass an
        ' already lowered code, as ApplyLanguage does.
        If Dictionary.ContainsKey(LangCode) Then
            ' For example, Lang "fr" against ButtonSave returns "Enregistrer" here, and the later
            ' branches are never evaluated.
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' For example, Lang "ja" or "en-gb" misses in every table and lands here, so
            ' ButtonSave gives "Сохранить" and the whole form appears in Russian.
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' None of the tables in this class reach this branch, because each has a "ru" entry.
            ' It only matters for a table without Russian. Which value comes first depends on the
            ' dictionary's enumeration, so no particular language should be expected here.
            Return Dictionary.Values.First()
        End If
        ' Without an error, this line is reached only when the table exists but is empty. The
        ' three earlier branches already cover a matching code, a Russian entry and any other
        ' entry.
        Return String.Empty
    End Function

End Class
