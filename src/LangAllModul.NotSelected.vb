Partial Public Module LangAllModul


    ''' <summary>
    ''' Sets Lang_NotValidPass from ActivLang and returns at the first matching code. The comparison
    ''' is an exact string match, so a code not in this list, such as "zh" or "pt", assigns nothing.
    ''' The field then keeps whatever it held before, which is Nothing if no listed language has
    ''' ever matched.
    ''' </summary>
    Private Sub GetNotValidPass()
        ' Every line ends with Exit Sub, so at most one assignment runs. The thirteen codes are
        ' all different, so the order of these lines does not change the result.
        If ActivLang = "ru" Then Lang_NotValidPass = "Неверный пароль !" : Exit Sub
        ' In a single-line If, the statement after the colon still belongs to the Then clause, so
        ' Exit Sub runs only when the code matches. A failed comparison simply falls through to
        ' the next line.
        If ActivLang = "en" Then Lang_NotValidPass = "Incorrect password!" : Exit Sub
        ' Only the region-qualified code "zh-TW" is accepted, here and in every other sub of this
        ' module. A plain "zh" falls through every check.
        If ActivLang = "zh-TW" Then Lang_NotValidPass = "密碼不正確！" : Exit Sub
        If ActivLang = "cs" Then Lang_NotValidPass = "Nesprávné heslo!" : Exit Sub
        ' Worked case: with ActivLang = "de", the ru, en, zh-TW and cs tests fail and this one
        ' passes on the fifth comparison. The field gets the German text and the remaining eight
        ' lines are skipped.
        If ActivLang = "de" Then Lang_NotValidPass = "Falsches Passwort!" : Exit Sub
        If ActivLang = "fr" Then Lang_NotValidPass = "Mot de passe incorrect!" : Exit Sub
        If ActivLang = "it" Then Lang_NotValidPass = "Password errata!" : Exit Sub
        ' VB's = operator does not trim strings. Under the default Option Compare Binary it is
        ' also case-sensitive, so "HI" or "hi " would match no line here.
        If ActivLang = "hi" Then Lang_NotValidPass = "गलत पासवर्ड!" : Exit Sub
        If ActivLang = "pl" Then Lang_NotValidPass = "Nieprawidłowe hasło!" : Exit Sub
        ' The sr texts are written in Cyrillic. A Serbian code in any other form, such as one with
        ' a script suffix, is not equal to "sr" and matches nothing.
        If ActivLang = "sr" Then Lang_NotValidPass = "Нетачна лозинка!" : Exit Sub
        If ActivLang = "es" Then Lang_NotValidPass = "¡Contraseña incorrecta!" : Exit Sub
        ' If ActivLang is Nothing, VB's string comparison treats it as an empty string, which
        ' equals none of the codes. The sub then returns without touching the field and raises no
        ' error.
        If ActivLang = "tr" Then Lang_NotValidPass = "Geçersiz şifre!" : Exit Sub
        ' A language added to the program needs a line in every Get sub of this module. Otherwise
        ' those fields stay on their previous language, or stay Nothing.
        If ActivLang = "vi" Then Lang_NotValidPass = "Sai mật khẩu!" : Exit Sub
    End Sub


    ''' <summary>
    ''' Private to LangAllModul, so the field above can only be refreshed from within this module.
    ''' </summary>
    Private Sub GetNotSelectObject()
        ' This sub has the same lookup shape as GetNotValidPass. It reads only ActivLang and
        ' writes only Lang_NotSelectObject, so it must run after ActivLang changes and before the
        ' field is shown. Otherwise the text stays in the earlier language.
        If ActivLang = "ru" Then Lang_NotSelectObject = "Не выбран объект" : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectObject = "No object selected" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectObject = "未選取物件" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectObject = "Není vybrán žádný objekt" : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectObject = "Kein Objekt ausgewählt" : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectObject = "Aucun objet sélectionné" : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectObject = "Nessun oggetto selezionato" : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectObject = "कोई ऑब्जेक्ट चयनित नहीं" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectObject = "Nie wybrano obiektu" : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectObject = "Није изабран објекат" : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectObject = "Ningún objeto seleccionado" : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectObject = "Nesne seçilmedi" : Exit Sub
        ' For "vi", all twelve earlier tests fail first, so this is the thirteenth and last
        ' comparison. An unlisted code also makes thirteen comparisons and then leaves the field
        ' unchanged.
        If ActivLang = "vi" Then Lang_NotSelectObject = "Không có đối tượng nào được chọn" : Exit Sub
    End Sub


    ''' <summary>
    ''' This sub fills Lang_NotSelectFileImport, the message for no file chosen for inserting pages.
    ''' Nothing is returned. The result exists only as the field's new value, so any reader of the
    ''' field sees the text from the most recent matching call.
    ''' </summary>
    Private Sub GetNotSelectFileImport()
        If ActivLang = "ru" Then Lang_NotSelectFileImport = "Не выбран файл для вставки страниц !" : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectFileImport = "No file selected for inserting pages!" : Exit Sub
        ' Each text is a literal assigned exactly as written. No entry in this module contains a
        ' placeholder to fill in, so the field holds the finished message.
        If ActivLang = "zh-TW" Then Lang_NotSelectFileImport = "未選擇要插入頁面的檔案！" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectFileImport = "Není vybrán soubor pro vložení stránek!" : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectFileImport = "Keine Datei zum Einfügen von Seiten ausgewählt!" : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectFileImport = "Aucun fichier sélectionné pour l'insertion de pages!" : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectFileImport = "Nessun file selezionato per l'inserimento delle pagine!" : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectFileImport = "पृष्ठ डालने के लिए कोई फाइल चयनित नहीं है!" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectFileImport = "Nie wybrano pliku do wstawienia stron!" : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectFileImport = "Није изабрана датотека за убацивање страница!" : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectFileImport = "¡No se seleccionó ningún archivo para insertar páginas!" : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectFileImport = "Sayfa eklemek için dosya seçilmedi!" : Exit Sub
        ' Every sub in this module lists the languages in the same order, ru first and vi last. A
        ' missing line is easy to spot when two subs are compared side by side.
        If ActivLang = "vi" Then Lang_NotSelectFileImport = "Chưa chọn file để chèn trang!" : Exit Sub
    End Sub


    ''' <summary>
    ''' Lang_NotSelectObjectFind is not the same message as Lang_NotSelectObject. Its texts say that
    ''' no kind of object was chosen for processing, rather than that no object is selected, so
    ''' their translations are not interchangeable.
    ''' </summary>
    Private Sub GetNotSelectObjectFind()
        If ActivLang = "ru" Then Lang_NotSelectObjectFind = "Не выбрано какие объекты обрабатывать" : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectObjectFind = "It is not selected which objects to process" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectObjectFind = "未選取要處理的物件" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectObjectFind = "Není vybráno, které objekty zpracovat" : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectObjectFind = "Es ist nicht ausgewählt, welche Objekte verarbeitet werden sollen" : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectObjectFind = "Il n'est pas sélectionné quels objets traiter" : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectObjectFind = "Non è selezionato quali oggetti elaborare" : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectObjectFind = "यह चयनित नहीं है कि किन ऑब्जेक्ट को संसाधित करना है" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectObjectFind = "Nie wybrano, które obiekty mają być przetwarzane" : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectObjectFind = "Није изабрано који објекти се обрађују" : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectObjectFind = "No está seleccionado qué objetos procesar" : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectObjectFind = "Hangi nesnelerin işleneceği seçilmemiş" : Exit Sub
        ' As in the other subs, this last line has no Else. An unmatched code ends the sub here
        ' with the field untouched.
        If ActivLang = "vi" Then Lang_NotSelectObjectFind = "Chưa chọn đối tượng nào để xử lý" : Exit Sub
    End Sub


    ''' <summary>
    ''' This sub sets the printer-not-set message. None of the subs has a default branch, so a field
    ''' that must never be Nothing needs ActivLang to hold one of the listed codes before the first
    ''' call.
    ''' </summary>
    Private Sub GetNotZadanPrinter()
        If ActivLang = "ru" Then Lang_NotZadanPrinter = "Не задан принтер" : Exit Sub
        If ActivLang = "en" Then Lang_NotZadanPrinter = "Printer not set" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotZadanPrinter = "未設定印表機" : Exit Sub
        If ActivLang = "cs" Then Lang_NotZadanPrinter = "Není nastavena tiskárna" : Exit Sub
        If ActivLang = "de" Then Lang_NotZadanPrinter = "Drucker nicht eingestellt" : Exit Sub
        If ActivLang = "fr" Then Lang_NotZadanPrinter = "Imprimante non définie" : Exit Sub
        If ActivLang = "it" Then Lang_NotZadanPrinter = "Stampante non impostata" : Exit Sub
        If ActivLang = "hi" Then Lang_NotZadanPrinter = "प्रिंटर सेट नहीं है" : Exit Sub
        If ActivLang = "pl" Then Lang_NotZadanPrinter = "Nie ustawiono drukarki" : Exit Sub
        If ActivLang = "sr" Then Lang_NotZadanPrinter = "Штампач није подешен" : Exit Sub
        If ActivLang = "es" Then Lang_NotZadanPrinter = "Impresora no configurada" : Exit Sub
        If ActivLang = "tr" Then Lang_NotZadanPrinter = "Yazıcı ayarlanmamış" : Exit Sub
        If ActivLang = "vi" Then Lang_NotZadanPrinter = "Chưa đặt máy in" : Exit Sub
    End Sub


    ''' <summary>
    ''' Each text here packs two sentences into one string: the PDF document cannot be opened, and
    ''' therefore PDF files cannot be printed. The field holds both as a single message.
    ''' </summary>
    Private Sub GetNotOpenAcrobatDoc()
        If ActivLang = "ru" Then Lang_NotOpenAcrobatDoc = "Не могу окрыть документ PDF. Печать файлов в формате PDF невозможны!" : Exit Sub
        If ActivLang = "en" Then Lang_NotOpenAcrobatDoc = "I can't open a PDF document. Printing PDF files is not possible!" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotOpenAcrobatDoc = "無法開啟PDF文件。無法列印PDF檔案！" : Exit Sub
        If ActivLang = "cs" Then Lang_NotOpenAcrobatDoc = "Nemohu otevřít dokument PDF. Tisk PDF souborů není možný!" : Exit Sub
        If ActivLang = "de" Then Lang_NotOpenAcrobatDoc = "Kann PDF-Dokument nicht öffnen. Druck von PDF-Dateien nicht möglich!" : Exit Sub
        If ActivLang = "fr" Then Lang_NotOpenAcrobatDoc = "Je ne peux pas ouvrir un document PDF. L'impression des fichiers PDF n'est pas possible!" : Exit Sub
        If ActivLang = "it" Then Lang_NotOpenAcrobatDoc = "Non posso aprire un documento PDF. La stampa di file PDF non è possibile!" : Exit Sub
        ' The token PDF stays in Latin letters in every language, including the Hindi, Serbian and
        ' Chinese entries.
        If ActivLang = "hi" Then Lang_NotOpenAcrobatDoc = "PDF दस्तावेज़ नहीं खोल सकता। PDF फाइलों का मुद्रण संभव नहीं है!" : Exit Sub
        If ActivLang = "pl" Then Lang_NotOpenAcrobatDoc = "Nie mogę otworzyć dokumentu PDF. Drukowanie plików PDF nie jest możliwe!" : Exit Sub
        If ActivLang = "sr" Then Lang_NotOpenAcrobatDoc = "Не могу да отворим PDF документ. Штампање PDF датотека није могуће!" : Exit Sub
        If ActivLang = "es" Then Lang_NotOpenAcrobatDoc = "No puedo abrir un documento PDF. ¡No es posible imprimir archivos PDF!" : Exit Sub
        If ActivLang = "tr" Then Lang_NotOpenAcrobatDoc = "PDF belgesi açılamıyor. PDF dosyalarının yazdırılması mümkün değil!" : Exit Sub
        If ActivLang = "vi" Then Lang_NotOpenAcrobatDoc = "Không thể mở tài liệu PDF. Không thể in file PDF!" : Exit Sub
    End Sub


    ''' <summary>
    ''' These texts say only that disabling is not recommended and name nothing being disabled. A
    ''' translation for a new language has to keep the same open form to match the others.
    ''' </summary>
    Private Sub GetNeRekomenduetcaOff()
        If ActivLang = "ru" Then Lang_NeRekomenduetcaOff = "Не рекомендуется отключать" : Exit Sub
        If ActivLang = "en" Then Lang_NeRekomenduetcaOff = "It is not recommended to disable" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NeRekomenduetcaOff = "不建議停用" : Exit Sub
        If ActivLang = "cs" Then Lang_NeRekomenduetcaOff = "Nedoporučuje se vypínat" : Exit Sub
        If ActivLang = "de" Then Lang_NeRekomenduetcaOff = "Es wird nicht empfohlen, dies zu deaktivieren" : Exit Sub
        If ActivLang = "fr" Then Lang_NeRekomenduetcaOff = "Il n'est pas recommandé de désactiver" : Exit Sub
        If ActivLang = "it" Then Lang_NeRekomenduetcaOff = "Non è consigliabile disabilitare" : Exit Sub
        If ActivLang = "hi" Then Lang_NeRekomenduetcaOff = "अक्षम करने की अनुशंसा नहीं की जाती" : Exit Sub
        If ActivLang = "pl" Then Lang_NeRekomenduetcaOff = "Nie zaleca się wyłączania" : Exit Sub
        If ActivLang = "sr" Then Lang_NeRekomenduetcaOff = "Не препоручује се искључивање" : Exit Sub
        If ActivLang = "es" Then Lang_NeRekomenduetcaOff = "No se recomienda deshabilitar" : Exit Sub
        If ActivLang = "tr" Then Lang_NeRekomenduetcaOff = "Devre dışı bırakılması önerilmez" : Exit Sub
        If ActivLang = "vi" Then Lang_NeRekomenduetcaOff = "Không khuyến nghị tắt" : Exit Sub
    End Sub


    ''' <summary>
    ''' Every text in this sub ends with a sentence-ending mark. That is a period in most languages,
    ''' 。 in zh-TW and । in hi, unlike the bare phrases in several subs above.
    ''' </summary>
    Private Sub GetNotSelectActiveFile()
        If ActivLang = "ru" Then Lang_NotSelectActiveFile = "Не указан Активный файл." : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectActiveFile = "Active file not specified." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectActiveFile = "未指定作用中檔案。" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectActiveFile = "Aktivní soubor není zadán." : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectActiveFile = "Aktive Datei nicht angegeben." : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectActiveFile = "Fichier actif non spécifié." : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectActiveFile = "File attivo non specificato." : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectActiveFile = "सक्रिय फाइल निर्दिष्ट नहीं है।" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectActiveFile = "Nie określono aktywnego pliku." : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectActiveFile = "Активна датотека није наведена." : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectActiveFile = "Archivo activo no especificado." : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectActiveFile = "Aktif dosya belirtilmemiş." : Exit Sub
        If ActivLang = "vi" Then Lang_NotSelectActiveFile = "Chưa chỉ định file đang hoạt động." : Exit Sub
    End Sub


    ''' <summary>
    ''' There is no fallback to English. With ActivLang = "ja", all thirteen tests fail and
    ''' Lang_NotSelectShablonLayout keeps whatever text it held before, or stays Nothing.
    ''' </summary>
    Private Sub GetNotSelectShablonLayout()
        If ActivLang = "ru" Then Lang_NotSelectShablonLayout = "Не указан шаблон вкладки Layout." : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectShablonLayout = "The Layout tab template is not specified." : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectShablonLayout = "未指定配置標籤範本。" : Exit Sub
        ' This text and its neighbours keep the Layout tab wording separate from the print-area
        ' wording in the next sub. The two fields are assigned independently, so updating one
        ' leaves the other as it was.
        If ActivLang = "cs" Then Lang_NotSelectShablonLayout = "Šablona karty rozvržení není zadána." : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectShablonLayout = "Die Layout-Registerkarten-Vorlage ist nicht angegeben." : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectShablonLayout = "Le modèle d'onglet de présentation n'est pas spécifié." : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectShablonLayout = "Il modello di scheda Layout non è specificato." : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectShablonLayout = "लेआउट टैब टेम्पलेट निर्दिष्ट नहीं है।" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectShablonLayout = "Nie określono szablonu karty układu." : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectShablonLayout = "Шаблон картице распореда није наведен." : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectShablonLayout = "No se especificó la plantilla de pestaña de presentación." : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectShablonLayout = "Düzen sekmesi şablonu belirtilmemiş." : Exit Sub
        If ActivLang = "vi" Then Lang_NotSelectShablonLayout = "Chưa chỉ định mẫu thẻ Bố cục." : Exit Sub
    End Sub


    ''' <summary>
    ''' This is the last sub of the module, and it follows the same pattern. A new message needs its
    ''' own sub with one line per language in the same order, and its field is filled only once that
    ''' sub is called.
    ''' </summary>
    Private Sub GetNotSelectPrintArea()
        If ActivLang = "ru" Then Lang_NotSelectPrintArea = "Не указана область печати" : Exit Sub
        If ActivLang = "en" Then Lang_NotSelectPrintArea = "Print area not specified" : Exit Sub
        If ActivLang = "zh-TW" Then Lang_NotSelectPrintArea = "未選取列印區域" : Exit Sub
        If ActivLang = "cs" Then Lang_NotSelectPrintArea = "Není vybrána oblast tisku" : Exit Sub
        If ActivLang = "de" Then Lang_NotSelectPrintArea = "Druckbereich nicht ausgewählt" : Exit Sub
        If ActivLang = "fr" Then Lang_NotSelectPrintArea = "Zone d'impression non sélectionnée" : Exit Sub
        If ActivLang = "it" Then Lang_NotSelectPrintArea = "Area di stampa non selezionata" : Exit Sub
        If ActivLang = "hi" Then Lang_NotSelectPrintArea = "मुद्रण क्षेत्र चयनित नहीं" : Exit Sub
        If ActivLang = "pl" Then Lang_NotSelectPrintArea = "Nie wybrano obszaru drukowania" : Exit Sub
        If ActivLang = "sr" Then Lang_NotSelectPrintArea = "Област за штампу није изабрана" : Exit Sub
        If ActivLang = "es" Then Lang_NotSelectPrintArea = "Área de impresión no seleccionada" : Exit Sub
        If ActivLang = "tr" Then Lang_NotSelectPrintArea = "Yazdırma alanı seçilmedi" : Exit Sub
        ' This vi line is the final check of the file. Like every other line, it is reached only
        ' after all earlier codes have failed to match.
        If ActivLang = "vi" Then Lang_NotSelectPrintArea = "Chưa chọn vùng in" : Exit Sub
    End Sub


End Module
