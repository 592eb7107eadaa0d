''' <summary>
''' Supplies the localized caption and seven button labels for FormTempShablonPoPerviiStroke. Each
''' text has its own dictionary keyed by a lowercase language code. ApplyLanguage lowercases the
''' requested code and fills every control through GetTranslation. GetTranslation tries the exact
''' code, then "ru", then the dictionary's first value, then an empty string. A new language needs a
''' key in every dictionary; any dictionary without that key shows Russian instead.
''' </summary>
Public Class FormTempShablonPoPerviiStrokeLang
    ''' <summary>
    ''' Every dictionary here uses the same thirteen lowercase keys. Keys must stay lowercase,
    ''' because lookups use the lowercased code; "zh-tw" carries its region part and matches only
    ''' that exact string.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Установить значения во всех строках по первой строке"},
        {"en", "Set values in all rows by the first row"},
        {"zh-tw", "按第一列設定所有列的值"},
        {"cs", "Nastavit hodnoty ve všech řádcích podle prvního řádku"},
        {"de", "Werte in allen Zeilen nach der ersten Zeile festlegen"},
        {"fr", "Définir les valeurs dans toutes les lignes par la première ligne"},
        {"it", "Imposta i valori in tutte le righe per la prima riga"},
        {"hi", "पहली पंक्ति द्वारा सभी पंक्तियों में मान सेट करें"},
        {"pl", "Ustaw wartości we wszystkich wierszach według pierwszego wiersza"},
        {"sr", "Postavi vrednosti u svim redovima po prvom redu"},
        {"es", "Establecer valores en todas las filas por la primera fila"},
        {"tr", "Tüm satırlardaki değerleri ilk satıra göre ayarla"},
        {"vi", "Đặt giá trị trong tất cả các hàng theo hàng đầu tiên"}
    }

    ''' <summary>
    ''' Text for Button_Print, which copies the printer column.
    ''' </summary>
    Private Shared ReadOnly ButtonPrint As New Dictionary(Of String, String) From {
        {"ru", "Принтер"},
        {"en", "Printer"},
        {"zh-tw", "印表機"},
        {"cs", "Tiskárna"},
        {"de", "Drucker"},
        {"fr", "Imprimante"},
        {"it", "Stampante"},
        {"hi", "प्रिंटर"},
        {"pl", "Drukarka"},
        {"sr", "Štampač"},
        {"es", "Impresora"},
        {"tr", "Yazıcı"},
        {"vi", "Máy in"}
    }

    Private Shared ReadOnly ButtonList As New Dictionary(Of String, String) From {
        {"ru", "Лист"},
        {"en", "Sheet"},
        {"zh-tw", "圖紙"},
        {"cs", "List"},
        {"de", "Blatt"},
        {"fr", "Feuille"},
        {"it", "Foglio"},
        {"hi", "शीट"},
        {"pl", "Arkusz"},
        {"sr", "List"},
        {"es", "Hoja"},
        {"tr", "Sayfa"},
        {"vi", "Trang"}
    }

    ''' <summary>
    ''' Text for Button_Stil, which copies the style column.
    ''' </summary>
    Private Shared ReadOnly ButtonStil As New Dictionary(Of String, String) From {
        {"ru", "Стиль"},
        {"en", "Style"},
        {"zh-tw", "樣式"},
        {"cs", "Styl"},
        {"de", "Stil"},
        {"fr", "Style"},
        {"it", "Stile"},
        {"hi", "शैली"},
        {"pl", "Styl"},
        {"sr", "Stil"},
        {"es", "Estilo"},
        {"tr", "Stil"},
        {"vi", "Kiểu"}
    }

    Private Shared ReadOnly ButtonMashtab As New Dictionary(Of String, String) From {
        {"ru", "Масштаб"},
        {"en", "Scale"},
        {"zh-tw", "比例"},
        {"cs", "Měřítko"},
        {"de", "Maßstab"},
        {"fr", "Échelle"},
        {"it", "Scala"},
        {"hi", "स्केल"},
        {"pl", "Skala"},
        {"sr", "Razmer"},
        {"es", "Escala"},
        {"tr", "Ölçek"},
        {"vi", "Tỷ lệ"}
    }

    Private Shared ReadOnly ButtonSmeshenie As New Dictionary(Of String, String) From {
        {"ru", "Смещение"},
        {"en", "Offset"},
        {"zh-tw", "偏移"},
        {"cs", "Posun"},
        {"de", "Versatz"},
        {"fr", "Décalage"},
        {"it", "Offset"},
        {"hi", "ऑफ़सेट"},
        {"pl", "Przesunięcie"},
        {"sr", "Pomeraj"},
        {"es", "Desplazamiento"},
        {"tr", "Ofset"},
        {"vi", "Độ lệch"}
    }

    ''' <summary>
    ''' Text for Button_Perevorot, which copies the column passed as ShabColumnPerevorot.
    ''' </summary>
    Private Shared ReadOnly ButtonPerevorot As New Dictionary(Of String, String) From {
        {"ru", "Переворот"},
        {"en", "Flip"},
        {"zh-tw", "翻轉"},
        {"cs", "Převrácení"},
        {"de", "Drehung"},
        {"fr", "Retournement"},
        {"it", "Capovolgimento"},
        {"hi", "पलटें"},
        {"pl", "Odwrócenie"},
        {"sr", "Preokret"},
        {"es", "Voltear"},
        {"tr", "Çevir"},
        {"vi", "Lật"}
    }

    Private Shared ReadOnly ButtonPrirost As New Dictionary(Of String, String) From {
        {"ru", "Приращение"},
        {"en", "Increment"},
        {"zh-tw", "增量"},
        {"cs", "Přírůstek"},
        {"de", "Inkrement"},
        {"fr", "Incrément"},
        {"it", "Incremento"},
        {"hi", "वृद्धि"},
        {"pl", "Przyrost"},
        {"sr", "Povećanje"},
        {"es", "Incremento"},
        {"tr", "Artış"},
        {"vi", "Tăng"}
    }

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempShablonPoPerviiStroke, LangCode As String)

        On Error Resume Next

        ' A Nothing form returns at once, so no caption is touched.
        If ActiveForm Is Nothing Then Return

        ' Lowercasing lets "EN" or "zh-TW" match the keys. If LangCode is Nothing, this line fails
        ' and Code stays Nothing. ContainsKey(Nothing) then fails inside GetTranslation, whose
        ' Resume Next falls through to the "ru" check, so every control gets its Russian text.
        Dim Code As String = LangCode.ToLowerInvariant()

        ' Each assignment is independent: under Resume Next, one failing control does not stop the
        ' others from being set.
        ActiveForm.Text = GetTranslation(FormTitle, Code)
        ActiveForm.Button_Print.Text = GetTranslation(ButtonPrint, Code)
        ActiveForm.Button_List.Text = GetTranslation(ButtonList, Code)
        ActiveForm.Button_Stil.Text = GetTranslation(ButtonStil, Code)
        ActiveForm.Button_Mashtab.Text = GetTranslation(ButtonMashtab, Code)
        ActiveForm.Button_Smeshenie.Text = GetTranslation(ButtonSmeshenie, Code)
        ActiveForm.Button_Perevorot.Text = GetTranslation(ButtonPerevorot, Code)
        ActiveForm.Button_Prirost.Text = GetTranslation(ButtonPrirost, Code)

    End Sub

    ''' <summary>
    ''' Matching is exact only, with no trimming of region suffixes. For example, "de" returns
    ''' "Drucker" for ButtonPrint, while "de-at" or "en-us" finds no key and returns the Russian
    ''' text.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        On Error Resume Next

        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)

        ' Russian is the fallback language whenever the requested code is absent.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' None of the dictionaries in this class reaches this branch, since each contains "ru". It
        ' only serves a dictionary without a Russian entry.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' An empty dictionary yields an empty caption rather than leaving the control's previous
        ' text.
        Return String.Empty

    End Function

End Class
