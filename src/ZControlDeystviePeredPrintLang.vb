''' <summary>
''' Holds one caption table per widget of a ZControlDeystviePeredPrint and writes the captions for a
''' chosen language onto that control. ApplyLanguage lowercases the language code once, then passes
''' each table with that code to GetTranslation and assigns the result to the matching widget's
''' Text. GetTranslation tries the exact code first, then "ru", then the table's first value, and
''' last an empty string. The tables are Shared and ReadOnly, so they are built once for the class
''' and shared by every control they are applied to, and ApplyLanguage can be called again at any
''' time to switch language.
''' </summary>
Public Class ZControlDeystviePeredPrintLang

    ''' <summary>
    ''' Keys must be lower case, because ApplyLanguage lowercases the code before lookup: "zh-TW"
    ''' finds "zh-tw", but "zh" finds nothing and falls back to the "ru" text. Every table in this
    ''' class has the same thirteen keys, so a new language needs an entry added to each table, or
    ''' that widget shows Russian.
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
        {"vi", "Lựa chọn"}
    }

    ''' <summary>
    ''' Caption for Radio_PeredPrintVidelitRamki; its counterpart below goes to
    ''' Radio_PeredPrintNEVidelitRamki.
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
        {"vi", "Chọn"}
    }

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
        {"vi", "Xóa"}
    }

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
        {"vi", "Viewport"}
    }

    ''' <summary>
    ''' Paired with RadioViewportsOFF; these two tables caption the two radio buttons under
    ''' Check_PeredPrintViewports.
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
        {"vi", "Bật"}
    }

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
        {"vi", "Tắt"}
    }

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
        {"vi", "Tạo chuỗi văn bản mới"}
    }

    ''' <summary>
    ''' Every value except "ru" is the same Latin text, but the entries are still needed: without
    ''' them a lookup such as "en" would fall back to the "ru" value "ЛИСП 1".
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
        {"vi", "LISP 1"}
    }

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
        {"vi", "LISP 2"}
    }

    ''' <summary>
    ''' This single table feeds both TXT_PeredPrintCommandStartLisp1 and
    ''' TXT_PeredPrintCommandStartLisp2, so editing a value here changes both text boxes.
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
        {"vi", "Lệnh khởi động :"}
    }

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
        {"vi", "Script 1"}
    }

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
        {"vi", "Script 2"}
    }

    ''' <summary>
    ''' Differs from ButtonComStr mostly by the space before the colon; in "fr" the two values are
    ''' identical. Keep them separate, as they go to a check box and a button respectively.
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
        {"vi", "Lệnh trong dòng lệnh :"}
    }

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
        {"vi", "Ví dụ"}
    }

    ''' <summary>
    ''' Captions for Button_PeredPrintLisp; the text ends in a colon, as it is placed before a file
    ''' path.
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
        {"vi", "Chạy Lisp. Đường dẫn đến tệp Lisp:"}
    }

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
        {"vi", "Chạy Script. Đường dẫn đến tệp Script:"}
    }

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
        {"vi", "Lệnh trong dòng lệnh:"}
    }

    ''' <summary>
    ''' Sets every translatable caption on the given control; a Nothing control returns with nothing
    ''' changed. Unknown codes do not fail: GetTranslation falls back to the Russian text for each
    ''' widget.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZControlDeystviePeredPrint, LangCode As String)

        ' After any error the next statement still runs, so one failed assignment does not stop
        ' the remaining captions from being set, and no error reaches the caller.
        On Error Resume Next

        If ActiveControl Is Nothing Then Exit Sub

        ' Lowered once here rather than in each lookup, e.g. "EN" becomes "en" and "zh-TW" becomes
        ' "zh-tw". If LangCode is Nothing this statement raises and is skipped, so LangCodeLow
        ' stays Nothing for every later lookup.
        Dim LangCodeLow = LangCode.ToLowerInvariant()

        ' Selection group: the check box and its two radio buttons.
        ActiveControl.Check_PeredPrintVidelitRamki.Text = GetTranslation(CheckVidelitRamki, LangCodeLow)
        ActiveControl.Radio_PeredPrintVidelitRamki.Text = GetTranslation(RadioVidelitRamki, LangCodeLow)
        ActiveControl.Radio_PeredPrintNEVidelitRamki.Text = GetTranslation(RadioNEVidelitRamki, LangCodeLow)

        ' Viewports group, captioned the same way as the selection group.
        ActiveControl.Check_PeredPrintViewports.Text = GetTranslation(CheckViewports, LangCodeLow)
        ActiveControl.Radio_PeredPrintViewportsON.Text = GetTranslation(RadioViewportsON, LangCodeLow)
        ActiveControl.Radio_PeredPrintViewportsOFF.Text = GetTranslation(RadioViewportsOFF, LangCodeLow)

        ' A single check box with no sub-options.
        ActiveControl.Check_PeredPrintCreateNewString.Text = GetTranslation(CheckCreateNewString, LangCodeLow)

        ' Both LISP check boxes and both start-command text boxes; the two text boxes receive the
        ' same caption from TxtCommandStartLisp.
        ActiveControl.Check_PeredPrintLisp1.Text = GetTranslation(CheckLisp1, LangCodeLow)
        ActiveControl.Check_PeredPrintLisp2.Text = GetTranslation(CheckLisp2, LangCodeLow)
        ActiveControl.TXT_PeredPrintCommandStartLisp1.Text = GetTranslation(TxtCommandStartLisp, LangCodeLow)
        ActiveControl.TXT_PeredPrintCommandStartLisp2.Text = GetTranslation(TxtCommandStartLisp, LangCodeLow)

        ' Both script check boxes, then the check box for command-line commands.
        ActiveControl.Check_PeredPrintScript1.Text = GetTranslation(CheckScript1, LangCodeLow)
        ActiveControl.Check_PeredPrintScript2.Text = GetTranslation(CheckScript2, LangCodeLow)
        ActiveControl.Check_PeredPrintComStr.Text = GetTranslation(CheckComStr, LangCodeLow)

        ' Button captions. ButtonLisp, ButtonScript and ButtonComStr end in a colon, while
        ' ButtonSample does not.
        ActiveControl.Button_PeredPrintSample.Text = GetTranslation(ButtonSample, LangCodeLow)
        ActiveControl.Button_PeredPrintLisp.Text = GetTranslation(ButtonLisp, LangCodeLow)
        ActiveControl.Button_PeredPrintScript.Text = GetTranslation(ButtonScript, LangCodeLow)
        ActiveControl.Button_PeredPrintComStr.Text = GetTranslation(ButtonComStr, LangCodeLow)

    End Sub

    ''' <summary>
    ''' Returns the table's text for LangCode, which must already be lower case, because dictionary
    ''' keys are compared exactly. The fallback order is exact code, then "ru", then the first
    ''' value, then String.Empty. For example, "ja" is not a key in any table, so it returns the
    ''' "ru" value, such as "Выделение" for CheckVidelitRamki. The function never returns Nothing.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        ' If the lookup itself raises, for example on a Nothing key, execution moves on to the
        ' next statement instead of the error going to ApplyLanguage.
        On Error Resume Next

        ' Guards a Nothing table by returning an empty caption.
        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Russian is the fallback language. Every table in this class has a "ru" key, so with
        ' these tables the code below is reached only if the lookup above fails.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' Last resort for a table without "ru": takes the first value in the dictionary's
        ' enumeration order, which Dictionary does not define, so which language appears is not
        ' fixed.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' Reached only for an empty table, so that widget's caption is blanked.
        Return String.Empty

    End Function

End Class
