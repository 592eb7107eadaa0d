' Supplies the localized window title for the quick publish-to-PDF settings dialog. ApplyLanguage
' lowercases the language code and passes it to GetTranslation, which looks it up in a shared
' table keyed by lowercase codes. When the code is missing, GetTranslation falls back to Russian,
' then to any entry, then to an empty string.
Imports System.Windows.Forms

Public Class FormTempMiniNastrPublishPDFLang

    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Быстрые настройки - Публикация в ПДФ"},
        {"en", "Quick settings - Publish to PDF"},
        {"zh-tw", "快速設定 - 發佈為 PDF"},
        {"cs", "Rychlé nastavení - Publikovat do PDF"},
        {"de", "Schnelleinstellungen - Als PDF veröffentlichen"},
        {"fr", "Paramètres rapides - Publier en PDF"},
        {"it", "Impostazioni rapide - Pubblica in PDF"},
        {"hi", "त्वरित सेटिंग्स - PDF में प्रकाशित करें"},
        {"pl", "Szybkie ustawienia - Publikuj do PDF"},
        {"sr", "Brza podešavanja - Objavi u PDF"},
        {"es", "Configuración rápida - Publicar en PDF"},
        {"tr", "Hızlı ayarlar - PDF'de yayınla"},
        {"vi", "Cài đặt nhanh - Xuất bản sang PDF"}
    }

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempMiniNastrPublishPDF, LangCode As String)

        On Error Resume Next

        If ActiveForm Is Nothing Then
            Exit Sub
        End If

        ' The table keys are lowercase, so "EN" becomes "en" and "zh-TW" becomes "zh-tw" before
        ' the lookup.
        Dim key As String = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, key)

    End Sub

    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        On Error Resume Next

        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        ' For example, "de" returns the German title, while "ja" has no entry and falls through to
        ' the Russian one.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' This branch is reached only for a table that has entries but no "ru" key, and it
            ' returns the first stored value.
            Return Dictionary.Values.First()
        Else
            Return String.Empty
        End If

    End Function

End Class
