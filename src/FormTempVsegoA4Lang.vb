' Holds, for each translatable caption of FormTempVsegoA4, a table from lowercase language code to
' text, and copies the matching texts onto that form. ApplyLanguage lowercases the requested code
' once and passes it with each table to GetTranslation. GetTranslation picks the exact entry, else
' the Russian one, else the first entry, else an empty string. The tables are shared and
' read-only, so every form instance reads the same texts. ApplyLanguage writes straight into the
' title bar, the export button, five grid column headers and five context-menu items, so it has an
' effect only once those controls exist.
Option Explicit On

Imports System.Windows.Forms

Public Class FormTempVsegoA4Lang
    ''' <summary>
    ''' Every table uses the same thirteen keys, stored in lowercase (including the regional key
    ''' zh-tw) because lookups are made with the lowercased code. This one becomes the form's title
    ''' bar text, which the xlsx export also writes as its merged first row.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Всего листов на A4"},
        {"en", "Total sheets on A4"},
        {"zh-tw", "A4 上的總頁數"},
        {"cs", "Celkem listů na A4"},
        {"de", "Gesamtblätter auf A4"},
        {"fr", "Total de feuilles sur A4"},
        {"it", "Totale fogli su A4"},
        {"hi", "A4 पर कुल शीट"},
        {"pl", "Razem arkuszy na A4"},
        {"sr", "Ukupno listova na A4"},
        {"es", "Total de hojas en A4"},
        {"tr", "A4'te toplam sayfa"},
        {"vi", "Tổng số trang trên A4"}
    }

    ''' <summary>
    ''' Caption of the button that starts the xlsx export.
    ''' </summary>
    Private Shared ReadOnly ButtonExportExcel As New Dictionary(Of String, String) From {
        {"ru", "Экспорт в Excel"},
        {"en", "Export to Excel"},
        {"zh-tw", "匯出到 Excel"},
        {"cs", "Exportovat do Excelu"},
        {"de", "Nach Excel exportieren"},
        {"fr", "Exporter vers Excel"},
        {"it", "Esporta in Excel"},
        {"hi", "Excel में निर्यात करें"},
        {"pl", "Eksportuj do Excel"},
        {"sr", "Izvezi u Excel"},
        {"es", "Exportar a Excel"},
        {"tr", "Excel'e aktar"},
        {"vi", "Xuất sang Excel"}
    }

    ''' <summary>
    ''' Header for the file-name column of the grid.
    ''' </summary>
    Private Shared ReadOnly ColNameFile As New Dictionary(Of String, String) From {
        {"ru", "Имя файла"},
        {"en", "File name"},
        {"zh-tw", "檔案名稱"},
        {"cs", "Název souboru"},
        {"de", "Dateiname"},
        {"fr", "Nom du fichier"},
        {"it", "Nome del file"},
        {"hi", "फ़ाइल का नाम"},
        {"pl", "Nazwa pliku"},
        {"sr", "Naziv datoteke"},
        {"es", "Nombre del archivo"},
        {"tr", "Dosya adı"},
        {"vi", "Tên tệp"}
    }

    Private Shared ReadOnly ColFormat As New Dictionary(Of String, String) From {
        {"ru", "Формат"},
        {"en", "Format"},
        {"zh-tw", "格式"},
        {"cs", "Formát"},
        {"de", "Format"},
        {"fr", "Format"},
        {"it", "Formato"},
        {"hi", "प्रारूप"},
        {"pl", "Format"},
        {"sr", "Format"},
        {"es", "Formato"},
        {"tr", "Format"},
        {"vi", "Định dạng"}
    }

    ''' <summary>
    ''' Headers for the length and height columns, whose cell values the A4 calculation divides by
    ''' the frame scale.
    ''' </summary>
    Private Shared ReadOnly ColDlina As New Dictionary(Of String, String) From {
        {"ru", "Длина"},
        {"en", "Length"},
        {"zh-tw", "長度"},
        {"cs", "Délka"},
        {"de", "Länge"},
        {"fr", "Longueur"},
        {"it", "Lunghezza"},
        {"hi", "लंबाई"},
        {"pl", "Długość"},
        {"sr", "Dužina"},
        {"es", "Longitud"},
        {"tr", "Uzunluk"},
        {"vi", "Chiều dài"}
    }

    Private Shared ReadOnly ColVisota As New Dictionary(Of String, String) From {
        {"ru", "Высота"},
        {"en", "Height"},
        {"zh-tw", "高度"},
        {"cs", "Výška"},
        {"de", "Höhe"},
        {"fr", "Hauteur"},
        {"it", "Altezza"},
        {"hi", "ऊंचाई"},
        {"pl", "Wysokość"},
        {"sr", "Visina"},
        {"es", "Altura"},
        {"tr", "Yükseklik"},
        {"vi", "Chiều cao"}
    }

    ''' <summary>
    ''' Every language maps to the same text, A4, so this header reads the same whatever code is
    ''' chosen. It still goes through the same lookup as the other headers.
    ''' </summary>
    Private Shared ReadOnly ColCount As New Dictionary(Of String, String) From {
        {"ru", "A4"},
        {"en", "A4"},
        {"zh-tw", "A4"},
        {"cs", "A4"},
        {"de", "A4"},
        {"fr", "A4"},
        {"it", "A4"},
        {"hi", "A4"},
        {"pl", "A4"},
        {"sr", "A4"},
        {"es", "A4"},
        {"tr", "A4"},
        {"vi", "A4"}
    }

    ''' <summary>
    ''' Texts for the grid's context menu. Copy, Copy all, Paste, Delete row and Clear cells each
    ''' have their own table.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopy As New Dictionary(Of String, String) From {
        {"ru", "Копировать"},
        {"en", "Copy"},
        {"zh-tw", "複製"},
        {"cs", "Kopírovat"},
        {"de", "Kopieren"},
        {"fr", "Copier"},
        {"it", "Copia"},
        {"hi", "कॉपी करें"},
        {"pl", "Kopiuj"},
        {"sr", "Kopiraj"},
        {"es", "Copiar"},
        {"tr", "Kopyala"},
        {"vi", "Sao chép"}
    }

    Private Shared ReadOnly ContMenuCopyAll As New Dictionary(Of String, String) From {
        {"ru", "Копировать все"},
        {"en", "Copy all"},
        {"zh-tw", "複製全部"},
        {"cs", "Kopírovat vše"},
        {"de", "Alle kopieren"},
        {"fr", "Tout copier"},
        {"it", "Copia tutto"},
        {"hi", "सभी कॉपी करें"},
        {"pl", "Kopiuj wszystko"},
        {"sr", "Kopiraj sve"},
        {"es", "Copiar todo"},
        {"tr", "Tümünü kopyala"},
        {"vi", "Sao chép tất cả"}
    }

    Private Shared ReadOnly ContMenuPaste As New Dictionary(Of String, String) From {
        {"ru", "Вставить"},
        {"en", "Paste"},
        {"zh-tw", "貼上"},
        {"cs", "Vložit"},
        {"de", "Einfügen"},
        {"fr", "Coller"},
        {"it", "Incolla"},
        {"hi", "चिपकाएँ"},
        {"pl", "Wklej"},
        {"sr", "Nalepi"},
        {"es", "Pegar"},
        {"tr", "Yapıştır"},
        {"vi", "Dán"}
    }

    Private Shared ReadOnly ContMenuDeleteRow As New Dictionary(Of String, String) From {
        {"ru", "Удалить строку"},
        {"en", "Delete row"},
        {"zh-tw", "刪除列"},
        {"cs", "Smazat řádek"},
        {"de", "Zeile löschen"},
        {"fr", "Supprimer la ligne"},
        {"it", "Elimina riga"},
        {"hi", "पंक्ति हटाएँ"},
        {"pl", "Usuń wiersz"},
        {"sr", "Obriši red"},
        {"es", "Eliminar fila"},
        {"tr", "Satırı sil"},
        {"vi", "Xóa hàng"}
    }

    Private Shared ReadOnly ContMenuClear As New Dictionary(Of String, String) From {
        {"ru", "Очистить ячейки"},
        {"en", "Clear cells"},
        {"zh-tw", "清除儲存格"},
        {"cs", "Vymazat buňky"},
        {"de", "Zellen löschen"},
        {"fr", "Effacer les cellules"},
        {"it", "Cancella celle"},
        {"hi", "सेल साफ़ करें"},
        {"pl", "Wyczyść komórki"},
        {"sr", "Obriši ćelije"},
        {"es", "Limpiar celdas"},
        {"tr", "Hücreleri temizle"},
        {"vi", "Xóa ô"}
    }

    ''' <summary>
    ''' Sets all twelve localized captions on the given form. The assignments are independent of
    ''' each other, so their order does not matter. A code with no entry, such as "ja", gets the
    ''' Russian text in every caption.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempVsegoA4, ByVal LangCode As String)
        ' A failure in one assignment, for example a control not yet created, skips only that line
        ' and the remaining captions are still set.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercasing once here lets "EN" or "Zh-TW" match the stored keys "en" and "zh-tw", since
        ' the dictionaries compare keys case-sensitively.
        Dim name As String = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, name)
        ActiveForm.Button_ExportExcel.Text = GetTranslation(ButtonExportExcel, name)

        ActiveForm.ColNameFile.HeaderText = GetTranslation(ColNameFile, name)
        ActiveForm.ColFormat.HeaderText = GetTranslation(ColFormat, name)
        ActiveForm.ColDlina.HeaderText = GetTranslation(ColDlina, name)
        ActiveForm.ColVisota.HeaderText = GetTranslation(ColVisota, name)
        ActiveForm.ColCount.HeaderText = GetTranslation(ColCount, name)

        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, name)
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, name)
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, name)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, name)
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, name)
    End Sub

    ''' <summary>
    ''' Resolves one caption from one table through a fixed fallback chain, so an unknown code
    ''' yields a usable string instead of an exception.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        ' Exact match on the already lowercased code. For example, "de" returns "Gesamtblätter auf
        ' A4" from the title table.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Unknown codes fall back to Russian. Every table in this class has an "ru" entry, so for
        ' them the lookup ends here at the latest.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' Reached only for a table without "ru": returns whichever value the dictionary enumerates
        ' first.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' An empty table yields an empty caption.
        Return String.Empty
    End Function
End Class
