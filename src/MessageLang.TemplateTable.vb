' Picks the text of five user messages in the active language: a note that data can only be
' inserted into the first three columns, a template compliance check phrase, and three refusals
' for a missing printer, sheet or print style. Each Sub reads the shared language code ActivLang
' and writes one shared message variable instead of returning a value. Before showing a message, a
' caller must run the matching Get Sub, and run it again after ActivLang changes. Otherwise the
' variable still holds text chosen for the earlier language. Every Sub handles the same thirteen
' language codes in the same order.
Partial Public Module MessageLang

    ''' <summary>
    ''' Fills MSGVstavitOnlyStolbec with the notice about the column limit. The number three is
    ''' written into every translation as a word, so changing the limit means editing all thirteen
    ''' strings.
    ''' </summary>
    Public Sub GetMSGVstavitOnlyStolbec()
        ' Select Case runs only the branch whose literal equals ActivLang. For a code outside the
        ' thirteen listed, such as "pt" or "en-US", no branch runs and there is no Case Else. The
        ' variable is then left as it was, with no fallback to English.
        Select Case ActivLang
            Case "ru"
                MSGVstavitOnlyStolbec = "Вставка данных возможна только в первые три столбца"
            Case "en"
                MSGVstavitOnlyStolbec = "Data insertion is possible only in the first three columns"
            ' The code here is "zh-TW", with a hyphen, in the same form as the other codes.
            ' ActivLang must hold exactly this spelling for this Case to match.
            Case "zh-TW"
                MSGVstavitOnlyStolbec = "僅可在前三欄中插入資料"
            Case "cs"
                MSGVstavitOnlyStolbec = "Vkládání dat je možné pouze do prvních tří sloupců"
            Case "de"
                MSGVstavitOnlyStolbec = "Daten können nur in die ersten drei Spalten eingefügt werden"
            Case "fr"
                MSGVstavitOnlyStolbec = "L'insertion de données n'est possible que dans les trois premières colonnes"
            Case "it"
                MSGVstavitOnlyStolbec = "L'inserimento dei dati è possibile solo nelle prime tre colonne"
            Case "hi"
                MSGVstavitOnlyStolbec = "डेटा सम्मिलन केवल पहले तीन कॉलम में संभव है"
            Case "pl"
                MSGVstavitOnlyStolbec = "Wstawianie danych jest możliwe tylko w pierwszych trzech kolumnach"
            Case "sr"
                MSGVstavitOnlyStolbec = "Umetanje podataka je moguće samo u prve tri kolone"
            Case "es"
                MSGVstavitOnlyStolbec = "La inserción de datos solo es posible en las primeras tres columnas"
            Case "tr"
                MSGVstavitOnlyStolbec = "Veri ekleme yalnızca ilk üç sütunda mümkündür"
            Case "vi"
                ' "vi" is the last code handled. A new language needs its own Case added to all
                ' five Subs, or those messages keep their previous text for it.
                MSGVstavitOnlyStolbec = "Chỉ có thể chèn dữ liệu vào ba cột đầu tiên"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGProverkaTemplate with a short noun phrase that has no closing punctuation, unlike
    ''' the other messages here. For example, with ActivLang = "de" it becomes "Überprüfung der
    ''' Vorlagenkonformität", and with "tr" it becomes "Şablon uygunluk kontrolü".
    ''' </summary>
    Public Sub GetMSGProverkaTemplate()
        Select Case ActivLang
            Case "ru"
                MSGProverkaTemplate = "Проверка соответствия шаблонов"
            Case "en"
                MSGProverkaTemplate = "Templates compliance check"
            Case "zh-TW"
                MSGProverkaTemplate = "範本符合性檢查"
            Case "cs"
                MSGProverkaTemplate = "Kontrola shody šablon"
            Case "de"
                MSGProverkaTemplate = "Überprüfung der Vorlagenkonformität"
            Case "fr"
                MSGProverkaTemplate = "Vérification de conformité des modèles"
            Case "it"
                MSGProverkaTemplate = "Verifica conformità modelli"
            Case "hi"
                MSGProverkaTemplate = "टेम्पलेट अनुपालन जाँच"
            Case "pl"
                MSGProverkaTemplate = "Sprawdzenie zgodności szablonów"
            Case "sr"
                MSGProverkaTemplate = "Provera usklađenosti šablona"
            Case "es"
                MSGProverkaTemplate = "Verificación de cumplimiento de plantillas"
            Case "tr"
                MSGProverkaTemplate = "Şablon uygunluk kontrolü"
            Case "vi"
                MSGProverkaTemplate = "Kiểm tra tuân thủ mẫu"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGNotSelectPrinter with a refusal that names only the printer. This Sub and the next
    ''' two differ only in how many missing settings their text lists: the printer; then the printer
    ''' or sheet; then the printer, sheet or print style.
    ''' </summary>
    Public Sub GetMSGNotSelectPrinter()
        Select Case ActivLang
            Case "ru"
                MSGNotSelectPrinter = "Невозможно изменить. НЕ указан Принтер !"
            Case "en"
                MSGNotSelectPrinter = "Cannot change. Printer NOT specified !"
            Case "zh-TW"
                MSGNotSelectPrinter = "無法變更。未指定印表機 !"
            Case "cs"
                MSGNotSelectPrinter = "Nelze změnit. NENÍ zadána tiskárna !"
            Case "de"
                MSGNotSelectPrinter = "Kann nicht geändert werden. Drucker NICHT angegeben !"
            Case "fr"
                MSGNotSelectPrinter = "Impossible de modifier. Imprimante NON spécifiée !"
            Case "it"
                MSGNotSelectPrinter = "Impossibile modificare. Stampante NON specificata !"
            Case "hi"
                MSGNotSelectPrinter = "बदला नहीं जा सकता। प्रिंटर निर्दिष्ट नहीं है !"
            Case "pl"
                MSGNotSelectPrinter = "Nie można zmienić. NIE określono drukarki !"
            Case "sr"
                MSGNotSelectPrinter = "Ne može se promeniti. NIJE naveden štampač !"
            Case "es"
                MSGNotSelectPrinter = "No se puede cambiar. NO se especificó la impresora !"
            Case "tr"
                MSGNotSelectPrinter = "Değiştirilemez. Yazıcı BELİRTİLMEDİ !"
            ' Every refusal in this Sub and the next two ends with a space before "!", and
            ' translations keep the word for "not" in capitals, matching the English and Russian
            ' texts.
            Case "vi"
                MSGNotSelectPrinter = "Không thể thay đổi. Máy in KHÔNG được chỉ định !"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGNotSelectList with the refusal naming printer or sheet. With ActivLang = "fr" it
    ''' becomes "Impossible de modifier. Imprimante ou Feuille NON spécifiée !". With "pl" it
    ''' becomes the Polish text naming drukarki and Arkusza.
    ''' </summary>
    Public Sub GetMSGNotSelectList()
        Select Case ActivLang
            Case "ru"
                MSGNotSelectList = "Невозможно изменить. НЕ указан Принтер или Лист !"
            Case "en"
                MSGNotSelectList = "Cannot change. Printer or Sheet NOT specified !"
            Case "zh-TW"
                MSGNotSelectList = "無法變更。未指定印表機或圖紙 !"
            Case "cs"
                MSGNotSelectList = "Nelze změnit. NENÍ zadána tiskárna nebo List !"
            Case "de"
                MSGNotSelectList = "Kann nicht geändert werden. Drucker oder Blatt NICHT angegeben !"
            Case "fr"
                MSGNotSelectList = "Impossible de modifier. Imprimante ou Feuille NON spécifiée !"
            Case "it"
                MSGNotSelectList = "Impossibile modificare. Stampante o Foglio NON specificato !"
            Case "hi"
                MSGNotSelectList = "बदला नहीं जा सकता। प्रिंटर या शीट निर्दिष्ट नहीं है !"
            Case "pl"
                MSGNotSelectList = "Nie można zmienić. NIE określono drukarki lub Arkusza !"
            Case "sr"
                MSGNotSelectList = "Ne može se promeniti. NIJE naveden štampač ili List !"
            Case "es"
                MSGNotSelectList = "No se puede cambiar. NO se especificó la impresora o la Hoja !"
            Case "tr"
                MSGNotSelectList = "Değiştirilemez. Yazıcı veya Sayfa BELİRTİLMEDİ !"
            Case "vi"
                MSGNotSelectList = "Không thể thay đổi. Máy in hoặc Trang KHÔNG được chỉ định !"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGNotSelectStilList with the widest refusal, naming printer, sheet and print style
    ''' together. Several translations join the three items with commas and one final "or" instead
    ''' of repeating "or" as the English text does.
    ''' </summary>
    Public Sub GetMSGNotSelectStilList()
        Select Case ActivLang
            Case "ru"
                MSGNotSelectStilList = "Невозможно изменить. НЕ указан Принтер или Лист или Стиль печати !"
            Case "en"
                MSGNotSelectStilList = "Cannot change. Printer or Sheet or Print Style NOT specified !"
            Case "zh-TW"
                MSGNotSelectStilList = "無法變更。未指定印表機、圖紙或列印樣式 !"
            Case "cs"
                MSGNotSelectStilList = "Nelze změnit. NENÍ zadána tiskárna, List nebo Styl tisku !"
            Case "de"
                MSGNotSelectStilList = "Kann nicht geändert werden. Drucker oder Blatt oder Druckstil NICHT angegeben !"
            Case "fr"
                MSGNotSelectStilList = "Impossible de modifier. Imprimante ou Feuille ou Style d'impression NON spécifié !"
            Case "it"
                MSGNotSelectStilList = "Impossibile modificare. Stampante o Foglio o Stile di stampa NON specificato !"
            Case "hi"
                MSGNotSelectStilList = "बदला नहीं जा सकता। प्रिंटर, शीट या प्रिंट शैली निर्दिष्ट नहीं है !"
            Case "pl"
                MSGNotSelectStilList = "Nie można zmienić. NIE określono drukarki, Arkusza lub Stylu drukowania !"
            Case "sr"
                MSGNotSelectStilList = "Ne može se promeniti. NIJE naveden štampač, List ili Stil štampanja !"
            Case "es"
                MSGNotSelectStilList = "No se puede cambiar. NO se especificó la impresora, Hoja o Estilo de impresión !"
            Case "tr"
                MSGNotSelectStilList = "Değiştirilemez. Yazıcı, Sayfa veya Yazdırma Stili BELİRTİLMEDİ !"
            Case "vi"
                ' With ActivLang = "vi" this is the last assignment reached. When the code matches
                ' none of the thirteen, the Sub exits with MSGNotSelectStilList unchanged.
                MSGNotSelectStilList = "Không thể thay đổi. Máy in, Trang hoặc Kiểu in KHÔNG được chỉ định !"
        End Select
    End Sub

End Module
