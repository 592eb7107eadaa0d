' Sets localized publishing messages: each Sub reads ActivLang and takes the Select Case branch
' for one of thirteen language codes. It stores the text in the module member named like the Sub
' without its leading "Get". Nothing is returned, so callers run a Sub after ActivLang is set and
' then read the member, and must run it again whenever ActivLang changes. No Sub has a Case Else,
' so an unlisted code leaves the member's earlier value in place. The four-line save prompt
' repeats sentences that four other Subs store separately, so those copies must be edited
' together.
Partial Public Module MessageLang


    ''' <summary>
    ''' Stores a two-line error: a localized "Error !" prefix, a CR+LF from vbCrLf, then a sentence
    ''' saying publishing is unavailable in NanoCAD. The product name stays untranslated in every
    ''' language, so only the text around it varies. For example, with ActivLang = "de" the member
    ''' becomes "Fehler ! ", the line break, then the German sentence.
    ''' </summary>
    Public Sub GetMSGErrorPublishNotNanoCAD()
        ' Codes are matched as whole strings in the spelling used here. "zh-TW" is the only one
        ' with a region part and must be passed in that exact form.
        Select Case ActivLang
            ' The cases are distinct literals, so their order does not change which one matches.
            ' The same thirteen codes appear in the same order in every Sub here, which makes it
            ' easy to check that a new language has been added to all seven.
            Case "ru"
                MSGErrorPublishNotNanoCAD = "Ошибка ! " & vbCrLf & "Публикация не возможна в NanoCAD, по причине недоработок в NanoCAD."
            Case "en"
                MSGErrorPublishNotNanoCAD = "Error ! " & vbCrLf & "Publishing is not possible in NanoCAD due to shortcomings in NanoCAD."
            Case "zh-TW"
                MSGErrorPublishNotNanoCAD = "錯誤 ! " & vbCrLf & "由於 NanoCAD 的缺陷，無法在 NanoCAD 中發佈。"
            Case "cs"
                MSGErrorPublishNotNanoCAD = "Chyba ! " & vbCrLf & "Publikování není v NanoCAD možné z důvodu nedostatků v NanoCAD."
            Case "de"
                MSGErrorPublishNotNanoCAD = "Fehler ! " & vbCrLf & "Die Veröffentlichung ist in NanoCAD aufgrund von Mängeln in NanoCAD nicht möglich."
            Case "fr"
                MSGErrorPublishNotNanoCAD = "Erreur ! " & vbCrLf & "La publication n'est pas possible dans NanoCAD en raison de lacunes dans NanoCAD."
            Case "it"
                MSGErrorPublishNotNanoCAD = "Errore ! " & vbCrLf & "La pubblicazione non è possibile in NanoCAD a causa di carenze in NanoCAD."
            Case "hi"
                MSGErrorPublishNotNanoCAD = "त्रुटि ! " & vbCrLf & "NanoCAD में कमियों के कारण NanoCAD में प्रकाशन संभव नहीं है।"
            Case "pl"
                MSGErrorPublishNotNanoCAD = "Błąd ! " & vbCrLf & "Publikowanie nie jest możliwe w NanoCAD z powodu niedociągnięć w NanoCAD."
            Case "sr"
                MSGErrorPublishNotNanoCAD = "Greška ! " & vbCrLf & "Objavljivanje nije moguće u NanoCAD-u zbog nedostataka u NanoCAD-u."
            Case "es"
                MSGErrorPublishNotNanoCAD = "Error ! " & vbCrLf & "La publicación no es posible en NanoCAD debido a deficiencias en NanoCAD."
            Case "tr"
                MSGErrorPublishNotNanoCAD = "Hata ! " & vbCrLf & "NanoCAD'deki eksiklikler nedeniyle NanoCAD'de yayınlama mümkün değildir."
            Case "vi"
                ' vi is the last code. With ActivLang = "vi-VN" or any other unlisted value no
                ' branch runs, and MSGErrorPublishNotNanoCAD keeps whatever it held before.
                MSGErrorPublishNotNanoCAD = "Lỗi ! " & vbCrLf & "Không thể xuất bản trong NanoCAD do những thiếu sót trong NanoCAD."
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors GetMSGErrorPublishNotNanoCAD line for line with BricsCAD in place of NanoCAD,
    ''' including the "-u" case ending in the sr text and the apostrophe suffix in the tr text, so a
    ''' wording change in one of the two Subs normally needs the same change in the other.
    ''' </summary>
    Public Sub GetMSGErrorPublishNotBricsCAD()
        Select Case ActivLang
            Case "ru"
                ' The space before "!" and the line break after it are part of the stored string,
                ' so the prefix always shows on its own first line wherever the message is
                ' displayed.
                MSGErrorPublishNotBricsCAD = "Ошибка ! " & vbCrLf & "Публикация не возможна в BricsCAD, по причине недоработок в BricsCAD."
            Case "en"
                MSGErrorPublishNotBricsCAD = "Error ! " & vbCrLf & "Publishing is not possible in BricsCAD due to shortcomings in BricsCAD."
            Case "zh-TW"
                MSGErrorPublishNotBricsCAD = "錯誤 ! " & vbCrLf & "由於 BricsCAD 的缺陷，無法在 BricsCAD 中發佈。"
            Case "cs"
                MSGErrorPublishNotBricsCAD = "Chyba ! " & vbCrLf & "Publikování není v BricsCAD možné z důvodu nedostatků v BricsCAD."
            Case "de"
                MSGErrorPublishNotBricsCAD = "Fehler ! " & vbCrLf & "Die Veröffentlichung ist in BricsCAD aufgrund von Mängeln in BricsCAD nicht möglich."
            Case "fr"
                MSGErrorPublishNotBricsCAD = "Erreur ! " & vbCrLf & "La publication n'est pas possible dans BricsCAD en raison de lacunes dans BricsCAD."
            Case "it"
                MSGErrorPublishNotBricsCAD = "Errore ! " & vbCrLf & "La pubblicazione non è possibile in BricsCAD a causa di carenze in BricsCAD."
            Case "hi"
                MSGErrorPublishNotBricsCAD = "त्रुटि ! " & vbCrLf & "BricsCAD में कमियों के कारण BricsCAD में प्रकाशन संभव नहीं है।"
            Case "pl"
                MSGErrorPublishNotBricsCAD = "Błąd ! " & vbCrLf & "Publikowanie nie jest możliwe w BricsCAD z powodu niedociągnięć w BricsCAD."
            Case "sr"
                MSGErrorPublishNotBricsCAD = "Greška ! " & vbCrLf & "Objavljivanje nije moguće u BricsCAD-u zbog nedostataka u BricsCAD-u."
            Case "es"
                MSGErrorPublishNotBricsCAD = "Error ! " & vbCrLf & "La publicación no es posible en BricsCAD debido a deficiencias en BricsCAD."
            Case "tr"
                MSGErrorPublishNotBricsCAD = "Hata ! " & vbCrLf & "BricsCAD'deki eksiklikler nedeniyle BricsCAD'de yayınlama mümkün değildir."
            Case "vi"
                MSGErrorPublishNotBricsCAD = "Lỗi ! " & vbCrLf & "Không thể xuất bản trong BricsCAD do những thiếu sót trong BricsCAD."
        End Select
    End Sub

    ''' <summary>
    ''' Builds one prompt of four lines joined by vbCrLf. For a given language the lines are exactly
    ''' the texts set by GetMSGSelectOkSaveFile, GetMSGViborFileNotNastroiki,
    ''' GetMSGSelectSaveFileOrFon and GetMSGNotShowAfterSave, in that order. The pieces are written
    ''' out as literals instead of being concatenated from those members, so this Sub does not need
    ''' the other four to have run first, but every edit to one of those texts must be copied here.
    ''' </summary>
    Public Sub GetMSGOkSaveFile()
        Select Case ActivLang
            Case "ru"
                MSGOkSaveFile = "Ok - Сохранить файлы" & vbCrLf & "Выбрано несколько файлов без настроек публикации." & vbCrLf & "Необходимо или сохранить файлы или использовать фоновую публикацию" & vbCrLf & "После сохранения окно не будет появлятся."
            Case "en"
                ' Worked through for "en": "Ok - Save files", CR+LF, "Several files without
                ' publication settings are selected.", CR+LF, "You need to either save the files
                ' or use background publishing", CR+LF, "After saving, the window will not
                ' appear." That makes three separators and no trailing line break.
                MSGOkSaveFile = "Ok - Save files" & vbCrLf & "Several files without publication settings are selected." & vbCrLf & "You need to either save the files or use background publishing" & vbCrLf & "After saving, the window will not appear."
            Case "zh-TW"
                MSGOkSaveFile = "確定 - 儲存檔案" & vbCrLf & "選擇了多個沒有發佈設定的檔案。" & vbCrLf & "您需要儲存檔案或使用背景發佈" & vbCrLf & "儲存後，視窗將不會出現。"
            Case "cs"
                MSGOkSaveFile = "Ok - Uložit soubory" & vbCrLf & "Je vybráno několik souborů bez nastavení publikování." & vbCrLf & "Musíte buď uložit soubory, nebo použít publikování na pozadí" & vbCrLf & "Po uložení se okno neobjeví."
            Case "de"
                MSGOkSaveFile = "Ok - Dateien speichern" & vbCrLf & "Es wurden mehrere Dateien ohne Veröffentlichungseinstellungen ausgewählt." & vbCrLf & "Sie müssen entweder die Dateien speichern oder die Hintergrundveröffentlichung verwenden" & vbCrLf & "Nach dem Speichern wird das Fenster nicht angezeigt."
            Case "fr"
                MSGOkSaveFile = "Ok - Enregistrer les fichiers" & vbCrLf & "Plusieurs fichiers sans paramètres de publication sont sélectionnés." & vbCrLf & "Vous devez soit enregistrer les fichiers, soit utiliser la publication en arrière-plan" & vbCrLf & "Après l'enregistrement, la fenêtre n'apparaîtra pas."
            Case "it"
                MSGOkSaveFile = "Ok - Salva file" & vbCrLf & "Sono selezionati diversi file senza impostazioni di pubblicazione." & vbCrLf & "È necessario salvare i file o utilizzare la pubblicazione in background" & vbCrLf & "Dopo il salvataggio, la finestra non apparirà."
            Case "hi"
                MSGOkSaveFile = "ठीक - फ़ाइलें सहेजें" & vbCrLf & "प्रकाशन सेटिंग्स के बिना कई फ़ाइलें चुनी गई हैं।" & vbCrLf & "आपको या तो फ़ाइलें सहेजनी होंगी या पृष्ठभूमि प्रकाशन का उपयोग करना होगा" & vbCrLf & "सहेजने के बाद, विंडो दिखाई नहीं देगी।"
            Case "pl"
                MSGOkSaveFile = "Ok - Zapisz pliki" & vbCrLf & "Wybrano kilka plików bez ustawień publikowania." & vbCrLf & "Musisz albo zapisać pliki, albo użyć publikowania w tle" & vbCrLf & "Po zapisaniu okno nie pojawi się."
            Case "sr"
                MSGOkSaveFile = "Ok - Sačuvaj datoteke" & vbCrLf & "Odabrano je nekoliko datoteka bez podešavanja objavljivanja." & vbCrLf & "Morate ili sačuvati datoteke ili koristiti objavljivanje u pozadini" & vbCrLf & "Nakon čuvanja, prozor se neće pojaviti."
            Case "es"
                MSGOkSaveFile = "Ok - Guardar archivos" & vbCrLf & "Se seleccionaron varios archivos sin configuración de publicación." & vbCrLf & "Debe guardar los archivos o usar la publicación en segundo plano" & vbCrLf & "Después de guardar, la ventana no aparecerá."
            Case "tr"
                MSGOkSaveFile = "Tamam - Dosyaları kaydet" & vbCrLf & "Yayınlama ayarları olmayan birkaç dosya seçildi." & vbCrLf & "Dosyaları kaydetmeniz veya arka plan yayınlamayı kullanmanız gerekir" & vbCrLf & "Kaydettikten sonra pencere görünmeyecektir."
            Case "vi"
                MSGOkSaveFile = "Ok - Lưu tệp" & vbCrLf & "Một số tệp không có cài đặt xuất bản được chọn." & vbCrLf & "Bạn cần lưu tệp hoặc sử dụng xuất bản nền" & vbCrLf & "Sau khi lưu, cửa sổ sẽ không xuất hiện."
        End Select
    End Sub

    ''' <summary>
    ''' Stores only the third line of MSGOkSaveFile as a single sentence with no line breaks. It
    ''' matches that line character for character in every language listed, including the missing
    ''' final period in most of them.
    ''' </summary>
    Public Sub GetMSGSelectSaveFileOrFon()
        Select Case ActivLang
            Case "ru"
                MSGSelectSaveFileOrFon = "Необходимо или сохранить файлы или использовать фоновую публикацию"
            Case "en"
                MSGSelectSaveFileOrFon = "You need to either save the files or use background publishing"
            Case "zh-TW"
                MSGSelectSaveFileOrFon = "您需要儲存檔案或使用背景發佈"
            Case "cs"
                MSGSelectSaveFileOrFon = "Musíte buď uložit soubory, nebo použít publikování na pozadí"
            Case "de"
                MSGSelectSaveFileOrFon = "Sie müssen entweder die Dateien speichern oder die Hintergrundveröffentlichung verwenden"
            Case "fr"
                MSGSelectSaveFileOrFon = "Vous devez soit enregistrer les fichiers, soit utiliser la publication en arrière-plan"
            Case "it"
                MSGSelectSaveFileOrFon = "È necessario salvare i file o utilizzare la pubblicazione in background"
            Case "hi"
                MSGSelectSaveFileOrFon = "आपको या तो फ़ाइलें सहेजनी होंगी या पृष्ठभूमि प्रकाशन का उपयोग करना होगा"
            Case "pl"
                MSGSelectSaveFileOrFon = "Musisz albo zapisać pliki, albo użyć publikowania w tle"
            Case "sr"
                MSGSelectSaveFileOrFon = "Morate ili sačuvati datoteke ili koristiti objavljivanje u pozadini"
            Case "es"
                MSGSelectSaveFileOrFon = "Debe guardar los archivos o usar la publicación en segundo plano"
            Case "tr"
                MSGSelectSaveFileOrFon = "Dosyaları kaydetmeniz veya arka plan yayınlamayı kullanmanız gerekir"
            Case "vi"
                MSGSelectSaveFileOrFon = "Bạn cần lưu tệp hoặc sử dụng xuất bản nền"
        End Select
    End Sub

    ''' <summary>
    ''' Stores the fourth and last line of MSGOkSaveFile on its own. It contains no vbCrLf and ends
    ''' with each language's own sentence mark, for example "。" for zh-TW and "।" for hi.
    ''' </summary>
    Public Sub GetMSGNotShowAfterSave()
        Select Case ActivLang
            Case "ru"
                MSGNotShowAfterSave = "После сохранения окно не будет появлятся."
            Case "en"
                MSGNotShowAfterSave = "After saving, the window will not appear."
            Case "zh-TW"
                MSGNotShowAfterSave = "儲存後，視窗將不會出現。"
            Case "cs"
                MSGNotShowAfterSave = "Po uložení se okno neobjeví."
            Case "de"
                MSGNotShowAfterSave = "Nach dem Speichern wird das Fenster nicht angezeigt."
            Case "fr"
                MSGNotShowAfterSave = "Après l'enregistrement, la fenêtre n'apparaîtra pas."
            Case "it"
                MSGNotShowAfterSave = "Dopo il salvataggio, la finestra non apparirà."
            Case "hi"
                MSGNotShowAfterSave = "सहेजने के बाद, विंडो दिखाई नहीं देगी।"
            Case "pl"
                MSGNotShowAfterSave = "Po zapisaniu okno nie pojawi się."
            Case "sr"
                MSGNotShowAfterSave = "Nakon čuvanja, prozor se neće pojaviti."
            Case "es"
                MSGNotShowAfterSave = "Después de guardar, la ventana no aparecerá."
            Case "tr"
                MSGNotShowAfterSave = "Kaydettikten sonra pencere görünmeyecektir."
            Case "vi"
                MSGNotShowAfterSave = "Sau khi lưu, cửa sổ sẽ không xuất hiện."
        End Select
    End Sub

    ''' <summary>
    ''' Same wording as the first line of MSGOkSaveFile. Only zh-TW, hi and tr translate the "Ok"
    ''' word ("確定", "ठीक", "Tamam"); the others keep "Ok". Both copies must use the same form.
    ''' </summary>
    Public Sub GetMSGSelectOkSaveFile()
        Select Case ActivLang
            Case "ru"
                ' Every text keeps the "<Ok word> - <action>" shape with spaces around the hyphen,
                ' the same separator used on the first line of MSGOkSaveFile.
                MSGSelectOkSaveFile = "Ok - Сохранить файлы"
            Case "en"
                MSGSelectOkSaveFile = "Ok - Save files"
            Case "zh-TW"
                MSGSelectOkSaveFile = "確定 - 儲存檔案"
            Case "cs"
                MSGSelectOkSaveFile = "Ok - Uložit soubory"
            Case "de"
                MSGSelectOkSaveFile = "Ok - Dateien speichern"
            Case "fr"
                MSGSelectOkSaveFile = "Ok - Enregistrer les fichiers"
            Case "it"
                MSGSelectOkSaveFile = "Ok - Salva file"
            Case "hi"
                MSGSelectOkSaveFile = "ठीक - फ़ाइलें सहेजें"
            Case "pl"
                MSGSelectOkSaveFile = "Ok - Zapisz pliki"
            Case "sr"
                MSGSelectOkSaveFile = "Ok - Sačuvaj datoteke"
            Case "es"
                MSGSelectOkSaveFile = "Ok - Guardar archivos"
            Case "tr"
                MSGSelectOkSaveFile = "Tamam - Dosyaları kaydet"
            Case "vi"
                MSGSelectOkSaveFile = "Ok - Lưu tệp"
        End Select
    End Sub
    ''' <summary>
    ''' Stores the second line of MSGOkSaveFile. The wording is fixed and carries no file count, so
    ''' the same sentence is set however many files are involved.
    ''' </summary>
    Public Sub GetMSGViborFileNotNastroiki()
        Select Case ActivLang
            Case "ru"
                MSGViborFileNotNastroiki = "Выбрано несколько файлов без настроек публикации."
            Case "en"
                MSGViborFileNotNastroiki = "Several files without publication settings are selected."
            Case "zh-TW"
                MSGViborFileNotNastroiki = "選擇了多個沒有發佈設定的檔案。"
            Case "cs"
                MSGViborFileNotNastroiki = "Je vybráno několik souborů bez nastavení publikování."
            Case "de"
                MSGViborFileNotNastroiki = "Es wurden mehrere Dateien ohne Veröffentlichungseinstellungen ausgewählt."
            Case "fr"
                MSGViborFileNotNastroiki = "Plusieurs fichiers sans paramètres de publication sont sélectionnés."
            Case "it"
                MSGViborFileNotNastroiki = "Sono selezionati diversi file senza impostazioni di pubblicazione."
            Case "hi"
                MSGViborFileNotNastroiki = "प्रकाशन सेटिंग्स के बिना कई फ़ाइलें चुनी गई हैं।"
            Case "pl"
                MSGViborFileNotNastroiki = "Wybrano kilka plików bez ustawień publikowania."
            Case "sr"
                MSGViborFileNotNastroiki = "Odabrano je nekoliko datoteka bez podešavanja objavljivanja."
            Case "es"
                MSGViborFileNotNastroiki = "Se seleccionaron varios archivos sin configuración de publicación."
            Case "tr"
                MSGViborFileNotNastroiki = "Yayınlama ayarları olmayan birkaç dosya seçildi."
            Case "vi"
                ' vi closes the list here too. An unlisted code leaves MSGViborFileNotNastroiki
                ' unchanged, so after a switch to an unsupported language it still holds the
                ' sentence from the previously active one.
                MSGViborFileNotNastroiki = "Một số tệp không có cài đặt xuất bản được chọn."
        End Select
    End Sub

End Module
