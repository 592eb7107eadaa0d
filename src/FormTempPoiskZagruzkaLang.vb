''' <summary>
''' Maps each UI string of FormTempPoiskZagruzka to translations keyed by language code, and fills
''' the form's title, cancel button and labels. ApplyLanguage lowercases the requested code once,
''' then looks up each field's text through GetTranslation. GetTranslation falls back in turn to
''' Russian, to the dictionary's first value, and finally to an empty string. The form calls
''' ApplyLanguage from its constructor and every time it becomes visible. So text that the cancel
''' handler put into the labels is replaced on the next show.
''' </summary>
Public Class FormTempPoiskZagruzkaLang

    ''' <summary>
    ''' Every key is lowercase, for example "zh-tw", because ApplyLanguage lowercases the requested
    ''' code before the lookup. A key added with capitals would never be matched.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Реверс"},
        {"en", "Revers"},
        {"zh-tw", "Revers"},
        {"cs", "Revers"},
        {"de", "Revers"},
        {"fr", "Revers"},
        {"it", "Revers"},
        {"hi", "रिवर्स"},
        {"pl", "Revers"},
        {"sr", "Revers"},
        {"es", "Revers"},
        {"tr", "Revers"},
        {"vi", "Revers"}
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
    Private Shared ReadOnly TxtObiekt As New Dictionary(Of String, String) From {
        {"ru", "Объект"},
        {"en", "Object"},
        {"zh-tw", "物件"},
        {"cs", "Objekt"},
        {"de", "Objekt"},
        {"fr", "Objet"},
        {"it", "Oggetto"},
        {"hi", "ऑब्जेक्ट"},
        {"pl", "Obiekt"},
        {"sr", "Objekat"},
        {"es", "Objeto"},
        {"tr", "Nesne"},
        {"vi", "Đối tượng"}
    }
    ''' <summary>
    ''' One table serves both "of" separators (TXT_Is1 and TXT_Is2), so the two counters always use
    ''' the same word.
    ''' </summary>
    Private Shared ReadOnly TxtIs As New Dictionary(Of String, String) From {
        {"ru", "из"},
        {"en", "of"},
        {"zh-tw", "之"},
        {"cs", "z"},
        {"de", "von"},
        {"fr", "de"},
        {"it", "di"},
        {"hi", "का"},
        {"pl", "z"},
        {"sr", "od"},
        {"es", "de"},
        {"tr", "/"},
        {"vi", "của"}
    }
    Private Shared ReadOnly TxtBlock As New Dictionary(Of String, String) From {
        {"ru", "В блоке"},
        {"en", "In block"},
        {"zh-tw", "在區塊中"},
        {"cs", "V bloku"},
        {"de", "Im Block"},
        {"fr", "Dans le bloc"},
        {"it", "Nel blocco"},
        {"hi", "ब्लॉक में"},
        {"pl", "W bloku"},
        {"sr", "U bloku"},
        {"es", "En el bloque"},
        {"tr", "Blokta"},
        {"vi", "Trong khối"}
    }
    Private Shared ReadOnly TxtDokument As New Dictionary(Of String, String) From {
        {"ru", "Документ"},
        {"en", "Document"},
        {"zh-tw", "文件"},
        {"cs", "Dokument"},
        {"de", "Dokument"},
        {"fr", "Document"},
        {"it", "Documento"},
        {"hi", "दस्तावेज़"},
        {"pl", "Dokument"},
        {"sr", "Dokument"},
        {"es", "Documento"},
        {"tr", "Belge"},
        {"vi", "Tài liệu"}
    }
    Private Shared ReadOnly TxtProcess As New Dictionary(Of String, String) From {
        {"ru", "Обработка данных............."},
        {"en", "Processing data............."},
        {"zh-tw", "處理數據............."},
        {"cs", "Zpracování dat............."},
        {"de", "Datenverarbeitung............."},
        {"fr", "Traitement des données............."},
        {"it", "Elaborazione dati............."},
        {"hi", "डेटा प्रसंस्करण............."},
        {"pl", "Przetwarzanie danych............."},
        {"sr", "Obrada podataka............."},
        {"es", "Procesando datos............."},
        {"tr", "Veri işleniyor............."},
        {"vi", "Đang xử lý dữ liệu............."}
    }
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempPoiskZagruzka, LangCode As String)
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' The code is lowercased once and reused for all lookups. For example, "DE" becomes "de"
        ' and "zh-TW" becomes "zh-tw".
        Dim LangCodeLower As String = LangCode.ToLowerInvariant()
        ' This title replaces whatever text the form's Load handler set from NamePrograma whenever
        ' ApplyLanguage runs after it.
        ActiveForm.Text = GetTranslation(FormTitle, LangCodeLower)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, LangCodeLower)
        ActiveForm.TXT_Obiekt.Text = GetTranslation(TxtObiekt, LangCodeLower)
        ActiveForm.TXT_Is1.Text = GetTranslation(TxtIs, LangCodeLower)
        ActiveForm.TXT_Is2.Text = GetTranslation(TxtIs, LangCodeLower)
        ActiveForm.TXT_Block.Text = GetTranslation(TxtBlock, LangCodeLower)
        ' The cancel handler overwrites this label with the stop message, so this line restores
        ' the "Document" caption when the form is shown again.
        ActiveForm.TXT_Dokument.Text = GetTranslation(TxtDokument, LangCodeLower)
        ActiveForm.TXT_Process.Text = GetTranslation(TxtProcess, LangCodeLower)
    End Sub
    ' Внутренняя вспомогательная функция для перевода
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A missing table yields an empty caption instead of an error.
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then ' Резервный вариант на русский по умолчанию
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then ' Резервный вариант на первое значение, если ни выбранный язык, ни русский не найдены
            ' This step is reached only for a table that has entries but lacks both the requested
            ' code and "ru". First relies on LINQ and takes the dictionary's enumeration order.
            Return Dictionary.Values.First()
        End If
        ' Reached only when the table is empty, so the control is left blank.
        Return String.Empty ' Крайний резервный вариант
    End Function
End Class
