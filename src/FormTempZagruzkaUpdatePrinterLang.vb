''' <summary>
''' Holds the title and Cancel-button texts for each language code and writes them onto a
''' FormTempZagruzkaUpdatePrinter. ApplyLanguage lowercases the code and resolves each text through
''' GetTranslation, which falls back to Russian, then to any entry, then to an empty string.
''' </summary>
Public Class FormTempZagruzkaUpdatePrinterLang

    ' Словарь: ключ - код языка ("ru", "en"), значение - перевод
    Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Обновление списка принтеров......."},
        {"en", "Updating printer list......."},
        {"zh-tw", "更新印表機清單......."},
        {"cs", "Aktualizace seznamu tiskáren......."},
        {"de", "Druckerliste wird aktualisiert......."},
        {"fr", "Mise à jour de la liste des imprimantes......."},
        {"it", "Aggiornamento elenco stampanti......."},
        {"hi", "प्रिंटर सूची अपडेट की जा रही है......."},
        {"pl", "Aktualizacja listy drukarek......."},
        {"sr", "Ažuriranje liste štampača......."},
        {"es", "Actualizando lista de impresoras......."},
        {"tr", "Yazıcı listesi güncelleniyor......."},
        {"vi", "Đang cập nhật danh sách máy in......."}
        }

    ''' <summary>
    ''' Uses the same keys as FormTitle, and each table falls back on its own when a code is missing
    ''' from it.
    ''' </summary>
    Shared ReadOnly ButtonCancel As New Dictionary(Of String, String) From {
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

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempZagruzkaUpdatePrinter, LangCode As String)
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' All keys are lowercase, so "EN" becomes "en" and gives "Cancel", and "zh-TW" matches
        ' "zh-tw".
        Dim SelectedLang As String = LangCode.ToLowerInvariant()
        ActiveForm.Text = GetTranslation(FormTitle, SelectedLang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, SelectedLang)
    End Sub

    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty
        ' Lookup order is the exact code, then "ru", then the first value the dictionary
        ' enumerates. For example, "ja" has no entry, so the button gets "Отмена".
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        Else
            ' Reached only for an empty dictionary, which sets the control text to empty.
            Return String.Empty
        End If
    End Function

End Class
