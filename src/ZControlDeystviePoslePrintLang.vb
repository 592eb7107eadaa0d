''' <summary>
''' Stores the captions of a ZControlDeystviePoslePrint control in thirteen languages and puts them
''' on the control in one call. Each caption is a shared read-only dictionary from a lower-case
''' language code to its text, built once and only read afterwards. ApplyLanguage lower-cases the
''' requested code and sets the check box, radio button, text field and button captions through
''' GetTranslation, which falls back to the Russian entry when the code is not listed.
''' </summary>
Public Class ZControlDeystviePoslePrintLang

    ''' <summary>
    ''' Caption of Check_PoslePrintVidelitRamki. Keys are lower-case because the default comparer is
    ''' case-sensitive and ApplyLanguage lower-cases the requested code; a code outside this list,
    ''' such as "pt" or "zh", gets the Russian text.
    ''' </summary>
    Private Shared ReadOnly CheckVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Выделение"},
        {"en", "Selection"},
        {"zh-tw", "選取"},
        {"cs", "Výběr"},
        {"de", "Auswahl"},
        {"fr", "Sélection"},
        {"it", "Selezione"},
        {"hi", "चयन"},
        {"pl", "Wybór"},
        {"sr", "Izbor"},
        {"es", "Selección"},
        {"tr", "Seçim"},
        {"vi", "Lựa chọn"}}

    ''' <summary>
    ''' Caption of Radio_PoslePrintVidelitRamki, the option paired with
    ''' Radio_PoslePrintNEVidelitRamki.
    ''' </summary>
    Private Shared ReadOnly RadioVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Выделить"},
        {"en", "Select"},
        {"zh-tw", "選取"},
        {"cs", "Vybrat"},
        {"de", "Auswählen"},
        {"fr", "Sélectionner"},
        {"it", "Seleziona"},
        {"hi", "चुनें"},
        {"pl", "Wybierz"},
        {"sr", "Izaberi"},
        {"es", "Seleccionar"},
        {"tr", "Seç"},
        {"vi", "Chọn"}}

    ''' <summary>
    ''' Caption of Radio_PoslePrintNEVidelitRamki.
    ''' </summary>
    Private Shared ReadOnly RadioNEVidelitRamki As New Dictionary(Of String, String) From {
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
        {"vi", "Xóa"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintViewports; German, French and Spanish keep the English word.
    ''' </summary>
    Private Shared ReadOnly CheckViewports As New Dictionary(Of String, String) From {
        {"ru", "Вьюпорты"},
        {"en", "Viewports"},
        {"zh-tw", "視埠"},
        {"cs", "Výřezy"},
        {"de", "Viewports"},
        {"fr", "Viewports"},
        {"it", "Viewport"},
        {"hi", "व्यूपोर्ट"},
        {"pl", "Viewporty"},
        {"sr", "Vjuporti"},
        {"es", "Viewports"},
        {"tr", "Görünüm pencereleri"},
        {"vi", "Viewport"}}

    ''' <summary>
    ''' Caption of Radio_PoslePrintViewportsON.
    ''' </summary>
    Private Shared ReadOnly RadioViewportsON As New Dictionary(Of String, String) From {
        {"ru", "Включить"},
        {"en", "Enable"},
        {"zh-tw", "啟用"},
        {"cs", "Zapnout"},
        {"de", "Aktivieren"},
        {"fr", "Activer"},
        {"it", "Attiva"},
        {"hi", "सक्षम करें"},
        {"pl", "Włącz"},
        {"sr", "Uključi"},
        {"es", "Activar"},
        {"tr", "Etkinleştir"},
        {"vi", "Bật"}}

    ''' <summary>
    ''' Caption of Radio_PoslePrintViewportsOFF.
    ''' </summary>
    Private Shared ReadOnly RadioViewportsOFF As New Dictionary(Of String, String) From {
        {"ru", "Выключить"},
        {"en", "Disable"},
        {"zh-tw", "停用"},
        {"cs", "Vypnout"},
        {"de", "Deaktivieren"},
        {"fr", "Désactiver"},
        {"it", "Disattiva"},
        {"hi", "अक्षम करें"},
        {"pl", "Wyłącz"},
        {"sr", "Isključi"},
        {"es", "Desactivar"},
        {"tr", "Devre dışı bırak"},
        {"vi", "Tắt"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintCreateNewString.
    ''' </summary>
    Private Shared ReadOnly CheckCreateNewString As New Dictionary(Of String, String) From {
        {"ru", "Создать новую текстовую строку"},
        {"en", "Create new text string"},
        {"zh-tw", "建立新的文字字串"},
        {"cs", "Vytvořit nový textový řetězec"},
        {"de", "Neue Textzeichenfolge erstellen"},
        {"fr", "Créer une nouvelle chaîne de texte"},
        {"it", "Crea nuova stringa di testo"},
        {"hi", "नई टेक्स्ट स्ट्रिंग बनाएँ"},
        {"pl", "Utwórz nowy ciąg tekstowy"},
        {"sr", "Kreiraj novi tekstualni niz"},
        {"es", "Crear nueva cadena de texto"},
        {"tr", "Yeni metin dizesi oluştur"},
        {"vi", "Tạo chuỗi văn bản mới"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintLisp1. Only the Russian entry differs, yet every code is listed,
    ''' so a listed code never falls back here.
    ''' </summary>
    Private Shared ReadOnly CheckLisp1 As New Dictionary(Of String, String) From {
        {"ru", "ЛИСП 1"},
        {"en", "LISP 1"},
        {"zh-tw", "LISP 1"},
        {"cs", "LISP 1"},
        {"de", "LISP 1"},
        {"fr", "LISP 1"},
        {"it", "LISP 1"},
        {"hi", "LISP 1"},
        {"pl", "LISP 1"},
        {"sr", "LISP 1"},
        {"es", "LISP 1"},
        {"tr", "LISP 1"},
        {"vi", "LISP 1"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintLisp2, laid out the same way as CheckLisp1.
    ''' </summary>
    Private Shared ReadOnly CheckLisp2 As New Dictionary(Of String, String) From {
        {"ru", "ЛИСП 2"},
        {"en", "LISP 2"},
        {"zh-tw", "LISP 2"},
        {"cs", "LISP 2"},
        {"de", "LISP 2"},
        {"fr", "LISP 2"},
        {"it", "LISP 2"},
        {"hi", "LISP 2"},
        {"pl", "LISP 2"},
        {"sr", "LISP 2"},
        {"es", "LISP 2"},
        {"tr", "LISP 2"},
        {"vi", "LISP 2"}}

    ''' <summary>
    ''' Shared by TXT_PoslePrintCommandStartLisp1 and TXT_PoslePrintCommandStartLisp2, so changing
    ''' an entry changes both fields.
    ''' </summary>
    Private Shared ReadOnly TxtCommandStartLisp As New Dictionary(Of String, String) From {
        {"ru", "Команда запуска :"},
        {"en", "Start command :"},
        {"zh-tw", "啟動命令 :"},
        {"cs", "Spouštěcí příkaz :"},
        {"de", "Startbefehl :"},
        {"fr", "Commande de démarrage :"},
        {"it", "Comando di avvio :"},
        {"hi", "प्रारंभ कमांड :"},
        {"pl", "Polecenie startowe :"},
        {"sr", "Startna komanda :"},
        {"es", "Comando de inicio :"},
        {"tr", "Başlatma komutu :"},
        {"vi", "Lệnh khởi động :"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintScript1.
    ''' </summary>
    Private Shared ReadOnly CheckScript1 As New Dictionary(Of String, String) From {
        {"ru", "Скрипт 1"},
        {"en", "Script 1"},
        {"zh-tw", "腳本 1"},
        {"cs", "Skript 1"},
        {"de", "Skript 1"},
        {"fr", "Script 1"},
        {"it", "Script 1"},
        {"hi", "स्क्रिप्ट 1"},
        {"pl", "Skrypt 1"},
        {"sr", "Skripta 1"},
        {"es", "Script 1"},
        {"tr", "Komut dosyası 1"},
        {"vi", "Script 1"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintScript2.
    ''' </summary>
    Private Shared ReadOnly CheckScript2 As New Dictionary(Of String, String) From {
        {"ru", "Скрипт 2"},
        {"en", "Script 2"},
        {"zh-tw", "腳本 2"},
        {"cs", "Skript 2"},
        {"de", "Skript 2"},
        {"fr", "Script 2"},
        {"it", "Script 2"},
        {"hi", "स्क्रिप्ट 2"},
        {"pl", "Skrypt 2"},
        {"sr", "Skripta 2"},
        {"es", "Script 2"},
        {"tr", "Komut dosyası 2"},
        {"vi", "Script 2"}}

    ''' <summary>
    ''' Caption of Check_PoslePrintComStr; it differs from ButtonComStr only by the space before the
    ''' colon, except in French, where both texts are the same.
    ''' </summary>
    Private Shared ReadOnly CheckComStr As New Dictionary(Of String, String) From {
        {"ru", "Команды в командную строку :"},
        {"en", "Commands to command line :"},
        {"zh-tw", "命令列指令 :"},
        {"cs", "Příkazy do příkazového řádku :"},
        {"de", "Befehle in die Befehlszeile :"},
        {"fr", "Commandes en ligne de commande :"},
        {"it", "Comandi nella riga di comando :"},
        {"hi", "कमांड लाइन में कमांड :"},
        {"pl", "Polecenia w wierszu poleceń :"},
        {"sr", "Komande u komandnu liniju :"},
        {"es", "Comandos en la línea de comandos :"},
        {"tr", "Komut satırına komutlar :"},
        {"vi", "Lệnh trong dòng lệnh :"}}

    ''' <summary>
    ''' Caption of Button_PoslePrintSample.
    ''' </summary>
    Private Shared ReadOnly ButtonSample As New Dictionary(Of String, String) From {
        {"ru", "Примеры"},
        {"en", "Examples"},
        {"zh-tw", "範例"},
        {"cs", "Příklady"},
        {"de", "Beispiele"},
        {"fr", "Exemples"},
        {"it", "Esempi"},
        {"hi", "उदाहरण"},
        {"pl", "Przykłady"},
        {"sr", "Primeri"},
        {"es", "Ejemplos"},
        {"tr", "Örnekler"},
        {"vi", "Ví dụ"}}

    ''' <summary>
    ''' Caption of Button_PoslePrintLisp.
    ''' </summary>
    Private Shared ReadOnly ButtonLisp As New Dictionary(Of String, String) From {
        {"ru", "Запустить Лисп. Путь к файлу лиспа:"},
        {"en", "Run Lisp. Path to Lisp file:"},
        {"zh-tw", "執行 Lisp。Lisp 檔案路徑:"},
        {"cs", "Spustit Lisp. Cesta k souboru Lisp:"},
        {"de", "Lisp ausführen. Pfad zur Lisp-Datei:"},
        {"fr", "Exécuter Lisp. Chemin du fichier Lisp :"},
        {"it", "Esegui Lisp. Percorso del file Lisp:"},
        {"hi", "Lisp चलाएँ। Lisp फ़ाइल का पथ:"},
        {"pl", "Uruchom Lisp. Ścieżka do pliku Lisp:"},
        {"sr", "Pokreni Lisp. Put do Lisp datoteke:"},
        {"es", "Ejecutar Lisp. Ruta del archivo Lisp:"},
        {"tr", "Lisp'i çalıştır. Lisp dosyasının yolu:"},
        {"vi", "Chạy Lisp. Đường dẫn đến tệp Lisp:"}}

    ''' <summary>
    ''' Caption of Button_PoslePrintScript.
    ''' </summary>
    Private Shared ReadOnly ButtonScript As New Dictionary(Of String, String) From {
        {"ru", "Запустить Скрипт. Путь к файлу скрипта:"},
        {"en", "Run Script. Path to Script file:"},
        {"zh-tw", "執行腳本。腳本檔案路徑:"},
        {"cs", "Spustit skript. Cesta k souboru skriptu:"},
        {"de", "Skript ausführen. Pfad zur Skriptdatei:"},
        {"fr", "Exécuter le script. Chemin du fichier script :"},
        {"it", "Esegui script. Percorso del file script:"},
        {"hi", "स्क्रिप्ट चलाएँ। स्क्रिप्ट फ़ाइल का पथ:"},
        {"pl", "Uruchom skrypt. Ścieżka do pliku skryptu:"},
        {"sr", "Pokreni skriptu. Put do skript datoteke:"},
        {"es", "Ejecutar script. Ruta del archivo script:"},
        {"tr", "Komut dosyasını çalıştır. Komut dosyasının yolu:"},
        {"vi", "Chạy Script. Đường dẫn đến tệp Script:"}}

    ''' <summary>
    ''' Caption of Button_PoslePrintComStr.
    ''' </summary>
    Private Shared ReadOnly ButtonComStr As New Dictionary(Of String, String) From {
        {"ru", "Команды в командную строку:"},
        {"en", "Commands to command line:"},
        {"zh-tw", "命令列指令:"},
        {"cs", "Příkazy do příkazového řádku:"},
        {"de", "Befehle in die Befehlszeile:"},
        {"fr", "Commandes en ligne de commande :"},
        {"it", "Comandi nella riga di comando:"},
        {"hi", "कमांड लाइन में कमांड:"},
        {"pl", "Polecenia w wierszu poleceń:"},
        {"sr", "Komande u komandnu liniju:"},
        {"es", "Comandos en la línea de comandos:"},
        {"tr", "Komut satırına komutlar:"},
        {"vi", "Lệnh trong dòng lệnh:"}}

    ''' <summary>
    ''' Sets each caption of the given control from the dictionaries above for LangCode; a Nothing
    ''' control returns at once. For "DE" the code becomes "de" and each caption comes from its
    ''' German entry; for "pt", which no dictionary lists, each caption falls back to Russian. Both
    ''' Lisp start-command fields take TxtCommandStartLisp.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveControl As ZControlDeystviePoslePrint, ByVal LangCode As String)
        On Error Resume Next
        If ActiveControl Is Nothing Then
            Return
        End If
        ' ToLowerInvariant gives the same result on any culture, so "EN" or "zh-TW" find "en" and
        ' "zh-tw"; an underscore form such as "zh_tw" does not.
        Dim lang = LangCode.ToLowerInvariant()

        ActiveControl.Check_PoslePrintVidelitRamki.Text = GetTranslation(CheckVidelitRamki, lang)
        ActiveControl.Radio_PoslePrintVidelitRamki.Text = GetTranslation(RadioVidelitRamki, lang)
        ActiveControl.Radio_PoslePrintNEVidelitRamki.Text = GetTranslation(RadioNEVidelitRamki, lang)

        ActiveControl.Check_PoslePrintViewports.Text = GetTranslation(CheckViewports, lang)
        ActiveControl.Radio_PoslePrintViewportsON.Text = GetTranslation(RadioViewportsON, lang)
        ActiveControl.Radio_PoslePrintViewportsOFF.Text = GetTranslation(RadioViewportsOFF, lang)

        ActiveControl.Check_PoslePrintCreateNewString.Text = GetTranslation(CheckCreateNewString, lang)

        ActiveControl.Check_PoslePrintLisp1.Text = GetTranslation(CheckLisp1, lang)
        ActiveControl.Check_PoslePrintLisp2.Text = GetTranslation(CheckLisp2, lang)

        ActiveControl.TXT_PoslePrintCommandStartLisp1.Text = GetTranslation(TxtCommandStartLisp, lang)
        ActiveControl.TXT_PoslePrintCommandStartLisp2.Text = GetTranslation(TxtCommandStartLisp, lang)

        ActiveControl.Check_PoslePrintScript1.Text = GetTranslation(CheckScript1, lang)
        ActiveControl.Check_PoslePrintScript2.Text = GetTranslation(CheckScript2, lang)

        ActiveControl.Check_PoslePrintComStr.Text = GetTranslation(CheckComStr, lang)

        ActiveControl.Button_PoslePrintSample.Text = GetTranslation(ButtonSample, lang)
        ActiveControl.Button_PoslePrintLisp.Text = GetTranslation(ButtonLisp, lang)
        ActiveControl.Button_PoslePrintScript.Text = GetTranslation(ButtonScript, lang)
        ActiveControl.Button_PoslePrintComStr.Text = GetTranslation(ButtonComStr, lang)
    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then the first value the dictionary enumerates,
    ''' then an empty string; a Nothing dictionary also gives an empty string.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' Reached only for a dictionary with no Russian entry, and each dictionary above has one.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        Return String.Empty
    End Function
End Class
