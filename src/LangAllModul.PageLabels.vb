' Fills module-level interface strings (list-saved notice, help, page, column, print style, text,
' object type, delete and a layout-removal warning) in the language chosen by ActivLang. Each
' Private Sub tests ActivLang against the same thirteen codes in the same order, from "ru" to
' "vi", and assigns one translated literal to its own Lang_ variable; none takes parameters or
' returns a value. ActivLang must hold the wanted code before any of them runs, and they must run
' again after it changes, or the variables keep text from the earlier language. For a code outside
' the thirteen, every variable keeps whatever value it held before.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_SpisokSave to a one-sentence confirmation that already ends in its sentence mark
    ''' (a full stop, or the Chinese or Hindi equivalent), so callers can show it as is without
    ''' adding punctuation.
    ''' </summary>
    Private Sub GetSpisokSave()
        ' Each test compares the whole code, so a regional form such as "ru-RU" or "en-US" matches
        ' no branch and Lang_SpisokSave is left unchanged.
        If ActivLang = "ru" Then
            Lang_SpisokSave = "Список сохранён."
        ElseIf ActivLang = "en" Then
            Lang_SpisokSave = "List saved."
        ElseIf ActivLang = "zh-TW" Then
            Lang_SpisokSave = "清單已儲存。"
        ElseIf ActivLang = "cs" Then
            Lang_SpisokSave = "Seznam uložen."
        ElseIf ActivLang = "de" Then
            Lang_SpisokSave = "Liste gespeichert."
        ElseIf ActivLang = "fr" Then
            Lang_SpisokSave = "Liste enregistrée."
        ElseIf ActivLang = "it" Then
            Lang_SpisokSave = "Elenco salvato."
        ElseIf ActivLang = "hi" Then
            Lang_SpisokSave = "सूची सहेजी गई।"
        ElseIf ActivLang = "pl" Then
            Lang_SpisokSave = "Lista zapisana."
        ElseIf ActivLang = "sr" Then
            Lang_SpisokSave = "Листа сачувана."
        ElseIf ActivLang = "es" Then
            Lang_SpisokSave = "Lista guardada."
        ElseIf ActivLang = "tr" Then
            Lang_SpisokSave = "Liste kaydedildi."
        ElseIf ActivLang = "vi" Then
            Lang_SpisokSave = "Đã lưu danh sách."
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Help to a one-word help caption; for "es" the chain passes ten failed tests before
    ''' reaching "Ayuda", and for "vi" all twelve earlier tests fail first.
    ''' </summary>
    Private Sub GetHelp()
        If ActivLang = "ru" Then
            Lang_Help = "Справка"
        ElseIf ActivLang = "en" Then
            Lang_Help = "Help"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Help = "說明"
        ElseIf ActivLang = "cs" Then
            Lang_Help = "Nápověda"
        ElseIf ActivLang = "de" Then
            Lang_Help = "Hilfe"
        ElseIf ActivLang = "fr" Then
            Lang_Help = "Aide"
        ElseIf ActivLang = "it" Then
            Lang_Help = "Aiuto"
        ElseIf ActivLang = "hi" Then
            Lang_Help = "सहायता"
        ElseIf ActivLang = "pl" Then
            Lang_Help = "Pomoc"
        ElseIf ActivLang = "sr" Then
            Lang_Help = "Помоћ"
        ElseIf ActivLang = "es" Then
            Lang_Help = "Ayuda"
        ElseIf ActivLang = "tr" Then
            Lang_Help = "Yardım"
        ElseIf ActivLang = "vi" Then
            Lang_Help = "Trợ giúp"
        End If
    End Sub

    ''' <summary>
    ''' Lang_Stranic gets the plural word ("Pages" for "en", "Seiten" for "de"), unlike
    ''' Lang_Stranica below; for "sr", "tr", "vi" and "hi" both variables receive the same word, so
    ''' code that tells the two apart by their text cannot do so in those languages.
    ''' </summary>
    Private Sub GetStranic()
        If ActivLang = "ru" Then
            Lang_Stranic = "Страниц"
        ElseIf ActivLang = "en" Then
            Lang_Stranic = "Pages"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Stranic = "頁面"
        ElseIf ActivLang = "cs" Then
            Lang_Stranic = "Stránek"
        ElseIf ActivLang = "de" Then
            Lang_Stranic = "Seiten"
        ElseIf ActivLang = "fr" Then
            ' "fr" yields the same "Pages" as "en", so equal strings across languages are expected
            ' and say nothing about which branch ran.
            Lang_Stranic = "Pages"
        ElseIf ActivLang = "it" Then
            Lang_Stranic = "Pagine"
        ElseIf ActivLang = "hi" Then
            Lang_Stranic = "पृष्ठ"
        ElseIf ActivLang = "pl" Then
            Lang_Stranic = "Stron"
        ElseIf ActivLang = "sr" Then
            Lang_Stranic = "Страница"
        ElseIf ActivLang = "es" Then
            Lang_Stranic = "Páginas"
        ElseIf ActivLang = "tr" Then
            Lang_Stranic = "Sayfa"
        ElseIf ActivLang = "vi" Then
            Lang_Stranic = "Trang"
        End If
    End Sub

    ''' <summary>
    ''' Sets the singular page label, so for "de" this gives "Seite" while GetStranic gives
    ''' "Seiten"; for "sr" both give "Страница".
    ''' </summary>
    Private Sub GetStranica()
        If ActivLang = "ru" Then
            Lang_Stranica = "Страница"
        ElseIf ActivLang = "en" Then
            Lang_Stranica = "Page"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Stranica = "頁"
        ElseIf ActivLang = "cs" Then
            Lang_Stranica = "Stránka"
        ElseIf ActivLang = "de" Then
            Lang_Stranica = "Seite"
        ElseIf ActivLang = "fr" Then
            Lang_Stranica = "Page"
        ElseIf ActivLang = "it" Then
            Lang_Stranica = "Pagina"
        ElseIf ActivLang = "hi" Then
            Lang_Stranica = "पृष्ठ"
        ElseIf ActivLang = "pl" Then
            Lang_Stranica = "Strona"
        ElseIf ActivLang = "sr" Then
            Lang_Stranica = "Страница"
        ElseIf ActivLang = "es" Then
            Lang_Stranica = "Página"
        ElseIf ActivLang = "tr" Then
            Lang_Stranica = "Sayfa"
        ElseIf ActivLang = "vi" Then
            Lang_Stranica = "Trang"
        End If
    End Sub

    ''' <summary>
    ''' Sets the label for a whole-page choice; for "zh-TW" it is only two characters, so layouts
    ''' sized to the English "Full page" are not sized by the longest entry.
    ''' </summary>
    Private Sub GetStranicaCelikom()
        If ActivLang = "ru" Then
            Lang_StranicaCelikom = "Страница целиком"
        ElseIf ActivLang = "en" Then
            Lang_StranicaCelikom = "Full page"
        ElseIf ActivLang = "zh-TW" Then
            Lang_StranicaCelikom = "整頁"
        ElseIf ActivLang = "cs" Then
            Lang_StranicaCelikom = "Celá stránka"
        ElseIf ActivLang = "de" Then
            Lang_StranicaCelikom = "Ganze Seite"
        ElseIf ActivLang = "fr" Then
            Lang_StranicaCelikom = "Page entière"
        ElseIf ActivLang = "it" Then
            Lang_StranicaCelikom = "Pagina intera"
        ElseIf ActivLang = "hi" Then
            Lang_StranicaCelikom = "पूरा पृष्ठ"
        ElseIf ActivLang = "pl" Then
            Lang_StranicaCelikom = "Cała strona"
        ElseIf ActivLang = "sr" Then
            Lang_StranicaCelikom = "Цела страница"
        ElseIf ActivLang = "es" Then
            Lang_StranicaCelikom = "Página completa"
        ElseIf ActivLang = "tr" Then
            Lang_StranicaCelikom = "Tam sayfa"
        ElseIf ActivLang = "vi" Then
            Lang_StranicaCelikom = "Toàn trang"
        End If
    End Sub

    ''' <summary>
    ''' Sets the column label; as with the other Subs, an unmatched code leaves Lang_Stolbec holding
    ''' its earlier value.
    ''' </summary>
    Private Sub GetStolbec()
        If ActivLang = "ru" Then
            Lang_Stolbec = "Столбец"
        ElseIf ActivLang = "en" Then
            Lang_Stolbec = "Column"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Stolbec = "欄"
        ElseIf ActivLang = "cs" Then
            Lang_Stolbec = "Sloupec"
        ElseIf ActivLang = "de" Then
            Lang_Stolbec = "Spalte"
        ElseIf ActivLang = "fr" Then
            Lang_Stolbec = "Colonne"
        ElseIf ActivLang = "it" Then
            Lang_Stolbec = "Colonna"
        ElseIf ActivLang = "hi" Then
            Lang_Stolbec = "कॉलम"
        ElseIf ActivLang = "pl" Then
            Lang_Stolbec = "Kolumna"
        ElseIf ActivLang = "sr" Then
            Lang_Stolbec = "Колона"
        ElseIf ActivLang = "es" Then
            Lang_Stolbec = "Columna"
        ElseIf ActivLang = "tr" Then
            Lang_Stolbec = "Sütun"
        ElseIf ActivLang = "vi" Then
            Lang_Stolbec = "Cột"
        End If
    End Sub

    ''' <summary>
    ''' Sets the print-style label; the "fr" text holds an apostrophe, which a Visual Basic string
    ''' literal accepts as is because only double quotes need doubling inside it.
    ''' </summary>
    Private Sub GetStilPrint()
        If ActivLang = "ru" Then
            Lang_StilPrint = "Стиль печати"
        ElseIf ActivLang = "en" Then
            Lang_StilPrint = "Print style"
        ElseIf ActivLang = "zh-TW" Then
            Lang_StilPrint = "列印樣式"
        ElseIf ActivLang = "cs" Then
            Lang_StilPrint = "Styl tisku"
        ElseIf ActivLang = "de" Then
            Lang_StilPrint = "Druckstil"
        ElseIf ActivLang = "fr" Then
            Lang_StilPrint = "Style d'impression"
        ElseIf ActivLang = "it" Then
            Lang_StilPrint = "Stile di stampa"
        ElseIf ActivLang = "hi" Then
            Lang_StilPrint = "मुद्रण शैली"
        ElseIf ActivLang = "pl" Then
            Lang_StilPrint = "Styl druku"
        ElseIf ActivLang = "sr" Then
            Lang_StilPrint = "Стил штампе"
        ElseIf ActivLang = "es" Then
            Lang_StilPrint = "Estilo de impresión"
        ElseIf ActivLang = "tr" Then
            Lang_StilPrint = "Yazdırma stili"
        ElseIf ActivLang = "vi" Then
            Lang_StilPrint = "Kiểu in"
        End If
    End Sub

    ''' <summary>
    ''' Lang_TextStr is "Text" for "en", "cs" and "de", and "Текст" for both "ru" and "sr", so five
    ''' of the thirteen branches share two values.
    ''' </summary>
    Private Sub GetTextStr()
        If ActivLang = "ru" Then
            Lang_TextStr = "Текст"
        ElseIf ActivLang = "en" Then
            Lang_TextStr = "Text"
        ElseIf ActivLang = "zh-TW" Then
            Lang_TextStr = "文字"
        ElseIf ActivLang = "cs" Then
            Lang_TextStr = "Text"
        ElseIf ActivLang = "de" Then
            Lang_TextStr = "Text"
        ElseIf ActivLang = "fr" Then
            Lang_TextStr = "Texte"
        ElseIf ActivLang = "it" Then
            Lang_TextStr = "Testo"
        ElseIf ActivLang = "hi" Then
            Lang_TextStr = "पाठ"
        ElseIf ActivLang = "pl" Then
            Lang_TextStr = "Tekst"
        ElseIf ActivLang = "sr" Then
            Lang_TextStr = "Текст"
        ElseIf ActivLang = "es" Then
            Lang_TextStr = "Texto"
        ElseIf ActivLang = "tr" Then
            Lang_TextStr = "Metin"
        ElseIf ActivLang = "vi" Then
            Lang_TextStr = "Văn bản"
        End If
    End Sub

    ''' <summary>
    ''' Sets the object-type label; "ru" and "en" capitalise both words while the other languages
    ''' capitalise only the first, so callers should not change the case to make them match.
    ''' </summary>
    Private Sub GetTypeObject()
        If ActivLang = "ru" Then
            Lang_TypeObject = "Тип Объекта"
        ElseIf ActivLang = "en" Then
            Lang_TypeObject = "Object Type"
        ElseIf ActivLang = "zh-TW" Then
            Lang_TypeObject = "物件類型"
        ElseIf ActivLang = "cs" Then
            Lang_TypeObject = "Typ objektu"
        ElseIf ActivLang = "de" Then
            Lang_TypeObject = "Objekttyp"
        ElseIf ActivLang = "fr" Then
            Lang_TypeObject = "Type d'objet"
        ElseIf ActivLang = "it" Then
            Lang_TypeObject = "Tipo oggetto"
        ElseIf ActivLang = "hi" Then
            Lang_TypeObject = "ऑब्जेक्ट प्रकार"
        ElseIf ActivLang = "pl" Then
            Lang_TypeObject = "Typ obiektu"
        ElseIf ActivLang = "sr" Then
            Lang_TypeObject = "Тип објекта"
        ElseIf ActivLang = "es" Then
            Lang_TypeObject = "Tipo de objeto"
        ElseIf ActivLang = "tr" Then
            Lang_TypeObject = "Nesne türü"
        ElseIf ActivLang = "vi" Then
            Lang_TypeObject = "Loại đối tượng"
        End If
    End Sub

    ''' <summary>
    ''' Sets a short imperative delete caption, for example "Sil" for "tr" and "Löschen" for "de".
    ''' </summary>
    Private Sub GetDelete()
        If ActivLang = "ru" Then
            Lang_Delete = "Удалить"
        ElseIf ActivLang = "en" Then
            Lang_Delete = "Delete"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Delete = "刪除"
        ElseIf ActivLang = "cs" Then
            Lang_Delete = "Smazat"
        ElseIf ActivLang = "de" Then
            Lang_Delete = "Löschen"
        ElseIf ActivLang = "fr" Then
            Lang_Delete = "Supprimer"
        ElseIf ActivLang = "it" Then
            Lang_Delete = "Elimina"
        ElseIf ActivLang = "hi" Then
            Lang_Delete = "हटाएं"
        ElseIf ActivLang = "pl" Then
            Lang_Delete = "Usuń"
        ElseIf ActivLang = "sr" Then
            Lang_Delete = "Обриши"
        ElseIf ActivLang = "es" Then
            Lang_Delete = "Eliminar"
        ElseIf ActivLang = "tr" Then
            Lang_Delete = "Sil"
        ElseIf ActivLang = "vi" Then
            Lang_Delete = "Xóa"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_DeleteLayouts to a question followed by a warning that the removal cannot be
    ''' undone; this Sub only stores the text, and nothing in it asks the user or removes any
    ''' layout.
    ''' </summary>
    Private Sub GetDeleteLayouts()
        If ActivLang = "ru" Then
            ' The "ru" text keeps the word "Layouts" in Latin letters inside the Cyrillic
            ' sentence, as does the "en" text.
            Lang_DeleteLayouts = "Удалить вкладки Layouts из чертежа? Восстановить невозможно."
        ElseIf ActivLang = "en" Then
            Lang_DeleteLayouts = "Remove Layouts tabs from drawing? Unable to restore."
        ElseIf ActivLang = "zh-TW" Then
            Lang_DeleteLayouts = "從圖面中刪除配置標籤？無法復原。"
        ElseIf ActivLang = "cs" Then
            Lang_DeleteLayouts = "Odstranit karty rozvržení z výkresu? Nelze obnovit."
        ElseIf ActivLang = "de" Then
            Lang_DeleteLayouts = "Layout-Registerkarten aus Zeichnung entfernen? Kann nicht wiederhergestellt werden."
        ElseIf ActivLang = "fr" Then
            ' The "fr" text keeps a space before its question mark and the "es" text opens with an
            ' inverted question mark, so any code that trims or adds punctuation at fixed
            ' positions would damage these two entries.
            Lang_DeleteLayouts = "Supprimer les onglets de présentation du dessin ? Impossible de restaurer."
        ElseIf ActivLang = "it" Then
            Lang_DeleteLayouts = "Rimuovere schede Layout dal disegno? Impossibile ripristinare."
        ElseIf ActivLang = "hi" Then
            Lang_DeleteLayouts = "ड्राइंग से लेआउट टैब हटाएं? पुनर्स्थापित नहीं किया जा सकता।"
        ElseIf ActivLang = "pl" Then
            Lang_DeleteLayouts = "Usunąć karty układu z rysunku? Nie można przywrócić."
        ElseIf ActivLang = "sr" Then
            Lang_DeleteLayouts = "Уклонити картице распореда из цртежа? Није могуће вратити."
        ElseIf ActivLang = "es" Then
            Lang_DeleteLayouts = "¿Eliminar pestañas de presentación del dibujo? No se puede restaurar."
        ElseIf ActivLang = "tr" Then
            Lang_DeleteLayouts = "Çizimden Düzen sekmeleri kaldırılsın mı? Geri yüklenemez."
        ElseIf ActivLang = "vi" Then
            Lang_DeleteLayouts = "Xóa thẻ Bố cục khỏi bản vẽ? Không thể khôi phục."
        End If
    End Sub

End Module
