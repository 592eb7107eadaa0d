Partial Public Module LangAllModul


    ''' <summary>
    ''' Picks the printer-not-found text by matching ActivLang against thirteen exact codes. A code
    ''' outside that list, such as "zh-CN" or "en-US", matches no branch. So does an ActivLang of
    ''' Nothing. In that case the field keeps whatever it held before, which after a switch to an
    ''' unlisted code is the previous language's text.
    ''' </summary>
    Private Sub GetNeNaidenPrinter()
        ' The branches exclude each other, so their order does not change the result. A new
        ' language needs a branch in every Get sub of this module, or the interface will mix
        ' languages.
        If ActivLang = "ru" Then
            ' Each test compares the whole ActivLang string with one code, checked from "ru" to
            ' "vi". "ru" costs one comparison and "vi" thirteen. An unlisted code also runs all
            ' thirteen and then assigns nothing. The Russian text separates the error word with a
            ' period, while the other entries in this sub use a colon.
            Lang_NeNaidenPrinter = "Ошибка. Не найден принтер"
        ElseIf ActivLang = "en" Then
            Lang_NeNaidenPrinter = "Error: Printer not found"
        ElseIf ActivLang = "zh-TW" Then
            ' "zh-TW" is the only code in the list with a region part. A bare "zh" or "zh-HK"
            ' therefore reaches no branch. Its text uses the full-width colon "：" with no space
            ' after it, unlike the ASCII colon and space of the Latin-script entries.
            Lang_NeNaidenPrinter = "錯誤：找不到印表機"
        ElseIf ActivLang = "cs" Then
            Lang_NeNaidenPrinter = "Chyba: Tiskárna nenalezena"
        ElseIf ActivLang = "de" Then
            ' Trace for ActivLang = "de": the tests for ru, en, zh-TW and cs are false, and this
            ' fifth test is true. The field gets the German text. The remaining ElseIf tests are
            ' never evaluated, because the chain stops at its first true condition.
            Lang_NeNaidenPrinter = "Fehler: Drucker nicht gefunden"
        ElseIf ActivLang = "fr" Then
            ' The French texts keep a space before the colon, as French punctuation does.
            Lang_NeNaidenPrinter = "Erreur : Imprimante non trouvée"
        ElseIf ActivLang = "it" Then
            Lang_NeNaidenPrinter = "Errore: Stampante non trovata"
        ElseIf ActivLang = "hi" Then
            ' The Hindi text is in Devanagari but keeps the ASCII colon and space that most other
            ' entries here use.
            Lang_NeNaidenPrinter = "त्रुटि: प्रिंटर नहीं मिला"
        ElseIf ActivLang = "pl" Then
            Lang_NeNaidenPrinter = "Błąd: Nie znaleziono drukarki"
        ElseIf ActivLang = "sr" Then
            ' Serbian is written in Cyrillic here, as in every other "sr" entry in this code.
            ' Choosing "sr" never produces Latin-script Serbian.
            Lang_NeNaidenPrinter = "Грешка: Штампач није пронађен"
        ElseIf ActivLang = "es" Then
            Lang_NeNaidenPrinter = "Error: Impresora no encontrada"
        ElseIf ActivLang = "tr" Then
            Lang_NeNaidenPrinter = "Hata: Yazıcı bulunamadı"
        ElseIf ActivLang = "vi" Then
            ' There is no Else after the last code. That is what leaves the earlier value in place
            ' when no code matches.
            Lang_NeNaidenPrinter = "Lỗi: Không tìm thấy máy in"
        End If
    End Sub

    ''' <summary>
    ''' Sheet-format text, chosen by the same exact-code lookup. An unknown code likewise keeps the
    ''' old value.
    ''' </summary>
    Private Sub GetNeNaidenFormat()
        ' The same thirteen codes appear in the same order as in GetNeNaidenPrinter. Keeping the
        ' blocks aligned lets a missing or misspelled code be spotted by comparing them side by
        ' side.
        If ActivLang = "ru" Then
            Lang_NeNaidenFormat = "Ошибка. Не найден формат листа"
        ElseIf ActivLang = "en" Then
            Lang_NeNaidenFormat = "Error: Sheet format not found"
        ElseIf ActivLang = "zh-TW" Then
            ' As in the printer text, zh-TW uses the full-width colon, and the other entries use
            ' the ASCII colon, except ru, which again puts a period after its error word.
            Lang_NeNaidenFormat = "錯誤：找不到圖紙格式"
        ElseIf ActivLang = "cs" Then
            Lang_NeNaidenFormat = "Chyba: Formát výkresu nenalezen"
        ElseIf ActivLang = "de" Then
            Lang_NeNaidenFormat = "Fehler: Blattformat nicht gefunden"
        ElseIf ActivLang = "fr" Then
            Lang_NeNaidenFormat = "Erreur : Format de feuille non trouvé"
        ElseIf ActivLang = "it" Then
            Lang_NeNaidenFormat = "Errore: Formato foglio non trovato"
        ElseIf ActivLang = "hi" Then
            Lang_NeNaidenFormat = "त्रुटि: शीट प्रारूप नहीं मिला"
        ElseIf ActivLang = "pl" Then
            Lang_NeNaidenFormat = "Błąd: Nie znaleziono formatu arkusza"
        ElseIf ActivLang = "sr" Then
            Lang_NeNaidenFormat = "Грешка: Формат листа није пронађен"
        ElseIf ActivLang = "es" Then
            Lang_NeNaidenFormat = "Error: Formato de hoja no encontrado"
        ElseIf ActivLang = "tr" Then
            Lang_NeNaidenFormat = "Hata: Sayfa formatı bulunamadı"
        ElseIf ActivLang = "vi" Then
            Lang_NeNaidenFormat = "Lỗi: Không tìm thấy định dạng tờ"
        End If
    End Sub

    ''' <summary>
    ''' None of these texts has a placeholder for the font name. Any name shown with the message has
    ''' to be added outside this string.
    ''' </summary>
    Private Sub GetNenaidenSchrift()
        ' Every entry here follows the error word with its script's sentence mark, not a colon. ru
        ' uses a period, zh-TW "。" and hi "।". None of the texts ends with a closing mark, so a
        ' caller appending more text supplies its own separator.
        If ActivLang = "ru" Then
            Lang_NenaidenSchrift = "Ошибка. В системе не найден выбранный шрифт"
        ElseIf ActivLang = "en" Then
            Lang_NenaidenSchrift = "Error. Selected font was not found in system"
        ElseIf ActivLang = "zh-TW" Then
            Lang_NenaidenSchrift = "錯誤。系統中找不到所選字型"
        ElseIf ActivLang = "cs" Then
            Lang_NenaidenSchrift = "Chyba. Vybrané písmo nebylo v systému nalezeno"
        ElseIf ActivLang = "de" Then
            Lang_NenaidenSchrift = "Fehler. Ausgewählte Schriftart wurde im System nicht gefunden"
        ElseIf ActivLang = "fr" Then
            Lang_NenaidenSchrift = "Erreur. La police sélectionnée n'a pas été trouvée dans le système"
        ElseIf ActivLang = "it" Then
            Lang_NenaidenSchrift = "Errore. Il carattere selezionato non è stato trovato nel sistema"
        ElseIf ActivLang = "hi" Then
            Lang_NenaidenSchrift = "त्रुटि। चयनित फ़ॉन्ट सिस्टम में नहीं मिला"
        ElseIf ActivLang = "pl" Then
            Lang_NenaidenSchrift = "Błąd. Wybrana czcionka nie została znaleziona w systemie"
        ElseIf ActivLang = "sr" Then
            Lang_NenaidenSchrift = "Грешка. Изабрани фонт није пронађен у систему"
        ElseIf ActivLang = "es" Then
            Lang_NenaidenSchrift = "Error. La fuente seleccionada no se encontró en el sistema"
        ElseIf ActivLang = "tr" Then
            Lang_NenaidenSchrift = "Hata. Seçilen yazı tipi sistemde bulunamadı"
        ElseIf ActivLang = "vi" Then
            Lang_NenaidenSchrift = "Lỗi. Không tìm thấy phông chữ đã chọn trong hệ thống"
        End If
    End Sub

    ''' <summary>
    ''' Same exact-code lookup, and an unknown code again keeps the old value. Unlike the texts
    ''' above, no entry starts with a separate error word plus a colon or period. The error wording
    ''' is part of one sentence, and no entry ends with a sentence mark.
    ''' </summary>
    Private Sub GetNenaidenLibDPLR()
        If ActivLang = "ru" Then
            ' The tag "(DPLR)" stays the same in every language, so the library name reads alike
            ' whatever the interface language.
            Lang_NenaidenLibDPLR = "Ошибка подключения библиотеки дополнительного рендеринга (DPLR)"
        ElseIf ActivLang = "en" Then
            Lang_NenaidenLibDPLR = "Error connecting additional rendering library (DPLR)"
        ElseIf ActivLang = "zh-TW" Then
            ' In zh-TW, hi and tr the tag sits inside the sentence and the error word comes last.
            ' The texts therefore cannot be treated as a fixed prefix followed by the library
            ' name. Edits must keep the tag inside each translated sentence.
            Lang_NenaidenLibDPLR = "連接附加渲染庫(DPLR)錯誤"
        ElseIf ActivLang = "cs" Then
            Lang_NenaidenLibDPLR = "Chyba připojení knihovny vykreslování (DPLR)"
        ElseIf ActivLang = "de" Then
            Lang_NenaidenLibDPLR = "Fehler beim Verbinden der zusätzlichen Rendering-Bibliothek (DPLR)"
        ElseIf ActivLang = "fr" Then
            Lang_NenaidenLibDPLR = "Erreur de connexion de la bibliothèque de rendu supplémentaire (DPLR)"
        ElseIf ActivLang = "it" Then
            Lang_NenaidenLibDPLR = "Errore di connessione della libreria di rendering aggiuntiva (DPLR)"
        ElseIf ActivLang = "hi" Then
            Lang_NenaidenLibDPLR = "अतिरिक्त रेंडरिंग लाइब्रेरी (DPLR) कनेक्ट करने में त्रुटि"
        ElseIf ActivLang = "pl" Then
            Lang_NenaidenLibDPLR = "Błąd połączenia dodatkowej biblioteki renderowania (DPLR)"
        ElseIf ActivLang = "sr" Then
            Lang_NenaidenLibDPLR = "Грешка при повезивању додатне библиотеке за рендеровање (DPLR)"
        ElseIf ActivLang = "es" Then
            Lang_NenaidenLibDPLR = "Error al conectar la biblioteca de renderizado adicional (DPLR)"
        ElseIf ActivLang = "tr" Then
            Lang_NenaidenLibDPLR = "Ek işleme kitaplığına (DPLR) bağlanırken hata"
        ElseIf ActivLang = "vi" Then
            Lang_NenaidenLibDPLR = "Lỗi kết nối thư viện kết xuất bổ sung (DPLR)"
        End If
    End Sub

    ''' <summary>
    ''' These log-folder texts have no closing sentence mark, while every GetFolderNotFound text
    ''' ends with one. The two read differently when joined to a path or to another message.
    ''' </summary>
    Private Sub GetFolderLOGNotFound()
        ' The log-folder field is separate from Lang_FolderNotFound. Changing a language's text in
        ' one sub leaves the other untouched, so an edit meant for both must be made in both subs.
        If ActivLang = "ru" Then
            Lang_FolderLOGNotFound = "Папка лог файлов не найдена"
        ElseIf ActivLang = "en" Then
            Lang_FolderLOGNotFound = "Log files folder not found"
        ElseIf ActivLang = "zh-TW" Then
            Lang_FolderLOGNotFound = "找不到日誌檔案夾"
        ElseIf ActivLang = "cs" Then
            Lang_FolderLOGNotFound = "Složka s protokoly nenalezena"
        ElseIf ActivLang = "de" Then
            Lang_FolderLOGNotFound = "Protokollordner nicht gefunden"
        ElseIf ActivLang = "fr" Then
            Lang_FolderLOGNotFound = "Dossier des journaux non trouvé"
        ElseIf ActivLang = "it" Then
            Lang_FolderLOGNotFound = "Cartella log non trovata"
        ElseIf ActivLang = "hi" Then
            ' Because this text ends without a mark, the hi and zh-TW entries here lack the "।"
            ' and "。" that their GetFolderNotFound texts carry.
            Lang_FolderLOGNotFound = "लॉग फ़ोल्डर नहीं मिला"
        ElseIf ActivLang = "pl" Then
            Lang_FolderLOGNotFound = "Nie znaleziono folderu logów"
        ElseIf ActivLang = "sr" Then
            Lang_FolderLOGNotFound = "Фасцикла евиденција није пронађена"
        ElseIf ActivLang = "es" Then
            Lang_FolderLOGNotFound = "Carpeta de registros no encontrada"
        ElseIf ActivLang = "tr" Then
            Lang_FolderLOGNotFound = "Günlük dosyaları klasörü bulunamadı"
        ElseIf ActivLang = "vi" Then
            Lang_FolderLOGNotFound = "Không tìm thấy thư mục nhật ký"
        End If
    End Sub

    ''' <summary>
    ''' Same lookup over the same thirteen codes. Each text is a complete sentence closed by its
    ''' script's mark. It can stand alone in a message without punctuation added around it, and it
    ''' ends a sentence if something is appended after it.
    ''' </summary>
    Private Sub GetFolderNotFound()
        If ActivLang = "ru" Then
            Lang_FolderNotFound = "Папка не найдена."
        ElseIf ActivLang = "en" Then
            Lang_FolderNotFound = "Folder not found."
        ElseIf ActivLang = "zh-TW" Then
            ' zh-TW ends with the full-width "。" and hi with "।" rather than ".".
            Lang_FolderNotFound = "找不到資料夾。"
        ElseIf ActivLang = "cs" Then
            Lang_FolderNotFound = "Složka nebyla nalezena."
        ElseIf ActivLang = "de" Then
            Lang_FolderNotFound = "Ordner nicht gefunden."
        ElseIf ActivLang = "fr" Then
            ' French keeps no space before the final period. The spacing noted for the French
            ' colon in GetNeNaidenPrinter applies to the colon only.
            Lang_FolderNotFound = "Dossier introuvable."
        ElseIf ActivLang = "it" Then
            Lang_FolderNotFound = "Cartella non trovata."
        ElseIf ActivLang = "hi" Then
            Lang_FolderNotFound = "फ़ोल्डर नहीं मिला।"
        ElseIf ActivLang = "pl" Then
            Lang_FolderNotFound = "Nie znaleziono folderu."
        ElseIf ActivLang = "sr" Then
            Lang_FolderNotFound = "Фасцикла није пронађена."
        ElseIf ActivLang = "es" Then
            Lang_FolderNotFound = "Carpeta no encontrada."
        ElseIf ActivLang = "tr" Then
            Lang_FolderNotFound = "Klasör bulunamadı."
        ElseIf ActivLang = "vi" Then
            Lang_FolderNotFound = "Không tìm thấy thư mục."
        End If
    End Sub

    ''' <summary>
    ''' Flip label, a single word in every language.
    ''' </summary>
    Private Sub GetPerevorot()
        ' The label is one word in every entry, so the wording differs between languages. de and
        ' es, for example, use words of their own rather than a literal rendering of the en text.
        ' Any space reserved for this label must fit the longest of the thirteen words.
        If ActivLang = "ru" Then
            Lang_Perevorot = "Переворот"
        ElseIf ActivLang = "en" Then
            Lang_Perevorot = "Flip"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Perevorot = "翻轉"
        ElseIf ActivLang = "cs" Then
            Lang_Perevorot = "Převrácení"
        ElseIf ActivLang = "de" Then
            Lang_Perevorot = "Drehung"
        ElseIf ActivLang = "fr" Then
            Lang_Perevorot = "Retournement"
        ElseIf ActivLang = "it" Then
            Lang_Perevorot = "Ribaltamento"
        ElseIf ActivLang = "hi" Then
            Lang_Perevorot = "पलटें"
        ElseIf ActivLang = "pl" Then
            Lang_Perevorot = "Odwrócenie"
        ElseIf ActivLang = "sr" Then
            Lang_Perevorot = "Преокрет"
        ElseIf ActivLang = "es" Then
            Lang_Perevorot = "Girar"
        ElseIf ActivLang = "tr" Then
            Lang_Perevorot = "Çevir"
        ElseIf ActivLang = "vi" Then
            Lang_Perevorot = "Lật"
        End If
    End Sub

    ''' <summary>
    ''' The field is filled only when this sub runs, and it reads ActivLang at that moment. The sub
    ''' must run after ActivLang has its new code. A later change of ActivLang does not update
    ''' Lang_MovePagesUp until the sub runs again.
    ''' </summary>
    Private Sub GetMovePagesUp()
        If ActivLang = "ru" Then
            Lang_MovePagesUp = "Переместить страницы вверх"
        ElseIf ActivLang = "en" Then
            ' Each entry pairs with the one at the same position in GetMovePagesDown, and in every
            ' language the two differ only in the direction word, as "Move pages up" and "Move
            ' pages down" show. An edit to one should keep its partner parallel.
            Lang_MovePagesUp = "Move pages up"
        ElseIf ActivLang = "zh-TW" Then
            Lang_MovePagesUp = "向上移動頁面"
        ElseIf ActivLang = "cs" Then
            Lang_MovePagesUp = "Přesunout stránky nahoru"
        ElseIf ActivLang = "de" Then
            Lang_MovePagesUp = "Seiten nach oben verschieben"
        ElseIf ActivLang = "fr" Then
            Lang_MovePagesUp = "Déplacer les pages vers le haut"
        ElseIf ActivLang = "it" Then
            Lang_MovePagesUp = "Sposta pagine in alto"
        ElseIf ActivLang = "hi" Then
            Lang_MovePagesUp = "पृष्ठों को ऊपर ले जाएं"
        ElseIf ActivLang = "pl" Then
            Lang_MovePagesUp = "Przenieś strony w górę"
        ElseIf ActivLang = "sr" Then
            Lang_MovePagesUp = "Помери странице нагоре"
        ElseIf ActivLang = "es" Then
            Lang_MovePagesUp = "Mover páginas hacia arriba"
        ElseIf ActivLang = "tr" Then
            Lang_MovePagesUp = "Sayfaları yukarı taşı"
        ElseIf ActivLang = "vi" Then
            Lang_MovePagesUp = "Di chuyển trang lên"
        End If
    End Sub

    ''' <summary>
    ''' "Full" means moving the pages to the beginning of the file, as every text says. It is not a
    ''' longer wording of the move-up label.
    ''' </summary>
    Private Sub GetMovePagesUpFull()
        If ActivLang = "ru" Then
            Lang_MovePagesUpFull = "Переместить страницы в начало файла"
        ElseIf ActivLang = "en" Then
            ' In every language this text names the beginning of the file, while the
            ' GetMovePagesUp text names only the direction. Swapping the two fields would show the
            ' shorter label where this one is expected.
            Lang_MovePagesUpFull = "Move pages to the beginning of the file"
        ElseIf ActivLang = "zh-TW" Then
            Lang_MovePagesUpFull = "將頁面移至檔案開頭"
        ElseIf ActivLang = "cs" Then
            Lang_MovePagesUpFull = "Přesunout stránky na začátek souboru"
        ElseIf ActivLang = "de" Then
            Lang_MovePagesUpFull = "Seiten an den Anfang der Datei verschieben"
        ElseIf ActivLang = "fr" Then
            Lang_MovePagesUpFull = "Déplacer les pages au début du fichier"
        ElseIf ActivLang = "it" Then
            Lang_MovePagesUpFull = "Sposta pagine all'inizio del file"
        ElseIf ActivLang = "hi" Then
            Lang_MovePagesUpFull = "पृष्ठों को फाइल की शुरुआत में ले जाएं"
        ElseIf ActivLang = "pl" Then
            Lang_MovePagesUpFull = "Przenieś strony na początek pliku"
        ElseIf ActivLang = "sr" Then
            Lang_MovePagesUpFull = "Помери странице на почетак датотеке"
        ElseIf ActivLang = "es" Then
            Lang_MovePagesUpFull = "Mover páginas al principio del archivo"
        ElseIf ActivLang = "tr" Then
            Lang_MovePagesUpFull = "Sayfaları dosya başına taşı"
        ElseIf ActivLang = "vi" Then
            Lang_MovePagesUpFull = "Di chuyển trang lên đầu file"
        End If
    End Sub

    ''' <summary>
    ''' The codes and their order match GetMovePagesUp exactly. For any listed code, both fields are
    ''' set by branches at the same position. "tr", for example, is the twelfth test in each sub.
    ''' </summary>
    Private Sub GetMovePagesDown()
        If ActivLang = "ru" Then
            ' The Russian entries here and in GetMovePagesUp share the wording "Переместить
            ' страницы" and differ only in the final direction word. This keeps the pair
            ' consistent for "ru", as in the other languages.
            Lang_MovePagesDown = "Переместить страницы вниз"
        ElseIf ActivLang = "en" Then
            Lang_MovePagesDown = "Move pages down"
        ElseIf ActivLang = "zh-TW" Then
            Lang_MovePagesDown = "向下移動頁面"
        ElseIf ActivLang = "cs" Then
            Lang_MovePagesDown = "Přesunout stránky dolů"
        ElseIf ActivLang = "de" Then
            Lang_MovePagesDown = "Seiten nach unten verschieben"
        ElseIf ActivLang = "fr" Then
            Lang_MovePagesDown = "Déplacer les pages vers le bas"
        ElseIf ActivLang = "it" Then
            Lang_MovePagesDown = "Sposta pagine in basso"
        ElseIf ActivLang = "hi" Then
            Lang_MovePagesDown = "पृष्ठों को नीचे ले जाएं"
        ElseIf ActivLang = "pl" Then
            Lang_MovePagesDown = "Przenieś strony w dół"
        ElseIf ActivLang = "sr" Then
            Lang_MovePagesDown = "Помери странице надоле"
        ElseIf ActivLang = "es" Then
            Lang_MovePagesDown = "Mover páginas hacia abajo"
        ElseIf ActivLang = "tr" Then
            Lang_MovePagesDown = "Sayfaları aşağı taşı"
        ElseIf ActivLang = "vi" Then
            ' When ActivLang is "vi", this branch is reached only after twelve failed comparisons.
            ' With any unlisted code all thirteen fail, and Lang_MovePagesDown keeps the text it
            ' held, which may belong to a language chosen earlier.
            Lang_MovePagesDown = "Di chuyển trang xuống"
        End If
    End Sub

End Module
