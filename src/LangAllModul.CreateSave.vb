Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_CreatePolyline from ActivLang. It is Private, so only code within LangAllModul, in
    ''' any part of this partial module, can refresh the field. Each branch exits right after
    ''' assigning, so at most one text is written. The order of the checks does not matter because
    ''' the codes are all distinct.
    ''' </summary>
    Private Sub GetCreatePolyline()
        ' Codes are compared as whole strings, so a regional form such as "ru-RU" matches no
        ' branch and assigns nothing.
        If ActivLang = "ru" Then
            ' "ru" is tested first, so it costs one comparison, and each later code pays one
            ' failed test for every branch above it. For example, "tr" is matched on the twelfth
            ' test and "vi" on the thirteenth. A code that matches nothing also runs all thirteen
            ' tests before the sub ends.
            Lang_CreatePolyline = "Создание полилиний"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_CreatePolyline = "Creating polylines"
            Exit Sub
        End If
        ' Chinese is keyed only as "zh-TW". Neither "zh" nor any other Chinese code matches this
        ' branch.
        If ActivLang = "zh-TW" Then
            Lang_CreatePolyline = "建立聚合線"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_CreatePolyline = "Vytváření křivek"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_CreatePolyline = "Polylinien erstellen"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_CreatePolyline = "Création de polylignes"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_CreatePolyline = "Creazione polilinee"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_CreatePolyline = "पॉलीलाइन बनाना"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_CreatePolyline = "Tworzenie polilinii"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            ' The "sr" texts in this file are all written in Cyrillic script, so the "sr" code
            ' yields Cyrillic output. No branch here produces Serbian in Latin script.
            Lang_CreatePolyline = "Креирање полилинија"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_CreatePolyline = "Creando polilíneas"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            ' This is the longest text in this sub. "Çoklu çizgiler oluşturuluyor" has 28
            ' characters, against 18 for the en "Creating polylines".
            Lang_CreatePolyline = "Çoklu çizgiler oluşturuluyor"
            Exit Sub
        End If
        ' This is the last branch. If ActivLang matches none of the thirteen codes, the sub ends
        ' without assigning. The field then keeps whatever text an earlier call left there, which
        ' may be in a different language, or Nothing if no call ever matched.
        If ActivLang = "vi" Then
            Lang_CreatePolyline = "Tạo đa tuyến"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' A new language needs its own branch here and in every other Get sub of this module. A sub
    ''' without that branch leaves its field holding the previous language's text.
    ''' </summary>
    Private Sub GetSozdatProfil()
        ' ActivLang is only read in these subs, never assigned, and each sub writes a different
        ' Lang_ field. For one value of ActivLang the subs can therefore run in any order and
        ' still leave the same texts.
        If ActivLang = "ru" Then
            Lang_SozdatProfil = "Создать профиль"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SozdatProfil = "Create a profile"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_SozdatProfil = "建立設定檔"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SozdatProfil = "Vytvořit profil"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SozdatProfil = "Profil erstellen"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SozdatProfil = "Créer un profil"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SozdatProfil = "Crea profilo"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SozdatProfil = "प्रोफ़ाइल बनाएं"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SozdatProfil = "Utwórz profil"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SozdatProfil = "Креирај профил"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SozdatProfil = "Crear perfil"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SozdatProfil = "Profil oluştur"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SozdatProfil = "Tạo hồ sơ"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_CreateTemplate. An unknown code leaves the previous text in place, exactly as in
    ''' GetCreatePolyline.
    ''' </summary>
    Private Sub GetCreateTemplate()
        ' Every sub in this file tests the same thirteen codes. A given ActivLang therefore either
        ' updates every field these subs write or leaves all of them unchanged, so these subs
        ' alone never produce a mix of refreshed and stale fields.
        If ActivLang = "ru" Then
            Lang_CreateTemplate = "Создать шаблон"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_CreateTemplate = "Create template"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_CreateTemplate = "建立範本"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_CreateTemplate = "Vytvořit šablonu"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_CreateTemplate = "Vorlage erstellen"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_CreateTemplate = "Créer un modèle"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_CreateTemplate = "Crea modello"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_CreateTemplate = "टेम्पलेट बनाएं"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_CreateTemplate = "Utwórz szablon"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_CreateTemplate = "Креирај шаблон"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_CreateTemplate = "Crear plantilla"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_CreateTemplate = "Şablon oluştur"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_CreateTemplate = "Tạo mẫu"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_SozdatListiComplete to a finished first sentence plus the opening of a second one
    ''' that stops right after the word for "created". The field is therefore a prefix: it reads as
    ''' a full message only once more text is joined onto its end, and in every language here that
    ''' verb is the last word before the trailing space.
    ''' </summary>
    Private Sub GetSozdatListiComplete()
        If ActivLang = "ru" Then
            ' Keep the trailing space when editing any of these texts. Without it, whatever
            ' follows runs straight into the last word, as in "Created12".
            Lang_SozdatListiComplete = "Создание листов завершено. Создано "
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SozdatListiComplete = "Sheets creation completed. Created "
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            ' The trailing space is kept here too, even though the sentence before it ends with
            ' the full-width "。". All thirteen variants end the same way.
            Lang_SozdatListiComplete = "圖紙建立完成。已建立 "
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SozdatListiComplete = "Vytváření výkresů dokončeno. Vytvořeno "
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SozdatListiComplete = "Blatterstellung abgeschlossen. Erstellt "
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SozdatListiComplete = "Création des feuilles terminée. Créé "
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SozdatListiComplete = "Creazione fogli completata. Creati "
            Exit Sub
        End If
        If ActivLang = "hi" Then
            ' This variant divides its two sentences with the Devanagari "।" and the zh-TW one
            ' uses "。", while the others use ".". No single separator character is shared by all
            ' the texts of this field.
            Lang_SozdatListiComplete = "शीट निर्माण पूर्ण हुआ। बनाया गया "
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SozdatListiComplete = "Tworzenie arkuszy zakończone. Utworzono "
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SozdatListiComplete = "Креирање листова завршено. Креирано "
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SozdatListiComplete = "Creación de hojas completada. Creado "
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SozdatListiComplete = "Sayfa oluşturma tamamlandı. Oluşturuldu "
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SozdatListiComplete = "Tạo tờ hoàn tất. Đã tạo "
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_SozdatListiSelectFormatov. Unlike the prefixes in the subs on either side, these
    ''' texts end with neither a space nor punctuation, so each one is a complete caption as it
    ''' stands.
    ''' </summary>
    Private Sub GetSozdatListiSelectFormatov()
        If ActivLang = "ru" Then
            Lang_SozdatListiSelectFormatov = "Создание листов выбранных форматов"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SozdatListiSelectFormatov = "Creating sheets of selected formats"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_SozdatListiSelectFormatov = "建立所選格式的圖紙"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SozdatListiSelectFormatov = "Vytváření výkresů vybraných formátů"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SozdatListiSelectFormatov = "Erstellen von Blättern ausgewählter Formate"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            ' This is the longest text in this sub. The fr caption has 45 characters and the de
            ' one 43, against 35 for the en "Creating sheets of selected formats".
            Lang_SozdatListiSelectFormatov = "Création de feuilles des formats sélectionnés"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SozdatListiSelectFormatov = "Creazione fogli dei formati selezionati"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SozdatListiSelectFormatov = "चयनित प्रारूपों की शीट बनाना"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SozdatListiSelectFormatov = "Tworzenie arkuszy wybranych formatów"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SozdatListiSelectFormatov = "Креирање листова изабраних формата"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SozdatListiSelectFormatov = "Creando hojas de formatos seleccionados"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SozdatListiSelectFormatov = "Seçilen formatların sayfalarını oluşturma"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SozdatListiSelectFormatov = "Tạo tờ của các định dạng đã chọn"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_SozdanoFormatov to a label that ends in " - ", ready for a value placed after it.
    ''' For example, the en text "Formats created - " joined with 3 gives "Formats created - 3".
    ''' </summary>
    Private Sub GetSozdanoFormatov()
        If ActivLang = "ru" Then
            ' Every variant keeps the same " - " ending. Dropping the final space joins the dash
            ' and the value, as in "-3".
            Lang_SozdanoFormatov = "Создано форматов - "
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SozdanoFormatov = "Formats created - "
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            ' The zh-TW label keeps the ASCII hyphen with a space on each side, the same separator
            ' the Latin-script labels use, rather than a full-width dash.
            Lang_SozdanoFormatov = "已建立格式 - "
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SozdanoFormatov = "Formáty vytvořeny - "
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SozdanoFormatov = "Formate erstellt - "
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SozdanoFormatov = "Formats créés - "
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SozdanoFormatov = "Formati creati - "
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SozdanoFormatov = "प्रारूप बनाए गए - "
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SozdanoFormatov = "Utworzono formaty - "
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SozdanoFormatov = "Креирани формати - "
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SozdanoFormatov = "Formatos creados - "
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SozdanoFormatov = "Formatlar oluşturuldu - "
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SozdanoFormatov = "Định dạng đã tạo - "
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_Sortirovka. The "fr" text is a single short word, so a control sized for it may
    ''' clip longer variants such as the "hi" one.
    ''' </summary>
    Private Sub GetSortirovka()
        If ActivLang = "ru" Then
            Lang_Sortirovka = "Сортировка"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_Sortirovka = "Sorting"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_Sortirovka = "排序"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_Sortirovka = "Řazení"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_Sortirovka = "Sortierung"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_Sortirovka = "Tri"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_Sortirovka = "Ordinamento"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_Sortirovka = "क्रमबद्धता"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_Sortirovka = "Sortowanie"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_Sortirovka = "Сортирање"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_Sortirovka = "Ordenamiento"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_Sortirovka = "Sıralama"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_Sortirovka = "Sắp xếp"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_Save to a bare verb. Lang_SaveProfil is a separate field filled by its own sub, so
    ''' running only one of the two after ActivLang changes leaves the other in the old language.
    ''' </summary>
    Private Sub GetSave()
        If ActivLang = "ru" Then
            Lang_Save = "Сохранить"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_Save = "Save"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_Save = "儲存"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_Save = "Uložit"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_Save = "Speichern"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_Save = "Enregistrer"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_Save = "Salva"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_Save = "सहेजें"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_Save = "Zapisz"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_Save = "Сачувај"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_Save = "Guardar"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_Save = "Kaydet"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_Save = "Lưu"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_SaveProfil. The length varies widely by language: the fr "Enregistrer les
    ''' paramètres du profil" has 36 characters, against 21 for the en "Save profile settings".
    ''' </summary>
    Private Sub GetSaveProfil()
        If ActivLang = "ru" Then
            Lang_SaveProfil = "Сохранить параметры профиля"
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SaveProfil = "Save profile settings"
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_SaveProfil = "儲存設定檔設定"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SaveProfil = "Uložit nastavení profilu"
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SaveProfil = "Profileinstellungen speichern"
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SaveProfil = "Enregistrer les paramètres du profil"
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SaveProfil = "Salva impostazioni profilo"
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SaveProfil = "प्रोफ़ाइल सेटिंग्स सहेजें"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SaveProfil = "Zapisz ustawienia profilu"
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SaveProfil = "Сачувај подешавања профила"
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SaveProfil = "Guardar configuración del perfil"
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SaveProfil = "Profil ayarlarını kaydet"
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SaveProfil = "Lưu cài đặt hồ sơ"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_SaveFileProcess. Every variant, zh-TW and hi included, ends with three ASCII
    ''' periods rather than a single ellipsis character, so the ending is three characters long in
    ''' each language.
    ''' </summary>
    Private Sub GetSaveFileProcess()
        If ActivLang = "ru" Then
            Lang_SaveFileProcess = "Сохранение файла..."
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SaveFileProcess = "Saving file..."
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            Lang_SaveFileProcess = "儲存檔案中..."
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SaveFileProcess = "Ukládání souboru..."
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SaveFileProcess = "Datei speichern..."
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SaveFileProcess = "Enregistrement du fichier..."
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SaveFileProcess = "Salvataggio file..."
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SaveFileProcess = "फाइल सहेजी जा रही है..."
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SaveFileProcess = "Zapisywanie pliku..."
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SaveFileProcess = "Чување датотеке..."
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SaveFileProcess = "Guardando archivo..."
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SaveFileProcess = "Dosya kaydediliyor..."
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SaveFileProcess = "Đang lưu file..."
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Follows the same rule as the other Get subs: one assignment for a known code, and none for
    ''' any other value of ActivLang.
    ''' </summary>
    Private Sub GetSpisokOpen()
        If ActivLang = "ru" Then
            Lang_SpisokOpen = "Список открыт."
            Exit Sub
        End If
        If ActivLang = "en" Then
            Lang_SpisokOpen = "List is open."
            Exit Sub
        End If
        If ActivLang = "zh-TW" Then
            ' The zh-TW sentence ends with the full-width "。" and the hi one with "।", while every
            ' other variant ends with an ASCII period. None of them has a trailing space, unlike
            ' Lang_SozdatListiComplete, so anything placed directly after this text touches the
            ' final mark.
            Lang_SpisokOpen = "清單已開啟。"
            Exit Sub
        End If
        If ActivLang = "cs" Then
            Lang_SpisokOpen = "Seznam je otevřen."
            Exit Sub
        End If
        If ActivLang = "de" Then
            Lang_SpisokOpen = "Liste ist geöffnet."
            Exit Sub
        End If
        If ActivLang = "fr" Then
            Lang_SpisokOpen = "La liste est ouverte."
            Exit Sub
        End If
        If ActivLang = "it" Then
            Lang_SpisokOpen = "Elenco aperto."
            Exit Sub
        End If
        If ActivLang = "hi" Then
            Lang_SpisokOpen = "सूची खुली है।"
            Exit Sub
        End If
        If ActivLang = "pl" Then
            Lang_SpisokOpen = "Lista jest otwarta."
            Exit Sub
        End If
        If ActivLang = "sr" Then
            Lang_SpisokOpen = "Листа је отворена."
            Exit Sub
        End If
        If ActivLang = "es" Then
            Lang_SpisokOpen = "La lista está abierta."
            Exit Sub
        End If
        If ActivLang = "tr" Then
            Lang_SpisokOpen = "Liste açık."
            Exit Sub
        End If
        If ActivLang = "vi" Then
            Lang_SpisokOpen = "Danh sách đang mở."
            Exit Sub
        End If
    End Sub
End Module
