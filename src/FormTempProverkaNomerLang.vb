''' <summary>
''' Holds shared read-only caption tables, one per visible text of the form that checks for empty
''' and duplicate numbers, and copies the chosen language onto that form's controls. ApplyLanguage
''' lowercases the language code and then fills each caption by calling GetTranslation.
''' GetTranslation tries the exact code first, then Russian, then the first value the table
''' enumerates, and finally an empty string. Both methods use On Error Resume Next, so a failing
''' assignment or lookup skips that one step and the remaining controls are still filled.
''' ApplyLanguage only overwrites Text and HeaderText, so it can be called again whenever the
''' language changes.
''' </summary>
Public Class FormTempProverkaNomerLang
    ' Словари переведений для каждого текста
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Проверка пустых и одинаковых номеров"},
        {"en", "Check empty and duplicate numbers"},
        {"zh-tw", "檢查空號和重複號碼"},
        {"cs", "Kontrola prázdných a duplicitních čísel"},
        {"de", "Prüfung auf leere und doppelte Nummern"},
        {"fr", "Vérification des numéros vides et en double"},
        {"it", "Controlla numeri vuoti e duplicati"},
        {"hi", "खाली और डुप्लिकेट नंबरों की जाँच करें"},
        {"pl", "Sprawdź puste i duplikowane numery"},
        {"sr", "Provera praznih i duplih brojeva"},
        {"es", "Verificar números vacíos y duplicados"},
        {"tr", "Boş ve yinelenen numaraları kontrol et"},
        {"vi", "Kiểm tra số trống và trùng lặp"}
    }

    ''' <summary>
    ''' Every table is keyed by lowercase codes and is matched exactly, so "zh-TW" is found only
    ''' because ApplyLanguage lowercases it to "zh-tw", while "zh" or "en-us" find no key and fall
    ''' back to Russian.
    ''' </summary>
    Private Shared ReadOnly ButtonUpdate As New Dictionary(Of String, String) From {
        {"ru", "Обновить"},
        {"en", "Update"},
        {"zh-tw", "更新"},
        {"cs", "Aktualizovat"},
        {"de", "Aktualisieren"},
        {"fr", "Mettre à jour"},
        {"it", "Aggiorna"},
        {"hi", "अपडेट करें"},
        {"pl", "Aktualizuj"},
        {"sr", "Ažuriraj"},
        {"es", "Actualizar"},
        {"tr", "Güncelle"},
        {"vi", "Cập nhật"}
    }

    Private Shared ReadOnly ButtonPokazatRamku As New Dictionary(Of String, String) From {
        {"ru", "Показать формат"},
        {"en", "Show format"},
        {"zh-tw", "顯示格式"},
        {"cs", "Zobrazit formát"},
        {"de", "Format anzeigen"},
        {"fr", "Afficher le format"},
        {"it", "Mostra formato"},
        {"hi", "प्रारूप दिखाएँ"},
        {"pl", "Pokaż format"},
        {"sr", "Prikaži format"},
        {"es", "Mostrar formato"},
        {"tr", "Formatı göster"},
        {"vi", "Hiển thị định dạng"}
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


    ''' <summary>
    ''' A doubled quote inside a VB string literal stands for one quote character, so the tab name
    ''' is shown in quotes, for example Main in quotes in the English entry.
    ''' </summary>
    Private Shared ReadOnly TxtAutoStart As New Dictionary(Of String, String) From {
        {"ru", "Автоматический запуск после поиска - отключается в окне настроек программы, вкладка ""Основное"""},
        {"en", "Auto-run after search - disabled in program settings window, ""Main"" tab"},
        {"zh-tw", "搜尋後自動執行 - 在程式設定視窗中停用，""主要""頁籤"},
        {"cs", "Automatické spuštění po vyhledávání - vypíná se v okně nastavení programu, záložka ""Hlavní"""},
        {"de", "Autostart nach Suche - deaktiviert im Programmeinstellungsfenster, Registerkarte ""Allgemein"""},
        {"fr", "Exécution automatique après la recherche - désactivée dans la fenêtre des paramètres du programme, onglet ""Principal"""},
        {"it", "Avvio automatico dopo la ricerca - disattivato nella finestra delle impostazioni del programma, scheda ""Principale"""},
        {"hi", "खोज के बाद स्वचालित रन - प्रोग्राम सेटिंग्स विंडो में अक्षम किया जाता है, ""मुख्य"" टैब"},
        {"pl", "Automatyczne uruchamianie po wyszukiwaniu - wyłączane w oknie ustawień programu, zakładka ""Główne"""},
        {"sr", "Automatsko pokretanje nakon pretrage - isključuje se u prozoru podešavanja programa, kartica ""Osnovno"""},
        {"es", "Ejecución automática después de la búsqueda - desactivada en la ventana de configuración del programa, pestaña ""Principal"""},
        {"tr", "Aramadan sonra otomatik çalıştırma - program ayarları penceresinde devre dışı bırakılır, ""Ana"" sekmesi"},
        {"vi", "Tự động chạy sau khi tìm kiếm - bị tắt trong cửa sổ cài đặt chương trình, tab ""Chính"""}
    }


    Private Shared ReadOnly TxtRukaStart As New Dictionary(Of String, String) From {
        {"ru", "Ручной запуск - кнопка на главном окне"},
        {"en", "Manual run - button on main window"},
        {"zh-tw", "手動執行 - 主視窗上的按鈕"},
        {"cs", "Ruční spuštění - tlačítko v hlavním okně"},
        {"de", "Manueller Start - Schaltfläche im Hauptfenster"},
        {"fr", "Exécution manuelle - bouton dans la fenêtre principale"},
        {"it", "Avvio manuale - pulsante nella finestra principale"},
        {"hi", "मैन्युअल रन - मुख्य विंडो पर बटन"},
        {"pl", "Uruchamianie ręczne - przycisk w głównym oknie"},
        {"sr", "Ručno pokretanje - dugme na glavnom prozoru"},
        {"es", "Ejecución manual - botón en la ventana principal"},
        {"tr", "Manuel çalıştırma - ana penceredeki düğme"},
        {"vi", "Chạy thủ công - nút trên cửa sổ chính"}
    }

    ''' <summary>
    ''' The sheet and page duplicate checks, and the missing-number checks below, come in matching
    ''' pairs that are assigned to separate check boxes in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly CheckProverkaList As New Dictionary(Of String, String) From {
        {"ru", "Проверка одинакового номера ""Лист"""},
        {"en", "Check for duplicate ""Sheet"" number"},
        {"zh-tw", "檢查重複的 ""圖紙"" 編號"},
        {"cs", "Kontrola duplicitního čísla ""List"""},
        {"de", "Prüfung auf doppelte ""Blatt""-Nummer"},
        {"fr", "Vérification des numéros de ""Feuille"" en double"},
        {"it", "Controlla numeri ""Foglio"" duplicati"},
        {"hi", "डुप्लिकेट ""शीट"" नंबर की जाँच करें"},
        {"pl", "Sprawdź duplikaty numeru ""Arkusz"""},
        {"sr", "Provera duplih brojeva ""List"""},
        {"es", "Verificar números de ""Hoja"" duplicados"},
        {"tr", "Yinelenen ""Sayfa"" numarasını kontrol et"},
        {"vi", "Kiểm tra số ""Trang"" trùng lặp"}
    }


    Private Shared ReadOnly CheckProverkaStranica As New Dictionary(Of String, String) From {
        {"ru", "Проверка одинакового номера ""Страница"""},
        {"en", "Check for duplicate ""Page"" number"},
        {"zh-tw", "檢查重複的 ""頁面"" 編號"},
        {"cs", "Kontrola duplicitního čísla ""Stránka"""},
        {"de", "Prüfung auf doppelte ""Seite""-Nummer"},
        {"fr", "Vérification des numéros de ""Page"" en double"},
        {"it", "Controlla numeri ""Pagina"" duplicati"},
        {"hi", "डुप्लिकेट ""पेज"" नंबर की जाँच करें"},
        {"pl", "Sprawdź duplikaty numeru ""Strona"""},
        {"sr", "Provera duplih brojeva ""Stranica"""},
        {"es", "Verificar números de ""Página"" duplicados"},
        {"tr", "Yinelenen ""Sayfa"" numarasını kontrol et"},
        {"vi", "Kiểm tra số ""Trang"" trùng lặp"}
    }

    Private Shared ReadOnly CheckProverkaPustoiList As New Dictionary(Of String, String) From {
        {"ru", "Проверка отсутствия номера ""Лист"""},
        {"en", "Check for missing ""Sheet"" number"},
        {"zh-tw", "檢查缺少 ""圖紙"" 編號"},
        {"cs", "Kontrola chybějícího čísla ""List"""},
        {"de", "Prüfung auf fehlende ""Blatt""-Nummer"},
        {"fr", "Vérification des numéros de ""Feuille"" manquants"},
        {"it", "Controlla numeri ""Foglio"" mancanti"},
        {"hi", "गुम ""शीट"" नंबर की जाँच करें"},
        {"pl", "Sprawdź brak numeru ""Arkusz"""},
        {"sr", "Provera nedostatka broja ""List"""},
        {"es", "Verificar números de ""Hoja"" faltantes"},
        {"tr", "Eksik ""Sayfa"" numarasını kontrol et"},
        {"vi", "Kiểm tra thiếu số ""Trang"""}
    }

    Private Shared ReadOnly CheckProverkaPustoiStranica As New Dictionary(Of String, String) From {
        {"ru", "Проверка отсутствия номера ""Страница"""},
        {"en", "Check for missing ""Page"" number"},
        {"zh-tw", "檢查缺少 ""頁面"" 編號"},
        {"cs", "Kontrola chybějícího čísla ""Stránka"""},
        {"de", "Prüfung auf fehlende ""Seite""-Nummer"},
        {"fr", "Vérification des numéros de ""Page"" manquants"},
        {"it", "Controlla numeri ""Pagina"" mancanti"},
        {"hi", "गुम ""पेज"" नंबर की जाँच करें"},
        {"pl", "Sprawdź brak numeru ""Strona"""},
        {"sr", "Provera nedostatka broja ""Stranica"""},
        {"es", "Verificar números de ""Página"" faltantes"},
        {"tr", "Eksik ""Sayfa"" numarasını kontrol et"},
        {"vi", "Kiểm tra thiếu số ""Trang"""}
    }

    Private Shared ReadOnly CheckProverkaUchetNameFile As New Dictionary(Of String, String) From {
        {"ru", "Учитывать имя файла"},
        {"en", "Consider file name"},
        {"zh-tw", "考慮檔案名稱"},
        {"cs", "Zohlednit název souboru"},
        {"de", "Dateinamen berücksichtigen"},
        {"fr", "Prendre en compte le nom du fichier"},
        {"it", "Considera il nome del file"},
        {"hi", "फ़ाइल नाम पर विचार करें"},
        {"pl", "Uwzględnij nazwę pliku"},
        {"sr", "Uzmi u obzir naziv datoteke"},
        {"es", "Considerar el nombre del archivo"},
        {"tr", "Dosya adını dikkate al"},
        {"vi", "Xem xét tên tệp"}
    }


    ''' <summary>
    ''' These five tables feed column header texts rather than control Text, and ApplyLanguage sets
    ''' them through HeaderText.
    ''' </summary>
    Private Shared ReadOnly ColumnName As New Dictionary(Of String, String) From {
        {"ru", "Имя чертежа"},
        {"en", "Drawing name"},
        {"zh-tw", "圖面名稱"},
        {"cs", "Název výkresu"},
        {"de", "Zeichnungsname"},
        {"fr", "Nom du dessin"},
        {"it", "Nome del disegno"},
        {"hi", "ड्राइंग का नाम"},
        {"pl", "Nazwa rysunku"},
        {"sr", "Naziv crteža"},
        {"es", "Nombre del dibujo"},
        {"tr", "Çizim adı"},
        {"vi", "Tên bản vẽ"}
    }


    Private Shared ReadOnly ColumnNomerLista As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ColumnStranica As New Dictionary(Of String, String) From {
        {"ru", "Страница"},
        {"en", "Page"},
        {"zh-tw", "頁面"},
        {"cs", "Stránka"},
        {"de", "Seite"},
        {"fr", "Page"},
        {"it", "Pagina"},
        {"hi", "पेज"},
        {"pl", "Strona"},
        {"sr", "Stranica"},
        {"es", "Página"},
        {"tr", "Sayfa"},
        {"vi", "Trang"}
    }

    Private Shared ReadOnly ColumnCopyNomerLista As New Dictionary(Of String, String) From {
        {"ru", "Copy Лист"},
        {"en", "Copy Sheet"},
        {"zh-tw", "複製 圖紙"},
        {"cs", "Kopie List"},
        {"de", "Kopie Blatt"},
        {"fr", "Copie Feuille"},
        {"it", "Copia Foglio"},
        {"hi", "कॉपी शीट"},
        {"pl", "Kopia Arkusz"},
        {"sr", "Kopija List"},
        {"es", "Copia Hoja"},
        {"tr", "Kopya Sayfa"},
        {"vi", "Sao chép Trang"}
    }

    Private Shared ReadOnly ColumnCopyNomerStranici As New Dictionary(Of String, String) From {
        {"ru", "Copy Страница"},
        {"en", "Copy Page"},
        {"zh-tw", "複製 頁面"},
        {"cs", "Kopie Stránka"},
        {"de", "Kopie Seite"},
        {"fr", "Copie Page"},
        {"it", "Copia Pagina"},
        {"hi", "कॉपी पेज"},
        {"pl", "Kopia Strona"},
        {"sr", "Kopija Stranica"},
        {"es", "Copia Página"},
        {"tr", "Kopya Sayfa"},
        {"vi", "Sao chép Trang"}
    }

    ' Основной метод применения языка к форме
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempProverkaNomer, LangCode As String)
        ' If any assignment below throws, execution continues with the next line. For example, a
        ' Nothing LangCode makes ToLowerInvariant fail and leaves code as Nothing, and each lookup
        ' then still returns the Russian text, as traced in GetTranslation.
        On Error Resume Next
        ' Проверяем, что форма не Nothing
        If ActiveForm Is Nothing Then Exit Sub

        ' Получаем код языка в нижнем регистре
        Dim code As String = LangCode.ToLowerInvariant()

        ' Форма - заголовок
        ActiveForm.Text = GetTranslation(FormTitle, code)

        ' Button captions; each GetTranslation call is independent, so one missing key only
        ' affects that button.
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, code)
        ActiveForm.Button_PokazatRamku.Text = GetTranslation(ButtonPokazatRamku, code)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, code)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, code)

        ' The two start-mode hint texts share the same language code as every other caption set
        ' here.
        ActiveForm.TXT_AutoStart.Text = GetTranslation(TxtAutoStart, code)
        ActiveForm.TXT_RukaStart.Text = GetTranslation(TxtRukaStart, code)

        ' Only the check box captions are changed here; their checked state is left as it is.
        ActiveForm.Check_ProverkaList.Text = GetTranslation(CheckProverkaList, code)
        ActiveForm.Check_ProverkaStranica.Text = GetTranslation(CheckProverkaStranica, code)
        ActiveForm.Check_ProverkaPustoiList.Text = GetTranslation(CheckProverkaPustoiList, code)
        ActiveForm.Check_ProverkaPustoiStranica.Text = GetTranslation(CheckProverkaPustoiStranica, code)
        ActiveForm.Check_ProverkaUchetNameFile.Text = GetTranslation(CheckProverkaUchetNameFile, code)


        ' These column members are reached through the form instance and take their caption via
        ' HeaderText, so they need the form's columns to already exist when this runs.
        ActiveForm.ColumnName.HeaderText = GetTranslation(ColumnName, code)
        ActiveForm.ColumnNomerLista.HeaderText = GetTranslation(ColumnNomerLista, code)
        ActiveForm.ColumnStranica.HeaderText = GetTranslation(ColumnStranica, code)
        ActiveForm.ColumnCopyNomerLista.HeaderText = GetTranslation(ColumnCopyNomerLista, code)
        ActiveForm.ColumnCopyNomerStranici.HeaderText = GetTranslation(ColumnCopyNomerStranici, code)

    End Sub


    ' Внутренний метод для получения перевода из словаря с учетом fallback
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' A thrown lookup moves on to the next statement, so a failed exact-code test falls
        ' through to the Russian test instead of ending the function.
        On Error Resume Next

        ' A Nothing table yields an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty

        ' Exact match on the already lowercased code, for example "DE" arrives as "de" and returns
        ' "Aktualisieren" from ButtonUpdate. When LangCode is Nothing, ContainsKey throws, and the
        ' error handler resumes at the next line.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the first fallback, so an unlisted code such as "ja" shows "Обновить" for
        ' ButtonUpdate; every table in this class has a "ru" key, so the branches below are not
        ' reached by these tables.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' The Count check keeps First from throwing on an empty table; otherwise the value
        ' returned is simply the first one the dictionary enumerates.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        Else
            ' An empty table gives an empty caption, which clears the control's text.
            Return String.Empty
        End If
    End Function

End Class
