' Sets localized interface strings about transparency, profiles, update checks, publishing, file
' details and calculation, choosing the text by the language code held in ActivLang. Each private
' Sub tests ActivLang against the same thirteen codes in the same order: ru, en, zh-TW, cs, de,
' fr, it, hi, pl, sr, es, tr, vi. It writes the matching text into one shared Lang_ variable,
' which other code then reads. Nothing is returned, so the result exists only in that variable.
' ActivLang therefore has to hold the wanted code before a Sub runs, and the Sub has to run again
' after the language changes.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Sets Lang_Prozrachnost to the word for transparency. With ActivLang = "fr", the chain fails
    ''' the ru, en, zh-TW, cs and de tests, matches on the sixth and stores "Transparence". No later
    ''' test is evaluated.
    ''' </summary>
    Private Sub GetProzrachnost()
        ' The thirteen codes are all different, so at most one branch runs. Their order only
        ' changes how many comparisons happen before a match, not which text is chosen.
        If ActivLang = "ru" Then
            Lang_Prozrachnost = "Прозрачность"
        ElseIf ActivLang = "en" Then
            Lang_Prozrachnost = "Transparency"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Prozrachnost = "透明度"
        ElseIf ActivLang = "cs" Then
            Lang_Prozrachnost = "Průhlednost"
        ElseIf ActivLang = "de" Then
            Lang_Prozrachnost = "Transparenz"
        ElseIf ActivLang = "fr" Then
            Lang_Prozrachnost = "Transparence"
        ElseIf ActivLang = "it" Then
            Lang_Prozrachnost = "Trasparenza"
        ElseIf ActivLang = "hi" Then
            Lang_Prozrachnost = "पारदर्शिता"
        ElseIf ActivLang = "pl" Then
            Lang_Prozrachnost = "Przezroczystość"
        ElseIf ActivLang = "sr" Then
            ' The Serbian entries in every Sub are written in Cyrillic script. Together with the
            ' Chinese and Hindi entries, this means the display needs glyphs for Cyrillic, CJK and
            ' Devanagari as well as accented Latin.
            Lang_Prozrachnost = "Транспарентност" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_Prozrachnost = "Transparencia" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_Prozrachnost = "Şeffaflık"
        ElseIf ActivLang = "vi" Then
            Lang_Prozrachnost = "Độ trong suốt"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_Prochitano to a short phrase meaning "read, do not show". It follows the same
    ''' thirteen-branch pattern, and an unmatched code leaves the old value in place.
    ''' </summary>
    Private Sub GetProchitano()
        If ActivLang = "ru" Then
            ' Each translation keeps the two-part form of the English: a past participle, a comma,
            ' then a negative instruction ending in a full stop, or the Chinese and Hindi sentence
            ' mark.
            Lang_Prochitano = "Прочитано, не показывать."
        ElseIf ActivLang = "en" Then
            Lang_Prochitano = "Read, do not show."
        ElseIf ActivLang = "zh-TW" Then
            Lang_Prochitano = "已讀取，不顯示。"
        ElseIf ActivLang = "cs" Then
            Lang_Prochitano = "Přečteno, nezobrazovat."
        ElseIf ActivLang = "de" Then
            Lang_Prochitano = "Gelesen, nicht anzeigen."
        ElseIf ActivLang = "fr" Then
            Lang_Prochitano = "Lu, ne pas afficher."
        ElseIf ActivLang = "it" Then
            Lang_Prochitano = "Letto, non mostrare."
        ElseIf ActivLang = "hi" Then
            Lang_Prochitano = "पढ़ा गया, न दिखाएं।"
        ElseIf ActivLang = "pl" Then
            Lang_Prochitano = "Odczytano, nie pokazuj."
        ElseIf ActivLang = "sr" Then
            Lang_Prochitano = "Прочитано, не приказуј." ' serbian
        ElseIf ActivLang = "es" Then
            Lang_Prochitano = "Leído, no mostrar." 'spain
        ElseIf ActivLang = "tr" Then
            Lang_Prochitano = "Okundu, gösterme."
        ElseIf ActivLang = "vi" Then
            Lang_Prochitano = "Đã đọc, không hiển thị."
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_ProverkaNewVersion to the status text for checking for updates. The Sub only picks
    ''' wording and performs no check itself.
    ''' </summary>
    Private Sub GetProverkaNewVersion()
        If ActivLang = "ru" Then
            Lang_ProverkaNewVersion = "Проверка наличия обновлений"
        ElseIf ActivLang = "en" Then
            Lang_ProverkaNewVersion = "Checking for updates"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ProverkaNewVersion = "檢查更新"
        ElseIf ActivLang = "cs" Then
            Lang_ProverkaNewVersion = "Kontrola aktualizací"
        ElseIf ActivLang = "de" Then
            Lang_ProverkaNewVersion = "Auf Updates prüfen"
        ElseIf ActivLang = "fr" Then
            Lang_ProverkaNewVersion = "Vérification des mises à jour"
        ElseIf ActivLang = "it" Then
            Lang_ProverkaNewVersion = "Verifica aggiornamenti"
        ElseIf ActivLang = "hi" Then
            Lang_ProverkaNewVersion = "अपडेट की जांच हो रही है"
        ElseIf ActivLang = "pl" Then
            Lang_ProverkaNewVersion = "Sprawdzanie aktualizacji"
        ElseIf ActivLang = "sr" Then
            Lang_ProverkaNewVersion = "Провера ажурирања" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_ProverkaNewVersion = "Verificando actualizaciones" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_ProverkaNewVersion = "Güncellemeler kontrol ediliyor"
        ElseIf ActivLang = "vi" Then
            Lang_ProverkaNewVersion = "Đang kiểm tra cập nhật"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_NoSaveStartProfil to a message saying that the Start profile cannot be changed and
    ''' that the user should create their own. The Sub only chooses wording and examines no profile
    ''' name.
    ''' </summary>
    Private Sub GetNoSaveStartProfil()
        If ActivLang = "ru" Then
            ' Only the Russian text keeps the profile name "Start" in Latin letters. The other
            ' translations translate the word, so a user may not see the literal profile name in
            ' their language.
            Lang_NoSaveStartProfil = "Профиль Start изменять запрещено! Создайте собственный профиль."
        ElseIf ActivLang = "en" Then
            Lang_NoSaveStartProfil = "Start profile cannot be changed! Create your own profile."
        ElseIf ActivLang = "zh-TW" Then
            Lang_NoSaveStartProfil = "起始設定檔無法更改！請建立您自己的設定檔。"
        ElseIf ActivLang = "cs" Then
            Lang_NoSaveStartProfil = "Počáteční profil nelze změnit! Vytvořte si vlastní profil."
        ElseIf ActivLang = "de" Then
            Lang_NoSaveStartProfil = "Startprofil kann nicht geändert werden! Erstellen Sie Ihr eigenes Profil."
        ElseIf ActivLang = "fr" Then
            Lang_NoSaveStartProfil = "Le profil de démarrage ne peut pas être modifié! Créez votre propre profil."
        ElseIf ActivLang = "it" Then
            Lang_NoSaveStartProfil = "Il profilo di avvio non può essere modificato! Crea il tuo profilo."
        ElseIf ActivLang = "hi" Then
            Lang_NoSaveStartProfil = "प्रारंभ प्रोफ़ाइल बदला नहीं जा सकता! अपनी खुद की प्रोफ़ाइल बनाएं।"
        ElseIf ActivLang = "pl" Then
            Lang_NoSaveStartProfil = "Profil startowy nie może zostać zmieniony! Utwórz własny profil."
        ElseIf ActivLang = "sr" Then
            Lang_NoSaveStartProfil = "Почетни профил не може бити промењен! Направите свој профил." ' serbian
        ElseIf ActivLang = "es" Then
            Lang_NoSaveStartProfil = "¡El perfil de inicio no se puede cambiar! Cree su propio perfil." 'spain
        ElseIf ActivLang = "tr" Then
            Lang_NoSaveStartProfil = "Başlangıç profili değiştirilemez! Kendi profilinizi oluşturun."
        ElseIf ActivLang = "vi" Then
            Lang_NoSaveStartProfil = "Không thể thay đổi hồ sơ khởi động! Hãy tạo hồ sơ của riêng bạn."
        End If
    End Sub
    ''' <summary>
    ''' The Sub and the variable have different names: GetProfilsuchestvuetZamenit writes
    ''' Lang_ZamenitProfil. Searching for either name alone will not reveal the other. The text asks
    ''' whether an existing profile with the same name should be replaced.
    ''' </summary>
    Private Sub GetProfilsuchestvuetZamenit()
        If ActivLang = "ru" Then
            ' Every entry ends in a question. The Russian, English and French entries put a space
            ' before the question mark, while the rest do not.
            Lang_ZamenitProfil = "Профиль с таким именем существует. Заменить ?"
        ElseIf ActivLang = "en" Then
            Lang_ZamenitProfil = "A profile with this name exists. Replace ?"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ZamenitProfil = "此名稱的設定檔已存在。是否取代？"
        ElseIf ActivLang = "cs" Then
            Lang_ZamenitProfil = "Profil s tímto názvem již existuje. Nahradit?"
        ElseIf ActivLang = "de" Then
            Lang_ZamenitProfil = "Ein Profil mit diesem Namen existiert bereits. Ersetzen?"
        ElseIf ActivLang = "fr" Then
            Lang_ZamenitProfil = "Un profil avec ce nom existe déjà. Remplacer ?"
        ElseIf ActivLang = "it" Then
            Lang_ZamenitProfil = "Esiste già un profilo con questo nome. Sostituire?"
        ElseIf ActivLang = "hi" Then
            Lang_ZamenitProfil = "इस नाम से एक प्रोफ़ाइल पहले से मौजूद है। बदलें?"
        ElseIf ActivLang = "pl" Then
            Lang_ZamenitProfil = "Profil o tej nazwie już istnieje. Zastąpić?"
        ElseIf ActivLang = "sr" Then
            Lang_ZamenitProfil = "Профил са овим називом већ постоји. Заменити?" ' serbian
        ElseIf ActivLang = "es" Then
            ' The Spanish question opens with an inverted question mark, as Spanish punctuation
            ' requires, so the string begins mid-sentence at the "¿" character.
            Lang_ZamenitProfil = "Ya existe un perfil con este nombre. ¿Reemplazar?" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_ZamenitProfil = "Bu ada sahip bir profil zaten var. Değiştirilsin mi?"
        ElseIf ActivLang = "vi" Then
            Lang_ZamenitProfil = "Đã tồn tại hồ sơ với tên này. Thay thế?"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_PublishComplete to a completion notice for publishing. With ActivLang = "tr",
    ''' eleven tests fail before the twelfth matches and stores "Yayınlama tamamlandı".
    ''' </summary>
    Private Sub GetPublishComplete()
        If ActivLang = "ru" Then
            Lang_PublishComplete = "Публикация завершена"
        ElseIf ActivLang = "en" Then
            Lang_PublishComplete = "Publication completed"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PublishComplete = "發佈完成"
        ElseIf ActivLang = "cs" Then
            Lang_PublishComplete = "Publikování dokončeno"
        ElseIf ActivLang = "de" Then
            Lang_PublishComplete = "Veröffentlichung abgeschlossen"
        ElseIf ActivLang = "fr" Then
            Lang_PublishComplete = "Publication terminée"
        ElseIf ActivLang = "it" Then
            Lang_PublishComplete = "Pubblicazione completata"
        ElseIf ActivLang = "hi" Then
            Lang_PublishComplete = "प्रकाशन पूर्ण हुआ"
        ElseIf ActivLang = "pl" Then
            Lang_PublishComplete = "Publikowanie zakończone"
        ElseIf ActivLang = "sr" Then
            Lang_PublishComplete = "Објављивање завршено" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_PublishComplete = "Publicación completada" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_PublishComplete = "Yayınlama tamamlandı"
        ElseIf ActivLang = "vi" Then
            Lang_PublishComplete = "Xuất bản hoàn tất"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_PathFile to a short label for a file path. The wording is a noun phrase, not a
    ''' sentence, so it has no closing punctuation.
    ''' </summary>
    Private Sub GetPathFile()
        If ActivLang = "ru" Then
            Lang_PathFile = "Путь файла"
        ElseIf ActivLang = "en" Then
            Lang_PathFile = "File Path"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PathFile = "檔案路徑"
        ElseIf ActivLang = "cs" Then
            Lang_PathFile = "Cesta k souboru"
        ElseIf ActivLang = "de" Then
            Lang_PathFile = "Dateipfad"
        ElseIf ActivLang = "fr" Then
            Lang_PathFile = "Chemin du fichier"
        ElseIf ActivLang = "it" Then
            Lang_PathFile = "Percorso file"
        ElseIf ActivLang = "hi" Then
            Lang_PathFile = "फाइल पथ"
        ElseIf ActivLang = "pl" Then
            Lang_PathFile = "Ścieżka pliku"
        ElseIf ActivLang = "sr" Then
            Lang_PathFile = "Путања датотеке" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_PathFile = "Ruta del archivo" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_PathFile = "Dosya yolu"
        ElseIf ActivLang = "vi" Then
            Lang_PathFile = "Đường dẫn file"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_Razmer to the word for size. With ActivLang = "de", the fifth test matches and
    ''' stores "Größe", which contains a non-ASCII letter. Any storage or output of this string must
    ''' therefore keep Unicode intact.
    ''' </summary>
    Private Sub GetRazmer()
        If ActivLang = "ru" Then
            Lang_Razmer = "Размер"
        ElseIf ActivLang = "en" Then
            Lang_Razmer = "Size"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Razmer = "尺寸"
        ElseIf ActivLang = "cs" Then
            Lang_Razmer = "Velikost"
        ElseIf ActivLang = "de" Then
            Lang_Razmer = "Größe"
        ElseIf ActivLang = "fr" Then
            Lang_Razmer = "Taille"
        ElseIf ActivLang = "it" Then
            Lang_Razmer = "Dimensione"
        ElseIf ActivLang = "hi" Then
            Lang_Razmer = "आकार"
        ElseIf ActivLang = "pl" Then
            Lang_Razmer = "Rozmiar"
        ElseIf ActivLang = "sr" Then
            Lang_Razmer = "Величина" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_Razmer = "Tamaño" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_Razmer = "Boyut"
        ElseIf ActivLang = "vi" Then
            Lang_Razmer = "Kích thước"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Razlichnie to the word for "different". Like the other single-word labels, it is
    ''' stored without capital-letter changes between languages except where the language itself
    ''' capitalizes, as in German "Verschieden".
    ''' </summary>
    Private Sub GetRazlichnie()
        If ActivLang = "ru" Then
            Lang_Razlichnie = "Различные"
        ElseIf ActivLang = "en" Then
            Lang_Razlichnie = "Different"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Razlichnie = "不同"
        ElseIf ActivLang = "cs" Then
            Lang_Razlichnie = "Různé"
        ElseIf ActivLang = "de" Then
            Lang_Razlichnie = "Verschieden"
        ElseIf ActivLang = "fr" Then
            Lang_Razlichnie = "Différent"
        ElseIf ActivLang = "it" Then
            Lang_Razlichnie = "Diverso"
        ElseIf ActivLang = "hi" Then
            Lang_Razlichnie = "भिन्न"
        ElseIf ActivLang = "pl" Then
            Lang_Razlichnie = "Różne"
        ElseIf ActivLang = "sr" Then
            Lang_Razlichnie = "Различито" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_Razlichnie = "Diferente" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_Razlichnie = "Farklı"
        ElseIf ActivLang = "vi" Then
            Lang_Razlichnie = "Khác"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_Rashet to the noun "calculation". It is a separate variable from
    ''' Lang_RaschetCompleted below, and the two names are spelled differently, so the short label
    ''' and the completion message can be shown independently.
    ''' </summary>
    Private Sub GetRashet()
        If ActivLang = "ru" Then
            Lang_Rashet = "Расчет"
        ElseIf ActivLang = "en" Then
            Lang_Rashet = "Calculation"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Rashet = "計算"
        ElseIf ActivLang = "cs" Then
            Lang_Rashet = "Výpočet"
        ElseIf ActivLang = "de" Then
            Lang_Rashet = "Berechnung"
        ElseIf ActivLang = "fr" Then
            Lang_Rashet = "Calcul"
        ElseIf ActivLang = "it" Then
            Lang_Rashet = "Calcolo"
        ElseIf ActivLang = "hi" Then
            Lang_Rashet = "गणना"
        ElseIf ActivLang = "pl" Then
            Lang_Rashet = "Obliczenia"
        ElseIf ActivLang = "sr" Then
            Lang_Rashet = "Прорачун" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_Rashet = "Cálculo" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_Rashet = "Hesaplama"
        ElseIf ActivLang = "vi" Then
            Lang_Rashet = "Tính toán"
        End If
    End Sub
    ''' <summary>
    ''' Sets Lang_RaschetCompleted to the message that the calculation has finished. Adding a
    ''' language code means adding one ElseIf to every Sub in this module. Any Sub that is missed
    ''' matches nothing for that code and keeps its previous text.
    ''' </summary>
    Private Sub GetRaschetCompleted()
        If ActivLang = "ru" Then
            ' The Russian, Czech, French and Spanish messages are full sentences with a verb,
            ' while the others are shorter "calculation completed" phrases. Text length can
            ' therefore differ noticeably between languages for the same message.
            Lang_RaschetCompleted = "Расчет закончен"
        ElseIf ActivLang = "en" Then
            Lang_RaschetCompleted = "Calculation is complete"
        ElseIf ActivLang = "zh-TW" Then
            Lang_RaschetCompleted = "計算完成"
        ElseIf ActivLang = "cs" Then
            Lang_RaschetCompleted = "Výpočet je dokončen"
        ElseIf ActivLang = "de" Then
            Lang_RaschetCompleted = "Berechnung abgeschlossen"
        ElseIf ActivLang = "fr" Then
            Lang_RaschetCompleted = "Le calcul est terminé"
        ElseIf ActivLang = "it" Then
            Lang_RaschetCompleted = "Calcolo completato"
        ElseIf ActivLang = "hi" Then
            Lang_RaschetCompleted = "गणना पूर्ण हुई"
        ElseIf ActivLang = "pl" Then
            Lang_RaschetCompleted = "Obliczenia zakończone"
        ElseIf ActivLang = "sr" Then
            Lang_RaschetCompleted = "Прорачун је завршен" ' serbian
        ElseIf ActivLang = "es" Then
            Lang_RaschetCompleted = "El cálculo está completo" 'spain
        ElseIf ActivLang = "tr" Then
            Lang_RaschetCompleted = "Hesaplama tamamlandı"
        ElseIf ActivLang = "vi" Then
            Lang_RaschetCompleted = "Tính toán hoàn tất"
        End If
    End Sub

End Module
