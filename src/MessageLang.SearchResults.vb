' Picks the active-language text for seven messages about format search, printing and the SPDS
' stamp. It does this by switching on ActivLang and storing the result in the MSG value of the
' same name. Each Get sub fills exactly one value and returns nothing. Every sub handles the same
' thirteen language codes in the same order, and none has a Case Else, so an unlisted code leaves
' the value as it was. Callers must run the matching Get sub after ActivLang is set, and again
' after it changes, before reading the value; otherwise they read text from an earlier language.
' The subs share no state with one another, so the order in which they are called does not matter.
Partial Public Module MessageLang

    ''' <summary>
    ''' Fills MSGNotPosibleSozdanFormati with a one-line error saying formats could not be created
    ''' and asking for another scale or sample. Every translation is two sentences and ends with a
    ''' space followed by "!".
    ''' </summary>
    Public Sub GetMSGNotPosibleSozdanFormati()
        ' Select Case compares the whole of ActivLang with each literal, so under Visual Basic's
        ' default binary comparison a value such as "EN" or "en-US" matches nothing, and with no
        ' Case Else the value keeps its previous text.
        Select Case ActivLang
            Case "ru"
                MSGNotPosibleSozdanFormati = "Невозможно создать форматы. Укажите другой масштаб или выберите другой образец !"
            Case "en"
                MSGNotPosibleSozdanFormati = "Unable to create formats. Specify a different scale or select a different sample !"
            ' The Chinese entry is keyed by the region-qualified code "zh-TW", so ActivLang must
            ' hold exactly that form; a bare "zh" falls through every case and leaves the value
            ' unchanged.
            Case "zh-TW"
                ' The "zh-TW" entries keep a space before the closing "!" or "?" like the other
                ' languages, so any check on the text's ending sees the same characters for every
                ' language.
                MSGNotPosibleSozdanFormati = "無法建立格式。指定不同的比例或選擇不同的樣本 !"
            Case "cs"
                MSGNotPosibleSozdanFormati = "Nelze vytvořit formáty. Zadejte jiné měřítko nebo vyberte jiný vzorek !"
            Case "de"
                MSGNotPosibleSozdanFormati = "Formate können nicht erstellt werden. Geben Sie einen anderen Maßstab an oder wählen Sie eine andere Probe !"
            Case "fr"
                MSGNotPosibleSozdanFormati = "Impossible de créer des formats. Spécifiez une autre échelle ou sélectionnez un autre échantillon !"
            Case "it"
                MSGNotPosibleSozdanFormati = "Impossibile creare formati. Specificare una scala diversa o selezionare un campione diverso !"
            Case "hi"
                MSGNotPosibleSozdanFormati = "प्रारूप बनाने में असमर्थ। एक अलग स्केल निर्दिष्ट करें या एक अलग नमूना चुनें !"
            Case "pl"
                MSGNotPosibleSozdanFormati = "Nie można utworzyć formatów. Podaj inną skalę lub wybierz inną próbkę !"
            Case "sr"
                MSGNotPosibleSozdanFormati = "Nije moguće kreirati formate. Navedite drugi razmer ili izaberite drugi uzorak !"
            Case "es"
                MSGNotPosibleSozdanFormati = "No se pueden crear formatos. Especifique una escala diferente o seleccione una muestra diferente !"
            Case "tr"
                MSGNotPosibleSozdanFormati = "Formatlar oluşturulamıyor. Farklı bir ölçek belirtin veya farklı bir örnek seçin !"
            Case "vi"
                MSGNotPosibleSozdanFormati = "Không thể tạo định dạng. Chỉ định tỷ lệ khác hoặc chọn mẫu khác !"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGPoiskLineOnlyNano10 with a notice that searching for formats built from segments
    ''' needs NanoCAD version 10 or later. The sub only sets the text; it checks no version itself.
    ''' </summary>
    Public Sub GetMSGPoiskLineOnlyNano10()
        Select Case ActivLang
            Case "ru"
                ' vbCrLf breaks the notice into two lines. The second line begins with a space and
                ' the whole text ends with one, so when shown, the second line starts one
                ' character in. Every language keeps this same shape.
                MSGPoiskLineOnlyNano10 = "Поиск форматов из отрезков" & vbCrLf & " возможн только в NanoCAD версии 10 и более. "

            Case "en"
                MSGPoiskLineOnlyNano10 = "Search for formats from segments" & vbCrLf & " is only possible in NanoCAD version 10 and higher. "

            Case "zh-TW"
                MSGPoiskLineOnlyNano10 = "從線段搜尋格式" & vbCrLf & " 僅能在 NanoCAD 10 及更高版本中進行。 "

            Case "cs"
                MSGPoiskLineOnlyNano10 = "Vyhledávání formátů z úseček" & vbCrLf & " je možné pouze v NanoCAD verze 10 a vyšší. "

            Case "de"
                MSGPoiskLineOnlyNano10 = "Die Suche nach Formaten aus Segmenten" & vbCrLf & " ist nur in NanoCAD Version 10 und höher möglich. "

            Case "fr"
                MSGPoiskLineOnlyNano10 = "La recherche de formats à partir de segments" & vbCrLf & " n'est possible que dans NanoCAD version 10 et supérieure. "

            Case "it"
                MSGPoiskLineOnlyNano10 = "La ricerca di formati da segmenti" & vbCrLf & " è possibile solo in NanoCAD versione 10 e successive. "

            Case "hi"
                MSGPoiskLineOnlyNano10 = "सेगमेंट से प्रारूपों की खोज" & vbCrLf & " केवल NanoCAD संस्करण 10 और उच्चतर में संभव है। "

            Case "pl"
                MSGPoiskLineOnlyNano10 = "Wyszukiwanie formatów z odcinków" & vbCrLf & " jest możliwe tylko w NanoCAD wersji 10 i nowszej. "

            Case "sr"
                MSGPoiskLineOnlyNano10 = "Pretraga formata iz segmenata" & vbCrLf & " je moguća samo u NanoCAD verziji 10 i novijoj. "

            Case "es"
                MSGPoiskLineOnlyNano10 = "La búsqueda de formatos a partir de segmentos" & vbCrLf & " solo es posible en NanoCAD versión 10 y superiores. "

            Case "tr"
                MSGPoiskLineOnlyNano10 = "Segmentlerden format araması" & vbCrLf & " yalnızca NanoCAD sürüm 10 ve üzerinde mümkündür. "

            Case "vi"
                MSGPoiskLineOnlyNano10 = "Tìm kiếm định dạng từ các đoạn" & vbCrLf & " chỉ có thể thực hiện trong NanoCAD phiên bản 10 trở lên. "
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGPoiskComplete with a completion notice whose last line is an open label for the
    ''' number of formats found. The text stops at "- " with no number, so the count has to be
    ''' concatenated after it.
    ''' </summary>
    Public Sub GetMSGPoiskComplete()
        Select Case ActivLang
            Case "ru"
                ' Two vbCrLf in a row leave an empty line between the completion sentence and the
                ' total line.
                MSGPoiskComplete = "Поиск завершен." & vbCrLf & vbCrLf & "Всего найдено форматов - "
            Case "en"
                ' Example: concatenating a count of 12 to the English text gives "Search
                ' completed.", an empty line, then "Total formats found - 12". Every translation
                ' ends with the same " - ", so the number lands after a dash and a space in any
                ' language.
                MSGPoiskComplete = "Search completed." & vbCrLf & vbCrLf & "Total formats found - "
            Case "zh-TW"
                MSGPoiskComplete = "搜尋完成。" & vbCrLf & vbCrLf & "總共找到的格式 - "
            Case "cs"
                MSGPoiskComplete = "Vyhledávání dokončeno." & vbCrLf & vbCrLf & "Celkem nalezeno formátů - "
            Case "de"
                MSGPoiskComplete = "Suche abgeschlossen." & vbCrLf & vbCrLf & "Insgesamt gefundene Formate - "
            Case "fr"
                MSGPoiskComplete = "Recherche terminée." & vbCrLf & vbCrLf & "Total des formats trouvés - "
            Case "it"
                MSGPoiskComplete = "Ricerca completata." & vbCrLf & vbCrLf & "Totale formati trovati - "
            Case "hi"
                MSGPoiskComplete = "खोज पूरी हुई।" & vbCrLf & vbCrLf & "कुल मिले प्रारूप - "
            Case "pl"
                MSGPoiskComplete = "Wyszukiwanie zakończone." & vbCrLf & vbCrLf & "Znaleziono łącznie formatów - "
            Case "sr"
                MSGPoiskComplete = "Pretraga završena." & vbCrLf & vbCrLf & "Ukupno pronađenih formata - "
            Case "es"
                MSGPoiskComplete = "Búsqueda completada." & vbCrLf & vbCrLf & "Total de formatos encontrados - "
            Case "tr"
                MSGPoiskComplete = "Arama tamamlandı." & vbCrLf & vbCrLf & "Toplam bulunan format - "
            Case "vi"
                MSGPoiskComplete = "Tìm kiếm hoàn tất." & vbCrLf & vbCrLf & "Tổng số định dạng tìm thấy - "
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGClosePrintDoc with a question asking whether the printed documents should be
    ''' closed. The text carries no count or file name, so it reads the same however many documents
    ''' were printed.
    ''' </summary>
    Public Sub GetMSGClosePrintDoc()
        Select Case ActivLang
            Case "ru"
                ' All translations end with a space and then "?", the same spacing this module
                ' uses before "!".
                MSGClosePrintDoc = "Закрыть распечатанные документы ?"
            Case "en"
                MSGClosePrintDoc = "Close printed documents ?"
            Case "zh-TW"
                MSGClosePrintDoc = "關閉已列印的文件 ?"
            Case "cs"
                MSGClosePrintDoc = "Zavřít vytištěné dokumenty ?"
            Case "de"
                MSGClosePrintDoc = "Gedruckte Dokumente schließen ?"
            Case "fr"
                MSGClosePrintDoc = "Fermer les documents imprimés ?"
            Case "it"
                MSGClosePrintDoc = "Chiudere i documenti stampati ?"
            Case "hi"
                MSGClosePrintDoc = "मुद्रित दस्तावेज़ बंद करें ?"
            Case "pl"
                MSGClosePrintDoc = "Zamknąć wydrukowane dokumenty ?"
            Case "sr"
                MSGClosePrintDoc = "Zatvoriti odštampane dokumente ?"
            Case "es"
                MSGClosePrintDoc = "Cerrar documentos impresos ?"
            Case "tr"
                MSGClosePrintDoc = "Yazdırılan belgeler kapatılsın mı ?"
            Case "vi"
                MSGClosePrintDoc = "Đóng tài liệu đã in ?"
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGSPDSnePoklusen with a four-line warning: a heading, then that SPDS GraphiCS is not
    ''' connected, that the SPDS Object Enabler is in use, and that searching for data from the
    ''' stamp is not possible.
    ''' </summary>
    Public Sub GetMSGSPDSnePoklusen()
        Select Case ActivLang
            Case "ru"
                ' Four pieces are joined by three vbCrLf with none at the end, so the warning
                ' forms exactly four lines. Only the Russian text writes the abbreviation in
                ' Cyrillic as "СПДС"; every other language uses "SPDS", and all keep "GraphiCS"
                ' and "Object Enabler" in Latin letters.
                MSGSPDSnePoklusen = "Внимание !" & vbCrLf & "СПДС GraphiCS - НЕ подключен." & vbCrLf & "Вы используете Object Enabler СПДС." & vbCrLf & "Поиск данных из штампа НЕ возможен."
            Case "en"
                MSGSPDSnePoklusen = "Attention !" & vbCrLf & "SPDS GraphiCS - NOT connected." & vbCrLf & "You are using SPDS Object Enabler." & vbCrLf & "Search for data from stamp is NOT possible."
            Case "zh-TW"
                MSGSPDSnePoklusen = "注意 !" & vbCrLf & "SPDS GraphiCS - 未連線。" & vbCrLf & "您正在使用 SPDS Object Enabler。" & vbCrLf & "無法從圖章搜尋資料。"
            Case "cs"
                MSGSPDSnePoklusen = "Pozor !" & vbCrLf & "SPDS GraphiCS - NENÍ připojen." & vbCrLf & "Používáte SPDS Object Enabler." & vbCrLf & "Vyhledávání dat z razítka NENÍ možné."
            Case "de"
                MSGSPDSnePoklusen = "Achtung !" & vbCrLf & "SPDS GraphiCS - NICHT verbunden." & vbCrLf & "Sie verwenden SPDS Object Enabler." & vbCrLf & "Die Suche nach Daten aus dem Stempel ist NICHT möglich."
            Case "fr"
                MSGSPDSnePoklusen = "Attention !" & vbCrLf & "SPDS GraphiCS - PAS connecté." & vbCrLf & "Vous utilisez SPDS Object Enabler." & vbCrLf & "La recherche de données à partir du tampon N'EST PAS possible."
            Case "it"
                MSGSPDSnePoklusen = "Attenzione !" & vbCrLf & "SPDS GraphiCS - NON connesso." & vbCrLf & "Stai utilizzando SPDS Object Enabler." & vbCrLf & "La ricerca di dati dal timbro NON è possibile."
            Case "hi"
                MSGSPDSnePoklusen = "सावधानी !" & vbCrLf & "SPDS GraphiCS - कनेक्टेड नहीं है।" & vbCrLf & "आप SPDS Object Enabler का उपयोग कर रहे हैं।" & vbCrLf & "स्टैंप से डेटा की खोज संभव नहीं है।"
            Case "pl"
                MSGSPDSnePoklusen = "Uwaga !" & vbCrLf & "SPDS GraphiCS - NIE podłączony." & vbCrLf & "Używasz SPDS Object Enabler." & vbCrLf & "Wyszukiwanie danych z pieczątki NIE jest możliwe."
            Case "sr"
                MSGSPDSnePoklusen = "Pažnja !" & vbCrLf & "SPDS GraphiCS - NIJE povezan." & vbCrLf & "Koristite SPDS Object Enabler." & vbCrLf & "Pretraga podataka iz pečata NIJE moguća."
            Case "es"
                ' The Spanish heading adds an opening "¡" but still ends in " !", so its ending
                ' matches the other headings.
                MSGSPDSnePoklusen = "¡Atención !" & vbCrLf & "SPDS GraphiCS - NO conectado." & vbCrLf & "Está utilizando SPDS Object Enabler." & vbCrLf & "La búsqueda de datos del sello NO es posible."
            Case "tr"
                MSGSPDSnePoklusen = "Dikkat !" & vbCrLf & "SPDS GraphiCS - BAĞLI DEĞİL." & vbCrLf & "SPDS Object Enabler kullanıyorsunuz." & vbCrLf & "Damgadan veri araması MÜMKÜN DEĞİL."
            Case "vi"
                MSGSPDSnePoklusen = "Chú ý !" & vbCrLf & "SPDS GraphiCS - KHÔNG kết nối." & vbCrLf & "Bạn đang sử dụng SPDS Object Enabler." & vbCrLf & "Tìm kiếm dữ liệu từ tem KHÔNG thể thực hiện được."
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGNeUkazanPrinterOrStil with a notice that a format will not be printed because no
    ''' printer or print style is set, and it directs the user to the Templates tab.
    ''' </summary>
    Public Sub GetMSGNeUkazanPrinterOrStil()
        Select Case ActivLang
            Case "ru"
                ' Unlike the other messages, this text ends with vbCrLf, so anything concatenated
                ' after it starts on a new line. For example, appending it twice gives four lines,
                ' with no two notices run together on one line.
                MSGNeUkazanPrinterOrStil = "Формат НЕ будет выведен на печать." & vbCrLf & "НЕ указан принтер или стиль печати, укажите их во вкладке Шаблоны." & vbCrLf
            Case "en"
                MSGNeUkazanPrinterOrStil = "Format will NOT be printed." & vbCrLf & "Printer or print style is NOT specified, specify them in the Templates tab." & vbCrLf
            Case "zh-TW"
                MSGNeUkazanPrinterOrStil = "格式將不會被列印。" & vbCrLf & "未指定印表機或列印樣式，請在範本頁籤中指定它們。" & vbCrLf
            Case "cs"
                MSGNeUkazanPrinterOrStil = "Formát NEBUDE vytištěn." & vbCrLf & "NENÍ zadána tiskárna nebo styl tisku, zadejte je v záložce Šablony." & vbCrLf
            Case "de"
                MSGNeUkazanPrinterOrStil = "Format wird NICHT gedruckt." & vbCrLf & "Drucker oder Druckstil ist NICHT angegeben, geben Sie sie in der Registerkarte Vorlagen an." & vbCrLf
            Case "fr"
                MSGNeUkazanPrinterOrStil = "Le format NE SERA PAS imprimé." & vbCrLf & "L'imprimante ou le style d'impression N'EST PAS spécifié, spécifiez-les dans l'onglet Modèles." & vbCrLf
            Case "it"
                MSGNeUkazanPrinterOrStil = "Il formato NON verrà stampato." & vbCrLf & "Stampante o stile di stampa NON è specificato, specificarli nella scheda Modelli." & vbCrLf
            Case "hi"
                MSGNeUkazanPrinterOrStil = "प्रारूप मुद्रित नहीं किया जाएगा।" & vbCrLf & "प्रिंटर या प्रिंट शैली निर्दिष्ट नहीं है, उन्हें टेम्पलेट टैब में निर्दिष्ट करें।" & vbCrLf
            Case "pl"
                MSGNeUkazanPrinterOrStil = "Format NIE zostanie wydrukowany." & vbCrLf & "NIE określono drukarki lub stylu drukowania, określ je w zakładce Szablony." & vbCrLf
            Case "sr"
                MSGNeUkazanPrinterOrStil = "Format NEĆE biti odštampan." & vbCrLf & "NIJE naveden štampač ili stil štampanja, navedite ih u kartici Šabloni." & vbCrLf
            Case "es"
                MSGNeUkazanPrinterOrStil = "El formato NO se imprimirá." & vbCrLf & "NO se especificó la impresora o el estilo de impresión, especifíquelos en la pestaña Plantillas." & vbCrLf
            Case "tr"
                MSGNeUkazanPrinterOrStil = "Format YAZDIRILMAYACAKTIR." & vbCrLf & "Yazıcı veya yazdırma stili BELİRTİLMEDİ, bunları Şablonlar sekmesinde belirtin." & vbCrLf
            Case "vi"
                MSGNeUkazanPrinterOrStil = "Định dạng SẼ KHÔNG được in." & vbCrLf & "Máy in hoặc kiểu in KHÔNG được chỉ định, hãy chỉ định chúng trong tab Mẫu." & vbCrLf
        End Select
    End Sub

    ''' <summary>
    ''' Fills MSGNotFormanInOblast with a one-line notice that no formats were found in the area the
    ''' user specified.
    ''' </summary>
    Public Sub GetMSGNotFormanInOblast()
        Select Case ActivLang
            Case "ru"
                ' Like the other one-line errors, each translation ends with a space and "!" and
                ' contains no vbCrLf, so the whole notice is a single line in every language.
                MSGNotFormanInOblast = "В указанной области форматы не обнаружены !"
            Case "en"
                MSGNotFormanInOblast = "No formats found in the specified area !"
            Case "zh-TW"
                MSGNotFormanInOblast = "在指定的區域中未找到任何格式 !"
            Case "cs"
                MSGNotFormanInOblast = "V zadané oblasti nebyly nalezeny žádné formáty !"
            Case "de"
                MSGNotFormanInOblast = "Im angegebenen Bereich wurden keine Formate gefunden !"
            Case "fr"
                MSGNotFormanInOblast = "Aucun format trouvé dans la zone spécifiée !"
            Case "it"
                MSGNotFormanInOblast = "Nessun formato trovato nell'area specificata !"
            Case "hi"
                MSGNotFormanInOblast = "निर्दिष्ट क्षेत्र में कोई प्रारूप नहीं मिला !"
            Case "pl"
                MSGNotFormanInOblast = "Nie znaleziono żadnych formatów w określonym obszarze !"
            Case "sr"
                MSGNotFormanInOblast = "U navedenoj oblasti nisu pronađeni formati !"
            Case "es"
                MSGNotFormanInOblast = "No se encontraron formatos en el área especificada !"
            Case "tr"
                MSGNotFormanInOblast = "Belirtilen alanda hiçbir format bulunamadı !"
            Case "vi"
                MSGNotFormanInOblast = "Không tìm thấy định dạng nào trong khu vực được chỉ định !"
        End Select
    End Sub

End Module
