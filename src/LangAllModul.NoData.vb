Partial Public Module LangAllModul
    ''' <summary>
    ''' Every Get sub in this module follows the same pattern. It compares ActivLang with thirteen
    ''' fixed codes, assigns the matching text and leaves at the first hit. A code that is not
    ''' listed assigns nothing, so the field keeps the text of the previous language, or stays
    ''' Nothing if no listed code was ever seen.
    ''' </summary>
    Private Sub GetCADNotConnect()
        ' The codes are distinct, so the order of these lines changes only how many comparisons
        ' run, never which text is picked. A new language needs one line in every Get sub; a sub
        ' without it leaves that message in the old language.
        If ActivLang = "ru" Then Lang_CADNotConnect = "Невозможно открыть и подключиться к CAD программе !" : Exit Sub
        ' The test for "en" comes second. If ActivLang is "en", the "ru" test fails, this line
        ' assigns the English text, and Exit Sub skips the remaining eleven comparisons.
        If ActivLang = "en" Then Lang_CADNotConnect = "Unable to open and connect to CAD program!" : Exit Sub
        ' Only the full tag "zh-TW" matches here. "zh" or "zh-CN" fall through every line and
        ' assign nothing.
        If ActivLang = "zh-TW" Then Lang_CADNotConnect = "無法開啟並連接CAD程式！" : Exit Sub
        ' Each code is compared as a whole string, so a region-tagged value such as "cs-CZ" does
        ' not match "cs" and falls through to the end of the sub.
        If ActivLang = "cs" Then Lang_CADNotConnect = "Nelze otevřít a připojit k CAD programu!" : Exit Sub
        If ActivLang = "de" Then Lang_CADNotConnect = "Kann CAD-Programm nicht öffnen und verbinden!" : Exit Sub
        If ActivLang = "fr" Then Lang_CADNotConnect = "Impossible d'ouvrir et de se connecter au programme CAD!" : Exit Sub
        If ActivLang = "it" Then Lang_CADNotConnect = "Impossibile aprire e connettersi al programma CAD!" : Exit Sub
        ' The Devanagari text is held as an ordinary String and passes through VB unchanged. The
        ' source file must be saved in an encoding that keeps these characters, or the assigned
        ' text is corrupted before the program ever runs.
        If ActivLang = "hi" Then Lang_CADNotConnect = "CAD प्रोग्राम खोलने और कनेक्ट करने में असमर्थ!" : Exit Sub
        If ActivLang = "pl" Then Lang_CADNotConnect = "Nie można otworzyć i połączyć z programem CAD!" : Exit Sub
        ' The Serbian text is in Cyrillic and only the bare "sr" code selects it. A script-tagged
        ' value like "sr-Latn" matches nothing here and leaves the field unchanged.
        If ActivLang = "sr" Then Lang_CADNotConnect = "Није могуће отворити и повезати се са CAD програмом!" : Exit Sub
        If ActivLang = "es" Then Lang_CADNotConnect = "¡No se puede abrir y conectar con el programa CAD!" : Exit Sub
        If ActivLang = "tr" Then Lang_CADNotConnect = "CAD programı açılamıyor ve bağlanılamıyor!" : Exit Sub
        ' "vi" is tested last, so selecting it costs all thirteen comparisons. Any code after it
        ' in the list would cost one more, with no change in which text is picked.
        If ActivLang = "vi" Then Lang_CADNotConnect = "Không thể mở và kết nối với chương trình CAD!" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_Unknown. Each Get sub refreshes exactly one field, so switching the
    ''' language updates a message only if its own sub runs again after ActivLang changes. Being
    ''' Private, the sub can be reached only from inside LangAllModul, including its other partial
    ''' files.
    ''' </summary>
    Private Sub GetUnknown()
        ' The tests use VB's = on strings, so case sensitivity follows the Option Compare setting
        ' in effect. Under the default Binary setting, "RU" or "Ru" would not match this line.
        If ActivLang = "ru" Then Lang_Unknown = "Неизвестный" : Exit Sub
        If ActivLang = "en" Then Lang_Unknown = "Unknown" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_Unknown = "未知" : Exit Sub
        If ActivLang = "cs" Then Lang_Unknown = "Neznámý" : Exit Sub
        If ActivLang = "de" Then Lang_Unknown = "Unbekannt" : Exit Sub
        If ActivLang = "fr" Then Lang_Unknown = "Inconnu" : Exit Sub
        If ActivLang = "it" Then Lang_Unknown = "Sconosciuto" : Exit Sub
        If ActivLang = "hi" Then Lang_Unknown = "अज्ञात" : Exit Sub
        If ActivLang = "pl" Then Lang_Unknown = "Nieznany" : Exit Sub
        If ActivLang = "sr" Then Lang_Unknown = "Непознато" : Exit Sub
        If ActivLang = "es" Then Lang_Unknown = "Desconocido" : Exit Sub
        If ActivLang = "tr" Then Lang_Unknown = "Bilinmiyor" : Exit Sub
        ' The Vietnamese text contains spaces and diacritics; it is a single String literal and is
        ' assigned whole.
        If ActivLang = "vi" Then Lang_Unknown = "Không xác định" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_ContinuousVertical, one of three layout captions filled by adjacent subs.
    ''' The other two are the horizontal and spread captions below, and each keeps its own copy of
    ''' the thirteen codes.
    ''' </summary>
    Private Sub GetContinuousVertical()
        If ActivLang = "ru" Then Lang_ContinuousVertical = "Непрерывная вертикальная" : Exit Sub
        If ActivLang = "en" Then Lang_ContinuousVertical = "Continuous Vertical" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ContinuousVertical = "連續垂直" : Exit Sub
        If ActivLang = "cs" Then Lang_ContinuousVertical = "Svislé souvislé" : Exit Sub
        If ActivLang = "de" Then Lang_ContinuousVertical = "Kontinuierlich vertikal" : Exit Sub
        If ActivLang = "fr" Then Lang_ContinuousVertical = "Continu vertical" : Exit Sub
        If ActivLang = "it" Then Lang_ContinuousVertical = "Continuo verticale" : Exit Sub
        If ActivLang = "hi" Then Lang_ContinuousVertical = "निरंतर ऊर्ध्वाधर" : Exit Sub
        If ActivLang = "pl" Then Lang_ContinuousVertical = "Ciągły pionowy" : Exit Sub
        If ActivLang = "sr" Then Lang_ContinuousVertical = "Континуирано вертикално" : Exit Sub
        If ActivLang = "es" Then Lang_ContinuousVertical = "Continuo vertical" : Exit Sub
        If ActivLang = "tr" Then Lang_ContinuousVertical = "Sürekli dikey" : Exit Sub
        If ActivLang = "vi" Then Lang_ContinuousVertical = "Dọc liên tục" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_ContinuousHorizontal. It mirrors the vertical sub, with the same code order
    ''' and the same first-hit exit.
    ''' </summary>
    Private Sub GetContinuousHorizontal()
        ' Must use the same code list as GetContinuousVertical so both layout names switch
        ' together.
        If ActivLang = "ru" Then Lang_ContinuousHorizontal = "Непрерывная горизонтальная" : Exit Sub
        If ActivLang = "en" Then Lang_ContinuousHorizontal = "Continuous Horizontal" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ContinuousHorizontal = "連續水平" : Exit Sub
        If ActivLang = "cs" Then Lang_ContinuousHorizontal = "Vodorovné souvislé" : Exit Sub
        If ActivLang = "de" Then Lang_ContinuousHorizontal = "Kontinuierlich horizontal" : Exit Sub
        If ActivLang = "fr" Then Lang_ContinuousHorizontal = "Continu horizontal" : Exit Sub
        If ActivLang = "it" Then Lang_ContinuousHorizontal = "Continuo orizzontale" : Exit Sub
        If ActivLang = "hi" Then Lang_ContinuousHorizontal = "निरंतर क्षैतिज" : Exit Sub
        If ActivLang = "pl" Then Lang_ContinuousHorizontal = "Ciągły poziomy" : Exit Sub
        If ActivLang = "sr" Then Lang_ContinuousHorizontal = "Континуирано хоризонтално" : Exit Sub
        If ActivLang = "es" Then Lang_ContinuousHorizontal = "Continuo horizontal" : Exit Sub
        If ActivLang = "tr" Then Lang_ContinuousHorizontal = "Sürekli yatay" : Exit Sub
        ' If a code were dropped from this sub but kept in the vertical one, the two captions
        ' could show different languages after a switch to that code.
        If ActivLang = "vi" Then Lang_ContinuousHorizontal = "Ngang liên tục" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_ContinuousSpread, the third layout caption. It follows the same thirteen
    ''' codes in the same order, so all three captions pick the same language for any listed code.
    ''' </summary>
    Private Sub GetContinuousSpread()
        If ActivLang = "ru" Then Lang_ContinuousSpread = "Непрерывный разворот" : Exit Sub
        If ActivLang = "en" Then Lang_ContinuousSpread = "Continuous Spread" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ContinuousSpread = "連續展開" : Exit Sub
        If ActivLang = "cs" Then Lang_ContinuousSpread = "Souvislé rozložení" : Exit Sub
        ' The German and French texts are longer than in the vertical and horizontal subs. Each
        ' value is a self-contained string, so any length difference is left to whatever displays
        ' the field.
        If ActivLang = "de" Then Lang_ContinuousSpread = "Kontinuierliche Doppelseite" : Exit Sub
        If ActivLang = "fr" Then Lang_ContinuousSpread = "Double page continue" : Exit Sub
        If ActivLang = "it" Then Lang_ContinuousSpread = "Doppia pagina continua" : Exit Sub
        If ActivLang = "hi" Then Lang_ContinuousSpread = "निरंतर द्विपृष्ठ" : Exit Sub
        If ActivLang = "pl" Then Lang_ContinuousSpread = "Ciągły rozkładówka" : Exit Sub
        If ActivLang = "sr" Then Lang_ContinuousSpread = "Континуирани распоред" : Exit Sub
        If ActivLang = "es" Then Lang_ContinuousSpread = "Doble página continua" : Exit Sub
        If ActivLang = "tr" Then Lang_ContinuousSpread = "Sürekli çift sayfa" : Exit Sub
        If ActivLang = "vi" Then Lang_ContinuousSpread = "Trải dài liên tục" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_No, a one-word answer text. Because "en", "it" and "es" all give "No", the
    ''' field's value alone cannot show which of those three codes set it.
    ''' </summary>
    Private Sub GetNo()
        If ActivLang = "ru" Then Lang_No = "Нет" : Exit Sub
        If ActivLang = "en" Then Lang_No = "No" : Exit Sub
        ' The Traditional Chinese answer is a single character, so its length is 1. Code that
        ' measures or pads this field sees widths from 1 up to the longer Latin words such as
        ' "Hayır".
        If ActivLang = "zh-TW" Then Lang_No = "否" : Exit Sub
        If ActivLang = "cs" Then Lang_No = "Ne" : Exit Sub
        If ActivLang = "de" Then Lang_No = "Nein" : Exit Sub
        If ActivLang = "fr" Then Lang_No = "Non" : Exit Sub
        ' Same text as the English and Spanish lines. Equal values do not clash, since each line
        ' is chosen only by its language code.
        If ActivLang = "it" Then Lang_No = "No" : Exit Sub
        If ActivLang = "hi" Then Lang_No = "नहीं" : Exit Sub
        If ActivLang = "pl" Then Lang_No = "Nie" : Exit Sub
        If ActivLang = "sr" Then Lang_No = "Не" : Exit Sub
        If ActivLang = "es" Then Lang_No = "No" : Exit Sub
        ' The Turkish text uses the dotless ı. It is stored as written and compared nowhere here,
        ' so casing rules play no part in this sub.
        If ActivLang = "tr" Then Lang_No = "Hayır" : Exit Sub
        If ActivLang = "vi" Then Lang_No = "Không" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_NotSelectPages. Its value ends in an exclamation mark in every language,
    ''' with Spanish also opening with an inverted mark.
    ''' </summary>
    Private Sub GetNotSelectPages()
        If ActivLang = "ru" Then Lang_NotSelectPages = "Нет выбранных страниц для обработки !" : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectPages = "There are no pages selected for processing!" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectPages = "未選取要處理的頁面！" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectPages = "Nejsou vybrány žádné stránky ke zpracování!" : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectPages = "Keine Seiten zur Verarbeitung ausgewählt!" : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectPages = "Aucune page sélectionnée pour le traitement!" : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectPages = "Nessuna pagina selezionata per l'elaborazione!" : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectPages = "प्रक्रिया के लिए कोई पृष्ठ चयनित नहीं है!" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectPages = "Nie wybrano stron do przetworzenia!" : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectPages = "Ниједна страница није изабрана за обраду!" : Exit Sub
        ' The Spanish message begins with ¡ and ends with !, so the full sentence is the assigned
        ' value. Trimming only the end would leave the opening mark.
        If ActivLang = "es" Then Lang_NotSelectPages = "¡No hay páginas seleccionadas para procesar!" : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectPages = "İşlenecek sayfa seçilmedi!" : Exit Sub
        If ActivLang = "vi" Then Lang_NotSelectPages = "Không có trang nào được chọn để xử lý!" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_NetDannih, a short "no data" phrase. It has no end punctuation in any of
    ''' the thirteen languages, unlike the sentence-style messages around it.
    ''' </summary>
    Private Sub GetNetDannih()
        If ActivLang = "ru" Then Lang_NetDannih = "Нет данных" : Exit Sub
        If ActivLang = "en" Then Lang_NetDannih = "No data" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NetDannih = "無資料" : Exit Sub
        If ActivLang = "cs" Then Lang_NetDannih = "Žádná data" : Exit Sub
        If ActivLang = "de" Then Lang_NetDannih = "Keine Daten" : Exit Sub
        If ActivLang = "fr" Then Lang_NetDannih = "Pas de données" : Exit Sub
        If ActivLang = "it" Then Lang_NetDannih = "Nessun dato" : Exit Sub
        If ActivLang = "hi" Then Lang_NetDannih = "कोई डेटा नहीं" : Exit Sub
        If ActivLang = "pl" Then Lang_NetDannih = "Brak danych" : Exit Sub
        If ActivLang = "sr" Then Lang_NetDannih = "Нема података" : Exit Sub
        If ActivLang = "es" Then Lang_NetDannih = "Sin datos" : Exit Sub
        If ActivLang = "tr" Then Lang_NetDannih = "Veri yok" : Exit Sub
        If ActivLang = "vi" Then Lang_NetDannih = "Không có dữ liệu" : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_NoObjectsToProcess. Every variant ends with a full stop rather than an
    ''' exclamation mark; the Chinese line uses the full-width 。 mark.
    ''' </summary>
    Private Sub GetNoObjectsToProcess()
        If ActivLang = "ru" Then Lang_NoObjectsToProcess = "Нет объектов для обработки." : Exit Sub
        If ActivLang = "en" Then Lang_NoObjectsToProcess = "No objects to process." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NoObjectsToProcess = "沒有物件可處理。" : Exit Sub
        If ActivLang = "cs" Then Lang_NoObjectsToProcess = "Nejsou žádné objekty ke zpracování." : Exit Sub
        If ActivLang = "de" Then Lang_NoObjectsToProcess = "Keine Objekte zur Verarbeitung." : Exit Sub
        If ActivLang = "fr" Then Lang_NoObjectsToProcess = "Aucun objet à traiter." : Exit Sub
        If ActivLang = "it" Then Lang_NoObjectsToProcess = "Nessun oggetto da elaborare." : Exit Sub
        ' The Hindi line ends with the danda । as its sentence mark, matching the full stop used
        ' by the other languages in this sub.
        If ActivLang = "hi" Then Lang_NoObjectsToProcess = "प्रक्रिया करने के लिए कोई ऑब्जेक्ट नहीं है।" : Exit Sub
        If ActivLang = "pl" Then Lang_NoObjectsToProcess = "Brak obiektów do przetworzenia." : Exit Sub
        If ActivLang = "sr" Then Lang_NoObjectsToProcess = "Нема објеката за обраду." : Exit Sub
        If ActivLang = "es" Then Lang_NoObjectsToProcess = "No hay objetos para procesar." : Exit Sub
        If ActivLang = "tr" Then Lang_NoObjectsToProcess = "İşlenecek nesne yok." : Exit Sub
        If ActivLang = "vi" Then Lang_NoObjectsToProcess = "Không có đối tượng để xử lý." : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_CadNotOpenDrawing. The text announces that the program stops, but this sub
    ''' does nothing beyond the assignment; any stopping has to happen where the text is used.
    ''' </summary>
    Private Sub GetCadNotOpenDrawing()
        ' The space before the exclamation mark is part of the Russian text only; the other
        ' languages put the mark directly after the word.
        If ActivLang = "ru" Then Lang_CadNotOpenDrawing = "Нет открытого чертежа ! Остановка программы." : Exit Sub
        If ActivLang = "en" Then Lang_CadNotOpenDrawing = "No open drawing! Program stop." : Exit Sub
        ' The Chinese message uses the full-width ！ and 。 marks with no spaces between its two
        ' sentences. The Latin-script lines separate their sentences with a space.
        If ActivLang = "zh-TW" Then Lang_CadNotOpenDrawing = "未開啟圖面！程式停止。" : Exit Sub
        If ActivLang = "cs" Then Lang_CadNotOpenDrawing = "Není otevřen výkres! Program zastaven." : Exit Sub
        If ActivLang = "de" Then Lang_CadNotOpenDrawing = "Keine Zeichnung geöffnet! Programm stoppt." : Exit Sub
        If ActivLang = "fr" Then Lang_CadNotOpenDrawing = "Aucun dessin ouvert! Arrêt du programme." : Exit Sub
        If ActivLang = "it" Then Lang_CadNotOpenDrawing = "Nessun disegno aperto! Programma arrestato." : Exit Sub
        If ActivLang = "hi" Then Lang_CadNotOpenDrawing = "कोई ड्राइंग खुली नहीं! प्रोग्राम बंद हो रहा है।" : Exit Sub
        If ActivLang = "pl" Then Lang_CadNotOpenDrawing = "Brak otwartego rysunku! Program zatrzymany." : Exit Sub
        If ActivLang = "sr" Then Lang_CadNotOpenDrawing = "Ниједан цртеж није отворен! Програм се зауставља." : Exit Sub
        If ActivLang = "es" Then Lang_CadNotOpenDrawing = "¡Ningún dibujo abierto! Programa detenido." : Exit Sub
        If ActivLang = "tr" Then Lang_CadNotOpenDrawing = "Açık çizim yok! Program durduruluyor." : Exit Sub
        If ActivLang = "vi" Then Lang_CadNotOpenDrawing = "Không có bản vẽ nào mở! Chương trình dừng lại." : Exit Sub
    End Sub

    ''' <summary>
    ''' Writes only Lang_NetParametr, a short phrase with no end punctuation. It follows the same
    ''' thirteen codes as every other sub here, so a code added elsewhere must be added here as
    ''' well.
    ''' </summary>
    Private Sub GetNetParametr()
        If ActivLang = "ru" Then Lang_NetParametr = "Нет параметра" : Exit Sub
        If ActivLang = "en" Then Lang_NetParametr = "No parameter" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NetParametr = "無參數" : Exit Sub
        If ActivLang = "cs" Then Lang_NetParametr = "Žádný parametr" : Exit Sub
        If ActivLang = "de" Then Lang_NetParametr = "Kein Parameter" : Exit Sub
        If ActivLang = "fr" Then Lang_NetParametr = "Aucun paramètre" : Exit Sub
        If ActivLang = "it" Then Lang_NetParametr = "Nessun parametro" : Exit Sub
        If ActivLang = "hi" Then Lang_NetParametr = "कोई पैरामीटर नहीं" : Exit Sub
        If ActivLang = "pl" Then Lang_NetParametr = "Brak parametru" : Exit Sub
        If ActivLang = "sr" Then Lang_NetParametr = "Нема параметра" : Exit Sub
        If ActivLang = "es" Then Lang_NetParametr = "Sin parámetro" : Exit Sub
        If ActivLang = "tr" Then Lang_NetParametr = "Parametre yok" : Exit Sub
        ' For "vi" this is the only line that assigns. For any other unlisted code, control
        ' reaches End Sub with Lang_NetParametr left as it was.
        If ActivLang = "vi" Then Lang_NetParametr = "Không có thông số" : Exit Sub
    End Sub

End Module
