Partial Public Module LangAllModul

    ''' <summary>
    ''' Private to the module, so only code inside LangAllModul, including its other partial parts,
    ''' can run it. There is no Else branch. When ActivLang matches none of the thirteen codes, the
    ''' field keeps whatever it held before, so switching to an unlisted code leaves the previous
    ''' language's text in place and never falls back to English.
    ''' </summary>
    Private Sub GetNoDeleteProfil()
        ' Every code is two letters except "zh-TW", which carries a region. A value such as "zh"
        ' or "en-US" matches no branch and leaves the text unchanged.
        If ActivLang = "ru" Then
            ' The tests run top to bottom and each code appears in exactly one branch, so the
            ' first match is the only match. The order only sets how many comparisons run: "ru"
            ' matches at the first test, "vi" only after twelve failed ones. The project's Option
            ' Compare setting governs = on strings here, and so decides whether "RU" would also
            ' match.
            Lang_NoDeleteProfil = "Данный профиль удалять запрещено!"
        ElseIf ActivLang = "en" Then
            ' English is one branch among thirteen, not a default. An empty ActivLang matches no
            ' test, and neither does Nothing, which VB compares as an empty string, so the field
            ' is left as it was.
            Lang_NoDeleteProfil = "This profile cannot be deleted!"
        ElseIf ActivLang = "zh-TW" Then
            ' The Chinese texts use full-width punctuation, so keep it when editing them.
            Lang_NoDeleteProfil = "此設定檔無法刪除！"
        ElseIf ActivLang = "cs" Then
            Lang_NoDeleteProfil = "Tento profil nelze smazat!"
        ElseIf ActivLang = "de" Then
            Lang_NoDeleteProfil = "Dieses Profil kann nicht gelöscht werden!"
        ElseIf ActivLang = "fr" Then
            Lang_NoDeleteProfil = "Ce profil ne peut pas être supprimé!"
        ElseIf ActivLang = "it" Then
            Lang_NoDeleteProfil = "Questo profilo non può essere eliminato!"
        ElseIf ActivLang = "hi" Then
            Lang_NoDeleteProfil = "इस प्रोफ़ाइल को हटाया नहीं जा सकता!"
        ElseIf ActivLang = "pl" Then
            Lang_NoDeleteProfil = "Ten profil nie może zostać usunięty!"
        ElseIf ActivLang = "sr" Then
            ' Serbian is given in Cyrillic script only. With exact matching, a script-tagged code
            ' such as "sr-Latn" matches none of the branches, just as a region-tagged one does.
            Lang_NoDeleteProfil = "Овај профил не може бити обрисан!"
        ElseIf ActivLang = "es" Then
            ' The Spanish texts open with an inverted mark. Editing only the closing mark leaves
            ' the pair unbalanced.
            Lang_NoDeleteProfil = "¡Este perfil no se puede eliminar!"
        ElseIf ActivLang = "tr" Then
            Lang_NoDeleteProfil = "Bu profil silinemez!"
        ElseIf ActivLang = "vi" Then
            ' Vietnamese is the last test. An ActivLang that gets past it falls through to End If
            ' with no assignment and no error raised.
            Lang_NoDeleteProfil = "Không thể xóa hồ sơ này!"
        End If
    End Sub

    ''' <summary>
    ''' Same thirteen-branch chain as GetNoDeleteProfil, and likewise without an Else. As a Sub it
    ''' returns nothing: its result is the Lang_TemplateZapretDelete field, so callers must run it
    ''' after ActivLang is set and read the field afterwards.
    ''' </summary>
    Private Sub GetTemplateZapretDelete()
        If ActivLang = "ru" Then
            ' With ActivLang = "pl", the tests for ru, en, zh-TW, cs, de, fr, it and hi fail, and
            ' the ninth assigns the Polish text.
            Lang_TemplateZapretDelete = "Данный шаблон удалять запрещено!"
        ElseIf ActivLang = "en" Then
            Lang_TemplateZapretDelete = "This template must not be deleted!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_TemplateZapretDelete = "此範本不可刪除！"
        ElseIf ActivLang = "cs" Then
            Lang_TemplateZapretDelete = "Tuto šablonu nelze smazat!"
        ElseIf ActivLang = "de" Then
            Lang_TemplateZapretDelete = "Diese Vorlage darf nicht gelöscht werden!"
        ElseIf ActivLang = "fr" Then
            Lang_TemplateZapretDelete = "Ce modèle ne peut pas être supprimé!"
        ElseIf ActivLang = "it" Then
            Lang_TemplateZapretDelete = "Questo modello non può essere eliminato!"
        ElseIf ActivLang = "hi" Then
            Lang_TemplateZapretDelete = "इस टेम्पलेट को नहीं हटाया जाना चाहिए!"
        ElseIf ActivLang = "pl" Then
            Lang_TemplateZapretDelete = "Ten szablon nie może być usunięty!"
        ElseIf ActivLang = "sr" Then
            Lang_TemplateZapretDelete = "Овај шаблон не сме бити обрисан!"
        ElseIf ActivLang = "es" Then
            Lang_TemplateZapretDelete = "¡Esta plantilla no se puede eliminar!"
        ElseIf ActivLang = "tr" Then
            Lang_TemplateZapretDelete = "Bu şablon silinmemelidir!"
        ElseIf ActivLang = "vi" Then
            Lang_TemplateZapretDelete = "Không được xóa mẫu này!"
        End If
    End Sub

    ''' <summary>
    ''' A short layout label with no closing punctuation in any language. Lengths differ widely: 4
    ''' characters for the Chinese "並排雙頁", 16 for the English text and 22 for the Serbian one, so
    ''' space sized for one language may not fit another. English alone is in title case.
    ''' </summary>
    Private Sub GetTwoSidebySide()
        If ActivLang = "ru" Then
            Lang_TwoSidebySide = "Две рядом"
        ElseIf ActivLang = "en" Then
            Lang_TwoSidebySide = "Two Side-by-Side"
        ElseIf ActivLang = "zh-TW" Then
            Lang_TwoSidebySide = "並排雙頁"
        ElseIf ActivLang = "cs" Then
            Lang_TwoSidebySide = "Dvě vedle sebe"
        ElseIf ActivLang = "de" Then
            ' ActivLang = "de" fails the ru, en, zh-TW and cs tests and matches at the fifth.
            Lang_TwoSidebySide = "Zwei nebeneinander"
        ElseIf ActivLang = "fr" Then
            Lang_TwoSidebySide = "Deux côte à côte"
        ElseIf ActivLang = "it" Then
            Lang_TwoSidebySide = "Due affiancati"
        ElseIf ActivLang = "hi" Then
            Lang_TwoSidebySide = "दो आस-पास"
        ElseIf ActivLang = "pl" Then
            Lang_TwoSidebySide = "Dwie obok siebie"
        ElseIf ActivLang = "sr" Then
            Lang_TwoSidebySide = "Два један поред другог"
        ElseIf ActivLang = "es" Then
            Lang_TwoSidebySide = "Dos lado a lado"
        ElseIf ActivLang = "tr" Then
            Lang_TwoSidebySide = "İki yan yana"
        ElseIf ActivLang = "vi" Then
            Lang_TwoSidebySide = "Hai cạnh nhau"
        End If
    End Sub

    ''' <summary>
    ''' The two 260 messages carry the same first sentence word for word in every language and
    ''' differ only in the second: here the files go to the desktop, while in
    ''' GetDlinaFileBolsheSaveStop they cannot be saved. A wording change to the first sentence has
    ''' to be repeated in both methods to keep them identical.
    ''' </summary>
    Private Sub GetDlinaFileBolsheSaveDesktop()
        If ActivLang = "ru" Then
            ' The limit 260 is written into all thirteen texts here and into all thirteen in
            ' GetDlinaFileBolsheSaveStop. Changing the limit means editing those twenty-six
            ' strings by hand.
            Lang_DlinaFileBolsheSaveDesktop = "Длина полного пути папок и файла больше 260 знаков. Файлы будут сохранены на рабочий стол !"
        ElseIf ActivLang = "en" Then
            Lang_DlinaFileBolsheSaveDesktop = "The length of the full path of folders and files is more than 260 characters. The files will be saved to your desktop!"
        ElseIf ActivLang = "zh-TW" Then
            ' Every language, Chinese and Hindi included, writes the limit in ASCII digits, so a
            ' plain text search for 260 finds all twenty-six copies.
            Lang_DlinaFileBolsheSaveDesktop = "資料夾和檔案的完整路徑長度超過260個字元。檔案將儲存到您的桌面！"
        ElseIf ActivLang = "cs" Then
            Lang_DlinaFileBolsheSaveDesktop = "Délka úplné cesty složek a souborů je více než 260 znaků. Soubory budou uloženy na plochu!"
        ElseIf ActivLang = "de" Then
            Lang_DlinaFileBolsheSaveDesktop = "Die Länge des vollständigen Pfads von Ordnern und Dateien beträgt mehr als 260 Zeichen. Die Dateien werden auf dem Desktop gespeichert!"
        ElseIf ActivLang = "fr" Then
            Lang_DlinaFileBolsheSaveDesktop = "La longueur du chemin complet des dossiers et des fichiers dépasse 260 caractères. Les fichiers seront enregistrés sur votre bureau!"
        ElseIf ActivLang = "it" Then
            Lang_DlinaFileBolsheSaveDesktop = "La lunghezza del percorso completo di cartelle e file è superiore a 260 caratteri. I file verranno salvati sul desktop!"
        ElseIf ActivLang = "hi" Then
            ' Hindi ends its first sentence with the danda । and Chinese with the full-width 。, so
            ' in those two texts the sentences are not split by a period and a space.
            Lang_DlinaFileBolsheSaveDesktop = "फ़ोल्डर्स और फाइलों के पूर्ण पथ की लंबाई 260 वर्णों से अधिक है। फाइलें आपके डेस्कटॉप पर सहेजी जाएंगी!"
        ElseIf ActivLang = "pl" Then
            Lang_DlinaFileBolsheSaveDesktop = "Długość pełnej ścieżki folderów i plików przekracza 260 znaków. Pliki zostaną zapisane na pulpicie!"
        ElseIf ActivLang = "sr" Then
            Lang_DlinaFileBolsheSaveDesktop = "Дужина пуне путање фасцикли и датотека је већа од 260 карактера. Датотеке ће бити сачуване на радној површини!"
        ElseIf ActivLang = "es" Then
            ' Here the opening ¡ stands before the second sentence, not at the start of the
            ' string, because only that sentence is an exclamation. The matching Spanish text in
            ' GetDlinaFileBolsheSaveStop places it the same way.
            Lang_DlinaFileBolsheSaveDesktop = "La longitud de la ruta completa de carpetas y archivos es superior a 260 caracteres. ¡Los archivos se guardarán en su escritorio!"
        ElseIf ActivLang = "tr" Then
            Lang_DlinaFileBolsheSaveDesktop = "Klasörlerin ve dosyaların tam yol uzunluğu 260 karakterden fazla. Dosyalar masaüstünüze kaydedilecek!"
        ElseIf ActivLang = "vi" Then
            Lang_DlinaFileBolsheSaveDesktop = "Độ dài đường dẫn đầy đủ của thư mục và file vượt quá 260 ký tự. File sẽ được lưu vào màn hình nền của bạn!"
        End If
    End Sub

    ''' <summary>
    ''' Built the same way as GetDlinaFileBolsheSaveDesktop. The Russian texts of both keep a space
    ''' before the final !, as the Russian question in GetCloseProgramm does before its ?.
    ''' </summary>
    Private Sub GetDlinaFileBolsheSaveStop()
        If ActivLang = "ru" Then
            Lang_DlinaFileBolsheSaveStop = "Длина полного пути папок и файла больше 260 знаков. Файлы невозможно сохранить !"
        ElseIf ActivLang = "en" Then
            Lang_DlinaFileBolsheSaveStop = "The length of the full path of folders and files is more than 260 characters. Files cannot be saved!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DlinaFileBolsheSaveStop = "資料夾和檔案的完整路徑長度超過260個字元。無法儲存檔案！"
        ElseIf ActivLang = "cs" Then
            Lang_DlinaFileBolsheSaveStop = "Délka úplné cesty složek a souborů je více než 260 znaků. Soubory nelze uložit!"
        ElseIf ActivLang = "de" Then
            Lang_DlinaFileBolsheSaveStop = "Die Länge des vollständigen Pfads von Ordnern und Dateien beträgt mehr als 260 Zeichen. Dateien können nicht gespeichert werden!"
        ElseIf ActivLang = "fr" Then
            Lang_DlinaFileBolsheSaveStop = "La longueur du chemin complet des dossiers et des fichiers dépasse 260 caractères. Les fichiers ne peuvent pas être enregistrés!"
        ElseIf ActivLang = "it" Then
            Lang_DlinaFileBolsheSaveStop = "La lunghezza del percorso completo di cartelle e file è superiore a 260 caratteri. Impossibile salvare i file!"
        ElseIf ActivLang = "hi" Then
            Lang_DlinaFileBolsheSaveStop = "फ़ोल्डर्स और फाइलों के पूर्ण पथ की लंबाई 260 वर्णों से अधिक है। फाइलें सहेजी नहीं जा सकतीं!"
        ElseIf ActivLang = "pl" Then
            Lang_DlinaFileBolsheSaveStop = "Długość pełnej ścieżki folderów i plików przekracza 260 znaków. Nie można zapisać plików!"
        ElseIf ActivLang = "sr" Then
            Lang_DlinaFileBolsheSaveStop = "Дужина пуне путање фасцикли и датотека је већа од 260 карактера. Датотеке се не могу сачувати!"
        ElseIf ActivLang = "es" Then
            Lang_DlinaFileBolsheSaveStop = "La longitud de la ruta completa de carpetas y archivos es superior a 260 caracteres. ¡No se pueden guardar los archivos!"
        ElseIf ActivLang = "tr" Then
            Lang_DlinaFileBolsheSaveStop = "Klasörlerin ve dosyaların tam yol uzunluğu 260 karakterden fazla. Dosyalar kaydedilemiyor!"
        ElseIf ActivLang = "vi" Then
            Lang_DlinaFileBolsheSaveStop = "Độ dài đường dẫn đầy đủ của thư mục và file vượt quá 260 ký tự. Không thể lưu file!"
        End If
    End Sub

    ''' <summary>
    ''' A command label: no language ends it with punctuation, unlike the sentence-style texts in
    ''' GetCloseDocument.
    ''' </summary>
    Private Sub GetAddTablicaFormati()
        If ActivLang = "ru" Then
            Lang_AddTablicaFormati = "Добавить таблицу форматов"
        ElseIf ActivLang = "en" Then
            Lang_AddTablicaFormati = "Add format table"
        ElseIf ActivLang = "zh-TW" Then
            Lang_AddTablicaFormati = "新增格式表格"
        ElseIf ActivLang = "cs" Then
            Lang_AddTablicaFormati = "Přidat tabulku formátů"
        ElseIf ActivLang = "de" Then
            Lang_AddTablicaFormati = "Formattabelle hinzufügen"
        ElseIf ActivLang = "fr" Then
            Lang_AddTablicaFormati = "Ajouter un tableau de formats"
        ElseIf ActivLang = "it" Then
            Lang_AddTablicaFormati = "Aggiungi tabella formati"
        ElseIf ActivLang = "hi" Then
            Lang_AddTablicaFormati = "प्रारूप तालिका जोड़ें"
        ElseIf ActivLang = "pl" Then
            Lang_AddTablicaFormati = "Dodaj tabelę formatów"
        ElseIf ActivLang = "sr" Then
            Lang_AddTablicaFormati = "Додај табелу формата"
        ElseIf ActivLang = "es" Then
            Lang_AddTablicaFormati = "Agregar tabla de formatos"
        ElseIf ActivLang = "tr" Then
            Lang_AddTablicaFormati = "Format tablosu ekle"
        ElseIf ActivLang = "vi" Then
            Lang_AddTablicaFormati = "Thêm bảng định dạng"
        End If
    End Sub

    ''' <summary>
    ''' A status message, again with no closing punctuation in any of the thirteen languages.
    ''' </summary>
    Private Sub GetDublicatNotFound()
        If ActivLang = "ru" Then
            Lang_DublicatNotFound = "Дубликаты не найдены"
        ElseIf ActivLang = "en" Then
            Lang_DublicatNotFound = "Duplicates not found"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DublicatNotFound = "找不到重複項"
        ElseIf ActivLang = "cs" Then
            Lang_DublicatNotFound = "Duplicity nebyly nalezeny"
        ElseIf ActivLang = "de" Then
            Lang_DublicatNotFound = "Keine Duplikate gefunden"
        ElseIf ActivLang = "fr" Then
            Lang_DublicatNotFound = "Aucun doublon trouvé"
        ElseIf ActivLang = "it" Then
            Lang_DublicatNotFound = "Nessun duplicato trovato"
        ElseIf ActivLang = "hi" Then
            Lang_DublicatNotFound = "डुप्लिकेट नहीं मिले"
        ElseIf ActivLang = "pl" Then
            Lang_DublicatNotFound = "Nie znaleziono duplikatów"
        ElseIf ActivLang = "sr" Then
            Lang_DublicatNotFound = "Дупликати нису пронађени"
        ElseIf ActivLang = "es" Then
            Lang_DublicatNotFound = "No se encontraron duplicados"
        ElseIf ActivLang = "tr" Then
            Lang_DublicatNotFound = "Yinelenen bulunamadı"
        ElseIf ActivLang = "vi" Then
            Lang_DublicatNotFound = "Không tìm thấy bản sao"
        End If
    End Sub

    ''' <summary>
    ''' Every language ends this text with a sentence stop: a period for the Latin and Cyrillic
    ''' texts, the full-width 。 for Chinese and the danda । for Hindi.
    ''' </summary>
    Private Sub GetCloseDocument()
        If ActivLang = "ru" Then
            Lang_CloseDocument = "Закрыть документ."
        ElseIf ActivLang = "en" Then
            Lang_CloseDocument = "Close document."
        ElseIf ActivLang = "zh-TW" Then
            Lang_CloseDocument = "關閉文件。"
        ElseIf ActivLang = "cs" Then
            Lang_CloseDocument = "Zavřít dokument."
        ElseIf ActivLang = "de" Then
            Lang_CloseDocument = "Dokument schließen."
        ElseIf ActivLang = "fr" Then
            Lang_CloseDocument = "Fermer le document."
        ElseIf ActivLang = "it" Then
            Lang_CloseDocument = "Chiudi documento."
        ElseIf ActivLang = "hi" Then
            Lang_CloseDocument = "दस्तावेज़ बंद करें।"
        ElseIf ActivLang = "pl" Then
            Lang_CloseDocument = "Zamknij dokument."
        ElseIf ActivLang = "sr" Then
            Lang_CloseDocument = "Затвори документ."
        ElseIf ActivLang = "es" Then
            Lang_CloseDocument = "Cerrar documento."
        ElseIf ActivLang = "tr" Then
            Lang_CloseDocument = "Belgeyi kapat."
        ElseIf ActivLang = "vi" Then
            Lang_CloseDocument = "Đóng tài liệu."
        End If
    End Sub

    ''' <summary>
    ''' Chinese, Spanish and Turkish each mark the question in their own way: the full-width ？, an
    ''' opening ¿ paired with the closing ?, and the particle mı placed before the ?.
    ''' </summary>
    Private Sub GetCloseProgramm()
        If ActivLang = "ru" Then
            ' Every language ends this text with a question mark, the Russian one after a space,
            ' so it reads as a yes/no question.
            Lang_CloseProgramm = "Закрыть программу ?"
        ElseIf ActivLang = "en" Then
            Lang_CloseProgramm = "Close program?"
        ElseIf ActivLang = "zh-TW" Then
            Lang_CloseProgramm = "關閉程式？"
        ElseIf ActivLang = "cs" Then
            Lang_CloseProgramm = "Zavřít program?"
        ElseIf ActivLang = "de" Then
            Lang_CloseProgramm = "Programm schließen?"
        ElseIf ActivLang = "fr" Then
            Lang_CloseProgramm = "Fermer le programme?"
        ElseIf ActivLang = "it" Then
            Lang_CloseProgramm = "Chiudere il programma?"
        ElseIf ActivLang = "hi" Then
            Lang_CloseProgramm = "प्रोग्राम बंद करें?"
        ElseIf ActivLang = "pl" Then
            Lang_CloseProgramm = "Zamknąć program?"
        ElseIf ActivLang = "sr" Then
            Lang_CloseProgramm = "Затворити програм?"
        ElseIf ActivLang = "es" Then
            Lang_CloseProgramm = "¿Cerrar programa?"
        ElseIf ActivLang = "tr" Then
            Lang_CloseProgramm = "Program kapatılsın mı?"
        ElseIf ActivLang = "vi" Then
            Lang_CloseProgramm = "Đóng chương trình?"
        End If
    End Sub

    ''' <summary>
    ''' No language adds an ellipsis or trailing space here, so anything appended must supply its
    ''' own separator.
    ''' </summary>
    Private Sub GetLoading()
        ' String.Length of this word ranges from 3 for the Chinese "載入中" to 13 for the Hindi text,
        ' with the English "Loading" at 7, so code that measures or pads it gets a different
        ' result for each language.
        If ActivLang = "ru" Then
            Lang_Loading = "Загрузка"
        ElseIf ActivLang = "en" Then
            Lang_Loading = "Loading"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Loading = "載入中"
        ElseIf ActivLang = "cs" Then
            Lang_Loading = "Načítání"
        ElseIf ActivLang = "de" Then
            Lang_Loading = "Laden"
        ElseIf ActivLang = "fr" Then
            Lang_Loading = "Chargement"
        ElseIf ActivLang = "it" Then
            Lang_Loading = "Caricamento"
        ElseIf ActivLang = "hi" Then
            ' Length counts UTF-16 units, and Devanagari vowel signs are separate units: "लोड"
            ' alone has length 3, from ल, the sign ो and ड, so with its three spaces the whole
            ' text reaches 13.
            Lang_Loading = "लोड हो रहा है"
        ElseIf ActivLang = "pl" Then
            Lang_Loading = "Ładowanie"
        ElseIf ActivLang = "sr" Then
            Lang_Loading = "Учитавање"
        ElseIf ActivLang = "es" Then
            Lang_Loading = "Cargando"
        ElseIf ActivLang = "tr" Then
            Lang_Loading = "Yükleniyor"
        ElseIf ActivLang = "vi" Then
            Lang_Loading = "Đang tải"
        End If
    End Sub

End Module
