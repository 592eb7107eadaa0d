''' <summary>
''' Sets the captions of a FormTempVedomostPrimechanie (its title, Button_Default, Button_Save and
''' TXT_Name) from static tables keyed by lowercase language code. ApplyLanguage lowercases the
''' requested code and asks GetTranslation for each caption. GetTranslation falls back from the
''' requested language to Russian, then to any stored value, then to an empty string. Both methods
''' use On Error Resume Next, so a failing statement is skipped instead of raising an exception to
''' the caller.
''' </summary>
Public Class FormTempVedomostPrimechanieLang
	''' <summary>
	''' Every table uses the same thirteen lowercase keys, so ApplyLanguage must lowercase the code
	''' before lookup.
	''' </summary>
	Private Shared ReadOnly FormTitle As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
		{"ru", "Параметры номеров столбца Примечание"},
		{"en", "Number parameters of the Note column"},
		{"zh-tw", "備註欄位的編號參數"},
		{"cs", "Parametry čísel sloupce Poznámka"},
		{"de", "Nummernparameter der Spalte Hinweis"},
		{"fr", "Paramètres des numéros de la colonne Remarque"},
		{"it", "Parametri numeri della colonna Nota"},
		{"hi", "नोट कॉलम के संख्या पैरामीटर"},
		{"pl", "Parametry numerów kolumny Uwaga"},
		{"sr", "Parametri brojeva kolone Napomena"},
		{"es", "Parámetros de números de la columna Nota"},
		{"tr", "Not sütununun numara parametreleri"},
		{"vi", "Tham số số của cột Ghi chú"}
	}

	Private Shared ReadOnly ButtonDefault As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

	Private Shared ReadOnly ButtonSave As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

	Private Shared ReadOnly TxtName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
		{"ru", "Столбец Примечание"},
		{"en", "Note column"},
		{"zh-tw", "備註欄位"},
		{"cs", "Sloupec Poznámka"},
		{"de", "Spalte Hinweis"},
		{"fr", "Colonne Remarque"},
		{"it", "Colonna Nota"},
		{"hi", "नोट कॉलम"},
		{"pl", "Kolumna Uwaga"},
		{"sr", "Kolona Napomena"},
		{"es", "Columna Nota"},
		{"tr", "Not sütunu"},
		{"vi", "Cột Ghi chú"}
	}

	Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempVedomostPrimechanie, ByVal LangCode As String)
		On Error Resume Next

		If ActiveForm Is Nothing Then Return

		' Matching is exact apart from case: "EN" becomes "en" and finds English, but "en-US" is
		' not a key, so it gets the Russian fallback.
		Dim lang As String = LangCode.ToLowerInvariant()

		ActiveForm.Text = GetTranslation(FormTitle, lang)
		ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
		ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
		ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
	End Sub

	Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
		On Error Resume Next

		If Dictionary Is Nothing Then Return String.Empty
		If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
		' Russian is the first fallback, tried before any other stored language.
		If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
		' This is reached only for a non-empty table that has no Russian key, and it returns
		' whichever value the dictionary enumerates first.
		If Dictionary.Count > 0 Then Return Dictionary.Values.First()
		Return String.Empty
	End Function
End Class
