''' <summary>
''' Holds the wizard texts as one table per control, keyed by lowercase language code, and applies
''' them to FormTempStartHelp. Every table carries the same thirteen codes. If a code is missing
''' from one table, that single label shows in Russian while the rest stay in the chosen language. A
''' new language therefore needs an entry in every table.
''' </summary>
Public Class FormTempStartHelpLang

    ''' <summary>
    ''' Shared and ReadOnly: built once for the type and used by every wizard window. ReadOnly fixes
    ''' only the reference. The contents could still be changed, and any change would show in every
    ''' window.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Помощник первого запуска"},
        {"en", "First Launch Helper"},
        {"zh-tw", "首次啟動助手"},
        {"cs", "Průvodce prvním spuštěním"},
        {"de", "Assistent für den ersten Start"},
        {"fr", "Assistant de premier lancement"},
        {"it", "Assistente primo avvio"},
        {"hi", "पहली बार चलाने में सहायक"},
        {"pl", "Asystent pierwszego uruchomienia"},
        {"sr", "Pomoćnik za prvo pokretanje"},
        {"es", "Asistente de primer inicio"},
        {"tr", "İlk Başlangıç Yardımcısı"},
        {"vi", "Trợ giúp lần chạy đầu tiên"}}

    ''' <summary>
    ''' Values may repeat across languages; only the codes must be unique.
    ''' </summary>
    Private Shared ReadOnly ButtonBack As New Dictionary(Of String, String) From {
        {"ru", "Назад"},
        {"en", "Back"},
        {"zh-tw", "返回"},
        {"cs", "Zpět"},
        {"de", "Zurück"},
        {"fr", "Retour"},
        {"it", "Indietro"},
        {"hi", "पीछे"},
        {"pl", "Wstecz"},
        {"sr", "Nazad"},
        {"es", "Atrás"},
        {"tr", "Geri"},
        {"vi", "Quay lại"}}

    ''' <summary>
    ''' Read only by ApplyLanguage, for Button_Next. The same word is set whatever step the wizard
    ''' is on, because this class never looks at the current step. For "it" the button reads
    ''' "Avanti".
    ''' </summary>
    Private Shared ReadOnly ButtonNext As New Dictionary(Of String, String) From {
        {"ru", "Далее"},
        {"en", "Next"},
        {"zh-tw", "下一步"},
        {"cs", "Další"},
        {"de", "Weiter"},
        {"fr", "Suivant"},
        {"it", "Avanti"},
        {"hi", "आगे"},
        {"pl", "Dalej"},
        {"sr", "Dalje"},
        {"es", "Siguiente"},
        {"tr", "İleri"},
        {"vi", "Tiếp theo"}}

    ''' <summary>
    ''' Supplies only the caption of Check_ShowStart. Nothing in this class reads or writes the
    ''' box's checked state, so switching language leaves the user's choice as it was.
    ''' </summary>
    Private Shared ReadOnly CheckShowStart As New Dictionary(Of String, String) From {
        {"ru", "Показывать при старте"},
        {"en", "Show at startup"},
        {"zh-tw", "啟動時顯示"},
        {"cs", "Zobrazit při spuštění"},
        {"de", "Beim Start anzeigen"},
        {"fr", "Afficher au démarrage"},
        {"it", "Mostra all'avvio"},
        {"hi", "स्टार्टअप पर दिखाएँ"},
        {"pl", "Pokaż przy starcie"},
        {"sr", "Prikaži pri pokretanju"},
        {"es", "Mostrar al inicio"},
        {"tr", "Başlangıçta göster"},
        {"vi", "Hiển thị khi khởi động"}}

    ''' <summary>
    ''' The total "of 3" is written into each of the three step tables. Adding or removing a wizard
    ''' step means editing TxtStep1, TxtStep2 and TxtStep3 in all thirteen languages.
    ''' </summary>
    Private Shared ReadOnly TxtStep1 As New Dictionary(Of String, String) From {
        {"ru", "Шаг 1 из 3"},
        {"en", "Step 1 of 3"},
        {"zh-tw", "步驟 1/3"},
        {"cs", "Krok 1 ze 3"},
        {"de", "Schritt 1 von 3"},
        {"fr", "Étape 1 sur 3"},
        {"it", "Passo 1 di 3"},
        {"hi", "चरण 1/3"},
        {"pl", "Krok 1 z 3"},
        {"sr", "Korak 1 od 3"},
        {"es", "Paso 1 de 3"},
        {"tr", "Adım 1/3"},
        {"vi", "Bước 1/3"}}

    ''' <summary>
    ''' The "1. " prefix is literal text in each value, not a counter. Moving this item, or
    ''' inserting one before it, means rewriting the numbers inside all thirteen strings of this
    ''' table and of the later numbered step 1 tables.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t1 As New Dictionary(Of String, String) From {
        {"ru", "1. Открыть чертеж в CAD"},
        {"en", "1. Open a drawing in CAD"},
        {"zh-tw", "1. 在 CAD 中開啟圖面"},
        {"cs", "1. Otevřete výkres v CAD"},
        {"de", "1. Öffnen Sie eine Zeichnung in CAD"},
        {"fr", "1. Ouvrez un dessin dans CAD"},
        {"it", "1. Apri un disegno in CAD"},
        {"hi", "1. CAD में एक ड्राइंग खोलें"},
        {"pl", "1. Otwórz rysunek w CAD"},
        {"sr", "1. Otvorite crtež u CAD-u"},
        {"es", "1. Abra un dibujo en CAD"},
        {"tr", "1. CAD'de bir çizim açın"},
        {"vi", "1. Mở bản vẽ trong CAD"}}

    ''' <summary>
    ''' The "outer lines" wording recurs in TxtStep1t3, TxtStep1t4, TxtStep1t5, TxtStep3t3 and
    ''' TxtStep3t4. No shared term is used, so changing the terminology for one language means
    ''' editing that language in each of those tables.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t2 As New Dictionary(Of String, String) From {
        {"ru", "2. Найти один из ваших форматов (внешних линий)"},
        {"en", "2. Find one of your formats (outer lines)"},
        {"zh-tw", "2. 找到您的格式之一（外框線）"},
        {"cs", "2. Najděte jeden z vašich formátů (vnějších čar)"},
        {"de", "2. Finden Sie eines Ihrer Formate (Außenlinien)"},
        {"fr", "2. Trouvez l'un de vos formats (lignes extérieures)"},
        {"it", "2. Trova uno dei tuoi formati (linee esterne)"},
        {"hi", "2. अपना एक प्रारूप (बाहरी रेखाएँ) खोजें"},
        {"pl", "2. Znajdź jeden ze swoich formatów (linie zewnętrzne)"},
        {"sr", "2. Pronađite jedan od vaših formata (spoljne linije)"},
        {"es", "2. Encuentre uno de sus formatos (líneas exteriores)"},
        {"tr", "2. Formatlarınızdan birini bulun (dış çizgiler)"},
        {"vi", "2. Tìm một trong các định dạng của bạn (đường bên ngoài)"}}

    ''' <summary>
    ''' The space before "!" and the Spanish opening "¡" live in the strings themselves. Neither
    ''' ApplyLanguage nor GetTranslation adds, trims or rewrites characters, so labels show these
    ''' values exactly as stored.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t3 As New Dictionary(Of String, String) From {
        {"ru", "3. Выделить внешнюю линию формата. Только самую крайнюю линию !"},
        {"en", "3. Select the outer line of the format. Only the outermost line !"},
        {"zh-tw", "3. 選取格式的外框線。僅最外側的線 !"},
        {"cs", "3. Vyberte vnější čáru formátu. Pouze nejkrajnější čáru !"},
        {"de", "3. Wählen Sie die äußere Linie des Formats. Nur die äußerste Linie !"},
        {"fr", "3. Sélectionnez la ligne extérieure du format. Seulement la ligne la plus extérieure !"},
        {"it", "3. Seleziona la linea esterna del formato. Solo la linea più esterna !"},
        {"hi", "3. प्रारूप की बाहरी रेखा चुनें। केवल सबसे बाहरी रेखा !"},
        {"pl", "3. Wybierz zewnętrzną linię formatu. Tylko najbardziej zewnętrzną linię !"},
        {"sr", "3. Izaberite spoljnu liniju formata. Samo najkrajniju liniju !"},
        {"es", "3. Seleccione la línea exterior del formato. ¡Solo la línea más exterior !"},
        {"tr", "3. Formatın dış çizgisini seçin. Yalnızca en dıştaki çizgi !"},
        {"vi", "3. Chọn đường bên ngoài của định dạng. Chỉ đường ngoài cùng !"}}

    ''' <summary>
    ''' Each value ends with " :", which leads into the five option tables that follow. The colon is
    ''' part of the string, so dropping or moving those options also calls for editing this text in
    ''' every language.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t4 As New Dictionary(Of String, String) From {
        {"ru", "4. В свойствах определить каким методом создан формат (внешняя линия) :"},
        {"en", "4. In properties determine by which method the format (outer line) was created :"},
        {"zh-tw", "4. 在屬性中確定格式（外框線）是透過哪種方法建立的 :"},
        {"cs", "4. Ve vlastnostech určete, jakou metodou byl formát (vnější čára) vytvořen :"},
        {"de", "4. Bestimmen Sie in den Eigenschaften, mit welcher Methode das Format (Außenlinie) erstellt wurde :"},
        {"fr", "4. Dans les propriétés, déterminez par quelle méthode le format (ligne extérieure) a été créé :"},
        {"it", "4. Nelle proprietà determina con quale metodo è stato creato il formato (linea esterna) :"},
        {"hi", "4. गुणों में निर्धारित करें कि प्रारूप (बाहरी रेखा) किस विधि द्वारा बनाया गया था :"},
        {"pl", "4. We właściwościach określ, jaką metodą utworzono format (linia zewnętrzna) :"},
        {"sr", "4. U svojstvima odredite kojom metodom je format (spoljna linija) kreiran :"},
        {"es", "4. En las propiedades, determine con qué método se creó el formato (línea exterior) :"},
        {"tr", "4. Özelliklerde formatın (dış çizgi) hangi yöntemle oluşturulduğunu belirleyin :"},
        {"vi", "4. Trong thuộc tính, xác định định dạng (đường bên ngoài) được tạo bằng phương pháp nào :"}}

    ''' <summary>
    ''' The list letter is part of each string, not added by code. Russian keeps Cyrillic а to д
    ''' while the others use a to e, so TxtStep1t41 to TxtStep1t45 must keep this order and the
    ''' labels they feed.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t41 As New Dictionary(Of String, String) From {
        {"ru", "а. Полилиния"},
        {"en", "a. Polyline"},
        {"zh-tw", "a. 聚合線"},
        {"cs", "a. Křivka"},
        {"de", "a. Polylinie"},
        {"fr", "a. Polyligne"},
        {"it", "a. Polilinea"},
        {"hi", "a. पॉलीलाइन"},
        {"pl", "a. Polilinia"},
        {"sr", "a. Polilinija"},
        {"es", "a. Polilínea"},
        {"tr", "a. Poliline"},
        {"vi", "a. Đa tuyến"}}

    ''' <summary>
    ''' "en" and "fr" hold the same text, "b. Segments", yet each needs its own key. Lookup is by
    ''' exact code, so without the "fr" entry a French wizard would show the Russian "б. Отрезки" on
    ''' this one label.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t42 As New Dictionary(Of String, String) From {
        {"ru", "б. Отрезки"},
        {"en", "b. Segments"},
        {"zh-tw", "b. 線段"},
        {"cs", "b. Úsečky"},
        {"de", "b. Segmente"},
        {"fr", "b. Segments"},
        {"it", "b. Segmenti"},
        {"hi", "b. सेगमेंट"},
        {"pl", "b. Odcinki"},
        {"sr", "b. Segmenti"},
        {"es", "b. Segmentos"},
        {"tr", "b. Segmentler"},
        {"vi", "b. Đoạn thẳng"}}

    ''' <summary>
    ''' в is the third letter of the Russian alphabet after а and б, so the Russian list runs in
    ''' step with the a, b, c used by the other twelve codes.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t43 As New Dictionary(Of String, String) From {
        {"ru", "в. Блок"},
        {"en", "c. Block"},
        {"zh-tw", "c. 圖塊"},
        {"cs", "c. Blok"},
        {"de", "c. Block"},
        {"fr", "c. Bloc"},
        {"it", "c. Blocco"},
        {"hi", "c. ब्लॉक"},
        {"pl", "c. Blok"},
        {"sr", "c. Blok"},
        {"es", "c. Bloque"},
        {"tr", "c. Blok"},
        {"vi", "c. Khối"}}

    ''' <summary>
    ''' Several languages share the same value here. The Dictionary allows that, since only keys
    ''' must be unique.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t44 As New Dictionary(Of String, String) From {
        {"ru", "г. Вьюпорт (видовой экран)"},
        {"en", "d. Viewport"},
        {"zh-tw", "d. 視埠"},
        {"cs", "d. Výřez"},
        {"de", "d. Viewport"},
        {"fr", "d. Viewport"},
        {"it", "d. Viewport"},
        {"hi", "d. व्यूपोर्ट"},
        {"pl", "d. Viewport"},
        {"sr", "d. Vjuport"},
        {"es", "d. Viewport"},
        {"tr", "d. Görünüm penceresi"},
        {"vi", "d. Viewport"}}

    ''' <summary>
    ''' SPDS is kept as the same abbreviation in every language.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t45 As New Dictionary(Of String, String) From {
        {"ru", "д. Формат СПДС"},
        {"en", "e. SPDS format"},
        {"zh-tw", "e. SPDS 格式"},
        {"cs", "e. SPDS formát"},
        {"de", "e. SPDS-Format"},
        {"fr", "e. Format SPDS"},
        {"it", "e. Formato SPDS"},
        {"hi", "e. SPDS प्रारूप"},
        {"pl", "e. Format SPDS"},
        {"sr", "e. SPDS format"},
        {"es", "e. Formato SPDS"},
        {"tr", "e. SPDS formatı"},
        {"vi", "e. Định dạng SPDS"}}

    ''' <summary>
    ''' The program name Revers stays untranslated in every entry.
    ''' </summary>
    Private Shared ReadOnly TxtStep1t5 As New Dictionary(Of String, String) From {
        {"ru", "5. В окне программы Реверс отметить галочкой - как создан формат (внешняя линия)"},
        {"en", "5. In the Revers program window, check the box - how the format (outer line) was created"},
        {"zh-tw", "5. 在 Revers 程式視窗中勾選 - 格式（外框線）是如何建立的"},
        {"cs", "5. V okně programu Revers zaškrtněte - jak byl formát (vnější čára) vytvořen"},
        {"de", "5. Aktivieren Sie im Revers-Programmfenster das Kontrollkästchen - wie das Format (Außenlinie) erstellt wurde"},
        {"fr", "5. Dans la fenêtre du programme Revers, cochez la case - comment le format (ligne extérieure) a été créé"},
        {"it", "5. Nella finestra del programma Revers, spunta la casella - come è stato creato il formato (linea esterna)"},
        {"hi", "5. Revers प्रोग्राम विंडो में, बॉक्स चेक करें - प्रारूप (बाहरी रेखा) कैसे बनाया गया था"},
        {"pl", "5. W oknie programu Revers zaznacz pole - jak został utworzony format (linia zewnętrzna)"},
        {"sr", "5. U prozoru programa Revers označite polje - kako je format (spoljna linija) kreiran"},
        {"es", "5. En la ventana del programa Revers, marque la casilla - cómo se creó el formato (línea exterior)"},
        {"tr", "5. Revers programı penceresinde, formatın (dış çizgi) nasıl oluşturulduğunu işaretleyin"},
        {"vi", "5. Trong cửa sổ chương trình Revers, đánh dấu vào ô - định dạng (đường bên ngoài) được tạo như thế nào"}}

    ''' <summary>
    ''' Unlike its neighbours, this note carries no number or letter. Its length varies a great deal
    ''' between languages. This class sets only Text, never size or wrapping, so whether the whole
    ''' note fits is not decided here.
    ''' </summary>
    Private Shared ReadOnly TxtStep1tv As New Dictionary(Of String, String) From {
        {"ru", "Внимание - не требуется отмечать все, это повлечёт выполнение не нужных действий и увеличение времени обработки. Указывайте только то, что вы используете."},
        {"en", "Attention - it is not necessary to check all boxes, this will cause unnecessary actions and increase processing time. Specify only what you use."},
        {"zh-tw", "注意 - 不需要勾選所有選項，這將導致不必要的動作並增加處理時間。只指定您使用的項目。"},
        {"cs", "Pozor - není nutné zaškrtávat vše, způsobí to zbytečné akce a prodlouží dobu zpracování. Uveďte pouze to, co používáte."},
        {"de", "Achtung - es ist nicht erforderlich, alle Felder anzukreuzen, dies führt zu unnötigen Aktionen und verlängerter Verarbeitungszeit. Geben Sie nur an, was Sie verwenden."},
        {"fr", "Attention - il n'est pas nécessaire de cocher toutes les cases, cela entraînera des actions inutiles et augmentera le temps de traitement. Indiquez uniquement ce que vous utilisez."},
        {"it", "Attenzione - non è necessario spuntare tutte le caselle, ciò comporterà azioni inutili e aumenterà i tempi di elaborazione. Specifica solo ciò che usi."},
        {"hi", "सावधानी - सभी बक्सों को चेक करना आवश्यक नहीं है, इससे अनावश्यक क्रियाएँ होंगी और प्रसंस्करण समय बढ़ेगा। केवल वही निर्दिष्ट करें जो आप उपयोग करते हैं।"},
        {"pl", "Uwaga - nie trzeba zaznaczać wszystkich pól, spowoduje to niepotrzebne działania i wydłuży czas przetwarzania. Określ tylko to, czego używasz."},
        {"sr", "Pažnja - nije potrebno označavati sve, to će dovesti do nepotrebnih radnji i produžiti vreme obrade. Navedite samo ono što koristite."},
        {"es", "Atención - no es necesario marcar todas las casillas, esto provocará acciones innecesarias y aumentará el tiempo de procesamiento. Especifique solo lo que usa."},
        {"tr", "Dikkat - tüm kutuları işaretlemek gerekli değildir, bu gereksiz işlemlere ve işlem süresinin artmasına neden olur. Yalnızca kullandıklarınızı belirtin."},
        {"vi", "Chú ý - không cần đánh dấu tất cả các ô, điều này sẽ gây ra các hành động không cần thiết và tăng thời gian xử lý. Chỉ chỉ định những gì bạn sử dụng."}}

    ''' <summary>
    ''' The three heading tables differ only in the step number. Traced for "hi", ApplyLanguage puts
    ''' "चरण 2/3" on TXT_Step2. For "TR" the code is lowered to "tr" and the label gets "Adım 2/3".
    ''' </summary>
    Private Shared ReadOnly TxtStep2 As New Dictionary(Of String, String) From {
        {"ru", "Шаг 2 из 3"},
        {"en", "Step 2 of 3"},
        {"zh-tw", "步驟 2/3"},
        {"cs", "Krok 2 ze 3"},
        {"de", "Schritt 2 von 3"},
        {"fr", "Étape 2 sur 3"},
        {"it", "Passo 2 di 3"},
        {"hi", "चरण 2/3"},
        {"pl", "Krok 2 z 3"},
        {"sr", "Korak 2 od 3"},
        {"es", "Paso 2 de 3"},
        {"tr", "Adım 2/3"},
        {"vi", "Bước 2/3"}}

    ''' <summary>
    ''' Numbering restarts at "1." within each step. The lettered lines TxtStep2t11 and TxtStep2t12
    ''' follow this item with a and b (Russian а and б), again as literal text.
    ''' </summary>
    Private Shared ReadOnly TxtStep2t1 As New Dictionary(Of String, String) From {
        {"ru", "1. В чертеже в CAD произвести измерение форматов (рамок)"},
        {"en", "1. In the CAD drawing, measure the formats (frames)"},
        {"zh-tw", "1. 在 CAD 圖面中量測格式（框架）"},
        {"cs", "1. Ve výkrese CAD změřte formáty (rámečky)"},
        {"de", "1. Messen Sie in der CAD-Zeichnung die Formate (Rahmen)"},
        {"fr", "1. Dans le dessin CAD, mesurez les formats (cadres)"},
        {"it", "1. Nel disegno CAD, misura i formati (cornici)"},
        {"hi", "1. CAD ड्राइंग में प्रारूपों (फ्रेम) को मापें"},
        {"pl", "1. Na rysunku CAD zmierz formaty (ramki)"},
        {"sr", "1. U CAD crtežu izmerite formate (okvire)"},
        {"es", "1. En el dibujo CAD, mida los formatos (marcos)"},
        {"tr", "1. CAD çiziminde formatları (çerçeveleri) ölçün"},
        {"vi", "1. Trong bản vẽ CAD, đo các định dạng (khung)"}}

    ''' <summary>
    ''' Each entry names the Scale field in its own language, such as Maßstab for "de" and Échelle
    ''' for "fr". Nothing in this class links that word to any other caption the user sees, so the
    ''' two must be kept matching by hand.
    ''' </summary>
    Private Shared ReadOnly TxtStep2t11 As New Dictionary(Of String, String) From {
        {"ru", "а. Если размер в чертеже соответсвует реальному размеру бумаги, то в поле Масштаб - указать 1"},
        {"en", "a. If the size in the drawing matches the actual paper size, enter 1 in the Scale field"},
        {"zh-tw", "a. 如果圖面中的尺寸與實際紙張尺寸相符，請在比例欄位中輸入 1"},
        {"cs", "a. Pokud velikost ve výkresu odpovídá skutečné velikosti papíru, zadejte do pole Měřítko hodnotu 1"},
        {"de", "a. Wenn die Größe in der Zeichnung der tatsächlichen Papiergröße entspricht, geben Sie im Feld Maßstab 1 ein"},
        {"fr", "a. Si la taille dans le dessin correspond à la taille réelle du papier, entrez 1 dans le champ Échelle"},
        {"it", "a. Se la dimensione nel disegno corrisponde alla dimensione reale della carta, inserisci 1 nel campo Scala"},
        {"hi", "a. यदि ड्राइंग में आकार वास्तविक पेपर आकार से मेल खाता है, तो स्केल फ़ील्ड में 1 दर्ज करें"},
        {"pl", "a. Jeśli rozmiar na rysunku odpowiada rzeczywistemu rozmiarowi papieru, wpisz 1 w polu Skala"},
        {"sr", "a. Ako veličina na crtežu odgovara stvarnoj veličini papira, unesite 1 u polje Razmer"},
        {"es", "a. Si el tamaño en el dibujo coincide con el tamaño real del papel, ingrese 1 en el campo Escala"},
        {"tr", "a. Çizimdeki boyut gerçek kağıt boyutuyla eşleşiyorsa, Ölçek alanına 1 girin"},
        {"vi", "a. Nếu kích thước trong bản vẽ khớp với kích thước giấy thực tế, hãy nhập 1 vào trường Tỷ lệ"}}

    ''' <summary>
    ''' Worked number: if lines are drawn 100 times larger than on paper, the factor is 1/100 =
    ''' 0.01. The decimal mark follows each language: a comma in most entries, and a point in "en",
    ''' "zh-tw" and "hi".
    ''' </summary>
    Private Shared ReadOnly TxtStep2t12 As New Dictionary(Of String, String) From {
        {"ru", "б. Если в чертеже всё нарисовано в масштабе (увеличение/уменьшение), то необходимо указать коэффициент увеличения. Например, если все линии увеличены в 100 раз, то в поле Масштаб указать 0,01 (1/100)."},
        {"en", "b. If everything in the drawing is drawn to scale (enlarged/reduced), you need to specify the scaling factor. For example, if all lines are enlarged 100 times, enter 0.01 (1/100) in the Scale field."},
        {"zh-tw", "b. 如果圖面中的所有內容都是按比例繪製的（放大/縮小），則需要指定比例係數。例如，如果所有線條放大了 100 倍，則在比例欄位中輸入 0.01（1/100）。"},
        {"cs", "b. Pokud je vše ve výkresu nakresleno v měřítku (zvětšeno/zmenšeno), musíte zadat faktor měřítka. Například pokud jsou všechny čáry zvětšeny 100krát, zadejte do pole Měřítko hodnotu 0,01 (1/100)."},
        {"de", "b. Wenn alles in der Zeichnung maßstäblich gezeichnet ist (vergrößert/verkleinert), müssen Sie den Skalierungsfaktor angeben. Wenn beispielsweise alle Linien 100-fach vergrößert sind, geben Sie im Feld Maßstab 0,01 (1/100) ein."},
        {"fr", "b. Si tout dans le dessin est dessiné à l'échelle (agrandi/réduit), vous devez spécifier le facteur d'échelle. Par exemple, si toutes les lignes sont agrandies 100 fois, entrez 0,01 (1/100) dans le champ Échelle."},
        {"it", "b. Se tutto nel disegno è disegnato in scala (ingrandito/ridotto), è necessario specificare il fattore di scala. Ad esempio, se tutte le linee sono ingrandite 100 volte, inserisci 0,01 (1/100) nel campo Scala."},
        {"hi", "b. यदि ड्राइंग में सब कुछ स्केल पर खींचा गया है (बड़ा/छोटा), तो आपको स्केलिंग कारक निर्दिष्ट करना होगा। उदाहरण के लिए, यदि सभी रेखाएँ 100 गुना बड़ी हैं, तो स्केल फ़ील्ड में 0.01 (1/100) दर्ज करें।"},
        {"pl", "b. Jeśli wszystko na rysunku jest narysowane w skali (powiększone/pomniejszone), należy podać współczynnik skali. Na przykład, jeśli wszystkie linie są powiększone 100 razy, wpisz 0,01 (1/100) w polu Skala."},
        {"sr", "b. Ako je sve na crtežu nacrtano u razmeri (uvećano/smanjeno), potrebno je navesti faktor skaliranja. Na primer, ako su sve linije uvećane 100 puta, unesite 0,01 (1/100) u polje Razmer."},
        {"es", "b. Si todo en el dibujo está dibujado a escala (ampliado/reducido), debe especificar el factor de escala. Por ejemplo, si todas las líneas se amplían 100 veces, ingrese 0,01 (1/100) en el campo Escala."},
        {"tr", "b. Çizimdeki her şey ölçekli olarak çizilmişse (büyütülmüş/küçültülmüş), ölçekleme faktörünü belirtmeniz gerekir. Örneğin, tüm çizgiler 100 kat büyütülmüşse, Ölçek alanına 0,01 (1/100) girin."},
        {"vi", "b. Nếu mọi thứ trong bản vẽ được vẽ theo tỷ lệ (phóng to/thu nhỏ), bạn cần chỉ định hệ số tỷ lệ. Ví dụ: nếu tất cả các đường được phóng to 100 lần, hãy nhập 0,01 (1/100) vào trường Tỷ lệ."}}

    ''' <summary>
    ''' This is the second numbered item of step 2, followed by the single lettered line in
    ''' TxtStep2t21. Only "a" is used there, so a second lettered line would need a new table that
    ''' starts with b, or with Russian б.
    ''' </summary>
    Private Shared ReadOnly TxtStep2t2 As New Dictionary(Of String, String) From {
        {"ru", "2. Возможно автоматическое получение масштаба по штампу формата."},
        {"en", "2. Automatic scale acquisition by format stamp is possible."},
        {"zh-tw", "2. 可以透過格式圖章自動取得比例。"},
        {"cs", "2. Je možné automatické získání měřítka podle razítka formátu."},
        {"de", "2. Die automatische Maßstabsermittlung per Formatstempel ist möglich."},
        {"fr", "2. L'acquisition automatique de l'échelle par le tampon de format est possible."},
        {"it", "2. È possibile l'acquisizione automatica della scala tramite il timbro del formato."},
        {"hi", "2. प्रारूप स्टैंप द्वारा स्वचालित स्केल प्राप्ति संभव है।"},
        {"pl", "2. Możliwe jest automatyczne uzyskanie skali za pomocą pieczątki formatu."},
        {"sr", "2. Moguće je automatsko dobijanje razmere preko pečata formata."},
        {"es", "2. Es posible la adquisición automática de escala mediante el sello de formato."},
        {"tr", "2. Format damgası ile otomatik ölçek elde etme mümkündür."},
        {"vi", "2. Có thể tự động lấy tỷ lệ bằng tem định dạng."}}

    ''' <summary>
    ''' The stamp length 185 appears in all thirteen entries, so changing it means editing each one.
    ''' </summary>
    Private Shared ReadOnly TxtStep2t21 As New Dictionary(Of String, String) From {
        {"ru", "а. Нажать кнопку, указать две точки верхней линии штампа (длина штампа = 185)"},
        {"en", "a. Click the button, specify two points of the upper line of the stamp (stamp length = 185)"},
        {"zh-tw", "a. 按一下按鈕，指定圖章上線的兩個點（圖章長度 = 185）"},
        {"cs", "a. Klikněte na tlačítko, zadejte dva body horní čáry razítka (délka razítka = 185)"},
        {"de", "a. Klicken Sie auf die Schaltfläche, geben Sie zwei Punkte der oberen Linie des Stempels an (Stempellänge = 185)"},
        {"fr", "a. Cliquez sur le bouton, spécifiez deux points de la ligne supérieure du tampon (longueur du tampon = 185)"},
        {"it", "a. Fare clic sul pulsante, specificare due punti della linea superiore del timbro (lunghezza timbro = 185)"},
        {"hi", "a. बटन पर क्लिक करें, स्टैंप की ऊपरी रेखा के दो बिंदु निर्दिष्ट करें (स्टैंप की लंबाई = 185)"},
        {"pl", "a. Kliknij przycisk, wskaż dwa punkty górnej linii pieczątki (długość pieczątki = 185)"},
        {"sr", "a. Kliknite na dugme, navedite dve tačke gornje linije pečata (dužina pečata = 185)"},
        {"es", "a. Haga clic en el botón, especifique dos puntos de la línea superior del sello (longitud del sello = 185)"},
        {"tr", "a. Düğmeye tıklayın, damganın üst çizgisinin iki noktasını belirtin (damga uzunluğu = 185)"},
        {"vi", "a. Nhấp vào nút, chỉ định hai điểm của đường trên cùng của tem (chiều dài tem = 185)"}}

    ''' <summary>
    ''' Heading of the final step. Because the total 3 is fixed text, nothing here compares it with
    ''' how many steps the form actually has.
    ''' </summary>
    Private Shared ReadOnly TxtStep3 As New Dictionary(Of String, String) From {
        {"ru", "Шаг 3 из 3"},
        {"en", "Step 3 of 3"},
        {"zh-tw", "步驟 3/3"},
        {"cs", "Krok 3 ze 3"},
        {"de", "Schritt 3 von 3"},
        {"fr", "Étape 3 sur 3"},
        {"it", "Passo 3 di 3"},
        {"hi", "चरण 3/3"},
        {"pl", "Krok 3 z 3"},
        {"sr", "Korak 3 od 3"},
        {"es", "Paso 3 de 3"},
        {"tr", "Adım 3/3"},
        {"vi", "Bước 3/3"}}

    ''' <summary>
    ''' Names the Templates tab in each language (Vorlagen, Modèles, Šablony and so on). That tab's
    ''' own caption is not set by this class, so its wording has to be kept consistent separately.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t1 As New Dictionary(Of String, String) From {
        {"ru", "1. Открыть вкладку Шаблоны"},
        {"en", "1. Open the Templates tab"},
        {"zh-tw", "1. 開啟範本頁籤"},
        {"cs", "1. Otevřete kartu Šablony"},
        {"de", "1. Öffnen Sie die Registerkarte Vorlagen"},
        {"fr", "1. Ouvrez l'onglet Modèles"},
        {"it", "1. Apri la scheda Modelli"},
        {"hi", "1. टेम्पलेट टैब खोलें"},
        {"pl", "1. Otwórz kartę Szablony"},
        {"sr", "1. Otvorite karticu Šabloni"},
        {"es", "1. Abra la pestaña Plantillas"},
        {"tr", "1. Şablonlar sekmesini açın"},
        {"vi", "1. Mở tab Mẫu"}}

    ''' <summary>
    ''' Sentence punctuation is stored in each value and differs by language: a period in most
    ''' entries, "。" for "zh-tw" and "।" for "hi". No code appends or strips it.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t2 As New Dictionary(Of String, String) From {
        {"ru", "2. Указать для формата на какой принтер печатать, на какую бумагу, стиль и другие настройки."},
        {"en", "2. Specify which printer to print the format on, which paper, style and other settings."},
        {"zh-tw", "2. 指定格式使用哪台印表機列印、紙張、樣式和其他設定。"},
        {"cs", "2. Určete, na jakou tiskárnu formát tisknout, na jaký papír, styl a další nastavení."},
        {"de", "2. Geben Sie an, auf welchem Drucker das Format gedruckt werden soll, auf welchem Papier, Stil und andere Einstellungen."},
        {"fr", "2. Spécifiez sur quelle imprimante imprimer le format, sur quel papier, le style et d'autres paramètres."},
        {"it", "2. Specifica su quale stampante stampare il formato, su quale carta, stile e altre impostazioni."},
        {"hi", "2. निर्दिष्ट करें कि प्रारूप को किस प्रिंटर पर प्रिंट करना है, किस पेपर पर, शैली और अन्य सेटिंग्स।"},
        {"pl", "2. Określ, na której drukarce drukować format, na jakim papierze, styl i inne ustawienia."},
        {"sr", "2. Navedite na kom štampaču da štampate format, na kom papiru, stil i druga podešavanja."},
        {"es", "2. Especifique en qué impresora imprimir el formato, en qué papel, estilo y otras configuraciones."},
        {"tr", "2. Formatın hangi yazıcıya, hangi kağıda, stile ve diğer ayarlara yazdırılacağını belirtin."},
        {"vi", "2. Chỉ định máy in nào để in định dạng, loại giấy, kiểu và các cài đặt khác."}}

    ''' <summary>
    ''' An unnumbered note under item 2, in the same role as TxtStep1tv in step 1. Since it carries
    ''' no number, adding or removing numbered items does not require editing it.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t21 As New Dictionary(Of String, String) From {
        {"ru", "Можно указать настройки только для основных форматов. Не обязательно заполнить все строки."},
        {"en", "You can specify settings only for the main formats. It is not necessary to fill all rows."},
        {"zh-tw", "您可以僅為主要格式指定設定。不需要填寫所有列。"},
        {"cs", "Můžete zadat nastavení pouze pro hlavní formáty. Není nutné vyplňovat všechny řádky."},
        {"de", "Sie können Einstellungen nur für die Hauptformate angeben. Es ist nicht notwendig, alle Zeilen auszufüllen."},
        {"fr", "Vous pouvez spécifier des paramètres uniquement pour les formats principaux. Il n'est pas nécessaire de remplir toutes les lignes."},
        {"it", "Puoi specificare le impostazioni solo per i formati principali. Non è necessario riempire tutte le righe."},
        {"hi", "आप केवल मुख्य प्रारूपों के लिए सेटिंग्स निर्दिष्ट कर सकते हैं। सभी पंक्तियों को भरना आवश्यक नहीं है।"},
        {"pl", "Możesz określić ustawienia tylko dla głównych formatów. Nie jest konieczne wypełnianie wszystkich wierszy."},
        {"sr", "Možete navesti podešavanja samo za glavne formate. Nije potrebno popunjavati sve redove."},
        {"es", "Puede especificar la configuración solo para los formatos principales. No es necesario llenar todas las filas."},
        {"tr", "Ayarları yalnızca ana formatlar için belirtebilirsiniz. Tüm satırları doldurmak gerekli değildir."},
        {"vi", "Bạn có thể chỉ định cài đặt chỉ cho các định dạng chính. Không cần phải điền tất cả các hàng."}}

    ''' <summary>
    ''' Third numbered item of step 3. Its outcome is described by TxtStep3t31, which ApplyLanguage
    ''' assigns separately, so editing only one of the two tables can leave their wording out of
    ''' step.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t3 As New Dictionary(Of String, String) From {
        {"ru", "3. В окне печати запустить поиск форматов (внешних линий) в чертеже."},
        {"en", "3. In the print window, run the search for formats (outer lines) in the drawing."},
        {"zh-tw", "3. 在列印視窗中，執行圖面中格式（外框線）的搜尋。"},
        {"cs", "3. V okně tisku spusťte vyhledávání formátů (vnějších čar) ve výkresu."},
        {"de", "3. Führen Sie im Druckfenster die Suche nach Formaten (Außenlinien) in der Zeichnung durch."},
        {"fr", "3. Dans la fenêtre d'impression, lancez la recherche de formats (lignes extérieures) dans le dessin."},
        {"it", "3. Nella finestra di stampa, esegui la ricerca dei formati (linee esterne) nel disegno."},
        {"hi", "3. प्रिंट विंडो में, ड्राइंग में प्रारूपों (बाहरी रेखाओं) की खोज चलाएँ।"},
        {"pl", "3. W oknie drukowania uruchom wyszukiwanie formatów (linii zewnętrznych) na rysunku."},
        {"sr", "3. U prozoru za štampanje pokrenite pretragu formata (spoljnih linija) na crtežu."},
        {"es", "3. En la ventana de impresión, ejecute la búsqueda de formatos (líneas exteriores) en el dibujo."},
        {"tr", "3. Yazdırma penceresinde, çizimde formatları (dış çizgiler) aramayı çalıştırın."},
        {"vi", "3. Trong cửa sổ in, chạy tìm kiếm định dạng (đường bên ngoài) trong bản vẽ."}}

    ''' <summary>
    ''' A follow-on sentence with no number, like TxtStep3t21, so it stays valid when the numbered
    ''' items around it are renumbered.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t31 As New Dictionary(Of String, String) From {
        {"ru", "После чего программа произведёт поиск форматов и запишет в таблицу печати."},
        {"en", "After which the program will search for formats and write them to the print table."},
        {"zh-tw", "之後程式將搜尋格式並將其寫入列印表格。"},
        {"cs", "Poté program provede vyhledávání formátů a zapíše je do tiskové tabulky."},
        {"de", "Danach sucht das Programm nach Formaten und schreibt sie in die Drucktabelle."},
        {"fr", "Après quoi le programme recherchera les formats et les écrira dans la table d'impression."},
        {"it", "Dopodiché il programma cercherà i formati e li scriverà nella tabella di stampa."},
        {"hi", "जिसके बाद प्रोग्राम प्रारूपों की खोज करेगा और उन्हें प्रिंट तालिका में लिखेगा।"},
        {"pl", "Następnie program wyszuka formaty i zapisze je w tabeli drukowania."},
        {"sr", "Nakon toga program će izvršiti pretragu formata i upisati ih u tabelu štampanja."},
        {"es", "Después de lo cual el programa buscará formatos y los escribirá en la tabla de impresión."},
        {"tr", "Bundan sonra program formatları arayacak ve yazdırma tablosuna yazacaktır."},
        {"vi", "Sau đó chương trình sẽ tìm kiếm các định dạng và ghi chúng vào bảng in."}}

    ''' <summary>
    ''' Last table read by ApplyLanguage. Every entry writes PDF in Latin letters except "ru", which
    ''' uses ПДФ.
    ''' </summary>
    Private Shared ReadOnly TxtStep3t4 As New Dictionary(Of String, String) From {
        {"ru", "4. В окне печати запустить Печать найденных форматов (внешних линий) или Публикацию в ПДФ"},
        {"en", "4. In the print window, run Print of found formats (outer lines) or Publish to PDF"},
        {"zh-tw", "4. 在列印視窗中，執行列印找到的格式（外框線）或發佈為 PDF"},
        {"cs", "4. V okně tisku spusťte Tisk nalezených formátů (vnějších čar) nebo Publikovat do PDF"},
        {"de", "4. Führen Sie im Druckfenster den Druck gefundener Formate (Außenlinien) oder die Veröffentlichung als PDF durch"},
        {"fr", "4. Dans la fenêtre d'impression, lancez l'Impression des formats trouvés (lignes extérieures) ou la Publication en PDF"},
        {"it", "4. Nella finestra di stampa, esegui Stampa dei formati trovati (linee esterne) o Pubblica in PDF"},
        {"hi", "4. प्रिंट विंडो में, मिले प्रारूपों (बाहरी रेखाओं) की प्रिंट या PDF में प्रकाशन चलाएँ"},
        {"pl", "4. W oknie drukowania uruchom Drukuj znalezione formaty (linie zewnętrzne) lub Publikuj do PDF"},
        {"sr", "4. U prozoru za štampanje pokrenite Štampanje pronađenih formata (spoljnih linija) ili Objavljivanje u PDF"},
        {"es", "4. En la ventana de impresión, ejecute Imprimir formatos encontrados (líneas exteriores) o Publicar en PDF"},
        {"tr", "4. Yazdırma penceresinde, Bulunan formatları (dış çizgiler) Yazdır veya PDF'de Yayınla seçeneğini çalıştırın"},
        {"vi", "4. Trong cửa sổ in, chạy In các định dạng tìm thấy (đường bên ngoài) hoặc Xuất bản sang PDF"}}

    ''' <summary>
    ''' Sets every visible text of the wizard form from the tables above. A form of Nothing is left
    ''' as is. Each call overwrites all of these texts, so a second call with another code fully
    ''' replaces the first language.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempStartHelp, LangCode As String)
        ' With this in place, a failing assignment skips just that one label and the remaining
        ' labels are still translated. No error reaches the caller.
        On Error Resume Next
        ' Without this check, every control access below would fail and be skipped one by one
        ' under On Error Resume Next. Returning here ends the call at once, before the language
        ' code is read.
        If ActiveForm Is Nothing Then Return
        ' Keys in every table are lowercase and the dictionary compares them case-sensitively, so
        ' the code is lowered first: "EN" becomes "en" and "ZH-TW" becomes "zh-tw".
        Dim Lang As String = LangCode.ToLowerInvariant()

        ' Each assignment stands on its own, so the order of these lines carries no meaning and
        ' new labels can go anywhere.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ' Only Text is set on the navigation buttons and nothing else on the form is changed.
        ' Calling this in the middle of the wizard therefore swaps the wording without changing
        ' which step is showing.
        ActiveForm.Button_Back.Text = GetTranslation(ButtonBack, Lang)
        ' For "vi" this gives "Tiếp theo". For "EN", lowered to "en", it gives "Next".
        ActiveForm.Button_Next.Text = GetTranslation(ButtonNext, Lang)
        ' For "pl" the caption becomes "Pokaż przy starcie".
        ActiveForm.Check_ShowStart.Text = GetTranslation(CheckShowStart, Lang)

        ' Step 1 labels, set in the same order as their tables are declared.
        ActiveForm.TXT_Step1.Text = GetTranslation(TxtStep1, Lang)
        ' Every table has an entry for each of the thirteen codes, so after a successful call the
        ' designer text of these labels is replaced. For "cs" this one reads "1. Otevřete výkres v
        ' CAD".
        ActiveForm.TXT_Step1t1.Text = GetTranslation(TxtStep1t1, Lang)
        ' The "sr" entries are in Latin script ("Pronađite ..."). GetTranslation passes strings
        ' through unchanged, so the script shown for a language is decided only by its table
        ' entry.
        ActiveForm.TXT_Step1t2.Text = GetTranslation(TxtStep1t2, Lang)
        ' Traced for "es", the exact key matches and the label receives "3. Seleccione la línea
        ' exterior del formato. ¡Solo la línea más exterior !" unchanged.
        ActiveForm.TXT_Step1t3.Text = GetTranslation(TxtStep1t3, Lang)
        ' Sets the lead-in sentence. The five option labels below are separate controls, each
        ' filled by its own lookup, so the text of one option never depends on another.
        ActiveForm.TXT_Step1t4.Text = GetTranslation(TxtStep1t4, Lang)
        ' For "ru" this label gets "а. Полилиния" with Cyrillic а, and for "de" it gets "a.
        ' Polylinie". The two first letters look alike but are different characters.
        ActiveForm.TXT_Step1t41.Text = GetTranslation(TxtStep1t41, Lang)
        ' An unknown code such as "ja" misses here and falls back to "б. Отрезки", so the option
        ' letter turns Cyrillic along with the text.
        ActiveForm.TXT_Step1t42.Text = GetTranslation(TxtStep1t42, Lang)
        ' For "zh-tw" the option reads "c. 圖塊". The Latin letter stays while the word is Chinese,
        ' because the letter is simply part of the stored string.
        ActiveForm.TXT_Step1t43.Text = GetTranslation(TxtStep1t43, Lang)
        ' Seven codes, among them "en", "de" and "fr", all yield the identical "d. Viewport".
        ' Lookups are independent per key, so editing one of those entries does not change the
        ' others.
        ActiveForm.TXT_Step1t44.Text = GetTranslation(TxtStep1t44, Lang)
        ' The last option; for "tr" it reads "e. SPDS formatı". Nothing iterates over the tables,
        ' so a sixth option would need a new table, a new label and a new line here.
        ActiveForm.TXT_Step1t45.Text = GetTranslation(TxtStep1t45, Lang)
        ' This text starts with "5.", resuming the numbered list after the lettered options. That
        ' continuity exists only because the strings say so.
        ActiveForm.TXT_Step1t5.Text = GetTranslation(TxtStep1t5, Lang)
        ' For a code that no table knows, this label shows Russian like every other label, so the
        ' screen is not a mix of English and Russian.
        ActiveForm.TXT_Step1tv.Text = GetTranslation(TxtStep1tv, Lang)

        ' Step 2 labels. Each TXT_ control pairs with the table of the same name after its prefix.
        ActiveForm.TXT_Step2.Text = GetTranslation(TxtStep2, Lang)
        ' The first item of step 2. For "fr" it reads "1. Dans le dessin CAD, mesurez les formats
        ' (cadres)".
        ActiveForm.TXT_Step2t1.Text = GetTranslation(TxtStep2t1, Lang)
        ' Lookup only ever returns a whole stored string, with no formatting or placeholder
        ' substitution, so the "1" in this text cannot be set from code.
        ActiveForm.TXT_Step2t11.Text = GetTranslation(TxtStep2t11, Lang)
        ' The decimal mark comes from the table entry, not from the machine's culture. For "de"
        ' the label shows "0,01" whatever culture the system uses, because no culture setting is
        ' consulted.
        ActiveForm.TXT_Step2t12.Text = GetTranslation(TxtStep2t12, Lang)
        ' With "vi" the label becomes "2. Có thể tự động lấy tỷ lệ bằng tem định dạng."
        ActiveForm.TXT_Step2t2.Text = GetTranslation(TxtStep2t2, Lang)
        ' The figure 185 reaches the label as plain text; no code here reads or computes it.
        ActiveForm.TXT_Step2t21.Text = GetTranslation(TxtStep2t21, Lang)

        ' Step 3 labels. Each TXT_ control pairs with the table of the same name after its prefix.
        ActiveForm.TXT_Step3.Text = GetTranslation(TxtStep3, Lang)
        ' Traced for "It", ToLowerInvariant gives "it" and the label becomes "1. Apri la scheda
        ' Modelli".
        ActiveForm.TXT_Step3t1.Text = GetTranslation(TxtStep3t1, Lang)
        ' The code is lowered but not trimmed. A value such as " en" with a leading space matches
        ' no key, so this label and the rest fall back to Russian.
        ActiveForm.TXT_Step3t2.Text = GetTranslation(TxtStep3t2, Lang)
        ' Each label costs at most two key checks and one Count check on a thirteen-entry
        ' Dictionary, so calling ApplyLanguage again with a new code is cheap.
        ActiveForm.TXT_Step3t21.Text = GetTranslation(TxtStep3t21, Lang)
        ' The tables are only read, never written, by this class, so their contents stay the same
        ' across calls and across windows.
        ActiveForm.TXT_Step3t3.Text = GetTranslation(TxtStep3t3, Lang)
        ' For "tr" the label shows "Bundan sonra program formatları arayacak ve yazdırma tablosuna
        ' yazacaktır."
        ActiveForm.TXT_Step3t31.Text = GetTranslation(TxtStep3t31, Lang)
        ' The last assignment. The method returns nothing, so whether a label used its exact code
        ' or fell back to Russian is not reported to the caller.
        ActiveForm.TXT_Step3t4.Text = GetTranslation(TxtStep3t4, Lang)
    End Sub

    ''' <summary>
    ''' Looks up one label's text in this order: exact language code, then Russian, then any entry,
    ''' then an empty string. The result is never Nothing for a table that holds at least one value.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Keeps any lookup failure inside this function, so a single label can never stop
        ' ApplyLanguage.
        On Error Resume Next
        ' Returns an empty text so the caller can assign the result to a label without checking
        ' it.
        If Dictionary Is Nothing Then Return String.Empty

        ' Checking ContainsKey first keeps the indexer from throwing KeyNotFoundException for an
        ' absent code. The match is on the whole key, so "en" matches but "en-us" or "de-de" do
        ' not.
        If Dictionary.ContainsKey(LangCode) Then
            ' For FormTitle and "zh-tw", t becomes "首次啟動助手". It is returned at once, so the
            ' Russian and first-value branches below are skipped.
            Dim t As String = Dictionary(LangCode)
            Return t
        End If

        ' An unknown code lands here, so the wizard appears in Russian, not English. Every table
        ' in this class has an "ru" entry, so for these tables this is the last branch ever taken.
        If Dictionary.ContainsKey("ru") Then
            ' Traced, ApplyLanguage with "pt" lowers it to "pt", the exact check fails in every
            ' table, and each label gets its "ru" value, so the title reads "Помощник первого
            ' запуска".
            Dim t As String = Dictionary("ru")
            Return t
        End If

        ' Reached only by a table without "ru". Dictionary does not promise an enumeration order,
        ' so which language comes out here is not fixed by this code.
        If Dictionary.Count > 0 Then
            ' First() is the LINQ extension on the value collection. The Count check above ensures
            ' there is an element, so this call has a value to return.
            Dim FirstVal As String = Dictionary.Values.First()
            Return FirstVal
        End If

        ' Only an empty table gets here. The label then loses its designer text and shows nothing.
        Return String.Empty
    End Function

End Class
