Public Class FormTempVedomostNaimenovanieLang

    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Параметры номеров столбца Наименование"},
        {"en", "Number parameters of the Name column"},
        {"zh-tw", "名稱欄位的編號參數"},
        {"cs", "Parametry čísel sloupce Název"},
        {"de", "Nummernparameter der Spalte Bezeichnung"},
        {"fr", "Paramètres des numéros de la colonne Nom"},
        {"it", "Parametri numeri della colonna Nome"},
        {"hi", "नाम कॉलम के संख्या पैरामीटर"},
        {"pl", "Parametry numerów kolumny Nazwa"},
        {"sr", "Parametri brojeva kolone Naziv"},
        {"es", "Parámetros de números de la columna Nombre"},
        {"tr", "Ad sütununun numara parametreleri"},
        {"vi", "Tham số số của cột Tên"}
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
            {"ru", "Столбец Наименование"},
            {"en", "Name column"},
            {"zh-tw", "名稱欄位"},
            {"cs", "Sloupec Název"},
            {"de", "Spalte Bezeichnung"},
            {"fr", "Colonne Nom"},
            {"it", "Colonna Nome"},
            {"hi", "नाम कॉलम"},
            {"pl", "Kolumna Nazwa"},
            {"sr", "Kolona Naziv"},
            {"es", "Columna Nombre"},
            {"tr", "Ad sütunu"},
            {"vi", "Cột Tên"}
            }

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempVedomostNaimenovanie, LangCode As String)
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        Dim lang = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
    End Sub

    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        Return String.Empty
    End Function
End Class
