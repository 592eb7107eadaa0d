''' <summary>
''' Supplies translated captions for the print-settings form FormTempNastrOptionPrint and writes
''' them onto its title bar, labels, buttons, check boxes and group boxes. Each caption has its own
''' shared table that maps a lowercase language code to text, and every table carries the same
''' thirteen codes. ApplyLanguage lowercases the requested code once and then, control by control,
''' asks GetTranslation for the matching entry. GetTranslation falls back from the requested code to
''' Russian, then to any entry, then to an empty string, so an unknown code still produces readable
''' captions. The class keeps no per-form state, so ApplyLanguage can be called again later to
''' switch an open form to another language.
''' </summary>
Public Class FormTempNastrOptionPrintLang
    ''' <summary>
    ''' Shared, so one copy is built the first time the class is used and serves every form;
    ''' ReadOnly only stops the field from being reassigned, the dictionary itself stays mutable.
    ''' Keys are lowercase because ApplyLanguage lowercases the code and the dictionary uses the
    ''' default case-sensitive comparer, so a key written "zh-TW" here would never match. The From
    ''' initializer calls Add for each pair, so a repeated key would throw while the type is being
    ''' initialized and no caption at all could be applied.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Настройки печати"},
        {"en", "Print settings"},
        {"zh-tw", "列印設定"},
        {"cs", "Nastavení tisku"},
        {"de", "Druckeinstellungen"},
        {"fr", "Paramètres d'impression"},
        {"it", "Impostazioni di stampa"},
        {"hi", "प्रिंट सेटिंग्स"},
        {"pl", "Ustawienia drukowania"},
        {"sr", "Podešavanja štampanja"},
        {"es", "Configuración de impresión"},
        {"tr", "Yazdırma ayarları"},
        {"vi", "Cài đặt in"}
    }
    ''' <summary>
    ''' Holds the same strings as FormTitle but is a separate table, so the label text can be
    ''' reworded without changing the window title, and the other way round.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Настройки печати"},
        {"en", "Print settings"},
        {"zh-tw", "列印設定"},
        {"cs", "Nastavení tisku"},
        {"de", "Druckeinstellungen"},
        {"fr", "Paramètres d'impression"},
        {"it", "Impostazioni di stampa"},
        {"hi", "प्रिंट सेटिंग्स"},
        {"pl", "Ustawienia drukowania"},
        {"sr", "Podešavanja štampanja"},
        {"es", "Configuración de impresión"},
        {"tr", "Yazdırma ayarları"},
        {"vi", "Cài đặt in"}
    }
    ''' <summary>
    ''' Like every table here it keeps a "ru" entry; GetTranslation returns that entry for any code
    ''' that is not listed, for example "ja", or "zh" without the region part.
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
    ''' Caption for the button that restores default values; what the button does is handled by the
    ''' form, this class sets only its text.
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
    ''' Caption for the save button; short words are used in every language, which keeps the button
    ''' width workable for all thirteen codes.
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
    ''' The wording tells the user that when the box is unchecked the defaults from the file apply;
    ''' only the caption is set here, the checked state of the box is never read or changed by this
    ''' class.
    ''' </summary>
    Private Shared ReadOnly CheckVipolnitOptionPrint As New Dictionary(Of String, String) From {
        {"ru", "Выполнять данные настройки при печати (если не отмечено - настройки по умолчанию из файла)"},
        {"en", "Apply these settings when printing (if unchecked - default settings from file)"},
        {"zh-tw", "列印時套用這些設定（如果未勾選 - 使用檔案中的預設設定）"},
        {"cs", "Použít tato nastavení při tisku (pokud není zaškrtnuto - výchozí nastavení ze souboru)"},
        {"de", "Diese Einstellungen beim Drucken anwenden (wenn nicht aktiviert - Standardeinstellungen aus Datei)"},
        {"fr", "Appliquer ces paramètres lors de l'impression (si non coché - paramètres par défaut du fichier)"},
        {"it", "Applica queste impostazioni durante la stampa (se non selezionato - impostazioni predefinite dal file)"},
        {"hi", "प्रिंट करते समय इन सेटिंग्स को लागू करें (यदि अनचेक है - फ़ाइल से डिफ़ॉल्ट सेटिंग्स)"},
        {"pl", "Zastosuj te ustawienia podczas drukowania (jeśli nie zaznaczone - domyślne ustawienia z pliku)"},
        {"sr", "Primeni ova podešavanja prilikom štampanja (ako nije označeno - podrazumevana podešavanja iz datoteke)"},
        {"es", "Aplicar esta configuración al imprimir (si no está marcado - configuración predeterminada del archivo)"},
        {"tr", "Yazdırma sırasında bu ayarları uygula (işaretli değilse - dosyadan varsayılan ayarlar)"},
        {"vi", "Áp dụng các cài đặt này khi in (nếu không được chọn - cài đặt mặc định từ tệp)"}
    }
    ''' <summary>
    ''' Caption for the background printing check box.
    ''' </summary>
    Private Shared ReadOnly CheckPrintFon As New Dictionary(Of String, String) From {
        {"ru", "Печать в фоновом режиме"},
        {"en", "Print in background"},
        {"zh-tw", "背景列印"},
        {"cs", "Tisk na pozadí"},
        {"de", "Im Hintergrund drucken"},
        {"fr", "Imprimer en arrière-plan"},
        {"it", "Stampa in background"},
        {"hi", "पृष्ठभूमि में प्रिंट करें"},
        {"pl", "Drukuj w tle"},
        {"sr", "Štampaj u pozadini"},
        {"es", "Imprimir en segundo plano"},
        {"tr", "Arka planda yazdır"},
        {"vi", "In nền"}
    }
    ''' <summary>
    ''' Caption for the check box about taking line weights into account; paired in meaning with the
    ''' line-weight scaling caption further down.
    ''' </summary>
    Private Shared ReadOnly CheckVesLinii As New Dictionary(Of String, String) From {
        {"ru", "Учитывать веса линий"},
        {"en", "Consider line weights"},
        {"zh-tw", "考慮線寬"},
        {"cs", "Zohlednit tloušťky čar"},
        {"de", "Linienstärken berücksichtigen"},
        {"fr", "Prendre en compte les épaisseurs de ligne"},
        {"it", "Considera gli spessori delle linee"},
        {"hi", "रेखा वजन पर विचार करें"},
        {"pl", "Uwzględnij grubości linii"},
        {"sr", "Uzmi u obzir težine linija"},
        {"es", "Considerar pesos de línea"},
        {"tr", "Çizgi ağırlıklarını dikkate al"},
        {"vi", "Xem xét trọng lượng đường"}
    }
    ''' <summary>
    ''' Caption for the check box about taking print styles into account.
    ''' </summary>
    Private Shared ReadOnly CheckStilPrint As New Dictionary(Of String, String) From {
        {"ru", "Учитывать стили печати"},
        {"en", "Consider print styles"},
        {"zh-tw", "考慮列印樣式"},
        {"cs", "Zohlednit styly tisku"},
        {"de", "Druckstile berücksichtigen"},
        {"fr", "Prendre en compte les styles d'impression"},
        {"it", "Considera gli stili di stampa"},
        {"hi", "प्रिंट शैलियों पर विचार करें"},
        {"pl", "Uwzględnij style drukowania"},
        {"sr", "Uzmi u obzir stilove štampanja"},
        {"es", "Considerar estilos de impresión"},
        {"tr", "Yazdırma stillerini dikkate al"},
        {"vi", "Xem xét kiểu in"}
    }
    ''' <summary>
    ''' Caption for the check box that hides sheet objects.
    ''' </summary>
    Private Shared ReadOnly CheckSkriObjectList As New Dictionary(Of String, String) From {
        {"ru", "Скрывать объекты листа"},
        {"en", "Hide sheet objects"},
        {"zh-tw", "隱藏圖紙物件"},
        {"cs", "Skrýt objekty výkresu"},
        {"de", "Blattobjekte ausblenden"},
        {"fr", "Masquer les objets de la feuille"},
        {"it", "Nascondi oggetti del foglio"},
        {"hi", "शीट ऑब्जेक्ट छिपाएँ"},
        {"pl", "Ukryj obiekty arkusza"},
        {"sr", "Sakrij objekte lista"},
        {"es", "Ocultar objetos de la hoja"},
        {"tr", "Sayfa nesnelerini gizle"},
        {"vi", "Ẩn đối tượng trang"}
    }
    ''' <summary>
    ''' Caption for the check box that places sheet objects last.
    ''' </summary>
    Private Shared ReadOnly CheckObjectListaPoslednimi As New Dictionary(Of String, String) From {
        {"ru", "Объекты листа последними"},
        {"en", "Sheet objects last"},
        {"zh-tw", "圖紙物件最後"},
        {"cs", "Objekty výkresu naposledy"},
        {"de", "Blattobjekte zuletzt"},
        {"fr", "Objets de la feuille en dernier"},
        {"it", "Oggetti del foglio per ultimi"},
        {"hi", "शीट ऑब्जेक्ट अंतिम"},
        {"pl", "Obiekty arkusza na końcu"},
        {"sr", "Objekti lista poslednji"},
        {"es", "Objetos de la hoja al final"},
        {"tr", "Sayfa nesneleri en son"},
        {"vi", "Đối tượng trang cuối cùng"}
    }
    ''' <summary>
    ''' Caption for the check box that scales line weights.
    ''' </summary>
    Private Shared ReadOnly CheckMashtabirovatVesLinii As New Dictionary(Of String, String) From {
        {"ru", "Масштабировать веса линий"},
        {"en", "Scale line weights"},
        {"zh-tw", "縮放線寬"},
        {"cs", "Škálovat tloušťky čar"},
        {"de", "Linienstärken skalieren"},
        {"fr", "Mettre à l'échelle les épaisseurs de ligne"},
        {"it", "Scala gli spessori delle linee"},
        {"hi", "रेखा वजन को स्केल करें"},
        {"pl", "Skaluj grubości linii"},
        {"sr", "Skaliraj težine linija"},
        {"es", "Escalar pesos de línea"},
        {"tr", "Çizgi ağırlıklarını ölçekle"},
        {"vi", "Tỷ lệ trọng lượng đường"}
    }
    ''' <summary>
    ''' Caption for the check box that prints viewport borders.
    ''' </summary>
    Private Shared ReadOnly CheckPrintGranicaViewport As New Dictionary(Of String, String) From {
        {"ru", "Печатать границы области просмотра"},
        {"en", "Print viewport borders"},
        {"zh-tw", "列印視埠邊界"},
        {"cs", "Tisknout hranice výřezu"},
        {"de", "Viewport-Grenzen drucken"},
        {"fr", "Imprimer les limites de la fenêtre d'affichage"},
        {"it", "Stampa i bordi del viewport"},
        {"hi", "व्यूपोर्ट सीमाएँ प्रिंट करें"},
        {"pl", "Drukuj granice obszaru widoku"},
        {"sr", "Štampaj granice vjuporta"},
        {"es", "Imprimir bordes de la vista"},
        {"tr", "Görünüm penceresi sınırlarını yazdır"},
        {"vi", "In đường viền khung nhìn"}
    }
    ''' <summary>
    ''' The capitalized word in each value (NON, NE, NICHT, and so on) is part of the caption and is
    ''' shown exactly as written, since no case conversion is applied to values.
    ''' </summary>
    Private Shared ReadOnly CheckNoPrintLineViewport As New Dictionary(Of String, String) From {
        {"ru", "Переносить границы видового экрана (вьюпорта) на НЕ печатаемый слой"},
        {"en", "Move viewport borders to NON-printable layer"},
        {"zh-tw", "將視埠邊界移至不可列印圖層"},
        {"cs", "Přesunout hranice výřezu na NETISKNUTELNOU vrstvu"},
        {"de", "Viewport-Grenzen auf NICHT druckbare Ebene verschieben"},
        {"fr", "Déplacer les limites de la fenêtre d'affichage vers un calque NON imprimable"},
        {"it", "Sposta i bordi del viewport su un livello NON stampabile"},
        {"hi", "व्यूपोर्ट सीमाओं को गैर-मुद्रण योग्य लेयर पर ले जाएँ"},
        {"pl", "Przenieś granice obszaru widoku na warstwę NIE do druku"},
        {"sr", "Premesti granice vjuporta na NE štampajući sloj"},
        {"es", "Mover bordes de la vista a capa NO imprimible"},
        {"tr", "Görünüm penceresi sınırlarını YAZDIRILAMAZ katmana taşı"},
        {"vi", "Di chuyển đường viền khung nhìn sang lớp KHÔNG in được"}
    }
    ''' <summary>
    ''' Caption for the check box about including the format scale in the print scale.
    ''' </summary>
    Private Shared ReadOnly CheckUchetMashtabPriPechati As New Dictionary(Of String, String) From {
        {"ru", "Учитывать масштаб форматов в масштабе печати"},
        {"en", "Consider format scale in print scale"},
        {"zh-tw", "在列印比例中考慮格式比例"},
        {"cs", "Zohlednit měřítko formátu v měřítku tisku"},
        {"de", "Formatmaßstab im Druckmaßstab berücksichtigen"},
        {"fr", "Prendre en compte l'échelle du format dans l'échelle d'impression"},
        {"it", "Considera la scala del formato nella scala di stampa"},
        {"hi", "प्रिंट स्केल में प्रारूप स्केल पर विचार करें"},
        {"pl", "Uwzględnij skalę formatu w skali drukowania"},
        {"sr", "Uzmi u obzir razmer formata u razmeri štampanja"},
        {"es", "Considerar la escala del formato en la escala de impresión"},
        {"tr", "Yazdırma ölçeğinde format ölçeğini dikkate al"},
        {"vi", "Xem xét tỷ lệ định dạng trong tỷ lệ in"}
    }
    ''' <summary>
    ''' Caption for the check box that turns on the frame increment for every format whatever its
    ''' template; the increment value itself is described by TxtPrirasenie and
    ''' TxtZnacheniePrirachenie.
    ''' </summary>
    Private Shared ReadOnly CheckOnOfRamkaPrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Включить приращение для всех форматов независимо от шаблона"},
        {"en", "Enable increment for all formats regardless of template"},
        {"zh-tw", "為所有格式啟用增量，無論範本如何"},
        {"cs", "Povolit přírůstek pro všechny formáty bez ohledu na šablonu"},
        {"de", "Inkrement für alle Formate unabhängig von der Vorlage aktivieren"},
        {"fr", "Activer l'incrément pour tous les formats indépendamment du modèle"},
        {"it", "Abilita incremento per tutti i formati indipendentemente dal modello"},
        {"hi", "टेम्पलेट की परवाह किए बिना सभी प्रारूपों के लिए वृद्धि सक्षम करें"},
        {"pl", "Włącz przyrost dla wszystkich formatów niezależnie od szablonu"},
        {"sr", "Omogući povećanje za sve formate bez obzira na šablon"},
        {"es", "Habilitar incremento para todos los formatos independientemente de la plantilla"},
        {"tr", "Şablondan bağımsız olarak tüm formatlar için artışı etkinleştir"},
        {"vi", "Bật tăng cho tất cả các định dạng bất kể mẫu"}
    }
    ''' <summary>
    ''' Caption for the background publishing check box, the publishing counterpart of
    ''' CheckPrintFon.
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
    ''' "DWG TO PDF" is kept untranslated in every language so the caption matches the output name
    ''' the user sees elsewhere.
    ''' </summary>
    Private Shared ReadOnly CheckOpenFilePDF As New Dictionary(Of String, String) From {
        {"ru", "Если публикация на DWG TO PDF то открыть созданный файл PDF"},
        {"en", "If publishing to DWG TO PDF then open the created PDF file"},
        {"zh-tw", "如果發佈為 DWG TO PDF，則開啟建立的 PDF 檔案"},
        {"cs", "Pokud publikujete do DWG TO PDF, otevřete vytvořený soubor PDF"},
        {"de", "Wenn als DWG TO PDF veröffentlicht wird, die erstellte PDF-Datei öffnen"},
        {"fr", "Si la publication est au format DWG TO PDF, ouvrir le fichier PDF créé"},
        {"it", "Se si pubblica su DWG TO PDF, apri il file PDF creato"},
        {"hi", "यदि DWG TO PDF में प्रकाशित कर रहे हैं तो बनाई गई PDF फ़ाइल खोलें"},
        {"pl", "Jeśli publikujesz do DWG TO PDF, otwórz utworzony plik PDF"},
        {"sr", "Ako objavljujete na DWG TO PDF, otvorite kreiranu PDF datoteku"},
        {"es", "Si se publica en DWG TO PDF, abrir el archivo PDF creado"},
        {"tr", "DWG TO PDF'ye yayınlanıyorsa oluşturulan PDF dosyasını aç"},
        {"vi", "Nếu xuất bản sang DWG TO PDF, hãy mở tệp PDF đã tạo"}
    }
    ''' <summary>
    ''' Each value holds two sentences, one about saving the .dsd file and one about turning
    ''' publishing off, so one check box carries both meanings.
    ''' </summary>
    Private Shared ReadOnly CheckPublishDSD As New Dictionary(Of String, String) From {
        {"ru", "Сохранить файл .dsd . Отключить публикацию."},
        {"en", "Save .dsd file. Disable publishing."},
        {"zh-tw", "儲存 .dsd 檔案。停用發佈。"},
        {"cs", "Uložit soubor .dsd. Zakázat publikování."},
        {"de", ".dsd-Datei speichern. Veröffentlichung deaktivieren."},
        {"fr", "Enregistrer le fichier .dsd. Désactiver la publication."},
        {"it", "Salva file .dsd. Disabilita la pubblicazione."},
        {"hi", ".dsd फ़ाइल सहेजें। प्रकाशन अक्षम करें।"},
        {"pl", "Zapisz plik .dsd. Wyłącz publikowanie."},
        {"sr", "Sačuvaj .dsd datoteku. Onemogući objavljivanje."},
        {"es", "Guardar archivo .dsd. Deshabilitar publicación."},
        {"tr", ".dsd dosyasını kaydet. Yayınlamayı devre dışı bırak."},
        {"vi", "Lưu tệp .dsd. Tắt xuất bản."}
    }
    ''' <summary>
    ''' Title of the group box that holds the per-format print check boxes.
    ''' </summary>
    Private Shared ReadOnly GroupOptionPrintGalki As New Dictionary(Of String, String) From {
        {"ru", "Установить выбранные настройки в процессе печати для каждого формата (рамки)"},
        {"en", "Apply selected settings during printing for each format (frame)"},
        {"zh-tw", "在列印期間為每個格式（框架）套用所選設定"},
        {"cs", "Použít vybraná nastavení během tisku pro každý formát (rámeček)"},
        {"de", "Ausgewählte Einstellungen während des Druckens für jedes Format (Rahmen) anwenden"},
        {"fr", "Appliquer les paramètres sélectionnés lors de l'impression pour chaque format (cadre)"},
        {"it", "Applica le impostazioni selezionate durante la stampa per ogni formato (cornice)"},
        {"hi", "प्रत्येक प्रारूप (फ्रेम) के लिए प्रिंटिंग के दौरान चयनित सेटिंग्स लागू करें"},
        {"pl", "Zastosuj wybrane ustawienia podczas drukowania dla każdego formatu (ramki)"},
        {"sr", "Primeni odabrana podešavanja tokom štampanja za svaki format (okvir)"},
        {"es", "Aplicar la configuración seleccionada durante la impresión para cada formato (marco)"},
        {"tr", "Her format (çerçeve) için yazdırma sırasında seçili ayarları uygula"},
        {"vi", "Áp dụng cài đặt đã chọn trong quá trình in cho mỗi định dạng (khung)"}
    }
    ''' <summary>
    ''' Title of the group box for additional options.
    ''' </summary>
    Private Shared ReadOnly GroupDopolnitelno As New Dictionary(Of String, String) From {
        {"ru", "Дополнительно"},
        {"en", "Additional"},
        {"zh-tw", "附加"},
        {"cs", "Další"},
        {"de", "Zusätzlich"},
        {"fr", "Supplémentaire"},
        {"it", "Aggiuntivo"},
        {"hi", "अतिरिक्त"},
        {"pl", "Dodatkowe"},
        {"sr", "Dodatno"},
        {"es", "Adicional"},
        {"tr", "Ek"},
        {"vi", "Bổ sung"}
    }
    ''' <summary>
    ''' Title of the group box for the selection frame increment, which also holds the help text and
    ''' value label below.
    ''' </summary>
    Private Shared ReadOnly GroupPrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Приращение рамки выбора"},
        {"en", "Selection frame increment"},
        {"zh-tw", "選取框架增量"},
        {"cs", "Přírůstek výběrového rámečku"},
        {"de", "Auswahlrahmen-Inkrement"},
        {"fr", "Incrément du cadre de sélection"},
        {"it", "Incremento del frame di selezione"},
        {"hi", "चयन फ्रेम वृद्धि"},
        {"pl", "Przyrost ramki wyboru"},
        {"sr", "Povećanje okvira za odabir"},
        {"es", "Incremento del marco de selección"},
        {"tr", "Seçim çerçevesi artışı"},
        {"vi", "Tăng khung chọn"}
    }
    ''' <summary>
    ''' Title of the group box for publishing to a printer.
    ''' </summary>
    Private Shared ReadOnly GroupOptionPublishPrinter As New Dictionary(Of String, String) From {
        {"ru", "Настройка Публикации на принтер"},
        {"en", "Publish to printer settings"},
        {"zh-tw", "發佈到印表機設定"},
        {"cs", "Nastavení publikování na tiskárnu"},
        {"de", "Einstellungen für Druckerveröffentlichung"},
        {"fr", "Paramètres de publication sur imprimante"},
        {"it", "Impostazioni pubblicazione su stampante"},
        {"hi", "प्रिंटर पर प्रकाशन सेटिंग्स"},
        {"pl", "Ustawienia publikowania na drukarce"},
        {"sr", "Podešavanja objavljivanja na štampač"},
        {"es", "Configuración de publicación en impresora"},
        {"tr", "Yazıcıda yayınlama ayarları"},
        {"vi", "Cài đặt xuất bản lên máy in"}
    }
    ''' <summary>
    ''' The longest table: a help paragraph rather than a caption. Its text tells the user that a
    ''' negative value shrinks the print area and a positive one enlarges it, for example to keep
    ''' the outer frame line out of the printout. The same fallback rules apply, so an unknown code
    ''' shows the Russian paragraph.
    ''' </summary>
    Private Shared ReadOnly TxtPrirasenie As New Dictionary(Of String, String) From {
        {"ru", "Приращение рамки позволяет увеличить или уменьшить область печати принудительно. Используется когда необходимо вывести на печать формат (рамку) но с большим или меньшим размером печатаемой области, например - Необходимо вывести на печать форматы, но внешняя линия рамки не должна печататься, тогда следует уменьшить область печати на расстояние при котором нужная линия не попадёт в область печати. Для уменьшения области печати необходимо ввести отрицательное значение, для увеличения - положительное."},
        {"en", "The frame increment allows you to forcibly increase or decrease the print area. It is used when it is necessary to print a format (frame) but with a larger or smaller printable area size, for example - It is necessary to print formats, but the outer line of the frame should not be printed, then you should reduce the print area by the distance at which the desired line does not fall into the print area. To decrease the print area, you must enter a negative value, to increase - a positive value."},
        {"zh-tw", "框架增量允許您強制增加或減少列印區域。當需要列印格式（框架）但需要更大或更小的可列印區域尺寸時使用，例如 - 需要列印格式，但框架的外線不應列印，則應將列印區域減少到所需線條不落入列印區域的距離。要減小列印區域，必須輸入負值，要增大 - 正值。"},
        {"cs", "Přírůstek rámečku umožňuje násilně zvětšit nebo zmenšit tiskovou oblast. Používá se, když je nutné vytisknout formát (rámeček), ale s větší nebo menší velikostí tisknutelné oblasti, například - Je nutné vytisknout formáty, ale vnější čára rámečku by se neměla tisknout, pak byste měli zmenšit tiskovou oblast na vzdálenost, při které požadovaná čára nespadá do tiskové oblasti. Pro zmenšení tiskové oblasti je nutné zadat zápornou hodnotu, pro zvětšení - kladnou hodnotu."},
        {"de", "Der Rahmeninkrement ermöglicht es, den Druckbereich zwangsweise zu vergrößern oder zu verkleinern. Es wird verwendet, wenn ein Format (Rahmen) mit einer größeren oder kleineren Druckbereichsgröße gedruckt werden muss, zum Beispiel - Es ist notwendig, Formate zu drucken, aber die äußere Linie des Rahmens sollte nicht gedruckt werden, dann sollten Sie den Druckbereich um den Abstand verkleinern, bei dem die gewünschte Linie nicht in den Druckbereich fällt. Um den Druckbereich zu verkleinern, müssen Sie einen negativen Wert eingeben, zum Vergrößern - einen positiven Wert."},
        {"fr", "L'incrément de cadre permet d'augmenter ou de diminuer forcément la zone d'impression. Il est utilisé lorsqu'il est nécessaire d'imprimer un format (cadre) mais avec une taille de zone imprimable plus grande ou plus petite, par exemple - Il est nécessaire d'imprimer des formats, mais la ligne extérieure du cadre ne doit pas être imprimée, alors vous devez réduire la zone d'impression à la distance à laquelle la ligne souhaitée ne tombe pas dans la zone d'impression. Pour diminuer la zone d'impression, vous devez entrer une valeur négative, pour augmenter - une valeur positive."},
        {"it", "L'incremento del frame consente di aumentare o diminuire forzatamente l'area di stampa. Viene utilizzato quando è necessario stampare un formato (cornice) ma con una dimensione dell'area stampabile più grande o più piccola, ad esempio - È necessario stampare i formati, ma la linea esterna della cornice non deve essere stampata, allora è necessario ridurre l'area di stampa alla distanza alla quale la linea desiderata non cade nell'area di stampa. Per diminuire l'area di stampa, è necessario inserire un valore negativo, per aumentare - un valore positivo."},
        {"hi", "फ्रेम वृद्धि आपको मुद्रण क्षेत्र को जबरदस्ती बढ़ाने या घटाने की अनुमति देती है। इसका उपयोग तब किया जाता है जब किसी प्रारूप (फ्रेम) को बड़े या छोटे मुद्रण योग्य क्षेत्र आकार के साथ मुद्रित करना आवश्यक होता है, उदाहरण के लिए - प्रारूपों को मुद्रित करना आवश्यक है, लेकिन फ्रेम की बाहरी रेखा मुद्रित नहीं होनी चाहिए, तो आपको मुद्रण क्षेत्र को उस दूरी तक कम करना चाहिए जिस पर वांछित रेखा मुद्रण क्षेत्र में नहीं आती है। मुद्रण क्षेत्र को कम करने के लिए, आपको एक नकारात्मक मान दर्ज करना होगा, बढ़ाने के लिए - एक सकारात्मक मान।"},
        {"pl", "Przyrost ramki umożliwia wymuszone zwiększenie lub zmniejszenie obszaru drukowania. Jest używany, gdy konieczne jest wydrukowanie formatu (ramki) ale z większym lub mniejszym rozmiarem obszaru drukowania, na przykład - Konieczne jest wydrukowanie formatów, ale zewnętrzna linia ramki nie powinna być drukowana, wtedy należy zmniejszyć obszar drukowania o odległość, przy której żądana linia nie wpada w obszar drukowania. Aby zmniejszyć obszar drukowania, należy wprowadzić wartość ujemną, aby zwiększyć - wartość dodatnią."},
        {"sr", "Povećanje okvira omogućava vam da nasilno povećate ili smanjite oblast štampanja. Koristi se kada je potrebno odštampati format (okvir) ali sa većom ili manjom veličinom oblasti štampanja, na primer - Potrebno je odštampati formate, ali spoljna linija okvira ne treba da se štampa, tada treba smanjiti oblast štampanja na rastojanje na kome željena linija ne pada u oblast štampanja. Da biste smanjili oblast štampanja, potrebno je uneti negativnu vrednost, za povećanje - pozitivnu vrednost."},
        {"es", "El incremento del marco permite aumentar o disminuir forzosamente el área de impresión. Se utiliza cuando es necesario imprimir un formato (marco) pero con un tamaño de área imprimible mayor o menor, por ejemplo - Es necesario imprimir formatos, pero la línea exterior del marco no debe imprimirse, entonces debe reducir el área de impresión a la distancia en la que la línea deseada no caiga en el área de impresión. Para disminuir el área de impresión, debe ingresar un valor negativo, para aumentar - un valor positivo."},
        {"tr", "Çerçeve artışı, yazdırma alanını zorla artırmanıza veya azaltmanıza olanak tanır. Bir formatı (çerçeveyi) daha büyük veya daha küçük yazdırılabilir alan boyutuyla yazdırmak gerektiğinde kullanılır, örneğin - Formatları yazdırmak gerekir, ancak çerçevenin dış çizgisi yazdırılmamalıdır, o zaman yazdırma alanını istenen çizginin yazdırma alanına düşmediği mesafeye kadar azaltmalısınız. Yazdırma alanını azaltmak için negatif bir değer girmeniz gerekir, artırmak için - pozitif bir değer."},
        {"vi", "Tăng khung cho phép bạn buộc tăng hoặc giảm khu vực in. Nó được sử dụng khi cần in một định dạng (khung) nhưng với kích thước khu vực in lớn hơn hoặc nhỏ hơn, ví dụ - Cần in các định dạng, nhưng đường viền bên ngoài của khung không được in, thì bạn nên giảm khu vực in theo khoảng cách mà đường mong muốn không rơi vào khu vực in. Để giảm khu vực in, bạn phải nhập giá trị âm, để tăng - giá trị dương."}
    }
    ''' <summary>
    ''' Every value already ends with a space and a colon, so the label reads as a prompt next to
    ''' the input without any further text being added.
    ''' </summary>
    Private Shared ReadOnly TxtZnacheniePrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Значение приращения :"},
        {"en", "Increment value :"},
        {"zh-tw", "增量值 :"},
        {"cs", "Hodnota přírůstku :"},
        {"de", "Inkrementwert :"},
        {"fr", "Valeur d'incrément :"},
        {"it", "Valore incremento :"},
        {"hi", "वृद्धि मान :"},
        {"pl", "Wartość przyrostu :"},
        {"sr", "Vrednost povećanja :"},
        {"es", "Valor de incremento :"},
        {"tr", "Artış değeri :"},
        {"vi", "Giá trị tăng :"}
    }


    ''' <summary>
    ''' Sets the caption of each translated control on the given form from the tables above, one
    ''' assignment per table, and leaves the controls' values and states alone. ActiveForm must be
    ''' an already-created FormTempNastrOptionPrint whose controls exist; LangCode is any code, in
    ''' any letter case.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrOptionPrint, LangCode As String)
        ' Turns every runtime error into a jump to the next statement, so if one assignment fails,
        ' that control keeps its previous text while all later controls are still updated.
        On Error Resume Next
        ' A missing form ends the call before any lookup is made.
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercasing lets "EN" or "zh-TW" from the caller match the keys "en" and "zh-tw". If
        ' LangCode is Nothing the call raises an error, lng stays Nothing, and under Resume Next
        ' each later lookup falls through to the Russian text.
        Dim lng = LangCode.ToLowerInvariant()
        ' The form's own Text property is its title bar caption.
        ActiveForm.Text = GetTranslation(FormTitle, lng)
        ' Label and title get separate lookups, so they can differ even though their tables hold
        ' the same strings now.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lng)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lng)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lng)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lng)
        ' Each assignment stands alone; their order has no effect, and a new control only needs
        ' its own table plus one line here.
        ActiveForm.Check_VipolnitOptionPrint.Text = GetTranslation(CheckVipolnitOptionPrint, lng)
        ActiveForm.Check_PrintFon.Text = GetTranslation(CheckPrintFon, lng)
        ActiveForm.Check_VesLinii.Text = GetTranslation(CheckVesLinii, lng)
        ActiveForm.Check_StilPrint.Text = GetTranslation(CheckStilPrint, lng)
        ActiveForm.Check_SkriObjectList.Text = GetTranslation(CheckSkriObjectList, lng)
        ActiveForm.Check_ObjectListaPoslednimi.Text = GetTranslation(CheckObjectListaPoslednimi, lng)
        ActiveForm.Check_MashtabirovatVesLinii.Text = GetTranslation(CheckMashtabirovatVesLinii, lng)
        ActiveForm.Check_PrintGranicaViewport.Text = GetTranslation(CheckPrintGranicaViewport, lng)
        ActiveForm.Check_NoPrintLineViewport.Text = GetTranslation(CheckNoPrintLineViewport, lng)
        ActiveForm.Check_UchetMashtabPriPechati.Text = GetTranslation(CheckUchetMashtabPriPechati, lng)
        ' Check_OnOfRamkaPrirachenie, Group_Prirachenie, TXT_Prirasenie and
        ' TXT_ZnacheniePrirachenie together make up the increment section, so their tables should
        ' be kept in step when codes are added.
        ActiveForm.Check_OnOfRamkaPrirachenie.Text = GetTranslation(CheckOnOfRamkaPrirachenie, lng)
        ActiveForm.Check_PublishFon.Text = GetTranslation(CheckPublishFon, lng)
        ActiveForm.Check_OpenFilePDF.Text = GetTranslation(CheckOpenFilePDF, lng)
        ActiveForm.Check_PublishDSD.Text = GetTranslation(CheckPublishDSD, lng)
        ' Group box captions are set after the check boxes, though any order gives the same
        ' result.
        ActiveForm.Group_OptionPrintGalki.Text = GetTranslation(GroupOptionPrintGalki, lng)
        ActiveForm.Group_Dopolnitelno.Text = GetTranslation(GroupDopolnitelno, lng)
        ActiveForm.Group_Prirachenie.Text = GetTranslation(GroupPrirachenie, lng)
        ActiveForm.Group_OptionPublishPrinter.Text = GetTranslation(GroupOptionPublishPrinter, lng)
        ' The help paragraph goes into a control whose size is set by the form; only the text is
        ' replaced here.
        ActiveForm.TXT_Prirasenie.Text = GetTranslation(TxtPrirasenie, lng)
        ' The last assignment; together with the lines above, every table declared in the class is
        ' used exactly once.
        ActiveForm.TXT_ZnacheniePrirachenie.Text = GetTranslation(TxtZnacheniePrirachenie, lng)

    End Sub

    ''' <summary>
    ''' Looks up one caption in one table. It tries the exact code, then "ru", then the first value
    ''' the dictionary enumerates, then an empty string. Example: with lng = "de" it returns the
    ''' German entry; with "ja" it returns the Russian entry; with an empty table it returns an
    ''' empty string. The parameter named Dictionary hides the type name inside the method, which is
    ''' why the type is not written again below.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Lets a bad key skip ahead: ContainsKey(Nothing) throws, and execution moves on to the
        ' "ru" check rather than leaving the function.
        On Error Resume Next
        ' A missing table gives an empty caption, not an error.
        If Dictionary Is Nothing Then Return String.Empty
        ' Exact match on the lowercased code that ApplyLanguage passes in; this method does no
        ' case conversion itself.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the first fallback, so a code with no entry, such as "pt", shows Russian text
        ' rather than English.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Only reached by a table that lacks "ru"; the Count check keeps First from throwing on an
        ' empty dictionary, and which value comes first depends on the dictionary's enumeration
        ' order.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' The last resort, reached only by a table with no entries.
        Return String.Empty
    End Function

End Class
