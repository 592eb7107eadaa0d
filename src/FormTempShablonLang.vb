''' <summary>
''' Holds the fixed texts for FormTempShablon as shared tables, one per caption or message,
''' keyed by lower-case language code, and applies them to an open form. All members are Shared,
''' so there is no per-instance state.
''' </summary>
Public Class FormTempShablonLang

#Region " Переменные "
    ''' <summary>
    ''' Every table has the same shape: thirteen lower-case keys, with "ru" always present. A
    ''' key missing from one table shows the Russian text for that caption only, in that
    ''' language. A duplicate key makes the initializer's Add throw while the shared fields are
    ''' set up, after which no member of the class can be used. ReadOnly fixes only the field
    ''' reference; the entries themselves could still be added or removed.
    ''' </summary>
    Private Shared ReadOnly FormTitle As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Шаблоны"},
        {"en", "Templates"},
        {"zh-tw", "範本"},
        {"cs", "Šablony"},
        {"de", "Vorlagen"},
        {"fr", "Modèles"},
        {"it", "Modelli"},
        {"hi", "टेम्पलेट"},
        {"pl", "Szablony"},
        {"sr", "Šabloni"},
        {"es", "Plantillas"},
        {"tr", "Şablonlar"},
        {"vi", "Mẫu"}
    }
    ''' <summary>
    ''' Caption for Group_Shablon. Every entry ends with a space and a colon, so the text reads as a
    ''' label for what follows it; a new translation should keep that ending to match the other
    ''' twelve.
    ''' </summary>
    Private Shared ReadOnly GroupShablon As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Шаблон :"},
        {"en", "Template :"},
        {"zh-tw", "範本 :"},
        {"cs", "Šablona :"},
        {"de", "Vorlage :"},
        {"fr", "Modèle :"},
        {"it", "Modello :"},
        {"hi", "टेम्पलेट :"},
        {"pl", "Szablon :"},
        {"sr", "Šablon :"},
        {"es", "Plantilla :"},
        {"tr", "Şablon :"},
        {"vi", "Mẫu :"}
    }
    ''' <summary>
    ''' Caption for Group_DopZnachenia. As in every table, the key must equal the lowered code
    ''' exactly, so a regional code such as "de-at" is not found here and shows "Дополнительно"
    ''' instead of "Zusätzlich".
    ''' </summary>
    Private Shared ReadOnly GroupDopZnachenia As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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
    ''' The recommended value 1 is written into every translation, so changing it means editing
    ''' all thirteen entries.
    ''' </summary>
    Private Shared ReadOnly TxtDopusk As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Допуск размеров (рекомендуется=1)"},
        {"en", "Size tolerance (recommended=1)"},
        {"zh-tw", "尺寸公差（建議=1）"},
        {"cs", "Tolerance rozměrů (doporučeno=1)"},
        {"de", "Größentoleranz (empfohlen=1)"},
        {"fr", "Tolérance de taille (recommandé=1)"},
        {"it", "Tolleranza dimensione (consigliato=1)"},
        {"hi", "आकार सहनशीलता (अनुशंसित=1)"},
        {"pl", "Tolerancja rozmiaru (zalecane=1)"},
        {"sr", "Tolerancija veličine (preporučeno=1)"},
        {"es", "Tolerancia de tamaño (recomendado=1)"},
        {"tr", "Boyut toleransı (önerilen=1)"},
        {"vi", "Dung sai kích thước (khuyến nghị=1)"}
    }
    ''' <summary>
    ''' Label for the Check_RaznoeNapravlenieFormat check box. Assigning Text changes only the
    ''' label. The Checked state the user chose is left as it was, so applying another language does
    ''' not reset this option or raise its CheckedChanged event.
    ''' </summary>
    Private Shared ReadOnly CheckRaznoeNapravlenieFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Разное направление форматов"},
        {"en", "Different format orientation"},
        {"zh-tw", "不同格式方向"},
        {"cs", "Různá orientace formátů"},
        {"de", "Unterschiedliche Formatausrichtung"},
        {"fr", "Orientation différente des formats"},
        {"it", "Orientamento formato diverso"},
        {"hi", "विभिन्न प्रारूप अभिविन्यास"},
        {"pl", "Różna orientacja formatów"},
        {"sr", "Različita orijentacija formata"},
        {"es", "Orientación de formato diferente"},
        {"tr", "Farklı format yönü"},
        {"vi", "Hướng định dạng khác nhau"}
    }
    ''' <summary>
    ''' Caption for Group_MMInch. It names the print scale as a whole, while the unit names come
    ''' from RadioMM and RadioInch. The three tables are looked up separately, so editing one leaves
    ''' the other two as they are.
    ''' </summary>
    Private Shared ReadOnly GroupMMInch As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Масштаб печати"},
        {"en", "Print scale"},
        {"zh-tw", "列印比例"},
        {"cs", "Měřítko tisku"},
        {"de", "Druckmaßstab"},
        {"fr", "Échelle d'impression"},
        {"it", "Scala di stampa"},
        {"hi", "प्रिंट स्केल"},
        {"pl", "Skala drukowania"},
        {"sr", "Razmer štampanja"},
        {"es", "Escala de impresión"},
        {"tr", "Yazdırma ölçeği"},
        {"vi", "Tỷ lệ in"}
    }
    ''' <summary>
    ''' The "ru" entry is written in Cyrillic letters. It is not equal to the Latin "MM" of the
    ''' other entries, even though it looks the same.
    ''' </summary>
    Private Shared ReadOnly RadioMM As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "ММ"},
        {"en", "MM"},
        {"zh-tw", "毫米"},
        {"cs", "MM"},
        {"de", "MM"},
        {"fr", "MM"},
        {"it", "MM"},
        {"hi", "मिमी"},
        {"pl", "MM"},
        {"sr", "MM"},
        {"es", "MM"},
        {"tr", "MM"},
        {"vi", "MM"}
    }
    ''' <summary>
    ''' Text for Radio_Inch. Unlike RadioMM, every entry here is a translated word for inches, so
    ''' the "ru" text "Дюймы" differs visibly from the Latin entries and a missing key is easy to
    ''' spot on screen.
    ''' </summary>
    Private Shared ReadOnly RadioInch As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Дюймы"},
        {"en", "Inches"},
        {"zh-tw", "英寸"},
        {"cs", "Palce"},
        {"de", "Zoll"},
        {"fr", "Pouces"},
        {"it", "Pollici"},
        {"hi", "इंच"},
        {"pl", "Cale"},
        {"sr", "Inči"},
        {"es", "Pulgadas"},
        {"tr", "İnç"},
        {"vi", "Inch"}
    }
    ''' <summary>
    ''' Caption for the form's GroupBox1. Its Vietnamese entry is the same text as the Vietnamese
    ''' entry of ButtonObnovtSpisokPrinterov, so in "vi" the group and that button carry identical
    ''' captions.
    ''' </summary>
    Private Shared ReadOnly GroupBox1 As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Обновление принтеров"},
        {"en", "Printer update"},
        {"zh-tw", "印表機更新"},
        {"cs", "Aktualizace tiskáren"},
        {"de", "Druckeraktualisierung"},
        {"fr", "Mise à jour des imprimantes"},
        {"it", "Aggiornamento stampanti"},
        {"hi", "प्रिंटर अद्यतन"},
        {"pl", "Aktualizacja drukarek"},
        {"sr", "Ažuriranje štampača"},
        {"es", "Actualización de impresoras"},
        {"tr", "Yazıcı güncellemesi"},
        {"vi", "Cập nhật máy in"}
    }
    ''' <summary>
    ''' Caption for Button_ObnovtSpisokPrinterov. Example: with LangCode "PL", ApplyLanguage lowers
    ''' it to "pl" and this button reads "Aktualizuj drukarki".
    ''' </summary>
    Private Shared ReadOnly ButtonObnovtSpisokPrinterov As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Обновить принтеры"},
        {"en", "Update printers"},
        {"zh-tw", "更新印表機"},
        {"cs", "Aktualizovat tiskárny"},
        {"de", "Drucker aktualisieren"},
        {"fr", "Mettre à jour les imprimantes"},
        {"it", "Aggiorna stampanti"},
        {"hi", "प्रिंटर अपडेट करें"},
        {"pl", "Aktualizuj drukarki"},
        {"sr", "Ažuriraj štampače"},
        {"es", "Actualizar impresoras"},
        {"tr", "Yazıcıları güncelle"},
        {"vi", "Cập nhật máy in"}
    }
    ''' <summary>
    ''' Label for Check_UpdatePrinter. In every language the entry is a single short word for "only"
    ''' and names nothing else, so any longer wording added here would break that pattern across the
    ''' thirteen keys.
    ''' </summary>
    Private Shared ReadOnly CheckUpdatePrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Только"},
        {"en", "Only"},
        {"zh-tw", "僅"},
        {"cs", "Pouze"},
        {"de", "Nur"},
        {"fr", "Uniquement"},
        {"it", "Solo"},
        {"hi", "केवल"},
        {"pl", "Tylko"},
        {"sr", "Samo"},
        {"es", "Solo"},
        {"tr", "Yalnızca"},
        {"vi", "Chỉ"}
    }
    ''' <summary>
    ''' Caption for Button_UpdatePrinter. Its entries speak of a selected item, while
    ''' ButtonObnovtSpisokPrinterov speaks of the printers in general; the two tables must not be
    ''' given the same text in any language, or the two buttons could not be told apart.
    ''' </summary>
    Private Shared ReadOnly ButtonUpdatePrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Обновить выбранный"},
        {"en", "Update selected"},
        {"zh-tw", "更新選取的"},
        {"cs", "Aktualizovat vybrané"},
        {"de", "Ausgewählte aktualisieren"},
        {"fr", "Mettre à jour la sélection"},
        {"it", "Aggiorna selezionato"},
        {"hi", "चयनित अपडेट करें"},
        {"pl", "Aktualizuj wybrane"},
        {"sr", "Ažuriraj odabrano"},
        {"es", "Actualizar seleccionado"},
        {"tr", "Seçili olanı güncelle"},
        {"vi", "Cập nhật đã chọn"}
    }
    ''' <summary>
    ''' A doubled quote inside a string literal is a single quote character in the text. The
    ''' quoted name refers to the button captioned from ButtonObnovtSpisokPrinterov. When that
    ''' caption changes, this text should change with it in the same language.
    ''' </summary>
    Private Shared ReadOnly TxtInformation As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "После любых изменений настроек в CAD - принтеров, форматов, стилей - обязательно необходимо нажать кнопку - ""Обновить принтеры"""},
        {"en", "After any changes to settings in CAD - printers, formats, styles - be sure to click the ""Update Printers"" button"},
        {"zh-tw", "在 CAD 中更改任何設定（印表機、格式、樣式）後，務必按一下 ""更新印表機"" 按鈕"},
        {"cs", "Po jakýchkoli změnách nastavení v CAD - tiskáren, formátů, stylů - nezapomeňte kliknout na tlačítko ""Aktualizovat tiskárny"""},
        {"de", "Nach Änderungen der Einstellungen in CAD - Drucker, Formate, Stile - klicken Sie unbedingt auf die Schaltfläche ""Drucker aktualisieren"""},
        {"fr", "Après toute modification des paramètres dans CAD - imprimantes, formats, styles - assurez-vous de cliquer sur le bouton ""Mettre à jour les imprimantes"""},
        {"it", "Dopo qualsiasi modifica alle impostazioni in CAD - stampanti, formati, stili - assicurati di fare clic sul pulsante ""Aggiorna stampanti"""},
        {"hi", "CAD में सेटिंग्स में कोई भी बदलाव करने के बाद - प्रिंटर, प्रारूप, शैलियाँ - ""प्रिंटर अपडेट करें"" बटन पर क्लिक करना सुनिश्चित करें"},
        {"pl", "Po jakichkolwiek zmianach ustawień w CAD - drukarek, formatów, stylów - pamiętaj o kliknięciu przycisku ""Aktualizuj drukarki"""},
        {"sr", "Nakon bilo kakvih promena podešavanja u CAD-u - štampača, formata, stilova - obavezno kliknite na dugme ""Ažuriraj štampače"""},
        {"es", "Después de cualquier cambio en la configuración de CAD - impresoras, formatos, estilos - asegúrese de hacer clic en el botón ""Actualizar impresoras"""},
        {"tr", "CAD'de ayarlarda herhangi bir değişiklik yaptıktan sonra - yazıcılar, formatlar, stiller - ""Yazıcıları Güncelle"" düğmesine tıkladığınızdan emin olun"},
        {"vi", "Sau khi thay đổi cài đặt trong CAD - máy in, định dạng, kiểu - hãy nhớ nhấp vào nút ""Cập nhật máy in"""}
    }
    ''' <summary>
    ''' Caption for Group_Video. The two descriptive lines and the four link buttons get their texts
    ''' from the TxtVideo and ButtonVideo tables, not from this one.
    ''' </summary>
    Private Shared ReadOnly GroupVideo As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Видеоуроки"},
        {"en", "Video tutorials"},
        {"zh-tw", "影片教學"},
        {"cs", "Videonávody"},
        {"de", "Video-Tutorials"},
        {"fr", "Tutoriels vidéo"},
        {"it", "Video tutorial"},
        {"hi", "वीडियो ट्यूटोरियल"},
        {"pl", "Samouczki wideo"},
        {"sr", "Video tutorijali"},
        {"es", "Tutoriales en vídeo"},
        {"tr", "Video eğitimleri"},
        {"vi", "Hướng dẫn video"}
    }
    ''' <summary>
    ''' Text for TXT_VideoAutoCAD. The product name AutoCAD stays in Latin letters in every entry,
    ''' including Chinese and Hindi, and each entry ends with a dash with no space after it.
    ''' </summary>
    Private Shared ReadOnly TxtVideoAutoCAD As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Как быстро создать шаблон для AutoCAD. Видеоурок -"},
        {"en", "How to quickly create a template for AutoCAD. Video tutorial -"},
        {"zh-tw", "如何快速為 AutoCAD 建立範本。影片教學 -"},
        {"cs", "Jak rychle vytvořit šablonu pro AutoCAD. Videonávod -"},
        {"de", "So erstellen Sie schnell eine Vorlage für AutoCAD. Video-Tutorial -"},
        {"fr", "Comment créer rapidement un modèle pour AutoCAD. Tutoriel vidéo -"},
        {"it", "Come creare rapidamente un modello per AutoCAD. Video tutorial -"},
        {"hi", "AutoCAD के लिए जल्दी से टेम्पलेट कैसे बनाएँ। वीडियो ट्यूटोरियल -"},
        {"pl", "Jak szybko utworzyć szablon dla AutoCAD. Samouczek wideo -"},
        {"sr", "Kako brzo kreirati šablon za AutoCAD. Video tutorijal -"},
        {"es", "Cómo crear rápidamente una plantilla para AutoCAD. Tutorial en vídeo -"},
        {"tr", "AutoCAD için hızlı bir şekilde şablon nasıl oluşturulur. Video eğitimi -"},
        {"vi", "Cách tạo nhanh mẫu cho AutoCAD. Hướng dẫn video -"}
    }
    ''' <summary>
    ''' Every language carries the same text. Dropping all keys but "ru" would show the same
    ''' caption through the fallback; the full set keeps this table the same shape as the
    ''' others.
    ''' </summary>
    Private Shared ReadOnly ButtonVideoAutoCADRutube As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "RUTUBE"},
        {"en", "RUTUBE"},
        {"zh-tw", "RUTUBE"},
        {"cs", "RUTUBE"},
        {"de", "RUTUBE"},
        {"fr", "RUTUBE"},
        {"it", "RUTUBE"},
        {"hi", "RUTUBE"},
        {"pl", "RUTUBE"},
        {"sr", "RUTUBE"},
        {"es", "RUTUBE"},
        {"tr", "RUTUBE"},
        {"vi", "RUTUBE"}
    }
    ''' <summary>
    ''' Same text in every language, so the fallback would show it too; the full key set only
    ''' keeps the tables uniform.
    ''' </summary>
    Private Shared ReadOnly ButtonVideoAutoCADYoutube As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Youtube"},
        {"en", "Youtube"},
        {"zh-tw", "Youtube"},
        {"cs", "Youtube"},
        {"de", "Youtube"},
        {"fr", "Youtube"},
        {"it", "Youtube"},
        {"hi", "Youtube"},
        {"pl", "Youtube"},
        {"sr", "Youtube"},
        {"es", "Youtube"},
        {"tr", "Youtube"},
        {"vi", "Youtube"}
    }
    ''' <summary>
    ''' Text for TXT_VideoNanoCAD. Each entry is the matching TxtVideoAutoCAD entry with only the
    ''' product name changed, so an edit to one sentence should be mirrored in the other table in
    ''' the same language.
    ''' </summary>
    Private Shared ReadOnly TxtVideoNanoCAD As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Как быстро создать шаблон для NanoCAD. Видеоурок -"},
        {"en", "How to quickly create a template for NanoCAD. Video tutorial -"},
        {"zh-tw", "如何快速為 NanoCAD 建立範本。影片教學 -"},
        {"cs", "Jak rychle vytvořit šablonu pro NanoCAD. Videonávod -"},
        {"de", "So erstellen Sie schnell eine Vorlage für NanoCAD. Video-Tutorial -"},
        {"fr", "Comment créer rapidement un modèle pour NanoCAD. Tutoriel vidéo -"},
        {"it", "Come creare rapidamente un modello per NanoCAD. Video tutorial -"},
        {"hi", "NanoCAD के लिए जल्दी से टेम्पलेट कैसे बनाएँ। वीडियो ट्यूटोरियल -"},
        {"pl", "Jak szybko utworzyć szablon dla NanoCAD. Samouczek wideo -"},
        {"sr", "Kako brzo kreirati šablon za NanoCAD. Video tutorijal -"},
        {"es", "Cómo crear rápidamente una plantilla para NanoCAD. Tutorial en vídeo -"},
        {"tr", "NanoCAD için hızlı bir şekilde şablon nasıl oluşturulur. Video eğitimi -"},
        {"vi", "Cách tạo nhanh mẫu cho NanoCAD. Hướng dẫn video -"}
    }
    ''' <summary>
    ''' Identical to ButtonVideoAutoCADRutube; the two tables are kept separate so each button's
    ''' caption can change on its own.
    ''' </summary>
    Private Shared ReadOnly ButtonVideoNanoCADRutube As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "RUTUBE"},
        {"en", "RUTUBE"},
        {"zh-tw", "RUTUBE"},
        {"cs", "RUTUBE"},
        {"de", "RUTUBE"},
        {"fr", "RUTUBE"},
        {"it", "RUTUBE"},
        {"hi", "RUTUBE"},
        {"pl", "RUTUBE"},
        {"sr", "RUTUBE"},
        {"es", "RUTUBE"},
        {"tr", "RUTUBE"},
        {"vi", "RUTUBE"}
    }
    ''' <summary>
    ''' Identical to ButtonVideoAutoCADYoutube, kept separate for the same reason.
    ''' </summary>
    Private Shared ReadOnly ButtonVideoNanoCADYoutube As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Youtube"},
        {"en", "Youtube"},
        {"zh-tw", "Youtube"},
        {"cs", "Youtube"},
        {"de", "Youtube"},
        {"fr", "Youtube"},
        {"it", "Youtube"},
        {"hi", "Youtube"},
        {"pl", "Youtube"},
        {"sr", "Youtube"},
        {"es", "Youtube"},
        {"tr", "Youtube"},
        {"vi", "Youtube"}
    }
    ''' <summary>
    ''' Caption for Button_VsePoPerviiStroke. Every entry is a short phrase naming a first row, e.g.
    ''' "Por primera fila" in Spanish.
    ''' </summary>
    Private Shared ReadOnly ButtonVsePoPerviiStroke As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По первой строке"},
        {"en", "By first row"},
        {"zh-tw", "按第一列"},
        {"cs", "Podle prvního řádku"},
        {"de", "Nach erster Zeile"},
        {"fr", "Par la première ligne"},
        {"it", "Per prima riga"},
        {"hi", "पहली पंक्ति द्वारा"},
        {"pl", "Według pierwszego wiersza"},
        {"sr", "Po prvom redu"},
        {"es", "Por primera fila"},
        {"tr", "İlk satıra göre"},
        {"vi", "Theo hàng đầu tiên"}
    }
    ''' <summary>
    ''' Caption for Button_SbrosAutoCAD. It and ButtonSbrosNanoCAD differ only in the product name,
    ''' which is kept in Latin letters in all entries, so the two buttons stay worded alike in each
    ''' language.
    ''' </summary>
    Private Shared ReadOnly ButtonSbrosAutoCAD As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Пример для AutoCAD"},
        {"en", "Example for AutoCAD"},
        {"zh-tw", "AutoCAD 範例"},
        {"cs", "Příklad pro AutoCAD"},
        {"de", "Beispiel für AutoCAD"},
        {"fr", "Exemple pour AutoCAD"},
        {"it", "Esempio per AutoCAD"},
        {"hi", "AutoCAD के लिए उदाहरण"},
        {"pl", "Przykład dla AutoCAD"},
        {"sr", "Primer za AutoCAD"},
        {"es", "Ejemplo para AutoCAD"},
        {"tr", "AutoCAD için örnek"},
        {"vi", "Ví dụ cho AutoCAD"}
    }
    ''' <summary>
    ''' Caption for Button_SbrosNanoCAD. In Chinese, Hindi and Turkish the product name comes first
    ''' and the word for example follows, the same order as in the AutoCAD table.
    ''' </summary>
    Private Shared ReadOnly ButtonSbrosNanoCAD As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Пример для NanoCAD"},
        {"en", "Example for NanoCAD"},
        {"zh-tw", "NanoCAD 範例"},
        {"cs", "Příklad pro NanoCAD"},
        {"de", "Beispiel für NanoCAD"},
        {"fr", "Exemple pour NanoCAD"},
        {"it", "Esempio per NanoCAD"},
        {"hi", "NanoCAD के लिए उदाहरण"},
        {"pl", "Przykład dla NanoCAD"},
        {"sr", "Primer za NanoCAD"},
        {"es", "Ejemplo para NanoCAD"},
        {"tr", "NanoCAD için örnek"},
        {"vi", "Ví dụ cho NanoCAD"}
    }
    ''' <summary>
    ''' Caption for Button_SbrosShabloni. ApplyLanguage sets it right after the two example buttons,
    ''' and the three tables sit side by side here too, so related captions can be checked together.
    ''' </summary>
    Private Shared ReadOnly ButtonSbrosShabloni As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сброс на Старт"},
        {"en", "Reset to Start"},
        {"zh-tw", "重設為啟動"},
        {"cs", "Reset na Start"},
        {"de", "Auf Start zurücksetzen"},
        {"fr", "Réinitialiser au départ"},
        {"it", "Ripristina su Start"},
        {"hi", "स्टार्ट पर रीसेट करें"},
        {"pl", "Resetuj do Start"},
        {"sr", "Resetuj na Start"},
        {"es", "Restablecer a Inicio"},
        {"tr", "Başlangıca sıfırla"},
        {"vi", "Đặt lại về Bắt đầu"}
    }
    ''' <summary>
    ''' Caption for Button_CopyPastExcel. The program name Excel is kept in Latin letters in all
    ''' thirteen entries, so only the verb and preposition around it are translated.
    ''' </summary>
    Private Shared ReadOnly ButtonCopyPastExcel As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Вставить из Excel"},
        {"en", "Paste from Excel"},
        {"zh-tw", "從 Excel 貼上"},
        {"cs", "Vložit z Excelu"},
        {"de", "Aus Excel einfügen"},
        {"fr", "Coller depuis Excel"},
        {"it", "Incolla da Excel"},
        {"hi", "Excel से चिपकाएँ"},
        {"pl", "Wklej z Excel"},
        {"sr", "Nalepi iz Excel"},
        {"es", "Pegar desde Excel"},
        {"tr", "Excel'den yapıştır"},
        {"vi", "Dán từ Excel"}
    }
    ''' <summary>
    ''' Caption for Button_Save. Every entry is a two- or three-word phrase about saving settings,
    ''' e.g. "Uložit nastavení" in Czech.
    ''' </summary>
    Private Shared ReadOnly ButtonSave As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранить настройки"},
        {"en", "Save settings"},
        {"zh-tw", "儲存設定"},
        {"cs", "Uložit nastavení"},
        {"de", "Einstellungen speichern"},
        {"fr", "Enregistrer les paramètres"},
        {"it", "Salva impostazioni"},
        {"hi", "सेटिंग्स सहेजें"},
        {"pl", "Zapisz ustawienia"},
        {"sr", "Sačuvaj podešavanja"},
        {"es", "Guardar configuración"},
        {"tr", "Ayarları kaydet"},
        {"vi", "Lưu cài đặt"}
    }
    ''' <summary>
    ''' Header for the grid column ColumnNo. Entries run from two letters to the Hindi "संख्या", and
    ''' several carry a period or degree sign, such as "Nr." or "N°", which is part of the stored
    ''' text.
    ''' </summary>
    Private Shared ReadOnly ColumnNo As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "No"},
        {"en", "No"},
        {"zh-tw", "編號"},
        {"cs", "Č."},
        {"de", "Nr."},
        {"fr", "N°"},
        {"it", "N°"},
        {"hi", "संख्या"},
        {"pl", "Nr"},
        {"sr", "Br."},
        {"es", "Nº"},
        {"tr", "No"},
        {"vi", "Số"}
    }
    ''' <summary>
    ''' Header for ColumnFormat. Six languages (en, de, fr, pl, sr, tr) share the spelling "Format",
    ''' yet each still needs its own key, because a missing key would show the Cyrillic "Формат"
    ''' rather than the Latin word.
    ''' </summary>
    Private Shared ReadOnly ColumnFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Формат"},
        {"en", "Format"},
        {"zh-tw", "格式"},
        {"cs", "Formát"},
        {"de", "Format"},
        {"fr", "Format"},
        {"it", "Formato"},
        {"hi", "प्रारूप"},
        {"pl", "Format"},
        {"sr", "Format"},
        {"es", "Formato"},
        {"tr", "Format"},
        {"vi", "Định dạng"}
    }
    ''' <summary>
    ''' Header for ColumnSirina, the width column. It pairs with ColumnVisota for the height, so the
    ''' two headers should be edited together to keep each language's wording for both dimensions
    ''' consistent.
    ''' </summary>
    Private Shared ReadOnly ColumnSirina As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Ширина"},
        {"en", "Width"},
        {"zh-tw", "寬度"},
        {"cs", "Šířka"},
        {"de", "Breite"},
        {"fr", "Largeur"},
        {"it", "Larghezza"},
        {"hi", "चौड़ाई"},
        {"pl", "Szerokość"},
        {"sr", "Širina"},
        {"es", "Ancho"},
        {"tr", "Genişlik"},
        {"vi", "Chiều rộng"}
    }
    ''' <summary>
    ''' Header for ColumnVisota. Example: LangCode "Hi" lowers to "hi" and gives "ऊंचाई", while
    ''' "hi-IN" lowers to "hi-in", which is not a key, and gives "Высота".
    ''' </summary>
    Private Shared ReadOnly ColumnVisota As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Высота"},
        {"en", "Height"},
        {"zh-tw", "高度"},
        {"cs", "Výška"},
        {"de", "Höhe"},
        {"fr", "Hauteur"},
        {"it", "Altezza"},
        {"hi", "ऊंचाई"},
        {"pl", "Wysokość"},
        {"sr", "Visina"},
        {"es", "Altura"},
        {"tr", "Yükseklik"},
        {"vi", "Chiều cao"}
    }
    ''' <summary>
    ''' Header for ColumnPrinter. Its word for printer is the same word the TxtNotSelect messages
    ''' use in each language, e.g. "Drucker" in German, so a change here should be carried into
    ''' those messages.
    ''' </summary>
    Private Shared ReadOnly ColumnPrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Принтер"},
        {"en", "Printer"},
        {"zh-tw", "印表機"},
        {"cs", "Tiskárna"},
        {"de", "Drucker"},
        {"fr", "Imprimante"},
        {"it", "Stampante"},
        {"hi", "प्रिंटर"},
        {"pl", "Drukarka"},
        {"sr", "Štampač"},
        {"es", "Impresora"},
        {"tr", "Yazıcı"},
        {"vi", "Máy in"}
    }
    ''' <summary>
    ''' Header for ColumnList, the sheet column. The same sheet word reappears capitalised inside
    ''' TxtNotSelectList and TxtNotSelectStilList, e.g. "Feuille" in French and "Hoja" in Spanish.
    ''' </summary>
    Private Shared ReadOnly ColumnList As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Лист"},
        {"en", "Sheet"},
        {"zh-tw", "圖紙"},
        {"cs", "List"},
        {"de", "Blatt"},
        {"fr", "Feuille"},
        {"it", "Foglio"},
        {"hi", "शीट"},
        {"pl", "Arkusz"},
        {"sr", "List"},
        {"es", "Hoja"},
        {"tr", "Sayfa"},
        {"vi", "Trang"}
    }
    ''' <summary>
    ''' Header for ColumnStyle. TxtNotSelectStilList speaks of a print style rather than a bare
    ''' style, e.g. "Druckstil" against "Stil" in German, so the two texts are not word-for-word
    ''' equal.
    ''' </summary>
    Private Shared ReadOnly ColumnStyle As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Стиль"},
        {"en", "Style"},
        {"zh-tw", "樣式"},
        {"cs", "Styl"},
        {"de", "Stil"},
        {"fr", "Style"},
        {"it", "Stile"},
        {"hi", "शैली"},
        {"pl", "Styl"},
        {"sr", "Stil"},
        {"es", "Estilo"},
        {"tr", "Stil"},
        {"vi", "Kiểu"}
    }
    ''' <summary>
    ''' Header for ColumnScale. GroupMMInch builds a longer term on the same scale word in several
    ''' languages, e.g. "Druckmaßstab" against "Maßstab", but each table is looked up on its own.
    ''' </summary>
    Private Shared ReadOnly ColumnScale As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Масштаб"},
        {"en", "Scale"},
        {"zh-tw", "比例"},
        {"cs", "Měřítko"},
        {"de", "Maßstab"},
        {"fr", "Échelle"},
        {"it", "Scala"},
        {"hi", "स्केल"},
        {"pl", "Skala"},
        {"sr", "Razmer"},
        {"es", "Escala"},
        {"tr", "Ölçek"},
        {"vi", "Tỷ lệ"}
    }
    ''' <summary>
    ''' Header for ColumnSmechenie. The Italian entry keeps the English "Offset", so "en" and "it"
    ''' show the same header text.
    ''' </summary>
    Private Shared ReadOnly ColumnSmechenie As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Смещение"},
        {"en", "Offset"},
        {"zh-tw", "偏移"},
        {"cs", "Posun"},
        {"de", "Versatz"},
        {"fr", "Décalage"},
        {"it", "Offset"},
        {"hi", "ऑफ़सेट"},
        {"pl", "Przesunięcie"},
        {"sr", "Pomeraj"},
        {"es", "Desplazamiento"},
        {"tr", "Ofset"},
        {"vi", "Độ lệch"}
    }
    ''' <summary>
    ''' Header for ColumnPerevorot. Setting HeaderText changes only the header cell; values already
    ''' in the column's cells stay as they are when the language is switched.
    ''' </summary>
    Private Shared ReadOnly ColumnPerevorot As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Переворот"},
        {"en", "Flip"},
        {"zh-tw", "翻轉"},
        {"cs", "Převrácení"},
        {"de", "Drehung"},
        {"fr", "Retournement"},
        {"it", "Capovolgimento"},
        {"hi", "पलटें"},
        {"pl", "Odwrócenie"},
        {"sr", "Preokret"},
        {"es", "Voltear"},
        {"tr", "Çevir"},
        {"vi", "Lật"}
    }
    ''' <summary>
    ''' Header for ColumnPrirost, the last of the eleven grid headers that ApplyLanguage sets.
    ''' Entries are assigned as they are; nothing in this class shortens a long header to fit its
    ''' column.
    ''' </summary>
    Private Shared ReadOnly ColumnPrirost As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Приращение"},
        {"en", "Increment"},
        {"zh-tw", "增量"},
        {"cs", "Přírůstek"},
        {"de", "Inkrement"},
        {"fr", "Incrément"},
        {"it", "Incremento"},
        {"hi", "वृद्धि"},
        {"pl", "Przyrost"},
        {"sr", "Povećanje"},
        {"es", "Incremento"},
        {"tr", "Artış"},
        {"vi", "Tăng"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonCopy. It and MenuButtonPaste are bare verbs, while the row and cell
    ''' entries below also name what they act on.
    ''' </summary>
    Private Shared ReadOnly MenuButtonCopy As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Копировать"},
        {"en", "Copy"},
        {"zh-tw", "複製"},
        {"cs", "Kopírovat"},
        {"de", "Kopieren"},
        {"fr", "Copier"},
        {"it", "Copia"},
        {"hi", "कॉपी करें"},
        {"pl", "Kopiuj"},
        {"sr", "Kopiraj"},
        {"es", "Copiar"},
        {"tr", "Kopyala"},
        {"vi", "Sao chép"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonPaste. In several languages it is the verb that starts
    ''' ButtonCopyPastExcel, e.g. "Coller" and "Coller depuis Excel", so the menu entry and that
    ''' button read alike.
    ''' </summary>
    Private Shared ReadOnly MenuButtonPaste As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Вставить"},
        {"en", "Paste"},
        {"zh-tw", "貼上"},
        {"cs", "Vložit"},
        {"de", "Einfügen"},
        {"fr", "Coller"},
        {"it", "Incolla"},
        {"hi", "चिपकाएँ"},
        {"pl", "Wklej"},
        {"sr", "Nalepi"},
        {"es", "Pegar"},
        {"tr", "Yapıştır"},
        {"vi", "Dán"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonAddRowsVerh. It and MenuButtonAddRowNiz differ only in the direction
    ''' word, above or below, so each language must keep those words distinct; swapping them would
    ''' give each menu entry the other's label.
    ''' </summary>
    Private Shared ReadOnly MenuButtonAddRowsVerh As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Вставить строку выше"},
        {"en", "Insert row above"},
        {"zh-tw", "在上方插入列"},
        {"cs", "Vložit řádek nad"},
        {"de", "Zeile oberhalb einfügen"},
        {"fr", "Insérer une ligne au-dessus"},
        {"it", "Inserisci riga sopra"},
        {"hi", "ऊपर पंक्ति डालें"},
        {"pl", "Wstaw wiersz powyżej"},
        {"sr", "Ubaci red iznad"},
        {"es", "Insertar fila arriba"},
        {"tr", "Üste satır ekle"},
        {"vi", "Chèn hàng phía trên"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonAddRowNiz, the partner of MenuButtonAddRowsVerh. This table's name uses
    ''' AddRow while its partner uses AddRows; ApplyLanguage refers to both by exactly these names.
    ''' </summary>
    Private Shared ReadOnly MenuButtonAddRowNiz As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Вставить строку ниже"},
        {"en", "Insert row below"},
        {"zh-tw", "在下方插入列"},
        {"cs", "Vložit řádek pod"},
        {"de", "Zeile unterhalb einfügen"},
        {"fr", "Insérer une ligne en-dessous"},
        {"it", "Inserisci riga sotto"},
        {"hi", "नीचे पंक्ति डालें"},
        {"pl", "Wstaw wiersz poniżej"},
        {"sr", "Ubaci red ispod"},
        {"es", "Insertar fila abajo"},
        {"tr", "Alta satır ekle"},
        {"vi", "Chèn hàng phía dưới"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonDeleteRow. Every entry names a whole row, while MenuButtonClear names
    ''' cells, so the two texts must not collapse into one wording in any language.
    ''' </summary>
    Private Shared ReadOnly MenuButtonDeleteRow As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Удалить строку"},
        {"en", "Delete row"},
        {"zh-tw", "刪除列"},
        {"cs", "Smazat řádek"},
        {"de", "Zeile löschen"},
        {"fr", "Supprimer la ligne"},
        {"it", "Elimina riga"},
        {"hi", "पंक्ति हटाएँ"},
        {"pl", "Usuń wiersz"},
        {"sr", "Obriši red"},
        {"es", "Eliminar fila"},
        {"tr", "Satırı sil"},
        {"vi", "Xóa hàng"}
    }
    ''' <summary>
    ''' Text of Menu_ButtonClear, the last of the six menu tables ApplyLanguage uses. In Serbian and
    ''' Vietnamese it starts with the same verb as MenuButtonDeleteRow ("Obriši", "Xóa"), and only
    ''' the object word tells them apart.
    ''' </summary>
    Private Shared ReadOnly MenuButtonClear As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Очистить ячейки"},
        {"en", "Clear cells"},
        {"zh-tw", "清除儲存格"},
        {"cs", "Vymazat buňky"},
        {"de", "Zellen löschen"},
        {"fr", "Effacer les cellules"},
        {"it", "Cancella celle"},
        {"hi", "सेल साफ़ करें"},
        {"pl", "Wyczyść komórki"},
        {"sr", "Obriši ćelije"},
        {"es", "Limpiar celdas"},
        {"tr", "Hücreleri temizle"},
        {"vi", "Xóa ô"}
    }
    ''' <summary>
    ''' vbCrLf splits this message into three lines. The doubled quotes become single quote
    ''' characters around the window name.
    ''' </summary>
    Private Shared ReadOnly TxtTemplateError As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Ошибка !" & vbCrLf & "В окне ""Настройка"" программы Реверс принято пользователем :" & vbCrLf & "Шаблон - "},
        {"en", "Error !" & vbCrLf & "In the ""Settings"" window of the Revers program, the user has accepted :" & vbCrLf & "Template - "},
        {"zh-tw", "錯誤 !" & vbCrLf & "在 Revers 程式的 ""設定"" 視窗中，使用者已接受 :" & vbCrLf & "範本 - "},
        {"cs", "Chyba !" & vbCrLf & "V okně ""Nastavení"" programu Revers uživatel přijal :" & vbCrLf & "Šablona - "},
        {"de", "Fehler !" & vbCrLf & "Im Fenster ""Einstellungen"" des Revers-Programms hat der Benutzer akzeptiert :" & vbCrLf & "Vorlage - "},
        {"fr", "Erreur !" & vbCrLf & "Dans la fenêtre ""Paramètres"" du programme Revers, l'utilisateur a accepté :" & vbCrLf & "Modèle - "},
        {"it", "Errore !" & vbCrLf & "Nella finestra ""Impostazioni"" del programma Revers, l'utente ha accettato :" & vbCrLf & "Modello - "},
        {"hi", "त्रुटि !" & vbCrLf & "Revers प्रोग्राम की ""सेटिंग्स"" विंडो में, उपयोगकर्ता ने स्वीकार किया है :" & vbCrLf & "टेम्पलेट - "},
        {"pl", "Błąd !" & vbCrLf & "W oknie ""Ustawienia"" programu Revers użytkownik zaakceptował :" & vbCrLf & "Szablon - "},
        {"sr", "Greška !" & vbCrLf & "U prozoru ""Podešavanja"" programa Revers, korisnik je prihvatio :" & vbCrLf & "Šablon - "},
        {"es", "Error !" & vbCrLf & "En la ventana ""Configuración"" del programa Revers, el usuario ha aceptado :" & vbCrLf & "Plantilla - "},
        {"tr", "Hata !" & vbCrLf & "Revers programının ""Ayarlar"" penceresinde, kullanıcı kabul etti :" & vbCrLf & "Şablon - "},
        {"vi", "Lỗi !" & vbCrLf & "Trong cửa sổ ""Cài đặt"" của chương trình Revers, người dùng đã chấp nhận :" & vbCrLf & "Mẫu - "}
    }
    ''' <summary>
    ''' The three sentences are joined with vbCrLf. The quoted names should match the captions
    ''' of the button and window in the same language.
    ''' </summary>
    Private Shared ReadOnly TxtTemplatePrinterNotFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Для формата НЕ указан принтер или лист бумаги, или данные настройки не существуют в CAD." & vbCrLf & "Необходимо в CAD создать данные настройки или выбрать другой шаблон." & vbCrLf & "Или запустить ""Обновить принтеры"" из окна ""Настройка""."},
        {"en", "For the format, the printer or paper size is NOT specified, or these settings do not exist in CAD." & vbCrLf & "You need to create these settings in CAD or select a different template." & vbCrLf & "Or run ""Update Printers"" from the ""Settings"" window."},
        {"zh-tw", "對於該格式，未指定印表機或紙張尺寸，或者這些設定在 CAD 中不存在。" & vbCrLf & "您需要在 CAD 中建立這些設定或選擇不同的範本。" & vbCrLf & "或從 ""設定"" 視窗執行 ""更新印表機""。"},
        {"cs", "Pro formát NENÍ zadána tiskárna nebo velikost papíru, nebo tato nastavení neexistují v CAD." & vbCrLf & "Musíte vytvořit tato nastavení v CAD nebo vybrat jinou šablonu." & vbCrLf & "Nebo spustit ""Aktualizovat tiskárny"" z okna ""Nastavení""."},
        {"de", "Für das Format ist der Drucker oder das Papierformat NICHT angegeben, oder diese Einstellungen sind in CAD nicht vorhanden." & vbCrLf & "Sie müssen diese Einstellungen in CAD erstellen oder eine andere Vorlage auswählen." & vbCrLf & "Oder führen Sie ""Drucker aktualisieren"" aus dem Fenster ""Einstellungen"" aus."},
        {"fr", "Pour le format, l'imprimante ou le format de papier N'EST PAS spécifié, ou ces paramètres n'existent pas dans CAD." & vbCrLf & "Vous devez créer ces paramètres dans CAD ou sélectionner un autre modèle." & vbCrLf & "Ou exécutez ""Mettre à jour les imprimantes"" depuis la fenêtre ""Paramètres""."},
        {"it", "Per il formato, la stampante o il formato della carta NON è specificato, oppure queste impostazioni non esistono in CAD." & vbCrLf & "È necessario creare queste impostazioni in CAD o selezionare un modello diverso." & vbCrLf & "Oppure esegui ""Aggiorna stampanti"" dalla finestra ""Impostazioni""."},
        {"hi", "प्रारूप के लिए, प्रिंटर या पेपर आकार निर्दिष्ट नहीं है, या ये सेटिंग्स CAD में मौजूद नहीं हैं।" & vbCrLf & "आपको CAD में ये सेटिंग्स बनानी होंगी या एक अलग टेम्पलेट चुनना होगा।" & vbCrLf & "या ""सेटिंग्स"" विंडो से ""प्रिंटर अपडेट करें"" चलाएँ।"},
        {"pl", "Dla formatu NIE określono drukarki lub rozmiaru papieru, lub te ustawienia nie istnieją w CAD." & vbCrLf & "Musisz utworzyć te ustawienia w CAD lub wybrać inny szablon." & vbCrLf & "Lub uruchom ""Aktualizuj drukarki"" z okna ""Ustawienia""."},
        {"sr", "Za format NIJE naveden štampač ili veličina papira, ili ova podešavanja ne postoje u CAD-u." & vbCrLf & "Morate kreirati ova podešavanja u CAD-u ili izabrati drugi šablon." & vbCrLf & "Ili pokrenite ""Ažuriraj štampače"" iz prozora ""Podešavanja""."},
        {"es", "Para el formato, NO se especifica la impresora o el tamaño del papel, o esta configuración no existe en CAD." & vbCrLf & "Debe crear esta configuración en CAD o seleccionar una plantilla diferente." & vbCrLf & "O ejecute ""Actualizar impresoras"" desde la ventana ""Configuración""."},
        {"tr", "Format için yazıcı veya kağıt boyutu BELİRTİLMEMİŞTİR veya bu ayarlar CAD'de mevcut değildir." & vbCrLf & "Bu ayarları CAD'de oluşturmanız veya farklı bir şablon seçmeniz gerekir." & vbCrLf & "Veya ""Ayarlar"" penceresinden ""Yazıcıları Güncelle"" seçeneğini çalıştırın."},
        {"vi", "Đối với định dạng, máy in hoặc kích thước giấy KHÔNG được chỉ định hoặc các cài đặt này không tồn tại trong CAD." & vbCrLf & "Bạn cần tạo các cài đặt này trong CAD hoặc chọn một mẫu khác." & vbCrLf & "Hoặc chạy ""Cập nhật máy in"" từ cửa sổ ""Cài đặt""."}
    }
    ''' <summary>
    ''' A two-sentence success message with no vbCrLf, so both sentences share one line unless the
    ''' display wraps them. Its subject, the list of used printers, is the same one the printer
    ''' messages below speak about.
    ''' </summary>
    Private Shared ReadOnly TxtTemplateOkSozdatSpisok As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Успешное создание списка используемых принтеров. Можете продолжить работу с программой."},
        {"en", "Successfully created the list of used printers. You can continue working with the program."},
        {"zh-tw", "成功建立使用的印表機清單。您可以繼續使用程式。"},
        {"cs", "Úspěšné vytvoření seznamu používaných tiskáren. Můžete pokračovat v práci s programem."},
        {"de", "Die Liste der verwendeten Drucker wurde erfolgreich erstellt. Sie können mit dem Programm fortfahren."},
        {"fr", "Création réussie de la liste des imprimantes utilisées. Vous pouvez continuer à travailler avec le programme."},
        {"it", "Creazione riuscita dell'elenco delle stampanti utilizzate. Puoi continuare a lavorare con il programma."},
        {"hi", "उपयोग किए गए प्रिंटरों की सूची सफलतापूर्वक बनाई गई। आप प्रोग्राम के साथ काम करना जारी रख सकते हैं।"},
        {"pl", "Pomyślnie utworzono listę używanych drukarek. Możesz kontynuować pracę z programem."},
        {"sr", "Uspešno kreiranje liste korišćenih štampača. Možete nastaviti sa radom sa programom."},
        {"es", "Creación exitosa de la lista de impresoras utilizadas. Puede continuar trabajando con el programa."},
        {"tr", "Kullanılan yazıcıların listesi başarıyla oluşturuldu. Programla çalışmaya devam edebilirsiniz."},
        {"vi", "Tạo danh sách máy in đã sử dụng thành công. Bạn có thể tiếp tục làm việc với chương trình."}
    }
    ''' <summary>
    ''' Each entry ends with a dash followed by a space, so text joined after it starts one space
    ''' away from the dash; trimming the value would remove that space.
    ''' </summary>
    Private Shared ReadOnly TxtTemplateNotSviazPrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Неудачная попытка связаться с принтером - "},
        {"en", "Failed attempt to contact printer - "},
        {"zh-tw", "嘗試連線印表機失敗 - "},
        {"cs", "Neúspěšný pokus o kontakt s tiskárnou - "},
        {"de", "Erfolgloser Versuch, Drucker zu kontaktieren - "},
        {"fr", "Tentative infructueuse de contacter l'imprimante - "},
        {"it", "Tentativo fallito di contattare la stampante - "},
        {"hi", "प्रिंटर से संपर्क करने का असफल प्रयास - "},
        {"pl", "Nieudana próba kontaktu z drukarką - "},
        {"sr", "Neuspešan pokušaj kontakta sa štampačem - "},
        {"es", "Intento fallido de contactar con la impresora - "},
        {"tr", "Yazıcıyla iletişim kurma girişimi başarısız - "},
        {"vi", "Nỗ lực liên hệ với máy in không thành công - "}
    }
    ''' <summary>
    ''' Every entry ends with a space before the exclamation mark, as the TxtNotSelect messages do;
    ''' new translations should keep that spacing so the messages look the same across languages.
    ''' </summary>
    Private Shared ReadOnly TxtTemplateProveritPrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Проверьте корректность установки данного принтера и запустите обновление повторно !"},
        {"en", "Check the correctness of the installation of this printer and run the update again !"},
        {"zh-tw", "檢查此印表機的安裝是否正確，然後再次執行更新 !"},
        {"cs", "Zkontrolujte správnost instalace této tiskárny a spusťte aktualizaci znovu !"},
        {"de", "Überprüfen Sie die Korrektheit der Installation dieses Druckers und führen Sie das Update erneut durch !"},
        {"fr", "Vérifiez la correction de l'installation de cette imprimante et exécutez à nouveau la mise à jour !"},
        {"it", "Verifica la correttezza dell'installazione di questa stampante ed esegui di nuovo l'aggiornamento !"},
        {"hi", "इस प्रिंटर की स्थापना की शुद्धता की जाँच करें और अपडेट फिर से चलाएँ !"},
        {"pl", "Sprawdź poprawność instalacji tej drukarki i uruchom aktualizację ponownie !"},
        {"sr", "Proverite ispravnost instalacije ovog štampača i ponovo pokrenite ažuriranje !"},
        {"es", "Verifique la corrección de la instalación de esta impresora y ejecute la actualización nuevamente !"},
        {"tr", "Bu yazıcının kurulumunun doğruluğunu kontrol edin ve güncellemeyi yeniden çalıştırın !"},
        {"vi", "Kiểm tra tính đúng đắn của cài đặt máy in này và chạy lại cập nhật !"}
    }
    ''' <summary>
    ''' vbCrLf puts the advice on its own line under the error heading. The doubled quotes
    ''' become single quote characters around the check box name.
    ''' </summary>
    Private Shared ReadOnly TxtTemplateErrorMassivFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Ошибка массива форматов №1!" & vbCrLf & "Если вы не используете СПДС, то уберите галочку ""Масштаб по СПДС"""},
        {"en", "Format array error #1!" & vbCrLf & "If you do not use SPDS, uncheck the ""Scale by SPDS"" checkbox"},
        {"zh-tw", "格式陣列錯誤 #1!" & vbCrLf & "如果您不使用 SPDS，請取消勾選 ""依 SPDS 比例"" 核取方塊"},
        {"cs", "Chyba pole formátů č. 1!" & vbCrLf & "Pokud nepoužíváte SPDS, zrušte zaškrtnutí políčka ""Měřítko podle SPDS"""},
        {"de", "Format-Array-Fehler Nr. 1!" & vbCrLf & "Wenn Sie SPDS nicht verwenden, deaktivieren Sie das Kontrollkästchen ""Maßstab nach SPDS"""},
        {"fr", "Erreur de tableau de formats n°1!" & vbCrLf & "Si vous n'utilisez pas SPDS, décochez la case ""Échelle par SPDS"""},
        {"it", "Errore dell'array dei formati n. 1!" & vbCrLf & "Se non utilizzi SPDS, deseleziona la casella ""Scala per SPDS"""},
        {"hi", "प्रारूप सरणी त्रुटि #1!" & vbCrLf & "यदि आप SPDS का उपयोग नहीं करते हैं, तो ""SPDS द्वारा स्केल"" चेकबॉक्स को अनचेक करें"},
        {"pl", "Błąd tablicy formatów nr 1!" & vbCrLf & "Jeśli nie używasz SPDS, odznacz pole ""Skala według SPDS"""},
        {"sr", "Greška niza formata br. 1!" & vbCrLf & "Ako ne koristite SPDS, poništite izbor polja ""Razmer po SPDS"""},
        {"es", "Error de matriz de formatos n.º 1!" & vbCrLf & "Si no utiliza SPDS, desmarque la casilla ""Escala por SPDS"""},
        {"tr", "Format dizisi hatası #1!" & vbCrLf & "SPDS kullanmıyorsanız, ""SPDS'ye göre ölçek"" onay kutusunun işaretini kaldırın"},
        {"vi", "Lỗi mảng định dạng #1!" & vbCrLf & "Nếu bạn không sử dụng SPDS, hãy bỏ chọn hộp kiểm ""Tỷ lệ theo SPDS"""}
    }
    ''' <summary>
    ''' The number of columns is written out as a word in each translation, so if the limit changes,
    ''' all thirteen entries must be edited by hand; nothing in the class derives it.
    ''' </summary>
    Private Shared ReadOnly TxtVstavitOnlyStolbec As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Вставка данных возможна только в первые три столбца"},
        {"en", "Data insertion is possible only in the first three columns"},
        {"zh-tw", "僅可在前三欄中插入資料"},
        {"cs", "Vkládání dat je možné pouze do prvních tří sloupců"},
        {"de", "Daten können nur in die ersten drei Spalten eingefügt werden"},
        {"fr", "L'insertion de données n'est possible que dans les trois premières colonnes"},
        {"it", "L'inserimento dei dati è possibile solo nelle prime tre colonne"},
        {"hi", "डेटा सम्मिलन केवल पहले तीन कॉलम में संभव है"},
        {"pl", "Wstawianie danych jest możliwe tylko w pierwszych trzech kolumnach"},
        {"sr", "Umetanje podataka je moguće samo u prve tri kolone"},
        {"es", "La inserción de datos solo es posible en las primeras tres columnas"},
        {"tr", "Veri ekleme yalnızca ilk üç sütunda mümkündür"},
        {"vi", "Chỉ có thể chèn dữ liệu vào ba cột đầu tiên"}
    }
    ''' <summary>
    ''' In every language this is a short phrase with no closing punctuation, unlike the
    ''' sentence-style messages around it.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaTemplate As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Проверка соответствия шаблонов"},
        {"en", "Templates compliance check"},
        {"zh-tw", "範本符合性檢查"},
        {"cs", "Kontrola shody šablon"},
        {"de", "Überprüfung der Vorlagenkonformität"},
        {"fr", "Vérification de conformité des modèles"},
        {"it", "Verifica conformità modelli"},
        {"hi", "टेम्पलेट अनुपालन जाँच"},
        {"pl", "Sprawdzenie zgodności szablonów"},
        {"sr", "Provera usklađenosti šablona"},
        {"es", "Verificación de cumplimiento de plantillas"},
        {"tr", "Şablon uygunluk kontrolü"},
        {"vi", "Kiểm tra tuân thủ mẫu"}
    }
    ''' <summary>
    ''' First of three related messages. Each opens with the same "cannot change" sentence; this one
    ''' names only the printer as missing.
    ''' </summary>
    Private Shared ReadOnly TxtNotSelectPrinter As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Невозможно изменить. НЕ указан Принтер !"},
        {"en", "Cannot change. Printer NOT specified !"},
        {"zh-tw", "無法變更。未指定印表機 !"},
        {"cs", "Nelze změnit. NENÍ zadána tiskárna !"},
        {"de", "Kann nicht geändert werden. Drucker NICHT angegeben !"},
        {"fr", "Impossible de modifier. Imprimante NON spécifiée !"},
        {"it", "Impossibile modificare. Stampante NON specificata !"},
        {"hi", "बदला नहीं जा सकता। प्रिंटर निर्दिष्ट नहीं है !"},
        {"pl", "Nie można zmienić. NIE określono drukarki !"},
        {"sr", "Ne može se promeniti. NIJE naveden štampač !"},
        {"es", "No se puede cambiar. NO se especificó la impresora !"},
        {"tr", "Değiştirilemez. Yazıcı BELİRTİLMEDİ !"},
        {"vi", "Không thể thay đổi. Máy in KHÔNG được chỉ định !"}
    }
    ''' <summary>
    ''' Second of the three, with the same opening sentence followed by printer or sheet. The sheet
    ''' word keeps a capital letter in most languages, as in "Feuille" or "Hoja".
    ''' </summary>
    Private Shared ReadOnly TxtNotSelectList As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Невозможно изменить. НЕ указан Принтер или Лист !"},
        {"en", "Cannot change. Printer or Sheet NOT specified !"},
        {"zh-tw", "無法變更。未指定印表機或圖紙 !"},
        {"cs", "Nelze změnit. NENÍ zadána tiskárna nebo List !"},
        {"de", "Kann nicht geändert werden. Drucker oder Blatt NICHT angegeben !"},
        {"fr", "Impossible de modifier. Imprimante ou Feuille NON spécifiée !"},
        {"it", "Impossibile modificare. Stampante o Foglio NON specificato !"},
        {"hi", "बदला नहीं जा सकता। प्रिंटर या शीट निर्दिष्ट नहीं है !"},
        {"pl", "Nie można zmienić. NIE określono drukarki lub Arkusza !"},
        {"sr", "Ne može se promeniti. NIJE naveden štampač ili List !"},
        {"es", "No se puede cambiar. NO se especificó la impresora o la Hoja !"},
        {"tr", "Değiştirilemez. Yazıcı veya Sayfa BELİRTİLMEDİ !"},
        {"vi", "Không thể thay đổi. Máy in hoặc Trang KHÔNG được chỉ định !"}
    }
    ''' <summary>
    ''' Third of the three, naming printer, sheet or print style. Each message adds exactly one item
    ''' to the one before, so a new language needs all three entries written as a matching series.
    ''' </summary>
    Private Shared ReadOnly TxtNotSelectStilList As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Невозможно изменить. НЕ указан Принтер или Лист или Стиль печати !"},
        {"en", "Cannot change. Printer or Sheet or Print Style NOT specified !"},
        {"zh-tw", "無法變更。未指定印表機、圖紙或列印樣式 !"},
        {"cs", "Nelze změnit. NENÍ zadána tiskárna, List nebo Styl tisku !"},
        {"de", "Kann nicht geändert werden. Drucker oder Blatt oder Druckstil NICHT angegeben !"},
        {"fr", "Impossible de modifier. Imprimante ou Feuille ou Style d'impression NON spécifié !"},
        {"it", "Impossibile modificare. Stampante o Foglio o Stile di stampa NON specificato !"},
        {"hi", "बदला नहीं जा सकता। प्रिंटर, शीट या प्रिंट शैली निर्दिष्ट नहीं है !"},
        {"pl", "Nie można zmienić. NIE określono drukarki, Arkusza lub Stylu drukowania !"},
        {"sr", "Ne može se promeniti. NIJE naveden štampač, List ili Stil štampanja !"},
        {"es", "No se puede cambiar. NO se especificó la impresora, Hoja o Estilo de impresión !"},
        {"tr", "Değiştirilemez. Yazıcı, Sayfa veya Yazdırma Stili BELİRTİLMEDİ !"},
        {"vi", "Không thể thay đổi. Máy in, Trang hoặc Kiểu in KHÔNG được chỉ định !"}
    }
#End Region

    ''' <summary>
    ''' Sets every caption, grid column header and context-menu text of a FormTempShablon from
    ''' the tables above. Each line is independent, so their order does not matter. A control
    ''' added to the form stays untranslated until both a table and a line here exist for it.
    ''' Calling this again with another code re-applies every text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempShablon, LangCode As String)
        ' Every assignment below runs even if an earlier one throws, so one failing control
        ' does not stop the rest of the window from being translated. Such failures are never
        ' reported.
        On Error Resume Next
        ' Without a form there is nothing to set. Leaving here avoids a swallowed error on
        ' every line below.
        If ActiveForm Is Nothing Then Exit Sub
        ' Keys are all lower case, including "zh-tw", so "ZH-TW" or "zh-TW" still match. Only
        ' the whole code is compared. "en-GB" or "zh-CN" is not shortened to a known key and
        ' shows Russian. If LangCode is Nothing, this call throws, On Error Resume Next
        ' swallows it, and LowerCaseCodeLang stays Nothing.
        Dim LowerCaseCodeLang As String = LangCode.ToLowerInvariant()
        ' Window title. Example: LangCode "FR" is lowered to "fr" above, so the title reads
        ' "Modèles".
        ActiveForm.Text = GetTranslation(FormTitle, LowerCaseCodeLang)
        ' Group_Shablon keeps the colon from its table; e.g. "zh-TW" is lowered to "zh-tw" and
        ' gives "範本 :".
        ActiveForm.Group_Shablon.Text = GetTranslation(GroupShablon, LowerCaseCodeLang)
        ' Group_DopZnachenia receives the table entry exactly as GetTranslation returns it; no
        ' trimming or formatting is applied on the way.
        ActiveForm.Group_DopZnachenia.Text = GetTranslation(GroupDopZnachenia, LowerCaseCodeLang)
        ' TXT_Dopusk shows the table text as it is, including the recommended value written inside
        ' it; nothing here reads the actual tolerance setting.
        ActiveForm.TXT_Dopusk.Text = GetTranslation(TxtDopusk, LowerCaseCodeLang)
        ' Only the caption of Check_RaznoeNapravlenieFormat changes here; its checked state is not
        ' touched by setting Text.
        ActiveForm.Check_RaznoeNapravlenieFormat.Text = GetTranslation(CheckRaznoeNapravlenieFormat, LowerCaseCodeLang)
        ' Group_MMInch takes the scale caption; the two unit captions are set on the next two
        ' lines from their own tables.
        ActiveForm.Group_MMInch.Text = GetTranslation(GroupMMInch, LowerCaseCodeLang)
        ' For "ru" this assigns the Cyrillic "ММ", for "en" the Latin "MM"; a text search for one
        ' spelling will not find the other.
        ActiveForm.Radio_MM.Text = GetTranslation(RadioMM, LowerCaseCodeLang)
        ' Setting Text does not change which radio button is checked, so the unit the user picked
        ' stays selected after a language switch.
        ActiveForm.Radio_Inch.Text = GetTranslation(RadioInch, LowerCaseCodeLang)
        ' The bare GroupBox1 is the table here. The control of the same name is reached only
        ' through ActiveForm.
        ActiveForm.GroupBox1.Text = GetTranslation(GroupBox1, LowerCaseCodeLang)
        ' The caption set here is the one quoted by the TXT_Information text assigned three lines
        ' below; both use the same lowered code in one call, so they change together.
        ActiveForm.Button_ObnovtSpisokPrinterov.Text = GetTranslation(ButtonObnovtSpisokPrinterov, LowerCaseCodeLang)
        ' Check_UpdatePrinter gets the one-word text; for "tr" that is "Yalnızca".
        ActiveForm.Check_UpdatePrinter.Text = GetTranslation(CheckUpdatePrinter, LowerCaseCodeLang)
        ' For "de" this gives "Ausgewählte aktualisieren", distinct from the "Drucker
        ' aktualisieren" caption set two lines above.
        ActiveForm.Button_UpdatePrinter.Text = GetTranslation(ButtonUpdatePrinter, LowerCaseCodeLang)
        ' TXT_Information takes the longest entry this method assigns; in every language it is a
        ' whole sentence with the button name in quotes.
        ActiveForm.TXT_Information.Text = GetTranslation(TxtInformation, LowerCaseCodeLang)
        ' Group_Video; the video texts and buttons that follow are set in the order AutoCAD first,
        ' then NanoCAD.
        ActiveForm.Group_Video.Text = GetTranslation(GroupVideo, LowerCaseCodeLang)
        ' Example: for "vi" TXT_VideoAutoCAD shows "Cách tạo nhanh mẫu cho AutoCAD. Hướng dẫn
        ' video -".
        ActiveForm.TXT_VideoAutoCAD.Text = GetTranslation(TxtVideoAutoCAD, LowerCaseCodeLang)
        ' Every key of this table holds "RUTUBE", so this caption is the same whatever code is
        ' passed, including unknown codes that fall back to "ru".
        ActiveForm.Button_VideoAutoCADRutube.Text = GetTranslation(ButtonVideoAutoCADRutube, LowerCaseCodeLang)
        ' Likewise "Youtube" for every code, known or not.
        ActiveForm.Button_VideoAutoCADYoutube.Text = GetTranslation(ButtonVideoAutoCADYoutube, LowerCaseCodeLang)
        ' TXT_VideoNanoCAD mirrors the AutoCAD text set three lines up, with only the product name
        ' changed.
        ActiveForm.TXT_VideoNanoCAD.Text = GetTranslation(TxtVideoNanoCAD, LowerCaseCodeLang)
        ' Whichever code is passed, Button_VideoNanoCADRutube ends up with "RUTUBE", as its
        ' AutoCAD counterpart does.
        ActiveForm.Button_VideoNanoCADRutube.Text = GetTranslation(ButtonVideoNanoCADRutube, LowerCaseCodeLang)
        ' Button_VideoNanoCADYoutube likewise always ends up with "Youtube".
        ActiveForm.Button_VideoNanoCADYoutube.Text = GetTranslation(ButtonVideoNanoCADYoutube, LowerCaseCodeLang)
        ' For "it" Button_VsePoPerviiStroke reads "Per prima riga".
        ActiveForm.Button_VsePoPerviiStroke.Text = GetTranslation(ButtonVsePoPerviiStroke, LowerCaseCodeLang)
        ' Button_SbrosAutoCAD and the next button share wording apart from the product name, so
        ' both change together on a language switch.
        ActiveForm.Button_SbrosAutoCAD.Text = GetTranslation(ButtonSbrosAutoCAD, LowerCaseCodeLang)
        ' For "zh-tw" the product name comes first: "NanoCAD 範例".
        ActiveForm.Button_SbrosNanoCAD.Text = GetTranslation(ButtonSbrosNanoCAD, LowerCaseCodeLang)
        ' For "tr" Button_SbrosShabloni reads "Başlangıca sıfırla".
        ActiveForm.Button_SbrosShabloni.Text = GetTranslation(ButtonSbrosShabloni, LowerCaseCodeLang)
        ' "Excel" is kept as it is in every language, so only the words around it change on this
        ' button.
        ActiveForm.Button_CopyPastExcel.Text = GetTranslation(ButtonCopyPastExcel, LowerCaseCodeLang)
        ' Button_Save is the last button caption; the grid headers follow.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, LowerCaseCodeLang)
        ' Inside this class the bare name ColumnNo is the shared table, while
        ' ActiveForm.ColumnNo is the form's grid column. The same pairing holds for every
        ' Column name below. Grid columns take HeaderText, not Text.
        ActiveForm.ColumnNo.HeaderText = GetTranslation(ColumnNo, LowerCaseCodeLang)
        ' For "sr" ColumnFormat gets "Format", the same spelling as English.
        ActiveForm.ColumnFormat.HeaderText = GetTranslation(ColumnFormat, LowerCaseCodeLang)
        ' For "cs" the width header becomes "Šířka".
        ActiveForm.ColumnSirina.HeaderText = GetTranslation(ColumnSirina, LowerCaseCodeLang)
        ' ColumnVisota is set right after the width header, so the two dimension headers always
        ' switch in the same call.
        ActiveForm.ColumnVisota.HeaderText = GetTranslation(ColumnVisota, LowerCaseCodeLang)
        ' For "pl" the printer header becomes "Drukarka".
        ActiveForm.ColumnPrinter.HeaderText = GetTranslation(ColumnPrinter, LowerCaseCodeLang)
        ' For "zh-tw" the sheet header becomes "圖紙".
        ActiveForm.ColumnList.HeaderText = GetTranslation(ColumnList, LowerCaseCodeLang)
        ' For both "fr" and "en" the style header is "Style".
        ActiveForm.ColumnStyle.HeaderText = GetTranslation(ColumnStyle, LowerCaseCodeLang)
        ' For "de" the scale header becomes "Maßstab".
        ActiveForm.ColumnScale.HeaderText = GetTranslation(ColumnScale, LowerCaseCodeLang)
        ' For "es" this header gets "Desplazamiento", the longest entry in its table.
        ActiveForm.ColumnSmechenie.HeaderText = GetTranslation(ColumnSmechenie, LowerCaseCodeLang)
        ' For "vi" the header becomes "Lật".
        ActiveForm.ColumnPerevorot.HeaderText = GetTranslation(ColumnPerevorot, LowerCaseCodeLang)
        ' ColumnPrirost is the eleventh and last grid header set here. Columns are reached by
        ' field name, so their display order in the grid does not matter to this method.
        ActiveForm.ColumnPrirost.HeaderText = GetTranslation(ColumnPrirost, LowerCaseCodeLang)
        ' The six context-menu entries pair one-to-one with the Menu tables of the same names.
        ActiveForm.Menu_ButtonCopy.Text = GetTranslation(MenuButtonCopy, LowerCaseCodeLang)
        ' For "fr" the paste entry becomes "Coller".
        ActiveForm.Menu_ButtonPaste.Text = GetTranslation(MenuButtonPaste, LowerCaseCodeLang)
        ' For "de" this gives "Zeile oberhalb einfügen".
        ActiveForm.Menu_ButtonAddRowsVerh.Text = GetTranslation(MenuButtonAddRowsVerh, LowerCaseCodeLang)
        ' For "de" this gives "Zeile unterhalb einfügen", which differs from the entry above only
        ' in the direction word.
        ActiveForm.Menu_ButtonAddRowNiz.Text = GetTranslation(MenuButtonAddRowNiz, LowerCaseCodeLang)
        ' For "vi" the delete entry becomes "Xóa hàng".
        ActiveForm.Menu_ButtonDeleteRow.Text = GetTranslation(MenuButtonDeleteRow, LowerCaseCodeLang)
        ' Last assignment of the method. If this statement raises, the assignment does not happen,
        ' so only this one menu text keeps its previous value.
        ActiveForm.Menu_ButtonClear.Text = GetTranslation(MenuButtonClear, LowerCaseCodeLang)
    End Sub

    ''' <summary>
    ''' Looks up one text for a language code. It tries the exact key first, then "ru", then
    ''' whichever entry the table enumerates first. A Nothing or empty table gives String.Empty.
    ''' Example: for FormTitle, "de" gives "Vorlagen", while "en-us" is not a key and gives
    ''' "Шаблоны". The parameter named Dictionary hides the type name inside this body, so every
    ''' Dictionary below means the argument.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' With On Error Resume Next, an exception inside this function never reaches the
        ' caller. Execution goes on with the following statement.
        On Error Resume Next
        ' A Nothing table returns here before ContainsKey is reached, so none of the lookups below
        ' run without a table.
        If Dictionary Is Nothing Then Return String.Empty

        ' The match is case-sensitive because the tables use the default string comparer.
        ' Callers must pass the code already lowered, as ApplyLanguage does.
        If Dictionary.ContainsKey(LangCode) Then
            ' The exact match wins. Example: "cs" on ButtonSave returns "Uložit nastavení".
            ' ContainsKey has just confirmed the key, so the indexer finds it.
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' Fallback for a code that is not a key. Example: RadioInch with "pt" returns "Дюймы".
            ' Every table in this class has a "ru" key, so lookups made by ApplyLanguage end here
            ' or in the branch above.
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' This branch is reached only by a table that has neither the requested code nor
            ' "ru". Which text appears then depends on enumeration order, so do not treat it
            ' as a planned second fallback.
            Return Dictionary.Values.First()
        Else
            ' An empty string blanks the control's caption; it does not leave the designer
            ' text in place.
            Return String.Empty
        End If
    End Function

End Class
