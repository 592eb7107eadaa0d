' Picks the user-facing text for several search and export prompts according to the language code
' in ActivLang. Each Sub runs one Select Case on ActivLang and stores the matching translation in
' the shared message field whose name follows the Get prefix, so callers read that field rather
' than a return value. ActivLang must hold the wanted code before a Sub is called, and each Sub
' has to run again after the language changes for its field to follow. A code outside the listed
' thirteen leaves the field unchanged, because no Select has a Case Else.
Partial Public Module MessageLang


    ''' <summary>
    ''' Fills MSGVnimanieBistriiPoisk with the warning that quick search skips the title stamp, so
    ''' sheet number and code stay undetermined and sorting must rely on frame position, tab name or
    ''' columns. As a Sub it returns nothing, so a caller that shows the text must call this first
    ''' and then read the field.
    ''' </summary>
    Public Sub GetMSGVnimanieBistriiPoisk()
        ' Matching uses the string comparison of Select Case, which under the default Option
        ' Compare Binary is case-sensitive, so "RU" or "En" reach no branch. With no Case Else,
        ' ActivLang = "ja" leaves the field holding whatever an earlier call stored, or its
        ' initial value if none ran.
        Select Case ActivLang
            Case "ru"
                ' Each vbCrLf & vbCrLf pair ends a line and adds an empty one, so this text shows
                ' as a heading and three paragraphs separated by blank lines. The last two
                ' fragments are joined by a single vbCrLf, so they appear on consecutive lines as
                ' one paragraph split in two.
                MSGVnimanieBistriiPoisk = "Внимание !!!" & vbCrLf & vbCrLf & "При Быстром поиске НЕ производится поиск и обработка данных из штампа." & vbCrLf & vbCrLf & "НЕ определяется номер листа, шифр, штамп и др." & vbCrLf & vbCrLf & "Используйте для сортировки геометрическое положение форматов, " & vbCrLf & "имя вкладки или сортировку по столбцам !!!"
            Case "en"
                ' In this branch, as in most, the sentence about sorting ends with a comma and a
                ' space before a single vbCrLf, which splits one sentence over two lines.
                MSGVnimanieBistriiPoisk = "Attention !!!" & vbCrLf & vbCrLf & "Quick search does NOT search and process data from the stamp." & vbCrLf & vbCrLf & "Sheet number, code, stamp, etc. are NOT determined." & vbCrLf & vbCrLf & "Use the geometric position of formats for sorting, " & vbCrLf & "tab name or sort by columns !!!"
            Case "zh-TW"
                ' Here the break after the sorting clause follows a full-width comma with no
                ' space, while the other branches use a comma and a space; the line structure is
                ' otherwise the same.
                MSGVnimanieBistriiPoisk = "注意 !!!" & vbCrLf & vbCrLf & "快速搜尋不會搜尋和處理來自圖章的資料。" & vbCrLf & vbCrLf & "不會確定圖紙編號、代碼、圖章等。" & vbCrLf & vbCrLf & "使用格式的幾何位置進行排序，" & vbCrLf & "頁籤名稱或按欄位排序 !!!"
            Case "cs"
                MSGVnimanieBistriiPoisk = "Pozor !!!" & vbCrLf & vbCrLf & "Při Rychlém vyhledávání NENÍ prováděno vyhledávání a zpracování dat z razítka." & vbCrLf & vbCrLf & "NENÍ určeno číslo listu, kód, razítko atd." & vbCrLf & vbCrLf & "Pro řazení použijte geometrickou polohu formátů, " & vbCrLf & "název karty nebo řazení podle sloupců !!!"
            Case "de"
                MSGVnimanieBistriiPoisk = "Achtung !!!" & vbCrLf & vbCrLf & "Bei der Schnellsuche werden KEINE Daten aus dem Stempel gesucht und verarbeitet." & vbCrLf & vbCrLf & "Blattnummer, Code, Stempel usw. werden NICHT bestimmt." & vbCrLf & vbCrLf & "Verwenden Sie für die Sortierung die geometrische Position der Formate, " & vbCrLf & "den Registerkartennamen oder die Sortierung nach Spalten !!!"
            Case "fr"
                MSGVnimanieBistriiPoisk = "Attention !!!" & vbCrLf & vbCrLf & "La recherche rapide NE recherche et NE traite PAS les données du tampon." & vbCrLf & vbCrLf & "Le numéro de feuille, le code, le tampon, etc. NE SONT PAS déterminés." & vbCrLf & vbCrLf & "Utilisez la position géométrique des formats pour le tri, " & vbCrLf & "le nom de l'onglet ou le tri par colonnes !!!"
            Case "it"
                MSGVnimanieBistriiPoisk = "Attenzione !!!" & vbCrLf & vbCrLf & "La ricerca rapida NON cerca e NON elabora i dati dal timbro." & vbCrLf & vbCrLf & "Il numero del foglio, il codice, il timbro, ecc. NON vengono determinati." & vbCrLf & vbCrLf & "Utilizzare la posizione geometrica dei formati per l'ordinamento, " & vbCrLf & "il nome della scheda o l'ordinamento per colonne !!!"
            Case "hi"
                ' The literal holds Devanagari characters, so the source file must stay in an
                ' encoding that can store them, such as UTF-8. Resaving it in a single-byte code
                ' page would corrupt this branch and the other non-Latin branches.
                MSGVnimanieBistriiPoisk = "सावधानी !!!" & vbCrLf & vbCrLf & "त्वरित खोज में स्टैंप से डेटा की खोज और प्रक्रिया नहीं की जाती है।" & vbCrLf & vbCrLf & "शीट संख्या, कोड, स्टैंप आदि निर्धारित नहीं किए जाते हैं।" & vbCrLf & vbCrLf & "सॉर्टिंग के लिए प्रारूपों की ज्यामितीय स्थिति का उपयोग करें, " & vbCrLf & "टैब नाम या कॉलम द्वारा सॉर्ट करें !!!"
            Case "pl"
                MSGVnimanieBistriiPoisk = "Uwaga !!!" & vbCrLf & vbCrLf & "Przy Szybkim wyszukiwaniu NIE jest wykonywane wyszukiwanie i przetwarzanie danych z pieczątki." & vbCrLf & vbCrLf & "Numer arkusza, kod, pieczątka itp. NIE są określane." & vbCrLf & vbCrLf & "Do sortowania użyj geometrycznego położenia formatów, " & vbCrLf & "nazwy karty lub sortowania według kolumn !!!"
            Case "sr"
                MSGVnimanieBistriiPoisk = "Pažnja !!!" & vbCrLf & vbCrLf & "Pri Brzoj pretrazi NE vrši se pretraga i obrada podataka iz pečata." & vbCrLf & vbCrLf & "Broj lista, šifra, pečat itd. NISU određeni." & vbCrLf & vbCrLf & "Za sortiranje koristite geometrijski položaj formata, " & vbCrLf & "naziv kartice ili sortiranje po kolonama !!!"
            Case "es"
                MSGVnimanieBistriiPoisk = "¡Atención !!!" & vbCrLf & vbCrLf & "La búsqueda rápida NO busca ni procesa datos del sello." & vbCrLf & vbCrLf & "El número de hoja, código, sello, etc. NO se determinan." & vbCrLf & vbCrLf & "Utilice la posición geométrica de los formatos para ordenar, " & vbCrLf & "el nombre de la pestaña o la ordenación por columnas !!!"
            Case "tr"
                MSGVnimanieBistriiPoisk = "Dikkat !!!" & vbCrLf & vbCrLf & "Hızlı aramada damgadan veri araması ve işlemesi YAPILMAZ." & vbCrLf & vbCrLf & "Sayfa numarası, kod, damga vb. BELİRLENMEZ." & vbCrLf & vbCrLf & "Sıralama için formatların geometrik konumunu, " & vbCrLf & "sekme adını veya sütunlara göre sıralamayı kullanın !!!"
            Case "vi"
                MSGVnimanieBistriiPoisk = "Chú ý !!!" & vbCrLf & vbCrLf & "Tìm kiếm nhanh KHÔNG tìm kiếm và xử lý dữ liệu từ tem." & vbCrLf & vbCrLf & "Số trang, mã, tem, v.v. KHÔNG được xác định." & vbCrLf & vbCrLf & "Sử dụng vị trí hình học của các định dạng để sắp xếp, " & vbCrLf & "tên tab hoặc sắp xếp theo cột !!!"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGVnimaniePoiskPolylinia with the explanation of the polyline-frame checkbox. When
    ''' checked, frames drawn as polylines are searched; when unchecked, standalone polylines are
    ''' skipped but blocks are not. The remaining polyline settings apply both to loose polylines
    ''' and to those inside blocks.
    ''' </summary>
    Public Sub GetMSGVnimaniePoiskPolylinia()
        ' Dispatches the same way as the quick-search Sub, with one exact branch per code and no
        ' fallback. Adding a language therefore means adding a Case here and in each of the other
        ' Subs of this file, or that language gets text for some messages and stale values for the
        ' rest.
        Select Case ActivLang
            Case "ru"
                ' Five parts joined by double vbCrLf give a heading followed by four paragraphs
                ' with blank lines between them. Unlike the quick-search text, no paragraph is
                ' split by a single break.
                MSGVnimaniePoiskPolylinia = "Внимание !!!" & vbCrLf & vbCrLf & "При установленной галочке производится поиск форматов рамка которых выполнена полилинией." & vbCrLf & vbCrLf & "При снятой галочке поиск отдельных полилиний не производится, но это не влияет на блоки." & vbCrLf & vbCrLf & "Если все рамки выполнены блоками, то рекомендуется снять галочку для увеличения скорости обработки." & vbCrLf & vbCrLf & "Остальные настройки поиска полилиний влияют как на простые, так и на полилинии внутри блоков."
            Case "en"
                MSGVnimaniePoiskPolylinia = "Attention !!!" & vbCrLf & vbCrLf & "When the checkbox is checked, the search is performed for formats whose frame is made of a polyline." & vbCrLf & vbCrLf & "When the checkbox is unchecked, individual polylines are not searched, but this does not affect blocks." & vbCrLf & vbCrLf & "If all frames are made of blocks, it is recommended to uncheck the checkbox to increase processing speed." & vbCrLf & vbCrLf & "Other polyline search settings affect both simple polylines and polylines inside blocks."
            Case "zh-TW"
                ' The zh-TW code has to match ActivLang exactly as written, including the hyphen.
                ' A code such as zh or zh-cn falls through every branch.
                MSGVnimaniePoiskPolylinia = "注意 !!!" & vbCrLf & vbCrLf & "勾選時，會搜尋框架由聚合線組成的格式。" & vbCrLf & vbCrLf & "取消勾選時，不會搜尋個別聚合線，但這不影響圖塊。" & vbCrLf & vbCrLf & "如果所有框架都由圖塊組成，建議取消勾選以提高處理速度。" & vbCrLf & vbCrLf & "其他聚合線搜尋設定會影響簡單聚合線和圖塊內的聚合線。"
            Case "cs"
                MSGVnimaniePoiskPolylinia = "Pozor !!!" & vbCrLf & vbCrLf & "Když je zaškrtnuto, provádí se vyhledávání formátů, jejichž rámeček je tvořen křivkou." & vbCrLf & vbCrLf & "Když není zaškrtnuto, jednotlivé křivky se nevyhledávají, ale to neovlivňuje bloky." & vbCrLf & vbCrLf & "Pokud jsou všechny rámečky tvořeny bloky, doporučuje se zrušit zaškrtnutí pro zvýšení rychlosti zpracování." & vbCrLf & vbCrLf & "Ostatní nastavení vyhledávání křivek ovlivňují jak jednoduché křivky, tak křivky uvnitř bloků."
            Case "de"
                MSGVnimaniePoiskPolylinia = "Achtung !!!" & vbCrLf & vbCrLf & "Wenn das Kontrollkästchen aktiviert ist, wird nach Formaten gesucht, deren Rahmen aus einer Polylinie besteht." & vbCrLf & vbCrLf & "Wenn das Kontrollkästchen deaktiviert ist, werden keine einzelnen Polylinien gesucht, dies hat jedoch keine Auswirkungen auf Blöcke." & vbCrLf & vbCrLf & "Wenn alle Rahmen aus Blöcken bestehen, wird empfohlen, das Kontrollkästchen zu deaktivieren, um die Verarbeitungsgeschwindigkeit zu erhöhen." & vbCrLf & vbCrLf & "Andere Polylinien-Sucheinstellungen betreffen sowohl einfache Polylinien als auch Polylinien innerhalb von Blöcken."
            Case "fr"
                MSGVnimaniePoiskPolylinia = "Attention !!!" & vbCrLf & vbCrLf & "Lorsque la case est cochée, la recherche est effectuée pour les formats dont le cadre est constitué d'une polyligne." & vbCrLf & vbCrLf & "Lorsque la case n'est pas cochée, les polylignes individuelles ne sont pas recherchées, mais cela n'affecte pas les blocs." & vbCrLf & vbCrLf & "Si tous les cadres sont constitués de blocs, il est recommandé de décocher la case pour augmenter la vitesse de traitement." & vbCrLf & vbCrLf & "Les autres paramètres de recherche de polylignes affectent à la fois les polylignes simples et les polylignes à l'intérieur des blocs."
            Case "it"
                MSGVnimaniePoiskPolylinia = "Attenzione !!!" & vbCrLf & vbCrLf & "Quando la casella è selezionata, la ricerca viene eseguita per i formati il cui frame è costituito da una polilinea." & vbCrLf & vbCrLf & "Quando la casella non è selezionata, le singole polilinee non vengono cercate, ma questo non influisce sui blocchi." & vbCrLf & vbCrLf & "Se tutti i frame sono costituiti da blocchi, si consiglia di deselezionare la casella per aumentare la velocità di elaborazione." & vbCrLf & vbCrLf & "Le altre impostazioni di ricerca delle polilinee influiscono sia sulle polilinee semplici che sulle polilinee all'interno dei blocchi."
            Case "hi"
                MSGVnimaniePoiskPolylinia = "सावधानी !!!" & vbCrLf & vbCrLf & "जब बॉक्स चेक किया जाता है, तो उन प्रारूपों की खोज की जाती है जिनका फ्रेम पॉलीलाइन से बना होता है।" & vbCrLf & vbCrLf & "जब बॉक्स अनचेक किया जाता है, तो व्यक्तिगत पॉलीलाइन की खोज नहीं की जाती है, लेकिन यह ब्लॉकों को प्रभावित नहीं करता है।" & vbCrLf & vbCrLf & "यदि सभी फ्रेम ब्लॉकों से बने हैं, तो प्रसंस्करण गति बढ़ाने के लिए बॉक्स को अनचेक करने की सलाह दी जाती है।" & vbCrLf & vbCrLf & "अन्य पॉलीलाइन खोज सेटिंग्स सरल पॉलीलाइन और ब्लॉकों के अंदर पॉलीलाइन दोनों को प्रभावित करती हैं।"
            Case "pl"
                MSGVnimaniePoiskPolylinia = "Uwaga !!!" & vbCrLf & vbCrLf & "Gdy pole jest zaznaczone, wyszukiwanie jest wykonywane dla formatów, których ramka jest wykonana z polilinii." & vbCrLf & vbCrLf & "Gdy pole nie jest zaznaczone, pojedyncze polilinie nie są wyszukiwane, ale nie wpływa to na bloki." & vbCrLf & vbCrLf & "Jeśli wszystkie ramki są wykonane z bloków, zaleca się odznaczenie pola w celu zwiększenia szybkości przetwarzania." & vbCrLf & vbCrLf & "Inne ustawienia wyszukiwania polilinii wpływają zarówno na proste polilinie, jak i polilinie wewnątrz bloków."
            Case "sr"
                MSGVnimaniePoiskPolylinia = "Pažnja !!!" & vbCrLf & vbCrLf & "Kada je polje označeno, vrši se pretraga formata čiji je okvir napravljen od polilinije." & vbCrLf & vbCrLf & "Kada polje nije označeno, pojedinačne polilinije se ne pretražuju, ali to ne utiče na blokove." & vbCrLf & vbCrLf & "Ako su svi okviri napravljeni od blokova, preporučuje se da poništite izbor polja kako biste povećali brzinu obrade." & vbCrLf & vbCrLf & "Ostala podešavanja pretrage polilinija utiču i na jednostavne polilinije i na polilinije unutar blokova."
            Case "es"
                MSGVnimaniePoiskPolylinia = "¡Atención !!!" & vbCrLf & vbCrLf & "Cuando la casilla está marcada, se realiza la búsqueda de formatos cuyo marco está hecho de una polilínea." & vbCrLf & vbCrLf & "Cuando la casilla no está marcada, no se buscan polilíneas individuales, pero esto no afecta a los bloques." & vbCrLf & vbCrLf & "Si todos los marcos están hechos de bloques, se recomienda desmarcar la casilla para aumentar la velocidad de procesamiento." & vbCrLf & vbCrLf & "Otras configuraciones de búsqueda de polilíneas afectan tanto a polilíneas simples como a polilíneas dentro de bloques."
            Case "tr"
                MSGVnimaniePoiskPolylinia = "Dikkat !!!" & vbCrLf & vbCrLf & "Onay kutusu işaretlendiğinde, çerçevesi polilinden oluşan formatlar için arama yapılır." & vbCrLf & vbCrLf & "Onay kutusu işaretlenmediğinde, tek tek polilinler aranmaz, ancak bu blokları etkilemez." & vbCrLf & vbCrLf & "Tüm çerçeveler bloklardan oluşuyorsa, işlem hızını artırmak için onay kutusunun işaretini kaldırmanız önerilir." & vbCrLf & vbCrLf & "Diğer polilin arama ayarları hem basit polilinleri hem de blok içindeki polilinleri etkiler."
            Case "vi"
                MSGVnimaniePoiskPolylinia = "Chú ý !!!" & vbCrLf & vbCrLf & "Khi hộp kiểm được đánh dấu, tìm kiếm được thực hiện cho các định dạng có khung được tạo từ đa tuyến." & vbCrLf & vbCrLf & "Khi hộp kiểm không được đánh dấu, các đa tuyến riêng lẻ không được tìm kiếm, nhưng điều này không ảnh hưởng đến các khối." & vbCrLf & vbCrLf & "Nếu tất cả các khung được tạo từ khối, bạn nên bỏ chọn hộp kiểm để tăng tốc độ xử lý." & vbCrLf & vbCrLf & "Các cài đặt tìm kiếm đa tuyến khác ảnh hưởng đến cả đa tuyến đơn giản và đa tuyến bên trong khối."
        End Select
    End Sub


    ''' <summary>
    ''' Fills MSGSozdatFormatOtelnoFile with a short phrase about creating formats in separate
    ''' files. Unlike the warnings, it is a single line with no vbCrLf.
    ''' </summary>
    Public Sub GetMSGSozdatFormatOtelnoFile()
        ' An unknown code leaves the previous phrase in place instead of clearing it. After
        ' ActivLang switches from "de" to an unsupported code and this Sub runs again, the German
        ' phrase remains.
        Select Case ActivLang
            Case "ru"
                MSGSozdatFormatOtelnoFile = "Создание форматов в отдельных файлах"
            Case "en"
                MSGSozdatFormatOtelnoFile = "Creating formats in separate files"
            Case "zh-TW"
                MSGSozdatFormatOtelnoFile = "在單獨檔案中建立格式"
            Case "cs"
                MSGSozdatFormatOtelnoFile = "Vytváření formátů v samostatných souborech"
            Case "de"
                MSGSozdatFormatOtelnoFile = "Formate in separaten Dateien erstellen"
            Case "fr"
                MSGSozdatFormatOtelnoFile = "Création de formats dans des fichiers séparés"
            Case "it"
                MSGSozdatFormatOtelnoFile = "Creazione di formati in file separati"
            Case "hi"
                MSGSozdatFormatOtelnoFile = "अलग-अलग फ़ाइलों में प्रारूप बनाना"
            Case "pl"
                MSGSozdatFormatOtelnoFile = "Tworzenie formatów w oddzielnych plikach"
            Case "sr"
                MSGSozdatFormatOtelnoFile = "Kreiranje formata u odvojenim datotekama"
            Case "es"
                MSGSozdatFormatOtelnoFile = "Creación de formatos en archivos separados"
            Case "tr"
                MSGSozdatFormatOtelnoFile = "Ayrı dosyalarda format oluşturma"
            Case "vi"
                MSGSozdatFormatOtelnoFile = "Tạo định dạng trong các tệp riêng biệt"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGExportSelectFormatov with a one-line phrase about exporting the sheets of the
    ''' selected formats. Like the other Subs, it writes a shared field and returns nothing.
    ''' </summary>
    Public Sub GetMSGExportSelectFormatov()
        ' Checked branch by branch, the thirteen Case labels here are the same as in the other
        ' four Subs. Any code that yields text in one of them therefore yields text in all five.
        Select Case ActivLang
            Case "ru"
                MSGExportSelectFormatov = "Экспорт листов выбранных форматов"
            Case "en"
                MSGExportSelectFormatov = "Export sheets of selected formats"
            Case "zh-TW"
                MSGExportSelectFormatov = "匯出所選格式的圖紙"
            Case "cs"
                MSGExportSelectFormatov = "Export listů vybraných formátů"
            Case "de"
                MSGExportSelectFormatov = "Blätter ausgewählter Formate exportieren"
            Case "fr"
                MSGExportSelectFormatov = "Exporter les feuilles des formats sélectionnés"
            Case "it"
                MSGExportSelectFormatov = "Esporta fogli dei formati selezionati"
            Case "hi"
                MSGExportSelectFormatov = "चयनित प्रारूपों की शीट निर्यात करें"
            Case "pl"
                MSGExportSelectFormatov = "Eksportuj arkusze wybranych formatów"
            Case "sr"
                MSGExportSelectFormatov = "Izvezi listove odabranih formata"
            Case "es"
                MSGExportSelectFormatov = "Exportar hojas de formatos seleccionados"
            Case "tr"
                MSGExportSelectFormatov = "Seçili formatların sayfalarını dışa aktar"
            Case "vi"
                ' Each Sub here assigns only its own field and none reads another's output, so the
                ' five can be called in any order with the same result.
                MSGExportSelectFormatov = "Xuất các trang của định dạng đã chọn"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGUchetVlojeniiBloki with a one-line prompt asking whether nested blocks are really
    ''' present, because checking that option lengthens the search.
    ''' </summary>
    Public Sub GetMSGUchetVlojeniiBloki()
        ' Select Case stops at the first matching label, so if a code were listed twice only its
        ' upper branch would set the field. Each code appears once here.
        Select Case ActivLang
            Case "ru"
                ' The whole question is one string with no line breaks, so its wrapping depends
                ' entirely on whatever displays it.
                MSGUchetVlojeniiBloki = "Зачем отмечать ненужные галочки ? Это увеличивает время поиска ! У вас точно есть вложенные друг в друга блоки (матрёшка) ?"
            Case "en"
                ' Unlike the warnings in the first two Subs, each translation here is a plain run
                ' of sentences with no separate heading line such as "Attention !!!".
                MSGUchetVlojeniiBloki = "Why check unnecessary checkboxes? This increases search time! Do you really have nested blocks (matryoshka)?"
            Case "zh-TW"
                MSGUchetVlojeniiBloki = "為什麼要勾選不必要的核取方塊？這會增加搜尋時間！您確實有嵌套的圖塊（俄羅斯娃娃）嗎？"
            Case "cs"
                MSGUchetVlojeniiBloki = "Proč zaškrtávat zbytečná políčka? To prodlužuje dobu vyhledávání! Opravdu máte vnořené bloky (matrjoška)?"
            Case "de"
                MSGUchetVlojeniiBloki = "Warum unnötige Kontrollkästchen aktivieren? Dies erhöht die Suchzeit! Haben Sie wirklich verschachtelte Blöcke (Matroschka)?"
            Case "fr"
                MSGUchetVlojeniiBloki = "Pourquoi cocher des cases inutiles ? Cela augmente le temps de recherche ! Avez-vous vraiment des blocs imbriqués (poupées russes) ?"
            Case "it"
                MSGUchetVlojeniiBloki = "Perché selezionare caselle inutili? Questo aumenta il tempo di ricerca! Hai davvero blocchi annidati (matrioska)?"
            Case "hi"
                MSGUchetVlojeniiBloki = "अनावश्यक चेकबॉक्स क्यों चेक करें? इससे खोज का समय बढ़ जाता है! क्या आपके पास वास्तव में नेस्टेड ब्लॉक (मातृश्का) हैं?"
            Case "pl"
                MSGUchetVlojeniiBloki = "Po co zaznaczać niepotrzebne pola? To wydłuża czas wyszukiwania! Czy naprawdę masz zagnieżdżone bloki (matrioszka)?"
            Case "sr"
                MSGUchetVlojeniiBloki = "Zašto označavati nepotrebna polja? To povećava vreme pretrage! Da li zaista imate ugnježđene blokove (matrjoška)?"
            Case "es"
                MSGUchetVlojeniiBloki = "¿Por qué marcar casillas innecesarias? Esto aumenta el tiempo de búsqueda! ¿Realmente tienes bloques anidados (matrioska)?"
            Case "tr"
                MSGUchetVlojeniiBloki = "Neden gereksiz onay kutularını işaretliyorsunuz? Bu arama süresini artırır! Gerçekten iç içe bloklarınız (matruşka) var mı?"
            Case "vi"
                ' This is the last label. With no Case Else after it, control leaves the Select
                ' and the Sub with the field untouched for any other value of ActivLang.
                MSGUchetVlojeniiBloki = "Tại sao lại đánh dấu các hộp kiểm không cần thiết? Điều này làm tăng thời gian tìm kiếm! Bạn có thực sự có các khối lồng nhau (búp bê Matryoshka) không?"
        End Select
    End Sub
End Module
