' Supplies the visible text of the Layouts-parameters form in thirteen languages, with one shared
' table per label, button, check box, radio button, grid column header and context-menu item, each
' mapping a lowercase language code to its string. ApplyLanguage lowercases the requested code
' once, then walks a fixed list of the form's controls and sets each Text or HeaderText from the
' matching table through GetTranslation. GetTranslation tries the exact code, then the Russian
' entry, then the first stored value, then an empty string. The tables belong to the type rather
' than to a form instance, so every form that is relabelled reads the same dictionaries. The
' lowercased code is the only value passed between the two methods.
Imports System.Windows.Forms

''' <summary>
''' Holds no instance members: every table and both methods are Shared, so callers use
''' FormTempPropLayoutsLang.ApplyLanguage(form, code) without creating an object. The tables are
''' built once when the type is first used. ReadOnly only stops the fields from being reassigned;
''' the dictionaries themselves could still be changed, and any change would then show on every form
''' relabelled afterwards.
''' </summary>
Public Class FormTempPropLayoutsLang
    ''' <summary>
    ''' Caption for the whole window, written to the form's Text. The keys are lowercase because a
    ''' Dictionary created without a comparer matches keys ordinally and case-sensitively.
    ''' ApplyLanguage lowercases the incoming code, so "EN" or "Zh-TW" still finds "en" or "zh-tw".
    ''' A new language needs a key in this same lowercase form in every table, or that table falls
    ''' back to Russian.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Редактировать параметры вкладок Layouts"},
        {"en", "Edit Layouts tab parameters"},
        {"zh-tw", "編輯佈局頁籤參數"},
        {"cs", "Upravit parametry karet Layouts"},
        {"de", "Layouts-Registerkartenparameter bearbeiten"},
        {"fr", "Modifier les paramètres des onglets Layouts"},
        {"it", "Modifica parametri delle schede Layouts"},
        {"hi", "लेआउट टैब पैरामीटर संपादित करें"},
        {"pl", "Edytuj parametry kart Layouts"},
        {"sr", "Uredi parametre kartica Layouts"},
        {"es", "Editar parámetros de pestañas Layouts"},
        {"tr", "Layouts sekme parametrelerini düzenle"},
        {"vi", "Chỉnh sửa tham số tab Layouts"}
        }

    ''' <summary>
    ''' Text for the button that reads values from the active drawing. Like every table in this
    ''' class it has a "ru" entry, which GetTranslation returns whenever the requested code is not a
    ''' key here.
    ''' </summary>
    Private Shared ReadOnly ButtonGetActiveDrawing As New Dictionary(Of String, String) From {
        {"ru", "Получить из активного чертежа"},
        {"en", "Get from active drawing"},
        {"zh-tw", "從活動圖面取得"},
        {"cs", "Získat z aktivního výkresu"},
        {"de", "Aus aktiver Zeichnung abrufen"},
        {"fr", "Obtenir du dessin actif"},
        {"it", "Ottieni dal disegno attivo"},
        {"hi", "सक्रिय ड्राइंग से प्राप्त करें"},
        {"pl", "Pobierz z aktywnego rysunku"},
        {"sr", "Preuzmi iz aktivnog crteža"},
        {"es", "Obtener del dibujo activo"},
        {"tr", "Aktif çizimden al"},
        {"vi", "Lấy từ bản vẽ đang hoạt động"}
        }

    ''' <summary>
    ''' Label for the button that reads from all open drawings. Only Button_GetAllDrawing uses this
    ''' table, so rewording it changes no other control.
    ''' </summary>
    Private Shared ReadOnly ButtonGetAllDrawing As New Dictionary(Of String, String) From {
        {"ru", "Получить из всех открытых"},
        {"en", "Get from all open"},
        {"zh-tw", "從所有開啟的取得"},
        {"cs", "Získat ze všech otevřených"},
        {"de", "Von allen geöffneten abrufen"},
        {"fr", "Obtenir de tous les ouverts"},
        {"it", "Ottieni da tutti gli aperti"},
        {"hi", "सभी खुले से प्राप्त करें"},
        {"pl", "Pobierz ze wszystkich otwartych"},
        {"sr", "Preuzmi iz svih otvorenih"},
        {"es", "Obtener de todos los abiertos"},
        {"tr", "Tüm açıklardan al"},
        {"vi", "Lấy từ tất cả đang mở"}
        }

    ''' <summary>
    ''' Wording for the button whose label describes filling every row from the first row in the
    ''' active column. Only Button_AllByPerviRow uses this table; the text is a caption and nothing
    ''' in this class acts on it.
    ''' </summary>
    Private Shared ReadOnly ButtonAllByPerviRow As New Dictionary(Of String, String) From {
        {"ru", "Все строки по первой, в активном столбце"},
        {"en", "All rows by first, in active column"},
        {"zh-tw", "所有列按第一列，在活動欄中"},
        {"cs", "Všechny řádky podle prvního, v aktivním sloupci"},
        {"de", "Alle Zeilen nach der ersten, in aktiver Spalte"},
        {"fr", "Toutes les lignes par la première, dans la colonne active"},
        {"it", "Tutte le righe per la prima, nella colonna attiva"},
        {"hi", "सक्रिय कॉलम में पहली पंक्ति के अनुसार सभी पंक्तियाँ"},
        {"pl", "Wszystkie wiersze według pierwszego, w aktywnej kolumnie"},
        {"sr", "Svi redovi po prvom, u aktivnoj koloni"},
        {"es", "Todas las filas por la primera, en la columna activa"},
        {"tr", "Aktif sütunda ilk satıra göre tüm satırlar"},
        {"vi", "Tất cả hàng theo hàng đầu tiên, trong cột hoạt động"}
        }

    ''' <summary>
    ''' Label for the button that applies the row order shown in the table. Only Button_Sort uses
    ''' it.
    ''' </summary>
    Private Shared ReadOnly ButtonSort As New Dictionary(Of String, String) From {
        {"ru", "Применить новый порядок по таблице"},
        {"en", "Apply new order by table"},
        {"zh-tw", "按表格套用新順序"},
        {"cs", "Použít nové pořadí podle tabulky"},
        {"de", "Neue Reihenfolge nach Tabelle anwenden"},
        {"fr", "Appliquer le nouvel ordre par tableau"},
        {"it", "Applica il nuovo ordine per tabella"},
        {"hi", "तालिका द्वारा नया क्रम लागू करें"},
        {"pl", "Zastosuj nową kolejność według tabeli"},
        {"sr", "Primeni novi redosled po tabeli"},
        {"es", "Aplicar nuevo orden por tabla"},
        {"tr", "Tabloya göre yeni sırayı uygula"},
        {"vi", "Áp dụng thứ tự mới theo bảng"}
        }

    ''' <summary>
    ''' Label for the button that removes the checked entries from the drawing. Only
    ''' Button_DeleteCheck uses it.
    ''' </summary>
    Private Shared ReadOnly ButtonDeleteCheck As New Dictionary(Of String, String) From {
        {"ru", "Удалить отмеченные из чертежа"},
        {"en", "Delete checked from drawing"},
        {"zh-tw", "從圖面刪除已勾選的"},
        {"cs", "Smazat označené z výkresu"},
        {"de", "Markierte aus Zeichnung löschen"},
        {"fr", "Supprimer les sélectionnés du dessin"},
        {"it", "Elimina selezionati dal disegno"},
        {"hi", "ड्राइंग से चयनित हटाएँ"},
        {"pl", "Usuń zaznaczone z rysunku"},
        {"sr", "Obriši označene iz crteža"},
        {"es", "Eliminar seleccionados del dibujo"},
        {"tr", "Çizimden işaretlenenleri sil"},
        {"vi", "Xóa các mục đã chọn khỏi bản vẽ"}
        }

    ''' <summary>
    ''' Shared by thirteen buttons: ApplyLanguage writes it to every Button_*Check control, one for
    ''' each editable property column, so one edit here relabels all thirteen at once. Keep the
    ''' wording short enough to fit the narrowest of them.
    ''' </summary>
    Private Shared ReadOnly ButtonCheck As New Dictionary(Of String, String) From {
        {"ru", "Отмеченные"},
        {"en", "Checked"},
        {"zh-tw", "已勾選"},
        {"cs", "Označené"},
        {"de", "Markiert"},
        {"fr", "Sélectionnés"},
        {"it", "Selezionati"},
        {"hi", "चयनित"},
        {"pl", "Zaznaczone"},
        {"sr", "Označene"},
        {"es", "Seleccionados"},
        {"tr", "İşaretlenenler"},
        {"vi", "Đã chọn"}
        }

    ''' <summary>
    ''' Counterpart of ButtonCheck, likewise written to all thirteen Button_*All controls, one per
    ''' property column. As with ButtonCheck, a change here relabels every one of those buttons
    ''' together.
    ''' </summary>
    Private Shared ReadOnly ButtonAll As New Dictionary(Of String, String) From {
        {"ru", "Все"},
        {"en", "All"},
        {"zh-tw", "全部"},
        {"cs", "Vše"},
        {"de", "Alle"},
        {"fr", "Tous"},
        {"it", "Tutti"},
        {"hi", "सभी"},
        {"pl", "Wszystkie"},
        {"sr", "Sve"},
        {"es", "Todos"},
        {"tr", "Tümü"},
        {"vi", "Tất cả"}
        }

    ''' <summary>
    ''' Text for TXT_ShowCol. The check-box captions that ApplyLanguage sets a few lines after this
    ''' one come from the separate CheckCol* tables, not from here.
    ''' </summary>
    Private Shared ReadOnly TxtShowCol As New Dictionary(Of String, String) From {
        {"ru", "Показать столбцы"},
        {"en", "Show columns"},
        {"zh-tw", "顯示欄位"},
        {"cs", "Zobrazit sloupce"},
        {"de", "Spalten anzeigen"},
        {"fr", "Afficher les colonnes"},
        {"it", "Mostra colonne"},
        {"hi", "कॉलम दिखाएँ"},
        {"pl", "Pokaż kolumny"},
        {"sr", "Prikaži kolone"},
        {"es", "Mostrar columnas"},
        {"tr", "Sütunları göster"},
        {"vi", "Hiển thị cột"}
        }

    ''' <summary>
    ''' Upper-case wording for TXT_Izmenit. The grid's ColCheck header uses the same word in normal
    ''' case from the separate ColCheck table, so the two drift apart if only one is edited.
    ''' </summary>
    Private Shared ReadOnly TxtIzmenit As New Dictionary(Of String, String) From {
        {"ru", "ИЗМЕНИТЬ"},
        {"en", "CHANGE"},
        {"zh-tw", "變更"},
        {"cs", "ZMĚNIT"},
        {"de", "ÄNDERN"},
        {"fr", "MODIFIER"},
        {"it", "MODIFICA"},
        {"hi", "बदलें"},
        {"pl", "ZMIEŃ"},
        {"sr", "PROMENI"},
        {"es", "CAMBIAR"},
        {"tr", "DEĞİŞTİR"},
        {"vi", "THAY ĐỔI"}
        }

    ''' <summary>
    ''' The longest string in the class, a usage hint covering header-click sorting, right-click
    ''' copy and paste, and double-click editing. Each entry is a single line with no line breaks,
    ''' so any wrapping on screen comes from the TXT_Sort control's size and settings rather than
    ''' from this text.
    ''' </summary>
    Private Shared ReadOnly TxtSort As New Dictionary(Of String, String) From {
        {"ru", "Сортируется по щелчку по шапке (как в Excel). Значения в ячейках - копирование/вставка, правая кнопка мыши. Редактировать - двойной клик"},
        {"en", "Sorted by clicking on header (like in Excel). Values in cells - copy/paste, right mouse button. Edit - double click"},
        {"zh-tw", "按標題點擊排序（如 Excel）。儲存格中的值 - 複製/貼上，滑鼠右鍵。編輯 - 雙擊"},
        {"cs", "Seřadí se kliknutím na záhlaví (jako v Excelu). Hodnoty v buňkách - kopírování/vkládání, pravé tlačítko myši. Úprava - dvojklik"},
        {"de", "Sortiert durch Klick auf Kopf (wie in Excel). Werte in Zellen - Kopieren/Einfügen, rechte Maustaste. Bearbeiten - Doppelklick"},
        {"fr", "Trié en cliquant sur l'en-tête (comme dans Excel). Valeurs dans les cellules - copier/coller, clic droit. Modifier - double-clic"},
        {"it", "Ordinato facendo clic sull'intestazione (come in Excel). Valori nelle celle - copia/incolla, tasto destro del mouse. Modifica - doppio clic"},
        {"hi", "हेडर पर क्लिक करके क्रमबद्ध करें (Excel की तरह)। सेल में मान - कॉपी/पेस्ट, दायाँ माउस बटन। संपादित करें - डबल क्लिक"},
        {"pl", "Sortowane przez kliknięcie na nagłówku (jak w Excelu). Wartości w komórkach - kopiuj/wklej, prawy przycisk myszy. Edytuj - podwójne kliknięcie"},
        {"sr", "Sortira se klikom na zaglavlje (kao u Excelu). Vrednosti u ćelijama - kopiranje/nalepi, desni taster miša. Uređivanje - dvostruki klik"},
        {"es", "Ordenado haciendo clic en el encabezado (como en Excel). Valores en celdas - copiar/pegar, botón derecho del mouse. Editar - doble clic"},
        {"tr", "Başlığa tıklayarak sıralanır (Excel'deki gibi). Hücrelerdeki değerler - kopyala/yapıştır, sağ fare tuşu. Düzenle - çift tıklama"},
        {"vi", "Sắp xếp bằng cách nhấp vào tiêu đề (như trong Excel). Giá trị trong ô - sao chép/dán, chuột phải. Chỉnh sửa - nhấp đúp"}
        }

    ''' <summary>
    ''' Caption for Radio_GetIzLayouts, one of the two radio buttons that ApplyLanguage labels; the
    ''' other takes its text from RadioGetIzPlotConfigurations.
    ''' </summary>
    Private Shared ReadOnly RadioGetIzLayouts As New Dictionary(Of String, String) From {
        {"ru", "Вкладки Layouts"},
        {"en", "Layouts tabs"},
        {"zh-tw", "佈局頁籤"},
        {"cs", "Karty Layouts"},
        {"de", "Layouts-Registerkarten"},
        {"fr", "Onglets Layouts"},
        {"it", "Schede Layouts"},
        {"hi", "लेआउट टैब"},
        {"pl", "Karty Layouts"},
        {"sr", "Kartice Layouts"},
        {"es", "Pestañas Layouts"},
        {"tr", "Layouts sekmeleri"},
        {"vi", "Tab Layouts"}
        }

    ''' <summary>
    ''' Caption for Radio_GetIzPlotConfigurations, the second of the two radio buttons. Several
    ''' entries are much longer than their counterparts in RadioGetIzLayouts, so the control needs
    ''' room for the widest language.
    ''' </summary>
    Private Shared ReadOnly RadioGetIzPlotConfigurations As New Dictionary(Of String, String) From {
        {"ru", "Коллекции параметров настройки печати"},
        {"en", "Print settings configurations"},
        {"zh-tw", "列印設定配置"},
        {"cs", "Konfigurace nastavení tisku"},
        {"de", "Druckeinstellungskonfigurationen"},
        {"fr", "Configurations des paramètres d'impression"},
        {"it", "Configurazioni delle impostazioni di stampa"},
        {"hi", "प्रिंट सेटिंग्स कॉन्फ़िगरेशन"},
        {"pl", "Konfiguracje ustawień drukowania"},
        {"sr", "Konfiguracije podešavanja štampanja"},
        {"es", "Configuraciones de impresión"},
        {"tr", "Yazdırma ayarları konfigürasyonları"},
        {"vi", "Cấu hình cài đặt in"}
        }

    ''' <summary>
    ''' Caption for the Check_GetModel check box.
    ''' </summary>
    Private Shared ReadOnly CheckGetModel As New Dictionary(Of String, String) From {
        {"ru", "Модель"},
        {"en", "Model"},
        {"zh-tw", "模型"},
        {"cs", "Model"},
        {"de", "Modell"},
        {"fr", "Modèle"},
        {"it", "Modello"},
        {"hi", "मॉडल"},
        {"pl", "Model"},
        {"sr", "Model"},
        {"es", "Modelo"},
        {"tr", "Model"},
        {"vi", "Mô hình"}
        }

    ''' <summary>
    ''' Caption for the Check_GetLayouts check box. The same sheet idea appears in
    ''' CheckColSkritObjList and ColSkritObjList, but each table is separate, so wording is not
    ''' shared among them.
    ''' </summary>
    Private Shared ReadOnly CheckGetLayouts As New Dictionary(Of String, String) From {
        {"ru", "Листы"},
        {"en", "Sheets"},
        {"zh-tw", "圖紙"},
        {"cs", "Listy"},
        {"de", "Blätter"},
        {"fr", "Feuilles"},
        {"it", "Fogli"},
        {"hi", "शीट"},
        {"pl", "Arkusze"},
        {"sr", "Listovi"},
        {"es", "Hojas"},
        {"tr", "Sayfalar"},
        {"vi", "Trang"}
        }

    ''' <summary>
    ''' From here through CheckColDoc, each table captions one Check_Col* check box. Entry for entry
    ''' they repeat the matching Col* header tables further down, with one difference: CheckColDoc
    ''' reads "Document Name" where ColDocName reads "Document". The pairs are separate objects, so
    ''' a wording change in one must be copied by hand to the other. ColCheck, ColLayoutOrder,
    ''' ColLayoutName and ColErrorPrinter have no check-box counterpart.
    ''' </summary>
    Private Shared ReadOnly CheckColLayoutNewName As New Dictionary(Of String, String) From {
        {"ru", "Новое имя вкладки"},
        {"en", "New tab name"},
        {"zh-tw", "新頁籤名稱"},
        {"cs", "Nový název karty"},
        {"de", "Neuer Registerkartenname"},
        {"fr", "Nouveau nom d'onglet"},
        {"it", "Nuovo nome scheda"},
        {"hi", "नया टैब नाम"},
        {"pl", "Nowa nazwa karty"},
        {"sr", "Novi naziv kartice"},
        {"es", "Nuevo nombre de pestaña"},
        {"tr", "Yeni sekme adı"},
        {"vi", "Tên tab mới"}
        }

    ''' <summary>
    ''' Check-box caption for the printer column; the same text is held in ColPrinterName.
    ''' </summary>
    Private Shared ReadOnly CheckColPrinterName As New Dictionary(Of String, String) From {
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
    ''' Check-box caption for the paper column; the same text is held in ColPaperName.
    ''' </summary>
    Private Shared ReadOnly CheckColPaperName As New Dictionary(Of String, String) From {
        {"ru", "Бумага"},
        {"en", "Paper"},
        {"zh-tw", "紙張"},
        {"cs", "Papír"},
        {"de", "Papier"},
        {"fr", "Papier"},
        {"it", "Carta"},
        {"hi", "कागज़"},
        {"pl", "Papier"},
        {"sr", "Papir"},
        {"es", "Papel"},
        {"tr", "Kağıt"},
        {"vi", "Giấy"}
        }

    ''' <summary>
    ''' Check-box caption for the print-style column; the same text is held in ColPrintStil.
    ''' </summary>
    Private Shared ReadOnly CheckColPrintStil As New Dictionary(Of String, String) From {
        {"ru", "Стиль печати"},
        {"en", "Print style"},
        {"zh-tw", "列印樣式"},
        {"cs", "Styl tisku"},
        {"de", "Druckstil"},
        {"fr", "Style d'impression"},
        {"it", "Stile di stampa"},
        {"hi", "प्रिंट शैली"},
        {"pl", "Styl drukowania"},
        {"sr", "Stil štampanja"},
        {"es", "Estilo de impresión"},
        {"tr", "Yazdırma stili"},
        {"vi", "Kiểu in"}
        }

    ''' <summary>
    ''' Check-box caption for the print-area column; the same text is held in ColOblastPrint.
    ''' </summary>
    Private Shared ReadOnly CheckColOblastPrint As New Dictionary(Of String, String) From {
        {"ru", "Область печати"},
        {"en", "Print area"},
        {"zh-tw", "列印區域"},
        {"cs", "Oblast tisku"},
        {"de", "Druckbereich"},
        {"fr", "Zone d'impression"},
        {"it", "Area di stampa"},
        {"hi", "प्रिंट क्षेत्र"},
        {"pl", "Obszar drukowania"},
        {"sr", "Oblast štampanja"},
        {"es", "Área de impresión"},
        {"tr", "Yazdırma alanı"},
        {"vi", "Vùng in"}
        }

    ''' <summary>
    ''' Check-box caption for the orientation column; the same text is held in ColOrientation.
    ''' </summary>
    Private Shared ReadOnly CheckColOrientation As New Dictionary(Of String, String) From {
        {"ru", "Ориентация"},
        {"en", "Orientation"},
        {"zh-tw", "方向"},
        {"cs", "Orientace"},
        {"de", "Ausrichtung"},
        {"fr", "Orientation"},
        {"it", "Orientamento"},
        {"hi", "ओरिएंटेशन"},
        {"pl", "Orientacja"},
        {"sr", "Orijentacija"},
        {"es", "Orientación"},
        {"tr", "Yönlendirme"},
        {"vi", "Hướng"}
        }

    ''' <summary>
    ''' Check-box caption holding the flip wording; the same text is held in ColPerevorot.
    ''' </summary>
    Private Shared ReadOnly CheckColPerevorot As New Dictionary(Of String, String) From {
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
    ''' Check-box caption holding the centering wording; the same text is held in ColCentrovka.
    ''' </summary>
    Private Shared ReadOnly CheckColCentrovka As New Dictionary(Of String, String) From {
        {"ru", "Центрировать"},
        {"en", "Center"},
        {"zh-tw", "置中"},
        {"cs", "Vycentrovat"},
        {"de", "Zentrieren"},
        {"fr", "Centrer"},
        {"it", "Centra"},
        {"hi", "केंद्रित करें"},
        {"pl", "Wyśrodkuj"},
        {"sr", "Centrirati"},
        {"es", "Centrar"},
        {"tr", "Ortala"},
        {"vi", "Căn giữa"}
        }

    ''' <summary>
    ''' Check-box caption naming both units, mm and inch. It is only a caption: nothing in this
    ''' class converts or interprets values.
    ''' </summary>
    Private Shared ReadOnly CheckColEdinica As New Dictionary(Of String, String) From {
        {"ru", "Единицы мм/дюйм"},
        {"en", "Units mm/inch"},
        {"zh-tw", "單位 毫米/英寸"},
        {"cs", "Jednotky mm/palec"},
        {"de", "Einheiten mm/Zoll"},
        {"fr", "Unités mm/pouce"},
        {"it", "Unità mm/pollice"},
        {"hi", "इकाइयाँ मिमी/इंच"},
        {"pl", "Jednostki mm/cal"},
        {"sr", "Jedinice mm/inč"},
        {"es", "Unidades mm/pulgada"},
        {"tr", "Birimler mm/inç"},
        {"vi", "Đơn vị mm/inch"}
        }

    ''' <summary>
    ''' Check-box caption for the X offset column; the same text is held in ColSmechenieX.
    ''' </summary>
    Private Shared ReadOnly CheckColSmechenieX As New Dictionary(Of String, String) From {
        {"ru", "Смещение по X"},
        {"en", "Offset X"},
        {"zh-tw", "X 偏移"},
        {"cs", "Posun X"},
        {"de", "Versatz X"},
        {"fr", "Décalage X"},
        {"it", "Offset X"},
        {"hi", "X ऑफ़सेट"},
        {"pl", "Przesunięcie X"},
        {"sr", "Pomeraj X"},
        {"es", "Desplazamiento X"},
        {"tr", "X ofset"},
        {"vi", "Độ lệch X"}
        }

    ''' <summary>
    ''' Check-box caption for the Y offset column; the same text is held in ColSmechenieY.
    ''' </summary>
    Private Shared ReadOnly CheckColSmechenieY As New Dictionary(Of String, String) From {
        {"ru", "Смещение по Y"},
        {"en", "Offset Y"},
        {"zh-tw", "Y 偏移"},
        {"cs", "Posun Y"},
        {"de", "Versatz Y"},
        {"fr", "Décalage Y"},
        {"it", "Offset Y"},
        {"hi", "Y ऑफ़सेट"},
        {"pl", "Przesunięcie Y"},
        {"sr", "Pomeraj Y"},
        {"es", "Desplazamiento Y"},
        {"tr", "Y ofset"},
        {"vi", "Độ lệch Y"}
        }

    ''' <summary>
    ''' Check-box caption for the print-style consideration column; the same text is held in
    ''' ColUchetStilPrint.
    ''' </summary>
    Private Shared ReadOnly CheckColUchetStilPrint As New Dictionary(Of String, String) From {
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
    ''' Check-box caption for the hide-sheet-objects column; the same text is held in
    ''' ColSkritObjList.
    ''' </summary>
    Private Shared ReadOnly CheckColSkritObjList As New Dictionary(Of String, String) From {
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
    ''' Check-box caption for the document column. It is the one check-box text that differs from
    ''' its header table: "Document Name" here against "Document" in ColDocName.
    ''' </summary>
    Private Shared ReadOnly CheckColDoc As New Dictionary(Of String, String) From {
        {"ru", "Документ Имя"},
        {"en", "Document Name"},
        {"zh-tw", "文件名稱"},
        {"cs", "Název dokumentu"},
        {"de", "Dokumentenname"},
        {"fr", "Nom du document"},
        {"it", "Nome documento"},
        {"hi", "दस्तावेज़ नाम"},
        {"pl", "Nazwa dokumentu"},
        {"sr", "Naziv dokumenta"},
        {"es", "Nombre del documento"},
        {"tr", "Belge Adı"},
        {"vi", "Tên tài liệu"}
        }

    ''' <summary>
    ''' First of the grid-header tables. From here on, ApplyLanguage writes each table to a column's
    ''' HeaderText rather than to Text. The word is the same as TxtIzmenit, but in normal case.
    ''' </summary>
    Private Shared ReadOnly ColCheck As New Dictionary(Of String, String) From {
        {"ru", "Изменить"},
        {"en", "Change"},
        {"zh-tw", "變更"},
        {"cs", "Změnit"},
        {"de", "Ändern"},
        {"fr", "Modifier"},
        {"it", "Modifica"},
        {"hi", "बदलें"},
        {"pl", "Zmień"},
        {"sr", "Promeni"},
        {"es", "Cambiar"},
        {"tr", "Değiştir"},
        {"vi", "Thay đổi"}
        }

    ''' <summary>
    ''' Header for ColLayoutOrder; there is no check box for this column, so this is the only place
    ''' its name is translated.
    ''' </summary>
    Private Shared ReadOnly ColLayoutOrder As New Dictionary(Of String, String) From {
        {"ru", "Порядок вкладок"},
        {"en", "Tab order"},
        {"zh-tw", "頁籤順序"},
        {"cs", "Pořadí karet"},
        {"de", "Registerkartenreihenfolge"},
        {"fr", "Ordre des onglets"},
        {"it", "Ordine schede"},
        {"hi", "टैब क्रम"},
        {"pl", "Kolejność kart"},
        {"sr", "Redosled kartica"},
        {"es", "Orden de pestañas"},
        {"tr", "Sekme sırası"},
        {"vi", "Thứ tự tab"}
        }

    ''' <summary>
    ''' Header for ColLayoutName, the existing tab name; it also has no check-box counterpart.
    ''' </summary>
    Private Shared ReadOnly ColLayoutName As New Dictionary(Of String, String) From {
        {"ru", "Имя вкладки"},
        {"en", "Tab name"},
        {"zh-tw", "頁籤名稱"},
        {"cs", "Název karty"},
        {"de", "Registerkartenname"},
        {"fr", "Nom de l'onglet"},
        {"it", "Nome scheda"},
        {"hi", "टैब नाम"},
        {"pl", "Nazwa karty"},
        {"sr", "Naziv kartice"},
        {"es", "Nombre de pestaña"},
        {"tr", "Sekme adı"},
        {"vi", "Tên tab"}
        }

    ''' <summary>
    ''' Header for ColLayoutNewName; identical in every language to CheckColLayoutNewName, kept as a
    ''' separate table.
    ''' </summary>
    Private Shared ReadOnly ColLayoutNewName As New Dictionary(Of String, String) From {
        {"ru", "Новое имя вкладки"},
        {"en", "New tab name"},
        {"zh-tw", "新頁籤名稱"},
        {"cs", "Nový název karty"},
        {"de", "Neuer Registerkartenname"},
        {"fr", "Nouveau nom d'onglet"},
        {"it", "Nuovo nome scheda"},
        {"hi", "नया टैब नाम"},
        {"pl", "Nowa nazwa karty"},
        {"sr", "Novi naziv kartice"},
        {"es", "Nuevo nombre de pestaña"},
        {"tr", "Yeni sekme adı"},
        {"vi", "Tên tab mới"}
        }

    ''' <summary>
    ''' Header for ColErrorPrinter, holding only a generic word for error in each language; no check
    ''' box is captioned from it.
    ''' </summary>
    Private Shared ReadOnly ColErrorPrinter As New Dictionary(Of String, String) From {
        {"ru", "Ошибка"},
        {"en", "Error"},
        {"zh-tw", "錯誤"},
        {"cs", "Chyba"},
        {"de", "Fehler"},
        {"fr", "Erreur"},
        {"it", "Errore"},
        {"hi", "त्रुटि"},
        {"pl", "Błąd"},
        {"sr", "Greška"},
        {"es", "Error"},
        {"tr", "Hata"},
        {"vi", "Lỗi"}
        }

    ''' <summary>
    ''' Header for ColPrinterName; matches CheckColPrinterName.
    ''' </summary>
    Private Shared ReadOnly ColPrinterName As New Dictionary(Of String, String) From {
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
    ''' Header for ColPaperName; matches CheckColPaperName.
    ''' </summary>
    Private Shared ReadOnly ColPaperName As New Dictionary(Of String, String) From {
        {"ru", "Бумага"},
        {"en", "Paper"},
        {"zh-tw", "紙張"},
        {"cs", "Papír"},
        {"de", "Papier"},
        {"fr", "Papier"},
        {"it", "Carta"},
        {"hi", "कागज़"},
        {"pl", "Papier"},
        {"sr", "Papir"},
        {"es", "Papel"},
        {"tr", "Kağıt"},
        {"vi", "Giấy"}
        }

    ''' <summary>
    ''' Header for ColPrintStil; matches CheckColPrintStil.
    ''' </summary>
    Private Shared ReadOnly ColPrintStil As New Dictionary(Of String, String) From {
        {"ru", "Стиль печати"},
        {"en", "Print style"},
        {"zh-tw", "列印樣式"},
        {"cs", "Styl tisku"},
        {"de", "Druckstil"},
        {"fr", "Style d'impression"},
        {"it", "Stile di stampa"},
        {"hi", "प्रिंट शैली"},
        {"pl", "Styl drukowania"},
        {"sr", "Stil štampanja"},
        {"es", "Estilo de impresión"},
        {"tr", "Yazdırma stili"},
        {"vi", "Kiểu in"}
        }

    ''' <summary>
    ''' Header for ColOblastPrint; matches CheckColOblastPrint.
    ''' </summary>
    Private Shared ReadOnly ColOblastPrint As New Dictionary(Of String, String) From {
        {"ru", "Область печати"},
        {"en", "Print area"},
        {"zh-tw", "列印區域"},
        {"cs", "Oblast tisku"},
        {"de", "Druckbereich"},
        {"fr", "Zone d'impression"},
        {"it", "Area di stampa"},
        {"hi", "प्रिंट क्षेत्र"},
        {"pl", "Obszar drukowania"},
        {"sr", "Oblast štampanja"},
        {"es", "Área de impresión"},
        {"tr", "Yazdırma alanı"},
        {"vi", "Vùng in"}
        }

    ''' <summary>
    ''' Header for ColOrientation; matches CheckColOrientation.
    ''' </summary>
    Private Shared ReadOnly ColOrientation As New Dictionary(Of String, String) From {
        {"ru", "Ориентация"},
        {"en", "Orientation"},
        {"zh-tw", "方向"},
        {"cs", "Orientace"},
        {"de", "Ausrichtung"},
        {"fr", "Orientation"},
        {"it", "Orientamento"},
        {"hi", "ओरिएंटेशन"},
        {"pl", "Orientacja"},
        {"sr", "Orijentacija"},
        {"es", "Orientación"},
        {"tr", "Yönlendirme"},
        {"vi", "Hướng"}
        }

    ''' <summary>
    ''' Header for ColPerevorot; matches CheckColPerevorot.
    ''' </summary>
    Private Shared ReadOnly ColPerevorot As New Dictionary(Of String, String) From {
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
    ''' Header for ColCentrovka; matches CheckColCentrovka.
    ''' </summary>
    Private Shared ReadOnly ColCentrovka As New Dictionary(Of String, String) From {
        {"ru", "Центрировать"},
        {"en", "Center"},
        {"zh-tw", "置中"},
        {"cs", "Vycentrovat"},
        {"de", "Zentrieren"},
        {"fr", "Centrer"},
        {"it", "Centra"},
        {"hi", "केंद्रित करें"},
        {"pl", "Wyśrodkuj"},
        {"sr", "Centrirati"},
        {"es", "Centrar"},
        {"tr", "Ortala"},
        {"vi", "Căn giữa"}
        }

    ''' <summary>
    ''' Header for ColEdinica; like its check-box twin it is a caption only.
    ''' </summary>
    Private Shared ReadOnly ColEdinica As New Dictionary(Of String, String) From {
        {"ru", "Единицы мм/дюйм"},
        {"en", "Units mm/inch"},
        {"zh-tw", "單位 毫米/英寸"},
        {"cs", "Jednotky mm/palec"},
        {"de", "Einheiten mm/Zoll"},
        {"fr", "Unités mm/pouce"},
        {"it", "Unità mm/pollice"},
        {"hi", "इकाइयाँ मिमी/इंच"},
        {"pl", "Jednostki mm/cal"},
        {"sr", "Jedinice mm/inč"},
        {"es", "Unidades mm/pulgada"},
        {"tr", "Birimler mm/inç"},
        {"vi", "Đơn vị mm/inch"}
        }

    ''' <summary>
    ''' Header for ColSmechenieX; matches CheckColSmechenieX.
    ''' </summary>
    Private Shared ReadOnly ColSmechenieX As New Dictionary(Of String, String) From {
        {"ru", "Смещение по X"},
        {"en", "Offset X"},
        {"zh-tw", "X 偏移"},
        {"cs", "Posun X"},
        {"de", "Versatz X"},
        {"fr", "Décalage X"},
        {"it", "Offset X"},
        {"hi", "X ऑफ़सेट"},
        {"pl", "Przesunięcie X"},
        {"sr", "Pomeraj X"},
        {"es", "Desplazamiento X"},
        {"tr", "X ofset"},
        {"vi", "Độ lệch X"}
        }

    ''' <summary>
    ''' Header for ColSmechenieY; matches CheckColSmechenieY.
    ''' </summary>
    Private Shared ReadOnly ColSmechenieY As New Dictionary(Of String, String) From {
        {"ru", "Смещение по Y"},
        {"en", "Offset Y"},
        {"zh-tw", "Y 偏移"},
        {"cs", "Posun Y"},
        {"de", "Versatz Y"},
        {"fr", "Décalage Y"},
        {"it", "Offset Y"},
        {"hi", "Y ऑफ़सेट"},
        {"pl", "Przesunięcie Y"},
        {"sr", "Pomeraj Y"},
        {"es", "Desplazamiento Y"},
        {"tr", "Y ofset"},
        {"vi", "Độ lệch Y"}
        }

    ''' <summary>
    ''' Header for ColUchetStilPrint; among the longest headers, which matters if the column width
    ''' is fixed.
    ''' </summary>
    Private Shared ReadOnly ColUchetStilPrint As New Dictionary(Of String, String) From {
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
    ''' Header for ColSkritObjList; matches CheckColSkritObjList.
    ''' </summary>
    Private Shared ReadOnly ColSkritObjList As New Dictionary(Of String, String) From {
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
    ''' Header for ColDocName; shorter than the CheckColDoc caption for the same column.
    ''' </summary>
    Private Shared ReadOnly ColDocName As New Dictionary(Of String, String) From {
        {"ru", "Документ"},
        {"en", "Document"},
        {"zh-tw", "文件"},
        {"cs", "Dokument"},
        {"de", "Dokument"},
        {"fr", "Document"},
        {"it", "Documento"},
        {"hi", "दस्तावेज़"},
        {"pl", "Dokument"},
        {"sr", "Dokument"},
        {"es", "Documento"},
        {"tr", "Belge"},
        {"vi", "Tài liệu"}
        }

    ''' <summary>
    ''' Text for the Copy item of the grid's right-click menu, the copy/paste that the TxtSort hint
    ''' mentions.
    ''' </summary>
    Private Shared ReadOnly MenuButtonCopy As New Dictionary(Of String, String) From {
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
    ''' Text for the Paste item of the same menu.
    ''' </summary>
    Private Shared ReadOnly MenuButtonPaste As New Dictionary(Of String, String) From {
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
    ''' Relabels every localized element of the given form in one pass, one assignment per control,
    ''' each drawing on one table above. The form's controls must already exist when this runs. It
    ''' only assigns text, so calling it again with another code simply overwrites the captions, and
    ''' the last call wins. A Nothing form returns at once without touching anything.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempPropLayouts, ByVal LangCode As String)
        ' Any failing assignment, such as a control reference that is Nothing, is skipped, and
        ' execution continues with the next line. One missing control therefore leaves only its
        ' own caption unchanged, and the caller is told nothing.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercased with the invariant culture so that keys match whatever casing the caller
        ' used, without depending on the machine's culture. Under a Turkish culture, for example,
        ' "HI" would lower to a dotless i and miss "hi". Region-qualified codes are not trimmed:
        ' "en-US" becomes "en-us", finds no key and falls back to Russian, not English. A Nothing
        ' LangCode throws here; the error is skipped, Lang stays Nothing, and every lookup then
        ' falls back to Russian.
        Dim Lang = LangCode.ToLowerInvariant()

        ' Window caption first; the lines after it follow the same one-table-per-control pattern.
        ' A new localized control needs both a table above and an assignment line here, or it
        ' keeps its designer text.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.Button_GetActiveDrawing.Text = GetTranslation(ButtonGetActiveDrawing, Lang)
        ActiveForm.Button_GetAllDrawing.Text = GetTranslation(ButtonGetAllDrawing, Lang)
        ActiveForm.Button_AllByPerviRow.Text = GetTranslation(ButtonAllByPerviRow, Lang)
        ActiveForm.Button_Sort.Text = GetTranslation(ButtonSort, Lang)
        ActiveForm.Button_DeleteCheck.Text = GetTranslation(ButtonDeleteCheck, Lang)
        ' From here the thirteen Check/All button pairs, one pair per property column, all reuse
        ' the same two tables, ButtonCheck and ButtonAll.
        ActiveForm.Button_LayoutNewNameCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_LayoutNewNameAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_PrinterNameCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_PrinterNameAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_PaperNameCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_PaperNameAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_PrintStilCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_PrintStilAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_OblastPrintCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_OblastPrintAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_OrientationCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_OrientationAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_PerevorotCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_PerevorotAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_CentrovkaCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_CentrovkaAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_EdinicaCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_EdinicaAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_SmechenieXCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_SmechenieXAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_SmechenieYCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_SmechenieYAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_UchetStilPrintCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_UchetStilPrintAll.Text = GetTranslation(ButtonAll, Lang)
        ActiveForm.Button_SkritObjListCheck.Text = GetTranslation(ButtonCheck, Lang)
        ActiveForm.Button_SkritObjListAll.Text = GetTranslation(ButtonAll, Lang)

        ' The three TXT_ controls each take text from their own table; TXT_Sort receives the long
        ' usage hint.
        ActiveForm.TXT_ShowCol.Text = GetTranslation(TxtShowCol, Lang)
        ActiveForm.TXT_Izmenit.Text = GetTranslation(TxtIzmenit, Lang)
        ActiveForm.TXT_Sort.Text = GetTranslation(TxtSort, Lang)

        ' The two radio buttons and the two check boxes each take their caption from their own
        ' table.
        ActiveForm.Radio_GetIzLayouts.Text = GetTranslation(RadioGetIzLayouts, Lang)
        ActiveForm.Radio_GetIzPlotConfigurations.Text = GetTranslation(RadioGetIzPlotConfigurations, Lang)
        ActiveForm.Check_GetModel.Text = GetTranslation(CheckGetModel, Lang)
        ActiveForm.Check_GetLayouts.Text = GetTranslation(CheckGetLayouts, Lang)

        ' Check-box captions follow the same column order as the header assignments below, leaving
        ' out the four columns that have no check box.
        ActiveForm.Check_ColLayoutNewName.Text = GetTranslation(CheckColLayoutNewName, Lang)
        ActiveForm.Check_ColPrinterName.Text = GetTranslation(CheckColPrinterName, Lang)
        ActiveForm.Check_ColPaperName.Text = GetTranslation(CheckColPaperName, Lang)
        ActiveForm.Check_ColPrintStil.Text = GetTranslation(CheckColPrintStil, Lang)
        ActiveForm.Check_ColOblastPrint.Text = GetTranslation(CheckColOblastPrint, Lang)
        ActiveForm.Check_ColOrientation.Text = GetTranslation(CheckColOrientation, Lang)
        ActiveForm.Check_ColPerevorot.Text = GetTranslation(CheckColPerevorot, Lang)
        ActiveForm.Check_ColCentrovka.Text = GetTranslation(CheckColCentrovka, Lang)
        ActiveForm.Check_ColEdinica.Text = GetTranslation(CheckColEdinica, Lang)
        ActiveForm.Check_ColSmechenieX.Text = GetTranslation(CheckColSmechenieX, Lang)
        ActiveForm.Check_ColSmechenieY.Text = GetTranslation(CheckColSmechenieY, Lang)
        ActiveForm.Check_ColUchetStilPrint.Text = GetTranslation(CheckColUchetStilPrint, Lang)
        ActiveForm.Check_ColSkritObjList.Text = GetTranslation(CheckColSkritObjList, Lang)
        ActiveForm.Check_ColDoc.Text = GetTranslation(CheckColDoc, Lang)

        ' Headers are written to HeaderText. Field and column share names here: inside this Shared
        ' method an unqualified ColCheck is the dictionary field, while ActiveForm.ColCheck is the
        ' form's column, so each line pairs them unambiguously.
        ActiveForm.ColCheck.HeaderText = GetTranslation(ColCheck, Lang)
        ActiveForm.ColLayoutOrder.HeaderText = GetTranslation(ColLayoutOrder, Lang)
        ActiveForm.ColLayoutName.HeaderText = GetTranslation(ColLayoutName, Lang)
        ActiveForm.ColLayoutNewName.HeaderText = GetTranslation(ColLayoutNewName, Lang)
        ActiveForm.ColErrorPrinter.HeaderText = GetTranslation(ColErrorPrinter, Lang)
        ActiveForm.ColPrinterName.HeaderText = GetTranslation(ColPrinterName, Lang)
        ActiveForm.ColPaperName.HeaderText = GetTranslation(ColPaperName, Lang)
        ActiveForm.ColPrintStil.HeaderText = GetTranslation(ColPrintStil, Lang)
        ActiveForm.ColOblastPrint.HeaderText = GetTranslation(ColOblastPrint, Lang)
        ActiveForm.ColOrientation.HeaderText = GetTranslation(ColOrientation, Lang)
        ActiveForm.ColPerevorot.HeaderText = GetTranslation(ColPerevorot, Lang)
        ActiveForm.ColCentrovka.HeaderText = GetTranslation(ColCentrovka, Lang)
        ActiveForm.ColEdinica.HeaderText = GetTranslation(ColEdinica, Lang)
        ActiveForm.ColSmechenieX.HeaderText = GetTranslation(ColSmechenieX, Lang)
        ActiveForm.ColSmechenieY.HeaderText = GetTranslation(ColSmechenieY, Lang)
        ActiveForm.ColUchetStilPrint.HeaderText = GetTranslation(ColUchetStilPrint, Lang)
        ActiveForm.ColSkritObjList.HeaderText = GetTranslation(ColSkritObjList, Lang)
        ActiveForm.ColDocName.HeaderText = GetTranslation(ColDocName, Lang)

        ' Both context-menu items are set last; if they fail, every caption above has already been
        ' written.
        ActiveForm.Menu_ButtonCopy.Text = GetTranslation(MenuButtonCopy, Lang)
        ActiveForm.Menu_ButtonPaste.Text = GetTranslation(MenuButtonPaste, Lang)

    End Sub

    ''' <summary>
    ''' Resolves one caption with a four-step fallback: the exact code, then "ru", then the first
    ''' stored value, then an empty string. For example, "de" returns the German entry, while "pt",
    ''' which has no key, returns the Russian one. The code must already be lowercase, because the
    ''' lookup is case-sensitive.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' Keeps lookup errors inside this function. A Nothing LangCode makes ContainsKey throw,
        ' and execution then resumes at the Russian fallback on the following line.
        On Error Resume Next
        ' ApplyLanguage passes only initialized shared tables, so this branch is not taken from
        ' there.
        If Dictionary Is Nothing Then Return String.Empty
        ' Exact, case-sensitive match on the code: "de" matches, but "de-de" does not and falls
        ' through to Russian.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback for any missing or unrecognized code. Every table in this class
        ' has a "ru" entry, so lookups from ApplyLanguage end here at worst and never reach the
        ' lines below.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only for a non-empty table that lacks both the requested code and "ru"; it
        ' returns whichever value the dictionary's enumeration yields first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' Only for an empty table. The caller assigns the result, so that control's caption
        ' becomes blank instead of keeping its previous text.
        Return String.Empty
    End Function

End Class
