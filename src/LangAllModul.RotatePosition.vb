' Supplies localized captions for page rotation, position entry, connection progress, show toggles
' and format-size search. Each routine writes one of thirteen fixed translations into its own
' Lang_ field, chosen by the ActivLang code. Every routine is Private, so only code inside
' LangAllModul can invoke it. Each must run after ActivLang is set, and again whenever ActivLang
' changes, or its field keeps the previous language's text. The routines share no state besides
' ActivLang, which they only read, and no two write the same field, so they can run in any order.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Tests the codes top to bottom; the first equal one assigns the caption, and Exit Sub skips
    ''' the remaining comparisons. For ActivLang = "de", the ru, en, zh-TW and cs tests fail and the
    ''' fifth matches, so Lang_RotatePagesPravo gets the German text after five comparisons. No two
    ''' tested codes are equal, so reordering the lines changes only how many comparisons run, never
    ''' which string is chosen.
    ''' </summary>
    Private Sub GetRotatePagesPravo()
        If ActivLang = "ru" Then Lang_RotatePagesPravo = "Повернуть страницы вправо" : Exit Sub
        If ActivLang = "en" Then Lang_RotatePagesPravo = "Turn pages right" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_RotatePagesPravo = "向右旋轉頁面" : Exit Sub
        If ActivLang = "cs" Then Lang_RotatePagesPravo = "Otočit stránky vpravo" : Exit Sub
        If ActivLang = "de" Then Lang_RotatePagesPravo = "Seiten nach rechts drehen" : Exit Sub
        If ActivLang = "fr" Then Lang_RotatePagesPravo = "Faire pivoter les pages à droite" : Exit Sub
        If ActivLang = "it" Then Lang_RotatePagesPravo = "Ruota pagine a destra" : Exit Sub
        If ActivLang = "hi" Then Lang_RotatePagesPravo = "पृष्ठों को दाईं ओर घुमाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_RotatePagesPravo = "Obróć strony w prawo" : Exit Sub
        If ActivLang = "sr" Then Lang_RotatePagesPravo = "Ротирај странице удесно" : Exit Sub
        If ActivLang = "es" Then Lang_RotatePagesPravo = "Girar páginas a la derecha" : Exit Sub
        If ActivLang = "tr" Then Lang_RotatePagesPravo = "Sayfaları sağa döndür" : Exit Sub
        ' The final test has no Exit Sub because End Sub follows directly. Lines added after it
        ' would still give the same result, since at most one code can equal ActivLang.
        If ActivLang = "vi" Then Lang_RotatePagesPravo = "Xoay trang sang phải"
    End Sub

    ''' <summary>
    ''' Sets Lang_RotatePage. If ActivLang is a code outside the list, such as "pt" or "zh-CN", no
    ''' branch fires and the field keeps whatever it held before, for example the English text from
    ''' an earlier call made with "en". The Chinese branch matches only the exact string "zh-TW",
    ''' not a bare "zh".
    ''' </summary>
    Private Sub GetRotatePage()
        If ActivLang = "ru" Then Lang_RotatePage = "Поворот страницы" : Exit Sub
        If ActivLang = "en" Then Lang_RotatePage = "Page turn" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_RotatePage = "旋轉頁面" : Exit Sub
        If ActivLang = "cs" Then Lang_RotatePage = "Otočení stránky" : Exit Sub
        If ActivLang = "de" Then Lang_RotatePage = "Seite drehen" : Exit Sub
        If ActivLang = "fr" Then Lang_RotatePage = "Rotation de page" : Exit Sub
        If ActivLang = "it" Then Lang_RotatePage = "Rotazione pagina" : Exit Sub
        If ActivLang = "hi" Then Lang_RotatePage = "पृष्ठ घुमाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_RotatePage = "Obrót strony" : Exit Sub
        If ActivLang = "sr" Then Lang_RotatePage = "Ротирање странице" : Exit Sub
        If ActivLang = "es" Then Lang_RotatePage = "Girar página" : Exit Sub
        If ActivLang = "tr" Then Lang_RotatePage = "Sayfayı döndür" : Exit Sub
        If ActivLang = "vi" Then Lang_RotatePage = "Xoay trang"
    End Sub

    ''' <summary>
    ''' "NPL CAD" appears unchanged in all thirteen strings, and only the words around it are
    ''' translated, so an edited translation should keep that token as it is.
    ''' </summary>
    Private Sub GetPodgotovkaNPL()
        If ActivLang = "ru" Then Lang_PodgotovkaNPL = "Подготовка NPL CAD для Публикации" : Exit Sub
        If ActivLang = "en" Then Lang_PodgotovkaNPL = "Preparing NPL CAD for Publication" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PodgotovkaNPL = "準備NPL CAD進行發佈" : Exit Sub
        If ActivLang = "cs" Then Lang_PodgotovkaNPL = "Příprava NPL CAD pro publikování" : Exit Sub
        If ActivLang = "de" Then Lang_PodgotovkaNPL = "NPL CAD für Veröffentlichung vorbereiten" : Exit Sub
        If ActivLang = "fr" Then Lang_PodgotovkaNPL = "Préparation de NPL CAD pour la publication" : Exit Sub
        If ActivLang = "it" Then Lang_PodgotovkaNPL = "Preparazione NPL CAD per pubblicazione" : Exit Sub
        If ActivLang = "hi" Then Lang_PodgotovkaNPL = "प्रकाशन के लिए NPL CAD तैयार करना" : Exit Sub
        If ActivLang = "pl" Then Lang_PodgotovkaNPL = "Przygotowanie NPL CAD do publikowania" : Exit Sub
        If ActivLang = "sr" Then Lang_PodgotovkaNPL = "Припрема NPL CAD за објављивање" : Exit Sub
        If ActivLang = "es" Then Lang_PodgotovkaNPL = "Preparando NPL CAD para publicación" : Exit Sub
        If ActivLang = "tr" Then Lang_PodgotovkaNPL = "Yayınlama için NPL CAD hazırlanıyor" : Exit Sub
        If ActivLang = "vi" Then Lang_PodgotovkaNPL = "Chuẩn bị NPL CAD để xuất bản"
    End Sub

    ''' <summary>
    ''' Supporting a new language means adding a matching line here and in every sibling routine.
    ''' Any routine that lacks the line leaves its field at the previous language's text, so the
    ''' interface ends up showing mixed languages.
    ''' </summary>
    Private Sub GetPodgotovkaMassiv()
        If ActivLang = "ru" Then Lang_PodgotovkaMassiv = "Подготовка массива" : Exit Sub
        If ActivLang = "en" Then Lang_PodgotovkaMassiv = "Preparing the array" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PodgotovkaMassiv = "準備陣列" : Exit Sub
        If ActivLang = "cs" Then Lang_PodgotovkaMassiv = "Příprava pole" : Exit Sub
        If ActivLang = "de" Then Lang_PodgotovkaMassiv = "Array vorbereiten" : Exit Sub
        If ActivLang = "fr" Then Lang_PodgotovkaMassiv = "Préparation du tableau" : Exit Sub
        If ActivLang = "it" Then Lang_PodgotovkaMassiv = "Preparazione array" : Exit Sub
        If ActivLang = "hi" Then Lang_PodgotovkaMassiv = "ऐरे तैयार करना" : Exit Sub
        If ActivLang = "pl" Then Lang_PodgotovkaMassiv = "Przygotowanie tablicy" : Exit Sub
        If ActivLang = "sr" Then Lang_PodgotovkaMassiv = "Припрема низа" : Exit Sub
        If ActivLang = "es" Then Lang_PodgotovkaMassiv = "Preparando la matriz" : Exit Sub
        If ActivLang = "tr" Then Lang_PodgotovkaMassiv = "Dizi hazırlanıyor" : Exit Sub
        If ActivLang = "vi" Then Lang_PodgotovkaMassiv = "Chuẩn bị mảng"
    End Sub

    ''' <summary>
    ''' Writes Lang_Connect. Every translation ends in an ellipsis, so a replacement text should
    ''' keep one to stay consistent with the others.
    ''' </summary>
    Private Sub GetConnect()
        If ActivLang = "ru" Then Lang_Connect = "Подключение ..." : Exit Sub
        If ActivLang = "en" Then Lang_Connect = "Connecting..." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Connect = "連線中..." : Exit Sub
        If ActivLang = "cs" Then Lang_Connect = "Připojování..." : Exit Sub
        If ActivLang = "de" Then Lang_Connect = "Verbinde..." : Exit Sub
        If ActivLang = "fr" Then Lang_Connect = "Connexion..." : Exit Sub
        If ActivLang = "it" Then Lang_Connect = "Connessione..." : Exit Sub
        If ActivLang = "hi" Then Lang_Connect = "कनेक्ट हो रहा है..." : Exit Sub
        If ActivLang = "pl" Then Lang_Connect = "Łączenie..." : Exit Sub
        If ActivLang = "sr" Then Lang_Connect = "Повезивање..." : Exit Sub
        If ActivLang = "es" Then Lang_Connect = "Conectando..." : Exit Sub
        If ActivLang = "tr" Then Lang_Connect = "Bağlanıyor..." : Exit Sub
        If ActivLang = "vi" Then Lang_Connect = "Đang kết nối..."
    End Sub

    ''' <summary>
    ''' Lang_Pokazat holds the bare "show" word, and GetPokazatRamku below fills a separate field
    ''' that includes the object. Neither string is built from the other, so editing one translation
    ''' does not update the other.
    ''' </summary>
    Private Sub GetPokazat()
        If ActivLang = "ru" Then Lang_Pokazat = "Показать" : Exit Sub
        If ActivLang = "en" Then Lang_Pokazat = "Show" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Pokazat = "顯示" : Exit Sub
        If ActivLang = "cs" Then Lang_Pokazat = "Zobrazit" : Exit Sub
        If ActivLang = "de" Then Lang_Pokazat = "Anzeigen" : Exit Sub
        If ActivLang = "fr" Then Lang_Pokazat = "Afficher" : Exit Sub
        If ActivLang = "it" Then Lang_Pokazat = "Mostra" : Exit Sub
        If ActivLang = "hi" Then Lang_Pokazat = "दिखाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_Pokazat = "Pokaż" : Exit Sub
        If ActivLang = "sr" Then Lang_Pokazat = "Прикажи" : Exit Sub
        If ActivLang = "es" Then Lang_Pokazat = "Mostrar" : Exit Sub
        If ActivLang = "tr" Then Lang_Pokazat = "Göster" : Exit Sub
        If ActivLang = "vi" Then Lang_Pokazat = "Hiển thị"
    End Sub

    ''' <summary>
    ''' Sets Lang_PokazatRamku with the same first-match dispatch. The word order inside the string
    ''' differs by language, for example the verb comes first in English and last in German, which
    ''' is why the whole phrase is stored rather than joined from parts.
    ''' </summary>
    Private Sub GetPokazatRamku()
        If ActivLang = "ru" Then Lang_PokazatRamku = "Показать рамку" : Exit Sub
        If ActivLang = "en" Then Lang_PokazatRamku = "Show frame" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PokazatRamku = "顯示框架" : Exit Sub
        If ActivLang = "cs" Then Lang_PokazatRamku = "Zobrazit rám" : Exit Sub
        If ActivLang = "de" Then Lang_PokazatRamku = "Rahmen anzeigen" : Exit Sub
        If ActivLang = "fr" Then Lang_PokazatRamku = "Afficher le cadre" : Exit Sub
        If ActivLang = "it" Then Lang_PokazatRamku = "Mostra cornice" : Exit Sub
        If ActivLang = "hi" Then Lang_PokazatRamku = "फ्रेम दिखाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_PokazatRamku = "Pokaż ramkę" : Exit Sub
        If ActivLang = "sr" Then Lang_PokazatRamku = "Прикажи оквир" : Exit Sub
        If ActivLang = "es" Then Lang_PokazatRamku = "Mostrar marco" : Exit Sub
        If ActivLang = "tr" Then Lang_PokazatRamku = "Çerçeveyi göster" : Exit Sub
        If ActivLang = "vi" Then Lang_PokazatRamku = "Hiển thị khung"
    End Sub

    ''' <summary>
    ''' Lang_Pozition, Lang_PozitionX and Lang_PozitionY are three independent strings. The X and Y
    ''' captions are full literals, not Lang_Pozition plus a suffix, so a change to one position
    ''' translation must be repeated by hand in the other two routines.
    ''' </summary>
    Private Sub GetPozition()
        If ActivLang = "ru" Then Lang_Pozition = "Позиция" : Exit Sub
        If ActivLang = "en" Then Lang_Pozition = "Position" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Pozition = "位置" : Exit Sub
        If ActivLang = "cs" Then Lang_Pozition = "Pozice" : Exit Sub
        ' Several languages share identical text here ("Position" for en, de and fr), yet each
        ' still needs its own line. An unmatched code leaves the field unchanged instead of
        ' falling back to English.
        If ActivLang = "de" Then Lang_Pozition = "Position" : Exit Sub
        If ActivLang = "fr" Then Lang_Pozition = "Position" : Exit Sub
        If ActivLang = "it" Then Lang_Pozition = "Posizione" : Exit Sub
        If ActivLang = "hi" Then Lang_Pozition = "स्थिति" : Exit Sub
        If ActivLang = "pl" Then Lang_Pozition = "Pozycja" : Exit Sub
        If ActivLang = "sr" Then Lang_Pozition = "Позиција" : Exit Sub
        If ActivLang = "es" Then Lang_Pozition = "Posición" : Exit Sub
        If ActivLang = "tr" Then Lang_Pozition = "Konum" : Exit Sub
        If ActivLang = "vi" Then Lang_Pozition = "Vị trí"
    End Sub

    ''' <summary>
    ''' Writes Lang_PozitionX. The axis letter stays a Latin "X" in every language, including Hindi
    ''' and Serbian Cyrillic.
    ''' </summary>
    Private Sub GetPozitionX()
        If ActivLang = "ru" Then Lang_PozitionX = "Позиция X" : Exit Sub
        If ActivLang = "en" Then Lang_PozitionX = "Position X" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PozitionX = "X座標" : Exit Sub
        If ActivLang = "cs" Then Lang_PozitionX = "Pozice X" : Exit Sub
        If ActivLang = "de" Then Lang_PozitionX = "Position X" : Exit Sub
        If ActivLang = "fr" Then Lang_PozitionX = "Position X" : Exit Sub
        If ActivLang = "it" Then Lang_PozitionX = "Posizione X" : Exit Sub
        If ActivLang = "hi" Then Lang_PozitionX = "स्थिति X" : Exit Sub
        If ActivLang = "pl" Then Lang_PozitionX = "Pozycja X" : Exit Sub
        If ActivLang = "sr" Then Lang_PozitionX = "Позиција X" : Exit Sub
        If ActivLang = "es" Then Lang_PozitionX = "Posición X" : Exit Sub
        If ActivLang = "tr" Then Lang_PozitionX = "Konum X" : Exit Sub
        If ActivLang = "vi" Then Lang_PozitionX = "Vị trí X"
    End Sub

    ''' <summary>
    ''' Mirrors GetPozitionX line for line, but with "Y" and the Lang_PozitionY field; keep the two
    ''' routines in step when adding or editing a language.
    ''' </summary>
    Private Sub GetPozitionY()
        If ActivLang = "ru" Then Lang_PozitionY = "Позиция Y" : Exit Sub
        If ActivLang = "en" Then Lang_PozitionY = "Position Y" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PozitionY = "Y座標" : Exit Sub
        If ActivLang = "cs" Then Lang_PozitionY = "Pozice Y" : Exit Sub
        If ActivLang = "de" Then Lang_PozitionY = "Position Y" : Exit Sub
        If ActivLang = "fr" Then Lang_PozitionY = "Position Y" : Exit Sub
        If ActivLang = "it" Then Lang_PozitionY = "Posizione Y" : Exit Sub
        If ActivLang = "hi" Then Lang_PozitionY = "स्थिति Y" : Exit Sub
        If ActivLang = "pl" Then Lang_PozitionY = "Pozycja Y" : Exit Sub
        If ActivLang = "sr" Then Lang_PozitionY = "Позиција Y" : Exit Sub
        If ActivLang = "es" Then Lang_PozitionY = "Posición Y" : Exit Sub
        If ActivLang = "tr" Then Lang_PozitionY = "Konum Y" : Exit Sub
        If ActivLang = "vi" Then Lang_PozitionY = "Vị trí Y"
    End Sub

    ''' <summary>
    ''' Lang_PoiskBlizkoSizeFormat holds the longest captions in this set, and their lengths vary
    ''' widely, with the Polish text several times longer than the Chinese one. Any control that
    ''' shows this text has to fit the longest translation.
    ''' </summary>
    Private Sub GetPoiskBlizkoSizeFormat()
        If ActivLang = "ru" Then Lang_PoiskBlizkoSizeFormat = "Поиск ближайших по размеру форматов" : Exit Sub
        If ActivLang = "en" Then Lang_PoiskBlizkoSizeFormat = "Search for formats closest in size" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PoiskBlizkoSizeFormat = "搜尋尺寸最接近的格式" : Exit Sub
        If ActivLang = "cs" Then Lang_PoiskBlizkoSizeFormat = "Hledat formáty s nejbližší velikostí" : Exit Sub
        If ActivLang = "de" Then Lang_PoiskBlizkoSizeFormat = "Nach Formaten mit ähnlicher Größe suchen" : Exit Sub
        If ActivLang = "fr" Then Lang_PoiskBlizkoSizeFormat = "Rechercher des formats de taille proche" : Exit Sub
        If ActivLang = "it" Then Lang_PoiskBlizkoSizeFormat = "Cerca formati con dimensioni più vicine" : Exit Sub
        If ActivLang = "hi" Then Lang_PoiskBlizkoSizeFormat = "आकार में निकटतम प्रारूप खोजें" : Exit Sub
        If ActivLang = "pl" Then Lang_PoiskBlizkoSizeFormat = "Szukaj formatów o najbardziej zbliżonym rozmiarze" : Exit Sub
        If ActivLang = "sr" Then Lang_PoiskBlizkoSizeFormat = "Претражи формате најближе величине" : Exit Sub
        If ActivLang = "es" Then Lang_PoiskBlizkoSizeFormat = "Buscar formatos de tamaño más cercano" : Exit Sub
        If ActivLang = "tr" Then Lang_PoiskBlizkoSizeFormat = "Boyut olarak en yakın formatları ara" : Exit Sub
        ' The Vietnamese test is the thirteenth and last. When ActivLang reaches this line without
        ' having matched any earlier code, this is the only remaining chance for the field to
        ' change during this call.
        If ActivLang = "vi" Then Lang_PoiskBlizkoSizeFormat = "Tìm định dạng có kích thước gần nhất"
    End Sub

End Module
