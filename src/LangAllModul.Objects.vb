Partial Public Module LangAllModul

    ''' <summary>
    ''' Private, so only code inside this module can refresh the field. If ActivLang matches none of
    ''' the thirteen codes, no branch assigns and the field keeps its previous value. On the first
    ''' call that is Nothing. After a language switch it is the old language's text.
    ''' </summary>
    Private Sub GetNotFileProcess()

        ' The codes are compared with the String = operator. Under the default Option Compare
        ' Binary, a code such as "RU" matches no branch, and neither does "zh-tw". A Nothing or
        ' empty ActivLang also falls through every check.
        If ModulLang.ActivLang = "ru" Then
            ' The Russian text overwrites whatever the field held before, including text chosen
            ' for an earlier language. One call writes only this one field. So after ActivLang
            ' changes, this sub has to run again, or the field keeps the text picked at its
            ' previous call.
            Lang_NotFileProcess = "Нет файлов для обработки."
            ' Each code appears only once, so this early exit just skips the remaining
            ' comparisons. Reordering the branches does not change which text is chosen.
            Exit Sub
        End If
        ' For example, with ActivLang "en" the "ru" test fails, this test succeeds, the English
        ' text is stored and the sub returns after two comparisons. A value such as "en-US" fails
        ' here too, passes all thirteen checks without a match and leaves the field unchanged.
        If ModulLang.ActivLang = "en" Then
            Lang_NotFileProcess = "No files to process."
            Exit Sub
        End If
        ' The Chinese branch needs the exact code "zh-TW". A bare "zh" or any other region suffix
        ' reaches no branch and leaves the field unchanged.
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_NotFileProcess = "沒有要處理的檔案。"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_NotFileProcess = "Žádné soubory ke zpracování."
            Exit Sub
        End If
        ' For example, with ActivLang "de" the ru, en, zh-TW and cs tests fail first, and this
        ' branch assigns on the fifth comparison. A code further down the list costs more
        ' comparisons, up to thirteen for "vi" or for a code that matches nothing.
        If ModulLang.ActivLang = "de" Then
            Lang_NotFileProcess = "Keine Dateien zu verarbeiten."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_NotFileProcess = "Aucun fichier à traiter."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_NotFileProcess = "Nessun file da elaborare."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            ' This literal holds Devanagari characters, as the Chinese, Russian and Serbian
            ' literals hold non-Latin ones. The source file must be saved in an encoding the
            ' compiler reads as Unicode, or the stored text will differ from what is written here.
            Lang_NotFileProcess = "संसाधित करने के लिए कोई फाइल नहीं।"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_NotFileProcess = "Brak plików do przetworzenia."
            Exit Sub
        End If
        ' The Serbian text is in Cyrillic script. Any Serbian code other than "sr" falls through,
        ' as an unknown code does.
        If ModulLang.ActivLang = "sr" Then
            Lang_NotFileProcess = "Нема датотека за обраду."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_NotFileProcess = "No hay archivos para procesar."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            ' The Turkish text starts with a dotted capital I. That has no effect on matching,
            ' because the test looks only at the code "tr" and never at the text.
            Lang_NotFileProcess = "İşlenecek dosya yok."
            Exit Sub
        End If
        ' This is the last check. A new language needs a matching branch added to every Get sub in
        ' this module. Otherwise that language leaves those fields unset, or holding the previous
        ' language's text.
        If ModulLang.ActivLang = "vi" Then
            Lang_NotFileProcess = "Không có file để xử lý."
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' This sub follows the same matching rules as GetNotFileProcess. The text only says the page
    ''' number is out of range. It has no placeholder for the number or the allowed range.
    ''' </summary>
    Private Sub GetNomerPagePredelDiapazon()

        ' The thirteen codes appear in the same order as in GetNotFileProcess. So a given code
        ' needs the same number of comparisons in every Get sub. For example, "it" matches on the
        ' seventh test here and in each of the others.
        If ModulLang.ActivLang = "ru" Then
            Lang_NomerPagePredelDiapazon = "Номер страницы за пределами допустимого."
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            ' The stored value is one fixed sentence ending in a period. A caller that wants to
            ' show the actual page number must put it in its own text around this value.
            Lang_NomerPagePredelDiapazon = "Page number out of range."
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_NomerPagePredelDiapazon = "頁碼超出範圍。"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_NomerPagePredelDiapazon = "Číslo stránky mimo rozsah."
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_NomerPagePredelDiapazon = "Seitennummer außerhalb des Bereichs."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_NomerPagePredelDiapazon = "Numéro de page hors plage."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_NomerPagePredelDiapazon = "Numero pagina fuori intervallo."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_NomerPagePredelDiapazon = "पृष्ठ संख्या सीमा से बाहर।"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_NomerPagePredelDiapazon = "Numer strony poza zakresem."
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_NomerPagePredelDiapazon = "Број странице ван опсега."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_NomerPagePredelDiapazon = "Número de página fuera de rango."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_NomerPagePredelDiapazon = "Sayfa numarası aralık dışında."
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_NomerPagePredelDiapazon = "Số trang ngoài phạm vi."
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A code outside the thirteen leaves the field unchanged, as in the other Get subs.
    ''' </summary>
    Private Sub GetObjectFormat()

        ' The values in this sub are short labels with no closing period, unlike the sentence
        ' messages in the subs above. Nothing follows the last word of the stored string.
        If ModulLang.ActivLang = "ru" Then
            Lang_ObjectFormat = "Объект формата"
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ObjectFormat = "Format object"
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            ' The Traditional Chinese label has no space between its characters. Its length in
            ' characters is much shorter than the European labels. Code that sizes a display from
            ' the text should measure the stored value rather than assume a length.
            Lang_ObjectFormat = "格式物件"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ObjectFormat = "Objekt formátu"
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ObjectFormat = "Formatobjekt"
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ObjectFormat = "Objet du format"
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ObjectFormat = "Oggetto del formato"
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ObjectFormat = "प्रारूप ऑब्जेक्ट"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ObjectFormat = "Obiekt formatu"
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ObjectFormat = "Објекат формата"
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ObjectFormat = "Objeto del formato"
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ObjectFormat = "Format nesnesi"
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ObjectFormat = "Đối tượng định dạng"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores the localized warning that a sample is empty in Lang_ObrazecPust. It picks the text
    ''' by comparing ActivLang exactly, and case-sensitively, against the same thirteen codes in the
    ''' same order. An unknown code leaves the field as it was.
    ''' </summary>
    Private Sub GetObrazecPust()

        If ModulLang.ActivLang = "ru" Then
            ' The Russian and English texts keep a space before the exclamation mark, and the
            ' other eleven do not. Code that compares this field with a literal must match the
            ' exact spacing for each language.
            Lang_ObrazecPust = "Образец пуст !"
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ObrazecPust = "Sample is empty !"
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            ' The Chinese text ends with a full-width exclamation mark, not the ASCII one used in
            ' the other branches.
            Lang_ObrazecPust = "範本為空！"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ObrazecPust = "Vzorek je prázdný!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ObrazecPust = "Vorlage ist leer!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ObrazecPust = "L'échantillon est vide!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ObrazecPust = "Il campione è vuoto!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ObrazecPust = "नमूना खाली है!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ObrazecPust = "Próbka jest pusta!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ObrazecPust = "Узорак је празан!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            ' The Spanish text opens with an inverted exclamation mark, so its first character is
            ' punctuation, not a letter.
            Lang_ObrazecPust = "¡La muestra está vacía!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ObrazecPust = "Örnek boş!"
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ObrazecPust = "Mẫu trống!"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Several languages share the same spelling, "Objekt" for cs and de. They still need separate
    ''' branches, because each branch matches one code only.
    ''' </summary>
    Private Sub GetObiekt()

        If ModulLang.ActivLang = "ru" Then
            Lang_Obiekt = "Объект"
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Obiekt = "Object"
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Obiekt = "物件"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Obiekt = "Objekt"
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Obiekt = "Objekt"
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Obiekt = "Objet"
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_Obiekt = "Oggetto"
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_Obiekt = "ऑब्जेक्ट"
            Exit Sub
        End If
        ' The Polish value is spelled like part of this sub's name. It is still chosen only by the
        ' "pl" test, like every other value here.
        If ModulLang.ActivLang = "pl" Then
            Lang_Obiekt = "Obiekt"
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_Obiekt = "Објекат"
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Obiekt = "Objeto"
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            ' Turkish uses a different word from the other Latin-script languages here. The
            ' matching logic stays the same: one exact code, one assignment, then return.
            Lang_Obiekt = "Nesne"
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_Obiekt = "Đối tượng"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores in Lang_ObiektInsideBlock a two-sentence message saying that an object inside a block
    ''' cannot be displayed. It uses the same exact, case-sensitive tests on ActivLang as the other
    ''' Get subs. An unmatched code keeps the previous text.
    ''' </summary>
    Private Sub GetObiektInsideBlock()

        If ModulLang.ActivLang = "ru" Then
            Lang_ObiektInsideBlock = "Объект внутри блока. Невозможно отобразить."
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ObiektInsideBlock = "An object inside a block. Unable to display."
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            ' The two sentences are separated by full-width periods with no space between them. In
            ' the European texts a period and a space separate the two parts.
            Lang_ObiektInsideBlock = "圖塊內的物件。無法顯示。"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ObiektInsideBlock = "Objekt uvnitř bloku. Nelze zobrazit."
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            ' The German value is among the longest in this sub. It is stored whole, with no
            ' wrapping or truncation applied here.
            Lang_ObiektInsideBlock = "Objekt innerhalb eines Blocks. Kann nicht angezeigt werden."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ObiektInsideBlock = "Objet à l'intérieur d'un bloc. Impossible d'afficher."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ObiektInsideBlock = "Oggetto all'interno di un blocco. Impossibile visualizzare."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ObiektInsideBlock = "ब्लॉक के अंदर एक ऑब्जेक्ट। प्रदर्शित नहीं किया जा सकता।"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ObiektInsideBlock = "Obiekt wewnątrz bloku. Nie można wyświetlić."
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ObiektInsideBlock = "Објекат унутар блока. Није могуће приказати."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ObiektInsideBlock = "Objeto dentro de un bloque. No se puede mostrar."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ObiektInsideBlock = "Blok içindeki nesne. Görüntülenemiyor."
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ObiektInsideBlock = "Đối tượng bên trong khối. Không thể hiển thị."
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores in Lang_ObiektOpisanieBlock a message saying that an object which is a block
    ''' description cannot be displayed. Each value joins a noun and its description with a spaced
    ''' hyphen, then adds a second sentence. Matching works as in the other Get subs.
    ''' </summary>
    Private Sub GetObiektOpisanieBlock()

        If ModulLang.ActivLang = "ru" Then
            Lang_ObiektOpisanieBlock = "Объект - описание блока. Невозможно отобразить."
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ObiektOpisanieBlock = "Object - description of the block. Unable to display."
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            ' The Chinese value keeps the spaced hyphen used by the other languages, though it
            ' uses a full-width period after the description.
            Lang_ObiektOpisanieBlock = "物件 - 圖塊說明。無法顯示。"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ObiektOpisanieBlock = "Objekt - popis bloku. Nelze zobrazit."
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ObiektOpisanieBlock = "Objekt - Beschreibung des Blocks. Kann nicht angezeigt werden."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ObiektOpisanieBlock = "Objet - description du bloc. Impossible d'afficher."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ObiektOpisanieBlock = "Oggetto - descrizione del blocco. Impossibile visualizzare."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ObiektOpisanieBlock = "ऑब्जेक्ट - ब्लॉक का विवरण। प्रदर्शित नहीं किया जा सकता।"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ObiektOpisanieBlock = "Obiekt - opis bloku. Nie można wyświetlić."
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ObiektOpisanieBlock = "Објекат - опис блока. Није могуће приказати."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ObiektOpisanieBlock = "Objeto - descripción del bloque. No se puede mostrar."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ObiektOpisanieBlock = "Nesne - blok açıklaması. Görüntülenemiyor."
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ObiektOpisanieBlock = "Đối tượng - mô tả khối. Không thể hiển thị."
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Unlike the completion messages, this text describes work still under way. A stale value from
    ''' a previous language persists here too when the active code is unknown.
    ''' </summary>
    Private Sub GetProcess()

        ' Every text in this sub ends in the same run of seven periods after the localized phrase.
        ' For example, "Data processing" has fifteen characters, so the English value is
        ' twenty-two characters long. Anyone adding a language should keep the seven-period ending
        ' to match.
        If ModulLang.ActivLang = "ru" Then
            Lang_Process = "Обработка данных......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Process = "Data processing......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Process = "資料處理中......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Process = "Zpracování dat......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Process = "Datenverarbeitung......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Process = "Traitement des données......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_Process = "Elaborazione dati......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            ' The Hindi phrase is longer than the others but keeps the same seven-period ending.
            Lang_Process = "डेटा संसाधित हो रहा है......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_Process = "Przetwarzanie danych......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_Process = "Обрада података......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Process = "Procesando datos......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_Process = "Veri işleniyor......."
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_Process = "Đang xử lý dữ liệu......."
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores the localized notice that processing has finished in Lang_ProcessCompleted. This is a
    ''' separate field from Lang_ProcessCompletedOpenFile, and calling one sub does not refresh the
    ''' other. Each needs its own call after ActivLang changes.
    ''' </summary>
    Private Sub GetProcessCompleted()

        If ModulLang.ActivLang = "ru" Then
            Lang_ProcessCompleted = "Обработка завершена."
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            ' The English wording here, "completed", differs from the first sentence stored by
            ' GetProcessCompletedOpenFile, which says "complete". Code must not assume that one
            ' field's text is a prefix of the other's.
            Lang_ProcessCompleted = "Processing completed."
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_ProcessCompleted = "處理完成。"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ProcessCompleted = "Zpracování dokončeno."
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ProcessCompleted = "Verarbeitung abgeschlossen."
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ProcessCompleted = "Traitement terminé."
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ProcessCompleted = "Elaborazione completata."
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ProcessCompleted = "प्रक्रिया पूर्ण हुई।"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ProcessCompleted = "Przetwarzanie zakończone."
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ProcessCompleted = "Обрада завршена."
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ProcessCompleted = "Procesamiento completado."
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ProcessCompleted = "İşlem tamamlandı."
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ProcessCompleted = "Xử lý hoàn tất."
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same matching rules as the other Get subs. An unknown code leaves the previous question text
    ''' in place.
    ''' </summary>
    Private Sub GetProcessCompletedOpenFile()

        If ModulLang.ActivLang = "ru" Then
            ' The Russian question keeps a space before the question mark, and the other twelve do
            ' not. This matters to any code that splits or compares this text.
            Lang_ProcessCompletedOpenFile = "Обработка завершена. Открыть файл ?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "en" Then
            ' The value holds two sentences, a completion notice and a question. In every branch
            ' the question comes second and ends the string.
            Lang_ProcessCompletedOpenFile = "Processing complete. Open file?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_ProcessCompletedOpenFile = "處理完成。開啟檔案？"
            Exit Sub
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ProcessCompletedOpenFile = "Zpracování dokončeno. Otevřít soubor?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ProcessCompletedOpenFile = "Verarbeitung abgeschlossen. Datei öffnen?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ProcessCompletedOpenFile = "Traitement terminé. Ouvrir le fichier?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ProcessCompletedOpenFile = "Elaborazione completata. Aprire il file?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ProcessCompletedOpenFile = "प्रक्रिया पूर्ण हुई। फाइल खोलें?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ProcessCompletedOpenFile = "Przetwarzanie zakończone. Otworzyć plik?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ProcessCompletedOpenFile = "Обрада завршена. Отворити датотеку?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "es" Then
            ' The Spanish question opens with an inverted question mark in the middle of the
            ' string, right after the first sentence's period and space.
            Lang_ProcessCompletedOpenFile = "Procesamiento completado. ¿Abrir archivo?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ProcessCompletedOpenFile = "İşlem tamamlandı. Dosya açılsın mı?"
            Exit Sub
        End If
        If ModulLang.ActivLang = "vi" Then
            ' This is the last assignment in the module. With ActivLang "vi" it is reached after
            ' twelve failed comparisons. Any other unmatched code reaches End Sub with the field
            ' unchanged.
            Lang_ProcessCompletedOpenFile = "Xử lý hoàn tất. Mở file?"
            Exit Sub
        End If
    End Sub
End Module
