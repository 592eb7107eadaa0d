' Holds per-language caption tables for the ZControlDeystviePeredPoisk control and writes them
' onto its controls' Text properties. Each table is a shared read-only dictionary keyed by
' lowercase language code, and every table here has the same thirteen keys. ApplyLanguage
' lowercases the requested code once, then sets one caption per control by asking GetTranslation
' to pick from the matching table. When the code is not a key, the Russian entry is used. Both
' methods run under On Error Resume Next, so a failing step is skipped and the remaining captions
' are still set.
Imports System.Collections.Generic
Imports System.Windows.Forms
''' <summary>
''' All members are Shared, so the tables are built once per process and callers need no instance;
''' they pass the target control to ApplyLanguage instead.
''' </summary>
Public Class ZControlDeystviePeredPoiskLang
    ' === Назначения перед поиском ===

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
    ''' The zh-tw text here is identical to the zh-tw entry in CheckVidelitRamki, so in that
    ''' language both controls show the same caption.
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
    ''' <summary>
    ''' Several languages (de, fr, es) keep the English word here on purpose in the table, so an
    ''' English-looking result does not mean the fallback was taken.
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
    {"vi", "Viewport"}
}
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
    ''' <summary>
    ''' Every entry except ru holds the same Latin text, so for this table and CheckLisp2 the
    ''' language lookup only changes the result between ru and everything else.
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
    ''' One table feeds both start-command fields, because ApplyLanguage writes it into
    ''' TXT_PeredPoiskCommandStartLisp1 and TXT_PeredPoiskCommandStartLisp2; editing an entry
    ''' changes both.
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
    ''' Differs from ButtonComStr only by the space before the colon in most languages, while fr has
    ''' the space in both; the two tables are separate, so each must be edited on its own.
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
    ''' ButtonLisp and ButtonScript captions end in a colon, so each is written as a prompt that
    ''' precedes a file path.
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
    ' =========================================================================================
    Public Shared Sub ApplyLanguage(ActiveControl As ZControlDeystviePeredPoisk, LangCode As String)
        ' Any exception in a statement is swallowed and execution continues with the next one. One
        ' failing control assignment therefore does not stop the later ones, and the caller is
        ' never told that something failed.
        On Error Resume Next

        ' With no control there is nothing to caption, and leaving early avoids a skipped error on
        ' every assignment below.
        If ActiveControl Is Nothing Then Exit Sub

        ' Keys are stored lowercase, so lowering once lets mixed-case codes match: "ZH-TW" becomes
        ' "zh-tw" and the first lookup below yields 選取. A Nothing LangCode makes this call fail,
        ' the error is skipped, and lang stays Nothing.
        Dim lang = LangCode.ToLowerInvariant()

        ' Each assignment is independent of the others, so their order does not matter. Adding a
        ' captioned control needs both a new table above and a new line here.
        ActiveControl.Check_PeredPoiskVidelitRamki.Text = GetTranslation(CheckVidelitRamki, lang)
        ActiveControl.Radio_PeredPoiskVidelitRamki.Text = GetTranslation(RadioVidelitRamki, lang)
        ActiveControl.Radio_PeredPoiskNEVidelitRamki.Text = GetTranslation(RadioNEVidelitRamki, lang)
        ActiveControl.Check_PeredPoiskViewports.Text = GetTranslation(CheckViewports, lang)
        ActiveControl.Radio_PeredPoiskViewportsON.Text = GetTranslation(RadioViewportsON, lang)
        ActiveControl.Radio_PeredPoiskViewportsOFF.Text = GetTranslation(RadioViewportsOFF, lang)
        ActiveControl.Check_PeredPoiskLisp1.Text = GetTranslation(CheckLisp1, lang)
        ActiveControl.Check_PeredPoiskLisp2.Text = GetTranslation(CheckLisp2, lang)
        ' Both start-command fields get the same text from TxtCommandStartLisp, and there is no
        ' separate table for the second field.
        ActiveControl.TXT_PeredPoiskCommandStartLisp1.Text = GetTranslation(TxtCommandStartLisp, lang)
        ActiveControl.TXT_PeredPoiskCommandStartLisp2.Text = GetTranslation(TxtCommandStartLisp, lang)
        ActiveControl.Check_PeredPoiskScript1.Text = GetTranslation(CheckScript1, lang)
        ActiveControl.Check_PeredPoiskScript2.Text = GetTranslation(CheckScript2, lang)
        ' Uses CheckComStr (with " :") rather than ButtonComStr, which is used for the button
        ' further down.
        ActiveControl.Check_PeredPoiskComStr.Text = GetTranslation(CheckComStr, lang)
        ActiveControl.Button_PeredPoiskSample.Text = GetTranslation(ButtonSample, lang)
        ActiveControl.Button_PeredPoiskLisp.Text = GetTranslation(ButtonLisp, lang)
        ActiveControl.Button_PeredPoiskScript.Text = GetTranslation(ButtonScript, lang)
        ActiveControl.Button_PeredPoiskComStr.Text = GetTranslation(ButtonComStr, lang)

    End Sub

    ''' <summary>
    ''' Lookup order is: exact code, then "ru", then whichever value the dictionary enumerates
    ''' first, then an empty string. Example: "ja" is not a key in any table here, so the Russian
    ''' text is returned. Since every table in this class has "ru", the last two branches matter
    ''' only for other dictionaries.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Errors here are swallowed just as in ApplyLanguage, so a lookup problem cannot surface
        ' to the caption loop.
        On Error Resume Next

        ' A null table yields an empty caption rather than an exception.
        If Dictionary Is Nothing Then Return String.Empty
        ' Matching is exact and case-sensitive on the key, which is why callers must pass an
        ' already-lowercased code.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' The Count check guarantees First has an element to return; which value comes first
        ' follows the dictionary's enumeration order.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Reached for an empty dictionary, giving the control a blank caption.
        Return String.Empty
    End Function

End Class
