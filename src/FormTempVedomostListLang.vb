' Sets the caption and three control texts of FormTempVedomostList from shared per-language
' tables. ApplyLanguage lowercases the requested code and asks GetTranslation for each text.
' GetTranslation returns the exact match, else the Russian entry, else any stored value, else an
' empty string, so the form gets some text even for an unknown code.
Option Explicit On
Imports System.Collections.Generic
Imports System.Linq

Public Class FormTempVedomostListLang

    ''' <summary>
    ''' Each of the four tables holds the same thirteen lowercase codes. A code added to one table
    ''' but not the others makes only the texts from those other tables fall back to Russian.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Параметры номеров столбца Лист"},
        {"en", "Number parameters of the Sheet column"},
        {"zh-tw", "圖紙欄位的編號參數"},
        {"cs", "Parametry čísel sloupce List"},
        {"de", "Nummernparameter der Spalte Blatt"},
        {"fr", "Paramètres des numéros de la colonne Feuille"},
        {"it", "Parametri numeri della colonna Foglio"},
        {"hi", "शीट कॉलम के संख्या पैरामीटर"},
        {"pl", "Parametry numerów kolumny Arkusz"},
        {"sr", "Parametri brojeva kolone List"},
        {"es", "Parámetros de números de la columna Hoja"},
        {"tr", "Sayfa sütununun numara parametreleri"},
        {"vi", "Tham số số của cột Trang"}
    }

    Private Shared ReadOnly ButtonDefault As New Dictionary(Of String, String) From {
        {"ru", "По умолчанию"},
        {"en", "Default"},
        {"zh-tw", "預設"},
        {"cs", "Výchozí"},
        {"de", "Standard"},
        {"fr", "Par défaut"},
        {"it", "Predefinito"},
        {"hi", "डिफ़ॉल्ट"},
        {"pl", "Domyślny"},
        {"sr", "Podrazumevano"},
        {"es", "Predeterminado"},
        {"tr", "Varsayılan"},
        {"vi", "Mặc định"}
    }

    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
        {"ru", "Сохранить"},
        {"en", "Save"},
        {"zh-tw", "儲存"},
        {"cs", "Uložit"},
        {"de", "Speichern"},
        {"fr", "Enregistrer"},
        {"it", "Salva"},
        {"hi", "सहेजें"},
        {"pl", "Zapisz"},
        {"sr", "Sačuvaj"},
        {"es", "Guardar"},
        {"tr", "Kaydet"},
        {"vi", "Lưu"}
    }

    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Столбец Лист"},
        {"en", "Sheet column"},
        {"zh-tw", "圖紙欄位"},
        {"cs", "Sloupec List"},
        {"de", "Spalte Blatt"},
        {"fr", "Colonne Feuille"},
        {"it", "Colonna Foglio"},
        {"hi", "शीट कॉलम"},
        {"pl", "Kolumna Arkusz"},
        {"sr", "Kolona List"},
        {"es", "Columna Hoja"},
        {"tr", "Sayfa sütunu"},
        {"vi", "Cột Trang"}
    }

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempVedomostList, LangCode As String)
        ' On Error Resume Next

        If ActiveForm Is Nothing Then Exit Sub

        ' The keys are lowercase and the default Dictionary comparer is case-sensitive, so "EN" or
        ' "zh-TW" match only after this step.
        Dim lang As String = LangCode.ToLowerInvariant()
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
    End Sub

    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty

        ' For example, "de" returns "Speichern" from ButtonSave, while "ja", absent from every
        ' table, falls through to the "ru" text.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only for a table without a "ru" key; the value returned is whichever one the
        ' dictionary enumerates first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First
        Return String.Empty
    End Function

End Class
