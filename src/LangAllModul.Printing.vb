' Turns the language code in ActivLang into the text for printing, moving and rotating pages,
' page-scaling modes and a default-font notice, with one private Sub per caption. Each Sub checks
' ActivLang against the same thirteen codes in the same order and writes the matching translation
' into its own Lang_ field. ActivLang is the only input they share, and each Sub changes only its
' own field. The Subs do not depend on each other and can run in any order, but ActivLang must
' already hold its final value, because changing it later does not rewrite fields already set.
' Being Private, they can be called only from code inside LangAllModul.
Partial Public Module LangAllModul
    ''' <summary>
    ''' Sets Lang_MovePagesDownFull. Like every Sub here, it stops at the first code that matches. A
    ''' code that is not one of the thirteen listed leaves the field holding whatever it held
    ''' before, so a caller sees stale text rather than an error.
    ''' </summary>
    Private Sub GetMovePagesDownFull()
        ' Exit Sub after each assignment skips the remaining tests. Because the thirteen codes are
        ' all different, no later line could match anyway, so the early exit saves comparisons but
        ' never changes the result.
        If ActivLang = "ru" Then Lang_MovePagesDownFull = "Переместить страницы в конец файла" : Exit Sub
        If ActivLang = "en" Then Lang_MovePagesDownFull = "Move pages to the end of the file" : Exit Sub
        ' The Chinese entry is keyed by the region-qualified code "zh-TW". A bare "zh" or any
        ' other Chinese region code matches no line and leaves the field unchanged.
        If ActivLang = "zh-TW" Then Lang_MovePagesDownFull = "將頁面移至檔案結尾" : Exit Sub
        If ActivLang = "cs" Then Lang_MovePagesDownFull = "Přesunout stránky na konec souboru" : Exit Sub
        If ActivLang = "de" Then Lang_MovePagesDownFull = "Seiten ans Ende der Datei verschieben" : Exit Sub
        If ActivLang = "fr" Then Lang_MovePagesDownFull = "Déplacer les pages à la fin du fichier" : Exit Sub
        If ActivLang = "it" Then Lang_MovePagesDownFull = "Sposta pagine alla fine del file" : Exit Sub
        If ActivLang = "hi" Then Lang_MovePagesDownFull = "पृष्ठों को फाइल के अंत में ले जाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_MovePagesDownFull = "Przenieś strony na koniec pliku" : Exit Sub
        If ActivLang = "sr" Then Lang_MovePagesDownFull = "Помери странице на крај датотеке" : Exit Sub
        If ActivLang = "es" Then Lang_MovePagesDownFull = "Mover páginas al final del archivo" : Exit Sub
        If ActivLang = "tr" Then Lang_MovePagesDownFull = "Sayfaları dosya sonuna taşı" : Exit Sub
        ' With ActivLang = "vi", all twelve earlier tests fail and this thirteenth one assigns.
        ' There is no final fallback line, so supporting a new code means adding a line to each of
        ' these Subs; otherwise that Sub keeps its previous text for the new code.
        If ActivLang = "vi" Then Lang_MovePagesDownFull = "Di chuyển trang xuống cuối file" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_PrintComplete. Every entry is a full sentence that already ends in its own
    ''' terminator: a Latin full stop, the Chinese "。" or the Hindi "।". Code that appends
    ''' punctuation to this text would therefore double it.
    ''' </summary>
    Private Sub GetPrintComplete()
        If ActivLang = "ru" Then Lang_PrintComplete = "Печать завершена." : Exit Sub
        If ActivLang = "en" Then Lang_PrintComplete = "Printing complete." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PrintComplete = "列印完成。" : Exit Sub
        If ActivLang = "cs" Then Lang_PrintComplete = "Tisk dokončen." : Exit Sub
        If ActivLang = "de" Then Lang_PrintComplete = "Druck abgeschlossen." : Exit Sub
        If ActivLang = "fr" Then Lang_PrintComplete = "Impression terminée." : Exit Sub
        If ActivLang = "it" Then Lang_PrintComplete = "Stampa completata." : Exit Sub
        If ActivLang = "hi" Then Lang_PrintComplete = "मुद्रण पूर्ण हुआ।" : Exit Sub
        If ActivLang = "pl" Then Lang_PrintComplete = "Drukowanie zakończone." : Exit Sub
        If ActivLang = "sr" Then Lang_PrintComplete = "Штампање завршено." : Exit Sub
        If ActivLang = "es" Then Lang_PrintComplete = "Impresión completada." : Exit Sub
        If ActivLang = "tr" Then Lang_PrintComplete = "Yazdırma tamamlandı." : Exit Sub
        If ActivLang = "vi" Then Lang_PrintComplete = "In hoàn tất." : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_PrintNa. Every entry ends with a space followed by three separate dot characters
    ''' rather than a single ellipsis character, so code that trims or matches this suffix has to
    ''' expect exactly that sequence.
    ''' </summary>
    Private Sub GetPrintNa()
        If ActivLang = "ru" Then Lang_PrintNa = "Печать на ..." : Exit Sub
        If ActivLang = "en" Then Lang_PrintNa = "Print on ..." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PrintNa = "列印於 ..." : Exit Sub
        If ActivLang = "cs" Then Lang_PrintNa = "Tisk na ..." : Exit Sub
        If ActivLang = "de" Then Lang_PrintNa = "Druck auf ..." : Exit Sub
        If ActivLang = "fr" Then Lang_PrintNa = "Imprimer sur ..." : Exit Sub
        If ActivLang = "it" Then Lang_PrintNa = "Stampa su ..." : Exit Sub
        If ActivLang = "hi" Then Lang_PrintNa = "पर प्रिंट करें ..." : Exit Sub
        If ActivLang = "pl" Then Lang_PrintNa = "Drukuj na ..." : Exit Sub
        If ActivLang = "sr" Then Lang_PrintNa = "Штампа на ..." : Exit Sub
        If ActivLang = "es" Then Lang_PrintNa = "Imprimir en ..." : Exit Sub
        If ActivLang = "tr" Then Lang_PrintNa = "Yazdır ..." : Exit Sub
        If ActivLang = "vi" Then Lang_PrintNa = "In trên ..." : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_PrintSelectFormatov using the same thirteen-code lookup. For example, with
    ''' ActivLang = "fr" the tests for "ru", "en", "zh-TW", "cs" and "de" fail, and the sixth test
    ''' matches and assigns the French phrase.
    ''' </summary>
    Private Sub GetPrintSelectFormatov()
        If ActivLang = "ru" Then Lang_PrintSelectFormatov = "Печать выбранных форматов" : Exit Sub
        If ActivLang = "en" Then Lang_PrintSelectFormatov = "Printing selected formats" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PrintSelectFormatov = "列印所選格式" : Exit Sub
        If ActivLang = "cs" Then Lang_PrintSelectFormatov = "Tisk vybraných formátů" : Exit Sub
        If ActivLang = "de" Then Lang_PrintSelectFormatov = "Ausgewählte Formate drucken" : Exit Sub
        If ActivLang = "fr" Then Lang_PrintSelectFormatov = "Impression des formats sélectionnés" : Exit Sub
        If ActivLang = "it" Then Lang_PrintSelectFormatov = "Stampa formati selezionati" : Exit Sub
        If ActivLang = "hi" Then Lang_PrintSelectFormatov = "चयनित प्रारूप मुद्रित करें" : Exit Sub
        If ActivLang = "pl" Then Lang_PrintSelectFormatov = "Drukowanie wybranych formatów" : Exit Sub
        If ActivLang = "sr" Then Lang_PrintSelectFormatov = "Штампање изабраних формата" : Exit Sub
        If ActivLang = "es" Then Lang_PrintSelectFormatov = "Imprimir formatos seleccionados" : Exit Sub
        If ActivLang = "tr" Then Lang_PrintSelectFormatov = "Seçilen formatları yazdır" : Exit Sub
        If ActivLang = "vi" Then Lang_PrintSelectFormatov = "In các định dạng đã chọn" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_Printing, the shortest caption in the file. Its length varies widely by language,
    ''' down to the two-letter "In" for "vi", so any control showing it must leave room for the
    ''' longer entries.
    ''' </summary>
    Private Sub GetPrinting()
        If ActivLang = "ru" Then Lang_Printing = "Печатать" : Exit Sub
        If ActivLang = "en" Then Lang_Printing = "Print" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Printing = "列印" : Exit Sub
        If ActivLang = "cs" Then Lang_Printing = "Tisk" : Exit Sub
        If ActivLang = "de" Then Lang_Printing = "Drucken" : Exit Sub
        If ActivLang = "fr" Then Lang_Printing = "Imprimer" : Exit Sub
        If ActivLang = "it" Then Lang_Printing = "Stampa" : Exit Sub
        If ActivLang = "hi" Then Lang_Printing = "प्रिंट करें" : Exit Sub
        If ActivLang = "pl" Then Lang_Printing = "Drukuj" : Exit Sub
        If ActivLang = "sr" Then Lang_Printing = "Штампа" : Exit Sub
        If ActivLang = "es" Then Lang_Printing = "Imprimir" : Exit Sub
        If ActivLang = "tr" Then Lang_Printing = "Yazdır" : Exit Sub
        If ActivLang = "vi" Then Lang_Printing = "In" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_ByHeight, one of three scaling-mode captions together with Lang_FitToPage and
    ''' Lang_ByWidth. All three Subs test the same codes, so for any matched ActivLang the three
    ''' captions come out in one language. For an unmatched code, all three keep their earlier
    ''' values together.
    ''' </summary>
    Private Sub GetByHeight()
        If ActivLang = "ru" Then Lang_ByHeight = "По высоте" : Exit Sub
        If ActivLang = "en" Then Lang_ByHeight = "By Height" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ByHeight = "按高度" : Exit Sub
        If ActivLang = "cs" Then Lang_ByHeight = "Podle výšky" : Exit Sub
        If ActivLang = "de" Then Lang_ByHeight = "Nach Höhe" : Exit Sub
        If ActivLang = "fr" Then Lang_ByHeight = "Par hauteur" : Exit Sub
        If ActivLang = "it" Then Lang_ByHeight = "Per altezza" : Exit Sub
        If ActivLang = "hi" Then Lang_ByHeight = "ऊंचाई से" : Exit Sub
        If ActivLang = "pl" Then Lang_ByHeight = "Według wysokości" : Exit Sub
        If ActivLang = "sr" Then Lang_ByHeight = "По висини" : Exit Sub
        If ActivLang = "es" Then Lang_ByHeight = "Por altura" : Exit Sub
        If ActivLang = "tr" Then Lang_ByHeight = "Yüksekliğe göre" : Exit Sub
        If ActivLang = "vi" Then Lang_ByHeight = "Theo chiều cao" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_BudetISOCPER. The font name ISOCPEUR is kept untranslated and in Latin letters in
    ''' every entry, including the Chinese, Hindi and Serbian Cyrillic ones, so searching this text
    ''' for the font name works in every language listed.
    ''' </summary>
    Private Sub GetBudetISOCPER()
        If ActivLang = "ru" Then Lang_BudetISOCPER = "По умолчанию будет установлен шрифт ISOCPEUR" : Exit Sub
        If ActivLang = "en" Then Lang_BudetISOCPER = "Default font will be ISOCPEUR." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_BudetISOCPER = "預設字型將為ISOCPEUR。" : Exit Sub
        If ActivLang = "cs" Then Lang_BudetISOCPER = "Výchozí písmo bude ISOCPEUR." : Exit Sub
        If ActivLang = "de" Then Lang_BudetISOCPER = "Standardschriftart wird ISOCPEUR sein." : Exit Sub
        If ActivLang = "fr" Then Lang_BudetISOCPER = "La police par défaut sera ISOCPEUR." : Exit Sub
        If ActivLang = "it" Then Lang_BudetISOCPER = "Il carattere predefinito sarà ISOCPEUR." : Exit Sub
        If ActivLang = "hi" Then Lang_BudetISOCPER = "डिफ़ॉल्ट फ़ॉन्ट ISOCPEUR होगा।" : Exit Sub
        If ActivLang = "pl" Then Lang_BudetISOCPER = "Domyślną czcionką będzie ISOCPEUR." : Exit Sub
        If ActivLang = "sr" Then Lang_BudetISOCPER = "Подразумевани фонт ће бити ISOCPEUR." : Exit Sub
        If ActivLang = "es" Then Lang_BudetISOCPER = "La fuente predeterminada será ISOCPEUR." : Exit Sub
        If ActivLang = "tr" Then Lang_BudetISOCPER = "Varsayılan yazı tipi ISOCPEUR olacaktır." : Exit Sub
        If ActivLang = "vi" Then Lang_BudetISOCPER = "Phông chữ mặc định sẽ là ISOCPEUR." : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_PoPerviiSroka. For example, with ActivLang = "pl" the ninth test matches, after
    ''' "ru", "en", "zh-TW", "cs", "de", "fr", "it" and "hi" have failed, and the field receives the
    ''' Polish phrase.
    ''' </summary>
    Private Sub GetPoPerviiSroka()
        If ActivLang = "ru" Then Lang_PoPerviiSroka = "По первой строке" : Exit Sub
        If ActivLang = "en" Then Lang_PoPerviiSroka = "By first line" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_PoPerviiSroka = "按第一行" : Exit Sub
        If ActivLang = "cs" Then Lang_PoPerviiSroka = "Podle prvního řádku" : Exit Sub
        If ActivLang = "de" Then Lang_PoPerviiSroka = "Nach erster Zeile" : Exit Sub
        If ActivLang = "fr" Then Lang_PoPerviiSroka = "Par première ligne" : Exit Sub
        If ActivLang = "it" Then Lang_PoPerviiSroka = "Per prima riga" : Exit Sub
        If ActivLang = "hi" Then Lang_PoPerviiSroka = "पहली पंक्ति से" : Exit Sub
        If ActivLang = "pl" Then Lang_PoPerviiSroka = "Według pierwszego wiersza" : Exit Sub
        If ActivLang = "sr" Then Lang_PoPerviiSroka = "По првом реду" : Exit Sub
        If ActivLang = "es" Then Lang_PoPerviiSroka = "Por primera línea" : Exit Sub
        If ActivLang = "tr" Then Lang_PoPerviiSroka = "İlk satıra göre" : Exit Sub
        If ActivLang = "vi" Then Lang_PoPerviiSroka = "Theo dòng đầu tiên" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_FitToPage, the third scaling-mode caption next to Lang_ByHeight and Lang_ByWidth,
    ''' using the same code order, so all three always change together.
    ''' </summary>
    Private Sub GetFitToPage()
        If ActivLang = "ru" Then Lang_FitToPage = "По размеру страницы" : Exit Sub
        If ActivLang = "en" Then Lang_FitToPage = "Fit to Page" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_FitToPage = "符合頁面" : Exit Sub
        If ActivLang = "cs" Then Lang_FitToPage = "Přizpůsobit stránce" : Exit Sub
        If ActivLang = "de" Then Lang_FitToPage = "An Seite anpassen" : Exit Sub
        If ActivLang = "fr" Then Lang_FitToPage = "Ajuster à la page" : Exit Sub
        If ActivLang = "it" Then Lang_FitToPage = "Adatta alla pagina" : Exit Sub
        If ActivLang = "hi" Then Lang_FitToPage = "पृष्ठ के अनुसार फिट करें" : Exit Sub
        If ActivLang = "pl" Then Lang_FitToPage = "Dopasuj do strony" : Exit Sub
        If ActivLang = "sr" Then Lang_FitToPage = "Прилагоди страници" : Exit Sub
        If ActivLang = "es" Then Lang_FitToPage = "Ajustar a la página" : Exit Sub
        If ActivLang = "tr" Then Lang_FitToPage = "Sayfaya sığdır" : Exit Sub
        If ActivLang = "vi" Then Lang_FitToPage = "Vừa trang" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_ByWidth. Its entries mirror those of Lang_ByHeight word for word apart from the
    ''' dimension, so the two captions read as a matching pair in each language.
    ''' </summary>
    Private Sub GetByWidth()
        If ActivLang = "ru" Then Lang_ByWidth = "По ширине" : Exit Sub
        If ActivLang = "en" Then Lang_ByWidth = "By Width" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ByWidth = "按寬度" : Exit Sub
        If ActivLang = "cs" Then Lang_ByWidth = "Podle šířky" : Exit Sub
        If ActivLang = "de" Then Lang_ByWidth = "Nach Breite" : Exit Sub
        If ActivLang = "fr" Then Lang_ByWidth = "Par largeur" : Exit Sub
        If ActivLang = "it" Then Lang_ByWidth = "Per larghezza" : Exit Sub
        If ActivLang = "hi" Then Lang_ByWidth = "चौड़ाई से" : Exit Sub
        If ActivLang = "pl" Then Lang_ByWidth = "Według szerokości" : Exit Sub
        If ActivLang = "sr" Then Lang_ByWidth = "По ширини" : Exit Sub
        If ActivLang = "es" Then Lang_ByWidth = "Por ancho" : Exit Sub
        If ActivLang = "tr" Then Lang_ByWidth = "Genişliğe göre" : Exit Sub
        If ActivLang = "vi" Then Lang_ByWidth = "Theo chiều rộng" : Exit Sub
    End Sub
    ''' <summary>
    ''' Sets Lang_RotatePagesLevo, the only rotation caption this file assigns. The Serbian entry
    ''' here, as everywhere in the file, is in Cyrillic script, so "sr" selects Cyrillic text and
    ''' never Latin.
    ''' </summary>
    Private Sub GetRotatePagesLevo()
        If ActivLang = "ru" Then Lang_RotatePagesLevo = "Повернуть страницы влево" : Exit Sub
        If ActivLang = "en" Then Lang_RotatePagesLevo = "Rotate pages to the left" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_RotatePagesLevo = "向左旋轉頁面" : Exit Sub
        If ActivLang = "cs" Then Lang_RotatePagesLevo = "Otočit stránky vlevo" : Exit Sub
        If ActivLang = "de" Then Lang_RotatePagesLevo = "Seiten nach links drehen" : Exit Sub
        If ActivLang = "fr" Then Lang_RotatePagesLevo = "Faire pivoter les pages à gauche" : Exit Sub
        If ActivLang = "it" Then Lang_RotatePagesLevo = "Ruota pagine a sinistra" : Exit Sub
        If ActivLang = "hi" Then Lang_RotatePagesLevo = "पृष्ठों को बाईं ओर घुमाएं" : Exit Sub
        If ActivLang = "pl" Then Lang_RotatePagesLevo = "Obróć strony w lewo" : Exit Sub
        If ActivLang = "sr" Then Lang_RotatePagesLevo = "Ротирај странице улево" : Exit Sub
        If ActivLang = "es" Then Lang_RotatePagesLevo = "Girar páginas a la izquierda" : Exit Sub
        If ActivLang = "tr" Then Lang_RotatePagesLevo = "Sayfaları sola döndür" : Exit Sub
        ' This last test is reached only after the twelve codes above have all failed to match. If
        ' "vi" also fails, the Sub ends without assigning, and Lang_RotatePagesLevo keeps its
        ' earlier text.
        If ActivLang = "vi" Then Lang_RotatePagesLevo = "Xoay trang sang trái" : Exit Sub
    End Sub
End Module
