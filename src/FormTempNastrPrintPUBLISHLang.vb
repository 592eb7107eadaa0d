''' <summary>
''' Localizes the captions of a FormTempNastrPrintPUBLISH settings window. Each Shared table maps a
''' lowercase language code to the text of one control, and ApplyLanguage writes 33 captions onto
''' the form, resolving each one through GetTranslation. The tables are built once, on first use of
''' the class, and are shared by every call; nothing in the class changes them afterwards. A lookup
''' tries the lowercased code first, then the "ru" entry, then the first entry the table enumerates,
''' and finally returns an empty string. Both methods run under On Error Resume Next, so a failing
''' step is skipped and the remaining captions are still applied.
''' </summary>
Public Class FormTempNastrPrintPUBLISHLang
    ''' <summary>
    ''' Window caption table. Every table here holds the same 13 keys, all in lowercase. This
    ''' matters because ApplyLanguage lowercases the requested code and the default Dictionary
    ''' comparer is case-sensitive, so a key written as "zh-TW" would never match. Keys must stay
    ''' unique: a repeated key makes the collection initializer's Add throw while the shared fields
    ''' are being initialized.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
    {"ru", "Настройка Публикации в PDF"},
    {"en", "Publish to PDF settings"},
    {"zh-tw", "發佈為 PDF 設定"},
    {"cs", "Nastavení publikování do PDF"},
    {"de", "Einstellungen für PDF-Veröffentlichung"},
    {"fr", "Paramètres de publication en PDF"},
    {"it", "Impostazioni pubblicazione in PDF"},
    {"hi", "PDF में प्रकाशन सेटिंग्स"},
    {"pl", "Ustawienia publikowania do PDF"},
    {"sr", "Podešavanja objavljivanja u PDF"},
    {"es", "Configuración de publicación en PDF"},
    {"tr", "PDF'de yayınlama ayarları"},
    {"vi", "Cài đặt xuất bản sang PDF"}
}
    ''' <summary>
    ''' Holds the same strings as FormTitle but is a separate table. That lets the TXT_Name label be
    ''' reworded without changing the window caption.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
    {"ru", "Настройка Публикации в PDF"},
    {"en", "Publish to PDF settings"},
    {"zh-tw", "發佈為 PDF 設定"},
    {"cs", "Nastavení publikování do PDF"},
    {"de", "Einstellungen für PDF-Veröffentlichung"},
    {"fr", "Paramètres de publication en PDF"},
    {"it", "Impostazioni pubblicazione in PDF"},
    {"hi", "PDF में प्रकाशन सेटिंग्स"},
    {"pl", "Ustawienia publikowania do PDF"},
    {"sr", "Podešavanja objavljivanja u PDF"},
    {"es", "Configuración de publicación en PDF"},
    {"tr", "PDF'de yayınlama ayarları"},
    {"vi", "Cài đặt xuất bản sang PDF"}
}
    ''' <summary>
    ''' Caption for the TXT_Profil label. Fallback is decided separately for each table, so a
    ''' language missing only from this table shows the Russian text on this one control.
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
    ''' Caption of the defaults button. The button keeps its designer size here, so every
    ''' translation has to fit the same width.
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
    ''' Caption of the save button. It is resolved the same way as every other table, so an unknown
    ''' code shows "Сохранить".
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
    ''' Every language maps to the same five dots. The folder-choice button therefore reads the same
    ''' for any code, including unknown codes, which fall back to the identical "ru" entry.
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
    ''' Checkbox caption for replacing files that already exist at the destination. Only the label
    ''' text is set here; the checked state is left untouched.
    ''' </summary>
    Private Shared ReadOnly CheckZamenaFailov As New Dictionary(Of String, String) From {
    {"ru", "Заменить существующие файлы"},
    {"en", "Replace existing files"},
    {"zh-tw", "取代現有檔案"},
    {"cs", "Nahradit existující soubory"},
    {"de", "Vorhandene Dateien ersetzen"},
    {"fr", "Remplacer les fichiers existants"},
    {"it", "Sostituisci i file esistenti"},
    {"hi", "मौजूदा फ़ाइलें बदलें"},
    {"pl", "Zastąp istniejące pliki"},
    {"sr", "Zameni postojeće datoteke"},
    {"es", "Reemplazar archivos existentes"},
    {"tr", "Mevcut dosyaları değiştir"},
    {"vi", "Thay thế tệp hiện có"}
}
    ''' <summary>
    ''' Checkbox caption for writing all sheets into one multi-page PDF instead of separate files.
    ''' </summary>
    Private Shared ReadOnly CheckMultiPageFile As New Dictionary(Of String, String) From {
    {"ru", "Один многолистовой файл PDF"},
    {"en", "One multi-page PDF file"},
    {"zh-tw", "單一多頁 PDF 檔案"},
    {"cs", "Jeden vícestránkový soubor PDF"},
    {"de", "Eine mehrseitige PDF-Datei"},
    {"fr", "Un fichier PDF multipage"},
    {"it", "Un file PDF multipagina"},
    {"hi", "एक बहु-पृष्ठ PDF फ़ाइल"},
    {"pl", "Jeden wielostronicowy plik PDF"},
    {"sr", "Jedan višestrani PDF fajl"},
    {"es", "Un archivo PDF multipágina"},
    {"tr", "Tek çok sayfalı PDF dosyası"},
    {"vi", "Một tệp PDF nhiều trang"}
}
    ''' <summary>
    ''' Checkbox caption for opening the PDF once it has been created.
    ''' </summary>
    Private Shared ReadOnly CheckOpenFilePDF As New Dictionary(Of String, String) From {
    {"ru", "Открыть созданный файл PDF"},
    {"en", "Open created PDF file"},
    {"zh-tw", "開啟建立的 PDF 檔案"},
    {"cs", "Otevřít vytvořený soubor PDF"},
    {"de", "Erstellte PDF-Datei öffnen"},
    {"fr", "Ouvrir le fichier PDF créé"},
    {"it", "Apri il file PDF creato"},
    {"hi", "बनाई गई PDF फ़ाइल खोलें"},
    {"pl", "Otwórz utworzony plik PDF"},
    {"sr", "Otvori kreiranu PDF datoteku"},
    {"es", "Abrir archivo PDF creado"},
    {"tr", "Oluşturulan PDF dosyasını aç"},
    {"vi", "Mở tệp PDF đã tạo"}
}
    ''' <summary>
    ''' Checkbox caption for publishing to DWFx with the PDF settings.
    ''' </summary>
    Private Shared ReadOnly CheckPublDWFx As New Dictionary(Of String, String) From {
    {"ru", "Публиковать в DWFx по настройкам PDF"},
    {"en", "Publish to DWFx with PDF settings"},
    {"zh-tw", "使用 PDF 設定發佈為 DWFx"},
    {"cs", "Publikovat do DWFx s nastavením PDF"},
    {"de", "Mit PDF-Einstellungen als DWFx veröffentlichen"},
    {"fr", "Publier en DWFx avec les paramètres PDF"},
    {"it", "Pubblica in DWFx con le impostazioni PDF"},
    {"hi", "PDF सेटिंग्स के साथ DWFx में प्रकाशित करें"},
    {"pl", "Publikuj do DWFx z ustawieniami PDF"},
    {"sr", "Objavi u DWFx sa PDF podešavanjima"},
    {"es", "Publicar en DWFx con configuración PDF"},
    {"tr", "PDF ayarlarıyla DWFx'de yayınla"},
    {"vi", "Xuất bản sang DWFx với cài đặt PDF"}
}
    ''' <summary>
    ''' Checkbox caption for checking that a PDF printer is present.
    ''' </summary>
    Private Shared ReadOnly CheckProverkaPrinter As New Dictionary(Of String, String) From {
    {"ru", "Проверка наличия принтера PDF"},
    {"en", "Check for PDF printer availability"},
    {"zh-tw", "檢查 PDF 印表機是否存在"},
    {"cs", "Kontrola dostupnosti tiskárny PDF"},
    {"de", "Prüfung auf Verfügbarkeit des PDF-Druckers"},
    {"fr", "Vérification de la disponibilité de l'imprimante PDF"},
    {"it", "Verifica disponibilità stampante PDF"},
    {"hi", "PDF प्रिंटर उपलब्धता की जाँच करें"},
    {"pl", "Sprawdzenie dostępności drukarki PDF"},
    {"sr", "Provera dostupnosti PDF štampača"},
    {"es", "Verificar disponibilidad de impresora PDF"},
    {"tr", "PDF yazıcısının varlığını kontrol et"},
    {"vi", "Kiểm tra sự có mặt của máy in PDF"}
}
    ''' <summary>
    ''' Checkbox caption for publishing in the background.
    ''' </summary>
    Private Shared ReadOnly CheckPublishFon As New Dictionary(Of String, String) From {
    {"ru", "Публикация в фоновом режиме"},
    {"en", "Publish in background"},
    {"zh-tw", "背景發佈"},
    {"cs", "Publikovat na pozadí"},
    {"de", "Im Hintergrund veröffentlichen"},
    {"fr", "Publier en arrière-plan"},
    {"it", "Pubblica in background"},
    {"hi", "पृष्ठभूमि में प्रकाशित करें"},
    {"pl", "Publikuj w tle"},
    {"sr", "Objavi u pozadini"},
    {"es", "Publicar en segundo plano"},
    {"tr", "Arka planda yayınla"},
    {"vi", "Xuất bản nền"}
}
    ''' <summary>
    ''' Checkbox caption for adding SHX fonts.
    ''' </summary>
    Private Shared ReadOnly CheckAddSHX As New Dictionary(Of String, String) From {
    {"ru", "Добавить шрифты SHX"},
    {"en", "Add SHX fonts"},
    {"zh-tw", "新增 SHX 字型"},
    {"cs", "Přidat písma SHX"},
    {"de", "SHX-Schriftarten hinzufügen"},
    {"fr", "Ajouter les polices SHX"},
    {"it", "Aggiungi caratteri SHX"},
    {"hi", "SHX फ़ॉन्ट जोड़ें"},
    {"pl", "Dodaj czcionki SHX"},
    {"sr", "Dodaj SHX fontove"},
    {"es", "Agregar fuentes SHX"},
    {"tr", "SHX yazı tiplerini ekle"},
    {"vi", "Thêm phông chữ SHX"}
}
    ''' <summary>
    ''' Checkbox caption for adding layer information.
    ''' </summary>
    Private Shared ReadOnly CheckAddSloiInfo As New Dictionary(Of String, String) From {
    {"ru", "Добавить информацию о слоях"},
    {"en", "Add layer information"},
    {"zh-tw", "新增圖層資訊"},
    {"cs", "Přidat informace o vrstvách"},
    {"de", "Layerinformationen hinzufügen"},
    {"fr", "Ajouter des informations sur les calques"},
    {"it", "Aggiungi informazioni sui layer"},
    {"hi", "लेयर जानकारी जोड़ें"},
    {"pl", "Dodaj informacje o warstwach"},
    {"sr", "Dodaj informacije o slojevima"},
    {"es", "Agregar información de capas"},
    {"tr", "Katman bilgilerini ekle"},
    {"vi", "Thêm thông tin về lớp"}
}
    ''' <summary>
    ''' Checkbox caption for adding the Line/Task number. The slash pair is kept in every language
    ''' so the label still names both items.
    ''' </summary>
    Private Shared ReadOnly CheckDobavitNomerLineZadanie As New Dictionary(Of String, String) From {
    {"ru", "Добавить номер Линии/Задания"},
    {"en", "Add Line/Task number"},
    {"zh-tw", "新增線/工作編號"},
    {"cs", "Přidat číslo Linky/Úkolu"},
    {"de", "Linien-/Aufgabennummer hinzufügen"},
    {"fr", "Ajouter le numéro de Ligne/Tâche"},
    {"it", "Aggiungi numero Linea/Attività"},
    {"hi", "लाइन/कार्य संख्या जोड़ें"},
    {"pl", "Dodaj numer Linii/Zadania"},
    {"sr", "Dodaj broj Linije/Zadatka"},
    {"es", "Agregar número de Línea/Tarea"},
    {"tr", "Hat/Görev numarasını ekle"},
    {"vi", "Thêm số Dòng/Nhiệm vụ"}
}
    ''' <summary>
    ''' Checkbox caption for adding all sheet numbers. The bracketed number is part of every
    ''' translation and is shown exactly as written.
    ''' </summary>
    Private Shared ReadOnly CheckDobavitNomerListov As New Dictionary(Of String, String) From {
    {"ru", "Добавить номера всех листов (40)"},
    {"en", "Add all sheet numbers (40)"},
    {"zh-tw", "新增所有圖紙編號 (40)"},
    {"cs", "Přidat čísla všech listů (40)"},
    {"de", "Alle Blattnummern hinzufügen (40)"},
    {"fr", "Ajouter tous les numéros de feuilles (40)"},
    {"it", "Aggiungi tutti i numeri dei fogli (40)"},
    {"hi", "सभी शीट नंबर जोड़ें (40)"},
    {"pl", "Dodaj numery wszystkich arkuszy (40)"},
    {"sr", "Dodaj brojeve svih listova (40)"},
    {"es", "Agregar todos los números de hojas (40)"},
    {"tr", "Tüm sayfa numaralarını ekle (40)"},
    {"vi", "Thêm tất cả số trang (40)"}
}
    ''' <summary>
    ''' Caption of the first of three save-location radio buttons: beside the source drawing named
    ''' in the first print-table row. ApplyLanguage only sets texts, so which radio is selected does
    ''' not change when the language changes.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileVozle As New Dictionary(Of String, String) From {
    {"ru", "Рядом с исходным .dwg  - файл указанный в первой строке таблицы печати (первая рамка)"},
    {"en", "Next to the original .dwg - the file specified in the first row of the print table (first frame)"},
    {"zh-tw", "在原始 .dwg 旁邊 - 列印表格第一列指定的檔案（第一個框架）"},
    {"cs", "Vedle původního .dwg - soubor uvedený v prvním řádku tiskové tabulky (první rámeček)"},
    {"de", "Neben der Original-.dwg - die in der ersten Zeile der Drucktabelle angegebene Datei (erster Rahmen)"},
    {"fr", "À côté du .dwg original - le fichier spécifié dans la première ligne de la table d'impression (premier cadre)"},
    {"it", "Accanto al .dwg originale - il file specificato nella prima riga della tabella di stampa (primo frame)"},
    {"hi", "मूल .dwg के बगल में - प्रिंट तालिका की पहली पंक्ति में निर्दिष्ट फ़ाइल (पहला फ्रेम)"},
    {"pl", "Obok oryginalnego .dwg - plik określony w pierwszym wierszu tabeli drukowania (pierwsza ramka)"},
    {"sr", "Pored originalnog .dwg - datoteka navedena u prvom redu tabele štampanja (prvi okvir)"},
    {"es", "Junto al .dwg original - el archivo especificado en la primera fila de la tabla de impresión (primer marco)"},
    {"tr", "Orijinal .dwg'nin yanında - yazdırma tablosunun ilk satırında belirtilen dosya (ilk çerçeve)"},
    {"vi", "Bên cạnh .dwg gốc - tệp được chỉ định trong hàng đầu tiên của bảng in (khung đầu tiên)"}
}
    ''' <summary>
    ''' Caption of the radio button that saves to a chosen folder. The trailing dots are kept in
    ''' every language.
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
    ''' Caption of the radio button that saves to a new folder next to the source drawing. The text
    ''' ends with a colon because the folder name is typed in beside it.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToSubFolder As New Dictionary(Of String, String) From {
    {"ru", "В папку рядом с исходным .dwg  - создать новую папку и сохранить в неё файл PDF. Укажите имя папки:"},
    {"en", "To a folder next to the original .dwg - create a new folder and save the PDF file to it. Enter folder name:"},
    {"zh-tw", "到原始 .dwg 旁邊的資料夾 - 建立新資料夾並將 PDF 檔案儲存到其中。請輸入資料夾名稱:"},
    {"cs", "Do složky vedle původního .dwg - vytvořit novou složku a uložit do ní soubor PDF. Zadejte název složky:"},
    {"de", "In einen Ordner neben der Original-.dwg - einen neuen Ordner erstellen und die PDF-Datei darin speichern. Geben Sie den Ordnernamen ein:"},
    {"fr", "Dans un dossier à côté du .dwg original - créer un nouveau dossier et y enregistrer le fichier PDF. Entrez le nom du dossier:"},
    {"it", "In una cartella accanto al .dwg originale - crea una nuova cartella e salva il file PDF al suo interno. Inserisci il nome della cartella:"},
    {"hi", "मूल .dwg के बगल में एक फ़ोल्डर में - नया फ़ोल्डर बनाएँ और उसमें PDF फ़ाइल सहेजें। फ़ोल्डर का नाम दर्ज करें:"},
    {"pl", "Do folderu obok oryginalnego .dwg - utwórz nowy folder i zapisz w nim plik PDF. Wprowadź nazwę folderu:"},
    {"sr", "U fasciklu pored originalnog .dwg - kreiraj novu fasciklu i sačuvaj PDF datoteku u nju. Unesite naziv fascikle:"},
    {"es", "En una carpeta junto al .dwg original - crear una nueva carpeta y guardar el archivo PDF en ella. Introduzca el nombre de la carpeta:"},
    {"tr", "Orijinal .dwg'nin yanındaki bir klasöre - yeni bir klasör oluşturun ve PDF dosyasını buraya kaydedin. Klasör adını girin:"},
    {"vi", "Vào thư mục bên cạnh .dwg gốc - tạo thư mục mới và lưu tệp PDF vào đó. Nhập tên thư mục:"}
}
    ''' <summary>
    ''' Caption of the first of two output choices in the NanoCAD group: printing to PDF.
    ''' </summary>
    Private Shared ReadOnly RadioNanoPrinterPDF As New Dictionary(Of String, String) From {
    {"ru", "Печать в формате PDF"},
    {"en", "Print to PDF"},
    {"zh-tw", "列印為 PDF"},
    {"cs", "Tisk do PDF"},
    {"de", "Als PDF drucken"},
    {"fr", "Imprimer en PDF"},
    {"it", "Stampa in PDF"},
    {"hi", "PDF में प्रिंट करें"},
    {"pl", "Drukuj do PDF"},
    {"sr", "Štampaj u PDF"},
    {"es", "Imprimir en PDF"},
    {"tr", "PDF'ye yazdır"},
    {"vi", "In sang PDF"}
}
    ''' <summary>
    ''' Caption of the second output choice in the NanoCAD group: the built-in PDF printer.
    ''' </summary>
    Private Shared ReadOnly RadioNanoVstroeniiPDF As New Dictionary(Of String, String) From {
    {"ru", "Встроенный PDF-принтер"},
    {"en", "Built-in PDF printer"},
    {"zh-tw", "內建 PDF 印表機"},
    {"cs", "Vestavěná PDF tiskárna"},
    {"de", "Integrierter PDF-Drucker"},
    {"fr", "Imprimante PDF intégrée"},
    {"it", "Stampante PDF integrata"},
    {"hi", "अंतर्निहित PDF प्रिंटर"},
    {"pl", "Wbudowana drukarka PDF"},
    {"sr", "Ugrađeni PDF štampač"},
    {"es", "Impresora PDF integrada"},
    {"tr", "Yerleşik PDF yazıcı"},
    {"vi", "Máy in PDF tích hợp"}
}
    ''' <summary>
    ''' A third table with the same strings as FormTitle and TxtName, used for the group box title.
    ''' </summary>
    Private Shared ReadOnly GroupNastrPUBLISH As New Dictionary(Of String, String) From {
    {"ru", "Настройка Публикации в PDF"},
    {"en", "Publish to PDF settings"},
    {"zh-tw", "發佈為 PDF 設定"},
    {"cs", "Nastavení publikování do PDF"},
    {"de", "Einstellungen für PDF-Veröffentlichung"},
    {"fr", "Paramètres de publication en PDF"},
    {"it", "Impostazioni pubblicazione in PDF"},
    {"hi", "PDF में प्रकाशन सेटिंग्स"},
    {"pl", "Ustawienia publikowania do PDF"},
    {"sr", "Podešavanja objavljivanja u PDF"},
    {"es", "Configuración de publicación en PDF"},
    {"tr", "PDF'de yayınlama ayarları"},
    {"vi", "Cài đặt xuất bản sang PDF"}
}
    ''' <summary>
    ''' Group title for the file-name string settings.
    ''' </summary>
    Private Shared ReadOnly GroupNameFile As New Dictionary(Of String, String) From {
    {"ru", "Строка имени файла"},
    {"en", "File name string"},
    {"zh-tw", "檔案名稱字串"},
    {"cs", "Řetězec názvu souboru"},
    {"de", "Dateinamenzeichenfolge"},
    {"fr", "Chaîne du nom de fichier"},
    {"it", "Stringa del nome del file"},
    {"hi", "फ़ाइल नाम स्ट्रिंग"},
    {"pl", "Ciąg nazwy pliku"},
    {"sr", "String naziva datoteke"},
    {"es", "Cadena del nombre del archivo"},
    {"tr", "Dosya adı dizesi"},
    {"vi", "Chuỗi tên tệp"}
}
    ''' <summary>
    ''' Group title for the save-location radio buttons.
    ''' </summary>
    Private Shared ReadOnly GroupSaveFile As New Dictionary(Of String, String) From {
    {"ru", "Куда сохранить файл PDF"},
    {"en", "Where to save PDF file"},
    {"zh-tw", "PDF 檔案儲存位置"},
    {"cs", "Kam uložit soubor PDF"},
    {"de", "Wo PDF-Datei speichern"},
    {"fr", "Où enregistrer le fichier PDF"},
    {"it", "Dove salvare il file PDF"},
    {"hi", "PDF फ़ाइल कहाँ सहेजें"},
    {"pl", "Gdzie zapisać plik PDF"},
    {"sr", "Gde sačuvati PDF datoteku"},
    {"es", "Dónde guardar el archivo PDF"},
    {"tr", "PDF dosyası nereye kaydedilsin"},
    {"vi", "Lưu tệp PDF ở đâu"}
}
    ''' <summary>
    ''' Every language maps to the same word, so this group title never changes with the language.
    ''' </summary>
    Private Shared ReadOnly GroupDliaNanoCAD As New Dictionary(Of String, String) From {
    {"ru", "NanoCAD"},
    {"en", "NanoCAD"},
    {"zh-tw", "NanoCAD"},
    {"cs", "NanoCAD"},
    {"de", "NanoCAD"},
    {"fr", "NanoCAD"},
    {"it", "NanoCAD"},
    {"hi", "NanoCAD"},
    {"pl", "NanoCAD"},
    {"sr", "NanoCAD"},
    {"es", "NanoCAD"},
    {"tr", "NanoCAD"},
    {"vi", "NanoCAD"}
}
    ''' <summary>
    ''' Group title for the PDF bookmark naming settings.
    ''' </summary>
    Private Shared ReadOnly GroupZakladki As New Dictionary(Of String, String) From {
    {"ru", "Имена закладок листов в PDF"},
    {"en", "PDF sheet bookmark names"},
    {"zh-tw", "PDF 圖紙書籤名稱"},
    {"cs", "Názvy záložek listů v PDF"},
    {"de", "PDF-Blatt-Lesezeichennamen"},
    {"fr", "Noms des signets des feuilles dans le PDF"},
    {"it", "Nomi dei segnalibri dei fogli in PDF"},
    {"hi", "PDF में शीट बुकमार्क नाम"},
    {"pl", "Nazwy zakładek arkuszy w PDF"},
    {"sr", "Nazivi obeleživača listova u PDF-u"},
    {"es", "Nombres de marcadores de hojas en PDF"},
    {"tr", "PDF'de sayfa yer imi adları"},
    {"vi", "Tên đánh dấu trang trong PDF"}
}
    ''' <summary>
    ''' Label text for naming by the first print-table row.
    ''' </summary>
    Private Shared ReadOnly TxtPoPerviStr As New Dictionary(Of String, String) From {
    {"ru", "По первой строке таблицы печати (первая рамка)"},
    {"en", "By the first row of the print table (first frame)"},
    {"zh-tw", "按列印表格的第一列（第一個框架）"},
    {"cs", "Podle prvního řádku tiskové tabulky (první rámeček)"},
    {"de", "Nach der ersten Zeile der Drucktabelle (erster Rahmen)"},
    {"fr", "Par la première ligne de la table d'impression (premier cadre)"},
    {"it", "Per la prima riga della tabella di stampa (primo frame)"},
    {"hi", "प्रिंट तालिका की पहली पंक्ति (पहला फ्रेम) द्वारा"},
    {"pl", "Według pierwszego wiersza tabeli drukowania (pierwsza ramka)"},
    {"sr", "Po prvom redu tabele štampanja (prvi okvir)"},
    {"es", "Por la primera fila de la tabla de impresión (primer marco)"},
    {"tr", "Yazdırma tablosunun ilk satırına göre (ilk çerçeve)"},
    {"vi", "Theo hàng đầu tiên của bảng in (khung đầu tiên)"}
}
    ''' <summary>
    ''' Doubled quotes inside a VB string literal produce one quote character, so the label shows
    ''' the dash in quotes followed by a colon. This table and TxtStrokaZakladki are identical but
    ''' feed different labels.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaNameFile As New Dictionary(Of String, String) From {
    {"ru", "Номера через разделитель ""-"" :"},
    {"en", "Numbers separated by ""-"" :"},
    {"zh-tw", "以 ""-"" 分隔的號碼 :"},
    {"cs", "Čísla oddělená ""-"" :"},
    {"de", "Durch ""-"" getrennte Nummern :"},
    {"fr", "Numéros séparés par ""-"" :"},
    {"it", "Numeri separati da ""-"" :"},
    {"hi", """-"" द्वारा अलग किए गए नंबर :"},
    {"pl", "Liczby oddzielone ""-"" :"},
    {"sr", "Brojevi odvojeni sa ""-"" :"},
    {"es", "Números separados por ""-"" :"},
    {"tr", """-"" ile ayrılmış numaralar :"},
    {"vi", "Các số được phân cách bằng ""-"" :"}
}
    ''' <summary>
    ''' Label for the separator inserted between file-name values. It holds the same strings as
    ''' TxtRazdelitelZakladki.
    ''' </summary>
    Private Shared ReadOnly TxtVstavitMegdu As New Dictionary(Of String, String) From {
    {"ru", "Вставить между значеними :"},
    {"en", "Insert between values :"},
    {"zh-tw", "在值之間插入 :"},
    {"cs", "Vložit mezi hodnoty :"},
    {"de", "Zwischen Werte einfügen :"},
    {"fr", "Insérer entre les valeurs :"},
    {"it", "Inserisci tra i valori :"},
    {"hi", "मानों के बीच डालें :"},
    {"pl", "Wstaw między wartościami :"},
    {"sr", "Ubaci između vrednosti :"},
    {"es", "Insertar entre valores :"},
    {"tr", "Değerler arasına ekle :"},
    {"vi", "Chèn giữa các giá trị :"}
}
    ''' <summary>
    ''' Same strings as TxtStrokaNameFile, used for the bookmark-number label; the doubled quotes
    ''' work the same way.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaZakladki As New Dictionary(Of String, String) From {
    {"ru", "Номера через разделитель ""-"" :"},
    {"en", "Numbers separated by ""-"" :"},
    {"zh-tw", "以 ""-"" 分隔的號碼 :"},
    {"cs", "Čísla oddělená ""-"" :"},
    {"de", "Durch ""-"" getrennte Nummern :"},
    {"fr", "Numéros séparés par ""-"" :"},
    {"it", "Numeri separati da ""-"" :"},
    {"hi", """-"" द्वारा अलग किए गए नंबर :"},
    {"pl", "Liczby oddzielone ""-"" :"},
    {"sr", "Brojevi odvojeni sa ""-"" :"},
    {"es", "Números separados por ""-"" :"},
    {"tr", """-"" ile ayrılmış numaralar :"},
    {"vi", "Các số được phân cách bằng ""-"" :"}
}
    ''' <summary>
    ''' Same strings as TxtVstavitMegdu, used for the bookmark separator label.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitelZakladki As New Dictionary(Of String, String) From {
    {"ru", "Вставить между значеними :"},
    {"en", "Insert between values :"},
    {"zh-tw", "在值之間插入 :"},
    {"cs", "Vložit mezi hodnoty :"},
    {"de", "Zwischen Werte einfügen :"},
    {"fr", "Insérer entre les valeurs :"},
    {"it", "Inserisci tra i valori :"},
    {"hi", "मानों के बीच डालें :"},
    {"pl", "Wstaw między wartościami :"},
    {"sr", "Ubaci između vrednosti :"},
    {"es", "Insertar entre valores :"},
    {"tr", "Değerler arasına ekle :"},
    {"vi", "Chèn giữa các giá trị :"}
}
    ''' <summary>
    ''' Informational text naming which .pc3 printer configuration is used. The run of spaces in the
    ''' middle is copied into every language and is shown as written.
    ''' </summary>
    Private Shared ReadOnly TxtTolkoDWGtoPDF As New Dictionary(Of String, String) From {
    {"ru", "Публикация в ПДФ производится для AutoCAD <2016 на DWG to PDF.pc3,       >=2016 на AutoCAD PDF (General Documentation).pc3"},
    {"en", "PDF publishing is performed for AutoCAD <2016 on DWG to PDF.pc3,       >=2016 on AutoCAD PDF (General Documentation).pc3"},
    {"zh-tw", "PDF 發佈在 AutoCAD <2016 上使用 DWG to PDF.pc3，       >=2016 上使用 AutoCAD PDF (General Documentation).pc3"},
    {"cs", "Publikování do PDF se provádí pro AutoCAD <2016 na DWG to PDF.pc3,       >=2016 na AutoCAD PDF (General Documentation).pc3"},
    {"de", "PDF-Veröffentlichung erfolgt für AutoCAD <2016 auf DWG to PDF.pc3,       >=2016 auf AutoCAD PDF (General Documentation).pc3"},
    {"fr", "La publication en PDF est effectuée pour AutoCAD <2016 sur DWG to PDF.pc3,       >=2016 sur AutoCAD PDF (General Documentation).pc3"},
    {"it", "La pubblicazione in PDF viene eseguita per AutoCAD <2016 su DWG to PDF.pc3,       >=2016 su AutoCAD PDF (General Documentation).pc3"},
    {"hi", "PDF प्रकाशन AutoCAD <2016 के लिए DWG to PDF.pc3 पर,       >=2016 के लिए AutoCAD PDF (General Documentation).pc3 पर किया जाता है"},
    {"pl", "Publikowanie do PDF jest wykonywane dla AutoCAD <2016 na DWG to PDF.pc3,       >=2016 na AutoCAD PDF (General Documentation).pc3"},
    {"sr", "Objavljivanje u PDF se vrši za AutoCAD <2016 na DWG to PDF.pc3,       >=2016 na AutoCAD PDF (General Documentation).pc3"},
    {"es", "La publicación en PDF se realiza para AutoCAD <2016 en DWG to PDF.pc3,       >=2016 en AutoCAD PDF (General Documentation).pc3"},
    {"tr", "PDF yayınlama, AutoCAD <2016 için DWG to PDF.pc3 üzerinde,       >=2016 için AutoCAD PDF (General Documentation).pc3 üzerinde yapılır"},
    {"vi", "Xuất bản PDF được thực hiện cho AutoCAD <2016 trên DWG to PDF.pc3,       >=2016 trên AutoCAD PDF (General Documentation).pc3"}
}
    ''' <summary>
    ''' Advisory label text. Its exclamation marks and the dpi figure are identical in every
    ''' language.
    ''' </summary>
    Private Shared ReadOnly TxtSkorostPublish As New Dictionary(Of String, String) From {
    {"ru", "Для ускорения публикации и меньшего веса файла измените руками в параметрах принтера - Качество вектора (600 т/дюйм)!!!"},
    {"en", "To speed up publishing and reduce file size, manually change the printer settings - Vector Quality (600 dpi)!!!"},
    {"zh-tw", "為了加快發佈速度和減小檔案大小，請手動更改印表機設定 - 向量品質 (600 dpi)!!!"},
    {"cs", "Pro zrychlení publikování a menší velikost souboru změňte ručně v nastavení tiskárny - Kvalita vektorů (600 dpi)!!!"},
    {"de", "Um die Veröffentlichung zu beschleunigen und die Dateigröße zu reduzieren, ändern Sie manuell die Druckereinstellungen - Vektorqualität (600 dpi)!!!"},
    {"fr", "Pour accélérer la publication et réduire la taille du fichier, modifiez manuellement les paramètres de l'imprimante - Qualité vectorielle (600 dpi)!!!"},
    {"it", "Per accelerare la pubblicazione e ridurre le dimensioni del file, modificare manualmente le impostazioni della stampante - Qualità vettoriale (600 dpi)!!!"},
    {"hi", "प्रकाशन को गति देने और फ़ाइल आकार कम करने के लिए, प्रिंटर सेटिंग्स में मैन्युअल रूप से बदलाव करें - वेक्टर गुणवत्ता (600 dpi)!!!"},
    {"pl", "Aby przyspieszyć publikowanie i zmniejszyć rozmiar pliku, zmień ręcznie ustawienia drukarki - Jakość wektorów (600 dpi)!!!"},
    {"sr", "Da biste ubrzali objavljivanje i smanjili veličinu datoteke, ručno promenite podešavanja štampača - Kvalitet vektora (600 dpi)!!!"},
    {"es", "Para acelerar la publicación y reducir el tamaño del archivo, cambie manualmente la configuración de la impresora - Calidad de vectores (600 dpi)!!!"},
    {"tr", "Yayınlamayı hızlandırmak ve dosya boyutunu küçültmek için yazıcı ayarlarını manuel olarak değiştirin - Vektör Kalitesi (600 dpi)!!!"},
    {"vi", "Để tăng tốc độ xuất bản và giảm kích thước tệp, hãy thay đổi thủ công cài đặt máy in - Chất lượng vector (600 dpi)!!!"}
}
    ''' <summary>
    ''' Sets the caption of each listed control on the given form from the matching table. Example:
    ''' "EN" becomes "en" and gets the English texts, while "de-DE" matches no key, so every control
    ''' falls back to its Russian text. Call it after the form's controls exist; it may be called
    ''' again to switch language, because each call overwrites the same 33 Text properties.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrPrintPUBLISH, LangCode As String)
        ' Any failing line is skipped and the following captions are still set. An error therefore
        ' leaves one control with its previous text instead of stopping the whole update.
        On Error Resume Next

        ' This check is needed even under Resume Next: without it, each of the 33 lines would
        ' raise and be skipped in turn, doing nothing useful.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing makes "ZH-TW" match the "zh-tw" key. If LangCode is Nothing, this call
        ' raises, Resume Next leaves Lang as Nothing, and GetTranslation then falls through to the
        ' Russian texts.
        Dim Lang = LangCode.ToLowerInvariant()

        ' Each assignment below is independent of the others, so their order is not significant.
        ' Each one reads a single table, and any fallback is decided separately for each control.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)
        ActiveForm.Button_ViborSaveKuda.Text = GetTranslation(ButtonViborSaveKuda, Lang)
        ActiveForm.Check_ZamenaFailov.Text = GetTranslation(CheckZamenaFailov, Lang)
        ActiveForm.Check_MultiPageFile.Text = GetTranslation(CheckMultiPageFile, Lang)
        ActiveForm.Check_OpenFilePDF.Text = GetTranslation(CheckOpenFilePDF, Lang)
        ActiveForm.Check_PublDWFx.Text = GetTranslation(CheckPublDWFx, Lang)
        ActiveForm.Check_ProverkaPrinter.Text = GetTranslation(CheckProverkaPrinter, Lang)
        ActiveForm.Check_PublishFon.Text = GetTranslation(CheckPublishFon, Lang)
        ActiveForm.Check_AddSHX.Text = GetTranslation(CheckAddSHX, Lang)
        ActiveForm.Check_AddSloiInfo.Text = GetTranslation(CheckAddSloiInfo, Lang)
        ActiveForm.Check_DobavitNomerLineZadanie.Text = GetTranslation(CheckDobavitNomerLineZadanie, Lang)
        ActiveForm.Check_DobavitNomerListov.Text = GetTranslation(CheckDobavitNomerListov, Lang)
        ' The three save-location radio captions are set together with the other controls; their
        ' checked state is not touched.
        ActiveForm.Radio_SaveFileVozle.Text = GetTranslation(RadioSaveFileVozle, Lang)
        ActiveForm.Radio_SaveFileToFolder.Text = GetTranslation(RadioSaveFileToFolder, Lang)
        ActiveForm.Radio_SaveFileToSubFolder.Text = GetTranslation(RadioSaveFileToSubFolder, Lang)
        ActiveForm.Radio_NanoPrinterPDF.Text = GetTranslation(RadioNanoPrinterPDF, Lang)
        ActiveForm.Radio_NanoVstroeniiPDF.Text = GetTranslation(RadioNanoVstroeniiPDF, Lang)
        ' The group box titles follow. Group_NastrPUBLISH gets the same text as the window caption
        ' because its table holds identical strings.
        ActiveForm.Group_NastrPUBLISH.Text = GetTranslation(GroupNastrPUBLISH, Lang)
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, Lang)
        ActiveForm.Group_SaveFile.Text = GetTranslation(GroupSaveFile, Lang)
        ActiveForm.Group_DliaNanoCAD.Text = GetTranslation(GroupDliaNanoCAD, Lang)
        ActiveForm.Group_Zakladki.Text = GetTranslation(GroupZakladki, Lang)
        ' The label texts for the file-name and bookmark fields follow, in pairs that share
        ' identical wording.
        ActiveForm.TXT_PoPerviStr.Text = GetTranslation(TxtPoPerviStr, Lang)
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, Lang)
        ActiveForm.TXT_VstavitMegdu.Text = GetTranslation(TxtVstavitMegdu, Lang)
        ActiveForm.TXT_StrokaZakladki.Text = GetTranslation(TxtStrokaZakladki, Lang)
        ActiveForm.TXT_RazdelitelZakladki.Text = GetTranslation(TxtRazdelitelZakladki, Lang)
        ' The last two labels are the informational texts, which are also localized per language.
        ActiveForm.TXT_TolkoDWGtoPDF.Text = GetTranslation(TxtTolkoDWGtoPDF, Lang)
        ActiveForm.TXT_SkorostPublish.Text = GetTranslation(TxtSkorostPublish, Lang)
    End Sub
    ''' <summary>
    ''' Returns the text for one language key from one table. Trace for "fr": the key exists, so the
    ''' French text is returned. For "ja": there is no key, so the "ru" entry is returned. For a
    ''' table without "ru", the first enumerated value is returned. An empty table gives "".
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' If ContainsKey raises because the key is Nothing, execution continues with the "ru"
        ' check, which is how a Nothing language code ends up with the Russian text.
        On Error Resume Next
        ' Guards against an uninitialized table; an empty string leaves the control blank rather
        ' than raising.
        If Dictionary Is Nothing Then Return ""
        ' Exact, case-sensitive match. The caller has already lowercased the code, which is why
        ' every key is stored in lowercase.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback. Every table in this class contains "ru", so the branches below
        ' are not reached for these tables.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' First is a LINQ extension that returns whatever value the dictionary enumerates first.
        ' The Count check keeps First from raising on an empty table.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First
        ' Reached only for an empty table, and the caller then sets an empty caption.
        Return ""
    End Function

End Class
