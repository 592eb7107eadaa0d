' Fills message variables with text in the current interface language, one Sub per message. Each
' Sub matches ActivLang against thirteen codes (ru, en, zh-TW, cs, de, fr, it, hi, pl, sr, es, tr
' and vi) and writes the chosen literal into the variable named by the part of its name after Get.
' None of them returns a value, so a caller must run the Sub before reading its variable and run
' it again after ActivLang changes. There is no Case Else anywhere, so for any other code the
' variable keeps whatever it held before. Three of the texts start or end with spaces, which keeps
' words apart when they are joined to other values.
Partial Public Module MessageLang

    ''' <summary>
    ''' Builds a three-line error header. The first line is a title, the second names the Template
    ''' window with the window name wrapped in double quotes through chr(34), and the third starts a
    ''' format item and stops at a trailing space. For en the result is Error ! then In the
    ''' "Template" window of the Revers program, the user has accepted : then - for format followed
    ''' by a space, so a format name appended next stays separated from the last word.
    ''' </summary>
    Sub GetMSGErrorTemplateSelectFormat()
        ' Select Case compares the whole ActivLang string with each code, so a partial code such
        ' as zh matches nothing here and leaves the variable unchanged.
        Select Case ActivLang
            Case "ru" : MSGErrorTemplateSelectFormat = "Ошибка !" & vbCrLf & "В окне " & chr(34) & "Шаблон" & chr(34) & " программы Реверс принято пользователем :" & vbCrLf & "- для формата "
            Case "en" : MSGErrorTemplateSelectFormat = "Error !" & vbCrLf & "In the " & chr(34) & "Template" & chr(34) & " window of the Revers program, the user has accepted :" & vbCrLf & "- for format "
            ' zh-TW is the only code with a region part, and it must appear exactly in that form
            ' to select this text.
            Case "zh-TW" : MSGErrorTemplateSelectFormat = "錯誤 !" & vbCrLf & "在 Revers 程式的 " & chr(34) & "範本" & chr(34) & " 視窗中，使用者已接受 :" & vbCrLf & "- 對於格式 "
            Case "cs" : MSGErrorTemplateSelectFormat = "Chyba !" & vbCrLf & "V okně " & chr(34) & "Šablona" & chr(34) & " programu Revers uživatel přijal :" & vbCrLf & "- pro formát "
            Case "de" : MSGErrorTemplateSelectFormat = "Fehler !" & vbCrLf & "Im Fenster " & chr(34) & "Vorlage" & chr(34) & " des Revers-Programms hat der Benutzer akzeptiert :" & vbCrLf & "- für Format "
            Case "fr" : MSGErrorTemplateSelectFormat = "Erreur !" & vbCrLf & "Dans la fenêtre " & chr(34) & "Modèle" & chr(34) & " du programme Revers, l'utilisateur a accepté :" & vbCrLf & "- pour le format "
            Case "it" : MSGErrorTemplateSelectFormat = "Errore !" & vbCrLf & "Nella finestra " & chr(34) & "Modello" & chr(34) & " del programma Revers, l'utente ha accettato :" & vbCrLf & "- per il formato "
            Case "hi" : MSGErrorTemplateSelectFormat = "त्रुटि !" & vbCrLf & "Revers प्रोग्राम की " & chr(34) & "टेम्पलेट" & chr(34) & " विंडो में, उपयोगकर्ता ने स्वीकार किया है :" & vbCrLf & "- प्रारूप के लिए "
            Case "pl" : MSGErrorTemplateSelectFormat = "Błąd !" & vbCrLf & "W oknie " & chr(34) & "Szablon" & chr(34) & " programu Revers użytkownik zaakceptował :" & vbCrLf & "- dla formatu "
            Case "sr" : MSGErrorTemplateSelectFormat = "Greška !" & vbCrLf & "U prozoru " & chr(34) & "Šablon" & chr(34) & " programa Revers, korisnik je prihvatio :" & vbCrLf & "- za format "
            Case "es" : MSGErrorTemplateSelectFormat = "Error !" & vbCrLf & "En la ventana " & chr(34) & "Plantilla" & chr(34) & " del programa Revers, el usuario ha aceptado :" & vbCrLf & "- para el formato "
            Case "tr" : MSGErrorTemplateSelectFormat = "Hata !" & vbCrLf & "Revers programının " & chr(34) & "Şablon" & chr(34) & " penceresinde, kullanıcı kabul etti :" & vbCrLf & "- format için "
            Case "vi" : MSGErrorTemplateSelectFormat = "Lỗi !" & vbCrLf & "Trong cửa sổ " & chr(34) & "Mẫu" & chr(34) & " của chương trình Revers, người dùng đã chấp nhận :" & vbCrLf & "- cho định dạng "
        End Select
    End Sub

    ''' <summary>
    ''' Sets a short phrase with one space on each side. For en it is " printer specified ", so A
    ''' &amp; MSGUkazanPrinter &amp; B reads A printer specified B, with no extra spacing added by
    ''' the caller.
    ''' </summary>
    Sub GetMSGUkazanPrinter()
        Select Case ActivLang
            ' Every language keeps the same single-space padding at both ends, so changing
            ' ActivLang changes only the words and never the spacing around them.
            Case "ru" : MSGUkazanPrinter = " указан принтер "
            Case "en" : MSGUkazanPrinter = " printer specified "
            Case "zh-TW" : MSGUkazanPrinter = " 已指定印表機 "
            Case "cs" : MSGUkazanPrinter = " zadaná tiskárna "
            Case "de" : MSGUkazanPrinter = " Drucker angegeben "
            Case "fr" : MSGUkazanPrinter = " imprimante spécifiée "
            Case "it" : MSGUkazanPrinter = " stampante specificata "
            Case "hi" : MSGUkazanPrinter = " प्रिंटर निर्दिष्ट "
            Case "pl" : MSGUkazanPrinter = " określona drukarka "
            Case "sr" : MSGUkazanPrinter = " naveden štampač "
            Case "es" : MSGUkazanPrinter = " impresora especificada "
            Case "tr" : MSGUkazanPrinter = " yazıcı belirtildi "
            Case "vi" : MSGUkazanPrinter = " máy in được chỉ định "
        End Select
    End Sub

    ''' <summary>
    ''' Sets another padded phrase, which in every language begins with the local word for and. It
    ''' reads as a continuation of an earlier clause rather than as a message of its own.
    ''' </summary>
    Sub GetMSGUkazanFormatVivoda()
        Select Case ActivLang
            Case "ru" : MSGUkazanFormatVivoda = " и формат вывода "
            ' For en, X & MSGUkazanFormatVivoda & Y reads X and output format Y. The leading and
            ' trailing spaces come from the literal itself.
            Case "en" : MSGUkazanFormatVivoda = " and output format "
            Case "zh-TW" : MSGUkazanFormatVivoda = " 和輸出格式 "
            Case "cs" : MSGUkazanFormatVivoda = " a výstupní formát "
            Case "de" : MSGUkazanFormatVivoda = " und Ausgabeformat "
            Case "fr" : MSGUkazanFormatVivoda = " et format de sortie "
            Case "it" : MSGUkazanFormatVivoda = " e formato di output "
            Case "hi" : MSGUkazanFormatVivoda = " और आउटपुट प्रारूप "
            Case "pl" : MSGUkazanFormatVivoda = " i format wyjściowy "
            Case "sr" : MSGUkazanFormatVivoda = " i izlazni format "
            Case "es" : MSGUkazanFormatVivoda = " y formato de salida "
            Case "tr" : MSGUkazanFormatVivoda = " ve çıktı formatı "
            Case "vi" : MSGUkazanFormatVivoda = " và định dạng đầu ra "
        End Select
    End Sub

    ''' <summary>
    ''' Builds a complete warning rather than a fragment, with no padding at its ends. It has four
    ''' text blocks: a title, the statement that no format is set inside CAD, the need to set an
    ''' output format, and two remedies, which are a default printer in CAD or forcing one through
    ''' the Templates window.
    ''' </summary>
    Sub GetMSGVnutriCADNotFormat()
        Select Case ActivLang
            Case "ru" : MSGVnutriCADNotFormat = "Внимание !!!" & vbCrLf & vbCrLf & "Внутри CAD не установлен формат" & vbCrLf & vbCrLf & "Необходимо установить формат вывода." & vbCrLf & vbCrLf & "Установите в CAD принтер по умолчанию, или принудительно через окно Шаблоны."
            ' Each vbCrLf & vbCrLf pair ends a line and then adds an empty one. Between four
            ' blocks that gives three blank lines, so the en text spans seven lines in total.
            Case "en" : MSGVnutriCADNotFormat = "Attention !!!" & vbCrLf & vbCrLf & "Format not set inside CAD" & vbCrLf & vbCrLf & "It is necessary to set the output format." & vbCrLf & vbCrLf & "Set the default printer in CAD, or force it through the Templates window."
            Case "zh-TW" : MSGVnutriCADNotFormat = "注意 !!!" & vbCrLf & vbCrLf & "CAD 內未設定格式" & vbCrLf & vbCrLf & "必須設定輸出格式。" & vbCrLf & vbCrLf & "在 CAD 中設定預設印表機，或透過範本視窗強制設定。"
            Case "cs" : MSGVnutriCADNotFormat = "Pozor !!!" & vbCrLf & vbCrLf & "Uvnitř CAD není nastaven formát" & vbCrLf & vbCrLf & "Je nutné nastavit výstupní formát." & vbCrLf & vbCrLf & "Nastavte výchozí tiskárnu v CAD, nebo vynutíte přes okno Šablony."
            Case "de" : MSGVnutriCADNotFormat = "Achtung !!!" & vbCrLf & vbCrLf & "In CAD ist kein Format eingestellt" & vbCrLf & vbCrLf & "Es ist notwendig, das Ausgabeformat einzustellen." & vbCrLf & vbCrLf & "Legen Sie den Standarddrucker in CAD fest oder erzwingen Sie ihn über das Vorlagenfenster."
            Case "fr" : MSGVnutriCADNotFormat = "Attention !!!" & vbCrLf & vbCrLf & "Aucun format n'est défini dans CAD" & vbCrLf & vbCrLf & "Il est nécessaire de définir le format de sortie." & vbCrLf & vbCrLf & "Définissez l'imprimante par défaut dans CAD ou forcez-la via la fenêtre Modèles."
            Case "it" : MSGVnutriCADNotFormat = "Attenzione !!!" & vbCrLf & vbCrLf & "Nessun formato impostato all'interno di CAD" & vbCrLf & vbCrLf & "È necessario impostare il formato di output." & vbCrLf & vbCrLf & "Imposta la stampante predefinita in CAD o forzala tramite la finestra Modelli."
            ' The hi text keeps CAD in Latin letters, as every other language here does, so the
            ' product name reads the same in all thirteen versions.
            Case "hi" : MSGVnutriCADNotFormat = "सावधानी !!!" & vbCrLf & vbCrLf & "CAD के अंदर कोई प्रारूप सेट नहीं है" & vbCrLf & vbCrLf & "आउटपुट प्रारूप सेट करना आवश्यक है।" & vbCrLf & vbCrLf & "CAD में डिफ़ॉल्ट प्रिंटर सेट करें, या टेम्पलेट विंडो के माध्यम से बल दें।"
            Case "pl" : MSGVnutriCADNotFormat = "Uwaga !!!" & vbCrLf & vbCrLf & "Wewnątrz CAD nie ustawiono formatu" & vbCrLf & vbCrLf & "Konieczne jest ustawienie formatu wyjściowego." & vbCrLf & vbCrLf & "Ustaw domyślną drukarkę w CAD lub wymuś przez okno Szablony."
            Case "sr" : MSGVnutriCADNotFormat = "Pažnja !!!" & vbCrLf & vbCrLf & "Unutar CAD-a nije postavljen format" & vbCrLf & vbCrLf & "Potrebno je postaviti izlazni format." & vbCrLf & vbCrLf & "Postavite podrazumevani štampač u CAD-u, ili nametnite kroz prozor Šabloni."
            Case "es" : MSGVnutriCADNotFormat = "¡Atención !!!" & vbCrLf & vbCrLf & "No hay formato establecido dentro de CAD" & vbCrLf & vbCrLf & "Es necesario establecer el formato de salida." & vbCrLf & vbCrLf & "Establezca la impresora predeterminada en CAD o fuércese a través de la ventana Plantillas."
            Case "tr" : MSGVnutriCADNotFormat = "Dikkat !!!" & vbCrLf & vbCrLf & "CAD içinde format ayarlanmamış" & vbCrLf & vbCrLf & "Çıktı formatını ayarlamak gerekir." & vbCrLf & vbCrLf & "CAD'de varsayılan yazıcıyı ayarlayın veya Şablonlar penceresi aracılığıyla zorlayın."
            Case "vi" : MSGVnutriCADNotFormat = "Chú ý !!!" & vbCrLf & vbCrLf & "Không có định dạng nào được đặt trong CAD" & vbCrLf & vbCrLf & "Cần đặt định dạng đầu ra." & vbCrLf & vbCrLf & "Đặt máy in mặc định trong CAD hoặc buộc thông qua cửa sổ Mẫu."
        End Select
    End Sub

    ''' <summary>
    ''' Single-line notice with no vbCrLf. In each language it states that when several objects are
    ''' selected, only the first one's parameters will drive the processing.
    ''' </summary>
    Sub GetMSGVibranoNeskolkoObrabotkaPervii()
        Select Case ActivLang
            ' The ru literal is the form the other twelve render, and each Case copies its literal
            ' unchanged into MSGVibranoNeskolkoObrabotkaPervii.
            Case "ru" : MSGVibranoNeskolkoObrabotkaPervii = "Выбрано несколько объектов, обработка будет производится по параметрам первого !"
            Case "en" : MSGVibranoNeskolkoObrabotkaPervii = "Several objects selected, processing will be based on the first one's parameters !"
            Case "zh-TW" : MSGVibranoNeskolkoObrabotkaPervii = "選擇了多個物件，將根據第一個物件的參數進行處理 !"
            Case "cs" : MSGVibranoNeskolkoObrabotkaPervii = "Vybráno několik objektů, zpracování bude probíhat podle parametrů prvního !"
            Case "de" : MSGVibranoNeskolkoObrabotkaPervii = "Mehrere Objekte ausgewählt, die Verarbeitung erfolgt nach den Parametern des ersten !"
            Case "fr" : MSGVibranoNeskolkoObrabotkaPervii = "Plusieurs objets sélectionnés, le traitement sera basé sur les paramètres du premier !"
            Case "it" : MSGVibranoNeskolkoObrabotkaPervii = "Selezionati più oggetti, l'elaborazione sarà basata sui parametri del primo !"
            Case "hi" : MSGVibranoNeskolkoObrabotkaPervii = "कई ऑब्जेक्ट चुने गए, प्रक्रिया पहले के मापदंडों के अनुसार की जाएगी !"
            Case "pl" : MSGVibranoNeskolkoObrabotkaPervii = "Wybrano kilka obiektów, przetwarzanie będzie odbywać się według parametrów pierwszego !"
            Case "sr" : MSGVibranoNeskolkoObrabotkaPervii = "Odabrano nekoliko objekata, obrada će se vršiti po parametrima prvog !"
            Case "es" : MSGVibranoNeskolkoObrabotkaPervii = "Se seleccionaron varios objetos, el procesamiento se realizará según los parámetros del primero !"
            Case "tr" : MSGVibranoNeskolkoObrabotkaPervii = "Birden fazla nesne seçildi, işlem birincinin parametrelerine göre yapılacaktır !"
            Case "vi" : MSGVibranoNeskolkoObrabotkaPervii = "Nhiều đối tượng được chọn, quá trình xử lý sẽ dựa trên tham số của đối tượng đầu tiên !"
        End Select
    End Sub

    ''' <summary>
    ''' Two sentences are kept on one line, separated only by the space after the exclamation mark.
    ''' The first says the filter matched no formats, and the second suggests a different scale or
    ''' line sample, or adjusting the filtering.
    ''' </summary>
    Sub GetMSGFormatiNotFound()
        Select Case ActivLang
            Case "ru" : MSGFormatiNotFound = "По данному фильтру форматы не обнаружены ! Поробуйте выбрать другой масштаб или образец линии или настроить фильтрацию."
            ' For en the assigned text is exactly the literal shown, with no line breaks, so it
            ' shows as one wrapped paragraph wherever it is displayed.
            Case "en" : MSGFormatiNotFound = "No formats found for this filter ! Try selecting a different scale or line sample or adjust the filtering."
            Case "zh-TW" : MSGFormatiNotFound = "在此過濾條件下未找到任何格式 ! 嘗試選擇不同的比例或線條樣本，或調整過濾條件。"
            Case "cs" : MSGFormatiNotFound = "Podle tohoto filtru nebyly nalezeny žádné formáty ! Zkuste vybrat jiné měřítko nebo vzorek čáry nebo upravit filtrování."
            Case "de" : MSGFormatiNotFound = "Für diesen Filter wurden keine Formate gefunden ! Versuchen Sie, einen anderen Maßstab oder Linienmuster auszuwählen oder die Filterung anzupassen."
            Case "fr" : MSGFormatiNotFound = "Aucun format trouvé pour ce filtre ! Essayez de sélectionner une autre échelle ou un autre échantillon de ligne ou ajustez le filtrage."
            Case "it" : MSGFormatiNotFound = "Nessun formato trovato per questo filtro ! Prova a selezionare una scala diversa o un campione di linea o regola il filtraggio."
            Case "hi" : MSGFormatiNotFound = "इस फ़िल्टर के लिए कोई प्रारूप नहीं मिला ! एक अलग स्केल या लाइन नमूना चुनने का प्रयास करें या फ़िल्टरिंग समायोजित करें।"
            Case "pl" : MSGFormatiNotFound = "Nie znaleziono żadnych formatów dla tego filtra ! Spróbuj wybrać inną skalę lub próbkę linii lub dostosuj filtrowanie."
            Case "sr" : MSGFormatiNotFound = "Za ovaj filter nisu pronađeni formati ! Pokušajte da izaberete drugi razmer ili uzorak linije ili prilagodite filtriranje."
            Case "es" : MSGFormatiNotFound = "No se encontraron formatos para este filtro ! Intente seleccionar una escala diferente o una muestra de línea o ajuste el filtrado."
            Case "tr" : MSGFormatiNotFound = "Bu filtre için hiçbir format bulunamadı ! Farklı bir ölçek veya çizgi örneği seçmeyi deneyin veya filtrelemeyi ayarlayın."
            Case "vi" : MSGFormatiNotFound = "Không tìm thấy định dạng nào cho bộ lọc này ! Hãy thử chọn tỷ lệ khác hoặc mẫu đường kẻ hoặc điều chỉnh bộ lọc."
        End Select
    End Sub

    ''' <summary>
    ''' Sets a question that, in all thirteen languages, ends with a space followed by a question
    ''' mark. It fits a prompt that expects a yes or no answer about highlighting the formats just
    ''' created.
    ''' </summary>
    Sub GetMSGVidelitSozdanFormati()
        Select Case ActivLang
            Case "ru" : MSGVidelitSozdanFormati = "Подсветить созданные форматы ?"
            ' The en text is Highlight created formats ? and, like the rest of this Sub, has no
            ' leading space. It stands on its own rather than being appended after another value.
            Case "en" : MSGVidelitSozdanFormati = "Highlight created formats ?"
            Case "zh-TW" : MSGVidelitSozdanFormati = "突出顯示已建立的格式 ?"
            Case "cs" : MSGVidelitSozdanFormati = "Zvýraznit vytvořené formáty ?"
            Case "de" : MSGVidelitSozdanFormati = "Erstellte Formate hervorheben ?"
            Case "fr" : MSGVidelitSozdanFormati = "Surligner les formats créés ?"
            Case "it" : MSGVidelitSozdanFormati = "Evidenziare i formati creati ?"
            Case "hi" : MSGVidelitSozdanFormati = "बनाए गए प्रारूपों को हाइलाइट करें ?"
            Case "pl" : MSGVidelitSozdanFormati = "Podświetlić utworzone formaty ?"
            Case "sr" : MSGVidelitSozdanFormati = "Istaknuti kreirane formate ?"
            Case "es" : MSGVidelitSozdanFormati = "Resaltar los formatos creados ?"
            Case "tr" : MSGVidelitSozdanFormati = "Oluşturulan formatları vurgula ?"
            Case "vi" : MSGVidelitSozdanFormati = "Đánh dấu các định dạng đã tạo ?"
        End Select
    End Sub

End Module
