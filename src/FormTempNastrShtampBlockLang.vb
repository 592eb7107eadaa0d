' Supplies localized captions for the settings form that configures searching stamp information
' held in blocks. Each Shared dictionary maps a lowercase language code to one caption, and
' ApplyLanguage writes each caption into the Text of a named control on the
' FormTempNastrShtampBlock instance it is given. Every lookup goes through GetTranslation, which
' tries the requested code, then "ru", then the first stored entry, then an empty string. The
' dictionaries are built once for the type and shared by all callers, so ApplyLanguage can be
' called again on an open form to relabel it; it only needs the form's controls to exist already.
Imports System.Collections.Generic
Imports System.Windows.Forms

''' <summary>
''' Every member shown is Shared, so callers use the translation tables and ApplyLanguage without
''' creating an instance of this class.
''' </summary>
Public Class FormTempNastrShtampBlockLang
    ' Словарь переводов заголовка формы
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе созданным блоком"},
        {"en", "Search information in stamp created by block"},
        {"zh-tw", "在圖塊建立的圖章中搜尋資訊"},
        {"cs", "Vyhledávání informací v razítku vytvořeném blokem"},
        {"de", "Informationen im Stempel suchen, der durch Block erstellt wurde"},
        {"fr", "Recherche d'informations dans le tampon créé par bloc"},
        {"it", "Ricerca informazioni nel timbro creato da blocco"},
        {"hi", "ब्लॉक द्वारा बनाए गए स्टैंप में जानकारी खोजें"},
        {"pl", "Szukaj informacji w pieczątce utworzonej przez blok"},
        {"sr", "Pretraga informacija u pečatu kreiranom blokom"},
        {"es", "Buscar información en el sello creado por bloque"},
        {"tr", "Blok tarafından oluşturulan damgada bilgi ara"},
        {"vi", "Tìm kiếm thông tin trong tem được tạo bởi khối"}
    }

    ''' <summary>
    ''' Holds the same thirteen texts as FormTitle, but they go to the TXT_Name control rather than
    ''' the window caption, so the two can be edited independently.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе созданным блоком"},
        {"en", "Search information in stamp created by block"},
        {"zh-tw", "在圖塊建立的圖章中搜尋資訊"},
        {"cs", "Vyhledávání informací v razítku vytvořeném blokem"},
        {"de", "Informationen im Stempel suchen, der durch Block erstellt wurde"},
        {"fr", "Recherche d'informations dans le tampon créé par bloc"},
        {"it", "Ricerca informazioni nel timbro creato da blocco"},
        {"hi", "ब्लॉक द्वारा बनाए गए स्टैंप में जानकारी खोजें"},
        {"pl", "Szukaj informacji w pieczątce utworzonej przez blok"},
        {"sr", "Pretraga informacija u pečatu kreiranom blokom"},
        {"es", "Buscar información en el sello creado por bloque"},
        {"tr", "Blok tarafından oluşturulan damgada bilgi ara"},
        {"vi", "Tìm kiếm thông tin trong tem được tạo bởi khối"}
    }

    ''' <summary>
    ''' Caption for TXT_Profil. Keys are written in lowercase because ApplyLanguage lowercases the
    ''' requested code before any lookup; an entry added as "zh-TW" would never match and that
    ''' control would silently show the Russian text.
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
    ''' Caption for Button_Default. Only the text comes from here; this class attaches no click
    ''' handling to the button.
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
    ''' Caption for Button_Save. Every dictionary here carries the same thirteen codes: ru, en,
    ''' zh-tw, cs, de, fr, it, hi, pl, sr, es, tr and vi. A new language needs an entry in each one,
    ''' or the controls whose dictionary lacks it fall back to Russian while the rest switch.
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
    ''' Title of the Group_Forma3 group box; group boxes are labelled through the same Text property
    ''' as the labels and check boxes.
    ''' </summary>
    Private Shared ReadOnly GroupForma3 As New Dictionary(Of String, String) From {
        {"ru", "Поиск атрибутов в блоке формата"},
        {"en", "Search attributes in format block"},
        {"zh-tw", "在格式圖塊中搜尋屬性"},
        {"cs", "Hledání atributů v bloku formátu"},
        {"de", "Attribute im Formatblock suchen"},
        {"fr", "Rechercher des attributs dans le bloc de format"},
        {"it", "Cerca attributi nel blocco formato"},
        {"hi", "प्रारूप ब्लॉक में विशेषताएँ खोजें"},
        {"pl", "Szukaj atrybutów w bloku formatu"},
        {"sr", "Pretraga atributa u bloku formata"},
        {"es", "Buscar atributos en el bloque de formato"},
        {"tr", "Format bloğunda öznitelikleri ara"},
        {"vi", "Tìm kiếm thuộc tính trong khối định dạng"}
    }

    ''' <summary>
    ''' Title of the Group_Parametry group box.
    ''' </summary>
    Private Shared ReadOnly GroupParametry As New Dictionary(Of String, String) From {
        {"ru", "Параметры поиска"},
        {"en", "Search parameters"},
        {"zh-tw", "搜尋參數"},
        {"cs", "Parametry vyhledávání"},
        {"de", "Suchparameter"},
        {"fr", "Paramètres de recherche"},
        {"it", "Parametri di ricerca"},
        {"hi", "खोज पैरामीटर"},
        {"pl", "Parametry wyszukiwania"},
        {"sr", "Parametri pretrage"},
        {"es", "Parámetros de búsqueda"},
        {"tr", "Arama parametreleri"},
        {"vi", "Tham số tìm kiếm"}
    }

    ''' <summary>
    ''' Title of the Group_NameAtribut group box. The ten Check_Atribut boxes take their captions
    ''' from CheckAtribut plus a number, not from this entry.
    ''' </summary>
    Private Shared ReadOnly GroupNameAtribut As New Dictionary(Of String, String) From {
        {"ru", "Имена дополнительных атрибутов для поиска"},
        {"en", "Names of additional attributes for search"},
        {"zh-tw", "用於搜尋的附加屬性名稱"},
        {"cs", "Názvy dalších atributů pro vyhledávání"},
        {"de", "Namen zusätzlicher Attribute für die Suche"},
        {"fr", "Noms des attributs supplémentaires pour la recherche"},
        {"it", "Nomi degli attributi aggiuntivi per la ricerca"},
        {"hi", "खोज के लिए अतिरिक्त विशेषताओं के नाम"},
        {"pl", "Nazwy dodatkowych atrybutów do wyszukiwania"},
        {"sr", "Nazivi dodatnih atributa za pretragu"},
        {"es", "Nombres de atributos adicionales para búsqueda"},
        {"tr", "Arama için ek öznitelik adları"},
        {"vi", "Tên của các thuộc tính bổ sung để tìm kiếm"}
    }

    ''' <summary>
    ''' Caption for Check_Shifr. TxtShifrVramke holds identical texts but is applied to
    ''' TXT_ShifrVramke, so changing one does not change the other.
    ''' </summary>
    Private Shared ReadOnly CheckShifr As New Dictionary(Of String, String) From {
        {"ru", "Шифр"},
        {"en", "Code"},
        {"zh-tw", "代碼"},
        {"cs", "Kód"},
        {"de", "Code"},
        {"fr", "Code"},
        {"it", "Codice"},
        {"hi", "कोड"},
        {"pl", "Kod"},
        {"sr", "Šifra"},
        {"es", "Código"},
        {"tr", "Kod"},
        {"vi", "Mã"}
    }

    ''' <summary>
    ''' Caption for Check_NomerLista. In "tr" and "vi" its text equals the CheckNomerStranici entry,
    ''' so in those two languages Check_NomerLista and Check_NomerStranici read the same.
    ''' </summary>
    Private Shared ReadOnly CheckNomerLista As New Dictionary(Of String, String) From {
        {"ru", "Номер листа"},
        {"en", "Sheet number"},
        {"zh-tw", "圖紙編號"},
        {"cs", "Číslo listu"},
        {"de", "Blattnummer"},
        {"fr", "Numéro de feuille"},
        {"it", "Numero foglio"},
        {"hi", "शीट संख्या"},
        {"pl", "Numer arkusza"},
        {"sr", "Broj lista"},
        {"es", "Número de hoja"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' Caption for Check_VsegoListov.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "Всего листов"},
        {"en", "Total sheets"},
        {"zh-tw", "總頁數"},
        {"cs", "Celkem listů"},
        {"de", "Gesamtblätter"},
        {"fr", "Total de feuilles"},
        {"it", "Totale fogli"},
        {"hi", "कुल शीट"},
        {"pl", "Razem arkuszy"},
        {"sr", "Ukupno listova"},
        {"es", "Total de hojas"},
        {"tr", "Toplam sayfa"},
        {"vi", "Tổng số trang"}
    }

    ''' <summary>
    ''' Caption for Check_Naimenovanie; TxtNaimenovanieVramke holds matching texts for the separate
    ''' TXT_NaimenovanieVramke label.
    ''' </summary>
    Private Shared ReadOnly CheckNaimenovanie As New Dictionary(Of String, String) From {
        {"ru", "Наименование"},
        {"en", "Name"},
        {"zh-tw", "名稱"},
        {"cs", "Název"},
        {"de", "Bezeichnung"},
        {"fr", "Nom"},
        {"it", "Nome"},
        {"hi", "नाम"},
        {"pl", "Nazwa"},
        {"sr", "Naziv"},
        {"es", "Nombre"},
        {"tr", "Ad"},
        {"vi", "Tên"}
    }

    ''' <summary>
    ''' Caption for Check_NomerStranici; TxtNomerStraniciVramke carries the same words for the
    ''' TXT_NomerStraniciVramke label.
    ''' </summary>
    Private Shared ReadOnly CheckNomerStranici As New Dictionary(Of String, String) From {
        {"ru", "Номер страницы"},
        {"en", "Page number"},
        {"zh-tw", "頁碼"},
        {"cs", "Číslo stránky"},
        {"de", "Seitenzahl"},
        {"fr", "Numéro de page"},
        {"it", "Numero di pagina"},
        {"hi", "पृष्ठ संख्या"},
        {"pl", "Numer strony"},
        {"sr", "Broj stranice"},
        {"es", "Número de página"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' Caption for Check_Revizia.
    ''' </summary>
    Private Shared ReadOnly CheckRevizia As New Dictionary(Of String, String) From {
        {"ru", "Ревизия"},
        {"en", "Revision"},
        {"zh-tw", "修訂"},
        {"cs", "Revize"},
        {"de", "Revision"},
        {"fr", "Révision"},
        {"it", "Revisione"},
        {"hi", "संशोधन"},
        {"pl", "Rewizja"},
        {"sr", "Revizija"},
        {"es", "Revisión"},
        {"tr", "Revizyon"},
        {"vi", "Sửa đổi"}
    }

    ''' <summary>
    ''' Caption for Check_Izm. The "ru" and "sr" entries keep the short form while the other
    ''' languages spell out the full word.
    ''' </summary>
    Private Shared ReadOnly CheckIzm As New Dictionary(Of String, String) From {
        {"ru", "Изм"},
        {"en", "Change"},
        {"zh-tw", "變更"},
        {"cs", "Změna"},
        {"de", "Änderung"},
        {"fr", "Modification"},
        {"it", "Modifica"},
        {"hi", "परिवर्तन"},
        {"pl", "Zmiana"},
        {"sr", "Izm"},
        {"es", "Cambio"},
        {"tr", "Değişiklik"},
        {"vi", "Thay đổi"}
    }

    ''' <summary>
    ''' Caption for Check_ActivateLayoutPoiskAtribut. It is a full sentence with a parenthesised
    ''' note, and its length differs a lot between languages, which matters if the check box has a
    ''' fixed size.
    ''' </summary>
    Private Shared ReadOnly CheckActivateLayoutPoiskAtribut As New Dictionary(Of String, String) From {
        {"ru", "Активировать лист Layuout перед поиском атрибутов. Рекомендуется для NanoCAD при использовании полей из подшивки. (долгий поиск)"},
        {"en", "Activate Layout sheet before searching for attributes. Recommended for NanoCAD when using fields from the folder. (long search)"},
        {"zh-tw", "在搜尋屬性前啟動 Layout 圖紙。建議用於從資料夾使用欄位的 NanoCAD。（長時間搜尋）"},
        {"cs", "Aktivovat list Layuout před hledáním atributů. Doporučeno pro NanoCAD při použití polí z podsložky. (dlouhé vyhledávání)"},
        {"de", "Layout-Blatt vor der Attributsuche aktivieren. Empfohlen für NanoCAD bei Verwendung von Feldern aus der Mappe. (lange Suche)"},
        {"fr", "Activer la feuille Layout avant la recherche d'attributs. Recommandé pour NanoCAD lors de l'utilisation de champs du dossier. (recherche longue)"},
        {"it", "Attivare il foglio Layout prima di cercare gli attributi. Consigliato per NanoCAD quando si utilizzano campi dalla cartella. (ricerca lunga)"},
        {"hi", "विशेषताओं की खोज से पहले Layout शीट सक्रिय करें। फ़ोल्डर से फ़ील्ड का उपयोग करते समय NanoCAD के लिए अनुशंसित। (लंबी खोज)"},
        {"pl", "Aktywuj arkusz Layout przed wyszukiwaniem atrybutów. Zalecane dla NanoCAD podczas korzystania z pól z folderu. (długie wyszukiwanie)"},
        {"sr", "Aktivirajte Layout list pre traženja atributa. Preporučuje se za NanoCAD kada koristite polja iz fascikle. (duga pretraga)"},
        {"es", "Activar la hoja Layout antes de buscar atributos. Recomendado para NanoCAD cuando se utilizan campos de la carpeta. (búsqueda larga)"},
        {"tr", "Öznitelikleri aramadan önce Layout sayfasını etkinleştirin. Klasördeki alanları kullanırken NanoCAD için önerilir. (uzun arama)"},
        {"vi", "Kích hoạt trang Layout trước khi tìm kiếm thuộc tính. Được khuyến nghị cho NanoCAD khi sử dụng trường từ thư mục. (tìm kiếm lâu)"}
    }

    ''' <summary>
    ''' Caption for Check_PropuskAttributOnlyProbel.
    ''' </summary>
    Private Shared ReadOnly CheckPropuskAttributOnlyProbel As New Dictionary(Of String, String) From {
        {"ru", "Не принимать в обработку атрибуты в которых только один пробел"},
        {"en", "Do not process attributes that contain only one space"},
        {"zh-tw", "不處理僅包含一個空格的屬性"},
        {"cs", "Nezpracovávat atributy, které obsahují pouze jednu mezeru"},
        {"de", "Attribute, die nur ein Leerzeichen enthalten, nicht verarbeiten"},
        {"fr", "Ne pas traiter les attributs qui ne contiennent qu'un seul espace"},
        {"it", "Non elaborare gli attributi che contengono solo uno spazio"},
        {"hi", "उन विशेषताओं को संसाधित न करें जिनमें केवल एक स्थान है"},
        {"pl", "Nie przetwarzaj atrybutów, które zawierają tylko jedną spację"},
        {"sr", "Ne obrađuj atribute koji sadrže samo jedan razmak"},
        {"es", "No procesar atributos que contengan solo un espacio"},
        {"tr", "Yalnızca bir boşluk içeren öznitelikleri işleme alma"},
        {"vi", "Không xử lý các thuộc tính chỉ chứa một dấu cách"}
    }

    ''' <summary>
    ''' Caption for Check_UchetVnechSsilki.
    ''' </summary>
    Private Shared ReadOnly CheckUchetVnechSsilki As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов во внешних ссылках"},
        {"en", "Search formats in external references"},
        {"zh-tw", "在外部參考中搜尋格式"},
        {"cs", "Hledání formátů v externích odkazech"},
        {"de", "Formate in externen Referenzen suchen"},
        {"fr", "Rechercher des formats dans les références externes"},
        {"it", "Cerca formati nei riferimenti esterni"},
        {"hi", "बाहरी संदर्भों में प्रारूप खोजें"},
        {"pl", "Szukaj formatów w odnośnikach zewnętrznych"},
        {"sr", "Pretraga formata u eksternim referencama"},
        {"es", "Buscar formatos en referencias externas"},
        {"tr", "Harici referanslarda formatları ara"},
        {"vi", "Tìm kiếm định dạng trong tham chiếu bên ngoài"}
    }

    ''' <summary>
    ''' Caption for Check_IgnorSloiDinamicBloki. All thirteen texts end with a space and a colon;
    ''' keep that ending when adding a language so every version reads alike.
    ''' </summary>
    Private Shared ReadOnly CheckIgnorSloiDinamicBloki As New Dictionary(Of String, String) From {
        {"ru", "Игнорировать слой внутри блоков :"},
        {"en", "Ignore layer inside blocks :"},
        {"zh-tw", "忽略圖塊內的圖層 :"},
        {"cs", "Ignorovat vrstvu uvnitř bloků :"},
        {"de", "Ebene innerhalb von Blöcken ignorieren :"},
        {"fr", "Ignorer le calque à l'intérieur des blocs :"},
        {"it", "Ignora il layer all'interno dei blocchi :"},
        {"hi", "ब्लॉकों के अंदर लेयर को अनदेखा करें :"},
        {"pl", "Ignoruj warstwę wewnątrz bloków :"},
        {"sr", "Ignoriši sloj unutar blokova :"},
        {"es", "Ignorar capa dentro de bloques :"},
        {"tr", "Blokların içindeki katmanı yoksay :"},
        {"vi", "Bỏ qua lớp bên trong các khối :"}
    }

    ''' <summary>
    ''' Caption for Check_TolkoVneshiiRamka.
    ''' </summary>
    Private Shared ReadOnly CheckTolkoVneshiiRamka As New Dictionary(Of String, String) From {
        {"ru", "Учитывать только внешнюю рамку"},
        {"en", "Consider only outer frame"},
        {"zh-tw", "僅考慮外部框架"},
        {"cs", "Zohlednit pouze vnější rámeček"},
        {"de", "Nur äußeren Rahmen berücksichtigen"},
        {"fr", "Considérer uniquement le cadre extérieur"},
        {"it", "Considera solo il frame esterno"},
        {"hi", "केवल बाहरी फ्रेम पर विचार करें"},
        {"pl", "Uwzględnij tylko zewnętrzną ramkę"},
        {"sr", "Uzmi u obzir samo spoljni okvir"},
        {"es", "Considerar solo el marco exterior"},
        {"tr", "Yalnızca dış çerçeveyi dikkate al"},
        {"vi", "Chỉ xem xét khung bên ngoài"}
    }

    ''' <summary>
    ''' One word reused for four labels, TXT_AtributTab1 to TXT_AtributTab4, so all four always show
    ''' the same text.
    ''' </summary>
    Private Shared ReadOnly TxtAtributTab As New Dictionary(Of String, String) From {
        {"ru", "Атрибут"},
        {"en", "Attribute"},
        {"zh-tw", "屬性"},
        {"cs", "Atribut"},
        {"de", "Attribut"},
        {"fr", "Attribut"},
        {"it", "Attributo"},
        {"hi", "विशेषता"},
        {"pl", "Atrybut"},
        {"sr", "Atribut"},
        {"es", "Atributo"},
        {"tr", "Öznitelik"},
        {"vi", "Thuộc tính"}
    }

    ''' <summary>
    ''' Connector word shared by fifteen labels: three each for the Shifr, NomerLista, VsegoListov,
    ''' NomerStranici and Revizia rows.
    ''' </summary>
    Private Shared ReadOnly TxtIli As New Dictionary(Of String, String) From {
        {"ru", "или"},
        {"en", "or"},
        {"zh-tw", "或"},
        {"cs", "nebo"},
        {"de", "oder"},
        {"fr", "ou"},
        {"it", "o"},
        {"hi", "या"},
        {"pl", "lub"},
        {"sr", "ili"},
        {"es", "o"},
        {"tr", "veya"},
        {"vi", "hoặc"}
    }

    ''' <summary>
    ''' The "and/or" connector, used only by the three Naimenovanie labels; that is the one row
    ''' whose connectors differ from the "or" used by the other rows.
    ''' </summary>
    Private Shared ReadOnly TxtIIli As New Dictionary(Of String, String) From {
        {"ru", "и/или"},
        {"en", "and/or"},
        {"zh-tw", "和/或"},
        {"cs", "a/nebo"},
        {"de", "und/oder"},
        {"fr", "et/ou"},
        {"it", "e/o"},
        {"hi", "और/या"},
        {"pl", "i/lub"},
        {"sr", "i/ili"},
        {"es", "y/o"},
        {"tr", "ve/veya"},
        {"vi", "và/hoặc"}
    }

    Private Shared ReadOnly TxtIzm As New Dictionary(Of String, String) From {
        {"ru", "Изм"},
        {"en", "Change"},
        {"zh-tw", "變更"},
        {"cs", "Změna"},
        {"de", "Änderung"},
        {"fr", "Modification"},
        {"it", "Modifica"},
        {"hi", "परिवर्तन"},
        {"pl", "Zmiana"},
        {"sr", "Izm"},
        {"es", "Cambio"},
        {"tr", "Değişiklik"},
        {"vi", "Thay đổi"}
    }

    ''' <summary>
    ''' Caption for TXT_NomerVramke.
    ''' </summary>
    Private Shared ReadOnly TxtNomerVramke As New Dictionary(Of String, String) From {
        {"ru", "Номер"},
        {"en", "Number"},
        {"zh-tw", "編號"},
        {"cs", "Číslo"},
        {"de", "Nummer"},
        {"fr", "Numéro"},
        {"it", "Numero"},
        {"hi", "संख्या"},
        {"pl", "Numer"},
        {"sr", "Broj"},
        {"es", "Número"},
        {"tr", "Numara"},
        {"vi", "Số"}
    }

    ''' <summary>
    ''' Caption for TXT_VsegoVramke.
    ''' </summary>
    Private Shared ReadOnly TxtVsegoVramke As New Dictionary(Of String, String) From {
        {"ru", "Всего"},
        {"en", "Total"},
        {"zh-tw", "總計"},
        {"cs", "Celkem"},
        {"de", "Gesamt"},
        {"fr", "Total"},
        {"it", "Totale"},
        {"hi", "कुल"},
        {"pl", "Razem"},
        {"sr", "Ukupno"},
        {"es", "Total"},
        {"tr", "Toplam"},
        {"vi", "Tổng"}
    }

    ''' <summary>
    ''' Caption for TXT_ShifrVramke.
    ''' </summary>
    Private Shared ReadOnly TxtShifrVramke As New Dictionary(Of String, String) From {
        {"ru", "Шифр"},
        {"en", "Code"},
        {"zh-tw", "代碼"},
        {"cs", "Kód"},
        {"de", "Code"},
        {"fr", "Code"},
        {"it", "Codice"},
        {"hi", "कोड"},
        {"pl", "Kod"},
        {"sr", "Šifra"},
        {"es", "Código"},
        {"tr", "Kod"},
        {"vi", "Mã"}
    }

    ''' <summary>
    ''' Caption for TXT_NaimenovanieVramke.
    ''' </summary>
    Private Shared ReadOnly TxtNaimenovanieVramke As New Dictionary(Of String, String) From {
        {"ru", "Наименование"},
        {"en", "Name"},
        {"zh-tw", "名稱"},
        {"cs", "Název"},
        {"de", "Bezeichnung"},
        {"fr", "Nom"},
        {"it", "Nome"},
        {"hi", "नाम"},
        {"pl", "Nazwa"},
        {"sr", "Naziv"},
        {"es", "Nombre"},
        {"tr", "Ad"},
        {"vi", "Tên"}
    }

    ''' <summary>
    ''' Caption for TXT_NomerStraniciVramke.
    ''' </summary>
    Private Shared ReadOnly TxtNomerStraniciVramke As New Dictionary(Of String, String) From {
        {"ru", "Номер страницы"},
        {"en", "Page number"},
        {"zh-tw", "頁碼"},
        {"cs", "Číslo stránky"},
        {"de", "Seitenzahl"},
        {"fr", "Numéro de page"},
        {"it", "Numero di pagina"},
        {"hi", "पृष्ठ संख्या"},
        {"pl", "Numer strony"},
        {"sr", "Broj stranice"},
        {"es", "Número de página"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' Base word for Check_Atribut1 to Check_Atribut10. ApplyLanguage appends a space and the
    ''' digit, so "en" gives "Attribute 1" through "Attribute 10"; the digit itself is never
    ''' localized.
    ''' </summary>
    Private Shared ReadOnly CheckAtribut As New Dictionary(Of String, String) From {
        {"ru", "Атрибут"},
        {"en", "Attribute"},
        {"zh-tw", "屬性"},
        {"cs", "Atribut"},
        {"de", "Attribut"},
        {"fr", "Attribut"},
        {"it", "Attributo"},
        {"hi", "विशेषता"},
        {"pl", "Atrybut"},
        {"sr", "Atribut"},
        {"es", "Atributo"},
        {"tr", "Öznitelik"},
        {"vi", "Thuộc tính"}
    }

    ''' <summary>
    ''' Relabels the given form in the requested language and returns without touching anything when
    ''' the form is Nothing. An unknown code such as "ja" raises no error; each caption simply falls
    ''' back to its Russian text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastrShtampBlock, ByVal LangCode As String)
        ' With On Error Resume Next, an exception in one assignment, for example a control
        ' reference that is Nothing, skips only that statement; the remaining captions are still
        ' set and no error reaches the caller.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercased once so every lookup compares against the lowercase keys: "EN" becomes "en"
        ' and finds "Save" for Button_Save, and "zh-TW" becomes "zh-tw".
        Dim lc = LangCode.ToLowerInvariant()

        ' Настраиваем интерфейс формы
        ActiveForm.Text = GetTranslation(FormTitle, lc)
        ' Each assignment is independent of the others, so their order does not matter; adding a
        ' control means adding one line here plus one dictionary above.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lc)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lc)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lc)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lc)
        ActiveForm.Group_Forma3.Text = GetTranslation(GroupForma3, lc)
        ActiveForm.Group_Parametry.Text = GetTranslation(GroupParametry, lc)
        ActiveForm.Group_NameAtribut.Text = GetTranslation(GroupNameAtribut, lc)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, lc)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, lc)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, lc)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, lc)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, lc)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, lc)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, lc)
        ActiveForm.Check_ActivateLayoutPoiskAtribut.Text = GetTranslation(CheckActivateLayoutPoiskAtribut, lc)
        ActiveForm.Check_PropuskAttributOnlyProbel.Text = GetTranslation(CheckPropuskAttributOnlyProbel, lc)
        ActiveForm.Check_UchetVnechSsilki.Text = GetTranslation(CheckUchetVnechSsilki, lc)
        ActiveForm.Check_IgnorSloiDinamicBloki.Text = GetTranslation(CheckIgnorSloiDinamicBloki, lc)
        ActiveForm.Check_TolkoVneshiiRamka.Text = GetTranslation(CheckTolkoVneshiiRamka, lc)
        ' The four tab labels all read from the single TxtAtributTab dictionary.
        ActiveForm.TXT_AtributTab1.Text = GetTranslation(TxtAtributTab, lc)
        ActiveForm.TXT_AtributTab2.Text = GetTranslation(TxtAtributTab, lc)
        ActiveForm.TXT_AtributTab3.Text = GetTranslation(TxtAtributTab, lc)
        ActiveForm.TXT_AtributTab4.Text = GetTranslation(TxtAtributTab, lc)
        ' Rows Shifr, NomerLista and VsegoListov each get three "or" connectors from TxtIli.
        ActiveForm.TXT_ShifrIli1.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_ShifrIli2.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_ShifrIli3.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_NomerListaIli1.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_NomerListaIli2.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_NomerListaIli3.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_VsegoListovIli1.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_VsegoListovIli2.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_VsegoListovIli3.Text = GetTranslation(TxtIli, lc)
        ' The Naimenovanie row uses TxtIIli, so these three labels show "and/or" instead of "or".
        ActiveForm.TXT_NaimenovanieI1Ili1.Text = GetTranslation(TxtIIli, lc)
        ActiveForm.TXT_NaimenovanieI2Ili2.Text = GetTranslation(TxtIIli, lc)
        ActiveForm.TXT_NaimenovanieI3Ili3.Text = GetTranslation(TxtIIli, lc)
        ' Rows NomerStranici and Revizia also get three "or" connectors each, which brings TxtIli
        ' to fifteen labels in all.
        ActiveForm.TXT_NomerStraniciIli1.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_NomerStraniciIli2.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_NomerStraniciIli3.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_ReviziaIli1.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_ReviziaIli2.Text = GetTranslation(TxtIli, lc)
        ActiveForm.TXT_ReviziaIli3.Text = GetTranslation(TxtIli, lc)
        ' The frame labels read their own dictionaries rather than the Check_ ones, even where the
        ' words match, so their texts can be changed separately.
        ActiveForm.TXT_NomerVramke.Text = GetTranslation(TxtNomerVramke, lc)
        ActiveForm.TXT_VsegoVramke.Text = GetTranslation(TxtVsegoVramke, lc)
        ActiveForm.TXT_ShifrVramke.Text = GetTranslation(TxtShifrVramke, lc)
        ActiveForm.TXT_NaimenovanieVramke.Text = GetTranslation(TxtNaimenovanieVramke, lc)
        ActiveForm.TXT_NomerStraniciVramke.Text = GetTranslation(TxtNomerStraniciVramke, lc)
        ' Looked up once and reused for the ten check boxes; with "de" the result is "Attribut",
        ' giving "Attribut 1" up to "Attribut 10".
        Dim txtPoAtributu = GetTranslation(CheckAtribut, lc)
        ActiveForm.Check_Atribut1.Text = txtPoAtributu & " 1"
        ActiveForm.Check_Atribut2.Text = txtPoAtributu & " 2"
        ActiveForm.Check_Atribut3.Text = txtPoAtributu & " 3"
        ActiveForm.Check_Atribut4.Text = txtPoAtributu & " 4"
        ActiveForm.Check_Atribut5.Text = txtPoAtributu & " 5"
        ActiveForm.Check_Atribut6.Text = txtPoAtributu & " 6"
        ActiveForm.Check_Atribut7.Text = txtPoAtributu & " 7"
        ActiveForm.Check_Atribut8.Text = txtPoAtributu & " 8"
        ActiveForm.Check_Atribut9.Text = txtPoAtributu & " 9"
        ActiveForm.Check_Atribut10.Text = txtPoAtributu & " 10"

    End Sub

    ''' <summary>
    ''' Returns the caption for LangCode, or the Russian caption when that code is absent, or the
    ''' first stored value when "ru" is absent too, or an empty string for an empty or missing
    ''' dictionary. It does not lowercase LangCode itself, so callers must pass the key exactly as
    ''' stored.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String

        ' An error raised inside a lookup is not passed back to ApplyLanguage, so a single bad
        ' entry cannot stop the relabelling of the other controls.
        On Error Resume Next

        ' A missing dictionary yields an empty string, which blanks the control's text instead of
        ' throwing.
        If Dictionary Is Nothing Then Return String.Empty

        ' The dictionaries are built with the default string comparer, which is case-sensitive, so
        ' "En" would miss "en" here; this is why ApplyLanguage lowercases the code first.
        If Dictionary.ContainsKey(LangCode) Then

            ' The normal path: for "fr" on CheckRevizia this returns "Révision".
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then

            ' Every dictionary in this class contains "ru", so for them the search always ends
            ' here or earlier; the first-value branch below only matters for a dictionary without
            ' a Russian entry.
            Return Dictionary("ru")
        Else

            ' Берем первый доступный перевод
            If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        End If

        ' Reached only when the dictionary has no matching key, no "ru" key and no entries at all.
        Return String.Empty

    End Function

End Class
