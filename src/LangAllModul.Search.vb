Partial Public Module LangAllModul
    ''' <summary>
    ''' Sets Lang_PoiskVSsilkachFormatov for the current ActivLang. Every caption here ends with a
    ''' dash, but only ru, en and zh-TW put a space after it. Any text placed after this caption is
    ''' therefore spaced differently depending on the language.
    ''' </summary>
    Private Sub GetPoiskVSsilkachFormatov()
        ' ActivLang is compared with each code in turn. A value outside these thirteen codes
        ' matches no branch and leaves the field unchanged. Before any branch has run, that value
        ' is Nothing; after that, it is the caption from the last language that matched.
        If ActivLang = "ru" Then
            ' ElseIf stops at the first code that equals ActivLang, so each call makes at most one
            ' assignment. An ActivLang of Nothing matches no branch and raises no error. For
            ' example, with "ru" the field ends in "- ", so a word X appended to it reads
            ' "...ссылках - X".
            Lang_PoiskVSsilkachFormatov = "Поиск форматов в ссылках - "
        ElseIf ActivLang = "en" Then
            Lang_PoiskVSsilkachFormatov = "Search for formats in links - "
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskVSsilkachFormatov = "在連結中搜尋格式 - "
        ElseIf ActivLang = "cs" Then
            ' cs and the nine codes after it store the dash as the final character, with no space
            ' after it. Appending X to the cs caption gives "...odkazech -X", while the ru caption
            ' gives "...ссылках - X".
            Lang_PoiskVSsilkachFormatov = "Hledat formáty v odkazech -"
        ElseIf ActivLang = "de" Then
            Lang_PoiskVSsilkachFormatov = "Nach Formaten in Verknüpfungen suchen -"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskVSsilkachFormatov = "Rechercher des formats dans les liens -"
        ElseIf ActivLang = "it" Then
            Lang_PoiskVSsilkachFormatov = "Cerca formati nei collegamenti -"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskVSsilkachFormatov = "लिंक में प्रारूप खोजें -"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskVSsilkachFormatov = "Szukaj formatów w odnośnikach -"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskVSsilkachFormatov = "Претражи формате у везама -"
        ElseIf ActivLang = "es" Then
            Lang_PoiskVSsilkachFormatov = "Buscar formatos en enlaces -"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskVSsilkachFormatov = "Bağlantılarda format ara -"
        ElseIf ActivLang = "vi" Then
            ' vi is the last arm, and End If follows with no Else. Any code after this point in
            ' the chain has already failed all thirteen comparisons, so the field keeps its
            ' earlier text.
            Lang_PoiskVSsilkachFormatov = "Tìm định dạng trong liên kết -"
        End If
    End Sub
    ''' <summary>
    ''' Same shape as every getter in this module: thirteen exact codes and no Else. A new language
    ''' needs a branch added to each getter, or its fields keep the previous language's text.
    ''' </summary>
    Private Sub GetPoiskInShtamp()
        ' ActivLang is read only while this Sub runs. If a new code is assigned to ActivLang
        ' later, Lang_PoiskInShtamp keeps the old language's text until this getter is called
        ' again.
        If ActivLang = "ru" Then
            Lang_PoiskInShtamp = "Поиск данных в штампе"
        ElseIf ActivLang = "en" Then
            ' Each code is compared as a whole string, not as a prefix. "en-US" or "en-GB"
            ' therefore matches neither this arm nor any other.
            Lang_PoiskInShtamp = "Search for data in a stamp"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskInShtamp = "在圖章中搜尋資料"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskInShtamp = "Hledat data v razítku"
        ElseIf ActivLang = "de" Then
            Lang_PoiskInShtamp = "Nach Daten in einem Stempel suchen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskInShtamp = "Rechercher des données dans un tampon"
        ElseIf ActivLang = "it" Then
            Lang_PoiskInShtamp = "Cerca dati in un timbro"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskInShtamp = "स्टैम्प में डेटा खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskInShtamp = "Szukaj danych w pieczątce"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskInShtamp = "Претражи податке у печату"
        ElseIf ActivLang = "es" Then
            Lang_PoiskInShtamp = "Buscar datos en un sello"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskInShtamp = "Damgada veri ara"
        ElseIf ActivLang = "vi" Then
            ' For vi, all thirteen comparisons are evaluated before the assignment here runs. For
            ' ru, only the first one is.
            Lang_PoiskInShtamp = "Tìm dữ liệu trong dấu đóng"
        End If
    End Sub
    ''' <summary>
    ''' Private, so only code inside LangAllModul can refresh this caption.
    ''' </summary>
    Private Sub GetPoiskDublikatovInBlock()
        ' The arms are tested in a fixed order: ru, en, zh-TW, cs, de, fr, it, hi, pl, sr, es, tr,
        ' vi. The thirteen codes are all different, so reordering the arms would not change which
        ' caption is stored.
        If ActivLang = "ru" Then
            Lang_PoiskDublikatovInBlock = "Поиск дубликатов внутри блоков"
        ElseIf ActivLang = "en" Then
            Lang_PoiskDublikatovInBlock = "Find duplicates within blocks"
        ElseIf ActivLang = "zh-TW" Then
            ' zh-TW is matched as the full five-character code, hyphen included. "zh", "zh-CN" or
            ' "zh-tw" written any other way falls through every arm here.
            Lang_PoiskDublikatovInBlock = "在圖塊內尋找重複項"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskDublikatovInBlock = "Najít duplikáty uvnitř bloků"
        ElseIf ActivLang = "de" Then
            Lang_PoiskDublikatovInBlock = "Duplikate in Blöcken suchen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskDublikatovInBlock = "Trouver les doublons dans les blocs"
        ElseIf ActivLang = "it" Then
            Lang_PoiskDublikatovInBlock = "Trova duplicati all'interno dei blocchi"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskDublikatovInBlock = "ब्लॉक के अंदर डुप्लिकेट खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskDublikatovInBlock = "Znajdź duplikaty wewnątrz bloków"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskDublikatovInBlock = "Пронађи дупликате унутар блокова"
        ElseIf ActivLang = "es" Then
            Lang_PoiskDublikatovInBlock = "Encontrar duplicados dentro de bloques"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskDublikatovInBlock = "Bloklar içinde yinelenenleri bul"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskDublikatovInBlock = "Tìm bản sao bên trong khối"
        End If
    End Sub
    ''' <summary>
    ''' Fills Lang_PoiskDublikatov. Unlike the other duplicate captions, this one names both finding
    ''' and removing in most languages, so it is a separate caption from Lang_PoiskDublikatovInBlock
    ''' and Lang_PoiskOtrezkiPoiskDublikatov.
    ''' </summary>
    Private Sub GetPoiskDublikatov()
        ' Worked trace: with ActivLang "fr", the comparisons for ru, en, zh-TW, cs and de fail and
        ' the sixth succeeds. Lang_PoiskDublikatov becomes "Trouver et supprimer les formats en
        ' double", and the it through vi arms are never evaluated.
        If ActivLang = "ru" Then
            Lang_PoiskDublikatov = "Поиск и удаление дубликатов форматов"
        ElseIf ActivLang = "en" Then
            Lang_PoiskDublikatov = "Find and remove duplicate formats"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskDublikatov = "尋找並移除重複格式"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskDublikatov = "Najít a odstranit duplicitní formáty"
        ElseIf ActivLang = "de" Then
            Lang_PoiskDublikatov = "Duplikate suchen und entfernen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskDublikatov = "Trouver et supprimer les formats en double"
        ElseIf ActivLang = "it" Then
            Lang_PoiskDublikatov = "Trova e rimuovi formati duplicati"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskDublikatov = "डुप्लिकेट प्रारूप खोजें और हटाएं"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskDublikatov = "Znajdź i usuń zduplikowane formaty"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskDublikatov = "Пронађи и уклони дупликате формата"
        ElseIf ActivLang = "es" Then
            Lang_PoiskDublikatov = "Encontrar y eliminar formatos duplicados"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskDublikatov = "Yinelenen formatları bul ve kaldır"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskDublikatov = "Tìm và xóa định dạng trùng lặp"
        End If
    End Sub
    ''' <summary>
    ''' Fills Lang_PoiskOtrezki, the one-part segment-search caption, with the same thirteen-arm
    ''' chain. It has no dash, no separator and no closing mark in any language, so its text reads
    ''' as a complete label on its own.
    ''' </summary>
    Private Sub GetPoiskOtrezki()
        If ActivLang = "ru" Then
            Lang_PoiskOtrezki = "Поиск отрезков"
        ElseIf ActivLang = "en" Then
            ' The en text here says "Search for segments". The en compound captions open with
            ' "Find segments" and "Finding Segments", so the three en strings do not share one
            ' wording.
            Lang_PoiskOtrezki = "Search for segments"
        ElseIf ActivLang = "zh-TW" Then
            ' zh-TW uses 搜尋 here. The zh-TW compound captions use 尋找 for the same segment search.
            Lang_PoiskOtrezki = "搜尋線段"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskOtrezki = "Hledat segmenty"
        ElseIf ActivLang = "de" Then
            Lang_PoiskOtrezki = "Segmente suchen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskOtrezki = "Rechercher des segments"
        ElseIf ActivLang = "it" Then
            Lang_PoiskOtrezki = "Cerca segmenti"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskOtrezki = "सेगमेंट खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskOtrezki = "Szukaj segmentów"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskOtrezki = "Претражи сегменте"
        ElseIf ActivLang = "es" Then
            Lang_PoiskOtrezki = "Buscar segmentos"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskOtrezki = "Segmentleri ara"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskOtrezki = "Tìm đoạn thẳng"
        End If
    End Sub
    ''' <summary>
    ''' Compound caption: two parts joined by a dash with a space on each side in every language,
    ''' unlike the trailing dash of Lang_PoiskVSsilkachFormatov. Keep the same separator when adding
    ''' a translation.
    ''' </summary>
    Private Sub GetPoiskOtrezkiPoiskDublikatov()
        ' The part before " - " equals the Lang_PoiskOtrezki text in every language except en and
        ' zh-TW. The two fields are independent strings, so a wording change in one has to be
        ' repeated by hand in the other to keep them matching.
        If ActivLang = "ru" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Поиск отрезков - поиск дубликатов"
        ElseIf ActivLang = "en" Then
            ' Worked trace: with "en", the second comparison matches and the field becomes "Find
            ' segments - find duplicates". Splitting it at " - " yields "Find segments" and "find
            ' duplicates".
            Lang_PoiskOtrezkiPoiskDublikatov = "Find segments - find duplicates"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "尋找線段 - 尋找重複項"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Hledat segmenty - najít duplikáty"
        ElseIf ActivLang = "de" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Segmente suchen - Duplikate finden"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Rechercher des segments - trouver les doublons"
        ElseIf ActivLang = "it" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Cerca segmenti - trova duplicati"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "सेगमेंट खोजें - डुप्लिकेट खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Szukaj segmentów - znajdź duplikaty"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Претражи сегменте - пронађи дупликате"
        ElseIf ActivLang = "es" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Buscar segmentos - encontrar duplicados"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Segmentleri ara - yinelenenleri bul"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskOtrezkiPoiskDublikatov = "Tìm đoạn thẳng - tìm bản sao"
        End If
    End Sub
    ''' <summary>
    ''' Same two-part layout as GetPoiskOtrezkiPoiskDublikatov, with " - " between the segment
    ''' search and the array step in all thirteen languages.
    ''' </summary>
    Private Sub GetPoiskOtrezkiCreateMassiv()
        ' The part before " - " here matches the left part of Lang_PoiskOtrezkiPoiskDublikatov in
        ' every language except en. That includes zh-TW, whose left part is 尋找線段 in both captions.
        If ActivLang = "ru" Then
            Lang_PoiskOtrezkiCreateMassiv = "Поиск отрезков - создание массива"
        ElseIf ActivLang = "en" Then
            ' The en text capitalizes each main word on both sides of the dash. The ru text keeps
            ' lower case after it ("создание массива"), and the en text of the duplicates caption
            ' does the same ("find duplicates").
            Lang_PoiskOtrezkiCreateMassiv = "Finding Segments - Creating an Array"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskOtrezkiCreateMassiv = "尋找線段 - 建立陣列"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskOtrezkiCreateMassiv = "Hledat segmenty - vytvořit pole"
        ElseIf ActivLang = "de" Then
            Lang_PoiskOtrezkiCreateMassiv = "Segmente suchen - Array erstellen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskOtrezkiCreateMassiv = "Rechercher des segments - créer un tableau"
        ElseIf ActivLang = "it" Then
            Lang_PoiskOtrezkiCreateMassiv = "Cerca segmenti - crea array"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskOtrezkiCreateMassiv = "सेगमेंट खोजें - ऐरे बनाएं"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskOtrezkiCreateMassiv = "Szukaj segmentów - utwórz tablicę"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskOtrezkiCreateMassiv = "Претражи сегменте - креирај низ"
        ElseIf ActivLang = "es" Then
            Lang_PoiskOtrezkiCreateMassiv = "Buscar segmentos - crear matriz"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskOtrezkiCreateMassiv = "Segmentleri ara - dizi oluştur"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskOtrezkiCreateMassiv = "Tìm đoạn thẳng - tạo mảng"
        End If
    End Sub
    ''' <summary>
    ''' Each caption of this entry ends with the sentence mark of its script: a period, 。 for zh-TW
    ''' and । for hi. No other caption in this module ends that way, so keep the mark when editing a
    ''' translation.
    ''' </summary>
    Private Sub GetPoiskOtrezkiCreatePolyline()
        ' The closing mark is stored inside the string. Text joined directly after this field
        ' follows the mark with nothing between them; with "en" and an appended X, the result is
        ' "...polylines.X".
        If ActivLang = "ru" Then
            Lang_PoiskOtrezkiCreatePolyline = "Поиск отрезков и создание полилиний."
        ElseIf ActivLang = "en" Then
            Lang_PoiskOtrezkiCreatePolyline = "Finding segments and creating polylines."
        ElseIf ActivLang = "zh-TW" Then
            ' The zh-TW caption ends with the full-width 。 and has no space before it. That
            ' matches the other zh-TW captions in this module, none of which put spaces between
            ' characters.
            Lang_PoiskOtrezkiCreatePolyline = "尋找線段並建立聚合線。"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskOtrezkiCreatePolyline = "Hledat segmenty a vytvářet křivky."
        ElseIf ActivLang = "de" Then
            Lang_PoiskOtrezkiCreatePolyline = "Segmente suchen und Polylinien erstellen."
        ElseIf ActivLang = "fr" Then
            Lang_PoiskOtrezkiCreatePolyline = "Rechercher des segments et créer des polylignes."
        ElseIf ActivLang = "it" Then
            Lang_PoiskOtrezkiCreatePolyline = "Cerca segmenti e crea polilinee."
        ElseIf ActivLang = "hi" Then
            ' The hi caption ends with । (danda), which is the Devanagari sentence mark, rather
            ' than a Latin period.
            Lang_PoiskOtrezkiCreatePolyline = "सेगमेंट खोजें और पॉलीलाइन बनाएं।"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskOtrezkiCreatePolyline = "Szukaj segmentów i twórz polilinie."
        ElseIf ActivLang = "sr" Then
            Lang_PoiskOtrezkiCreatePolyline = "Претражи сегменте и креирај полилиније."
        ElseIf ActivLang = "es" Then
            Lang_PoiskOtrezkiCreatePolyline = "Buscar segmentos y crear polilíneas."
        ElseIf ActivLang = "tr" Then
            Lang_PoiskOtrezkiCreatePolyline = "Segmentleri ara ve çoklu çizgiler oluştur."
        ElseIf ActivLang = "vi" Then
            Lang_PoiskOtrezkiCreatePolyline = "Tìm đoạn thẳng và tạo đa tuyến."
        End If
    End Sub
    ''' <summary>
    ''' The field is named for segments, but none of its captions mention segments; they mention
    ''' only templates.
    ''' </summary>
    Private Sub GetPoiskOtrezkiByShablon()
        ' Worked trace: with ActivLang "pl", eight comparisons fail and the ninth matches.
        ' Lang_PoiskOtrezkiByShablon becomes "Szukaj według szablonów", and the sr, es, tr and vi
        ' arms are skipped.
        If ActivLang = "ru" Then
            Lang_PoiskOtrezkiByShablon = "Поиск по шаблонам"
        ElseIf ActivLang = "en" Then
            Lang_PoiskOtrezkiByShablon = "Search by templates"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskOtrezkiByShablon = "按範本搜尋"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskOtrezkiByShablon = "Hledat podle šablon"
        ElseIf ActivLang = "de" Then
            Lang_PoiskOtrezkiByShablon = "Nach Vorlagen suchen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskOtrezkiByShablon = "Rechercher par modèles"
        ElseIf ActivLang = "it" Then
            Lang_PoiskOtrezkiByShablon = "Cerca per modelli"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskOtrezkiByShablon = "टेम्पलेट द्वारा खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskOtrezkiByShablon = "Szukaj według szablonów"
        ElseIf ActivLang = "sr" Then
            ' The sr caption uses the singular "по шаблону", while the ru, en and pl captions use
            ' plural forms. Each arm stores its literal as written, so no wording is shared
            ' between languages.
            Lang_PoiskOtrezkiByShablon = "Претражи по шаблону"
        ElseIf ActivLang = "es" Then
            Lang_PoiskOtrezkiByShablon = "Buscar por plantillas"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskOtrezkiByShablon = "Şablonlara göre ara"
        ElseIf ActivLang = "vi" Then
            Lang_PoiskOtrezkiByShablon = "Tìm theo mẫu"
        End If
    End Sub
    ''' <summary>
    ''' Plain caption with no trailing dash. It is a separate field from
    ''' Lang_PoiskVSsilkachFormatov, so changing one does not change the other.
    ''' </summary>
    Private Sub GetPoiskFormatov()
        ' The ru text "Поиск форматов" is also how the ru Lang_PoiskVSsilkachFormatov caption
        ' begins; that caption continues with " в ссылках - ". Each field is written only by its
        ' own getter, so editing this literal leaves the other caption as it is.
        If ActivLang = "ru" Then
            Lang_PoiskFormatov = "Поиск форматов"
        ElseIf ActivLang = "en" Then
            ' The en text is "Search formats", while the en link caption reads "Search for formats
            ' in links - ". The shorter caption is not a prefix of the longer one in en.
            Lang_PoiskFormatov = "Search formats"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PoiskFormatov = "搜尋格式"
        ElseIf ActivLang = "cs" Then
            Lang_PoiskFormatov = "Hledat formáty"
        ElseIf ActivLang = "de" Then
            Lang_PoiskFormatov = "Formate suchen"
        ElseIf ActivLang = "fr" Then
            Lang_PoiskFormatov = "Rechercher des formats"
        ElseIf ActivLang = "it" Then
            Lang_PoiskFormatov = "Cerca formati"
        ElseIf ActivLang = "hi" Then
            Lang_PoiskFormatov = "प्रारूप खोजें"
        ElseIf ActivLang = "pl" Then
            Lang_PoiskFormatov = "Szukaj formatów"
        ElseIf ActivLang = "sr" Then
            Lang_PoiskFormatov = "Претражи формате"
        ElseIf ActivLang = "es" Then
            Lang_PoiskFormatov = "Buscar formatos"
        ElseIf ActivLang = "tr" Then
            Lang_PoiskFormatov = "Formatları ara"
        ElseIf ActivLang = "vi" Then
            ' The vi caption "Tìm định dạng" is the opening of the vi Lang_PoiskVSsilkachFormatov
            ' caption. As with every arm in this module, a code that matches none of the thirteen
            ' leaves the field exactly as the previous call set it.
            Lang_PoiskFormatov = "Tìm định dạng"
        End If
    End Sub
End Module
