''' <summary>
''' Sets the captions of the FormTempNastrOtrezkiVRamki settings form in one of thirteen languages;
''' the captions describe a search that turns frames drawn from separate segments into polylines.
''' Each caption has its own shared dictionary keyed by a lowercase language code, and every
''' dictionary here holds the same codes: ru, en, zh-tw, cs, de, fr, it, hi, pl, sr, es, tr and vi.
''' ApplyLanguage is the entry point: it lowers the code once, then for each control asks
''' GetTranslation for a string from the matching dictionary. GetTranslation falls back to Russian
''' when a code has no entry, so an unknown language still replaces every caption. The class keeps
''' no per-form state, so it can be called again at any time to switch an open form to another
''' language.
''' </summary>
Public Class FormTempNastrOtrezkiVRamkiLang

    ''' <summary>
    ''' Title bar text for the form. The keys are lowercase and the dictionary uses the default
    ''' case-sensitive comparer, which is why ApplyLanguage lowers the requested code before any
    ''' lookup; a key written as "zh-TW" here would never match.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов из отрезков"},
        {"en", "Search formats from segments"},
        {"zh-tw", "從線段搜尋格式"},
        {"cs", "Hledání formátů z úseček"},
        {"de", "Formate aus Segmenten suchen"},
        {"fr", "Rechercher des formats à partir de segments"},
        {"it", "Cerca formati da segmenti"},
        {"hi", "सेगमेंट से प्रारूप खोजें"},
        {"pl", "Szukaj formatów z odcinków"},
        {"sr", "Pretraga formata iz segmenata"},
        {"es", "Buscar formatos desde segmentos"},
        {"tr", "Segmentlerden formatları ara"},
        {"vi", "Tìm kiếm định dạng từ đoạn thẳng"}
    }

    ''' <summary>
    ''' Heading label naming the whole operation: finding frames built from segments and converting
    ''' them to a polyline. As with every table in this class, a language added here must also be
    ''' added to the other thirteen tables, or that language shows a mix of its own text and the
    ''' Russian fallback.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов (рамок) созданных отрезками и преобразование в полилинию"},
        {"en", "Search for formats (frames) created by segments and convert to polyline"},
        {"zh-tw", "搜尋由線段建立的格式（框架）並轉換為聚合線"},
        {"cs", "Hledání formátů (rámečků) vytvořených úsečkami a převod na křivku"},
        {"de", "Suche nach Formaten (Rahmen), die durch Segmente erstellt wurden, und Konvertierung in Polylinie"},
        {"fr", "Recherche de formats (cadres) créés par des segments et conversion en polyligne"},
        {"it", "Ricerca di formati (cornici) creati da segmenti e conversione in polilinea"},
        {"hi", "सेगमेंट द्वारा बनाए गए प्रारूपों (फ्रेम) की खोज करें और पॉलीलाइन में कनवर्ट करें"},
        {"pl", "Wyszukiwanie formatów (ramek) utworzonych przez odcinki i konwersja na polilinię"},
        {"sr", "Pretraga formata (okvira) kreiranih od segmenata i konverzija u poliliniju"},
        {"es", "Búsqueda de formatos (marcos) creados por segmentos y conversión a polilínea"},
        {"tr", "Segmentler tarafından oluşturulan formatları (çerçeveleri) arama ve poliline dönüştürme"},
        {"vi", "Tìm kiếm định dạng (khung) được tạo bởi các đoạn thẳng và chuyển đổi thành đa tuyến"}
    }

    ''' <summary>
    ''' Caption for TXT_Profil, telling the user that the settings on the form apply per profile.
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
    ''' Caption for Button_Default; this class only supplies the text and attaches no behavior to
    ''' the button.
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
    ''' Caption for Button_Save, written on every ApplyLanguage call like the other captions.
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
    ''' Caption for Group_UchetShablon, the group holding the two radio buttons that choose between
    ''' all templates and only the active template.
    ''' </summary>
    Private Shared ReadOnly GroupUchetShablon As New Dictionary(Of String, String) From {
        {"ru", "Учёт шаблонов"},
        {"en", "Template accounting"},
        {"zh-tw", "範本計算"},
        {"cs", "Účtování šablon"},
        {"de", "Vorlagenberücksichtigung"},
        {"fr", "Prise en compte des modèles"},
        {"it", "Contabilità dei modelli"},
        {"hi", "टेम्पलेट लेखांकन"},
        {"pl", "Rozliczanie szablonów"},
        {"sr", "Računovodstvo šablona"},
        {"es", "Contabilidad de plantillas"},
        {"tr", "Şablon muhasebesi"},
        {"vi", "Kế toán mẫu"}
    }

    ''' <summary>
    ''' Caption for the length tolerance group; its help text comes from TxtTextDopuskDlini and its
    ''' input label from TxtZnachDopuskDlini.
    ''' </summary>
    Private Shared ReadOnly GroupDopuskDlini As New Dictionary(Of String, String) From {
        {"ru", "Допуск длины отрезков указанных в шаблоне"},
        {"en", "Tolerance of segment length specified in the template"},
        {"zh-tw", "範本中指定線段長度的容差"},
        {"cs", "Tolerance délky úseček uvedených v šabloně"},
        {"de", "Toleranz der in der Vorlage angegebenen Segmentlänge"},
        {"fr", "Tolérance de la longueur des segments spécifiée dans le modèle"},
        {"it", "Tolleranza della lunghezza dei segmenti specificata nel modello"},
        {"hi", "टेम्पलेट में निर्दिष्ट खंड लंबाई की सहनशीलता"},
        {"pl", "Tolerancja długości odcinków określonych w szablonie"},
        {"sr", "Tolerancija dužine segmenata navedenih u šablonu"},
        {"es", "Tolerancia de la longitud de los segmentos especificada en la plantilla"},
        {"tr", "Şablonda belirtilen segment uzunluğu toleransı"},
        {"vi", "Dung sai chiều dài đoạn được chỉ định trong mẫu"}
    }

    ''' <summary>
    ''' Caption for the group about segments that share no common point; its help text and input
    ''' label come from TxtTextDopuskPrirachenie and TxtZnachDopuskPrirachenie.
    ''' </summary>
    Private Shared ReadOnly GroupDopuskPrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Допуск отрезков не имеющих общих точек"},
        {"en", "Tolerance of segments without common points"},
        {"zh-tw", "沒有共同點的線段容差"},
        {"cs", "Tolerance úseček bez společných bodů"},
        {"de", "Toleranz von Segmenten ohne gemeinsame Punkte"},
        {"fr", "Tolérance des segments sans points communs"},
        {"it", "Tolleranza dei segmenti senza punti comuni"},
        {"hi", "सामान्य बिंदुओं के बिना खंडों की सहनशीलता"},
        {"pl", "Tolerancja odcinków bez wspólnych punktów"},
        {"sr", "Tolerancija segmenata bez zajedničkih tačaka"},
        {"es", "Tolerancia de segmentos sin puntos comunes"},
        {"tr", "Ortak noktaları olmayan segmentlerin toleransı"},
        {"vi", "Dung sai của các đoạn không có điểm chung"}
    }

    ''' <summary>
    ''' Caption for the radio button that takes all templates into account. The two radio tables are
    ''' separate, so each translation must be checked by hand to keep the pair clearly distinct in
    ''' every language.
    ''' </summary>
    Private Shared ReadOnly RadioUchetVseShablon As New Dictionary(Of String, String) From {
        {"ru", "По всем шаблонам"},
        {"en", "All templates"},
        {"zh-tw", "所有範本"},
        {"cs", "Všechny šablony"},
        {"de", "Alle Vorlagen"},
        {"fr", "Tous les modèles"},
        {"it", "Tutti i modelli"},
        {"hi", "सभी टेम्पलेट"},
        {"pl", "Wszystkie szablony"},
        {"sr", "Svi šabloni"},
        {"es", "Todas las plantillas"},
        {"tr", "Tüm şablonlar"},
        {"vi", "Tất cả mẫu"}
    }

    ''' <summary>
    ''' Caption for the radio button that uses only the active template, the alternative to the
    ''' RadioUchetVseShablon choice within the same group.
    ''' </summary>
    Private Shared ReadOnly RadioUchetActivShablon As New Dictionary(Of String, String) From {
        {"ru", "Только по активному шаблону"},
        {"en", "Active template only"},
        {"zh-tw", "僅活動範本"},
        {"cs", "Pouze aktivní šablona"},
        {"de", "Nur aktive Vorlage"},
        {"fr", "Modèle actif uniquement"},
        {"it", "Solo modello attivo"},
        {"hi", "केवल सक्रिय टेम्पलेट"},
        {"pl", "Tylko aktywny szablon"},
        {"sr", "Samo aktivni šablon"},
        {"es", "Solo plantilla activa"},
        {"tr", "Yalnızca aktif şablon"},
        {"vi", "Chỉ mẫu hoạt động"}
    }

    ''' <summary>
    ''' Help paragraph shown inside the length tolerance group. It says a drawing segment is
    ''' accepted only if its length matches the template width or height within the tolerance,
    ''' applied both plus and minus. It gives L=210.2 as an inexact length and recommends 0.5 or
    ''' less. By that description, a template side of 210 with tolerance 0.5 accepts lengths from
    ''' 209.5 to 210.5, so 210.2 passes and 210.6 does not. When editing, keep the numbers identical
    ''' in all thirteen translations.
    ''' </summary>
    Private Shared ReadOnly TxtTextDopuskDlini As New Dictionary(Of String, String) From {
        {"ru", "В процессе поиска производится сравнение длины отрезка указанной в шаблоне (ширина/высота) с длиной отрезка в чертеже, если длины совпадают, то данный отрезок принимается к обработке. Но если длина отличается, то обработка не будет произведена. Чтобы учесть отрезки чертежа которые имеют не точную длину (например L=210.2) необходимо указать допуск. ВНИМАНИЕ ! Допуск производится как + так и -. Необдуманное увеличение допуска влечёт неверную выборку отрезков, чем меньше допуск, тем точнее выбор и уменьшение времени обработки. Рекомендуемое значение =0.5 и менее."},
        {"en", "During the search, the length of the segment specified in the template (width/height) is compared with the length of the segment in the drawing, if the lengths match, then this segment is accepted for processing. But if the length differs, then processing will not be performed. To take into account the segments of the drawing that do not have an exact length (for example L=210.2), it is necessary to specify a tolerance. ATTENTION! The tolerance is applied as both + and -. An ill-considered increase in tolerance leads to incorrect selection of segments, the smaller the tolerance, the more accurate the selection and the reduction of processing time. Recommended value = 0.5 or less."},
        {"zh-tw", "在搜尋過程中，會將範本中指定的線段長度（寬度/高度）與圖面中的線段長度進行比較，如果長度匹配，則該線段將被接受處理。但如果長度不同，則不會進行處理。要考慮圖面中不具有精確長度的線段（例如 L=210.2），必須指定公差。注意！公差同時以 + 和 - 方式應用。不假思索地增加公差會導致線段選擇不正確，公差越小，選擇越準確，處理時間也越短。建議值 = 0.5 或更小。"},
        {"cs", "Během vyhledávání se porovnává délka úsečky uvedené v šabloně (šířka/výška) s délkou úsečky ve výkrese, pokud se délky shodují, je tato úsečka přijata ke zpracování. Pokud se však délka liší, zpracování nebude provedeno. Pro zohlednění úseček výkresu, které nemají přesnou délku (například L=210.2), je nutné zadat toleranci. POZOR! Tolerance se aplikuje jako + i -. Nepromyšlené zvýšení tolerance vede k nesprávnému výběru úseček, čím menší tolerance, tím přesnější výběr a zkrácení doby zpracování. Doporučená hodnota = 0.5 a méně."},
        {"de", "Bei der Suche wird die Länge des in der Vorlage angegebenen Segments (Breite/Höhe) mit der Länge des Segments in der Zeichnung verglichen, wenn die Längen übereinstimmen, wird dieses Segment zur Verarbeitung angenommen. Wenn die Länge jedoch abweicht, wird keine Verarbeitung durchgeführt. Um Segmente der Zeichnung zu berücksichtigen, die keine genaue Länge haben (z.B. L=210.2), muss eine Toleranz angegeben werden. ACHTUNG! Die Toleranz wird sowohl als + als auch als - angewendet. Eine unüberlegte Erhöhung der Toleranz führt zu einer falschen Auswahl von Segmenten, je kleiner die Toleranz, desto genauer die Auswahl und die Verkürzung der Verarbeitungszeit. Empfohlener Wert = 0.5 oder weniger."},
        {"fr", "Lors de la recherche, la longueur du segment spécifié dans le modèle (largeur/hauteur) est comparée à la longueur du segment dans le dessin, si les longueurs correspondent, ce segment est accepté pour le traitement. Mais si la longueur diffère, le traitement ne sera pas effectué. Pour prendre en compte les segments du dessin qui n'ont pas une longueur exacte (par exemple L=210.2), il est nécessaire de spécifier une tolérance. ATTENTION ! La tolérance est appliquée à la fois en + et en -. Une augmentation irréfléchie de la tolérance entraîne une sélection incorrecte des segments, plus la tolérance est petite, plus la sélection est précise et plus le temps de traitement est réduit. Valeur recommandée = 0.5 ou moins."},
        {"it", "Durante la ricerca, la lunghezza del segmento specificato nel modello (larghezza/altezza) viene confrontata con la lunghezza del segmento nel disegno, se le lunghezze corrispondono, questo segmento viene accettato per l'elaborazione. Ma se la lunghezza differisce, l'elaborazione non verrà eseguita. Per tenere conto dei segmenti del disegno che non hanno una lunghezza esatta (ad esempio L=210.2), è necessario specificare una tolleranza. ATTENZIONE! La tolleranza viene applicata sia come + che come -. Un aumento sconsiderato della tolleranza porta a una selezione errata dei segmenti, minore è la tolleranza, più accurata è la selezione e la riduzione del tempo di elaborazione. Valore consigliato = 0.5 o inferiore."},
        {"hi", "खोज के दौरान, टेम्पलेट में निर्दिष्ट खंड की लंबाई (चौड़ाई/ऊंचाई) की तुलना ड्राइंग में खंड की लंबाई से की जाती है, यदि लंबाई मेल खाती है, तो इस खंड को प्रसंस्करण के लिए स्वीकार कर लिया जाता है। लेकिन यदि लंबाई भिन्न है, तो प्रसंस्करण नहीं किया जाएगा। ड्राइंग के उन खंडों को ध्यान में रखने के लिए जिनकी सटीक लंबाई नहीं है (उदाहरण के लिए L=210.2), सहनशीलता निर्दिष्ट करना आवश्यक है। सावधानी! सहनशीलता + और - दोनों के रूप में लागू होती है। सहनशीलता में अविचारी वृद्धि से खंडों का गलत चयन होता है, सहनशीलता जितनी कम होगी, चयन उतना ही सटीक होगा और प्रसंस्करण समय कम होगा। अनुशंसित मान = 0.5 या उससे कम।"},
        {"pl", "Podczas wyszukiwania porównywana jest długość odcinka określonego w szablonie (szerokość/wysokość) z długością odcinka na rysunku, jeśli długości są zgodne, ten odcinek jest akceptowany do przetwarzania. Jeśli jednak długość się różni, przetwarzanie nie zostanie wykonane. Aby uwzględnić odcinki rysunku, które nie mają dokładnej długości (np. L=210.2), należy określić tolerancję. UWAGA! Tolerancja jest stosowana zarówno jako +, jak i -. Nierozważne zwiększenie tolerancji prowadzi do nieprawidłowego wyboru odcinków, im mniejsza tolerancja, tym dokładniejszy wybór i skrócenie czasu przetwarzania. Zalecana wartość = 0.5 lub mniej."},
        {"sr", "Tokom pretrage, dužina segmenta navedenog u šablonu (širina/visina) se upoređuje sa dužinom segmenta na crtežu, ako se dužine poklapaju, ovaj segment se prihvata za obradu. Ali ako se dužina razlikuje, obrada neće biti izvršena. Da bi se uzeli u obzir segmenti crteža koji nemaju tačnu dužinu (na primer L=210.2), potrebno je navesti toleranciju. PAŽNJA! Tolerancija se primenjuje kao + i -. Nepromišljeno povećanje tolerancije dovodi do pogrešnog odabira segmenata, što je tolerancija manja, to je izbor tačniji i smanjenje vremena obrade. Preporučena vrednost = 0.5 i manje."},
        {"es", "Durante la búsqueda, se compara la longitud del segmento especificado en la plantilla (ancho/alto) con la longitud del segmento en el dibujo, si las longitudes coinciden, este segmento se acepta para su procesamiento. Pero si la longitud difiere, no se realizará el procesamiento. Para tener en cuenta los segmentos del dibujo que no tienen una longitud exacta (por ejemplo L=210.2), es necesario especificar una tolerancia. ¡ATENCIÓN! La tolerancia se aplica tanto como + como -. Un aumento imprudente de la tolerancia conduce a una selección incorrecta de segmentos, cuanto menor sea la tolerancia, más precisa será la selección y la reducción del tiempo de procesamiento. Valor recomendado = 0.5 o menos."},
        {"tr", "Arama sırasında, şablonda belirtilen segmentin uzunluğu (genişlik/yükseklik) çizimdeki segmentin uzunluğu ile karşılaştırılır, uzunluklar eşleşirse, bu segment işleme kabul edilir. Ancak uzunluk farklıysa, işlem yapılmayacaktır. Tam uzunluğa sahip olmayan çizim segmentlerini (örneğin L=210.2) hesaba katmak için bir tolerans belirtmek gerekir. DİKKAT! Tolerans hem + hem de - olarak uygulanır. Toleransın düşüncesizce artırılması, segmentlerin yanlış seçilmesine yol açar, tolerans ne kadar küçük olursa, seçim o kadar doğru ve işlem süresi o kadar kısa olur. Önerilen değer = 0.5 veya daha az."},
        {"vi", "Trong quá trình tìm kiếm, chiều dài của đoạn được chỉ định trong mẫu (chiều rộng/chiều cao) được so sánh với chiều dài của đoạn trong bản vẽ, nếu chiều dài khớp, thì đoạn này được chấp nhận để xử lý. Nhưng nếu chiều dài khác nhau, thì việc xử lý sẽ không được thực hiện. Để tính đến các đoạn của bản vẽ không có chiều dài chính xác (ví dụ L=210.2), cần chỉ định dung sai. CHÚ Ý! Dung sai được áp dụng cho cả + và -. Việc tăng dung sai một cách thiếu suy nghĩ dẫn đến việc lựa chọn đoạn không chính xác, dung sai càng nhỏ, việc lựa chọn càng chính xác và thời gian xử lý càng giảm. Giá trị khuyến nghị = 0.5 hoặc ít hơn."}
    }

    ''' <summary>
    ''' Label for the length tolerance input field; every translation ends with a colon, so keep
    ''' that ending when adding a language.
    ''' </summary>
    Private Shared ReadOnly TxtZnachDopuskDlini As New Dictionary(Of String, String) From {
        {"ru", "Значение допуска длины:"},
        {"en", "Length tolerance value:"},
        {"zh-tw", "長度容差值:"},
        {"cs", "Hodnota tolerance délky:"},
        {"de", "Toleranzwert der Länge:"},
        {"fr", "Valeur de tolérance de longueur:"},
        {"it", "Valore di tolleranza lunghezza:"},
        {"hi", "लंबाई सहनशीलता मान:"},
        {"pl", "Wartość tolerancji długości:"},
        {"sr", "Vrednost tolerancije dužine:"},
        {"es", "Valor de tolerancia de longitud:"},
        {"tr", "Uzunluk tolerans değeri:"},
        {"vi", "Giá trị dung sai chiều dài:"}
    }

    ''' <summary>
    ''' Help paragraph for the group about segments with no common point. It explains that segments
    ''' that do not touch, or where one segment's point lies on another's line, have no common
    ''' point, and that the entered value is the largest distance a segment may be extended or
    ''' shortened so the points join. It recommends 2 or less, reasoning that outer frames are
    ''' usually 5 away from other lines and half of that, rounded down, gives 2. It also states the
    ''' setting applies only to the hybrid algorithm.
    ''' </summary>
    Private Shared ReadOnly TxtTextDopuskPrirachenie As New Dictionary(Of String, String) From {
        {"ru", "В случае если отрезки не соединены или точка одного лежит на линии другого, то данные отрезки не имеют общей точки. При таком варианте необходимо указать максимальное расстояние, которое будет добавляться/удаляться к отрезку чтобы точки соединились. ВНИМАНИЕ ! Необдуманное увеличение данного расстояния влечёт не верное приращение отрезка и в результате возможно не верное создание полилинии. Рекомендуемое значение =2 и менее т.к. обычно внешняя рамка отделена от остальных линий на =5, и чтобы не было ложного определения принимается 1/2 этого значения с округлением в меньшую сторону. Данный параметр действует только для гибридного алгоритма."},
        {"en", "In case the segments are not connected or the point of one lies on the line of another, then these segments do not have a common point. In this case, it is necessary to specify the maximum distance that will be added/subtracted to the segment so that the points connect. ATTENTION! An ill-considered increase in this distance leads to incorrect increment of the segment and as a result, possibly incorrect creation of a polyline. Recommended value = 2 or less because usually the outer frame is separated from other lines by =5, and to avoid false detection, 1/2 of this value is taken with rounding down. This parameter only works for the hybrid algorithm."},
        {"zh-tw", "如果線段未連接或一個線段的點位於另一個線段的線上，則這些線段沒有公共點。在這種情況下，必須指定將添加/減去線段的最大距離，以便點連接。注意！不假思索地增加此距離會導致線段增量不正確，從而可能導致折線創建不正確。建議值 = 2 或更小，因為通常外框與其他線條的距離為 =5，為了避免錯誤檢測，取該值的 1/2 並向下捨入。此參數僅適用於混合算法。"},
        {"cs", "V případě, že úsečky nejsou spojeny nebo bod jedné leží na přímce druhé, pak tyto úsečky nemají společný bod. V takovém případě je nutné zadat maximální vzdálenost, která bude k úsečce přidána/odečtena, aby se body spojily. POZOR! Nepromyšlené zvětšení této vzdálenosti vede k nesprávnému přírůstku úsečky a v důsledku toho k možnému nesprávnému vytvoření křivky. Doporučená hodnota = 2 a méně, protože obvykle je vnější rám oddělen od ostatních čar o =5, a aby nedošlo k falešné detekci, bere se 1/2 této hodnoty se zaokrouhlením dolů. Tento parametr funguje pouze pro hybridní algoritmus."},
        {"de", "Falls die Segmente nicht verbunden sind oder der Punkt eines Segments auf der Linie eines anderen liegt, haben diese Segmente keinen gemeinsamen Punkt. In diesem Fall muss der maximale Abstand angegeben werden, der zum Segment addiert/subtrahiert wird, damit sich die Punkte verbinden. ACHTUNG! Eine unüberlegte Erhöhung dieses Abstands führt zu einer falschen Vergrößerung des Segments und in der Folge möglicherweise zu einer falschen Erstellung einer Polylinie. Empfohlener Wert = 2 oder weniger, da der äußere Rahmen normalerweise um =5 von anderen Linien getrennt ist, und um Fehlinterpretationen zu vermeiden, wird 1/2 dieses Werts mit Abrundung genommen. Dieser Parameter funktioniert nur für den hybriden Algorithmus."},
        {"fr", "Dans le cas où les segments ne sont pas connectés ou le point de l'un se trouve sur la ligne de l'autre, alors ces segments n'ont pas de point commun. Dans ce cas, il est nécessaire de spécifier la distance maximale qui sera ajoutée/soustraite au segment pour que les points se connectent. ATTENTION ! Une augmentation irréfléchie de cette distance entraîne un incrément incorrect du segment et, par conséquent, une création incorrecte de la polyligne. Valeur recommandée = 2 ou moins car généralement le cadre extérieur est séparé des autres lignes par =5, et pour éviter une fausse détection, on prend 1/2 de cette valeur avec arrondi vers le bas. Ce paramètre ne fonctionne que pour l'algorithme hybride."},
        {"it", "Nel caso in cui i segmenti non siano collegati o il punto di uno si trovi sulla linea di un altro, questi segmenti non hanno un punto comune. In questo caso, è necessario specificare la distanza massima che verrà aggiunta/sottratta al segmento in modo che i punti si colleghino. ATTENZIONE! Un aumento sconsiderato di questa distanza porta a un incremento errato del segmento e, di conseguenza, a una possibile creazione errata della polilinea. Valore consigliato = 2 o inferiore perché di solito il frame esterno è separato dalle altre linee di =5, e per evitare falsi rilevamenti, si prende 1/2 di questo valore con arrotondamento per difetto. Questo parametro funziona solo per l'algoritmo ibrido."},
        {"hi", "यदि खंड जुड़े हुए नहीं हैं या एक का बिंदु दूसरे की रेखा पर स्थित है, तो इन खंडों का कोई सामान्य बिंदु नहीं है। ऐसे मामले में, अधिकतम दूरी निर्दिष्ट करना आवश्यक है जिसे खंड में जोड़ा/घटाया जाएगा ताकि बिंदु जुड़ सकें। सावधानी! इस दूरी में अविचारी वृद्धि से खंड की गलत वृद्धि होती है और परिणामस्वरूप, पॉलीलाइन का गलत निर्माण हो सकता है। अनुशंसित मान = 2 या उससे कम क्योंकि आमतौर पर बाहरी फ्रेम अन्य रेखाओं से =5 से अलग होता है, और गलत पहचान से बचने के लिए, इस मान का 1/2 नीचे की ओर पूर्णांकित करके लिया जाता है। यह पैरामीटर केवल हाइब्रिड एल्गोरिथम के लिए काम करता है।"},
        {"pl", "W przypadku, gdy segmenty nie są połączone lub punkt jednego leży na linii drugiego, to segmenty te nie mają wspólnego punktu. W takim przypadku należy określić maksymalną odległość, która zostanie dodana/odjęta od segmentu, aby punkty się połączyły. UWAGA! Nierozważne zwiększenie tej odległości prowadzi do nieprawidłowego przyrostu segmentu, a w konsekwencji do możliwego nieprawidłowego utworzenia polilinii. Zalecana wartość = 2 lub mniej, ponieważ zwykle rama zewnętrzna jest oddzielona od innych linii o =5, a aby uniknąć fałszywego wykrywania, przyjmuje się 1/2 tej wartości z zaokrągleniem w dół. Ten parametr działa tylko dla algorytmu hybrydowego."},
        {"sr", "U slučaju da segmenti nisu povezani ili tačka jednog leži na liniji drugog, onda ovi segmenti nemaju zajedničku tačku. U tom slučaju, potrebno je navesti maksimalno rastojanje koje će biti dodato/oduzeto od segmenta kako bi se tačke povezale. PAŽNJA! Nepromišljeno povećanje ovog rastojanja dovodi do pogrešnog povećanja segmenta i kao rezultat toga, mogućeg pogrešnog kreiranja polilinije. Preporučena vrednost = 2 i manje jer je obično spoljni okvir odvojen od ostalih linija za =5, i da bi se izbegla lažna detekcija, uzima se 1/2 ove vrednosti sa zaokruživanjem naniže. Ovaj parametar radi samo za hibridni algoritam."},
        {"es", "En caso de que los segmentos no estén conectados o el punto de uno se encuentre en la línea de otro, entonces estos segmentos no tienen un punto común. En este caso, es necesario especificar la distancia máxima que se agregará/restará al segmento para que los puntos se conecten. ¡ATENCIÓN! Un aumento imprudente de esta distancia conduce a un incremento incorrecto del segmento y, como resultado, a una posible creación incorrecta de la polilínea. Valor recomendado = 2 o menos porque generalmente el marco exterior está separado de otras líneas por =5, y para evitar falsas detecciones, se toma 1/2 de este valor con redondeo hacia abajo. Este parámetro solo funciona para el algoritmo híbrido."},
        {"tr", "Segmentler bağlı değilse veya birinin noktası diğerinin çizgisi üzerinde bulunuyorsa, bu segmentlerin ortak bir noktası yoktur. Bu durumda, noktaların bağlanması için segmente eklenecek/çıkarılacak maksimum mesafeyi belirtmek gerekir. DİKKAT! Bu mesafenin düşüncesizce artırılması, segmentin yanlış artışına ve sonuç olarak polilinin yanlış oluşturulmasına yol açar. Önerilen değer = 2 veya daha azdır çünkü genellikle dış çerçeve diğer çizgilerden =5 ile ayrılır ve yanlış algılamayı önlemek için bu değerin 1/2'si aşağı yuvarlanarak alınır. Bu parametre yalnızca hibrit algoritma için çalışır."},
        {"vi", "Trong trường hợp các đoạn không được kết nối hoặc điểm của đoạn này nằm trên đường của đoạn khác, thì các đoạn này không có điểm chung. Trong trường hợp này, cần chỉ định khoảng cách tối đa sẽ được thêm/bớt vào đoạn để các điểm kết nối. CHÚ Ý! Việc tăng khoảng cách này một cách thiếu suy nghĩ dẫn đến việc tăng đoạn không chính xác và kết quả là có thể tạo ra đa tuyến không chính xác. Giá trị khuyến nghị = 2 hoặc ít hơn vì thường khung bên ngoài được tách khỏi các đường khác bằng =5, và để tránh phát hiện sai, lấy 1/2 của giá trị này với làm tròn xuống. Tham số này chỉ hoạt động cho thuật toán lai."}
    }

    ''' <summary>
    ''' Label for the input field that goes with TxtTextDopuskPrirachenie, ending with a colon like
    ''' the length label.
    ''' </summary>
    Private Shared ReadOnly TxtZnachDopuskPrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Значение допуска приращения:"},
        {"en", "Increment tolerance value:"},
        {"zh-tw", "增量容差值:"},
        {"cs", "Hodnota tolerance přírůstku:"},
        {"de", "Inkrementtoleranzwert:"},
        {"fr", "Valeur de tolérance d'incrément:"},
        {"it", "Valore di tolleranza incremento:"},
        {"hi", "वृद्धि सहनशीलता मान:"},
        {"pl", "Wartość tolerancji przyrostu:"},
        {"sr", "Vrednost tolerancije povećanja:"},
        {"es", "Valor de tolerancia de incremento:"},
        {"tr", "Artış tolerans değeri:"},
        {"vi", "Giá trị dung sai gia tăng:"}
    }

    ''' <summary>
    ''' Writes a translated caption into fourteen targets: the form's own title plus thirteen
    ''' controls. LangCode is matched after lowering, so "EN" and "en" both give English, while
    ''' "en-US" is not a key and produces Russian through GetTranslation's fallback. A second call
    ''' with another code simply overwrites the captions from the first.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrOtrezkiVRamki, LangCode As String)
        ' Each assignment below is a separate statement, so if one fails, for instance because a
        ' control reference is Nothing, execution continues on the next line and the remaining
        ' controls still get their text. The caller receives no error in that case.
        On Error Resume Next

        ' With no form there is nothing to label, so the call returns before any lookup.
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowering once here keeps every lookup consistent with the lowercase keys. If LangCode is
        ' Nothing, ToLowerInvariant fails, the error is skipped and code stays Nothing. Each
        ' GetTranslation call then fails in ContainsKey on the null key, continues at the Russian
        ' check and returns Russian text, so a null code behaves like an unknown one.
        Dim code As String = LangCode.ToLowerInvariant

        ' The order of these lines does not matter: each one reads its own dictionary and writes
        ' its own property, so lines can be reordered or removed without affecting the others.
        ActiveForm.Text = GetTranslation(FormTitle, code)
        ' Each control is paired with its dictionary only on these lines; a new control needs both
        ' a new table above and a new line here.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, code)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, code)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, code)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, code)
        ' The three group captions are set before their contents, but the order has no effect
        ' because nothing is redrawn or measured between these assignments.
        ActiveForm.Group_UchetShablon.Text = GetTranslation(GroupUchetShablon, code)
        ActiveForm.Group_DopuskDlini.Text = GetTranslation(GroupDopuskDlini, code)
        ActiveForm.Group_DopuskPrirachenie.Text = GetTranslation(GroupDopuskPrirachenie, code)
        ' Only the Text of the radio buttons changes; their Checked state is left alone, so
        ' switching language never changes the user's choice.
        ActiveForm.Radio_UchetVseShablon.Text = GetTranslation(RadioUchetVseShablon, code)
        ActiveForm.Radio_UchetActivShablon.Text = GetTranslation(RadioUchetActivShablon, code)
        ' The help paragraphs vary greatly in length between languages, the Chinese text being far
        ' shorter than the German, so a label sized for one language may clip another.
        ActiveForm.TXT_TextDopuskDlini.Text = GetTranslation(TxtTextDopuskDlini, code)
        ActiveForm.TXT_ZnachDopuskDlini.Text = GetTranslation(TxtZnachDopuskDlini, code)
        ActiveForm.TXT_TextDopuskPrirachenie.Text = GetTranslation(TxtTextDopuskPrirachenie, code)
        ' Last caption; nothing after it depends on whether any of the assignments above
        ' succeeded.
        ActiveForm.TXT_ZnachDopuskPrirachenie.Text = GetTranslation(TxtZnachDopuskPrirachenie, code)
    End Sub

    ''' <summary>
    ''' Picks one string from a table in order: the exact code, then "ru", then the first value the
    ''' dictionary enumerates, then an empty string. For example, "de" returns the German entry, and
    ''' "pt" has no key and returns the Russian one. Every table in this class contains "ru", so the
    ''' last two steps are not reached for any table that ApplyLanguage passes in.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' With error skipping on, a failing check moves on to the next fallback line instead of
        ' leaving the function; this is what sends a Nothing code to the Russian entry.
        On Error Resume Next

        ' Guards against a missing table. The shared tables above are created when the class is
        ' first used, so this branch is not reached from ApplyLanguage.
        If Dictionary Is Nothing Then Return String.Empty

        ' Lookup is ordinal and case-sensitive, so the code must already be lowercase for keys
        ' such as "zh-tw" to match.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian serves as the default for any code without its own entry, including empty and
        ' regional codes.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' The Count check stops First from throwing on an empty dictionary; the value returned is
        ' whichever one the dictionary enumerates first, regardless of LangCode.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Reached for an empty dictionary; the caller then assigns an empty caption, which clears
        ' the control's previous text instead of keeping it.
        Return String.Empty
    End Function

End Class
