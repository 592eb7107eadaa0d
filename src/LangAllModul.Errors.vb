Partial Public Module LangAllModul

    ''' <summary>
    ''' Reads ActivLang at the moment of the call, so the text does not follow a later change of
    ''' ActivLang unless this sub runs again. If ActivLang matches none of the thirteen codes, no
    ''' line assigns and the field keeps its previous value, which may be Nothing.
    ''' </summary>
    Private Sub GetOpenSite()
        ' Codes are compared with =, so a code must be written exactly as in these lines. For
        ' example, a bare "zh" matches nothing because only "zh-TW" is listed. Exit Sub after a
        ' match means at most one assignment per call.
        If ActivLang = "ru" Then Lang_OpenSite = "Открыть сайт программы ?" : Exit Sub
        ' Checks run top to bottom and every code is distinct, so the order only changes how many
        ' comparisons are made: "ru" is found on the first test and "vi" only after thirteen.
        ' Under VB's default Option Compare Binary the test is case-sensitive, so "EN" or "Ru"
        ' would assign nothing.
        If ActivLang = "en" Then Lang_OpenSite = "Open the program website?" : Exit Sub
        ' The zh-TW text ends in a full-width question mark with no space, while the ru text keeps
        ' a space before "?". Punctuation lives inside each string, so it has to be edited per
        ' language rather than by one shared rule.
        If ActivLang = "zh-TW" Then Lang_OpenSite = "開啟程式網站？" : Exit Sub
        If ActivLang = "cs" Then Lang_OpenSite = "Otevřít web programu?" : Exit Sub
        If ActivLang = "de" Then Lang_OpenSite = "Programm-Website öffnen?" : Exit Sub
        If ActivLang = "fr" Then Lang_OpenSite = "Ouvrir le site web du programme ?" : Exit Sub
        If ActivLang = "it" Then Lang_OpenSite = "Aprire il sito web del programma?" : Exit Sub
        ' Devanagari, Han, Cyrillic and Vietnamese letters sit directly in these literals, so the
        ' source file has to stay in a Unicode encoding such as UTF-8, or these texts are lost
        ' when it is compiled.
        If ActivLang = "hi" Then Lang_OpenSite = "प्रोग्राम वेबसाइट खोलें?" : Exit Sub
        If ActivLang = "pl" Then Lang_OpenSite = "Otworzyć stronę internetową programu?" : Exit Sub
        ' The Serbian text is in Cyrillic script. Because only "sr" is tested, a Latin-script
        ' variant would need its own code and its own line in each sub.
        If ActivLang = "sr" Then Lang_OpenSite = "Отворити веб сајт програма?" : Exit Sub
        ' Spanish opens the question with an inverted mark, so this text cannot be built by adding
        ' "?" to a shared phrase.
        If ActivLang = "es" Then Lang_OpenSite = "¿Abrir el sitio web del programa?" : Exit Sub
        If ActivLang = "tr" Then Lang_OpenSite = "Program web sitesi açılsın mı?" : Exit Sub
        ' A new language needs a line like this in every Get sub of the module, otherwise that
        ' message alone is left at its old value.
        If ActivLang = "vi" Then Lang_OpenSite = "Mở trang web chương trình?" : Exit Sub
    End Sub

    ''' <summary>
    ''' Same lookup as GetOpenSite: thirteen exact codes, and no change for any other value.
    ''' </summary>
    Private Sub GetOpenFile()
        ' This is a plain noun phrase with no question mark. The question form of the same idea is
        ' kept apart in GetOpenFileVopros, and the two fields can be changed independently.
        If ActivLang = "ru" Then Lang_OpenFile = "Открытие файла" : Exit Sub
        If ActivLang = "en" Then Lang_OpenFile = "Opening a file" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_OpenFile = "開啟檔案" : Exit Sub
        If ActivLang = "cs" Then Lang_OpenFile = "Otevírání souboru" : Exit Sub
        If ActivLang = "de" Then Lang_OpenFile = "Datei öffnen" : Exit Sub
        If ActivLang = "fr" Then Lang_OpenFile = "Ouverture d'un fichier" : Exit Sub
        If ActivLang = "it" Then Lang_OpenFile = "Apertura file" : Exit Sub
        If ActivLang = "hi" Then Lang_OpenFile = "फाइल खोलना" : Exit Sub
        If ActivLang = "pl" Then Lang_OpenFile = "Otwieranie pliku" : Exit Sub
        If ActivLang = "sr" Then Lang_OpenFile = "Отварање датотеке" : Exit Sub
        If ActivLang = "es" Then Lang_OpenFile = "Abriendo archivo" : Exit Sub
        If ActivLang = "tr" Then Lang_OpenFile = "Dosya açılıyor" : Exit Sub
        ' If ActivLang is Nothing, VB's = on strings does not throw. It matches none of the codes,
        ' and Lang_OpenFile is left as it was.
        If ActivLang = "vi" Then Lang_OpenFile = "Đang mở file" : Exit Sub
    End Sub

    ''' <summary>
    ''' Follows the same thirteen-code lookup and leaves Lang_OpenFileVopros unchanged when nothing
    ''' matches. Each Get sub reads ActivLang and writes only its own field, so these subs can be
    ''' called in any order, or singly after ActivLang changes. A text is only current once its own
    ''' sub has run.
    ''' </summary>
    Private Sub GetOpenFileVopros()
        If ActivLang = "ru" Then Lang_OpenFileVopros = "Открыть файл ?" : Exit Sub
        ' The en, ru and fr texts put a space before the "?" and the others do not, so code that
        ' trims or compares these strings should not assume one layout.
        If ActivLang = "en" Then Lang_OpenFileVopros = "Open file ?" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_OpenFileVopros = "開啟檔案？" : Exit Sub
        If ActivLang = "cs" Then Lang_OpenFileVopros = "Otevřít soubor?" : Exit Sub
        If ActivLang = "de" Then Lang_OpenFileVopros = "Datei öffnen?" : Exit Sub
        If ActivLang = "fr" Then Lang_OpenFileVopros = "Ouvrir le fichier ?" : Exit Sub
        If ActivLang = "it" Then Lang_OpenFileVopros = "Aprire il file?" : Exit Sub
        If ActivLang = "hi" Then Lang_OpenFileVopros = "फाइल खोलें?" : Exit Sub
        If ActivLang = "pl" Then Lang_OpenFileVopros = "Otworzyć plik?" : Exit Sub
        If ActivLang = "sr" Then Lang_OpenFileVopros = "Отворити датотеку?" : Exit Sub
        If ActivLang = "es" Then Lang_OpenFileVopros = "¿Abrir archivo?" : Exit Sub
        If ActivLang = "tr" Then Lang_OpenFileVopros = "Dosya açılsın mı?" : Exit Sub
        If ActivLang = "vi" Then Lang_OpenFileVopros = "Mở file?" : Exit Sub
    End Sub

    ''' <summary>
    ''' A trailing space is present in all thirteen lines, so a new line needs one too, or appended
    ''' text runs into the last word.
    ''' </summary>
    Private Sub GetPrintOtpravleno()
        ' Appended text reads correctly only because of the trailing space: with code "en", "Sent
        ' to print " & "Report1" gives "Sent to print Report1".
        If ActivLang = "ru" Then Lang_PrintOtpravleno = "Отправлено на печать " : Exit Sub
        If ActivLang = "en" Then Lang_PrintOtpravleno = "Sent to print " : Exit Sub
        ' The zh-TW text keeps the trailing space too, although Chinese writes no spaces between
        ' words, so every language behaves the same when text is appended.
        If ActivLang = "zh-TW" Then Lang_PrintOtpravleno = "已傳送列印 " : Exit Sub
        If ActivLang = "cs" Then Lang_PrintOtpravleno = "Odesláno k tisku " : Exit Sub
        If ActivLang = "de" Then Lang_PrintOtpravleno = "Zum Druck gesendet " : Exit Sub
        If ActivLang = "fr" Then Lang_PrintOtpravleno = "Envoyé à l'impression " : Exit Sub
        If ActivLang = "it" Then Lang_PrintOtpravleno = "Inviato per stampa " : Exit Sub
        If ActivLang = "hi" Then Lang_PrintOtpravleno = "मुद्रण के लिए भेजा गया " : Exit Sub
        If ActivLang = "pl" Then Lang_PrintOtpravleno = "Wysłano do druku " : Exit Sub
        If ActivLang = "sr" Then Lang_PrintOtpravleno = "Послато за штампу " : Exit Sub
        If ActivLang = "es" Then Lang_PrintOtpravleno = "Enviado para imprimir " : Exit Sub
        If ActivLang = "tr" Then Lang_PrintOtpravleno = "Yazdırılmak üzere gönderildi " : Exit Sub
        If ActivLang = "vi" Then Lang_PrintOtpravleno = "Đã gửi để in " : Exit Sub
    End Sub

    ''' <summary>
    ''' Same thirteen codes and the same no-match behaviour as the other Get subs. Only the
    ''' punctuation differs from GetPrintOtpravleno.
    ''' </summary>
    Private Sub GetOtpravlenoNaPrinter()
        ' With a colon and no trailing space, appended text follows the colon directly: "Sent to
        ' print:" & "Report1" gives "Sent to print:Report1". Any spacing must therefore come from
        ' the appended text.
        If ActivLang = "ru" Then Lang_OtpravlenoNaPrinter = "Отправлено на печать:" : Exit Sub
        If ActivLang = "en" Then Lang_OtpravlenoNaPrinter = "Sent to print:" : Exit Sub
        ' The zh-TW text uses the full-width colon "：" here and in GetOtpravlenoNaPublish, while
        ' every other language uses the ASCII colon.
        If ActivLang = "zh-TW" Then Lang_OtpravlenoNaPrinter = "已傳送列印：" : Exit Sub
        If ActivLang = "cs" Then Lang_OtpravlenoNaPrinter = "Odesláno k tisku:" : Exit Sub
        If ActivLang = "de" Then Lang_OtpravlenoNaPrinter = "Zum Druck gesendet:" : Exit Sub
        If ActivLang = "fr" Then Lang_OtpravlenoNaPrinter = "Envoyé à l'impression:" : Exit Sub
        If ActivLang = "it" Then Lang_OtpravlenoNaPrinter = "Inviato per stampa:" : Exit Sub
        If ActivLang = "hi" Then Lang_OtpravlenoNaPrinter = "मुद्रण के लिए भेजा गया:" : Exit Sub
        If ActivLang = "pl" Then Lang_OtpravlenoNaPrinter = "Wysłano do druku:" : Exit Sub
        If ActivLang = "sr" Then Lang_OtpravlenoNaPrinter = "Послато за штампу:" : Exit Sub
        If ActivLang = "es" Then Lang_OtpravlenoNaPrinter = "Enviado para imprimir:" : Exit Sub
        If ActivLang = "tr" Then Lang_OtpravlenoNaPrinter = "Yazdırılmak üzere gönderildi:" : Exit Sub
        If ActivLang = "vi" Then Lang_OtpravlenoNaPrinter = "Đã gửi để in:" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the publishing counterpart of Lang_OtpravlenoNaPrinter. It uses the same thirteen codes
    ''' and the same trailing colon, and an unknown code likewise leaves Lang_OtpravlenoNaPublish
    ''' unchanged.
    ''' </summary>
    Private Sub GetOtpravlenoNaPublish()
        If ActivLang = "ru" Then Lang_OtpravlenoNaPublish = "Отправлено на публикацию:" : Exit Sub
        If ActivLang = "en" Then Lang_OtpravlenoNaPublish = "Sent for publishing:" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_OtpravlenoNaPublish = "已傳送進行發佈：" : Exit Sub
        If ActivLang = "cs" Then Lang_OtpravlenoNaPublish = "Odesláno k publikování:" : Exit Sub
        If ActivLang = "de" Then Lang_OtpravlenoNaPublish = "Zur Veröffentlichung gesendet:" : Exit Sub
        If ActivLang = "fr" Then Lang_OtpravlenoNaPublish = "Envoyé pour publication:" : Exit Sub
        If ActivLang = "it" Then Lang_OtpravlenoNaPublish = "Inviato per pubblicazione:" : Exit Sub
        If ActivLang = "hi" Then Lang_OtpravlenoNaPublish = "प्रकाशन के लिए भेजा गया:" : Exit Sub
        If ActivLang = "pl" Then Lang_OtpravlenoNaPublish = "Wysłano do publikowania:" : Exit Sub
        If ActivLang = "sr" Then Lang_OtpravlenoNaPublish = "Послато за објављивање:" : Exit Sub
        If ActivLang = "es" Then Lang_OtpravlenoNaPublish = "Enviado para publicación:" : Exit Sub
        If ActivLang = "tr" Then Lang_OtpravlenoNaPublish = "Yayınlanmak üzere gönderildi:" : Exit Sub
        If ActivLang = "vi" Then Lang_OtpravlenoNaPublish = "Đã gửi để xuất bản:" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets the bare word for an error in the active language, with no punctuation. It can stand
    ''' alone, but any separator must be added where it is joined to other text.
    ''' </summary>
    Private Sub GetErrorText()
        If ActivLang = "ru" Then Lang_ErrorText = "Ошибка" : Exit Sub
        If ActivLang = "en" Then Lang_ErrorText = "Error" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ErrorText = "錯誤" : Exit Sub
        If ActivLang = "cs" Then Lang_ErrorText = "Chyba" : Exit Sub
        If ActivLang = "de" Then Lang_ErrorText = "Fehler" : Exit Sub
        If ActivLang = "fr" Then Lang_ErrorText = "Erreur" : Exit Sub
        If ActivLang = "it" Then Lang_ErrorText = "Errore" : Exit Sub
        If ActivLang = "hi" Then Lang_ErrorText = "त्रुटि" : Exit Sub
        If ActivLang = "pl" Then Lang_ErrorText = "Błąd" : Exit Sub
        If ActivLang = "sr" Then Lang_ErrorText = "Грешка" : Exit Sub
        ' The es and en texts are identical, so the value of Lang_ErrorText alone cannot show
        ' which of those two codes was active.
        If ActivLang = "es" Then Lang_ErrorText = "Error" : Exit Sub
        If ActivLang = "tr" Then Lang_ErrorText = "Hata" : Exit Sub
        If ActivLang = "vi" Then Lang_ErrorText = "Lỗi" : Exit Sub
    End Sub

    ''' <summary>
    ''' Same lookup as GetErrorText, giving a two-word error label. As in the other subs, a code
    ''' outside the thirteen keeps whatever Lang_ErrorData held before, including Nothing if it was
    ''' never set.
    ''' </summary>
    Private Sub GetErrorData()
        If ActivLang = "ru" Then Lang_ErrorData = "Ошибка данных" : Exit Sub
        If ActivLang = "en" Then Lang_ErrorData = "Data error" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ErrorData = "資料錯誤" : Exit Sub
        If ActivLang = "cs" Then Lang_ErrorData = "Chyba dat" : Exit Sub
        If ActivLang = "de" Then Lang_ErrorData = "Datenfehler" : Exit Sub
        If ActivLang = "fr" Then Lang_ErrorData = "Erreur de données" : Exit Sub
        If ActivLang = "it" Then Lang_ErrorData = "Errore dati" : Exit Sub
        If ActivLang = "hi" Then Lang_ErrorData = "डेटा त्रुटि" : Exit Sub
        If ActivLang = "pl" Then Lang_ErrorData = "Błąd danych" : Exit Sub
        If ActivLang = "sr" Then Lang_ErrorData = "Грешка података" : Exit Sub
        If ActivLang = "es" Then Lang_ErrorData = "Error de datos" : Exit Sub
        If ActivLang = "tr" Then Lang_ErrorData = "Veri hatası" : Exit Sub
        If ActivLang = "vi" Then Lang_ErrorData = "Lỗi dữ liệu" : Exit Sub
    End Sub

    ''' <summary>
    ''' Same pattern again for Lang_ErrorCreate. The label has no trailing space or colon, so any
    ''' detail text joined to it needs its own separator.
    ''' </summary>
    Private Sub GetErrorCreate()
        If ActivLang = "ru" Then Lang_ErrorCreate = "Ошибка создания" : Exit Sub
        If ActivLang = "en" Then Lang_ErrorCreate = "Creation error" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ErrorCreate = "建立錯誤" : Exit Sub
        If ActivLang = "cs" Then Lang_ErrorCreate = "Chyba vytvoření" : Exit Sub
        If ActivLang = "de" Then Lang_ErrorCreate = "Erstellungsfehler" : Exit Sub
        If ActivLang = "fr" Then Lang_ErrorCreate = "Erreur de création" : Exit Sub
        If ActivLang = "it" Then Lang_ErrorCreate = "Errore di creazione" : Exit Sub
        If ActivLang = "hi" Then Lang_ErrorCreate = "निर्माण त्रुटि" : Exit Sub
        If ActivLang = "pl" Then Lang_ErrorCreate = "Błąd tworzenia" : Exit Sub
        If ActivLang = "sr" Then Lang_ErrorCreate = "Грешка при креирању" : Exit Sub
        If ActivLang = "es" Then Lang_ErrorCreate = "Error de creación" : Exit Sub
        If ActivLang = "tr" Then Lang_ErrorCreate = "Oluşturma hatası" : Exit Sub
        If ActivLang = "vi" Then Lang_ErrorCreate = "Lỗi tạo" : Exit Sub
    End Sub

    ''' <summary>
    ''' Sets a complete sentence rather than a label, ending in each language's own full stop, so it
    ''' works as a message on its own without appended text.
    ''' </summary>
    Private Sub GetErrorClipboardEmpty()
        ' The ru text puts a full stop after the error word, while the other twelve use a colon.
        If ActivLang = "ru" Then Lang_ErrorClipboardEmpty = "Ошибка. Буфер обмена пуст или содержит несовместимые данные." : Exit Sub
        If ActivLang = "en" Then Lang_ErrorClipboardEmpty = "Error: The clipboard is empty or contains incompatible data." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ErrorClipboardEmpty = "錯誤：剪貼簿為空或包含不相容的資料。" : Exit Sub
        If ActivLang = "cs" Then Lang_ErrorClipboardEmpty = "Chyba: Schránka je prázdná nebo obsahuje nekompatibilní data." : Exit Sub
        If ActivLang = "de" Then Lang_ErrorClipboardEmpty = "Fehler: Die Zwischenablage ist leer oder enthält inkompatible Daten." : Exit Sub
        If ActivLang = "fr" Then Lang_ErrorClipboardEmpty = "Erreur : Le presse-papiers est vide ou contient des données incompatibles." : Exit Sub
        If ActivLang = "it" Then Lang_ErrorClipboardEmpty = "Errore: Gli appunti sono vuoti o contengono dati incompatibili." : Exit Sub
        ' The hi text ends with the danda "।" and the zh-TW text with "。". Each is that script's
        ' sentence-ending mark, used in place of ".".
        If ActivLang = "hi" Then Lang_ErrorClipboardEmpty = "त्रुटि: क्लिपबोर्ड खाली है या असंगत डेटा है।" : Exit Sub
        If ActivLang = "pl" Then Lang_ErrorClipboardEmpty = "Błąd: Schowek jest pusty lub zawiera niezgodne dane." : Exit Sub
        If ActivLang = "sr" Then Lang_ErrorClipboardEmpty = "Грешка: Клипборд је празан или садржи некомпатибилне податке." : Exit Sub
        If ActivLang = "es" Then Lang_ErrorClipboardEmpty = "Error: El portapapeles está vacío o contiene datos incompatibles." : Exit Sub
        If ActivLang = "tr" Then Lang_ErrorClipboardEmpty = "Hata: Pano boş veya uyumsuz veri içeriyor." : Exit Sub
        If ActivLang = "vi" Then Lang_ErrorClipboardEmpty = "Lỗi: Bộ nhớ tạm trống hoặc chứa dữ liệu không tương thích." : Exit Sub
    End Sub

    ''' <summary>
    ''' Same lookup rule as the other subs. A language added here must keep the trailing " - " so
    ''' that appended text stays separated.
    ''' </summary>
    Private Sub GetProfilNotFound()
        ' The ru and en lines use a full stop after the error word, while other messages in this
        ' module use a colon.
        If ActivLang = "ru" Then Lang_ProfilNotFound = "Ошибка. Не найден профиль - " : Exit Sub
        ' With code "en" and a profile name such as "Main" appended, the result is "Error. Profile
        ' not found - Main". The space after the dash is part of the literal.
        If ActivLang = "en" Then Lang_ProfilNotFound = "Error. Profile not found - " : Exit Sub
        If ActivLang = "zh-TW" Then Lang_ProfilNotFound = "錯誤。找不到設定檔 - " : Exit Sub
        If ActivLang = "cs" Then Lang_ProfilNotFound = "Chyba. Profil nenalezen - " : Exit Sub
        If ActivLang = "de" Then Lang_ProfilNotFound = "Fehler. Profil nicht gefunden - " : Exit Sub
        If ActivLang = "fr" Then Lang_ProfilNotFound = "Erreur. Profil non trouvé - " : Exit Sub
        If ActivLang = "it" Then Lang_ProfilNotFound = "Errore. Profilo non trovato - " : Exit Sub
        If ActivLang = "hi" Then Lang_ProfilNotFound = "त्रुटि। प्रोफ़ाइल नहीं मिली - " : Exit Sub
        If ActivLang = "pl" Then Lang_ProfilNotFound = "Błąd. Nie znaleziono profilu - " : Exit Sub
        If ActivLang = "sr" Then Lang_ProfilNotFound = "Грешка. Профил није пронађен - " : Exit Sub
        If ActivLang = "es" Then Lang_ProfilNotFound = "Error. Perfil no encontrado - " : Exit Sub
        If ActivLang = "tr" Then Lang_ProfilNotFound = "Hata. Profil bulunamadı - " : Exit Sub
        ' After this last test the sub reaches End Sub, so the Exit Sub here has the same effect
        ' as falling through. An unmatched code reaches the same point with Lang_ProfilNotFound
        ' untouched.
        If ActivLang = "vi" Then Lang_ProfilNotFound = "Lỗi. Không tìm thấy hồ sơ - " : Exit Sub
    End Sub
End Module
