' Localizes the auto-print form's visible text. Each label has its own shared dictionary that maps
' a lowercase language code to a translated string. ApplyLanguage lowercases the requested code
' once, then sets each caption through GetTranslation. GetTranslation uses the exact code if
' present, falls back to the Russian entry, then to the first stored value, and finally to an
' empty string. Both methods use On Error Resume Next, so one failed lookup or assignment does not
' stop the remaining labels from being set.
Imports System.Windows.Forms
Public Class FormTempAutoPrintLang

    ''' <summary>
    ''' Keys are written in lowercase, including the region suffix in "zh-tw", because ApplyLanguage
    ''' lowercases the incoming code before lookup and the dictionary compares keys exactly.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
            {"ru", "Автоматическая печать выбранных файлов"},
            {"en", "Automatic printing of selected files"},
            {"zh-tw", "自動列印所選檔案"},
            {"cs", "Automatický tisk vybraných souborů"},
            {"de", "Automatischer Druck ausgewählter Dateien"},
            {"fr", "Impression automatique des fichiers sélectionnés"},
            {"it", "Stampa automatica dei file selezionati"},
            {"hi", "चयनित फ़ाइलों की स्वचालित प्रिंटिंग"},
            {"pl", "Automatyczne drukowanie wybranych plików"},
            {"sr", "Automatsko štampanje odabranih datoteka"},
            {"es", "Impresión automática de archivos seleccionados"},
            {"tr", "Seçili dosyaların otomatik yazdırılması"},
            {"vi", "In tự động các tệp đã chọn"}
        }

    Private Shared ReadOnly ButtonVibratFaili As New Dictionary(Of String, String) From {
            {"ru", "Выбрать файлы"},
            {"en", "Select files"},
            {"zh-tw", "選擇檔案"},
            {"cs", "Vybrat soubory"},
            {"de", "Dateien auswählen"},
            {"fr", "Sélectionner des fichiers"},
            {"it", "Seleziona file"},
            {"hi", "फ़ाइलें चुनें"},
            {"pl", "Wybierz pliki"},
            {"sr", "Odaberite datoteke"},
            {"es", "Seleccionar archivos"},
            {"tr", "Dosyaları seç"},
            {"vi", "Chọn tệp"}
        }

    Private Shared ReadOnly ButtonDobavitPapku As New Dictionary(Of String, String) From {
            {"ru", "Выбрать папку"},
            {"en", "Select folder"},
            {"zh-tw", "選擇資料夾"},
            {"cs", "Vybrat složku"},
            {"de", "Ordner auswählen"},
            {"fr", "Sélectionner un dossier"},
            {"it", "Seleziona cartella"},
            {"hi", "फ़ोल्डर चुनें"},
            {"pl", "Wybierz folder"},
            {"sr", "Odaberite fasciklu"},
            {"es", "Seleccionar carpeta"},
            {"tr", "Klasör seç"},
            {"vi", "Chọn thư mục"}
        }

    Private Shared ReadOnly ButtonDeleteAll As New Dictionary(Of String, String) From {
            {"ru", "Очистить"},
            {"en", "Clear"},
            {"zh-tw", "清除"},
            {"cs", "Vymazat"},
            {"de", "Löschen"},
            {"fr", "Effacer"},
            {"it", "Cancella"},
            {"hi", "साफ़ करें"},
            {"pl", "Wyczyść"},
            {"sr", "Obriši"},
            {"es", "Limpiar"},
            {"tr", "Temizle"},
            {"vi", "Xóa"}
        }

    ''' <summary>
    ''' The open-list and save-list buttons get identical captions in every language, so the two
    ''' buttons show the same text after localization.
    ''' </summary>
    Private Shared ReadOnly ButtonOpenSpisokFile As New Dictionary(Of String, String) From {
            {"ru", "Список"},
            {"en", "List"},
            {"zh-tw", "清單"},
            {"cs", "Seznam"},
            {"de", "Liste"},
            {"fr", "Liste"},
            {"it", "Elenco"},
            {"hi", "सूची"},
            {"pl", "Lista"},
            {"sr", "Lista"},
            {"es", "Lista"},
            {"tr", "Liste"},
            {"vi", "Danh sách"}
        }

    Private Shared ReadOnly ButtonSaveSpisokFile As New Dictionary(Of String, String) From {
            {"ru", "Список"},
            {"en", "List"},
            {"zh-tw", "清單"},
            {"cs", "Seznam"},
            {"de", "Liste"},
            {"fr", "Liste"},
            {"it", "Elenco"},
            {"hi", "सूची"},
            {"pl", "Lista"},
            {"sr", "Lista"},
            {"es", "Lista"},
            {"tr", "Liste"},
            {"vi", "Danh sách"}
        }

    Private Shared ReadOnly ButtonPrint As New Dictionary(Of String, String) From {
            {"ru", "Печать"},
            {"en", "Print"},
            {"zh-tw", "列印"},
            {"cs", "Tisk"},
            {"de", "Drucken"},
            {"fr", "Imprimer"},
            {"it", "Stampa"},
            {"hi", "प्रिंट करें"},
            {"pl", "Drukuj"},
            {"sr", "Štampaj"},
            {"es", "Imprimir"},
            {"tr", "Yazdır"},
            {"vi", "In"}
        }

    Private Shared ReadOnly ButtonPublishPrinter As New Dictionary(Of String, String) From {
            {"ru", "Публикация на принтер"},
            {"en", "Publish to printer"},
            {"zh-tw", "發佈到印表機"},
            {"cs", "Publikovat na tiskárnu"},
            {"de", "Auf Drucker veröffentlichen"},
            {"fr", "Publier sur l'imprimante"},
            {"it", "Pubblica su stampante"},
            {"hi", "प्रिंटर पर प्रकाशित करें"},
            {"pl", "Publikuj na drukarce"},
            {"sr", "Objavi na štampaču"},
            {"es", "Publicar en impresora"},
            {"tr", "Yazıcıda yayınla"},
            {"vi", "Xuất bản lên máy in"}
        }

    Private Shared ReadOnly ButtonPublish As New Dictionary(Of String, String) From {
            {"ru", "Публикация в PDF"},
            {"en", "Publish to PDF"},
            {"zh-tw", "發佈為 PDF"},
            {"cs", "Publikovat do PDF"},
            {"de", "Als PDF veröffentlichen"},
            {"fr", "Publier en PDF"},
            {"it", "Pubblica in PDF"},
            {"hi", "PDF में प्रकाशित करें"},
            {"pl", "Publikuj do PDF"},
            {"sr", "Objavi u PDF"},
            {"es", "Publicar en PDF"},
            {"tr", "PDF'de yayınla"},
            {"vi", "Xuất bản sang PDF"}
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

    Private Shared ReadOnly CheckVlozeniiPapki As New Dictionary(Of String, String) From {
            {"ru", "Вложенные папки"},
            {"en", "Subfolders"},
            {"zh-tw", "子資料夾"},
            {"cs", "Podřízené složky"},
            {"de", "Unterordner"},
            {"fr", "Sous-dossiers"},
            {"it", "Sottocartelle"},
            {"hi", "उपफ़ोल्डर"},
            {"pl", "Podfoldery"},
            {"sr", "Podfascikle"},
            {"es", "Subcarpetas"},
            {"tr", "Alt klasörler"},
            {"vi", "Thư mục con"}
        }

    ''' <summary>
    ''' The label is the same in every language, but it still goes through the normal lookup so it
    ''' follows the same fallback rules as the other captions.
    ''' </summary>
    Private Shared ReadOnly CheckGetDXFfile As New Dictionary(Of String, String) From {
        {"ru", "DXF"},
        {"en", "DXF"},
        {"zh-tw", "DXF"},
        {"cs", "DXF"},
        {"de", "DXF"},
        {"fr", "DXF"},
        {"it", "DXF"},
        {"hi", "DXF"},
        {"pl", "DXF"},
        {"sr", "DXF"},
        {"es", "DXF"},
        {"tr", "DXF"},
        {"vi", "DXF"}
    }

    Private Shared ReadOnly CheckIgnorDublicatNameFile As New Dictionary(Of String, String) From {
            {"ru", "Игнорировать дубликаты"},
            {"en", "Ignore duplicates"},
            {"zh-tw", "忽略重複項"},
            {"cs", "Ignorovat duplicity"},
            {"de", "Duplikate ignorieren"},
            {"fr", "Ignorer les doublons"},
            {"it", "Ignora duplicati"},
            {"hi", "डुप्लिकेट अनदेखा करें"},
            {"pl", "Ignoruj duplikaty"},
            {"sr", "Ignoriši duplikate"},
            {"es", "Ignorar duplicados"},
            {"tr", "Yinelemeleri yoksay"},
            {"vi", "Bỏ qua trùng lặp"}
        }

    ''' <summary>
    ''' The two column dictionaries below are applied to grid column headers (HeaderText), not to a
    ''' control's Text like the others.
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

    Private Shared ReadOnly ColPutFile As New Dictionary(Of String, String) From {
            {"ru", "Путь файла"},
            {"en", "File path"},
            {"zh-tw", "檔案路徑"},
            {"cs", "Cesta k souboru"},
            {"de", "Dateipfad"},
            {"fr", "Chemin du fichier"},
            {"it", "Percorso del file"},
            {"hi", "फ़ाइल पथ"},
            {"pl", "Ścieżka pliku"},
            {"sr", "Put datoteke"},
            {"es", "Ruta del archivo"},
            {"tr", "Dosya yolu"},
            {"vi", "Đường dẫn tệp"}
        }

    ''' <summary>
    ''' Used for the context-menu item, the last caption that ApplyLanguage sets.
    ''' </summary>
    Private Shared ReadOnly MenuButtonDeleteRow As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Pushes one translated string onto each localized control of the given form. Each caption is
    ''' looked up independently, so a missing language key never blanks the whole form: for LangCode
    ''' "pt-br", every caption falls back to its Russian entry.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempAutoPrint, LangCode As String)
        ' If one assignment raises an error, execution continues at the next statement, so the
        ' later captions are still set. If LangCode is Nothing, the ToLowerInvariant call fails
        ' and currentLang stays Nothing, and each lookup then falls through to the Russian text.
        On Error Resume Next
        ' With no form there is nothing to localize, so the method returns before any lookup.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing makes callers' casing irrelevant. For example, "EN" becomes "en" and the
        ' title resolves to "Automatic printing of selected files", and "ZH-TW" matches the
        ' "zh-tw" key.
        Dim currentLang = LangCode.ToLowerInvariant()

        ' The window caption is set first, then the button groups, checkboxes, column headers and
        ' menu item, in that order. The order has no dependencies because each line stands alone.
        ActiveForm.Text = GetTranslation(FormTitle, currentLang)

        ActiveForm.Button_VibratFaili.Text = GetTranslation(ButtonVibratFaili, currentLang)
        ActiveForm.Button_DobavitPapku.Text = GetTranslation(ButtonDobavitPapku, currentLang)
        ActiveForm.Button_DeleteAll.Text = GetTranslation(ButtonDeleteAll, currentLang)

        ActiveForm.Button_OpenSpisokFile.Text = GetTranslation(ButtonOpenSpisokFile, currentLang)
        ActiveForm.Button_SaveSpisokFile.Text = GetTranslation(ButtonSaveSpisokFile, currentLang)
        ActiveForm.Button_Print.Text = GetTranslation(ButtonPrint, currentLang)
        ActiveForm.Button_PublishPrinter.Text = GetTranslation(ButtonPublishPrinter, currentLang)
        ActiveForm.Button_PUBLISH.Text = GetTranslation(ButtonPublish, currentLang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, currentLang)

        ' Only the checkbox captions change here. Their checked state is not touched by
        ' localization.
        ActiveForm.Check_VlozeniiPapki.Text = GetTranslation(CheckVlozeniiPapki, currentLang)
        ActiveForm.Check_GetDXFfile.Text = GetTranslation(CheckGetDXFfile, currentLang)
        ActiveForm.Check_IgnorDublicatNameFile.Text = GetTranslation(CheckIgnorDublicatNameFile, currentLang)

        ' Grid columns expose HeaderText rather than Text, which is why these two lines differ in
        ' form from the rest.
        ActiveForm.ColNameFile.HeaderText = GetTranslation(ColNameFile, currentLang)
        ActiveForm.ColPutFile.HeaderText = GetTranslation(ColPutFile, currentLang)

        ActiveForm.Menu_ButtonDeleteRow.Text = GetTranslation(MenuButtonDeleteRow, currentLang)

    End Sub

    ''' <summary>
    ''' Resolves one caption by trying the requested code, then "ru", then any stored value, then
    ''' empty. It never returns Nothing, so callers can assign the result straight to a control
    ''' property.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' With this in place, a lookup that raises an error does not stop the function. With a
        ' Nothing key, the first ContainsKey call fails and execution resumes at the "ru" check,
        ' which returns the Russian text.
        On Error Resume Next
        ' A missing dictionary yields empty text rather than an error, so the control ends up with
        ' a blank caption.
        If Dictionary Is Nothing Then Return String.Empty
        ' This is an exact, case-sensitive match, which is why the caller lowercases the code
        ' first. For example, "de" returns "Dateien auswählen" for the file-selection button.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the default language. For example, an unknown code such as "ja" returns the
        ' "ru" entry.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This is reached only when neither the requested code nor "ru" exists. It returns
        ' whichever value the dictionary enumerates first, so a dictionary with any entry still
        ' yields some text.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' This is reached only for an empty dictionary, which leaves the control with a blank
        ' caption.
        Return String.Empty
    End Function

End Class
