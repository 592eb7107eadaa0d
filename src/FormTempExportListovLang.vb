''' <summary>
''' Holds the display strings for one export form, one shared read-only dictionary per control keyed
''' by lowercase language code, and applies a chosen language to that form's controls. Each of these
''' dictionaries lists the same thirteen codes. ApplyLanguage lowercases the requested code once,
''' then for each control asks GetTranslation for that control's string and assigns it to Text, or
''' to HeaderText for grid columns. When a code has no entry, GetTranslation returns the Russian
''' entry, so an unsupported language gives Russian captions instead of blank ones. Adding a
''' translatable control takes a new dictionary here plus one assignment line in ApplyLanguage.
''' </summary>
Public Class FormTempExportListovLang

    ' =============================================
    ' МУЛЬТИЯЗЫЧНЫЕ СЛОВАРИ ДЛЯ ФОРМЫ FORMTEMPEXPORTLISTOV
    ' =============================================

    ' ЗАГОЛОВОК ФОРМЫ
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Экспорт вкладок (Листов, Layouts) в Модель"},
        {"en", "Export tabs (Sheets, Layouts) to Model"},
        {"zh-tw", "將頁籤（圖紙、佈局）匯出到模型"},
        {"cs", "Export karet (Výkresů, Rozvržení) do Modelu"},
        {"de", "Registerkarten (Blätter, Layouts) in Modell exportieren"},
        {"fr", "Exporter les onglets (Feuilles, Présentations) vers le Modèle"},
        {"it", "Esporta schede (Fogli, Layout) nel Modello"},
        {"hi", "टैब (शीट, लेआउट) को मॉडल में निर्यात करें"},
        {"pl", "Eksportuj karty (Arkusze, Układy) do Modelu"},
        {"sr", "Izvezi kartice (Listove, Rasporede) u Model"},
        {"es", "Exportar pestañas (Hojas, Diseños) al Modelo"},
        {"tr", "Sekmeleri (Sayfalar, Düzenler) Model'e aktar"},
        {"vi", "Xuất các tab (Trang, Bố cục) sang Mô hình"}
    }

    ' BUTTONS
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
    ''' Caption for the save button. Like every dictionary in this class it carries the same
    ''' thirteen keys, so a new language has to be added to each dictionary, or the controls it
    ''' misses will show Russian.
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
    ''' Caption for the update button, looked up the same way as the other buttons.
    ''' </summary>
    Private Shared ReadOnly ButtonUpdate As New Dictionary(Of String, String) From {
        {"ru", "Обновить"},
        {"en", "Update"},
        {"zh-tw", "更新"},
        {"cs", "Aktualizovat"},
        {"de", "Aktualisieren"},
        {"fr", "Mettre à jour"},
        {"it", "Aggiorna"},
        {"hi", "अपडेट करें"},
        {"pl", "Aktualizuj"},
        {"sr", "Ažuriraj"},
        {"es", "Actualizar"},
        {"tr", "Güncelle"},
        {"vi", "Cập nhật"}
    }

    ''' <summary>
    ''' Caption for the start button. Several languages reuse the same uppercase word, but each is
    ''' still listed under its own key so the lookup matches directly instead of falling through to
    ''' the Russian entry.
    ''' </summary>
    Private Shared ReadOnly ButtonStart As New Dictionary(Of String, String) From {
        {"ru", "СТАРТ"},
        {"en", "START"},
        {"zh-tw", "開始"},
        {"cs", "START"},
        {"de", "START"},
        {"fr", "DÉMARRER"},
        {"it", "AVVIA"},
        {"hi", "शुरू करें"},
        {"pl", "START"},
        {"sr", "START"},
        {"es", "INICIAR"},
        {"tr", "BAŞLAT"},
        {"vi", "BẮT ĐẦU"}
    }

    ''' <summary>
    ''' Caption for the cancel button.
    ''' </summary>
    Private Shared ReadOnly ButtonCancel As New Dictionary(Of String, String) From {
        {"ru", "Отмена"},
        {"en", "Cancel"},
        {"zh-tw", "取消"},
        {"cs", "Zrušit"},
        {"de", "Abbrechen"},
        {"fr", "Annuler"},
        {"it", "Annulla"},
        {"hi", "रद्द करें"},
        {"pl", "Anuluj"},
        {"sr", "Otkaži"},
        {"es", "Cancelar"},
        {"tr", "İptal"},
        {"vi", "Hủy"}
    }

    ''' <summary>
    ''' Every language maps to the same five-dot string, so this button reads the same in all
    ''' languages. It still goes through GetTranslation so that ApplyLanguage treats every control
    ''' the same way.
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

    ' GROUP BOXES (TOP LEVEL)
    Private Shared ReadOnly GroupNastroika As New Dictionary(Of String, String) From {
        {"ru", "Дополнительные настройки"},
        {"en", "Additional settings"},
        {"zh-tw", "其他設定"},
        {"cs", "Další nastavení"},
        {"de", "Zusätzliche Einstellungen"},
        {"fr", "Paramètres supplémentaires"},
        {"it", "Impostazioni aggiuntive"},
        {"hi", "अतिरिक्त सेटिंग्स"},
        {"pl", "Dodatkowe ustawienia"},
        {"sr", "Dodatna podešavanja"},
        {"es", "Configuración adicional"},
        {"tr", "Ek ayarlar"},
        {"vi", "Cài đặt bổ sung"}
    }

    ''' <summary>
    ''' Caption for Group_SaveFile, the group whose radio captions come from the RadioSaveFile
    ''' dictionaries below.
    ''' </summary>
    Private Shared ReadOnly GroupSaveFile As New Dictionary(Of String, String) From {
        {"ru", "Куда сохранить"},
        {"en", "Where to save"},
        {"zh-tw", "儲存位置"},
        {"cs", "Kam uložit"},
        {"de", "Wo speichern"},
        {"fr", "Où enregistrer"},
        {"it", "Dove salvare"},
        {"hi", "कहाँ सहेजें"},
        {"pl", "Gdzie zapisać"},
        {"sr", "Gde sačuvati"},
        {"es", "Dónde guardar"},
        {"tr", "Nereye kaydedilsin"},
        {"vi", "Lưu ở đâu"}
    }

    ''' <summary>
    ''' Caption for Group_NameFile.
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
    ''' This field has the same name as the form's GroupLeft control. Inside ApplyLanguage the bare
    ''' name refers to this shared dictionary, while ActiveForm.GroupLeft refers to the control, so
    ''' the two do not clash.
    ''' </summary>
    Private Shared ReadOnly GroupLeft As New Dictionary(Of String, String) From {
        {"ru", "Параметры"},
        {"en", "Parameters"},
        {"zh-tw", "參數"},
        {"cs", "Parametry"},
        {"de", "Parameter"},
        {"fr", "Paramètres"},
        {"it", "Parametri"},
        {"hi", "पैरामीटर"},
        {"pl", "Parametry"},
        {"sr", "Parametri"},
        {"es", "Parámetros"},
        {"tr", "Parametreler"},
        {"vi", "Tham số"}
    }

    ''' <summary>
    ''' Caption for the control also named GroupBox2. As with GroupLeft, the form qualifier in
    ''' ApplyLanguage keeps the dictionary and the control apart.
    ''' </summary>
    Private Shared ReadOnly GroupBox2 As New Dictionary(Of String, String) From {
        {"ru", "Результат"},
        {"en", "Result"},
        {"zh-tw", "結果"},
        {"cs", "Výsledek"},
        {"de", "Ergebnis"},
        {"fr", "Résultat"},
        {"it", "Risultato"},
        {"hi", "परिणाम"},
        {"pl", "Wynik"},
        {"sr", "Rezultat"},
        {"es", "Resultado"},
        {"tr", "Sonuç"},
        {"vi", "Kết quả"}
    }

    ' CHECKBOX
    Private Shared ReadOnly CheckVseFaili As New Dictionary(Of String, String) From {
        {"ru", "Во всех открытых файлах"},
        {"en", "In all open files"},
        {"zh-tw", "在所有開啟的檔案中"},
        {"cs", "Ve všech otevřených souborech"},
        {"de", "In allen geöffneten Dateien"},
        {"fr", "Dans tous les fichiers ouverts"},
        {"it", "In tutti i file aperti"},
        {"hi", "सभी खुली फ़ाइलों में"},
        {"pl", "We wszystkich otwartych plikach"},
        {"sr", "U svim otvorenim datotekama"},
        {"es", "En todos los archivos abiertos"},
        {"tr", "Tüm açık dosyalarda"},
        {"vi", "Trong tất cả các tệp đang mở"}
    }

    ''' <summary>
    ''' The list of numbers in brackets is copied literally into every translation. If that list
    ''' changes, all thirteen strings must be edited together, or languages will show different
    ''' lists.
    ''' </summary>
    Private Shared ReadOnly CheckZamenaNameFaili As New Dictionary(Of String, String) From {
        {"ru", "Замена имени файла (только 10,11,20,30,31,32)"},
        {"en", "File name replacement (only 10,11,20,30,31,32)"},
        {"zh-tw", "檔案名稱取代（僅限 10,11,20,30,31,32）"},
        {"cs", "Nahrazení názvu souboru (pouze 10,11,20,30,31,32)"},
        {"de", "Dateinamenersetzung (nur 10,11,20,30,31,32)"},
        {"fr", "Remplacement du nom de fichier (uniquement 10,11,20,30,31,32)"},
        {"it", "Sostituzione nome file (solo 10,11,20,30,31,32)"},
        {"hi", "फ़ाइल नाम प्रतिस्थापन (केवल 10,11,20,30,31,32)"},
        {"pl", "Zastąpienie nazwy pliku (tylko 10,11,20,30,31,32)"},
        {"sr", "Zamena naziva datoteke (samo 10,11,20,30,31,32)"},
        {"es", "Reemplazo del nombre del archivo (solo 10,11,20,30,31,32)"},
        {"tr", "Dosya adı değiştirme (yalnızca 10,11,20,30,31,32)"},
        {"vi", "Thay thế tên tệp (chỉ 10,11,20,30,31,32)"}
    }

    ' RADIO BUTTONS
    Private Shared ReadOnly RadioExportVseh As New Dictionary(Of String, String) From {
        {"ru", "Экспорт всех существующих листов"},
        {"en", "Export all existing sheets"},
        {"zh-tw", "匯出所有現有圖紙"},
        {"cs", "Export všech existujících výkresů"},
        {"de", "Alle vorhandenen Blätter exportieren"},
        {"fr", "Exporter toutes les feuilles existantes"},
        {"it", "Esporta tutti i fogli esistenti"},
        {"hi", "सभी मौजूदा शीट निर्यात करें"},
        {"pl", "Eksportuj wszystkie istniejące arkusze"},
        {"sr", "Izvezi sve postojeće listove"},
        {"es", "Exportar todas las hojas existentes"},
        {"tr", "Tüm mevcut sayfaları dışa aktar"},
        {"vi", "Xuất tất cả các trang hiện có"}
    }

    ''' <summary>
    ''' Caption for the second export-mode radio button, the alternative to RadioExportVseh.
    ''' </summary>
    Private Shared ReadOnly RadioExportPoTabl As New Dictionary(Of String, String) From {
        {"ru", "Экспорт только по таблице (после поиска рамок)"},
        {"en", "Export only by table (after frame search)"},
        {"zh-tw", "僅按表格匯出（框架搜索後）"},
        {"cs", "Export pouze podle tabulky (po vyhledání rámců)"},
        {"de", "Nur nach Tabelle exportieren (nach Rahmensuche)"},
        {"fr", "Exporter uniquement par tableau (après recherche de cadres)"},
        {"it", "Esporta solo per tabella (dopo ricerca cornici)"},
        {"hi", "केवल तालिका द्वारा निर्यात करें (फ्रेम खोज के बाद)"},
        {"pl", "Eksportuj tylko według tabeli (po wyszukaniu ramek)"},
        {"sr", "Izvezi samo po tabeli (nakon pretrage okvira)"},
        {"es", "Exportar solo por tabla (después de la búsqueda de marcos)"},
        {"tr", "Yalnızca tabloya göre dışa aktar (çerçeve aramasından sonra)"},
        {"vi", "Chỉ xuất theo bảng (sau khi tìm kiếm khung)"}
    }

    ''' <summary>
    ''' Caption for the first save-location option.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileVozle As New Dictionary(Of String, String) From {
        {"ru", "Рядом с исходным"},
        {"en", "Next to the original"},
        {"zh-tw", "在原始檔案旁邊"},
        {"cs", "Vedle původního"},
        {"de", "Neben der Originaldatei"},
        {"fr", "À côté de l'original"},
        {"it", "Accanto all'originale"},
        {"hi", "मूल के बगल में"},
        {"pl", "Obok oryginału"},
        {"sr", "Pored originala"},
        {"es", "Junto al original"},
        {"tr", "Orijinalin yanında"},
        {"vi", "Bên cạnh tệp gốc"}
    }

    ''' <summary>
    ''' Caption for the folder save-location option. The trailing dots are part of every
    ''' translation.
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
    ''' The longest caption here. Each translation ends with a colon because it reads as a prompt
    ''' for a folder name typed next to it, so translators should keep that colon.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToSubFolder As New Dictionary(Of String, String) From {
        {"ru", "В папку рядом с исходным - создать новую папку. Укажите имя папки:"},
        {"en", "To a folder next to the original - create a new folder. Enter folder name:"},
        {"zh-tw", "到原始檔案旁邊的資料夾 - 建立新資料夾。請輸入資料夾名稱:"},
        {"cs", "Do složky vedle původního - vytvořit novou složku. Zadejte název složky:"},
        {"de", "In einen Ordner neben der Originaldatei - neuen Ordner erstellen. Geben Sie den Ordnernamen ein:"},
        {"fr", "Dans un dossier à côté de l'original - créer un nouveau dossier. Entrez le nom du dossier:"},
        {"it", "In una cartella accanto all'originale - crea una nuova cartella. Inserisci il nome della cartella:"},
        {"hi", "मूल के बगल में एक फ़ोल्डर में - नया फ़ोल्डर बनाएँ। फ़ोल्डर नाम दर्ज करें:"},
        {"pl", "Do folderu obok oryginału - utwórz nowy folder. Wprowadź nazwę folderu:"},
        {"sr", "U fasciklu pored originala - kreiraj novu fasciklu. Unesite naziv fascikle:"},
        {"es", "En una carpeta junto al original - crear una nueva carpeta. Introduzca el nombre de la carpeta:"},
        {"tr", "Orijinalin yanındaki bir klasöre - yeni bir klasör oluşturun. Klasör adını girin:"},
        {"vi", "Vào thư mục bên cạnh tệp gốc - tạo thư mục mới. Nhập tên thư mục:"}
    }

    ' TEXTBOX LABELS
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
    ''' Ends with a space and a colon, matching the other label-style strings in this section.
    ''' </summary>
    Private Shared ReadOnly TxtVstavitMejdu As New Dictionary(Of String, String) From {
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

    ' DATAGRIDVIEW COLUMNS
    Private Shared ReadOnly ColNameSaveFile As New Dictionary(Of String, String) From {
        {"ru", "Имя файла сохранения"},
        {"en", "Save file name"},
        {"zh-tw", "儲存檔案名稱"},
        {"cs", "Název uloženého souboru"},
        {"de", "Name der gespeicherten Datei"},
        {"fr", "Nom du fichier enregistré"},
        {"it", "Nome del file salvato"},
        {"hi", "सहेजी गई फ़ाइल का नाम"},
        {"pl", "Nazwa zapisywanego pliku"},
        {"sr", "Naziv sačuvane datoteke"},
        {"es", "Nombre del archivo guardado"},
        {"tr", "Kaydedilen dosya adı"},
        {"vi", "Tên tệp lưu"}
    }

    ''' <summary>
    ''' Column header text. It is assigned to HeaderText, not Text, in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly ColPutSaveFile As New Dictionary(Of String, String) From {
        {"ru", "Путь файла сохранения"},
        {"en", "Save file path"},
        {"zh-tw", "儲存檔案路徑"},
        {"cs", "Cesta k uloženému souboru"},
        {"de", "Pfad der gespeicherten Datei"},
        {"fr", "Chemin du fichier enregistré"},
        {"it", "Percorso del file salvato"},
        {"hi", "सहेजी गई फ़ाइल का पथ"},
        {"pl", "Ścieżka zapisywanego pliku"},
        {"sr", "Putanja sačuvane datoteke"},
        {"es", "Ruta del archivo guardado"},
        {"tr", "Kaydedilen dosya yolu"},
        {"vi", "Đường dẫn tệp lưu"}
    }

    ''' <summary>
    ''' Header for the file-name column.
    ''' </summary>
    Private Shared ReadOnly ColNameFile As New Dictionary(Of String, String) From {
        {"ru", "Имя файла"},
        {"en", "File name"},
        {"zh-tw", "檔案名稱"},
        {"cs", "Název souboru"},
        {"de", "Dateiname"},
        {"fr", "Nom du fichier"},
        {"it", "Nome del file"},
        {"hi", "फ़ाइल का नाम"},
        {"pl", "Nazwa pliku"},
        {"sr", "Naziv datoteke"},
        {"es", "Nombre del archivo"},
        {"tr", "Dosya adı"},
        {"vi", "Tên tệp"}
    }

    ''' <summary>
    ''' Header for the tab-name column.
    ''' </summary>
    Private Shared ReadOnly ColNameVkladka As New Dictionary(Of String, String) From {
        {"ru", "Имя вкладки"},
        {"en", "Tab name"},
        {"zh-tw", "頁籤名稱"},
        {"cs", "Název karty"},
        {"de", "Registerkartenname"},
        {"fr", "Nom de l'onglet"},
        {"it", "Nome della scheda"},
        {"hi", "टैब का नाम"},
        {"pl", "Nazwa karty"},
        {"sr", "Naziv kartice"},
        {"es", "Nombre de la pestaña"},
        {"tr", "Sekme adı"},
        {"vi", "Tên tab"}
    }

    ' ГЛАВНАЯ ПРОЦЕДУРА ПРИМЕНЕНИЯ ПЕРЕВОДОВ
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempExportListov, LangCode As String)
        ' Resume Next makes a statement that throws be skipped so execution continues on the next
        ' line. The remaining captions are still applied even if one control assignment fails. The
        ' code is lowercased because Dictionary(Of String, String) uses a case-sensitive comparer
        ' by default. "ZH-TW" therefore becomes "zh-tw" and matches a key. A region-qualified code
        ' such as "en-US" still has no key and ends up with Russian text.
        On Error Resume Next

        ' With no form there are no controls to update, so the method leaves without changing
        ' anything.
        If ActiveForm Is Nothing Then Return

        ' Нормализуем код языка
        Dim normalizedLang As String = LangCode.ToLowerInvariant()

        ' ЗАГОЛОВОК ФОРМЫ
        ActiveForm.Text = GetTranslation(FormTitle, normalizedLang)

        ' BUTTONS
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, normalizedLang)
        ' Each button lookup is independent. A code that misses one dictionary falls back only for
        ' that control, not for the whole form.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, normalizedLang)
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, normalizedLang)
        ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, normalizedLang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, normalizedLang)
        ' This lookup always yields the same five-dot text whatever the language, because all of
        ' that dictionary's entries are identical.
        ActiveForm.Button_ViborSaveKuda.Text = GetTranslation(ButtonViborSaveKuda, normalizedLang)

        ' GROUP BOXES (TOP LEVEL)
        ActiveForm.Group_Nastroika.Text = GetTranslation(GroupNastroika, normalizedLang)
        ' Group box captions follow the same lookup-and-assign pattern as the buttons.
        ActiveForm.Group_SaveFile.Text = GetTranslation(GroupSaveFile, normalizedLang)
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, normalizedLang)
        ' The left side is the form's control and the right side passes this class's shared
        ' dictionary of the same name.
        ActiveForm.GroupLeft.Text = GetTranslation(GroupLeft, normalizedLang)
        ' Same name-sharing pattern as GroupLeft: the control on the form, the dictionary from
        ' this class.
        ActiveForm.GroupBox2.Text = GetTranslation(GroupBox2, normalizedLang)

        ' CHECKBOX
        ActiveForm.Check_VseFaili.Text = GetTranslation(CheckVseFaili, normalizedLang)
        ' Check box captions. The number list inside this string comes unchanged from the
        ' dictionary.
        ActiveForm.Check_ZamenaNameFaili.Text = GetTranslation(CheckZamenaNameFaili, normalizedLang)

        ' RADIO BUTTONS
        ActiveForm.Radio_ExportVseh.Text = GetTranslation(RadioExportVseh, normalizedLang)
        ' Export-mode radio captions. Only the Text changes here, so which option is checked is
        ' left as it was.
        ActiveForm.Radio_ExportPoTabl.Text = GetTranslation(RadioExportPoTabl, normalizedLang)
        ActiveForm.Radio_SaveFileVozle.Text = GetTranslation(RadioSaveFileVozle, normalizedLang)
        ActiveForm.Radio_SaveFileToFolder.Text = GetTranslation(RadioSaveFileToFolder, normalizedLang)
        ' This caption is much longer than the others in several languages. Its control must be
        ' sized to fit the longest translation, since nothing here adjusts layout.
        ActiveForm.Radio_SaveFileToSubFolder.Text = GetTranslation(RadioSaveFileToSubFolder, normalizedLang)

        ' TEXTBOX LABELS
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, normalizedLang)
        ' The label strings end in " :" and are assigned as the whole Text of the control.
        ActiveForm.TXT_VstavitMejdu.Text = GetTranslation(TxtVstavitMejdu, normalizedLang)

        ' DATAGRIDVIEW COLUMNS
        ActiveForm.ColNameSaveFile.HeaderText = GetTranslation(ColNameSaveFile, normalizedLang)
        ' Grid columns take their captions through HeaderText. As with the group boxes, the
        ' dictionary and the column share a name and are told apart by the ActiveForm qualifier.
        ActiveForm.ColPutSaveFile.HeaderText = GetTranslation(ColPutSaveFile, normalizedLang)
        ActiveForm.ColNameFile.HeaderText = GetTranslation(ColNameFile, normalizedLang)
        ' This is the last caption set. After it, every control listed in this method shows the
        ' requested language or the Russian fallback.
        ActiveForm.ColNameVkladka.HeaderText = GetTranslation(ColNameVkladka, normalizedLang)

    End Sub

    ' ВСПОМОГАТЕЛЬНАЯ ФУНКЦИЯ ДЛЯ ПОЛУЧЕНИЯ ПЕРЕВОДА
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Resolves one string in a fixed order: the exact code, then the "ru" entry, then the
        ' first value the dictionary enumerates, then an empty string. For example, ButtonSave
        ' with "fr" gives "Enregistrer". With "ja", which has no key, it falls through to the "ru"
        ' branch and gives the Russian caption. Resume Next keeps a lookup error from escaping to
        ' ApplyLanguage.
        On Error Resume Next

        ' A dictionary that is Nothing yields an empty caption rather than an exception. Every
        ' dictionary in this class is created at type initialization, so this guard only matters
        ' for other callers.
        If Dictionary Is Nothing Then Return String.Empty

        ' Keys are compared case-sensitively, which is why ApplyLanguage lowercases the code
        ' before calling here. "DE" would miss, while "de" returns "Speichern" from ButtonSave.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' Every dictionary in this class contains "ru", so for them an unmatched code always
            ' stops here, and the two branches below are never reached.
            Return Dictionary("ru")  ' Fallback на русский
        ElseIf Dictionary.Count > 0 Then
            ' Only a dictionary that lacks "ru" but is not empty gets here. It returns whichever
            ' value the enumeration yields first, which is better than a blank caption.
            Return Dictionary.Values.First()
        Else
            ' An empty dictionary produces an empty string, so the control's caption is cleared
            ' instead of left in its previous language.
            Return String.Empty
        End If
    End Function

End Class
