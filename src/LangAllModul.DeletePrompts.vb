' Fills a set of user-facing strings, choosing each one by the current value of ActivLang. The
' strings cover deletion confirmations, an insertion-point prompt, a CAD connection success
' notice, a case-sensitivity option label and file-related labels. Each of the ten private subs
' follows one pattern: an If/ElseIf chain compares ActivLang against the same thirteen language
' codes in the same order and writes the matching literal into its own Lang_ variable. Nothing is
' returned, and the results are left in those shared variables for other code to read. Because the
' subs only read ActivLang, they must run after it is set and again after it changes, or the
' strings keep the earlier language.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_DeleteProfil to a confirmation question warning that a deleted profile cannot be
    ''' recovered. For example, with ActivLang = "de" the tests for "ru", "en", "zh-TW" and "cs"
    ''' fail, the fifth test matches and the German sentence is stored, and the later branches are
    ''' never evaluated.
    ''' </summary>
    Private Sub GetDeleteProfil()
        ' There is no Else branch, so a code outside the thirteen listed, such as "ja", matches
        ' nothing and Lang_DeleteProfil keeps whatever value it held before the call. A Nothing
        ' ActivLang compares like an empty string in VB and likewise matches nothing.
        If ActivLang = "ru" Then
            ' The space before the question mark is part of the literal and is shown to the user
            ' exactly as written.
            Lang_DeleteProfil = "Удалить профиль ? Восстановить после удаления не возможно."
        ElseIf ActivLang = "en" Then
            Lang_DeleteProfil = "Delete profile ? Recovering after deletion is not possible."
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeleteProfil = "刪除設定檔？刪除後無法復原。"
        ElseIf ActivLang = "cs" Then
            Lang_DeleteProfil = "Smazat profil? Obnovení po smazání není možné."
        ElseIf ActivLang = "de" Then
            Lang_DeleteProfil = "Profil löschen? Wiederherstellung nach Löschung nicht möglich."
        ElseIf ActivLang = "fr" Then
            Lang_DeleteProfil = "Supprimer le profil ? La récupération après suppression est impossible."
        ElseIf ActivLang = "it" Then
            Lang_DeleteProfil = "Eliminare il profilo? Il recupero dopo l'eliminazione non è possibile."
        ElseIf ActivLang = "hi" Then
            Lang_DeleteProfil = "प्रोफ़ाइल हटाएं? हटाने के बाद पुनर्प्राप्ति संभव नहीं है।"
        ElseIf ActivLang = "pl" Then
            Lang_DeleteProfil = "Usunąć profil? Przywrócenie po usunięciu nie jest możliwe."
        ElseIf ActivLang = "sr" Then
            Lang_DeleteProfil = "Обрисати профил? Враћање након брисања није могуће."
        ElseIf ActivLang = "es" Then
            Lang_DeleteProfil = "¿Eliminar perfil? La recuperación después de la eliminación no es posible."
        ElseIf ActivLang = "tr" Then
            Lang_DeleteProfil = "Profil silinsin mi? Silindikten sonra geri yüklenemez."
        ElseIf ActivLang = "vi" Then
            Lang_DeleteProfil = "Xóa hồ sơ? Không thể khôi phục sau khi xóa."
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_DeletePages to a short imperative label without a question mark, unlike the
    ''' confirmation prompts in this module, so it reads as the name of an action rather than a
    ''' question.
    ''' </summary>
    Private Sub GetDeletePages()
        ' The chain lists the same thirteen codes in the same order as every other sub here.
        ' Adding a language means adding a branch to all ten chains. Any chain that is missed
        ' keeps its previous text while that language is active.
        If ActivLang = "ru" Then
            Lang_DeletePages = "Удалить страницы"
        ElseIf ActivLang = "en" Then
            Lang_DeletePages = "Delete pages"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeletePages = "刪除頁面"
        ElseIf ActivLang = "cs" Then
            Lang_DeletePages = "Smazat stránky"
        ElseIf ActivLang = "de" Then
            Lang_DeletePages = "Seiten löschen"
        ElseIf ActivLang = "fr" Then
            Lang_DeletePages = "Supprimer les pages"
        ElseIf ActivLang = "it" Then
            Lang_DeletePages = "Elimina pagine"
        ElseIf ActivLang = "hi" Then
            Lang_DeletePages = "पृष्ठ हटाएं"
        ElseIf ActivLang = "pl" Then
            Lang_DeletePages = "Usuń strony"
        ElseIf ActivLang = "sr" Then
            Lang_DeletePages = "Обриши странице"
        ElseIf ActivLang = "es" Then
            Lang_DeletePages = "Eliminar páginas"
        ElseIf ActivLang = "tr" Then
            Lang_DeletePages = "Sayfaları sil"
        ElseIf ActivLang = "vi" Then
            Lang_DeletePages = "Xóa trang"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_DeleteRowsTabl to a question about removing table rows; the text holds no
    ''' placeholder for a row count or table name.
    ''' </summary>
    Private Sub GetDeleteRowsTabl()
        ' As in the other chains, only the first matching test assigns, so at most one literal is
        ' written per call.
        If ActivLang = "ru" Then
            Lang_DeleteRowsTabl = "Удалить строки таблицы ?"
        ElseIf ActivLang = "en" Then
            Lang_DeleteRowsTabl = "Remove table rows?"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeleteRowsTabl = "刪除表格列？"
        ElseIf ActivLang = "cs" Then
            Lang_DeleteRowsTabl = "Odstranit řádky tabulky?"
        ElseIf ActivLang = "de" Then
            Lang_DeleteRowsTabl = "Tabellenzeilen entfernen?"
        ElseIf ActivLang = "fr" Then
            Lang_DeleteRowsTabl = "Supprimer les lignes du tableau ?"
        ElseIf ActivLang = "it" Then
            Lang_DeleteRowsTabl = "Rimuovere righe tabella?"
        ElseIf ActivLang = "hi" Then
            Lang_DeleteRowsTabl = "तालिका पंक्तियाँ हटाएं?"
        ElseIf ActivLang = "pl" Then
            Lang_DeleteRowsTabl = "Usunąć wiersze tabeli?"
        ElseIf ActivLang = "sr" Then
            Lang_DeleteRowsTabl = "Уклонити редове табеле?"
        ElseIf ActivLang = "es" Then
            Lang_DeleteRowsTabl = "¿Eliminar filas de la tabla?"
        ElseIf ActivLang = "tr" Then
            Lang_DeleteRowsTabl = "Tablo satırları kaldırılsın mı?"
        ElseIf ActivLang = "vi" Then
            Lang_DeleteRowsTabl = "Xóa hàng bảng?"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_DeleteTemplate, mirroring GetDeleteProfil with "template" in place of "profile",
    ''' including the warning that restoring after deletion is not possible.
    ''' </summary>
    Private Sub GetDeleteTemplate()
        ' Each code is compared as a whole string, so "zh-TW" matches only that exact tag. A tag
        ' such as "zh-CN" or a bare "zh" falls through every branch and leaves the variable
        ' unchanged.
        If ActivLang = "ru" Then
            Lang_DeleteTemplate = "Удалить шаблон ? Восстановить после удаления не возможно."
        ElseIf ActivLang = "en" Then
            Lang_DeleteTemplate = "Delete template? It is not possible to restore after deletion."
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeleteTemplate = "刪除範本？刪除後無法復原。"
        ElseIf ActivLang = "cs" Then
            Lang_DeleteTemplate = "Smazat šablonu? Obnova po smazání není možná."
        ElseIf ActivLang = "de" Then
            Lang_DeleteTemplate = "Vorlage löschen? Wiederherstellung nach dem Löschen ist nicht möglich."
        ElseIf ActivLang = "fr" Then
            Lang_DeleteTemplate = "Supprimer le modèle ? La restauration après la suppression est impossible."
        ElseIf ActivLang = "it" Then
            Lang_DeleteTemplate = "Eliminare il modello? Il ripristino dopo l'eliminazione non è possibile."
        ElseIf ActivLang = "hi" Then
            Lang_DeleteTemplate = "टेम्पलेट हटाएं? हटाने के बाद पुनर्स्थापित करना संभव नहीं है।"
        ElseIf ActivLang = "pl" Then
            Lang_DeleteTemplate = "Usunąć szablon? Przywrócenie po usunięciu nie jest możliwe."
        ElseIf ActivLang = "sr" Then
            Lang_DeleteTemplate = "Обрисати шаблон? Враћање након брисања није могуће."
        ElseIf ActivLang = "es" Then
            Lang_DeleteTemplate = "¿Eliminar plantilla? La restauración después de la eliminación no es posible."
        ElseIf ActivLang = "tr" Then
            Lang_DeleteTemplate = "Şablon silinsin mi? Silindikten sonra geri yükleme mümkün değil."
        ElseIf ActivLang = "vi" Then
            Lang_DeleteTemplate = "Xóa mẫu? Không thể khôi phục sau khi xóa."
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_DeleteVopros to the shortest, generic delete confirmation, which names no object
    ''' and carries no warning about recovery.
    ''' </summary>
    Private Sub GetDeleteVopros()
        ' A call costs at most thirteen string comparisons. Calling it again with the same
        ' ActivLang simply writes the same literal again.
        If ActivLang = "ru" Then
            Lang_DeleteVopros = "Удалить ?"
        ElseIf ActivLang = "en" Then
            Lang_DeleteVopros = "Delete ?"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeleteVopros = "刪除？"
        ElseIf ActivLang = "cs" Then
            Lang_DeleteVopros = "Smazat?"
        ElseIf ActivLang = "de" Then
            Lang_DeleteVopros = "Löschen?"
        ElseIf ActivLang = "fr" Then
            Lang_DeleteVopros = "Supprimer ?"
        ElseIf ActivLang = "it" Then
            Lang_DeleteVopros = "Eliminare?"
        ElseIf ActivLang = "hi" Then
            Lang_DeleteVopros = "हटाएं?"
        ElseIf ActivLang = "pl" Then
            Lang_DeleteVopros = "Usunąć?"
        ElseIf ActivLang = "sr" Then
            Lang_DeleteVopros = "Обрисати?"
        ElseIf ActivLang = "es" Then
            Lang_DeleteVopros = "¿Eliminar?"
        ElseIf ActivLang = "tr" Then
            Lang_DeleteVopros = "Silinsin mi?"
        ElseIf ActivLang = "vi" Then
            Lang_DeleteVopros = "Xóa?"
        End If
    End Sub
    ''' <summary>
    ''' The variable written here is Lang_GetInsertPoint, whose name differs from this sub's name;
    ''' code that shows the prompt reads that variable, not anything named after the sub.
    ''' </summary>
    Private Sub GetSelectInsertPoint()
        ' For "vi", the last code tested, all twelve earlier comparisons run and fail before the
        ' Vietnamese prompt is stored.
        If ActivLang = "ru" Then
            Lang_GetInsertPoint = "Укажите точку вставки"
        ElseIf ActivLang = "en" Then
            Lang_GetInsertPoint = "Pick an insertion point"
        ElseIf ActivLang = "zh-TW" Then
            Lang_GetInsertPoint = "選取插入點"
        ElseIf ActivLang = "cs" Then
            Lang_GetInsertPoint = "Vyberte bod vložení"
        ElseIf ActivLang = "de" Then
            Lang_GetInsertPoint = "Einfügepunkt auswählen"
        ElseIf ActivLang = "fr" Then
            Lang_GetInsertPoint = "Sélectionner un point d'insertion"
        ElseIf ActivLang = "it" Then
            Lang_GetInsertPoint = "Seleziona punto di inserimento"
        ElseIf ActivLang = "hi" Then
            Lang_GetInsertPoint = "सम्मिलन बिंदु चुनें"
        ElseIf ActivLang = "pl" Then
            Lang_GetInsertPoint = "Wybierz punkt wstawienia"
        ElseIf ActivLang = "sr" Then
            Lang_GetInsertPoint = "Изаберите тачку уметања"
        ElseIf ActivLang = "es" Then
            Lang_GetInsertPoint = "Seleccionar punto de inserción"
        ElseIf ActivLang = "tr" Then
            Lang_GetInsertPoint = "Yerleştirme noktası seç"
        ElseIf ActivLang = "vi" Then
            Lang_GetInsertPoint = "Chọn điểm chèn"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_CADOpenOk to a success message about opening and connecting to a CAD program; the
    ''' sub only prepares the text and performs no connection itself.
    ''' </summary>
    Private Sub GetCADOpenOk()
        ' The message text is fixed and contains no program name or path, only the generic word
        ' CAD in every language.
        If ActivLang = "ru" Then
            Lang_CADOpenOk = "Успешное открытие и подключение к CAD программе!"
        ElseIf ActivLang = "en" Then
            Lang_CADOpenOk = "Successfully opened and connected to CAD program!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_CADOpenOk = "成功開啟並連接CAD程式！"
        ElseIf ActivLang = "cs" Then
            Lang_CADOpenOk = "Úspěšně otevřen a připojen k CAD programu!"
        ElseIf ActivLang = "de" Then
            Lang_CADOpenOk = "CAD-Programm erfolgreich geöffnet und verbunden!"
        ElseIf ActivLang = "fr" Then
            Lang_CADOpenOk = "Programme CAD ouvert et connecté avec succès!"
        ElseIf ActivLang = "it" Then
            Lang_CADOpenOk = "Programma CAD aperto e connesso con successo!"
        ElseIf ActivLang = "hi" Then
            Lang_CADOpenOk = "CAD प्रोग्राम सफलतापूर्वक खोला और कनेक्ट किया गया!"
        ElseIf ActivLang = "pl" Then
            Lang_CADOpenOk = "Pomyślnie otwarto i połączono z programem CAD!"
        ElseIf ActivLang = "sr" Then
            Lang_CADOpenOk = "Успешно отворен и повезан са CAD програмом!"
        ElseIf ActivLang = "es" Then
            Lang_CADOpenOk = "¡Programa CAD abierto y conectado con éxito!"
        ElseIf ActivLang = "tr" Then
            Lang_CADOpenOk = "CAD programı başarıyla açıldı ve bağlanıldı!"
        ElseIf ActivLang = "vi" Then
            Lang_CADOpenOk = "Đã mở và kết nối thành công với chương trình CAD!"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_ItemMatchCase to a label for a case-sensitive matching option; the translations
    ''' differ widely in length, from the two English words to the longer Polish and Serbian
    ''' phrases.
    ''' </summary>
    Private Sub GetItemMatchCase()
        ' The label only names the option; its on or off state is held elsewhere, since nothing
        ' here reads or stores it.
        If ActivLang = "ru" Then
            Lang_ItemMatchCase = "Учитывать регистр"
        ElseIf ActivLang = "en" Then
            Lang_ItemMatchCase = "Case sensitive"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ItemMatchCase = "區分大小寫"
        ElseIf ActivLang = "cs" Then
            Lang_ItemMatchCase = "Rozlišovat velikost"
        ElseIf ActivLang = "de" Then
            Lang_ItemMatchCase = "Groß-/Kleinschreibung"
        ElseIf ActivLang = "fr" Then
            Lang_ItemMatchCase = "Respecter la casse"
        ElseIf ActivLang = "it" Then
            Lang_ItemMatchCase = "Maiuscole/minuscole"
        ElseIf ActivLang = "hi" Then
            Lang_ItemMatchCase = "केस संवेदी"
        ElseIf ActivLang = "pl" Then
            Lang_ItemMatchCase = "Uwzględnij wielkość liter"
        ElseIf ActivLang = "sr" Then
            Lang_ItemMatchCase = "Разликуј велика и мала слова"
        ElseIf ActivLang = "es" Then
            Lang_ItemMatchCase = "Distinguir mayúsculas"
        ElseIf ActivLang = "tr" Then
            Lang_ItemMatchCase = "Büyük/küçük harf duyarlı"
        ElseIf ActivLang = "vi" Then
            Lang_ItemMatchCase = "Phân biệt chữ hoa/thường"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_File to the word for a file. The "it" and "vi" branches store the same "File" as
    ''' "en", but they still need their own branches. Without a match, the variable would keep the
    ''' word from the previously active language.
    ''' </summary>
    Private Sub GetFile()
        ' The chain mirrors every other sub in the module, so the language order stays aligned
        ' across all ten chains.
        If ActivLang = "ru" Then
            Lang_File = "Файл"
        ElseIf ActivLang = "en" Then
            Lang_File = "File"
        ElseIf ActivLang = "zh-TW" Then
            Lang_File = "檔案"
        ElseIf ActivLang = "cs" Then
            Lang_File = "Soubor"
        ElseIf ActivLang = "de" Then
            Lang_File = "Datei"
        ElseIf ActivLang = "fr" Then
            Lang_File = "Fichier"
        ElseIf ActivLang = "it" Then
            Lang_File = "File"
        ElseIf ActivLang = "hi" Then
            Lang_File = "फाइल"
        ElseIf ActivLang = "pl" Then
            Lang_File = "Plik"
        ElseIf ActivLang = "sr" Then
            Lang_File = "Датотека"
        ElseIf ActivLang = "es" Then
            Lang_File = "Archivo"
        ElseIf ActivLang = "tr" Then
            Lang_File = "Dosya"
        ElseIf ActivLang = "vi" Then
            Lang_File = "File"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_FileNotFound to a plain message that holds no file name or placeholder, so any
    ''' path shown alongside it has to come from the code that displays it.
    ''' </summary>
    Private Sub GetFileNotFound()
        ' The same thirteen codes apply here. An unmatched code leaves Lang_FileNotFound as it
        ' was, which may be the text of a previous language or whatever it held before any call.
        If ActivLang = "ru" Then
            Lang_FileNotFound = "Файл не найден"
        ElseIf ActivLang = "en" Then
            Lang_FileNotFound = "File not found"
        ElseIf ActivLang = "zh-TW" Then
            Lang_FileNotFound = "找不到檔案"
        ElseIf ActivLang = "cs" Then
            Lang_FileNotFound = "Soubor nenalezen"
        ElseIf ActivLang = "de" Then
            Lang_FileNotFound = "Datei nicht gefunden"
        ElseIf ActivLang = "fr" Then
            Lang_FileNotFound = "Fichier non trouvé"
        ElseIf ActivLang = "it" Then
            Lang_FileNotFound = "File non trovato"
        ElseIf ActivLang = "hi" Then
            Lang_FileNotFound = "फाइल नहीं मिली"
        ElseIf ActivLang = "pl" Then
            Lang_FileNotFound = "Nie znaleziono pliku"
        ElseIf ActivLang = "sr" Then
            Lang_FileNotFound = "Датотека није пронађена"
        ElseIf ActivLang = "es" Then
            Lang_FileNotFound = "Archivo no encontrado"
        ElseIf ActivLang = "tr" Then
            Lang_FileNotFound = "Dosya bulunamadı"
        ElseIf ActivLang = "vi" Then
            Lang_FileNotFound = "Không tìm thấy file"
        End If
    End Sub
End Module
