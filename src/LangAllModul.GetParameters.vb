Partial Public Module LangAllModul

    ''' <summary>
    ''' If ActivLang matches none of the thirteen codes, no branch runs and the field keeps its
    ''' earlier value. That is Nothing on first use, or the previous language's text after a switch.
    ''' </summary>
    Private Sub GetPoiskFormatovInBlock()

        ' Exit Sub after a match only skips the remaining comparisons. The codes are all distinct,
        ' so at most one branch assigns, and the order of the branches has no effect on the
        ' result.
        If ActivLang = "ru" Then : Lang_PoiskFormatovInBlock = "Поиск форматов в блоках - " : Exit Sub : End If
        ' A new language needs a branch in every fill routine of this module. A routine without
        ' that branch leaves its caption unset for that language.
        If ActivLang = "en" Then : Lang_PoiskFormatovInBlock = "Search for formats in blocks - " : Exit Sub : End If
        ' zh-TW is the only code with a region part. Plain "zh" or a regional form such as "en-US"
        ' matches no branch, so ActivLang must hold exactly these thirteen tags.
        If ActivLang = "zh-TW" Then : Lang_PoiskFormatovInBlock = "在圖塊中搜尋格式 - " : Exit Sub : End If
        ' From cs onward each text ends right at the hyphen, while the ru, en and zh-TW texts
        ' above end with a hyphen and then a space. Any text joined after this caption is
        ' therefore separated by a space in only those three languages, so a new branch has to
        ' choose which of the two endings it copies.
        If ActivLang = "cs" Then : Lang_PoiskFormatovInBlock = "Hledat formáty v blocích -" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_PoiskFormatovInBlock = "Nach Formaten in Blöcken suchen -" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_PoiskFormatovInBlock = "Rechercher des formats dans les blocs -" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_PoiskFormatovInBlock = "Cerca formati nei blocchi -" : Exit Sub : End If
        ' The codes are compared with the String "=" operator, which is case-sensitive under
        ' Visual Basic's default binary comparison, so "HI" or "De" falls through every branch. A
        ' Nothing ActivLang raises no error here; it equals none of the codes, and the field is
        ' left as it stands.
        If ActivLang = "hi" Then : Lang_PoiskFormatovInBlock = "ब्लॉक में प्रारूप खोजें -" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_PoiskFormatovInBlock = "Szukaj formatów w blokach -" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_PoiskFormatovInBlock = "Претражи формате у блоковима -" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_PoiskFormatovInBlock = "Buscar formatos en bloques -" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_PoiskFormatovInBlock = "Bloklarda format ara -" : Exit Sub : End If
        ' vi is the last branch, so a vi user pays all thirteen comparisons while ru costs one;
        ' with so few short strings the order matters only for readability.
        If ActivLang = "vi" Then : Lang_PoiskFormatovInBlock = "Tìm định dạng trong khối -" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' This routine follows the same rule as the block-search routine. An unmatched ActivLang
    ''' leaves Lang_PoiskFormatovInBlockInBlock as it was, not empty.
    ''' </summary>
    Private Sub GetPoiskFormatovInBlockInBlock()

        ' Each branch pairs with the same code in GetPoiskFormatovInBlock, and in English the two
        ' texts differ only by the word "nested". The two fields are filled by separate routines,
        ' so a wording change in one is not carried over to the other.
        If ActivLang = "ru" Then : Lang_PoiskFormatovInBlockInBlock = "Поиск форматов во вложенных блоках - " : Exit Sub : End If
        If ActivLang = "en" Then : Lang_PoiskFormatovInBlockInBlock = "Search for formats in nested blocks - " : Exit Sub : End If
        ' The same split in endings holds here as in the block-search routine: ru, en and zh-TW
        ' end in a hyphen and a space, and the ten texts from cs downward end at the hyphen.
        If ActivLang = "zh-TW" Then : Lang_PoiskFormatovInBlockInBlock = "在巢狀圖塊中搜尋格式 - " : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_PoiskFormatovInBlockInBlock = "Hledat formáty ve vnořených blocích -" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_PoiskFormatovInBlockInBlock = "Nach Formaten in verschachtelten Blöcken suchen -" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_PoiskFormatovInBlockInBlock = "Rechercher des formats dans les blocs imbriqués -" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_PoiskFormatovInBlockInBlock = "Cerca formati nei blocchi annidati -" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_PoiskFormatovInBlockInBlock = "नेस्टेड ब्लॉक में प्रारूप खोजें -" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_PoiskFormatovInBlockInBlock = "Szukaj formatów w zagnieżdżonych blokach -" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_PoiskFormatovInBlockInBlock = "Претражи формате у угнежђеним блоковима -" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_PoiskFormatovInBlockInBlock = "Buscar formatos en bloques anidados -" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_PoiskFormatovInBlockInBlock = "İç içe bloklarda format ara -" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_PoiskFormatovInBlockInBlock = "Tìm định dạng trong khối lồng nhau -" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Reads ActivLang at the moment it runs and stores one string in Lang_GetDataCAD, so it must
    ''' run again after ActivLang changes for the field to follow the new language. Being Private,
    ''' it can be called only from code inside LangAllModul, which may span several partial files.
    ''' </summary>
    Private Sub GetGetDataCAD()

        If ActivLang = "ru" Then : Lang_GetDataCAD = "Получение данных из CAD ....." : Exit Sub : End If
        ' Only the Russian text has a space before the dots. The other twelve strings run the dots
        ' straight on after "CAD" or its translation.
        If ActivLang = "en" Then : Lang_GetDataCAD = "Getting data from CAD....." : Exit Sub : End If
        ' "CAD" stays in Latin letters in every branch, including the zh-TW, hi and sr texts, and
        ' every string closes with the same five dots.
        If ActivLang = "zh-TW" Then : Lang_GetDataCAD = "從CAD獲取數據....." : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetDataCAD = "Získávání dat z CAD....." : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetDataCAD = "Daten von CAD abrufen....." : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetDataCAD = "Récupération des données de CAD....." : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetDataCAD = "Recupero dati da CAD....." : Exit Sub : End If
        ' Word order differs by language: in hi and tr the text begins with "CAD", in zh-TW and de
        ' it sits in the middle, and in most others it comes last before the dots. Code that
        ' splits or trims this caption around "CAD" gets different pieces per language.
        If ActivLang = "hi" Then : Lang_GetDataCAD = "CAD से डेटा प्राप्त कर रहा है....." : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetDataCAD = "Pobieranie danych z CAD....." : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetDataCAD = "Преузимање података из CAD....." : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetDataCAD = "Obteniendo datos de CAD....." : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetDataCAD = "CAD'den veri alınıyor....." : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetDataCAD = "Đang lấy dữ liệu từ CAD....." : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Lang_GetParam, Lang_GetParamPage and Lang_GetParamColorTonerPage are three separate fields,
    ''' each with its own fill routine, so each one must be run for its field to match the active
    ''' language.
    ''' </summary>
    Private Sub GetGetParam()

        If ActivLang = "ru" Then : Lang_GetParam = "Получить параметры." : Exit Sub : End If
        If ActivLang = "en" Then : Lang_GetParam = "Get parameters." : Exit Sub : End If
        ' The closing stop follows the script: zh-TW ends with the ideographic full stop 。, hi
        ' with the danda ।, and the other eleven texts with an ASCII period. A test for a trailing
        ' "." succeeds for only those eleven codes.
        If ActivLang = "zh-TW" Then : Lang_GetParam = "取得參數。" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetParam = "Získat parametry." : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetParam = "Parameter abrufen." : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetParam = "Obtenir les paramètres." : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetParam = "Ottieni parametri." : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_GetParam = "पैरामीटर प्राप्त करें।" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetParam = "Pobierz parametry." : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetParam = "Преузми параметре." : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetParam = "Obtener parámetros." : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetParam = "Parametreleri al." : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetParam = "Lấy thông số." : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Stores one caption in Lang_GetParamColorTonerPage. In English it is the page-parameter
    ''' caption of GetGetParamPage with "color and toner" added, but the other languages reorder the
    ''' words, so it cannot be built by appending to Lang_GetParamPage.
    ''' </summary>
    Private Sub GetGetParamColorTonerPage()

        ' Unlike Lang_GetParam, this text and the page-parameter text carry no closing stop in any
        ' language.
        If ActivLang = "ru" Then : Lang_GetParamColorTonerPage = "Получить параметры, цвет и тонер страниц" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_GetParamColorTonerPage = "Get page parameters, color and toner" : Exit Sub : End If
        ' List separators follow the script here too: zh-TW uses the enumeration comma 、, while
        ' every other branch uses an ASCII comma followed by a space.
        If ActivLang = "zh-TW" Then : Lang_GetParamColorTonerPage = "取得頁面參數、顏色和碳粉" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetParamColorTonerPage = "Získat parametry stránky, barvu a toner" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetParamColorTonerPage = "Seitenparameter, Farbe und Toner abrufen" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetParamColorTonerPage = "Obtenir les paramètres de page, la couleur et le toner" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetParamColorTonerPage = "Ottieni parametri pagina, colore e toner" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_GetParamColorTonerPage = "पृष्ठ पैरामीटर, रंग और टोनर प्राप्त करें" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetParamColorTonerPage = "Pobierz parametry strony, kolor i toner" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetParamColorTonerPage = "Преузми параметре странице, боју и тонер" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetParamColorTonerPage = "Obtener parámetros de página, color y tóner" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetParamColorTonerPage = "Sayfa parametrelerini, rengi ve tonerini al" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetParamColorTonerPage = "Lấy thông số trang, màu và mực in" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' These texts carry no trailing hyphen, space or dots, so each is a complete caption in
    ''' itself, unlike the block-search and CAD texts earlier in this module.
    ''' </summary>
    Private Sub GetGetParamPage()

        If ActivLang = "ru" Then : Lang_GetParamPage = "Получить параметры страниц" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_GetParamPage = "Get page parameters" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_GetParamPage = "取得頁面參數" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetParamPage = "Získat parametry stránky" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetParamPage = "Seitenparameter abrufen" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetParamPage = "Obtenir les paramètres de page" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetParamPage = "Ottieni parametri pagina" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_GetParamPage = "पृष्ठ पैरामीटर प्राप्त करें" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetParamPage = "Pobierz parametry strony" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetParamPage = "Преузми параметре странице" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetParamPage = "Obtener parámetros de página" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetParamPage = "Sayfa parametrelerini al" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetParamPage = "Lấy thông số trang" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Example trace: with ActivLang = "fr", the ru, en, zh-TW, cs and de comparisons fail, the
    ''' sixth branch assigns "Obtenir les paramètres du profil", and Exit Sub skips the remaining
    ''' seven comparisons.
    ''' </summary>
    Private Sub GetGetProfil()

        If ActivLang = "ru" Then : Lang_GetProfil = "Получить параметры профиля" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_GetProfil = "Get profile settings" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_GetProfil = "取得設定檔設定" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetProfil = "Získat nastavení profilu" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetProfil = "Profileinstellungen abrufen" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetProfil = "Obtenir les paramètres du profil" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetProfil = "Ottieni impostazioni profilo" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_GetProfil = "प्रोफ़ाइल सेटिंग्स प्राप्त करें" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetProfil = "Pobierz ustawienia profilu" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetProfil = "Преузми подешавања профила" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetProfil = "Obtener configuración del perfil" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetProfil = "Profil ayarlarını al" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetProfil = "Lấy cài đặt hồ sơ" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' The cost of a lookup depends on the position of the code: ru matches on the first
    ''' comparison, while vi is reached only after twelve failed comparisons. An unknown code runs
    ''' all thirteen and assigns nothing.
    ''' </summary>
    Private Sub GetGetInsertPoint()

        ' Each assignment replaces the whole field rather than appending to it, so running this
        ' routine twice for the same code leaves the same value.
        If ActivLang = "ru" Then : Lang_GetInsertPoint = "Получить точку вставки" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_GetInsertPoint = "Get insertion point" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_GetInsertPoint = "取得插入點" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_GetInsertPoint = "Získat bod vložení" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_GetInsertPoint = "Einfügepunkt abrufen" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_GetInsertPoint = "Obtenir le point d'insertion" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_GetInsertPoint = "Ottieni punto di inserimento" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_GetInsertPoint = "सम्मिलन बिंदु प्राप्त करें" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_GetInsertPoint = "Pobierz punkt wstawiania" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_GetInsertPoint = "Преузми тачку уметања" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_GetInsertPoint = "Obtener punto de inserción" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_GetInsertPoint = "Ekleme noktasını al" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_GetInsertPoint = "Lấy điểm chèn" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Example trace: with ActivLang = "zh-TW", the third comparison matches and Lang_PreviousPage
    ''' becomes the three-character 上一頁. This is far shorter than the Latin and Cyrillic texts of up
    ''' to eighteen characters, so the length of the caption varies widely between languages.
    ''' </summary>
    Private Sub GetPreviousPage()

        If ActivLang = "ru" Then : Lang_PreviousPage = "Предыдущая страница" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_PreviousPage = "Previous page" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_PreviousPage = "上一頁" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_PreviousPage = "Předchozí stránka" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_PreviousPage = "Vorherige Seite" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_PreviousPage = "Page précédente" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_PreviousPage = "Pagina precedente" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_PreviousPage = "पिछला पृष्ठ" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_PreviousPage = "Poprzednia strona" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_PreviousPage = "Претходна страница" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_PreviousPage = "Página anterior" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_PreviousPage = "Önceki sayfa" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_PreviousPage = "Trang trước" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Fills Lang_Printer with a single noun in twelve languages. Only vi needs two words, "Máy
    ''' in".
    ''' </summary>
    Private Sub GetPrinter()

        ' The captions in this module mix Cyrillic, Han, Devanagari and accented Latin characters,
        ' so the source file must be saved in an encoding that keeps them, such as UTF-8.
        ' Otherwise the stored strings change even though the code does not.
        If ActivLang = "ru" Then : Lang_Printer = "Принтер" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_Printer = "Printer" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_Printer = "印表機" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_Printer = "Tiskárna" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_Printer = "Drucker" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_Printer = "Imprimante" : Exit Sub : End If
        If ActivLang = "it" Then : Lang_Printer = "Stampante" : Exit Sub : End If
        If ActivLang = "hi" Then : Lang_Printer = "प्रिंटर" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_Printer = "Drukarka" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_Printer = "Штампач" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_Printer = "Impresora" : Exit Sub : End If
        ' The tr text contains the dotless ı, which differs from the ASCII i. A comparison or case
        ' conversion against an ASCII spelling would not treat the two letters as the same.
        If ActivLang = "tr" Then : Lang_Printer = "Yazıcı" : Exit Sub : End If
        If ActivLang = "vi" Then : Lang_Printer = "Máy in" : Exit Sub : End If

    End Sub

    ''' <summary>
    ''' Fills Lang_Prirashenie using the same thirteen codes as every other routine here. If a
    ''' language is added here but not in the other fill routines, this caption appears translated
    ''' while the others still show the previous language.
    ''' </summary>
    Private Sub GetPrirashenie()

        ' ru is tested first and matches on the first comparison. A regional form such as "ru-RU"
        ' does not match and leaves the field unchanged.
        If ActivLang = "ru" Then : Lang_Prirashenie = "Приращение" : Exit Sub : End If
        If ActivLang = "en" Then : Lang_Prirashenie = "Increment" : Exit Sub : End If
        If ActivLang = "zh-TW" Then : Lang_Prirashenie = "增量" : Exit Sub : End If
        If ActivLang = "cs" Then : Lang_Prirashenie = "Přírůstek" : Exit Sub : End If
        If ActivLang = "de" Then : Lang_Prirashenie = "Inkrement" : Exit Sub : End If
        If ActivLang = "fr" Then : Lang_Prirashenie = "Incrément" : Exit Sub : End If
        ' The it and es branches assign the same spelling. This is expected because the word is
        ' identical in both languages, and each code still needs its own branch.
        If ActivLang = "it" Then : Lang_Prirashenie = "Incremento" : Exit Sub : End If
        ' The hi text is one Devanagari word with no surrounding punctuation, like every other
        ' text in this routine.
        If ActivLang = "hi" Then : Lang_Prirashenie = "वृद्धि" : Exit Sub : End If
        If ActivLang = "pl" Then : Lang_Prirashenie = "Przyrost" : Exit Sub : End If
        If ActivLang = "sr" Then : Lang_Prirashenie = "Прираст" : Exit Sub : End If
        If ActivLang = "es" Then : Lang_Prirashenie = "Incremento" : Exit Sub : End If
        If ActivLang = "tr" Then : Lang_Prirashenie = "Artış" : Exit Sub : End If
        ' vi is the last code tested. A branch added below it runs only after all thirteen earlier
        ' comparisons have failed, and it is skipped whenever one of them matches.
        If ActivLang = "vi" Then : Lang_Prirashenie = "Gia tăng" : Exit Sub : End If

    End Sub

End Module
