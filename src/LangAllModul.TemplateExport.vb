' Supplies the user-interface text for template handling, export results, page counts and a CAD
' availability warning in thirteen languages. Each private Sub reads the shared ActivLang code and
' walks an If/ElseIf chain of exact string comparisons. It writes the matching translation into
' one module-level Lang_ variable and returns nothing itself. Callers therefore have to set
' ActivLang before invoking these Subs and read the Lang_ variables afterwards. A code outside the
' thirteen handled ones falls through every branch, so each variable keeps whatever it held before
' the call.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Fills Lang_CountBWPage, the label for a black-and-white page count. Comparisons use VB's =
    ''' operator, so matching follows the project's Option Compare setting. Under the default binary
    ''' mode, "EN" or "zh-tw" match nothing. A Nothing ActivLang compares as an empty string, so no
    ''' branch runs and no exception is raised.
    ''' </summary>
    Private Sub GetCountBWPage()
        If ActivLang = "ru" Then
            ' Every translation of this label ends in " -" with no trailing space. Anything
            ' concatenated after it therefore sits directly against the dash unless the caller
            ' inserts a space.
            Lang_CountBWPage = "Черно-белых страниц -"
        ElseIf ActivLang = "en" Then
            Lang_CountBWPage = "Black and white pages -"
        ElseIf ActivLang = "zh-TW" Then
            ' zh-TW is the only code here with a region part, so a bare "zh" or any other Chinese
            ' region code matches none of the branches.
            Lang_CountBWPage = "黑白頁面 -"
        ElseIf ActivLang = "cs" Then
            Lang_CountBWPage = "Černobílé stránky -"
        ElseIf ActivLang = "de" Then
            Lang_CountBWPage = "Schwarzweiß-Seiten -"
        ElseIf ActivLang = "fr" Then
            Lang_CountBWPage = "Pages noir et blanc -"
        ElseIf ActivLang = "it" Then
            Lang_CountBWPage = "Pagine in bianco e nero -"
        ElseIf ActivLang = "hi" Then
            Lang_CountBWPage = "श्वेत-श्याम पृष्ठ -"
        ElseIf ActivLang = "pl" Then
            Lang_CountBWPage = "Strony czarno-białe -"
        ElseIf ActivLang = "sr" Then
            Lang_CountBWPage = "Црно-беле странице -"
        ElseIf ActivLang = "es" Then
            Lang_CountBWPage = "Páginas en blanco y negro -"
        ElseIf ActivLang = "tr" Then
            Lang_CountBWPage = "Siyah beyaz sayfalar -"
        ElseIf ActivLang = "vi" Then
            Lang_CountBWPage = "Trang đen trắng -"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Shablon to the single word for "template". Example: with ActivLang = "fr", the ru,
    ''' en, zh-TW, cs and de tests fail and the sixth branch gives "Modèle". Because the thirteen
    ''' codes are distinct, branch order affects only how many tests run, not the result.
    ''' </summary>
    Private Sub GetShablon()
        If ActivLang = "ru" Then
            Lang_Shablon = "Шаблон"
        ElseIf ActivLang = "en" Then
            Lang_Shablon = "Template"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Shablon = "範本"
        ElseIf ActivLang = "cs" Then
            Lang_Shablon = "Šablona"
        ElseIf ActivLang = "de" Then
            Lang_Shablon = "Vorlage"
        ElseIf ActivLang = "fr" Then
            Lang_Shablon = "Modèle"
        ElseIf ActivLang = "it" Then
            Lang_Shablon = "Modello"
        ElseIf ActivLang = "hi" Then
            Lang_Shablon = "टेम्पलेट"
        ElseIf ActivLang = "pl" Then
            Lang_Shablon = "Szablon"
        ElseIf ActivLang = "sr" Then
            ' The Serbian text is the same Cyrillic word as the Russian branch, so both languages
            ' show identical output here.
            Lang_Shablon = "Шаблон"
        ElseIf ActivLang = "es" Then
            Lang_Shablon = "Plantilla"
        ElseIf ActivLang = "tr" Then
            Lang_Shablon = "Şablon"
        ElseIf ActivLang = "vi" Then
            Lang_Shablon = "Mẫu"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ShablonPoluchen, a confirmation that a template was received. Like its siblings,
    ''' it writes only this one variable and leaves the other Lang_ strings untouched.
    ''' </summary>
    Private Sub GetShablonPoluchen()
        If ActivLang = "ru" Then
            Lang_ShablonPoluchen = "Шаблон получен"
        ElseIf ActivLang = "en" Then
            Lang_ShablonPoluchen = "Template received"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ShablonPoluchen = "已取得範本"
        ElseIf ActivLang = "cs" Then
            Lang_ShablonPoluchen = "Šablona přijata"
        ElseIf ActivLang = "de" Then
            Lang_ShablonPoluchen = "Vorlage erhalten"
        ElseIf ActivLang = "fr" Then
            Lang_ShablonPoluchen = "Modèle reçu"
        ElseIf ActivLang = "it" Then
            Lang_ShablonPoluchen = "Modello ricevuto"
        ElseIf ActivLang = "hi" Then
            Lang_ShablonPoluchen = "टेम्पलेट प्राप्त हुआ"
        ElseIf ActivLang = "pl" Then
            Lang_ShablonPoluchen = "Szablon otrzymany"
        ElseIf ActivLang = "sr" Then
            Lang_ShablonPoluchen = "Шаблон примљен"
        ElseIf ActivLang = "es" Then
            Lang_ShablonPoluchen = "Plantilla recibida"
        ElseIf ActivLang = "tr" Then
            Lang_ShablonPoluchen = "Şablon alındı"
        ElseIf ActivLang = "vi" Then
            Lang_ShablonPoluchen = "Đã nhận mẫu"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_TemplateSushestvuet, a two-sentence message saying the chosen template name is
    ''' already taken and asking for another. Each translation ends with its own sentence mark, so
    ''' the string is complete without anything appended.
    ''' </summary>
    Private Sub GetTemplateSushestvuet()
        If ActivLang = "ru" Then
            Lang_TemplateSushestvuet = "Шаблон с таким названием существует. Введите другое название."
        ElseIf ActivLang = "en" Then
            Lang_TemplateSushestvuet = "There is a template with this name. Please enter another name."
        ElseIf ActivLang = "zh-TW" Then
            Lang_TemplateSushestvuet = "此名稱的範本已存在。請輸入其他名稱。"
        ElseIf ActivLang = "cs" Then
            Lang_TemplateSushestvuet = "Šablona s tímto názvem již existuje. Zadejte jiný název."
        ElseIf ActivLang = "de" Then
            Lang_TemplateSushestvuet = "Eine Vorlage mit diesem Namen existiert bereits. Bitte geben Sie einen anderen Namen ein."
        ElseIf ActivLang = "fr" Then
            Lang_TemplateSushestvuet = "Un modèle avec ce nom existe déjà. Veuillez entrer un autre nom."
        ElseIf ActivLang = "it" Then
            Lang_TemplateSushestvuet = "Esiste già un modello con questo nome. Inserisci un altro nome."
        ElseIf ActivLang = "hi" Then
            Lang_TemplateSushestvuet = "इस नाम से एक टेम्पलेट पहले से मौजूद है। कृपया दूसरा नाम दर्ज करें।"
        ElseIf ActivLang = "pl" Then
            Lang_TemplateSushestvuet = "Szablon o tej nazwie już istnieje. Wprowadź inną nazwę."
        ElseIf ActivLang = "sr" Then
            Lang_TemplateSushestvuet = "Шаблон са овим називом већ постоји. Унесите други назив."
        ElseIf ActivLang = "es" Then
            Lang_TemplateSushestvuet = "Ya existe una plantilla con este nombre. Por favor ingrese otro nombre."
        ElseIf ActivLang = "tr" Then
            Lang_TemplateSushestvuet = "Bu ada sahip bir şablon zaten var. Lütfen başka bir ad girin."
        ElseIf ActivLang = "vi" Then
            Lang_TemplateSushestvuet = "Đã tồn tại mẫu với tên này. Vui lòng nhập tên khác."
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Shirina, the word for "width". If ActivLang is, for instance, "pt", all thirteen
    ''' tests fail. Lang_Shirina then keeps its previous value, which may be text from an earlier
    ''' language or whatever the variable held before any assignment.
    ''' </summary>
    Private Sub GetShirina()
        If ActivLang = "ru" Then
            Lang_Shirina = "Ширина"
        ElseIf ActivLang = "en" Then
            Lang_Shirina = "Width"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Shirina = "寬度"
        ElseIf ActivLang = "cs" Then
            Lang_Shirina = "Šířka"
        ElseIf ActivLang = "de" Then
            Lang_Shirina = "Breite"
        ElseIf ActivLang = "fr" Then
            Lang_Shirina = "Largeur"
        ElseIf ActivLang = "it" Then
            Lang_Shirina = "Larghezza"
        ElseIf ActivLang = "hi" Then
            Lang_Shirina = "चौड़ाई"
        ElseIf ActivLang = "pl" Then
            Lang_Shirina = "Szerokość"
        ElseIf ActivLang = "sr" Then
            ' Serbian and Russian again share the same Cyrillic spelling.
            Lang_Shirina = "Ширина"
        ElseIf ActivLang = "es" Then
            Lang_Shirina = "Ancho"
        ElseIf ActivLang = "tr" Then
            Lang_Shirina = "Genişlik"
        ElseIf ActivLang = "vi" Then
            Lang_Shirina = "Chiều rộng"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Shifr, the label for a code field. Several languages share a value: en, de and fr
    ''' all yield "Code", and pl and tr both yield "Kod". Different ActivLang values can therefore
    ''' produce equal strings.
    ''' </summary>
    Private Sub GetShifr()
        If ActivLang = "ru" Then
            Lang_Shifr = "Шифр"
        ElseIf ActivLang = "en" Then
            Lang_Shifr = "Code"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Shifr = "編號"
        ElseIf ActivLang = "cs" Then
            Lang_Shifr = "Kód"
        ElseIf ActivLang = "de" Then
            Lang_Shifr = "Code"
        ElseIf ActivLang = "fr" Then
            Lang_Shifr = "Code"
        ElseIf ActivLang = "it" Then
            Lang_Shifr = "Codice"
        ElseIf ActivLang = "hi" Then
            Lang_Shifr = "कोड"
        ElseIf ActivLang = "pl" Then
            Lang_Shifr = "Kod"
        ElseIf ActivLang = "sr" Then
            Lang_Shifr = "Шифра"
        ElseIf ActivLang = "es" Then
            Lang_Shifr = "Código"
        ElseIf ActivLang = "tr" Then
            Lang_Shifr = "Kod"
        ElseIf ActivLang = "vi" Then
            Lang_Shifr = "Mã"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_FontStr, the label for a font choice. The tr and vi values are two words long,
    ''' while the others are single words.
    ''' </summary>
    Private Sub GetFontStr()
        If ActivLang = "ru" Then
            Lang_FontStr = "Шрифт"
        ElseIf ActivLang = "en" Then
            Lang_FontStr = "Font"
        ElseIf ActivLang = "zh-TW" Then
            Lang_FontStr = "字型"
        ElseIf ActivLang = "cs" Then
            Lang_FontStr = "Písmo"
        ElseIf ActivLang = "de" Then
            Lang_FontStr = "Schriftart"
        ElseIf ActivLang = "fr" Then
            Lang_FontStr = "Police"
        ElseIf ActivLang = "it" Then
            Lang_FontStr = "Carattere"
        ElseIf ActivLang = "hi" Then
            Lang_FontStr = "फ़ॉन्ट"
        ElseIf ActivLang = "pl" Then
            Lang_FontStr = "Czcionka"
        ElseIf ActivLang = "sr" Then
            Lang_FontStr = "Фонт"
        ElseIf ActivLang = "es" Then
            Lang_FontStr = "Fuente"
        ElseIf ActivLang = "tr" Then
            Lang_FontStr = "Yazı tipi"
        ElseIf ActivLang = "vi" Then
            Lang_FontStr = "Phông chữ"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ShtampForma, the caption for a stamp form. The ru, en and tr values are two
    ''' separately capitalised words, while de uses one compound word and the other languages use
    ''' lower-case phrases.
    ''' </summary>
    Private Sub GetShtampForma()
        If ActivLang = "ru" Then
            Lang_ShtampForma = "Штамп Форма"
        ElseIf ActivLang = "en" Then
            Lang_ShtampForma = "Stamp Form"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ShtampForma = "圖章表單"
        ElseIf ActivLang = "cs" Then
            Lang_ShtampForma = "Razítko formuláře"
        ElseIf ActivLang = "de" Then
            Lang_ShtampForma = "Stempelformular"
        ElseIf ActivLang = "fr" Then
            Lang_ShtampForma = "Formulaire du tampon"
        ElseIf ActivLang = "it" Then
            Lang_ShtampForma = "Modulo del timbro"
        ElseIf ActivLang = "hi" Then
            Lang_ShtampForma = "स्टैम्प फॉर्म"
        ElseIf ActivLang = "pl" Then
            Lang_ShtampForma = "Formularz pieczątki"
        ElseIf ActivLang = "sr" Then
            Lang_ShtampForma = "Образац печата"
        ElseIf ActivLang = "es" Then
            Lang_ShtampForma = "Formulario del sello"
        ElseIf ActivLang = "tr" Then
            Lang_ShtampForma = "Damga Formu"
        ElseIf ActivLang = "vi" Then
            Lang_ShtampForma = "Biểu mẫu đóng dấu"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ExportComplete, a full sentence announcing that an export has finished. It ends in
    ''' a period for most languages, the full-width "。" for zh-TW and the danda "।" for hi.
    ''' </summary>
    Private Sub GetExportComplete()
        If ActivLang = "ru" Then
            Lang_ExportComplete = "Экспорт завершен."
        ElseIf ActivLang = "en" Then
            Lang_ExportComplete = "Export completed."
        ElseIf ActivLang = "zh-TW" Then
            Lang_ExportComplete = "匯出完成。"
        ElseIf ActivLang = "cs" Then
            Lang_ExportComplete = "Export dokončen."
        ElseIf ActivLang = "de" Then
            Lang_ExportComplete = "Export abgeschlossen."
        ElseIf ActivLang = "fr" Then
            Lang_ExportComplete = "Exportation terminée."
        ElseIf ActivLang = "it" Then
            Lang_ExportComplete = "Esportazione completata."
        ElseIf ActivLang = "hi" Then
            Lang_ExportComplete = "निर्यात पूर्ण हुआ।"
        ElseIf ActivLang = "pl" Then
            Lang_ExportComplete = "Eksport zakończony."
        ElseIf ActivLang = "sr" Then
            Lang_ExportComplete = "Извоз завршен."
        ElseIf ActivLang = "es" Then
            Lang_ExportComplete = "Exportación completada."
        ElseIf ActivLang = "tr" Then
            Lang_ExportComplete = "Dışa aktarma tamamlandı."
        ElseIf ActivLang = "vi" Then
            Lang_ExportComplete = "Xuất hoàn tất."
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Exportirovano, a bare participle meaning "exported". Unlike Lang_ExportComplete,
    ''' it has no trailing punctuation or space, so anything joined to it needs a separator supplied
    ''' by the caller.
    ''' </summary>
    Private Sub GetExportirovano()
        If ActivLang = "ru" Then
            Lang_Exportirovano = "Экспортировано"
        ElseIf ActivLang = "en" Then
            Lang_Exportirovano = "Exported"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Exportirovano = "已匯出"
        ElseIf ActivLang = "cs" Then
            Lang_Exportirovano = "Exportováno"
        ElseIf ActivLang = "de" Then
            Lang_Exportirovano = "Exportiert"
        ElseIf ActivLang = "fr" Then
            Lang_Exportirovano = "Exporté"
        ElseIf ActivLang = "it" Then
            Lang_Exportirovano = "Esportato"
        ElseIf ActivLang = "hi" Then
            Lang_Exportirovano = "निर्यात किया गया"
        ElseIf ActivLang = "pl" Then
            Lang_Exportirovano = "Wyeksportowano"
        ElseIf ActivLang = "sr" Then
            Lang_Exportirovano = "Извезено"
        ElseIf ActivLang = "es" Then
            Lang_Exportirovano = "Exportado"
        ElseIf ActivLang = "tr" Then
            Lang_Exportirovano = "Dışa aktarıldı"
        ElseIf ActivLang = "vi" Then
            Lang_Exportirovano = "Đã xuất"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_CadNotOpen, a warning that the CAD program is not open. The abbreviation "CAD"
    ''' stays in Latin letters in every language, including the Cyrillic, Devanagari and Chinese
    ''' texts.
    ''' </summary>
    Private Sub GetCadNotOpen()
        If ActivLang = "ru" Then
            Lang_CadNotOpen = "CAD программа не открыта !"
        ElseIf ActivLang = "en" Then
            Lang_CadNotOpen = "CAD program is not open!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_CadNotOpen = "CAD程式未開啟！"
        ElseIf ActivLang = "cs" Then
            Lang_CadNotOpen = "CAD program není otevřen!"
        ElseIf ActivLang = "de" Then
            Lang_CadNotOpen = "CAD-Programm ist nicht geöffnet!"
        ElseIf ActivLang = "fr" Then
            Lang_CadNotOpen = "Le programme CAD n'est pas ouvert!"
        ElseIf ActivLang = "it" Then
            Lang_CadNotOpen = "Il programma CAD non è aperto!"
        ElseIf ActivLang = "hi" Then
            Lang_CadNotOpen = "CAD प्रोग्राम खुला नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_CadNotOpen = "Program CAD nie jest otwarty!"
        ElseIf ActivLang = "sr" Then
            Lang_CadNotOpen = "CAD програм није отворен!"
        ElseIf ActivLang = "es" Then
            ' Spanish wraps the sentence in inverted and normal exclamation marks, so this value
            ' begins with "¡" rather than a letter.
            Lang_CadNotOpen = "¡El programa CAD no está abierto!"
        ElseIf ActivLang = "tr" Then
            Lang_CadNotOpen = "CAD programı açık değil!"
        ElseIf ActivLang = "vi" Then
            Lang_CadNotOpen = "Chương trình CAD chưa mở!"
        End If
    End Sub


End Module
