''' <summary>
''' Holds the translated texts for the command-examples help form and copies them onto that form's
''' title bar and labels. Each shared field is a table from a lowercase language code to one piece
''' of text. ApplyLanguage lowercases the requested code once and then sets the form's caption and
''' each label from the table with the matching name. It asks GetTranslation for every value, which
''' falls back to the "ru" entry, then to any entry, then to an empty string, so a missing language
''' never leaves a label unset by exception. The tables are built once and are only read afterwards,
''' so calling ApplyLanguage again with another code just overwrites the same texts.
''' </summary>
Public Class FormTempHelpCommandsLang

    ''' <summary>
    ''' Caption for the form window itself. Like every table in this class, its keys are written in
    ''' lowercase with region parts such as "zh-tw" hyphenated, because ApplyLanguage only ever
    ''' looks up lowercased codes and the Dictionary here uses the default case-sensitive comparer.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {{"ru", "Примеры создания команд"}, {"en", "Command creation examples"}, {"zh-tw", "命令創建示例"}, {"cs", "Příklady vytváření příkazů"}, {"de", "Beispiele für die Befehlserstellung"}, {"fr", "Exemples de création de commandes"}, {"it", "Esempi di creazione di comandi"}, {"hi", "कमांड निर्माण उदाहरण"}, {"pl", "Przykłady tworzenia poleceń"}, {"sr", "Primeri kreiranja komandi"}, {"es", "Ejemplos de creación de comandos"}, {"tr", "Komut oluşturma örnekleri"}, {"vi", "Ví dụ tạo lệnh"}}
    ''' <summary>
    ''' Each table from here on is named after the form control it fills, and ApplyLanguage relies
    ''' on that pairing. Adding a language means adding the same key to every table. A table that
    ''' lacks the key shows its "ru" text instead, so the form can end up in mixed languages rather
    ''' than failing.
    ''' </summary>
    Private Shared ReadOnly Label2 As New Dictionary(Of String, String) From {{"ru", "Команды - это то, что должно быть задано в командную строку CAD и должно быть выполнено"}, {"en", "Commands are what must be entered into the CAD command line and executed"}, {"zh-tw", "命令是必須在 CAD 命令列中輸入並執行的內容"}, {"cs", "Příkazy jsou to, co musí být zadáno do příkazového řádku CAD a provedeno"}, {"de", "Befehle sind das, was in die CAD-Befehlszeile eingegeben und ausgeführt werden muss"}, {"fr", "Les commandes sont ce qui doit être saisi dans la ligne de commande CAD et exécuté"}, {"it", "I comandi sono ciò che deve essere inserito nella riga di comando CAD ed eseguito"}, {"hi", "कमांड वे हैं जिन्हें CAD कमांड लाइन में दर्ज किया जाना चाहिए और निष्पादित किया जाना चाहिए"}, {"pl", "Polecenia to to, co musi zostać wprowadzone w wierszu poleceń CAD i wykonane"}, {"sr", "Komande su ono što se mora uneti u komandnu liniju CAD i izvršiti"}, {"es", "Los comandos son lo que se debe ingresar en la línea de comandos de CAD y ejecutar"}, {"tr", "Komutlar, CAD komut satırına girilmesi ve yürütülmesi gereken şeylerdir"}, {"vi", "Lệnh là những gì phải được nhập vào dòng lệnh CAD và thực thi"}}
    Private Shared ReadOnly Label3 As New Dictionary(Of String, String) From {{"ru", "Любая команда - это тоже самое, что вы делаете, нажимая на кнопки управления в CAD, но записывается в командную строку"}, {"en", "Any command is the same as what you do by clicking control buttons in CAD, but written to the command line"}, {"zh-tw", "任何命令都與您在 CAD 中點擊控制按鈕的操作相同，但寫入命令列"}, {"cs", "Jakýkoli příkaz je stejný jako to, co děláte kliknutím na ovládací tlačítka v CAD, ale zapisuje se do příkazového řádku"}, {"de", "Jeder Befehl ist dasselbe, was Sie tun, indem Sie auf Steuerschaltflächen in CAD klicken, wird aber in die Befehlszeile geschrieben"}, {"fr", "Toute commande est la même chose que ce que vous faites en cliquant sur les boutons de contrôle dans CAD, mais écrite dans la ligne de commande"}, {"it", "Qualsiasi comando è la stessa cosa che fai cliccando sui pulsanti di controllo in CAD, ma scritto nella riga di comando"}, {"hi", "कोई भी कमांड वही है जो आप CAD में नियंत्रण बटन पर क्लिक करके करते हैं, लेकिन कमांड लाइन में लिखा जाता है"}, {"pl", "Każde polecenie jest tym samym, co robisz, klikając przyciski sterowania w CAD, ale zapisywane w wierszu poleceń"}, {"sr", "Bilo koja komanda je ista kao ono što radite klikom na kontrolne dugmad u CAD-u, ali se upisuje u komandnu liniju"}, {"es", "Cualquier comando es lo mismo que lo que hace al hacer clic en los botones de control en CAD, pero se escribe en la línea de comandos"}, {"tr", "Herhangi bir komut, CAD'deki kontrol düğmelerine tıklayarak yaptığınızın aynısıdır, ancak komut satırına yazılır"}, {"vi", "Bất kỳ lệnh nào cũng giống như những gì bạn làm khi nhấp vào các nút điều khiển trong CAD, nhưng được ghi vào dòng lệnh"}}
    ''' <summary>
    ''' Doubled quotes inside these literals are Visual Basic's escape for a single quote character,
    ''' so the label shows the words in ordinary quotation marks.
    ''' </summary>
    Private Shared ReadOnly Label4 As New Dictionary(Of String, String) From {{"ru", "Пример - нажмите кнопку ""Отрезок"" в CAD и вы увидите в командной строке ""_line"""}, {"en", "Example - click the ""Line"" button in CAD and you will see ""_line"" in the command line"}, {"zh-tw", "範例 - 在 CAD 中點擊 ""線"" 按鈕，您將在命令列中看到 ""_line"""}, {"cs", "Příklad - klikněte na tlačítko ""Úsečka"" v CAD a v příkazovém řádku uvidíte ""_line"""}, {"de", "Beispiel - klicken Sie auf die Schaltfläche ""Linie"" in CAD und Sie sehen ""_line"" in der Befehlszeile"}, {"fr", "Exemple - cliquez sur le bouton ""Ligne"" dans CAD et vous verrez ""_line"" dans la ligne de commande"}, {"it", "Esempio - fare clic sul pulsante ""Linea"" in CAD e vedrete ""_line"" nella riga di comando"}, {"hi", "उदाहरण - CAD में ""रेखा"" बटन पर क्लिक करें और आप कमांड लाइन में ""_line"" देखेंगे"}, {"pl", "Przykład - kliknij przycisk ""Odcinek"" w CAD, a w wierszu poleceń zobaczysz ""_line"""}, {"sr", "Primer - kliknite na dugme ""Linija"" u CAD-u i videćete ""_line"" u komandnoj liniji"}, {"es", "Ejemplo - haga clic en el botón ""Línea"" en CAD y verá ""_line"" en la línea de comandos"}, {"tr", "Örnek - CAD'de ""Çizgi"" düğmesine tıklayın ve komut satırında ""_line"" göreceksiniz"}, {"vi", "Ví dụ - nhấp vào nút ""Đoạn thẳng"" trong CAD và bạn sẽ thấy ""_line"" trong dòng lệnh"}}
    Private Shared ReadOnly Label5 As New Dictionary(Of String, String) From {{"ru", "Команды записываются последовательно. После каждой команды необходимо выполнить Enter или Escape"}, {"en", "Commands are written sequentially. After each command you must press Enter or Escape"}, {"zh-tw", "命令依序寫入。每個命令後必須按 Enter 或 Escape"}, {"cs", "Příkazy se zapisují postupně. Po každém příkazu musíte stisknout Enter nebo Escape"}, {"de", "Befehle werden nacheinander geschrieben. Nach jedem Befehl müssen Sie Enter oder Escape drücken"}, {"fr", "Les commandes sont écrites séquentiellement. Après chaque commande, vous devez appuyer sur Entrée ou Échap"}, {"it", "I comandi vengono scritti in sequenza. Dopo ogni comando è necessario premere Invio o Esc"}, {"hi", "कमांड क्रमिक रूप से लिखे जाते हैं। प्रत्येक कमांड के बाद आपको Enter या Escape दबाना होगा"}, {"pl", "Polecenia są zapisywane sekwencyjnie. Po każdym poleceniu należy nacisnąć Enter lub Escape"}, {"sr", "Komande se upisuju sekvencijalno. Nakon svake komande morate pritisnuti Enter ili Escape"}, {"es", "Los comandos se escriben secuencialmente. Después de cada comando debe presionar Enter o Escape"}, {"tr", "Komutlar sırayla yazılır. Her komuttan sonra Enter veya Escape tuşuna basmalısınız"}, {"vi", "Các lệnh được viết tuần tự. Sau mỗi lệnh bạn phải nhấn Enter hoặc Escape"}}
    ''' <summary>
    ''' The texts stay the same whatever the CAD state is. Nothing in this class parses or checks
    ''' them, so wording can be changed freely as long as each key stays the same.
    ''' </summary>
    Private Shared ReadOnly Label6 As New Dictionary(Of String, String) From {{"ru", "Enter - это пробел или перенос на новую строку. Escape - это запись (command)"}, {"en", "Enter is a space or newline. Escape is writing (command)"}, {"zh-tw", "Enter 是空格或換行。Escape 是寫入 (command)"}, {"cs", "Enter je mezera nebo nový řádek. Escape je zápis (command)"}, {"de", "Enter ist ein Leerzeichen oder eine neue Zeile. Escape ist das Schreiben (Befehl)"}, {"fr", "Entrée est un espace ou une nouvelle ligne. Échap est l'écriture (commande)"}, {"it", "Invio è uno spazio o una nuova riga. Esc è la scrittura (comando)"}, {"hi", "Enter एक स्थान या नई पंक्ति है। Escape लेखन (कमांड) है"}, {"pl", "Enter to spacja lub nowa linia. Escape to zapis (polecenie)"}, {"sr", "Enter je razmak ili novi red. Escape je upis (komanda)"}, {"es", "Enter es un espacio o nueva línea. Escape es escritura (comando)"}, {"tr", "Enter bir boşluk veya yeni satırdır. Escape yazmadır (komut)"}, {"vi", "Enter là dấu cách hoặc dòng mới. Escape là ghi (lệnh)"}}
    ''' <summary>
    ''' The backslash in the example path needs no escaping, because Visual Basic string literals
    ''' treat only the double quote specially.
    ''' </summary>
    Private Shared ReadOnly Label22 As New Dictionary(Of String, String) From {{"ru", "В некоторых командах - если наименование имеет пробел, то нужно указывать в кавычках, например - ""C:\Program Files"""}, {"en", "In some commands - if the name has a space, you need to specify it in quotes, for example - ""C:\Program Files"""}, {"zh-tw", "在某些命令中 - 如果名稱有空格，則需要用引號指定，例如 - ""C:\Program Files"""}, {"cs", "V některých příkazech - pokud má název mezeru, musíte jej zadat v uvozovkách, například - ""C:\Program Files"""}, {"de", "Bei einigen Befehlen - wenn der Name ein Leerzeichen enthält, müssen Sie ihn in Anführungszeichen angeben, z.B. - ""C:\Program Files"""}, {"fr", "Dans certaines commandes - si le nom contient un espace, vous devez le spécifier entre guillemets, par exemple - ""C:\Program Files"""}, {"it", "In alcuni comandi - se il nome ha uno spazio, è necessario specificarlo tra virgolette, ad esempio - ""C:\Program Files"""}, {"hi", "कुछ कमांड में - यदि नाम में स्थान है, तो आपको इसे उद्धरणों में निर्दिष्ट करना होगा, उदाहरण के लिए - ""C:\Program Files"""}, {"pl", "W niektórych poleceniach - jeśli nazwa zawiera spację, należy ją podać w cudzysłowie, np. - ""C:\Program Files"""}, {"sr", "U nekim komandama - ako naziv ima razmak, potrebno je navesti u navodnicima, na primer - ""C:\Program Files"""}, {"es", "En algunos comandos - si el nombre tiene un espacio, debe especificarlo entre comillas, por ejemplo - ""C:\Program Files"""}, {"tr", "Bazı komutlarda - adında boşluk varsa, tırnak içinde belirtmeniz gerekir, örneğin - ""C:\Program Files"""}, {"vi", "Trong một số lệnh - nếu tên có dấu cách, bạn cần chỉ định trong dấu ngoặc kép, ví dụ - ""C:\Program Files"""}}
    ''' <summary>
    ''' Header text shown above the table of examples. The next three tables fill its column
    ''' headings.
    ''' </summary>
    Private Shared ReadOnly Label1 As New Dictionary(Of String, String) From {{"ru", "Примеры выполнения команд:"}, {"en", "Command execution examples:"}, {"zh-tw", "命令執行範例:"}, {"cs", "Příklady provádění příkazů:"}, {"de", "Beispiele für die Befehlsausführung:"}, {"fr", "Exemples d'exécution de commandes:"}, {"it", "Esempi di esecuzione di comandi:"}, {"hi", "कमांड निष्पादन उदाहरण:"}, {"pl", "Przykłady wykonywania poleceń:"}, {"sr", "Primeri izvršavanja komandi:"}, {"es", "Ejemplos de ejecución de comandos:"}, {"tr", "Komut yürütme örnekleri:"}, {"vi", "Ví dụ thực thi lệnh:"}}
    Private Shared ReadOnly Label14 As New Dictionary(Of String, String) From {{"ru", "Описание"}, {"en", "Description"}, {"zh-tw", "描述"}, {"cs", "Popis"}, {"de", "Beschreibung"}, {"fr", "Description"}, {"it", "Descrizione"}, {"hi", "विवरण"}, {"pl", "Opis"}, {"sr", "Opis"}, {"es", "Descripción"}, {"tr", "Açıklama"}, {"vi", "Mô tả"}}
    Private Shared ReadOnly Label15 As New Dictionary(Of String, String) From {{"ru", "Команды"}, {"en", "Commands"}, {"zh-tw", "命令"}, {"cs", "Příkazy"}, {"de", "Befehle"}, {"fr", "Commandes"}, {"it", "Comandi"}, {"hi", "कमांड"}, {"pl", "Polecenia"}, {"sr", "Komande"}, {"es", "Comandos"}, {"tr", "Komutlar"}, {"vi", "Lệnh"}}
    Private Shared ReadOnly Label16 As New Dictionary(Of String, String) From {{"ru", "Примечание"}, {"en", "Note"}, {"zh-tw", "備註"}, {"cs", "Poznámka"}, {"de", "Hinweis"}, {"fr", "Remarque"}, {"it", "Nota"}, {"hi", "टिप्पणी"}, {"pl", "Uwaga"}, {"sr", "Napomena"}, {"es", "Nota"}, {"tr", "Not"}, {"vi", "Ghi chú"}}
    ''' <summary>
    ''' The six layer tables that follow describe example commands. The "Layer1,Layer2" part is the
    ''' same in every language because it shows literal input rather than prose.
    ''' </summary>
    Private Shared ReadOnly Label7 As New Dictionary(Of String, String) From {{"ru", "Включить слой/слои ""Layer1,Layer2, ..."""}, {"en", "Turn on layer/layers ""Layer1,Layer2, ..."""}, {"zh-tw", "打開圖層 ""Layer1,Layer2, ..."""}, {"cs", "Zapnout vrstvu/vrstvy ""Layer1,Layer2, ..."""}, {"de", "Ebene(n) einschalten ""Layer1,Layer2, ..."""}, {"fr", "Activer le(s) calque(s) ""Layer1,Layer2, ..."""}, {"it", "Attiva layer/layers ""Layer1,Layer2, ..."""}, {"hi", "लेयर/लेयर्स चालू करें ""Layer1,Layer2, ..."""}, {"pl", "Włącz warstwę/warstwy ""Layer1,Layer2, ..."""}, {"sr", "Uključi sloj/slojeve ""Layer1,Layer2, ..."""}, {"es", "Activar capa/capas ""Layer1,Layer2, ..."""}, {"tr", "Katmanı/katmanları aç ""Layer1,Layer2, ..."""}, {"vi", "Bật lớp/các lớp ""Layer1,Layer2, ..."""}}
    Private Shared ReadOnly Label8 As New Dictionary(Of String, String) From {{"ru", "Отключить слой/слои ""Layer1,Layer2, ..."""}, {"en", "Turn off layer/layers ""Layer1,Layer2, ..."""}, {"zh-tw", "關閉圖層 ""Layer1,Layer2, ..."""}, {"cs", "Vypnout vrstvu/vrstvy ""Layer1,Layer2, ..."""}, {"de", "Ebene(n) ausschalten ""Layer1,Layer2, ..."""}, {"fr", "Désactiver le(s) calque(s) ""Layer1,Layer2, ..."""}, {"it", "Disattiva layer/layers ""Layer1,Layer2, ..."""}, {"hi", "लेयर/लेयर्स बंद करें ""Layer1,Layer2, ..."""}, {"pl", "Wyłącz warstwę/warstwy ""Layer1,Layer2, ..."""}, {"sr", "Isključi sloj/slojeve ""Layer1,Layer2, ..."""}, {"es", "Desactivar capa/capas ""Layer1,Layer2, ..."""}, {"tr", "Katmanı/katmanları kapat ""Layer1,Layer2, ..."""}, {"vi", "Tắt lớp/các lớp ""Layer1,Layer2, ..."""}}
    Private Shared ReadOnly Label9 As New Dictionary(Of String, String) From {{"ru", "Блокировать слой/слои ""Layer1,Layer2,..."""}, {"en", "Lock layer/layers ""Layer1,Layer2,..."""}, {"zh-tw", "鎖定圖層 ""Layer1,Layer2,..."""}, {"cs", "Uzamknout vrstvu/vrstvy ""Layer1,Layer2,..."""}, {"de", "Ebene(n) sperren ""Layer1,Layer2,..."""}, {"fr", "Verrouiller le(s) calque(s) ""Layer1,Layer2,..."""}, {"it", "Blocca layer/layers ""Layer1,Layer2,..."""}, {"hi", "लेयर/लेयर्स लॉक करें ""Layer1,Layer2,..."""}, {"pl", "Zablokuj warstwę/warstwy ""Layer1,Layer2,..."""}, {"sr", "Zaključaj sloj/slojeve ""Layer1,Layer2,..."""}, {"es", "Bloquear capa/capas ""Layer1,Layer2,..."""}, {"tr", "Katmanı/katmanları kilitle ""Layer1,Layer2,..."""}, {"vi", "Khóa lớp/các lớp ""Layer1,Layer2,..."""}}
    Private Shared ReadOnly Label10 As New Dictionary(Of String, String) From {{"ru", "Разблокировать слой/слои ""Layer1,Layer2,..."""}, {"en", "Unlock layer/layers ""Layer1,Layer2,..."""}, {"zh-tw", "解鎖圖層 ""Layer1,Layer2,..."""}, {"cs", "Odemknout vrstvu/vrstvy ""Layer1,Layer2,..."""}, {"de", "Ebene(n) entsperren ""Layer1,Layer2,..."""}, {"fr", "Déverrouiller le(s) calque(s) ""Layer1,Layer2,..."""}, {"it", "Sblocca layer/layers ""Layer1,Layer2,..."""}, {"hi", "लेयर/लेयर्स अनलॉक करें ""Layer1,Layer2,..."""}, {"pl", "Odblokuj warstwę/warstwy ""Layer1,Layer2,..."""}, {"sr", "Otključaj sloj/slojeve ""Layer1,Layer2,..."""}, {"es", "Desbloquear capa/capas ""Layer1,Layer2,..."""}, {"tr", "Katmanı/katmanları kilidini aç ""Layer1,Layer2,..."""}, {"vi", "Mở khóa lớp/các lớp ""Layer1,Layer2,..."""}}
    Private Shared ReadOnly Label12 As New Dictionary(Of String, String) From {{"ru", "Заморозить слой/слои ""Layer1,Layer2,..."""}, {"en", "Freeze layer/layers ""Layer1,Layer2,..."""}, {"zh-tw", "凍結圖層 ""Layer1,Layer2,..."""}, {"cs", "Zmrazit vrstvu/vrstvy ""Layer1,Layer2,..."""}, {"de", "Ebene(n) einfrieren ""Layer1,Layer2,..."""}, {"fr", "Geler le(s) calque(s) ""Layer1,Layer2,..."""}, {"it", "Congela layer/layers ""Layer1,Layer2,..."""}, {"hi", "लेयर/लेयर्स फ्रीज करें ""Layer1,Layer2,..."""}, {"pl", "Zamroź warstwę/warstwy ""Layer1,Layer2,..."""}, {"sr", "Zamrzni sloj/slojeve ""Layer1,Layer2,..."""}, {"es", "Congelar capa/capas ""Layer1,Layer2,..."""}, {"tr", "Katmanı/katmanları dondur ""Layer1,Layer2,..."""}, {"vi", "Đóng băng lớp/các lớp ""Layer1,Layer2,..."""}}
    Private Shared ReadOnly Label11 As New Dictionary(Of String, String) From {{"ru", "Разморозить слой/слои ""Layer1,Layer2,..."""}, {"en", "Thaw layer/layers ""Layer1,Layer2,..."""}, {"zh-tw", "解凍圖層 ""Layer1,Layer2,..."""}, {"cs", "Rozmrazit vrstvu/vrstvy ""Layer1,Layer2,..."""}, {"de", "Ebene(n) auftauen ""Layer1,Layer2,..."""}, {"fr", "Dégeler le(s) calque(s) ""Layer1,Layer2,..."""}, {"it", "Scongela layer/layers ""Layer1,Layer2,..."""}, {"hi", "लेयर/लेयर्स पिघलाएं ""Layer1,Layer2,..."""}, {"pl", "Rozmroź warstwę/warstwy ""Layer1,Layer2,..."""}, {"sr", "Odmrzni sloj/slojeve ""Layer1,Layer2,..."""}, {"es", "Descongelar capa/capas ""Layer1,Layer2,..."""}, {"tr", "Katmanı/katmanları çöz ""Layer1,Layer2,..."""}, {"vi", "Rã đông lớp/các lớp ""Layer1,Layer2,..."""}}
    ''' <summary>
    ''' This table and the five after it (Label17 through Label21) hold identical texts in every
    ''' language, one per example row. They are kept as separate fields because ApplyLanguage
    ''' assigns each label from its own table, so changing one row's note means editing only that
    ''' table.
    ''' </summary>
    Private Shared ReadOnly Label13 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}
    Private Shared ReadOnly Label17 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}
    Private Shared ReadOnly Label18 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}
    Private Shared ReadOnly Label19 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}
    Private Shared ReadOnly Label20 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}
    Private Shared ReadOnly Label21 As New Dictionary(Of String, String) From {{"ru", "Окончание строки - пробел !"}, {"en", "End of line - space !"}, {"zh-tw", "行尾 - 空格 !"}, {"cs", "Konec řádku - mezera !"}, {"de", "Zeilenende - Leerzeichen !"}, {"fr", "Fin de ligne - espace !"}, {"it", "Fine riga - spazio !"}, {"hi", "पंक्ति का अंत - स्थान !"}, {"pl", "Koniec wiersza - spacja !"}, {"sr", "Kraj reda - razmak !"}, {"es", "Fin de línea - espacio !"}, {"tr", "Satır sonu - boşluk !"}, {"vi", "Kết thúc dòng - dấu cách !"}}

    ''' <summary>
    ''' Applies one language to an already created help form. Pass the form instance and a language
    ''' code in any letter case. For example "DE" and "de" both select the German texts. A code with
    ''' no table entry, such as "ja", leaves every label on the "ru" texts because of
    ''' GetTranslation's fallback. The form's controls must exist already, so call this after the
    ''' form has been constructed.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempHelpCommands, LangCode As String)

        ' Any run-time error inside this method is skipped and execution continues with the next
        ' statement, so one failing assignment does not stop the remaining labels from being set
        ' and the caller never sees an exception from here.
        On Error Resume Next

        ' With no form to update there is nothing to do. Returning early also keeps the With block
        ' below from touching members of a null reference.
        If ActiveForm Is Nothing Then
            Exit Sub
        End If

        ' Lowercasing once here is what makes lookups case-insensitive, since every table key is
        ' lowercase. ToLowerInvariant is used so the result does not depend on the current
        ' culture. For example "ZH-TW" becomes "zh-tw" under any culture, which a
        ' culture-sensitive lowercase does not promise for every locale.
        Dim FixedLangCode As String = LangCode.ToLowerInvariant()

        ' Inside this block a leading dot, as in .Label2, means the form's control of that name. A
        ' bare name such as Label2 means this class's shared table. The identical names are what
        ' pair each control with its texts, so renaming one side without the other would break
        ' that pairing.
        With ActiveForm

            ' The form's own Text property is its window caption, so this sets the title bar
            ' rather than any label.
            .Text = GetTranslation(FormTitle, FixedLangCode)

            ' The introductory paragraph labels are set first. Order does not matter for
            ' correctness, because each assignment reads only its own table and the same
            ' lowercased code.
            .Label2.Text = GetTranslation(Label2, FixedLangCode)
            .Label3.Text = GetTranslation(Label3, FixedLangCode)
            .Label4.Text = GetTranslation(Label4, FixedLangCode)
            .Label5.Text = GetTranslation(Label5, FixedLangCode)
            .Label6.Text = GetTranslation(Label6, FixedLangCode)
            ' Label22 is set among the introductory texts rather than in numeric order, which
            ' suggests it sits with them on the form. The order of these lines has no effect on
            ' the result.
            .Label22.Text = GetTranslation(Label22, FixedLangCode)
            ' Column headings of the examples table: description, commands and note.
            .Label14.Text = GetTranslation(Label14, FixedLangCode)
            .Label15.Text = GetTranslation(Label15, FixedLangCode)
            .Label16.Text = GetTranslation(Label16, FixedLangCode)
            .Label1.Text = GetTranslation(Label1, FixedLangCode)
            ' Each example row's description. Label12 is assigned before Label11 here, matching
            ' the order of the field declarations, and the swap changes nothing because each line
            ' is independent.
            .Label7.Text = GetTranslation(Label7, FixedLangCode)
            .Label8.Text = GetTranslation(Label8, FixedLangCode)
            .Label9.Text = GetTranslation(Label9, FixedLangCode)
            .Label10.Text = GetTranslation(Label10, FixedLangCode)
            .Label12.Text = GetTranslation(Label12, FixedLangCode)
            .Label11.Text = GetTranslation(Label11, FixedLangCode)
            ' The per-row "end of line is a space" notes. All six resolve to the same text because
            ' their tables are identical.
            .Label13.Text = GetTranslation(Label13, FixedLangCode)
            .Label17.Text = GetTranslation(Label17, FixedLangCode)
            .Label18.Text = GetTranslation(Label18, FixedLangCode)
            .Label19.Text = GetTranslation(Label19, FixedLangCode)
            .Label20.Text = GetTranslation(Label20, FixedLangCode)
            .Label21.Text = GetTranslation(Label21, FixedLangCode)

        End With

    End Sub

    ''' <summary>
    ''' Looks up the text for one language with a fixed fallback order: the exact code, then "ru",
    ''' then the first value the dictionary enumerates, then an empty string. The caller passes an
    ''' already lowercased code, because keys are matched with the dictionary's own comparer and no
    ''' case folding happens here. For example, with LangCode "fr", Label14 returns its "fr" entry.
    ''' With "pt" it returns the "ru" entry. Every table declared in this class has an "ru" key, so
    ''' the last two steps only matter for a table that lacks one.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        ' Errors are swallowed here too, so a failed lookup never raises an exception back into
        ' ApplyLanguage.
        On Error Resume Next

        ' A missing table yields an empty string rather than an exception, so the matching control
        ' is simply left blank.
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        ' ContainsKey followed by the indexer looks the key up twice. TryGetValue would do it
        ' once, but with tables this small the difference is negligible.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' "ru" is the fixed fallback language. Any table that should fall back to a different
        ' language needs that language added under "ru" or its requested code added to the table.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' This step is reached only when neither the requested code nor "ru" is present. First()
        ' comes from LINQ and would throw on an empty sequence, which is why Count is checked
        ' first.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' Only an empty table, or one that is null, reaches this point. The caller then assigns an
        ' empty string, so the label shows nothing instead of keeping stale text.
        Return String.Empty

    End Function

End Class
