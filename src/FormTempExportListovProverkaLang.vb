''' <summary>
''' Holds the texts for the export waiting form in thirteen languages and writes them onto its
''' controls. Each of the four shared read-only dictionaries maps a lowercase language code to one
''' text, and all four use the same keys. ApplyLanguage lowercases the requested code and fetches
''' each text through GetTranslation. That lookup falls back to the Russian entry, then to the first
''' entry, then to an empty string.
''' </summary>
Public Class FormTempExportListovProverkaLang

    ''' <summary>
    ''' Caption of the form window.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Экспорт вкладок (листов, Layouts) в отдельные файлы"},
        {"en", "Export tabs (sheets, Layouts) to separate files"},
        {"zh-tw", "將頁籤（圖紙、佈局）匯出到單獨檔案"},
        {"cs", "Export karet (výkresů, rozvržení) do samostatných souborů"},
        {"de", "Registerkarten (Blätter, Layouts) in separate Dateien exportieren"},
        {"fr", "Exporter les onglets (feuilles, présentations) vers des fichiers séparés"},
        {"it", "Esporta schede (fogli, layout) in file separati"},
        {"hi", "टैब (शीट, लेआउट) को अलग-अलग फ़ाइलों में निर्यात करें"},
        {"pl", "Eksportuj karty (arkusze, układy) do oddzielnych plików"},
        {"sr", "Izvezi kartice (listove, rasporede) u odvojene datoteke"},
        {"es", "Exportar pestañas (hojas, diseños) a archivos separados"},
        {"tr", "Sekmeleri (sayfalar, düzenler) ayrı dosyalara aktar"},
        {"vi", "Xuất các tab (trang, bố cục) sang các tệp riêng biệt"}
    }

    ''' <summary>
    ''' Text for Button_Cancel, whose click sets Prervat and hides the form.
    ''' </summary>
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

    ''' <summary>
    ''' Short status line in TXT_Ozidanie.
    ''' </summary>
    Private Shared ReadOnly TxtOzidanie As New Dictionary(Of String, String) From {
        {"ru", "Ожидание сохранения экспортированного файла."},
        {"en", "Waiting for the exported file to be saved."},
        {"zh-tw", "等待匯出的檔案儲存。"},
        {"cs", "Čekání na uložení exportovaného souboru."},
        {"de", "Warten auf das Speichern der exportierten Datei."},
        {"fr", "En attente de l'enregistrement du fichier exporté."},
        {"it", "In attesa del salvataggio del file esportato."},
        {"hi", "निर्यात की गई फ़ाइल को सहेजे जाने की प्रतीक्षा है।"},
        {"pl", "Oczekiwanie na zapisanie wyeksportowanego pliku."},
        {"sr", "Čekanje na čuvanje izvezene datoteke."},
        {"es", "Esperando a que se guarde el archivo exportado."},
        {"tr", "Dışa aktarılan dosyanın kaydedilmesi bekleniyor."},
        {"vi", "Đang chờ tệp xuất được lưu."}
    }

    ''' <summary>
    ''' Longer hint in TXT_Recomendation saying the export resumes on its own once CAD is free.
    ''' </summary>
    Private Shared ReadOnly TxtRecomendation As New Dictionary(Of String, String) From {
        {"ru", "Рекомендуется дождаться окончания сохранения файла, экспорт продолжится автоматически после того как освободиться доступ к CAD."},
        {"en", "It is recommended to wait for the file saving to complete, the export will continue automatically after access to CAD is released."},
        {"zh-tw", "建議等待檔案儲存完成，匯出將在 CAD 釋放後自動繼續。"},
        {"cs", "Doporučuje se počkat na dokončení ukládání souboru, export se automaticky obnoví po uvolnění přístupu k CAD."},
        {"de", "Es wird empfohlen, das Speichern der Datei abzuwarten, der Export wird automatisch fortgesetzt, sobald der Zugriff auf CAD freigegeben ist."},
        {"fr", "Il est recommandé d'attendre la fin de l'enregistrement du fichier, l'exportation continuera automatiquement après la libération de l'accès à CAD."},
        {"it", "Si consiglia di attendere il completamento del salvataggio del file, l'esportazione continuerà automaticamente dopo che l'accesso a CAD sarà stato rilasciato."},
        {"hi", "फ़ाइल सहेजने के पूरा होने की प्रतीक्षा करने की सलाह दी जाती है, CAD तक पहुँच मुक्त होने के बाद निर्यात स्वचालित रूप से जारी रहेगा।"},
        {"pl", "Zaleca się poczekać na zakończenie zapisywania pliku, eksport zostanie automatycznie wznowiony po zwolnieniu dostępu do CAD."},
        {"sr", "Preporučuje se sačekati završetak čuvanja datoteke, izvoz će se automatski nastaviti nakon oslobađanja pristupa CAD-u."},
        {"es", "Se recomienda esperar a que finalice el guardado del archivo, la exportación continuará automáticamente después de que se libere el acceso a CAD."},
        {"tr", "Dosya kaydetme işleminin tamamlanması beklenmesi önerilir, CAD erişimi serbest bırakıldıktan sonra dışa aktarma otomatik olarak devam edecektir."},
        {"vi", "Nên đợi quá trình lưu tệp hoàn tất, quá trình xuất sẽ tự động tiếp tục sau khi quyền truy cập CAD được giải phóng."}
    }
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempExportListovProverka, ByVal LangCode As String)
        On Error Resume Next
        ' A missing form leaves nothing to update, so the method returns before touching any
        ' control.
        If ActiveForm Is Nothing Then Return

        ' Only case is normalised, so "EN" matches "en". There is no trimming and no region
        ' stripping: "de-DE" becomes "de-de", which is not a key, so every control gets the
        ' Russian text.
        Dim Lang As String = LangCode.ToLowerInvariant()

        ' Each control is set by its own lookup, so one dictionary lacking the code does not
        ' affect the other texts.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, Lang)
        ActiveForm.TXT_Ozidanie.Text = GetTranslation(TxtOzidanie, Lang)
        ActiveForm.TXT_Recomendation.Text = GetTranslation(TxtRecomendation, Lang)
    End Sub
    ''' <summary>
    ''' Looks up a code with fallbacks and never returns Nothing for the dictionaries in this class.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        On Error Resume Next
        ' Returns an empty caption instead of raising an error when no table is given.
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' First() here is the LINQ extension over the values. With the dictionaries shown it
            ' is never reached, since each one has "ru".
            Return Dictionary.Values.First()
        Else
            Return String.Empty
        End If
    End Function
End Class
