''' <summary>
''' Supplies the localized captions for the FormTempSozdatListi dialog, where each Shared table maps
''' a lowercase language code to the text of one button, group box, radio button, check box, label
''' or grid column. ApplyLanguage is the entry point: it lowercases the requested code once, then
''' writes each control's Text, or the column's HeaderText, by passing the matching table to
''' GetTranslation. GetTranslation resolves the exact code first, then Russian, then the first
''' stored entry, then an empty string. The tables are built once, when the class is first used, and
''' are shared by every call and every form instance passed in.
''' </summary>
Public Class FormTempSozdatListiLang

    ' ===== Заголовок формы =====
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Создать вкладки ( Листы, Layouts ) с Видовыми Экранами"},
        {"en", "Create tabs (Sheets, Layouts) with Viewports"},
        {"zh-tw", "建立帶有視埠的頁籤（圖紙、佈局）"},
        {"cs", "Vytvořit karty (Listy, Layouts) s Výřezy"},
        {"de", "Registerkarten (Blätter, Layouts) mit Viewports erstellen"},
        {"fr", "Créer des onglets (Feuilles, Layouts) avec Viewports"},
        {"it", "Crea schede (Fogli, Layout) con Viewport"},
        {"hi", "व्यूपोर्ट के साथ टैब (शीट, लेआउट) बनाएँ"},
        {"pl", "Utwórz karty (Arkusze, Layouty) z Widokami"},
        {"sr", "Kreiraj kartice (Listove, Layoutove) sa Vjuportima"},
        {"es", "Crear pestañas (Hojas, Layouts) con Viewports"},
        {"tr", "Görünüm Pencereleri ile Sekmeler (Sayfalar, Düzenler) oluştur"},
        {"vi", "Tạo tab (Trang, Bố cục) với Viewport"}
    }

    ' ===== Кнопки =====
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
    ''' Caption for Button_Save. Every table here holds the same 13 keys (ru, en, zh-tw, cs, de, fr,
    ''' it, hi, pl, sr, es, tr, vi). A key written twice in any initializer makes Add throw
    ''' ArgumentException during type initialization, so the whole class fails on its first use.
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
    ''' Caption for Button_Update. Keys must stay lowercase, because ApplyLanguage lowercases the
    ''' requested code and the Dictionary uses its default case-sensitive comparer, so an entry
    ''' keyed "ZH-TW" would never be found.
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
    ''' Caption for Button_Start. The cs, de, pl and sr entries keep the English word, but they are
    ''' still listed explicitly, since a missing key would make them show the Russian entry instead.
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
    ''' Caption for Button_Cancel, for example "Hủy" for "vi".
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
    ''' Caption for Button_OpenAutoViewport. Most entries are the same Latin word, while ru, zh-tw,
    ''' hi, sr and tr carry their own spelling.
    ''' </summary>
    Private Shared ReadOnly ButtonOpenAutoViewport As New Dictionary(Of String, String) From {
        {"ru", "АвтоВьюпорт"},
        {"en", "AutoViewport"},
        {"zh-tw", "自動視埠"},
        {"cs", "AutoViewport"},
        {"de", "AutoViewport"},
        {"fr", "AutoViewport"},
        {"it", "AutoViewport"},
        {"hi", "ऑटोव्यूपोर्ट"},
        {"pl", "AutoViewport"},
        {"sr", "AutoVjuport"},
        {"es", "AutoViewport"},
        {"tr", "OtomatikGörünümPenceresi"},
        {"vi", "AutoViewport"}
    }

    ' ===== Заголовки групп =====
    Private Shared ReadOnly GroupParametry2 As New Dictionary(Of String, String) From {
        {"ru", "Параметры Видового Экрана"},
        {"en", "Viewport Parameters"},
        {"zh-tw", "視埠參數"},
        {"cs", "Parametry Výřezu"},
        {"de", "Viewport-Parameter"},
        {"fr", "Paramètres de la fenêtre d'affichage"},
        {"it", "Parametri Viewport"},
        {"hi", "व्यूपोर्ट पैरामीटर"},
        {"pl", "Parametry Viewport"},
        {"sr", "Parametri Vjuporta"},
        {"es", "Parámetros de Viewport"},
        {"tr", "Görünüm Penceresi Parametreleri"},
        {"vi", "Tham số Viewport"}
    }

    ''' <summary>
    ''' Title for Group_NameFile.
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
    ''' Title for Group_Parametry1. GroupParametry1 and GroupParametry2 are separate tables, and
    ''' each is written only to the group box with the same suffix.
    ''' </summary>
    Private Shared ReadOnly GroupParametry1 As New Dictionary(Of String, String) From {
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
    ''' Title for Group_MashtabAnnot, spelled with a single "s", unlike GroupMasshtabVieport below.
    ''' </summary>
    Private Shared ReadOnly GroupMashtabAnnot As New Dictionary(Of String, String) From {
        {"ru", "Масштаб аннотаций"},
        {"en", "Annotation scale"},
        {"zh-tw", "註解比例"},
        {"cs", "Měřítko anotací"},
        {"de", "Anmerkungsmaßstab"},
        {"fr", "Échelle d'annotation"},
        {"it", "Scala annotazioni"},
        {"hi", "एनोटेशन स्केल"},
        {"pl", "Skala adnotacji"},
        {"sr", "Razmer anotacija"},
        {"es", "Escala de anotaciones"},
        {"tr", "Ek açıklama ölçeği"},
        {"vi", "Tỷ lệ chú thích"}
    }

    ''' <summary>
    ''' Title for Group_MasshtabVieport. The field and the control both use this exact spelling,
    ''' which a rename has to keep in step.
    ''' </summary>
    Private Shared ReadOnly GroupMasshtabVieport As New Dictionary(Of String, String) From {
        {"ru", "Масштаб Видового Экрана"},
        {"en", "Viewport scale"},
        {"zh-tw", "視埠比例"},
        {"cs", "Měřítko Výřezu"},
        {"de", "Viewport-Maßstab"},
        {"fr", "Échelle de la fenêtre d'affichage"},
        {"it", "Scala Viewport"},
        {"hi", "व्यूपोर्ट स्केल"},
        {"pl", "Skala Viewport"},
        {"sr", "Razmer Vjuporta"},
        {"es", "Escala de Viewport"},
        {"tr", "Görünüm Penceresi ölçeği"},
        {"vi", "Tỷ lệ Viewport"}
    }

    ' ===== Radio-кнопки =====
    Private Shared ReadOnly RadioViewportOne As New Dictionary(Of String, String) From {
        {"ru", "Один на каждую вкладку Layout"},
        {"en", "One per Layout tab"},
        {"zh-tw", "每個佈局頁籤一個"},
        {"cs", "Jeden na každou kartu Layout"},
        {"de", "Eine pro Layout-Registerkarte"},
        {"fr", "Un par onglet Layout"},
        {"it", "Uno per scheda Layout"},
        {"hi", "प्रत्येक लेआउट टैब पर एक"},
        {"pl", "Jeden na każdą kartę Layout"},
        {"sr", "Jedan na svaku Layout karticu"},
        {"es", "Uno por pestaña Layout"},
        {"tr", "Her Layout sekmesi için bir"},
        {"vi", "Một trên mỗi tab Layout"}
    }

    ''' <summary>
    ''' Caption for Radio_ViewportAll, applied right after Radio_ViewportOne's caption in
    ''' ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly RadioViewportAll As New Dictionary(Of String, String) From {
        {"ru", "Все на одну вкладку Layout"},
        {"en", "All on one Layout tab"},
        {"zh-tw", "全部在一個佈局頁籤上"},
        {"cs", "Vše na jednu kartu Layout"},
        {"de", "Alle auf einer Layout-Registerkarte"},
        {"fr", "Tous sur un seul onglet Layout"},
        {"it", "Tutti su una scheda Layout"},
        {"hi", "सभी एक लेआउट टैब पर"},
        {"pl", "Wszystkie na jednej karcie Layout"},
        {"sr", "Sve na jednu Layout karticu"},
        {"es", "Todos en una pestaña Layout"},
        {"tr", "Tümü tek bir Layout sekmesinde"},
        {"vi", "Tất cả trên một tab Layout"}
    }

    ''' <summary>
    ''' Caption for Radio_MasshtabPoVieport, a one-word label that several languages leave as
    ''' "Viewport".
    ''' </summary>
    Private Shared ReadOnly RadioMasshtabPoVieport As New Dictionary(Of String, String) From {
        {"ru", "Вьюпорт"},
        {"en", "Viewport"},
        {"zh-tw", "視埠"},
        {"cs", "Výřez"},
        {"de", "Viewport"},
        {"fr", "Viewport"},
        {"it", "Viewport"},
        {"hi", "व्यूपोर्ट"},
        {"pl", "Viewport"},
        {"sr", "Vjuport"},
        {"es", "Viewport"},
        {"tr", "Görünüm Penceresi"},
        {"vi", "Viewport"}
    }

    ''' <summary>
    ''' Caption for Radio_MasshtabPoFormat, the other scale option written next to
    ''' Radio_MasshtabPoVieport.
    ''' </summary>
    Private Shared ReadOnly RadioMasshtabPoFormat As New Dictionary(Of String, String) From {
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
    ''' Caption for Radio_MashtabAnnotNo, the first of the three annotation-scale captions set by
    ''' ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly RadioMashtabAnnotNo As New Dictionary(Of String, String) From {
        {"ru", "Не изменять"},
        {"en", "Do not change"},
        {"zh-tw", "不變更"},
        {"cs", "Neměnit"},
        {"de", "Nicht ändern"},
        {"fr", "Ne pas modifier"},
        {"it", "Non modificare"},
        {"hi", "बदलें नहीं"},
        {"pl", "Nie zmieniaj"},
        {"sr", "Ne menjaj"},
        {"es", "No cambiar"},
        {"tr", "Değiştirme"},
        {"vi", "Không thay đổi"}
    }

    ''' <summary>
    ''' Caption for Radio_MashtabAnnotByViewport.
    ''' </summary>
    Private Shared ReadOnly RadioMashtabAnnotByViewport As New Dictionary(Of String, String) From {
        {"ru", "По масштабу Видового Экрана"},
        {"en", "By Viewport scale"},
        {"zh-tw", "按視埠比例"},
        {"cs", "Podle měřítka Výřezu"},
        {"de", "Nach Viewport-Maßstab"},
        {"fr", "Par échelle de la fenêtre d'affichage"},
        {"it", "Per scala Viewport"},
        {"hi", "व्यूपोर्ट स्केल द्वारा"},
        {"pl", "Według skali Viewport"},
        {"sr", "Po razmeru Vjuporta"},
        {"es", "Por escala de Viewport"},
        {"tr", "Görünüm Penceresi ölçeğine göre"},
        {"vi", "Theo tỷ lệ Viewport"}
    }

    ''' <summary>
    ''' Caption for Radio_MashtabAnnotZadano.
    ''' </summary>
    Private Shared ReadOnly RadioMashtabAnnotZadano As New Dictionary(Of String, String) From {
        {"ru", "Установить заданный"},
        {"en", "Set specified"},
        {"zh-tw", "設定指定的"},
        {"cs", "Nastavit zadané"},
        {"de", "Festgelegten einstellen"},
        {"fr", "Définir spécifié"},
        {"it", "Imposta specificato"},
        {"hi", "निर्दिष्ट सेट करें"},
        {"pl", "Ustaw określony"},
        {"sr", "Postavi zadato"},
        {"es", "Establecer especificado"},
        {"tr", "Belirtileni ayarla"},
        {"vi", "Đặt chỉ định"}
    }

    ' ===== Чекбоксы =====
    Private Shared ReadOnly CheckZablokirovatVyport As New Dictionary(Of String, String) From {
        {"ru", "Заблокировать видовой экран"},
        {"en", "Lock viewport"},
        {"zh-tw", "鎖定視埠"},
        {"cs", "Uzamknout výřez"},
        {"de", "Viewport sperren"},
        {"fr", "Verrouiller la fenêtre d'affichage"},
        {"it", "Blocca viewport"},
        {"hi", "व्यूपोर्ट लॉक करें"},
        {"pl", "Zablokuj viewport"},
        {"sr", "Zaključaj vjuport"},
        {"es", "Bloquear viewport"},
        {"tr", "Görünüm penceresini kilitle"},
        {"vi", "Khóa viewport"}
    }

    ''' <summary>
    ''' Caption for Check_UdalitListi.
    ''' </summary>
    Private Shared ReadOnly CheckUdalitListi As New Dictionary(Of String, String) From {
        {"ru", "Удалять ранее созданные листы"},
        {"en", "Delete previously created sheets"},
        {"zh-tw", "刪除先前建立的圖紙"},
        {"cs", "Odstranit dříve vytvořené listy"},
        {"de", "Zuvor erstellte Blätter löschen"},
        {"fr", "Supprimer les feuilles précédemment créées"},
        {"it", "Elimina fogli creati in precedenza"},
        {"hi", "पहले बनाई गई शीट हटाएँ"},
        {"pl", "Usuń wcześniej utworzone arkusze"},
        {"sr", "Obriši prethodno kreirane listove"},
        {"es", "Eliminar hojas creadas anteriormente"},
        {"tr", "Önceden oluşturulan sayfaları sil"},
        {"vi", "Xóa các trang đã tạo trước đó"}
    }

    ''' <summary>
    ''' Caption for Check_DobavitPrinter. The slash separates two phrases inside one caption string,
    ''' and it is kept in every language.
    ''' </summary>
    Private Shared ReadOnly CheckDobavitPrinter As New Dictionary(Of String, String) From {
        {"ru", "Задать параметры печати / Инициализация"},
        {"en", "Set print parameters / Initialization"},
        {"zh-tw", "設定列印參數 / 初始化"},
        {"cs", "Nastavit parametry tisku / Inicializace"},
        {"de", "Druckparameter festlegen / Initialisierung"},
        {"fr", "Définir les paramètres d'impression / Initialisation"},
        {"it", "Imposta parametri di stampa / Inizializzazione"},
        {"hi", "प्रिंट पैरामीटर सेट करें / आरंभीकरण"},
        {"pl", "Ustaw parametry drukowania / Inicjalizacja"},
        {"sr", "Postavi parametre štampanja / Inicijalizacija"},
        {"es", "Establecer parámetros de impresión / Inicialización"},
        {"tr", "Yazdırma parametrelerini ayarla / Başlatma"},
        {"vi", "Đặt tham số in / Khởi tạo"}
    }

    ''' <summary>
    ''' Caption for Check_OblastList. In a VB string literal a doubled quote stands for one quote
    ''' character, so the en entry displays as "Sheet" area, with the word in quotes.
    ''' </summary>
    Private Shared ReadOnly CheckOblastList As New Dictionary(Of String, String) From {
        {"ru", "Область ""Лист"""},
        {"en", """Sheet"" area"},
        {"zh-tw", """圖紙"" 區域"},
        {"cs", "Oblast ""List"""},
        {"de", """Blatt""-Bereich"},
        {"fr", "Zone ""Feuille"""},
        {"it", "Area ""Foglio"""},
        {"hi", """शीट"" क्षेत्र"},
        {"pl", "Obszar ""Arkusz"""},
        {"sr", "Oblast ""List"""},
        {"es", "Área ""Hoja"""},
        {"tr", """Sayfa"" alanı"},
        {"vi", "Khu vực ""Trang"""}
    }

    ' ===== Текстовые надписи =====
    Private Shared ReadOnly TxtInterval As New Dictionary(Of String, String) From {
        {"ru", "Интервал"},
        {"en", "Interval"},
        {"zh-tw", "間隔"},
        {"cs", "Interval"},
        {"de", "Intervall"},
        {"fr", "Intervalle"},
        {"it", "Intervallo"},
        {"hi", "अंतराल"},
        {"pl", "Interwał"},
        {"sr", "Interval"},
        {"es", "Intervalo"},
        {"tr", "Aralık"},
        {"vi", "Khoảng cách"}
    }

    ''' <summary>
    ''' Label for TXT_PrirachenieViewport. The "( + - )" part is identical in every language, apart
    ''' from the full-width parentheses in zh-tw.
    ''' </summary>
    Private Shared ReadOnly TxtPrirachenieViewport As New Dictionary(Of String, String) From {
        {"ru", "Приращение размера видового экрана ( + - )"},
        {"en", "Viewport size increment ( + - )"},
        {"zh-tw", "視埠尺寸增量（+ -）"},
        {"cs", "Přírůstek velikosti výřezu ( + - )"},
        {"de", "Viewport-Größeninkrement ( + - )"},
        {"fr", "Incrément de taille de la fenêtre d'affichage ( + - )"},
        {"it", "Incremento dimensione viewport ( + - )"},
        {"hi", "व्यूपोर्ट आकार वृद्धि ( + - )"},
        {"pl", "Przyrost rozmiaru viewport ( + - )"},
        {"sr", "Povećanje veličine vjuporta ( + - )"},
        {"es", "Incremento de tamaño de viewport ( + - )"},
        {"tr", "Görünüm penceresi boyutu artışı ( + - )"},
        {"vi", "Tăng kích thước viewport ( + - )"}
    }

    ''' <summary>
    ''' Label for TXT_Layer.
    ''' </summary>
    Private Shared ReadOnly TxtLayer As New Dictionary(Of String, String) From {
        {"ru", "Слой"},
        {"en", "Layer"},
        {"zh-tw", "圖層"},
        {"cs", "Vrstva"},
        {"de", "Ebene"},
        {"fr", "Calque"},
        {"it", "Layer"},
        {"hi", "लेयर"},
        {"pl", "Warstwa"},
        {"sr", "Sloj"},
        {"es", "Capa"},
        {"tr", "Katman"},
        {"vi", "Lớp"}
    }

    ''' <summary>
    ''' Label for TXT_StrokaNameFile. As in CheckOblastList, the doubled quotes render a quoted
    ''' hyphen, so the en text reads Numbers separated by "-" :.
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
    ''' Label for TXT_Razdelitel.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitel As New Dictionary(Of String, String) From {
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
    ''' Label for TXT_AutoImportCAD, which names the same AutoViewport program as
    ''' Button_OpenAutoViewport.
    ''' </summary>
    Private Shared ReadOnly TxtAutoImportCAD As New Dictionary(Of String, String) From {
        {"ru", "Больше функций в программе АвтоВьюпорт"},
        {"en", "More features in AutoViewport program"},
        {"zh-tw", "自動視埠程式中有更多功能"},
        {"cs", "Více funkcí v programu AutoViewport"},
        {"de", "Mehr Funktionen im AutoViewport-Programm"},
        {"fr", "Plus de fonctionnalités dans le programme AutoViewport"},
        {"it", "Più funzioni nel programma AutoViewport"},
        {"hi", "ऑटोव्यूपोर्ट प्रोग्राम में अधिक सुविधाएँ"},
        {"pl", "Więcej funkcji w programie AutoViewport"},
        {"sr", "Više funkcija u AutoVjuport programu"},
        {"es", "Más funciones en el programa AutoViewport"},
        {"tr", "AutoViewport programında daha fazla özellik"},
        {"vi", "Nhiều tính năng hơn trong chương trình AutoViewport"}
    }

    ''' <summary>
    ''' Colon-only text for TXT_Razdelit. Every key maps to ":", so the label gets ":" for any
    ''' listed code and also through the Russian fallback.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelit As New Dictionary(Of String, String) From {
        {"ru", ":"},
        {"en", ":"},
        {"zh-tw", ":"},
        {"cs", ":"},
        {"de", ":"},
        {"fr", ":"},
        {"it", ":"},
        {"hi", ":"},
        {"pl", ":"},
        {"sr", ":"},
        {"es", ":"},
        {"tr", ":"},
        {"vi", ":"}
    }

    ''' <summary>
    ''' Label for TXT_NameFile. ColNameLayout below holds the same texts but is written to a grid
    ''' column header, so editing one table does not change the other.
    ''' </summary>
    Private Shared ReadOnly TxtNameFile As New Dictionary(Of String, String) From {
        {"ru", "Имя вкладки ( Layout )"},
        {"en", "Tab name (Layout)"},
        {"zh-tw", "頁籤名稱（佈局）"},
        {"cs", "Název karty (Layout)"},
        {"de", "Registerkartenname (Layout)"},
        {"fr", "Nom de l'onglet (Layout)"},
        {"it", "Nome scheda (Layout)"},
        {"hi", "टैब नाम (लेआउट)"},
        {"pl", "Nazwa karty (Layout)"},
        {"sr", "Naziv kartice (Layout)"},
        {"es", "Nombre de pestaña (Layout)"},
        {"tr", "Sekme adı (Layout)"},
        {"vi", "Tên tab (Bố cục)"}
    }

    ''' <summary>
    ''' Colon-only text for TXT_AnnotationDvoetochie, with the same values as TxtRazdelit. The two
    ''' tables are separate objects, so changing one leaves the other as it is.
    ''' </summary>
    Private Shared ReadOnly TxtAnnotationDvoetochie As New Dictionary(Of String, String) From {
        {"ru", ":"},
        {"en", ":"},
        {"zh-tw", ":"},
        {"cs", ":"},
        {"de", ":"},
        {"fr", ":"},
        {"it", ":"},
        {"hi", ":"},
        {"pl", ":"},
        {"sr", ":"},
        {"es", ":"},
        {"tr", ":"},
        {"vi", ":"}
    }

    ''' <summary>
    ''' Header text for the form's ColNameLayout grid column. This Shared table and the form's
    ''' column share a name, but they are distinct: ApplyLanguage reaches the column through
    ''' ActiveForm and writes the text to HeaderText, not Text.
    ''' </summary>
    Private Shared ReadOnly ColNameLayout As New Dictionary(Of String, String) From {
        {"ru", "Имя вкладки ( Layout )"},
        {"en", "Tab name (Layout)"},
        {"zh-tw", "頁籤名稱（佈局）"},
        {"cs", "Název karty (Layout)"},
        {"de", "Registerkartenname (Layout)"},
        {"fr", "Nom de l'onglet (Layout)"},
        {"it", "Nome scheda (Layout)"},
        {"hi", "टैब नाम (लेआउट)"},
        {"pl", "Nazwa karty (Layout)"},
        {"sr", "Naziv kartice (Layout)"},
        {"es", "Nombre de pestaña (Layout)"},
        {"tr", "Sekme adı (Layout)"},
        {"vi", "Tên tab (Bố cục)"}
    }

    ''' <summary>
    ''' Применить язык к форме FormTempSozdatListi
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempSozdatListi, ByVal LangCode As String)
        ' Sets every caption of the given form for one language code, looking up each control's
        ' table through GetTranslation and assigning the result. With On Error Resume Next, a
        ' statement that raises a runtime error is skipped and the next assignment still runs, so
        ' one failing control keeps its old text while the rest are translated.
        On Error Resume Next

        ' Without a form there is nothing to write, so the Sub returns before any lookup.
        If ActiveForm Is Nothing Then Exit Sub

        Dim lang As String = LangCode.ToLowerInvariant()

        ' Заголовок
        ActiveForm.Text = GetTranslation(FormTitle, lang)

        '   --   Cтрока имени файла   --   '
        ' Номера через разделитель "-" :
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, lang)
        ' Вставить между значеними :
        ActiveForm.TXT_Razdelitel.Text = GetTranslation(TxtRazdelitel, lang)

        ' Больше функций в программе АвтоВьюпорт
        ActiveForm.TXT_AutoImportCAD.Text = GetTranslation(TxtAutoImportCAD, lang)

        ' TXT_Razdelit gets ":" whatever the language, since TxtRazdelit holds nothing else.
        ActiveForm.TXT_Razdelit.Text = GetTranslation(TxtRazdelit, lang)
        '   --   Cтрока имени файла   --   '


        ' Кнопки
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ' Each button assignment stands on its own, so under On Error Resume Next a failure on one
        ' line leaves only that button untranslated.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ' Button_Update gets its caption from ButtonUpdate.
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, lang)
        ' For cs, de, pl and sr, Button_Start ends up with the same "START" text as in English.
        ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, lang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, lang)
        ' Button_OpenAutoViewport gets its caption from ButtonOpenAutoViewport.
        ActiveForm.Button_OpenAutoViewport.Text = GetTranslation(ButtonOpenAutoViewport, lang)

        ' Заголовки групп
        ActiveForm.Group_Parametry2.Text = GetTranslation(GroupParametry2, lang)
        ' Each Group_ control gets the table with the matching suffix. GroupParametry2 has already
        ' been applied just before this group.
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, lang)
        ActiveForm.Group_Parametry1.Text = GetTranslation(GroupParametry1, lang)
        ' The annotation group uses the "Mashtab" spelling, while the next line uses
        ' "Masshtab...Vieport".
        ActiveForm.Group_MashtabAnnot.Text = GetTranslation(GroupMashtabAnnot, lang)
        ActiveForm.Group_MasshtabVieport.Text = GetTranslation(GroupMasshtabVieport, lang)

        ' Radio-кнопки вариантов размещения Вьюпортов
        ActiveForm.Radio_ViewportOne.Text = GetTranslation(RadioViewportOne, lang)
        ' Only the Text of the placement radio buttons changes, and Checked is not touched, so
        ' switching the language keeps the user's current choice.
        ActiveForm.Radio_ViewportAll.Text = GetTranslation(RadioViewportAll, lang)

        ' Radio-кнопки Масштаба
        ActiveForm.Radio_MasshtabPoVieport.Text = GetTranslation(RadioMasshtabPoVieport, lang)
        ' As with the placement options, only the captions of the scale radio buttons change, and
        ' their selection stays as it was.
        ActiveForm.Radio_MasshtabPoFormat.Text = GetTranslation(RadioMasshtabPoFormat, lang)

        ' Radio-кнопки Масштаба Аннотаций
        ActiveForm.Radio_MashtabAnnotNo.Text = GetTranslation(RadioMashtabAnnotNo, lang)
        ' The three annotation-scale captions are written in the same order as their tables are
        ' declared.
        ActiveForm.Radio_MashtabAnnotByViewport.Text = GetTranslation(RadioMashtabAnnotByViewport, lang)
        ActiveForm.Radio_MashtabAnnotZadano.Text = GetTranslation(RadioMashtabAnnotZadano, lang)

        ' Чекбоксы параметров
        ActiveForm.Check_ZablokirovatVyport.Text = GetTranslation(CheckZablokirovatVyport, lang)
        ' Only the check boxes' Text is replaced, and their Checked values stay as they were.
        ActiveForm.Check_UdalitListi.Text = GetTranslation(CheckUdalitListi, lang)
        ActiveForm.Check_DobavitPrinter.Text = GetTranslation(CheckDobavitPrinter, lang)
        ' Check_OblastList gets the caption with the quoted word from CheckOblastList.
        ActiveForm.Check_OblastList.Text = GetTranslation(CheckOblastList, lang)

        ' ===================================================================================
        '   --   Настройки областей - Листы   --   '

        ' Интервал
        ActiveForm.TXT_Interval.Text = GetTranslation(TxtInterval, lang)

        ' Приращение размера видового экрана ( + - )
        ActiveForm.TXT_PrirachenieViewport.Text = GetTranslation(TxtPrirachenieViewport, lang)

        ' Слой
        ActiveForm.TXT_Layer.Text = GetTranslation(TxtLayer, lang)
        '   --   Настройки областей - Листы    --   '
        ' ------------------------------------------------------------------------------------


        ' ------------------------------------------------------------------------------------
        '   --   Название Файла   --   '
        ' Имя вкладки ( Layout ) :
        ActiveForm.TXT_NameFile.Text = GetTranslation(TxtNameFile, lang)

        ' Заголовки колонок DataGridView
        ActiveForm.ColNameLayout.HeaderText = GetTranslation(ColNameLayout, lang)
        '   --   Название Файла   --   '
        ' ------------------------------------------------------------------------------------


        '   --   Название Аннотации   --   '
        ActiveForm.TXT_AnnotationDvoetochie.Text = GetTranslation(TxtAnnotationDvoetochie, lang)
        '   --   Название Аннотации   --   '


    End Sub

    ''' <summary>
    ''' Returns the text for LangCode from one table, trying in order the exact key, the "ru" entry,
    ''' the first value in enumeration order, and finally String.Empty. The lookup is
    ''' case-sensitive, so the caller passes an already lowercased code, as ApplyLanguage does. For
    ''' example, ButtonCancel with "vi" gives "Hủy", and with "ja" it gives "Отмена".
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' A runtime error inside a lookup is handled here instead of reaching the On Error handler
        ' in ApplyLanguage.
        On Error Resume Next
        ' A Nothing table yields an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty

        ' Checking ContainsKey first means the indexer on the next line cannot throw
        ' KeyNotFoundException.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' Reached only for a non-empty table that has neither the requested code nor "ru". The
            ' LINQ First call cannot throw here because Count > 0 was just checked, and the value
            ' returned is whichever one the dictionary enumerates first.
            Return Dictionary.Values.First()
        Else
            ' An empty table gives an empty string, which clears the control's text when
            ' ApplyLanguage assigns it.
            Return String.Empty
        End If
    End Function

End Class
