''' <summary>
''' Holds the form's display strings in thirteen languages and writes them into a
''' FormTempPrintPUBLISHProverka instance. The form calls ApplyLanguage from its constructor and
''' again each time it is shown, passing the active language code. Each text is looked up through
''' GetTranslation, which falls back to Russian and then to any available entry, so an unknown code
''' still fills every control.
''' </summary>
Public Class FormTempPrintPUBLISHProverkaLang

    ''' <summary>
    ''' Keys are lowercase language codes and must stay lowercase, because ApplyLanguage lowercases
    ''' the code before the lookup.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Реверс - Публикация в PDF"},
        {"en", "Revers - Publish to PDF"},
        {"zh-tw", "Revers - 發佈為 PDF"},
        {"cs", "Revers - Publikovat do PDF"},
        {"de", "Revers - Als PDF veröffentlichen"},
        {"fr", "Revers - Publier en PDF"},
        {"it", "Revers - Pubblica in PDF"},
        {"hi", "Revers - PDF में प्रकाशित करें"},
        {"pl", "Revers - Publikuj do PDF"},
        {"sr", "Revers - Objavi u PDF"},
        {"es", "Revers - Publicar en PDF"},
        {"tr", "Revers - PDF'de yayınla"},
        {"vi", "Revers - Xuất bản sang PDF"}
    }

    Private Shared ReadOnly ButtonCancel As New Dictionary(Of String, String) From {
        {"ru", "Отмена"},
        {"en", "Cancel"},
        {"zh-tw", "取消"},
        {"cs", "Zrušit"},
        {"de", "Abbrechen"},
        {"fr", "Annuler"},
        {"it", "Annulla"},
        {"hi", "रद्द करें"},
        {"pl", "Anuluj"},
        {"sr", "Otkaži"},
        {"es", "Cancelar"},
        {"tr", "İptal"},
        {"vi", "Hủy"}
    }

    Private Shared ReadOnly TxtOjidanieOkonchanie As New Dictionary(Of String, String) From {
        {"ru", "Ожидание окончания публикации."},
        {"en", "Waiting for the publication to complete."},
        {"zh-tw", "等待發佈完成。"},
        {"cs", "Čekání na dokončení publikování."},
        {"de", "Warten auf den Abschluss der Veröffentlichung."},
        {"fr", "En attente de la fin de la publication."},
        {"it", "In attesa del completamento della pubblicazione."},
        {"hi", "प्रकाशन पूरा होने की प्रतीक्षा है।"},
        {"pl", "Oczekiwanie na zakończenie publikowania."},
        {"sr", "Čekanje na završetak objavljivanja."},
        {"es", "Esperando a que se complete la publicación."},
        {"tr", "Yayınlamanın tamamlanması bekleniyor."},
        {"vi", "Đang đợi xuất bản hoàn tất."}
    }

    ''' <summary>
    ''' Shown in TXT_RekomendaciaOkonchanie. It tells the user that waiting is advised and that work
    ''' resumes once CAD is released.
    ''' </summary>
    Private Shared ReadOnly TxtRekomendaciaOkonchanie As New Dictionary(Of String, String) From {
        {"ru", "Рекомендуется дождаться окончания публикации, работа продолжится автоматически после того как освободится доступ к CAD."},
        {"en", "It is recommended to wait for the publication to complete, the work will continue automatically after access to CAD is released."},
        {"zh-tw", "建議等待發佈完成，工作將在 CAD 釋放後自動繼續。"},
        {"cs", "Doporučuje se počkat na dokončení publikování, práce bude automaticky pokračovat po uvolnění přístupu k CAD."},
        {"de", "Es wird empfohlen, die Veröffentlichung abzuwarten, die Arbeit wird automatisch fortgesetzt, sobald der Zugriff auf CAD freigegeben ist."},
        {"fr", "Il est recommandé d'attendre la fin de la publication, le travail continuera automatiquement après la libération de l'accès à CAD."},
        {"it", "Si consiglia di attendere il completamento della pubblicazione, il lavoro continuerà automaticamente dopo il rilascio dell'accesso a CAD."},
        {"hi", "प्रकाशन पूरा होने की प्रतीक्षा करने की सलाह दी जाती है, CAD तक पहुँच मुक्त होने के बाद काम स्वचालित रूप से जारी रहेगा।"},
        {"pl", "Zaleca się poczekać na zakończenie publikowania, praca zostanie automatycznie wznowiona po zwolnieniu dostępu do CAD."},
        {"sr", "Preporučuje se sačekati završetak objavljivanja, rad će se automatski nastaviti nakon oslobađanja pristupa CAD-u."},
        {"es", "Se recomienda esperar a que se complete la publicación, el trabajo continuará automáticamente después de que se libere el acceso a CAD."},
        {"tr", "Yayınlamanın tamamlanması beklenmesi önerilir, CAD erişimi serbest bırakıldıktan sonra çalışma otomatik olarak devam edecektir."},
        {"vi", "Nên đợi quá trình xuất bản hoàn tất, công việc sẽ tự động tiếp tục sau khi quyền truy cập CAD được giải phóng."}
    }

    ''' <summary>
    ''' Sets the window title, the Cancel button and both labels, all from the same normalised code.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempPrintPUBLISHProverka, LangCode As String)
        On Error Resume Next

        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing lets "DE" or "zh-TW" match the keys "de" and "zh-tw".
        Dim Code As String = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, Code)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, Code)
        ActiveForm.TXT_OjidanieOkonchanie.Text = GetTranslation(TxtOjidanieOkonchanie, Code)
        ActiveForm.TXT_RekomendaciaOkonchanie.Text = GetTranslation(TxtRekomendaciaOkonchanie, Code)

    End Sub

    ''' <summary>
    ''' Returns the text for LangCode, or a fallback so that a control is never left without text
    ''' when at least one entry exists.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next

        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' An unlisted code falls back to Russian. For example, "ja" has no key, so the Russian
        ' title is used.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Only reached if a table lacks "ru"; Values.First takes whichever entry the dictionary
        ' enumerates first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' Only reached for an empty table.
        Return String.Empty

    End Function

End Class
