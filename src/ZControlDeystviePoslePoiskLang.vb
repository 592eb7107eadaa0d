' Puts localized captions onto the checkboxes, radio buttons, text boxes and buttons of a
' ZControlDeystviePoslePoisk control. Each caption has its own static table that maps a lowercase
' language code to a string. ApplyLanguage walks the control's members in a fixed order and asks
' GetTranslation for each caption. GetTranslation resolves the code through a fallback chain, so
' an unsupported language still gets Russian text rather than a blank. The tables are only read,
' so ApplyLanguage can be called again at any time to switch an existing control to another
' language.
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms

''' <summary>
''' Has no instance state: every member is Shared, so nothing needs an instance and one set of
''' tables serves every control passed in.
''' </summary>
Public Class ZControlDeystviePoslePoiskLang

    ''' <summary>
    ''' Each table uses the same thirteen keys, all lowercase, and the dictionaries use the default
    ''' case-sensitive comparer, which is why ApplyLanguage lowers the code before any lookup. To
    ''' add a language, add its key to every table; a table left without it falls back to Russian
    ''' while the other captions switch.
    ''' </summary>
    Private Shared ReadOnly CheckVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Выделение"}, {"en", "Selection"}, {"zh-tw", "選取"}, {"cs", "Výběr"}, {"de", "Auswahl"},
        {"fr", "Sélection"}, {"it", "Selezione"}, {"hi", "चयन"}, {"pl", "Wybór"}, {"sr", "Izbor"},
        {"es", "Selección"}, {"tr", "Seçim"}, {"vi", "Lựa chọn"}
    }
    Private Shared ReadOnly RadioVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Выделить"}, {"en", "Select"}, {"zh-tw", "選取"}, {"cs", "Vybrat"}, {"de", "Auswählen"},
        {"fr", "Sélectionner"}, {"it", "Seleziona"}, {"hi", "चुनें"}, {"pl", "Wybierz"}, {"sr", "Izaberi"},
        {"es", "Seleccionar"}, {"tr", "Seç"}, {"vi", "Chọn"}
    }
    Private Shared ReadOnly RadioNEVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Очистить"}, {"en", "Clear"}, {"zh-tw", "清除"}, {"cs", "Vymazat"}, {"de", "Löschen"},
        {"fr", "Effacer"}, {"it", "Cancella"}, {"hi", "साफ़ करें"}, {"pl", "Wyczyść"}, {"sr", "Obriši"},
        {"es", "Limpiar"}, {"tr", "Temizle"}, {"vi", "Xóa"}
    }
    ''' <summary>
    ''' The de, fr and es entries hold the same word as en, so those languages show identical text
    ''' for this caption.
    ''' </summary>
    Private Shared ReadOnly CheckViewports As New Dictionary(Of String, String) From {
        {"ru", "Вьюпорты"}, {"en", "Viewports"}, {"zh-tw", "視埠"}, {"cs", "Výřezy"}, {"de", "Viewports"},
        {"fr", "Viewports"}, {"it", "Viewport"}, {"hi", "व्यूपोर्ट"}, {"pl", "Viewporty"}, {"sr", "Vjuporti"},
        {"es", "Viewports"}, {"tr", "Görünüm pencereleri"}, {"vi", "Viewport"}
    }
    Private Shared ReadOnly RadioViewportsON As New Dictionary(Of String, String) From {
        {"ru", "Включить"}, {"en", "Enable"}, {"zh-tw", "啟用"}, {"cs", "Zapnout"}, {"de", "Aktivieren"},
        {"fr", "Activer"}, {"it", "Attiva"}, {"hi", "सक्षम करें"}, {"pl", "Włącz"}, {"sr", "Uključi"},
        {"es", "Activar"}, {"tr", "Etkinleştir"}, {"vi", "Bật"}
    }
    Private Shared ReadOnly RadioViewportsOFF As New Dictionary(Of String, String) From {
        {"ru", "Выключить"}, {"en", "Disable"}, {"zh-tw", "停用"}, {"cs", "Vypnout"}, {"de", "Deaktivieren"},
        {"fr", "Désactiver"}, {"it", "Disattiva"}, {"hi", "अक्षम करें"}, {"pl", "Wyłącz"}, {"sr", "Isključi"},
        {"es", "Desactivar"}, {"tr", "Devre dışı bırak"}, {"vi", "Tắt"}
    }
    Private Shared ReadOnly CheckCreateNewString As New Dictionary(Of String, String) From {
        {"ru", "Создать новую текстовую строку"}, {"en", "Create new text string"}, {"zh-tw", "建立新的文字字串"},
        {"cs", "Vytvořit nový textový řetězec"}, {"de", "Neue Textzeichenfolge erstellen"}, {"fr", "Créer une nouvelle chaîne de texte"},
        {"it", "Crea nuova stringa di testo"}, {"hi", "नई टेक्स्ट स्ट्रिंग बनाएँ"}, {"pl", "Utwórz nowy ciąg tekstowy"},
        {"sr", "Kreiraj novi tekstualni niz"}, {"es", "Crear nueva cadena de texto"}, {"tr", "Yeni metin dizesi oluştur"},
        {"vi", "Tạo chuỗi văn bản mới"}
    }
    ''' <summary>
    ''' Only the Russian entry differs here, using Cyrillic letters; every other language shows the
    ''' same Latin caption, and CheckLisp2 follows the same pattern.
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
    ''' One table feeds two text boxes, TXT_PoslePoiskCommandStartLisp1 and
    ''' TXT_PoslePoiskCommandStartLisp2, so changing a value here relabels both at once.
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
    ''' In most languages this text differs from ButtonComStr only by the space before the colon;
    ''' the two are separate tables, so editing one caption leaves the other unchanged.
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
    Private Shared ReadOnly CheckStartPrintPublish As New Dictionary(Of String, String) From {
        {"ru", "Запустить"},
        {"en", "Start"},
        {"zh-tw", "啟動"},
        {"cs", "Spustit"},
        {"de", "Starten"},
        {"fr", "Démarrer"},
        {"it", "Avvia"},
        {"hi", "प्रारंभ करें"},
        {"pl", "Uruchom"},
        {"sr", "Pokreni"},
        {"es", "Iniciar"},
        {"tr", "Başlat"},
        {"vi", "Bắt đầu"}
    }
    Private Shared ReadOnly RadioStartPrint As New Dictionary(Of String, String) From {
        {"ru", "Печатать"},
        {"en", "Print"},
        {"zh-tw", "列印"},
        {"cs", "Tisknout"},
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
    Private Shared ReadOnly RadioStartPublish As New Dictionary(Of String, String) From {
        {"ru", "Публикация"},
        {"en", "Publish"},
        {"zh-tw", "發佈"},
        {"cs", "Publikovat"},
        {"de", "Veröffentlichen"},
        {"fr", "Publier"},
        {"it", "Pubblica"},
        {"hi", "प्रकाशित करें"},
        {"pl", "Publikuj"},
        {"sr", "Objavi"},
        {"es", "Publicar"},
        {"tr", "Yayınla"},
        {"vi", "Xuất bản"}
    }
    Private Shared ReadOnly CheckZadanieByFormat As New Dictionary(Of String, String) From {
        {"ru", "Задание - Разделить по Формат"},
        {"en", "Task - Split by Format"},
        {"zh-tw", "任務 - 按格式分割"},
        {"cs", "Úkol - Rozdělit podle Formátu"},
        {"de", "Aufgabe - Nach Format aufteilen"},
        {"fr", "Tâche - Diviser par Format"},
        {"it", "Attività - Dividi per Formato"},
        {"hi", "कार्य - प्रारूप के अनुसार विभाजित करें"},
        {"pl", "Zadanie - Podziel według Formatu"},
        {"sr", "Zadatak - Podeli po Formatu"},
        {"es", "Tarea - Dividir por Formato"},
        {"tr", "Görev - Formata göre böl"},
        {"vi", "Nhiệm vụ - Chia theo Định dạng"}
    }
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
    ''' Sets the Text of each named member of ActiveControl from its matching table, so every
    ''' caption follows the same code. Example: LangCode "DE" is lowered to "de" and gives "Auswahl"
    ''' for the selection checkbox, while "de-DE" is not a key and is not trimmed to "de", so it
    ''' falls back to the Russian "Выделение".
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveControl As ZControlDeystviePoslePoisk, ByVal LangCode As String)
        ' With On Error Resume Next, an exception on one assignment, such as a member that is
        ' Nothing, skips only that statement; the remaining captions are still set and no error
        ' reaches the caller.
        On Error Resume Next
        ' A missing control leaves nothing to relabel, so the method returns without touching any
        ' table.
        If ActiveControl Is Nothing Then Exit Sub

        ' Because every key is lowercase, "EN" or "zh-TW" become "en" and "zh-tw" and match. The
        ' lowered code is computed once and reused for every lookup below.
        Dim Language As String = LangCode.ToLowerInvariant

        ' Each line pairs one member with one table. A member added to the control needs its own
        ' table and a line here; without them it keeps whatever text it already had.
        ActiveControl.Check_PoslePoiskVidelitRamki.Text = GetTranslation(CheckVidelitRamki, Language)
        ActiveControl.Radio_PoslePoiskVidelitRamki.Text = GetTranslation(RadioVidelitRamki, Language)
        ActiveControl.Radio_PoslePoiskNEVidelitRamki.Text = GetTranslation(RadioNEVidelitRamki, Language)
        ActiveControl.Check_PoslePoiskViewports.Text = GetTranslation(CheckViewports, Language)
        ActiveControl.Radio_PoslePoiskViewportsON.Text = GetTranslation(RadioViewportsON, Language)
        ActiveControl.Radio_PoslePoiskViewportsOFF.Text = GetTranslation(RadioViewportsOFF, Language)
        ActiveControl.Check_PoslePoiskCreateNewString.Text = GetTranslation(CheckCreateNewString, Language)
        ActiveControl.Check_PoslePoiskLisp1.Text = GetTranslation(CheckLisp1, Language)
        ActiveControl.Check_PoslePoiskLisp2.Text = GetTranslation(CheckLisp2, Language)
        ActiveControl.TXT_PoslePoiskCommandStartLisp1.Text = GetTranslation(TxtCommandStartLisp, Language)
        ActiveControl.TXT_PoslePoiskCommandStartLisp2.Text = GetTranslation(TxtCommandStartLisp, Language)
        ActiveControl.Check_PoslePoiskScript1.Text = GetTranslation(CheckScript1, Language)
        ActiveControl.Check_PoslePoiskScript2.Text = GetTranslation(CheckScript2, Language)
        ActiveControl.Check_PoslePoiskComStr.Text = GetTranslation(CheckComStr, Language)
        ActiveControl.Button_PoslePoiskSample.Text = GetTranslation(ButtonSample, Language)
        ActiveControl.Check_PoslePoiskStartPrintPublish.Text = GetTranslation(CheckStartPrintPublish, Language)
        ActiveControl.Radio_PoslePoiskStartPrint.Text = GetTranslation(RadioStartPrint, Language)
        ActiveControl.Radio_PoslePoiskStartPublish.Text = GetTranslation(RadioStartPublish, Language)
        ActiveControl.Check_PoslePoiskZadanieByFormat.Text = GetTranslation(CheckZadanieByFormat, Language)
        ActiveControl.Button_PoslePoiskLisp.Text = GetTranslation(ButtonLisp, Language)
        ActiveControl.Button_PoslePoiskScript.Text = GetTranslation(ButtonScript, Language)
        ActiveControl.Button_PoslePoiskComStr.Text = GetTranslation(ButtonComStr, Language)
    End Sub

    ''' <summary>
    ''' Returns the caption for LangCode using an exact match, so the code must already be
    ''' lowercase, as ApplyLanguage makes it. When the code is absent, it tries the "ru" entry, then
    ''' the first value in the table, then an empty string.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' Any runtime error inside the lookup is handled here, so it does not propagate to
        ' ApplyLanguage.
        On Error Resume Next
        ' A missing table yields an empty caption rather than an exception.
        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        Else
            ' Russian is the fallback language. With "ja", which is not a key in any table, every
            ' caption comes out in Russian, for example "Очистить" for the clear radio button.
            If Dictionary.ContainsKey("ru") Then
                Return Dictionary("ru")
            Else
                ' This is reached only for a table that has no "ru" key. Every table in this class
                ' has one, so this branch would apply only to a table lacking Russian. Count > 0
                ' ensures First has an element to return.
                If Dictionary.Count > 0 Then
                    Return Dictionary.Values.First
                End If
            End If
        End If

        ' An empty table ends here and leaves the control's caption blank.
        Return String.Empty
    End Function

End Class
