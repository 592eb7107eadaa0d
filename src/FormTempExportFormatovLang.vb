' Localizes the export-formats form. Each shared read-only dictionary maps a lowercase language
' code to the caption for one control. ApplyLanguage goes through the form, asks GetTranslation
' for each caption, and writes it to the control's Text, or to HeaderText for the two grid
' columns. GetTranslation resolves a code in a fixed order: the exact code, then the "ru" entry,
' then any entry, then an empty string. The tables are built once when the class is first used and
' are never changed afterwards, so every call reads the same shared data. ApplyLanguage needs a
' form whose controls already exist, and it changes only captions, never checked states or values.
Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Локализация формы экспорта форматов.
''' </summary>
Public Class FormTempExportFormatovLang
	''' <summary>
	''' Заголовок окна.
	''' </summary>
	Private Shared ReadOnly FormTitle As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Экспорт Форматов из Модель в отдельные файлы"},
		{"en", "Export Formats from Model to separate files"},
		{"zh-tw", "從模型匯出格式到單獨檔案"},
		{"cs", "Export formátů z Modelu do samostatných souborů"},
		{"de", "Formate aus Modell in separate Dateien exportieren"},
		{"fr", "Exporter les formats du Modèle vers des fichiers séparés"},
		{"it", "Esporta formati dal Modello in file separati"},
		{"hi", "मॉडल से प्रारूपों को अलग-अलग फ़ाइलों में निर्यात करें"},
		{"pl", "Eksportuj formaty z Modelu do oddzielnych plików"},
		{"sr", "Izvezi formate iz Modela u odvojene datoteke"},
		{"es", "Exportar formatos del Modelo a archivos separados"},
		{"tr", "Model'den formatları ayrı dosyalara aktar"},
		{"vi", "Xuất định dạng từ Mô hình sang các tệp riêng biệt"}
	}

	''' <summary>
	''' Кнопка "По умолчанию".
	''' </summary>
	Private Shared ReadOnly ButtonDefault As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Кнопка "Сохранить".
	''' </summary>
	Private Shared ReadOnly ButtonSave As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Кнопка "ОБНОВИТЬ".
	''' </summary>
	Private Shared ReadOnly ButtonUpdate As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Кнопка "СТАРТ".
	''' </summary>
	Private Shared ReadOnly ButtonStart As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Кнопка "Отмена".
	''' </summary>
	Private Shared ReadOnly ButtonCancel As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Кнопка "....." (выбрать папку).
	''' </summary>
	Private Shared ReadOnly ButtonViborSaveKuda As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Группа настроек.
	''' </summary>
	Private Shared ReadOnly GroupNastroika As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Группа "Куда сохранить".
	''' </summary>
	Private Shared ReadOnly GroupSaveFile As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Группа "Строка имени файла".
	''' </summary>
	Private Shared ReadOnly GroupNameFile As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Группа "Параметры".
	''' </summary>
	Private Shared ReadOnly GroupLeft As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Группа "Результат".
	''' </summary>
	Private Shared ReadOnly GroupPrav As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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

	''' <summary>
	''' CheckBox "Перемещать новый формат (рамку) в координату 0,0,0".
	''' </summary>
	Private Shared ReadOnly CheckPeremestitVNoli As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Перемещать новый формат (рамку) в координату 0,0,0"},
		{"en", "Move new format (frame) to coordinate 0,0,0"},
		{"zh-tw", "將新格式（框架）移動到座標 0,0,0"},
		{"cs", "Přesunout nový formát (rámec) na souřadnici 0,0,0"},
		{"de", "Neues Format (Rahmen) auf Koordinate 0,0,0 verschieben"},
		{"fr", "Déplacer le nouveau format (cadre) aux coordonnées 0,0,0"},
		{"it", "Sposta il nuovo formato (cornice) alla coordinata 0,0,0"},
		{"hi", "नए प्रारूप (फ्रेम) को निर्देशांक 0,0,0 पर ले जाएँ"},
		{"pl", "Przenieś nowy format (ramkę) do współrzędnych 0,0,0"},
		{"sr", "Premesti novi format (okvir) na koordinatu 0,0,0"},
		{"es", "Mover nuevo formato (marco) a la coordenada 0,0,0"},
		{"tr", "Yeni formatı (çerçeveyi) 0,0,0 koordinatına taşı"},
		{"vi", "Di chuyển định dạng mới (khung) đến tọa độ 0,0,0"}
	}

	''' <summary>
	''' CheckBox "Центр формата (рамки) в координату 0,0,0".
	''' </summary>
	Private Shared ReadOnly CheckPeremestitCentrVNoli As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Центр формата (рамки) в координату 0,0,0"},
		{"en", "Center of format (frame) to coordinate 0,0,0"},
		{"zh-tw", "格式（框架）中心到座標 0,0,0"},
		{"cs", "Střed formátu (rámečku) na souřadnici 0,0,0"},
		{"de", "Zentrum des Formats (Rahmens) auf Koordinate 0,0,0"},
		{"fr", "Centre du format (cadre) aux coordonnées 0,0,0"},
		{"it", "Centro del formato (cornice) alla coordinata 0,0,0"},
		{"hi", "प्रारूप (फ्रेम) का केंद्र निर्देशांक 0,0,0 पर"},
		{"pl", "Środek formatu (ramki) do współrzędnych 0,0,0"},
		{"sr", "Centar formata (okvira) na koordinatu 0,0,0"},
		{"es", "Centro del formato (marco) a la coordenada 0,0,0"},
		{"tr", "Formatın (çerçevenin) merkezini 0,0,0 koordinatına"},
		{"vi", "Tâm của định dạng (khung) đến tọa độ 0,0,0"}
	}

	''' <summary>
	''' CheckBox "Копировать пользовательские свойства в новые файлы".
	''' </summary>
	Private Shared ReadOnly CheckCopyPropToFile As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Копировать пользовательские свойства в новые файлы"},
		{"en", "Copy custom properties to new files"},
		{"zh-tw", "將自訂屬性複製到新檔案"},
		{"cs", "Kopírovat uživatelské vlastnosti do nových souborů"},
		{"de", "Benutzerdefinierte Eigenschaften in neue Dateien kopieren"},
		{"fr", "Copier les propriétés personnalisées dans les nouveaux fichiers"},
		{"it", "Copia le proprietà personalizzate nei nuovi file"},
		{"hi", "कस्टम गुणों को नई फ़ाइलों में कॉपी करें"},
		{"pl", "Kopiuj właściwości niestandardowe do nowych plików"},
		{"sr", "Kopiraj korisnička svojstva u nove datoteke"},
		{"es", "Copiar propiedades personalizadas en nuevos archivos"},
		{"tr", "Özel özellikleri yeni dosyalara kopyala"},
		{"vi", "Sao chép thuộc tính tùy chỉnh vào tệp mới"}
	}

	''' <summary>
	''' CheckBox "Переносить текст на передний план (рекомендуется)".
	''' </summary>
	Private Shared ReadOnly CheckTextPerPlan As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Переносить текст на передний план (рекомендуется)"},
		{"en", "Bring text to front (recommended)"},
		{"zh-tw", "將文字移到最上層（建議）"},
		{"cs", "Přesunout text do popředí (doporučeno)"},
		{"de", "Text in den Vordergrund (empfohlen)"},
		{"fr", "Mettre le texte au premier plan (recommandé)"},
		{"it", "Porta il testo in primo piano (consigliato)"},
		{"hi", "पाठ को सामने लाएँ (अनुशंसित)"},
		{"pl", "Przenieś tekst na wierzch (zalecane)"},
		{"sr", "Pomeri tekst u prvi plan (preporučuje se)"},
		{"es", "Traer texto al frente (recomendado)"},
		{"tr", "Metni öne getir (önerilir)"},
		{"vi", "Đưa văn bản lên phía trước (khuyến nghị)"}
	}

	''' <summary>
	''' RadioButton "Только текст".
	''' </summary>
	Private Shared ReadOnly RadioTextPerPlanVersia0 As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Только текст"},
		{"en", "Text only"},
		{"zh-tw", "僅文字"},
		{"cs", "Pouze text"},
		{"de", "Nur Text"},
		{"fr", "Texte uniquement"},
		{"it", "Solo testo"},
		{"hi", "केवल पाठ"},
		{"pl", "Tylko tekst"},
		{"sr", "Samo tekst"},
		{"es", "Solo texto"},
		{"tr", "Yalnızca metin"},
		{"vi", "Chỉ văn bản"}
	}

	''' <summary>
	''' RadioButton "Текст и размеры (CAD версии до 2013)".
	''' </summary>
	Private Shared ReadOnly RadioTextPerPlanVersia1 As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Текст и размеры (CAD версии до 2013)"},
		{"en", "Text and dimensions (CAD versions before 2013)"},
		{"zh-tw", "文字和尺寸（CAD 2013 前版本）"},
		{"cs", "Text a kóty (CAD verze před 2013)"},
		{"de", "Text und Bemaßungen (CAD-Versionen vor 2013)"},
		{"fr", "Texte et dimensions (versions CAD avant 2013)"},
		{"it", "Testo e quote (versioni CAD precedenti al 2013)"},
		{"hi", "पाठ और आयाम (2013 से पहले CAD संस्करण)"},
		{"pl", "Tekst i wymiary (wersje CAD przed 2013)"},
		{"sr", "Tekst i dimenzije (CAD verzije pre 2013)"},
		{"es", "Texto y dimensiones (versiones CAD anteriores a 2013)"},
		{"tr", "Metin ve boyutlar (2013 öncesi CAD sürümleri)"},
		{"vi", "Văn bản và kích thước (phiên bản CAD trước 2013)"}
	}

	''' <summary>
	''' RadioButton "Все текстосодержащие (CAD версии после 2013)".
	''' </summary>
	Private Shared ReadOnly RadioTextPerPlanVersia2 As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Все текстосодержащие (CAD версии после 2013)"},
		{"en", "All text-containing (CAD versions after 2013)"},
		{"zh-tw", "所有包含文字（CAD 2013 後版本）"},
		{"cs", "Všechny textové (CAD verze po 2013)"},
		{"de", "Alle Texthaltigen (CAD-Versionen nach 2013)"},
		{"fr", "Tous les contenant du texte (versions CAD après 2013)"},
		{"it", "Tutti i contenenti testo (versioni CAD dopo il 2013)"},
		{"hi", "सभी पाठ-युक्त (2013 के बाद CAD संस्करण)"},
		{"pl", "Wszystkie zawierające tekst (wersje CAD po 2013)"},
		{"sr", "Sve što sadrži tekst (CAD verzije posle 2013)"},
		{"es", "Todos los que contienen texto (versiones CAD posteriores a 2013)"},
		{"tr", "Metin içeren tümü (2013 sonrası CAD sürümleri)"},
		{"vi", "Tất cả chứa văn bản (phiên bản CAD sau 2013)"}
	}

	''' <summary>
	''' RadioButton "Рядом с исходным".
	''' </summary>
	Private Shared ReadOnly RadioSaveFileVozle As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' RadioButton "В папку ...".
	''' </summary>
	Private Shared ReadOnly RadioSaveFileToFolder As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' RadioButton "В папку рядом с исходным - создать новую папку. Укажите имя папки:".
	''' </summary>
	Private Shared ReadOnly RadioSaveFileToSubFolder As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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

	''' <summary>
	''' Label "Номера через разделитель "-" : ".
	''' </summary>
	Private Shared ReadOnly TxtStrokaNameFile As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Label "Вставить между значеними :".
	''' </summary>
	Private Shared ReadOnly TxtRazdelitel As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Столбец "Имя файла".
	''' </summary>
	Private Shared ReadOnly ColNameFile As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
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
	''' Столбец "Полный путь файла".
	''' </summary>
	Private Shared ReadOnly ColFullPath As Dictionary(Of String, String) =
	new Dictionary(Of String, String) From {
		{"ru", "Полный путь файла"},
		{"en", "Full file path"},
		{"zh-tw", "完整檔案路徑"},
		{"cs", "Úplná cesta k souboru"},
		{"de", "Vollständiger Dateipfad"},
		{"fr", "Chemin complet du fichier"},
		{"it", "Percorso completo del file"},
		{"hi", "पूर्ण फ़ाइल पथ"},
		{"pl", "Pełna ścieżka pliku"},
		{"sr", "Puna putanja datoteke"},
		{"es", "Ruta completa del archivo"},
		{"tr", "Tam dosya yolu"},
		{"vi", "Đường dẫn đầy đủ của tệp"}
	}

	''' <summary>
	''' Применяет локализацию к элементам формы экспорта форматов.
	''' </summary>
	''' <param name="ActiveForm">Активная форма.</param>
	''' <param name="LangCode">Код языка.</param>
	Public Shared Sub ApplyLanguage(ActiveForm As FormTempExportFormatov, LangCode As String)
		' With Resume Next in effect, an exception on any one assignment below, such as a control
		' reference that is Nothing, is swallowed and execution moves to the following line. The
		' remaining captions are still applied, and the caller never sees an error from this
		' method.
		On Error Resume Next

		' A missing form is the one input rejected outright: the method returns without touching
		' anything, and whatever captions the caller already had stay as they were.
		If ActiveForm Is Nothing Then Exit Sub

		' The dictionary keys here are all lowercase and the default string comparer of Dictionary
		' is case-sensitive, so the code is normalized first: "ZH-TW" becomes "zh-tw" and matches.
		' Only case changes. A regional code such as "en-US" becomes "en-us", which no table
		' contains, so every caption then falls back to Russian inside GetTranslation.
		Dim Lang As String = LangCode.ToLowerInvariant()

		' The form's Text is its window title. Every line from here on follows the same pattern of
		' one table, one control and the same normalized code. Adding a localized control
		' therefore means adding a table above and one line in this list.
		ActiveForm.Text = GetTranslation(FormTitle, Lang)
		' The four action buttons are captioned independently. For "en" they read Default, Save,
		' Update and START, while the "cs", "de", "pl" and "sr" tables keep the word START
		' unchanged.
		ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
		ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)
		ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, Lang)
		ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, Lang)
		' Caption strings are returned exactly as stored. Only the lookup code is lowercased, so
		' entries such as the Turkish İptal keep their original letters and case.
		ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, Lang)
		' The folder-picker button maps every language to the same five dots, so its caption does
		' not change with LangCode. It still goes through GetTranslation, so editing its table is
		' enough to give it per-language text.
		ActiveForm.Button_ViborSaveKuda.Text = GetTranslation(ButtonViborSaveKuda, Lang)
		' The group boxes caption the form's sections. For "en" they become Additional settings,
		' Where to save, File name string, Parameters and Result.
		ActiveForm.Group_Nastroika.Text = GetTranslation(GroupNastroika, Lang)
		ActiveForm.Group_SaveFile.Text = GetTranslation(GroupSaveFile, Lang)
		ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, Lang)
		' On the right, the unqualified GroupLeft is this class's shared table, while
		' ActiveForm.GroupLeft is the form's control of the same name. The ActiveForm
		' qualification is what keeps the two apart, and the same holds for ColNameFile and
		' ColFullPath below.
		ActiveForm.GroupLeft.Text = GetTranslation(GroupLeft, Lang)
		ActiveForm.Group_Prav.Text = GetTranslation(GroupPrav, Lang)
		' Only the check box captions are set here. The Checked state of each box is left as the
		' form has it, so applying a language again does not reset the user's choices.
		ActiveForm.Check_PeremestitVNoli.Text = GetTranslation(CheckPeremestitVNoli, Lang)
		ActiveForm.Check_PeremestitCentrVNoli.Text = GetTranslation(CheckPeremestitCentrVNoli, Lang)
		ActiveForm.Check_CopyPropToFile.Text = GetTranslation(CheckCopyPropToFile, Lang)
		ActiveForm.Check_TextPerPlan.Text = GetTranslation(CheckTextPerPlan, Lang)
		' The three Versia radio buttons are captioned here: text only, text and dimensions, and
		' all text-containing. As with the check boxes, which button is selected is not altered.
		ActiveForm.Radio_TextPerPlanVersia0.Text = GetTranslation(RadioTextPerPlanVersia0, Lang)
		ActiveForm.Radio_TextPerPlanVersia1.Text = GetTranslation(RadioTextPerPlanVersia1, Lang)
		ActiveForm.Radio_TextPerPlanVersia2.Text = GetTranslation(RadioTextPerPlanVersia2, Lang)
		' The three save-location radio buttons get their captions here. For "en" they read Next
		' to the original, To folder ..., and the longer sub-folder prompt that ends with a colon.
		ActiveForm.Radio_SaveFileVozle.Text = GetTranslation(RadioSaveFileVozle, Lang)
		ActiveForm.Radio_SaveFileToFolder.Text = GetTranslation(RadioSaveFileToFolder, Lang)
		ActiveForm.Radio_SaveFileToSubFolder.Text = GetTranslation(RadioSaveFileToSubFolder, Lang)
		' These two TXT_ controls carry label text. The doubled quotes in their tables are the
		' Visual Basic escape for one quote character, so the "en" caption displays as Numbers
		' separated by "-" :.
		ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, Lang)
		ActiveForm.TXT_Razdelitel.Text = GetTranslation(TxtRazdelitel, Lang)
		' Grid columns take their caption through HeaderText rather than Text. The form's
		' ColNameFile and ColFullPath are reached through ActiveForm, while the bare names on the
		' right resolve to this class's tables.
		ActiveForm.ColNameFile.HeaderText = GetTranslation(ColNameFile, Lang)
		' This is the last assignment and nothing follows it. The method gives the caller no
		' return value or signal about whether any caption failed along the way.
		ActiveForm.ColFullPath.HeaderText = GetTranslation(ColFullPath, Lang)
	End Sub

	''' <summary>
	''' Получает перевод из словаря.
	''' </summary>
	''' <param name="Dictionary">Словарь переводов.</param>
	''' <param name="LangCode">Код языка.</param>
	''' <returns>Перевод или пустая строка, если перевод не найден.</returns>
	Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
		' A failure inside the lookup is swallowed in the same way as in ApplyLanguage, so a bad
		' argument does not raise an exception out to the caller.
		On Error Resume Next

		' A missing table yields an empty string, which blanks the control's caption rather than
		' leaving its previous text in place.
		If Dictionary Is Nothing Then Return String.Empty

		' The exact code wins when it is present; for example, LangCode "de" with ButtonCancel
		' returns Abbrechen directly. The key is checked before it is read, so a missing code
		' never reaches the indexer, which would throw KeyNotFoundException.
		If Dictionary.ContainsKey(LangCode) Then
			Return Dictionary(LangCode)
		ElseIf Dictionary.ContainsKey("ru") Then
			' Russian is the fallback for any unknown code. For example, LangCode "ja" with
			' ButtonSave is not a key but "ru" is, so Сохранить is returned. Every table in this
			' class has a "ru" entry, so for these tables the lookup ends at this branch at the
			' latest.
			Return Dictionary("ru")
		ElseIf Dictionary.Count > 0 Then
			' This branch is reached only for a table with no "ru" key, and none of the tables
			' here is such a table. It returns the first value in the dictionary's enumeration
			' order, using the LINQ First extension on the Values collection.
			Return Dictionary.Values.First()
		Else
			' An empty table is the last case. A Count of 0 lands here, and the caption becomes an
			' empty string.
			Return String.Empty
		End If
	End Function
End Class
