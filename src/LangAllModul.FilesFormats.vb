' Fills module-level display strings with the text for the language code held in ActivLang, with
' one Private Sub per string. Each Sub tests ActivLang against thirteen codes in a run of separate
' If statements and writes the matching translation into its own field. A Sub therefore has to run
' after ActivLang is set, and again whenever it changes. Because the codes are distinct, at most
' one assignment fires per call. When ActivLang matches none of them, nothing is assigned and the
' field keeps whatever it held before.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets the message for a file that could not be read or processed. With ActivLang = "de", only
    ''' the de line assigns; the other twelve tests fail and leave Lang_FileNotOpenRead untouched.
    ''' </summary>
    Private Sub GetFileNotOpenRead()
        ' These are plain If lines rather than ElseIf, so after "ru" matches, the remaining twelve
        ' tests still run. That costs only comparisons, because no other code can also equal
        ' ActivLang, and the order of the lines never changes the result.
        If ActivLang = "ru" Then Lang_FileNotOpenRead = "Файл не может быть прочитан или обработан."
        If ActivLang = "en" Then Lang_FileNotOpenRead = "File cannot be read or processed."
        ' zh-TW is the only code with a region part, and it has to match as written. A value such
        ' as "zh" alone matches no line here and leaves the previous text in place.
        If ActivLang = "zh-TW" Then Lang_FileNotOpenRead = "無法讀取或處理檔案。"
        If ActivLang = "cs" Then Lang_FileNotOpenRead = "Soubor nelze přečíst nebo zpracovat."
        If ActivLang = "de" Then Lang_FileNotOpenRead = "Datei kann nicht gelesen oder verarbeitet werden."
        If ActivLang = "fr" Then Lang_FileNotOpenRead = "Le fichier ne peut pas être lu ou traité."
        If ActivLang = "it" Then Lang_FileNotOpenRead = "Impossibile leggere o elaborare il file."
        If ActivLang = "hi" Then Lang_FileNotOpenRead = "फाइल को पढ़ा या संसाधित नहीं किया जा सकता।"
        If ActivLang = "pl" Then Lang_FileNotOpenRead = "Nie można odczytać lub przetworzyć pliku."
        If ActivLang = "sr" Then Lang_FileNotOpenRead = "Датотека се не може прочитати или обрадити."
        If ActivLang = "es" Then Lang_FileNotOpenRead = "No se puede leer o procesar el archivo."
        If ActivLang = "tr" Then Lang_FileNotOpenRead = "Dosya okunamıyor veya işlenemiyor."
        If ActivLang = "vi" Then Lang_FileNotOpenRead = "Không thể đọc hoặc xử lý file."
    End Sub

    ''' <summary>
    ''' Sets the text that joins a not-calculated file with a stop notice. Like the other Subs, it
    ''' only writes Lang_FileNotRaschetStop and returns nothing, so callers read the field after
    ''' calling it.
    ''' </summary>
    Private Sub GetFileNotRaschetStop()
        If ActivLang = "ru" Then Lang_FileNotRaschetStop = "Файл не расчитан. Остановка."
        If ActivLang = "en" Then Lang_FileNotRaschetStop = "File not calculated. Stopping."
        If ActivLang = "zh-TW" Then Lang_FileNotRaschetStop = "檔案未計算。停止。"
        If ActivLang = "cs" Then Lang_FileNotRaschetStop = "Soubor nebyl vypočten. Zastavení."
        If ActivLang = "de" Then Lang_FileNotRaschetStop = "Datei nicht berechnet. Stopp."
        If ActivLang = "fr" Then Lang_FileNotRaschetStop = "Fichier non calculé. Arrêt."
        If ActivLang = "it" Then Lang_FileNotRaschetStop = "File non calcolato. Arresto."
        If ActivLang = "hi" Then Lang_FileNotRaschetStop = "फाइल की गणना नहीं की गई। रोका जा रहा है।"
        If ActivLang = "pl" Then Lang_FileNotRaschetStop = "Plik nie został obliczony. Zatrzymywanie."
        If ActivLang = "sr" Then Lang_FileNotRaschetStop = "Датотека није израчуната. Заустављање."
        If ActivLang = "es" Then Lang_FileNotRaschetStop = "Archivo no calculado. Deteniendo."
        If ActivLang = "tr" Then Lang_FileNotRaschetStop = "Dosya hesaplanmadı. Durduruluyor."
        If ActivLang = "vi" Then Lang_FileNotRaschetStop = "File chưa được tính toán. Dừng lại."
    End Sub

    ''' <summary>
    ''' Sets a bare noun for files with no count inside it, so any number has to be joined to it
    ''' from outside. Most entries mark the plural in parentheses, such as "file(s)". The it, sr, tr
    ''' and vi entries use a single word form, so their text is the same for one file or many.
    ''' </summary>
    Private Sub GetFailaOv()
        If ActivLang = "ru" Then Lang_FailaOv = "файла(ов)"
        If ActivLang = "en" Then Lang_FailaOv = "file(s)"
        If ActivLang = "zh-TW" Then Lang_FailaOv = "個檔案"
        If ActivLang = "cs" Then Lang_FailaOv = "soubor(ů)"
        If ActivLang = "de" Then Lang_FailaOv = "Datei(en)"
        If ActivLang = "fr" Then Lang_FailaOv = "fichier(s)"
        If ActivLang = "it" Then Lang_FailaOv = "file"
        If ActivLang = "hi" Then Lang_FailaOv = "फाइल(एं)"
        If ActivLang = "pl" Then Lang_FailaOv = "plik(i)"
        If ActivLang = "sr" Then Lang_FailaOv = "датотека"
        If ActivLang = "es" Then Lang_FailaOv = "archivo(s)"
        If ActivLang = "tr" Then Lang_FailaOv = "dosya"
        If ActivLang = "vi" Then Lang_FailaOv = "file"
    End Sub

    ''' <summary>
    ''' Sets the label for a figure or shape. The same word, "Figura", comes out for cs, it, pl and
    ''' es, so this field alone does not reveal which of those languages is active.
    ''' </summary>
    Private Sub GetFigura()
        If ActivLang = "ru" Then Lang_Figura = "Фигура"
        If ActivLang = "en" Then Lang_Figura = "Figure"
        If ActivLang = "zh-TW" Then Lang_Figura = "圖形"
        If ActivLang = "cs" Then Lang_Figura = "Figura"
        If ActivLang = "de" Then Lang_Figura = "Figur"
        If ActivLang = "fr" Then Lang_Figura = "Figure"
        If ActivLang = "it" Then Lang_Figura = "Figura"
        If ActivLang = "hi" Then Lang_Figura = "आकृति"
        If ActivLang = "pl" Then Lang_Figura = "Figura"
        If ActivLang = "sr" Then Lang_Figura = "Фигура"
        If ActivLang = "es" Then Lang_Figura = "Figura"
        If ActivLang = "tr" Then Lang_Figura = "Şekil"
        If ActivLang = "vi" Then Lang_Figura = "Hình dạng"
    End Sub

    ''' <summary>
    ''' Sets the singular label. en, de, fr, pl and tr all give the identical word "Format", so
    ''' different ActivLang values can produce the same text.
    ''' </summary>
    Private Sub GetFormatStr()
        If ActivLang = "ru" Then Lang_FormatStr = "Формат"
        If ActivLang = "en" Then Lang_FormatStr = "Format"
        If ActivLang = "zh-TW" Then Lang_FormatStr = "格式"
        If ActivLang = "cs" Then Lang_FormatStr = "Formát"
        If ActivLang = "de" Then Lang_FormatStr = "Format"
        If ActivLang = "fr" Then Lang_FormatStr = "Format"
        If ActivLang = "it" Then Lang_FormatStr = "Formato"
        If ActivLang = "hi" Then Lang_FormatStr = "प्रारूप"
        If ActivLang = "pl" Then Lang_FormatStr = "Format"
        If ActivLang = "sr" Then Lang_FormatStr = "Формат"
        If ActivLang = "es" Then Lang_FormatStr = "Formato"
        If ActivLang = "tr" Then Lang_FormatStr = "Format"
        If ActivLang = "vi" Then Lang_FormatStr = "Định dạng"
    End Sub

    ''' <summary>
    ''' Sets the label for a form. en and tr share "Form", and ru and sr share "Форма", so those
    ''' pairs produce identical text.
    ''' </summary>
    Private Sub GetForma()
        If ActivLang = "ru" Then Lang_Forma = "Форма"
        If ActivLang = "en" Then Lang_Forma = "Form"
        If ActivLang = "zh-TW" Then Lang_Forma = "表單"
        If ActivLang = "cs" Then Lang_Forma = "Formulář"
        If ActivLang = "de" Then Lang_Forma = "Formular"
        If ActivLang = "fr" Then Lang_Forma = "Formulaire"
        If ActivLang = "it" Then Lang_Forma = "Modulo"
        If ActivLang = "hi" Then Lang_Forma = "फॉर्म"
        If ActivLang = "pl" Then Lang_Forma = "Formularz"
        If ActivLang = "sr" Then Lang_Forma = "Форма"
        If ActivLang = "es" Then Lang_Forma = "Formulario"
        If ActivLang = "tr" Then Lang_Forma = "Form"
        If ActivLang = "vi" Then Lang_Forma = "Biểu mẫu"
    End Sub

    ''' <summary>
    ''' Lower-case, plural-marked counterpart to Lang_FormatStr, built like Lang_FailaOv. The it
    ''' entry marks the plural with a slash ("formato/i") instead of parentheses. The hi, tr and vi
    ''' entries give a single form.
    ''' </summary>
    Private Sub GetFormataOv()
        If ActivLang = "ru" Then Lang_FormataOv = "формата(ов)"
        If ActivLang = "en" Then Lang_FormataOv = "format(s)"
        If ActivLang = "zh-TW" Then Lang_FormataOv = "個格式"
        If ActivLang = "cs" Then Lang_FormataOv = "formát(ů)"
        If ActivLang = "de" Then Lang_FormataOv = "Format(e)"
        If ActivLang = "fr" Then Lang_FormataOv = "format(s)"
        If ActivLang = "it" Then Lang_FormataOv = "formato/i"
        If ActivLang = "hi" Then Lang_FormataOv = "प्रारूप"
        If ActivLang = "pl" Then Lang_FormataOv = "format(y)"
        If ActivLang = "sr" Then Lang_FormataOv = "формат(а)"
        If ActivLang = "es" Then Lang_FormataOv = "formato(s)"
        If ActivLang = "tr" Then Lang_FormataOv = "format"
        If ActivLang = "vi" Then Lang_FormataOv = "định dạng"
    End Sub

    ''' <summary>
    ''' Sets the color label. en and es both yield "Color", so this field is identical for those two
    ''' codes.
    ''' </summary>
    Private Sub GetColorise()
        If ActivLang = "ru" Then Lang_Colorise = "Цветность"
        If ActivLang = "en" Then Lang_Colorise = "Color"
        If ActivLang = "zh-TW" Then Lang_Colorise = "彩色"
        If ActivLang = "cs" Then Lang_Colorise = "Barevný"
        If ActivLang = "de" Then Lang_Colorise = "Farbe"
        If ActivLang = "fr" Then Lang_Colorise = "Couleur"
        If ActivLang = "it" Then Lang_Colorise = "Colore"
        If ActivLang = "hi" Then Lang_Colorise = "रंग"
        If ActivLang = "pl" Then Lang_Colorise = "Kolor"
        If ActivLang = "sr" Then Lang_Colorise = "Боја"
        If ActivLang = "es" Then Lang_Colorise = "Color"
        If ActivLang = "tr" Then Lang_Colorise = "Renk"
        If ActivLang = "vi" Then Lang_Colorise = "Màu"
    End Sub

    ''' <summary>
    ''' Every entry ends in " -" with no space after the hyphen, so anything appended directly
    ''' touches it. Joining with " " &amp; 3, for example, gives "Colored pages - 3" for en, while
    ''' appending 3 alone gives "Colored pages -3".
    ''' </summary>
    Private Sub GetCountColorPage()
        If ActivLang = "ru" Then Lang_CountColorPage = "Цветных страниц -"
        If ActivLang = "en" Then Lang_CountColorPage = "Colored pages -"
        If ActivLang = "zh-TW" Then Lang_CountColorPage = "彩色頁面 -"
        If ActivLang = "cs" Then Lang_CountColorPage = "Barevné stránky -"
        If ActivLang = "de" Then Lang_CountColorPage = "Farbseiten -"
        If ActivLang = "fr" Then Lang_CountColorPage = "Pages couleur -"
        If ActivLang = "it" Then Lang_CountColorPage = "Pagine a colori -"
        If ActivLang = "hi" Then Lang_CountColorPage = "रंगीन पृष्ठ -"
        If ActivLang = "pl" Then Lang_CountColorPage = "Strony kolorowe -"
        If ActivLang = "sr" Then Lang_CountColorPage = "Странице у боји -"
        If ActivLang = "es" Then Lang_CountColorPage = "Páginas a color -"
        If ActivLang = "tr" Then Lang_CountColorPage = "Renkli sayfalar -"
        If ActivLang = "vi" Then Lang_CountColorPage = "Trang màu -"
    End Sub

    ''' <summary>
    ''' Sets the label for the center. Each of the thirteen codes has its own line. An unlisted
    ''' code, such as "pt", leaves Lang_Centr at its earlier value rather than clearing it.
    ''' </summary>
    Private Sub GetCentr()
        If ActivLang = "ru" Then Lang_Centr = "Центр"
        If ActivLang = "en" Then Lang_Centr = "Center"
        If ActivLang = "zh-TW" Then Lang_Centr = "中心"
        If ActivLang = "cs" Then Lang_Centr = "Střed"
        If ActivLang = "de" Then Lang_Centr = "Mitte"
        If ActivLang = "fr" Then Lang_Centr = "Centre"
        If ActivLang = "it" Then Lang_Centr = "Centro"
        If ActivLang = "hi" Then Lang_Centr = "केंद्र"
        If ActivLang = "pl" Then Lang_Centr = "Środek"
        If ActivLang = "sr" Then Lang_Centr = "Центар"
        If ActivLang = "es" Then Lang_Centr = "Centro"
        If ActivLang = "tr" Then Lang_Centr = "Merkez"
        If ActivLang = "vi" Then Lang_Centr = "Trung tâm"
    End Sub

    ''' <summary>
    ''' Sets the label for the whole-word matching option. The length of the text varies by
    ''' language, from "Tam kelime" for tr to "Palabras completas" for es, so the space that shows
    ''' it has to fit the longest entry.
    ''' </summary>
    Private Sub GetItemMatchWholeWord()
        If ActivLang = "ru" Then Lang_ItemMatchWholeWord = "Целые слова"
        If ActivLang = "en" Then Lang_ItemMatchWholeWord = "Whole words"
        If ActivLang = "zh-TW" Then Lang_ItemMatchWholeWord = "全字拼寫須符合"
        If ActivLang = "cs" Then Lang_ItemMatchWholeWord = "Celá slova"
        If ActivLang = "de" Then Lang_ItemMatchWholeWord = "Ganzes Wort"
        If ActivLang = "fr" Then Lang_ItemMatchWholeWord = "Mots entiers"
        If ActivLang = "it" Then Lang_ItemMatchWholeWord = "Parole intere"
        If ActivLang = "hi" Then Lang_ItemMatchWholeWord = "पूर्ण शब्द"
        If ActivLang = "pl" Then Lang_ItemMatchWholeWord = "Całe wyrazy"
        If ActivLang = "sr" Then Lang_ItemMatchWholeWord = "Целе речи"
        If ActivLang = "es" Then Lang_ItemMatchWholeWord = "Palabras completas"
        If ActivLang = "tr" Then Lang_ItemMatchWholeWord = "Tam kelime"
        If ActivLang = "vi" Then Lang_ItemMatchWholeWord = "Toàn bộ từ"
    End Sub

End Module
