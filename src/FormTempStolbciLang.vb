''' <summary>
''' Supplies the captions of the print-table columns form in thirteen languages: seven shared
''' read-only dictionaries map lowercase language codes to the form title, the Reset and Apply
''' button labels and four grid column headers. ApplyLanguage lowercases the requested code and
''' writes each caption onto the form's controls. GetTranslation resolves each caption, falling back
''' to Russian and then to any stored entry when the code is not found. The tables are shared by
''' every instance and never change, so a language switch needs only one call to ApplyLanguage.
''' </summary>
Public Class FormTempStolbciLang
    '-------------------------------------------------------------------------------
    '   Переводы для формы "FormTempStolbci"
    '-------------------------------------------------------------------------------

    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Столбцы таблицы печати"},
        {"en", "Print table columns"},
        {"zh-tw", "列印表格欄位"},
        {"cs", "Sloupce tiskové tabulky"},
        {"de", "Drucktabellenspalten"},
        {"fr", "Colonnes de la table d'impression"},
        {"it", "Colonne tabella di stampa"},
        {"hi", "प्रिंट तालिका कॉलम"},
        {"pl", "Kolumny tabeli drukowania"},
        {"sr", "Kolone tabele štampanja"},
        {"es", "Columnas de la tabla de impresión"},
        {"tr", "Yazdırma tablosu sütunları"},
        {"vi", "Cột bảng in"}
    }

    ' Reset
    Private Shared ReadOnly ButtonReset As New Dictionary(Of String, String) From {
        {"ru", "Сброс"},
        {"en", "Reset"},
        {"zh-tw", "重設"},
        {"cs", "Reset"},
        {"de", "Zurücksetzen"},
        {"fr", "Réinitialiser"},
        {"it", "Ripristina"},
        {"hi", "रीसेट करें"},
        {"pl", "Resetuj"},
        {"sr", "Resetuj"},
        {"es", "Restablecer"},
        {"tr", "Sıfırla"},
        {"vi", "Đặt lại"}
    }

    ' Apply
    Private Shared ReadOnly ButtonPrimenit As New Dictionary(Of String, String) From {
        {"ru", "Применить"},
        {"en", "Apply"},
        {"zh-tw", "套用"},
        {"cs", "Použít"},
        {"de", "Anwenden"},
        {"fr", "Appliquer"},
        {"it", "Applica"},
        {"hi", "लागू करें"},
        {"pl", "Zastosuj"},
        {"sr", "Primeni"},
        {"es", "Aplicar"},
        {"tr", "Uygula"},
        {"vi", "Áp dụng"}
    }

    ' ColumnNomer
    Private Shared ReadOnly ColumnNomer As New Dictionary(Of String, String) From {
        {"ru", "No"},
        {"en", "No"},
        {"zh-tw", "編號"},
        {"cs", "Č."},
        {"de", "Nr."},
        {"fr", "N°"},
        {"it", "N°"},
        {"hi", "संख्या"},
        {"pl", "Nr"},
        {"sr", "Br."},
        {"es", "Nº"},
        {"tr", "No"},
        {"vi", "Số"}
    }

    ' ColumnName
    Private Shared ReadOnly ColumnName As New Dictionary(Of String, String) From {
        {"ru", "Столбец"},
        {"en", "Column"},
        {"zh-tw", "欄位"},
        {"cs", "Sloupec"},
        {"de", "Spalte"},
        {"fr", "Colonne"},
        {"it", "Colonna"},
        {"hi", "कॉलम"},
        {"pl", "Kolumna"},
        {"sr", "Kolona"},
        {"es", "Columna"},
        {"tr", "Sütun"},
        {"vi", "Cột"}
    }

    ' ColumnVibor
    Private Shared ReadOnly ColumnVibor As New Dictionary(Of String, String) From {
        {"ru", "Выбор"},
        {"en", "Select"},
        {"zh-tw", "選擇"},
        {"cs", "Výběr"},
        {"de", "Auswahl"},
        {"fr", "Sélection"},
        {"it", "Seleziona"},
        {"hi", "चुनें"},
        {"pl", "Wybór"},
        {"sr", "Izbor"},
        {"es", "Seleccionar"},
        {"tr", "Seç"},
        {"vi", "Chọn"}
    }

    ' ColumnSirina
    Private Shared ReadOnly ColumnSirina As New Dictionary(Of String, String) From {
        {"ru", "Ширина"},
        {"en", "Width"},
        {"zh-tw", "寬度"},
        {"cs", "Šířka"},
        {"de", "Breite"},
        {"fr", "Largeur"},
        {"it", "Larghezza"},
        {"hi", "चौड़ाई"},
        {"pl", "Szerokość"},
        {"sr", "Širina"},
        {"es", "Ancho"},
        {"tr", "Genişlik"},
        {"vi", "Chiều rộng"}
    }

    ''' <summary>
    ''' Sets the title, both button captions and all four column headers of the given form in one
    ''' pass, and leaves everything untouched when no form is passed.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempStolbci, LangCode As String)
        ' Because errors are resumed, a failure on one control assignment does not stop the
        ' remaining captions from being set.
        On Error Resume Next

        If ActiveForm Is Nothing Then
            Exit Sub
        End If

        ' Every dictionary key is lowercase, so lowering the code makes the lookup
        ' case-insensitive: "ZH-TW" becomes "zh-tw" and finds the traditional Chinese text, and
        ' "DE" gives "Drucktabellenspalten" for the title.
        Dim Lang As String = LangCode.ToLowerInvariant()

        ' Форма, кнопки
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.Button_Reset.Text = GetTranslation(ButtonReset, Lang)
        ActiveForm.Button_Primenit.Text = GetTranslation(ButtonPrimenit, Lang)

        ' Заголовки столбцов
        ActiveForm.ColumnNomer.HeaderText = GetTranslation(ColumnNomer, Lang)
        ActiveForm.ColumnName.HeaderText = GetTranslation(ColumnName, Lang)
        ActiveForm.ColumnVibor.HeaderText = GetTranslation(ColumnVibor, Lang)
        ActiveForm.ColumnSirina.HeaderText = GetTranslation(ColumnSirina, Lang)

    End Sub

    ''' <summary>
    ''' Resolves one caption in three steps: the exact code, then Russian, then the first stored
    ''' value. An unknown code such as "ja" therefore yields the Russian text, for example "Сброс"
    ''' for the Reset button.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        On Error Resume Next

        ' A missing table gives an empty caption instead of raising an exception.
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Резерв — русский код
        If Dictionary.ContainsKey("ru") Then
            ' Every table in this class has a "ru" entry, so with these tables the lookup never
            ' goes past this step.
            Return Dictionary("ru")
        End If

        ' Резерв — первый попавшийся
        If Dictionary.Count > 0 Then
            ' Reached only for a table without "ru"; which value First returns follows the
            ' dictionary's enumeration order.
            Return Dictionary.Values.First
        End If

        ' Only an empty table reaches this point, and it gives an empty caption.
        Return String.Empty

    End Function

End Class
