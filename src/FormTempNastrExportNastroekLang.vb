' Supplies the captions of the settings-export form in thirteen languages and writes them onto
' that form. Four shared read-only tables map a lowercase language code to text: the window title,
' the heading label, the folder button and the long instruction text. The form calls ApplyLanguage
' from its constructor and again whenever it becomes visible. ApplyLanguage lowercases the code
' and asks GetTranslation for each caption. GetTranslation falls back to Russian, then to any
' entry, so a control is not left blank. The tables are private and only read, so repeated calls
' just reassign the same strings.
Option Strict On
Option Explicit On

Imports jalrorio.torvolio.Unicode

''' <summary>
''' Holds no instance state. Every member is Shared, so the form never creates an instance, and the
''' tables are initialized when the class is first used.
''' </summary>
Public Class FormTempNastrExportNastroekLang
    ' Все переводы храним в коде,
    ' внутри устанавливаем только те компоненты, которые фактически используются формой.

    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Экспорт настроек программы"},
        {"en", "Export program settings"},
        {"zh-tw", "匯出程式設定"},
        {"cs", "Export nastavení programu"},
        {"de", "Programmeinstellungen exportieren"},
        {"fr", "Exporter les paramètres du programme"},
        {"it", "Esporta impostazioni del programma"},
        {"hi", "प्रोग्राम सेटिंग्स निर्यात करें"},
        {"pl", "Eksportuj ustawienia programu"},
        {"sr", "Izvezi podešavanja programa"},
        {"es", "Exportar configuración del programa"},
        {"tr", "Program ayarlarını dışa aktar"},
        {"vi", "Xuất cài đặt chương trình"}
    }

    ''' <summary>
    ''' Heading text for TXT_Name. Its entries match FormTitle word for word, but it is a separate
    ''' table, so editing one leaves the other unchanged. A key present in one table and missing
    ''' from another sends only that one caption to the Russian fallback.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Экспорт настроек программы"},
        {"en", "Export program settings"},
        {"zh-tw", "匯出程式設定"},
        {"cs", "Export nastavení programu"},
        {"de", "Programmeinstellungen exportieren"},
        {"fr", "Exporter les paramètres du programme"},
        {"it", "Esporta impostazioni del programma"},
        {"hi", "प्रोग्राम सेटिंग्स निर्यात करें"},
        {"pl", "Eksportuj ustawienia programu"},
        {"sr", "Izvezi podešavanja programa"},
        {"es", "Exportar configuración del programa"},
        {"tr", "Program ayarlarını dışa aktar"},
        {"vi", "Xuất cài đặt chương trình"}
    }

    ''' <summary>
    ''' Caption of the form's button that opens the settings folder. Keys are lowercase, as in every
    ''' table here, because the Dictionary uses the default case-sensitive comparer and
    ''' ApplyLanguage lowercases the code before the lookup.
    ''' </summary>
    Private Shared ReadOnly ButtonOpenFolderSetings As New Dictionary(Of String, String) From {
        {"ru", "Открыть папку настроек"},
        {"en", "Open settings folder"},
        {"zh-tw", "開啟設定資料夾"},
        {"cs", "Otevřít složku s nastaveními"},
        {"de", "Einstellungsordner öffnen"},
        {"fr", "Ouvrir le dossier des paramètres"},
        {"it", "Apri cartella impostazioni"},
        {"hi", "सेटिंग्स फ़ोल्डर खोलें"},
        {"pl", "Otwórz folder ustawień"},
        {"sr", "Otvorite fasciklu sa podešavanjima"},
        {"es", "Abrir carpeta de configuración"},
        {"tr", "Ayarlar klasörünü aç"},
        {"vi", "Mở thư mục cài đặt"}
    }

    ''' <summary>
    ''' Multi-paragraph instruction text for TXT_Export. Paragraphs are joined with vbCrLf &amp;
    ''' vbCrLf, which leaves one blank line between them, so the text reads as separate paragraphs
    ''' only where the control shows line breaks. The folder path inside is fixed wording for the
    ''' reader and is not built from the path variable that the form's button opens. Doubled quotes
    ''' in the literals produce a single quote character around the button name that is cited.
    ''' </summary>
    Private Shared ReadOnly TxtExport As New Dictionary(Of String, String) From {
        {"ru", "Как перенести настройки шаблонов и всей программы на другой компьютер." & vbCrLf & vbCrLf &
        "Все настройки программы хранятся в :" & vbCrLf & vbCrLf &
        "C:\Users\... имя пользователя ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Эта папка по умолчанию скрытая, надо включить отображение скрытых." & vbCrLf & vbCrLf &
        "Можно полостью перенести данную папку на другой компьютер, только на компьютере куда будет переноситься папка или файлы предварительно Реверс должен быть выключен (где часы нажать Выход) т.к. при выходе программа сохраняет данные которые в ней указаны." & vbCrLf & vbCrLf &
        "Но ОБЯЗАТЕЛЬНО после переноса настроек на новом компьютере надо запустить ""Обновить принтеры"" (кнопка в окне Шаблоны) т.к. на разных компьютерах возможно установлены разные принтеры (чтобы не было ошибок)."},
        {"en", "How to transfer template settings and the entire program to another computer." & vbCrLf & vbCrLf &
        "All program settings are stored in:" & vbCrLf & vbCrLf &
        "C:\Users\... username ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "This folder is hidden by default, you need to enable showing hidden files." & vbCrLf & vbCrLf &
        "You can completely transfer this folder to another computer, but on the computer where the folder or files will be transferred, Revers must be turned off beforehand (click Exit on the clock) because when exiting, the program saves the data specified in it." & vbCrLf & vbCrLf &
        "But AFTER transferring the settings on the new computer, you MUST run ""Update Printers"" (button in the Templates window) because different computers may have different printers installed (to avoid errors)."},
        {"zh-tw", "如何將範本設定和整個程式轉移到另一台電腦。" & vbCrLf & vbCrLf &
        "所有程式設定儲存在：" & vbCrLf & vbCrLf &
        "C:\Users\... 使用者名稱 ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "此資料夾預設為隱藏，需要啟用顯示隱藏檔案。" & vbCrLf & vbCrLf &
        "您可以將此資料夾完整轉移到另一台電腦，但在要轉移資料夾或檔案的電腦上，必須先關閉 Revers（在時鐘處按一下退出），因為退出時程式會儲存其中指定的資料。" & vbCrLf & vbCrLf &
        "但是，在新電腦上轉移設定後，必須執行 ""更新印表機""（範本視窗中的按鈕），因為不同電腦可能安裝了不同的印表機（以避免錯誤）。"},
        {"cs", "Jak přenést nastavení šablon a celý program na jiný počítač." & vbCrLf & vbCrLf &
        "Všechna nastavení programu jsou uložena v:" & vbCrLf & vbCrLf &
        "C:\Users\... uživatelské jméno ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Tato složka je ve výchozím nastavení skrytá, je třeba povolit zobrazování skrytých souborů." & vbCrLf & vbCrLf &
        "Můžete tuto složku zcela přenést na jiný počítač, ale na počítači, kam bude složka nebo soubory přeneseny, musí být Revers předem vypnut (klepněte na Exit na hodinách), protože při ukončení program ukládá data v ní uvedená." & vbCrLf & vbCrLf &
        "Ale PO přenesení nastavení na novém počítači je NUTNÉ spustit ""Aktualizovat tiskárny"" (tlačítko v okně Šablony), protože na různých počítačích mohou být nainstalovány různé tiskárny (aby se předešlo chybám)."},
        {"de", "So übertragen Sie Vorlageneinstellungen und das gesamte Programm auf einen anderen Computer." & vbCrLf & vbCrLf &
        "Alle Programmeinstellungen werden gespeichert unter:" & vbCrLf & vbCrLf &
        "C:\Users\... Benutzername ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Dieser Ordner ist standardmäßig ausgeblendet, Sie müssen die Anzeige ausgeblendeter Dateien aktivieren." & vbCrLf & vbCrLf &
        "Sie können diesen Ordner vollständig auf einen anderen Computer übertragen, aber auf dem Computer, auf den der Ordner oder die Dateien übertragen werden, muss Revers zuvor beendet werden (klicken Sie auf Beenden bei der Uhr), da das Programm beim Beenden die darin angegebenen Daten speichert." & vbCrLf & vbCrLf &
        "Aber NACH der Übertragung der Einstellungen auf dem neuen Computer muss ""Drucker aktualisieren"" (Schaltfläche im Fenster Vorlagen) ausgeführt werden, da auf verschiedenen Computern möglicherweise verschiedene Drucker installiert sind (um Fehler zu vermeiden)."},
        {"fr", "Comment transférer les paramètres des modèles et l'ensemble du programme sur un autre ordinateur." & vbCrLf & vbCrLf &
        "Tous les paramètres du programme sont stockés dans :" & vbCrLf & vbCrLf &
        "C:\Users\... nom d'utilisateur ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Ce dossier est masqué par défaut, vous devez activer l'affichage des fichiers masqués." & vbCrLf & vbCrLf &
        "Vous pouvez transférer complètement ce dossier sur un autre ordinateur, mais sur l'ordinateur vers lequel le dossier ou les fichiers seront transférés, Revers doit être éteint au préalable (cliquez sur Quitter à l'horloge) car à la sortie, le programme enregistre les données qui y sont spécifiées." & vbCrLf & vbCrLf &
        "Mais APRÈS le transfert des paramètres sur le nouvel ordinateur, vous DEVEZ exécuter ""Mettre à jour les imprimantes"" (bouton dans la fenêtre Modèles) car différents ordinateurs peuvent avoir installé différentes imprimantes (pour éviter les erreurs)."},
        {"it", "Come trasferire le impostazioni dei modelli e l'intero programma su un altro computer." & vbCrLf & vbCrLf &
        "Tutte le impostazioni del programma sono memorizzate in:" & vbCrLf & vbCrLf &
        "C:\Users\... nome utente ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Questa cartella è nascosta per impostazione predefinita, è necessario abilitare la visualizzazione dei file nascosti." & vbCrLf & vbCrLf &
        "È possibile trasferire completamente questa cartella su un altro computer, ma sul computer in cui verrà trasferita la cartella o i file, Revers deve essere spento in anticipo (fare clic su Esci sull'orologio) perché all'uscita il programma salva i dati in esso specificati." & vbCrLf & vbCrLf &
        "Ma DOPO il trasferimento delle impostazioni sul nuovo computer, è NECESSARIO eseguire ""Aggiorna stampanti"" (pulsante nella finestra Modelli) perché diversi computer possono avere installate stampanti diverse (per evitare errori)."},
        {"hi", "टेम्पलेट सेटिंग्स और पूरे प्रोग्राम को दूसरे कंप्यूटर पर कैसे स्थानांतरित करें।" & vbCrLf & vbCrLf &
        "सभी प्रोग्राम सेटिंग्स यहाँ संग्रहीत हैं:" & vbCrLf & vbCrLf &
        "C:\Users\... उपयोगकर्ता नाम ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "यह फ़ोल्डर डिफ़ॉल्ट रूप से छिपा हुआ है, आपको छिपी हुई फ़ाइलें दिखाना सक्षम करना होगा।" & vbCrLf & vbCrLf &
        "आप इस फ़ोल्डर को पूरी तरह से दूसरे कंप्यूटर पर स्थानांतरित कर सकते हैं, लेकिन जिस कंप्यूटर पर फ़ोल्डर या फ़ाइलें स्थानांतरित की जाएंगी, उस पर Revers को पहले बंद किया जाना चाहिए (घड़ी पर Exit पर क्लिक करें) क्योंकि बाहर निकलने पर प्रोग्राम उसमें निर्दिष्ट डेटा सहेजता है।" & vbCrLf & vbCrLf &
        "लेकिन नए कंप्यूटर पर सेटिंग्स स्थानांतरित करने के बाद ""प्रिंटर अपडेट करें"" (टेम्पलेट विंडो में बटन) चलाना अनिवार्य है क्योंकि विभिन्न कंप्यूटरों पर विभिन्न प्रिंटर स्थापित हो सकते हैं (त्रुटियों से बचने के लिए)।"},
        {"pl", "Jak przenieść ustawienia szablonów i cały program na inny komputer." & vbCrLf & vbCrLf &
        "Wszystkie ustawienia programu są przechowywane w:" & vbCrLf & vbCrLf &
        "C:\Users\... nazwa użytkownika ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Ten folder jest domyślnie ukryty, należy włączyć wyświetlanie ukrytych plików." & vbCrLf & vbCrLf &
        "Możesz całkowicie przenieść ten folder na inny komputer, ale na komputerze, na który folder lub pliki będą przenoszone, Revers musi być wcześniej wyłączony (kliknij Wyjście na zegarze), ponieważ przy wyjściu program zapisuje dane w nim określone." & vbCrLf & vbCrLf &
        "Ale PO przeniesieniu ustawień na nowym komputerze NALEŻY uruchomić ""Aktualizuj drukarki"" (przycisk w oknie Szablony), ponieważ na różnych komputerach mogą być zainstalowane różne drukarki (aby uniknąć błędów)."},
        {"sr", "Kako preneti podešavanja šablona i ceo program na drugi računar." & vbCrLf & vbCrLf &
        "Sva podešavanja programa se čuvaju u:" & vbCrLf & vbCrLf &
        "C:\Users\... korisničko ime ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Ova fascikla je podrazumevano skrivena, potrebno je omogućiti prikaz skrivenih datoteka." & vbCrLf & vbCrLf &
        "Možete u potpunosti preneti ovu fasciklu na drugi računar, ali na računaru na koji će se fascikla ili datoteke prenositi, Revers mora biti isključen unapred (kliknite na Izlaz na satu) jer pri izlasku program čuva podatke koji su u njemu navedeni." & vbCrLf & vbCrLf &
        "Ali NAKON prenosa podešavanja na novom računaru OBAVEZNO je pokrenuti ""Ažuriraj štampače"" (dugme u prozoru Šabloni) jer na različitim računarima mogu biti instalirani različiti štampači (kako bi se izbegle greške)."},
        {"es", "Cómo transferir la configuración de plantillas y todo el programa a otra computadora." & vbCrLf & vbCrLf &
        "Toda la configuración del programa se almacena en:" & vbCrLf & vbCrLf &
        "C:\Users\... nombre de usuario ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Esta carpeta está oculta por defecto, debe habilitar la visualización de archivos ocultos." & vbCrLf & vbCrLf &
        "Puede transferir completamente esta carpeta a otra computadora, pero en la computadora a la que se transferirá la carpeta o los archivos, Revers debe estar apagado previamente (haga clic en Salir en el reloj) porque al salir, el programa guarda los datos especificados en él." & vbCrLf & vbCrLf &
        "Pero DESPUÉS de transferir la configuración en la nueva computadora, DEBE ejecutar ""Actualizar impresoras"" (botón en la ventana Plantillas) porque diferentes computadoras pueden tener instaladas diferentes impresoras (para evitar errores)."},
        {"tr", "Şablon ayarlarını ve tüm programı başka bir bilgisayara nasıl aktarılır." & vbCrLf & vbCrLf &
        "Tüm program ayarları şurada saklanır:" & vbCrLf & vbCrLf &
        "C:\Users\... kullanıcı adı ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Bu klasör varsayılan olarak gizlidir, gizli dosyaların gösterilmesini etkinleştirmeniz gerekir." & vbCrLf & vbCrLf &
        "Bu klasörü tamamen başka bir bilgisayara aktarabilirsiniz, ancak klasörün veya dosyaların aktarılacağı bilgisayarda Revers önceden kapatılmalıdır (saatte Çıkış'a tıklayın) çünkü çıkışta program içinde belirtilen verileri kaydeder." & vbCrLf & vbCrLf &
        "Ancak yeni bilgisayarda ayarları aktardıktan SONRA ""Yazıcıları Güncelle"" (Şablonlar penceresindeki düğme) çalıştırılmalıdır çünkü farklı bilgisayarlarda farklı yazıcılar kurulu olabilir (hataları önlemek için)."},
        {"vi", "Cách chuyển cài đặt mẫu và toàn bộ chương trình sang máy tính khác." & vbCrLf & vbCrLf &
        "Tất cả cài đặt chương trình được lưu trữ tại:" & vbCrLf & vbCrLf &
        "C:\Users\... tên người dùng ...\AppData\Roaming\ReversV9 Settings" & vbCrLf & vbCrLf &
        "Thư mục này bị ẩn theo mặc định, bạn cần bật hiển thị các tệp ẩn." & vbCrLf & vbCrLf &
        "Bạn có thể chuyển toàn bộ thư mục này sang máy tính khác, nhưng trên máy tính mà thư mục hoặc tệp sẽ được chuyển đến, Revers phải được tắt trước (nhấp vào Thoát trên đồng hồ) vì khi thoát, chương trình sẽ lưu dữ liệu được chỉ định trong đó." & vbCrLf & vbCrLf &
        "Nhưng SAU KHI chuyển cài đặt trên máy tính mới, bạn PHẢI chạy ""Cập nhật máy in"" (nút trong cửa sổ Mẫu) vì các máy tính khác nhau có thể cài đặt máy in khác nhau (để tránh lỗi)."}
    }

    ''' <summary>
    ''' Writes all four captions onto the given form; calling it again simply overwrites them.
    ''' Examples: "EN" becomes "en" and gets the English strings, "zh-TW" becomes "zh-tw" and gets
    ''' the Chinese ones, and "ja" has no entry in any table, so every caption comes back in
    ''' Russian.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrExportNastroek, LangCode As String)
        ' With Resume Next, a failure in one step does not stop the rest. If LangCode is Nothing,
        ' ToLowerInvariant throws and LangKey keeps its default of Nothing. Each GetTranslation
        ' call then falls through to the Russian text.
        On Error Resume Next

        ' A Nothing form ends the call before any control is touched.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing here is what lets mixed-case codes such as "DE" or "Zh-Tw" match the
        ' lowercase keys of the tables.
        Dim LangKey As String = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, LangKey)
        ' TXT_Name, Button_OpenFolderSetings and TXT_Export are controls of the form that this
        ' class reaches from outside. They must stay accessible here, and renaming one in the
        ' designer means renaming it in this method too.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, LangKey)
        ActiveForm.Button_OpenFolderSetings.Text = GetTranslation(ButtonOpenFolderSetings, LangKey)
        ' Each assignment stands alone. If one control throws, Resume Next carries on with the
        ' next assignment, so the other captions are still set.
        ActiveForm.TXT_Export.Text = GetTranslation(TxtExport, LangKey)
    End Sub


    ''' <summary>
    ''' Returns the text for LangCode from one table by trying, in order, the exact key, then "ru",
    ''' then the first value the dictionary enumerates, and finally an empty string. The Nothing
    ''' check covers a table reference that was never set.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Resume Next here makes a Nothing LangCode harmless. ContainsKey throws
        ' ArgumentNullException, execution continues with the next line, and the Russian entry is
        ' returned.
        On Error Resume Next
        ' Возвращаем перевод; если для языка нет точного совпадения, используем русский
        ' или первый доступный вариант, чтобы избежать пустых подписей.

        If Dictionary Is Nothing Then Return String.Empty
        ' This is an exact, case-sensitive match. It relies on ApplyLanguage having already
        ' lowercased the key, so "De" matches "de" only after that step.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)

        ' Russian covers any code that is not in the table, for example "ja", "en-us" or an empty
        ' string.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' This is reached only for a table that has entries but no "ru" key. All four tables here
        ' contain "ru", so with them this branch is not taken.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' An empty table gives an empty caption rather than an exception.
        Return String.Empty
    End Function

End Class
