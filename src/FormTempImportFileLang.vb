Imports System.Windows.Forms

''' <summary>
''' Supplies the captions and warning texts of FormTempImportFile in thirteen languages. Every table
''' here must carry the same set of keys; a key missing from one table leaves that control in
''' Russian while the rest follow the chosen language.
''' </summary>
Public Class FormTempImportFileLang

    ''' <summary>
    ''' Title written to the form's own Text property. Each table here is built with a From
    ''' initializer, which calls Add once per pair, so a repeated key would throw when the class's
    ''' shared fields are first initialized. A table with one key missing would leave that one
    ''' control in Russian instead.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Импорт из отдельных файлов в одну Модель"},
        {"en", "Import from separate files into one Model"},
        {"zh-tw", "從單獨檔案匯入到一個模型"},
        {"cs", "Import z jednotlivých souborů do jednoho Modelu"},
        {"de", "Import aus separaten Dateien in ein Modell"},
        {"fr", "Importer des fichiers séparés dans un seul Modèle"},
        {"it", "Importa da file separati in un unico Modello"},
        {"hi", "अलग-अलग फ़ाइलों से एक मॉडल में आयात करें"},
        {"pl", "Import z oddzielnych plików do jednego Modelu"},
        {"sr", "Uvoz iz odvojenih datoteka u jedan Model"},
        {"es", "Importar desde archivos separados a un Modelo"},
        {"tr", "Ayrı dosyalardan tek bir Model'e aktar"},
        {"vi", "Nhập từ các tệp riêng biệt vào một Mô hình"}
    }

    ''' <summary>
    ''' Only the ru entry differs; every other language shares the same Latin label.
    ''' </summary>
    Private Shared ReadOnly ButtonOpenAutoImport As New Dictionary(Of String, String) From {
        {"ru", "АвтоИмпортCAD"},
        {"en", "AutoImportCAD"},
        {"zh-tw", "AutoImportCAD"},
        {"cs", "AutoImportCAD"},
        {"de", "AutoImportCAD"},
        {"fr", "AutoImportCAD"},
        {"it", "AutoImportCAD"},
        {"hi", "AutoImportCAD"},
        {"pl", "AutoImportCAD"},
        {"sr", "AutoImportCAD"},
        {"es", "AutoImportCAD"},
        {"tr", "AutoImportCAD"},
        {"vi", "AutoImportCAD"}
    }

    ''' <summary>
    ''' Text for the TXT_AutoImportCAD control. Unlike the button label, the zh-tw and hi entries
    ''' write the product name in their own script, so the button and this line can differ for those
    ''' two languages.
    ''' </summary>
    Private Shared ReadOnly TxtAutoImportCAD As New Dictionary(Of String, String) From {
        {"ru", "Больше функций и настроек в программе АвтоИмпортCAD"},
        {"en", "More functions and settings in AutoImportCAD"},
        {"zh-tw", "自動匯入CAD 中有更多功能和設定"},
        {"cs", "Více funkcí a nastavení v programu AutoImportCAD"},
        {"de", "Mehr Funktionen und Einstellungen in AutoImportCAD"},
        {"fr", "Plus de fonctions et de paramètres dans AutoImportCAD"},
        {"it", "Più funzioni e impostazioni in AutoImportCAD"},
        {"hi", "ऑटोइंपोर्टCAD में अधिक कार्य और सेटिंग्स"},
        {"pl", "Więcej funkcji i ustawień w AutoImportCAD"},
        {"sr", "Više funkcija i podešavanja u AutoImportCAD"},
        {"es", "Más funciones y configuraciones en AutoImportCAD"},
        {"tr", "AutoImportCAD'de daha fazla işlev ve ayar"},
        {"vi", "Nhiều chức năng và cài đặt hơn trong AutoImportCAD"}
    }

    ''' <summary>
    ''' First half of the warning, stating the problem: blocks with identical names are overwritten
    ''' when files from different projects are merged. TxtVnimanie2 supplies the remedy and goes to
    ''' a separate control, so changing one text does not change the other and the two should be
    ''' edited together.
    ''' </summary>
    Private Shared ReadOnly TxtVnimanie1 As New Dictionary(Of String, String) From {
        {"ru", "ВНИМАНИЕ! При импорте объединение файлов из разных проектов в одну модель без переименования блоков приведет к потере данных — блоки с одинаковыми именами будут перезаписаны, а их содержимое может быть утеряно или повреждено."},
        {"en", "ATTENTION! When importing, merging files from different projects into one model without renaming blocks will result in data loss — blocks with identical names will be overwritten, and their content may be lost or corrupted."},
        {"zh-tw", "注意！匯入時，將不同專案的檔案合併到一個模型而不重新命名圖塊將導致資料遺失 — 名稱相同的圖塊將被覆蓋，其內容可能遺失或損壞。"},
        {"cs", "POZOR! Při importu sloučení souborů z různých projektů do jednoho modelu bez přejmenování bloků povede ke ztrátě dat — bloky se stejnými názvy budou přepsány a jejich obsah může být ztracen nebo poškozen."},
        {"de", "ACHTUNG! Beim Importieren führt das Zusammenführen von Dateien aus verschiedenen Projekten in ein Modell ohne Umbenennung von Blöcken zu Datenverlust — Blöcke mit identischen Namen werden überschrieben und ihr Inhalt kann verloren gehen oder beschädigt werden."},
        {"fr", "ATTENTION! Lors de l'importation, la fusion de fichiers de différents projets dans un seul modèle sans renommer les blocs entraînera une perte de données — les blocs ayant des noms identiques seront écrasés et leur contenu peut être perdu ou corrompu."},
        {"it", "ATTENZIONE! Durante l'importazione, unire file di progetti diversi in un unico modello senza rinominare i blocchi comporterà una perdita di dati — i blocchi con nomi identici verranno sovrascritti e il loro contenuto potrebbe essere perso o danneggiato."},
        {"hi", "सावधानी! आयात करते समय, ब्लॉकों का नाम बदले बिना विभिन्न परियोजनाओं की फ़ाइलों को एक मॉडल में मर्ज करने से डेटा हानि होगी — समान नाम वाले ब्लॉक अधिलेखित हो जाएंगे, और उनकी सामग्री खो सकती है या दूषित हो सकती है।"},
        {"pl", "UWAGA! Podczas importowania scalanie plików z różnych projektów w jeden model bez zmiany nazwy bloków spowoduje utratę danych — bloki o identycznych nazwach zostaną nadpisane, a ich zawartość może zostać utracona lub uszkodzona."},
        {"sr", "PAŽNJA! Prilikom uvoza, spajanje datoteka iz različitih projekata u jedan model bez preimenovanja blokova će dovesti do gubitka podataka — blokovi sa identičnim nazivima biće prepisani, a njihov sadržaj može biti izgubljen ili oštećen."},
        {"es", "¡ATENCIÓN! Al importar, fusionar archivos de diferentes proyectos en un solo modelo sin renombrar bloques provocará pérdida de datos — los bloques con nombres idénticos se sobrescribirán y su contenido puede perderse o dañarse."},
        {"tr", "DİKKAT! İçe aktarırken, blokları yeniden adlandırmadan farklı projelerdeki dosyaları tek bir modelde birleştirmek veri kaybına neden olacaktır — aynı ada sahip bloklar üzerine yazılacak ve içerikleri kaybolabilir veya bozulabilir."},
        {"vi", "CHÚ Ý! Khi nhập, việc hợp nhất các tệp từ các dự án khác nhau vào một mô hình mà không đổi tên khối sẽ dẫn đến mất dữ liệu — các khối có tên giống nhau sẽ bị ghi đè và nội dung của chúng có thể bị mất hoặc hỏng."}
    }

    ''' <summary>
    ''' Second half of the warning, recommending the separate tool that gives blocks unique names
    ''' while merging. For every key it names the same product as the button and TXT_AutoImportCAD,
    ''' so renaming the product means editing all three tables.
    ''' </summary>
    Private Shared ReadOnly TxtVnimanie2 As New Dictionary(Of String, String) From {
        {"ru", "Правильное решение: используйте программу АвтоИмпортCAD — она автоматически создаст уникальные имена для всех блоков при объединении, сохраняя каждый элемент в целости и без конфликтов."},
        {"en", "The right solution: use AutoImportCAD — it will automatically create unique names for all blocks when merging, keeping each element intact and without conflicts."},
        {"zh-tw", "正確解決方案：使用自動匯入CAD — 它會在合併時自動為所有圖塊建立唯一名稱，保持每個元素完整且無衝突。"},
        {"cs", "Správné řešení: použijte AutoImportCAD — automaticky vytvoří jedinečné názvy pro všechny bloky při slučování, přičemž každý prvek zůstane neporušený a bez konfliktů."},
        {"de", "Die richtige Lösung: Verwenden Sie AutoImportCAD — es erstellt beim Zusammenführen automatisch eindeutige Namen für alle Blöcke, sodass jedes Element intakt und ohne Konflikte bleibt."},
        {"fr", "La bonne solution : utilisez AutoImportCAD — il créera automatiquement des noms uniques pour tous les blocs lors de la fusion, en gardant chaque élément intact et sans conflit."},
        {"it", "La soluzione giusta: usa AutoImportCAD — creerà automaticamente nomi univoci per tutti i blocchi durante l'unione, mantenendo ogni elemento integro e senza conflitti."},
        {"hi", "सही समाधान: AutoImportCAD का उपयोग करें — यह मर्ज करते समय सभी ब्लॉकों के लिए स्वचालित रूप से अद्वितीय नाम बनाएगा, प्रत्येक तत्व को बरकरार रखेगा और बिना किसी विरोध के।"},
        {"pl", "Właściwe rozwiązanie: użyj AutoImportCAD — automatycznie utworzy unikalne nazwy dla wszystkich bloków podczas scalania, zachowując każdy element w nienaruszonym stanie i bez konfliktów."},
        {"sr", "Pravo rešenje: koristite AutoImportCAD — automatski će kreirati jedinstvene nazive za sve blokove pri spajanju, čuvajući svaki element netaknutim i bez sukoba."},
        {"es", "La solución correcta: use AutoImportCAD — creará automáticamente nombres únicos para todos los bloques al fusionar, manteniendo cada elemento intacto y sin conflictos."},
        {"tr", "Doğru çözüm: AutoImportCAD'i kullanın — birleştirme sırasında tüm bloklar için otomatik olarak benzersiz adlar oluşturacak, her öğeyi bozulmadan ve çatışmasız tutacaktır."},
        {"vi", "Giải pháp đúng: sử dụng AutoImportCAD — nó sẽ tự động tạo tên duy nhất cho tất cả các khối khi hợp nhất, giữ nguyên từng phần tử và không có xung đột."}
    }

    ''' <summary>
    ''' On Error Resume Next lets a failure on one control leave the remaining controls still being
    ''' set, so a partly translated form is possible rather than an exception.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempImportFile, LangCode As String)

        ' With Resume Next, an exception in one assignment below skips only that statement. For
        ' example, a control that cannot take the text still lets the following captions be set,
        ' and nothing reaches the caller.
        On Error Resume Next

        ' Without a form there are no controls to set, so the method leaves before lowering the
        ' code or doing any lookup.
        If ActiveForm Is Nothing Then
            Exit Sub
        End If

        ' Keys are stored in lower case and Dictionary compares keys case-sensitively by default,
        ' so the code is lowered first. For example "ZH-TW" becomes "zh-tw" and matches, while
        ' "uk" matches nothing and falls back to ru.
        Dim key As String = LangCode.ToLowerInvariant()

        ' Each of the five assignments passes the same lowered key to GetTranslation. They touch
        ' distinct controls, so their order carries no dependency and a new control can be added
        ' anywhere in the sequence.
        ActiveForm.Text = GetTranslation(FormTitle, key)

        ' The Cyrillic label appears only for ru. Because unknown codes fall back to ru in
        ' GetTranslation, an unlisted language such as "ja" also gets the Cyrillic label rather
        ' than the Latin one.
        ActiveForm.Button_OpenAutoImport.Text = GetTranslation(ButtonOpenAutoImport, key)

        ' For example, key "pl" sets this line to the Polish sentence, while "PL" reaches the same
        ' entry only because of the lowering done above.
        ActiveForm.TXT_AutoImportCAD.Text = GetTranslation(TxtAutoImportCAD, key)

        ' Both warning controls are set from separate tables in consecutive steps. If the first
        ' assignment fails, the second still runs because of Resume Next.
        ActiveForm.TXT_Vnimanie1.Text = GetTranslation(TxtVnimanie1, key)

        ' Last control set. A new translated control needs its own table and its own line here;
        ' GetTranslation needs no change.
        ActiveForm.TXT_Vnimanie2.Text = GetTranslation(TxtVnimanie2, key)

    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then any first value, then an empty string. A
    ''' missing or unknown language therefore never throws and never leaves a caption as Nothing.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        ' This function has its own handler, so an error during a lookup is absorbed here instead
        ' of surfacing in ApplyLanguage as a skipped caption assignment.
        On Error Resume Next

        ' A Nothing table yields an empty caption rather than Nothing, keeping the non-Nothing
        ' result promised for every path.
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        ' LangCode must already be lower case, because this lookup does no case folding of its
        ' own.
        If Dictionary.ContainsKey(LangCode) Then
            ' Exact hit. For example, key "tr" returns the Turkish text and no fallback is
            ' consulted.
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' Reached when the code is absent from the table, e.g. "uk" or "ja", or when a table
            ' lacks an entry for a listed language. It returns the Russian text.
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' Reached only when a table has entries but neither the requested code nor ru. First()
            ' here is the LINQ extension, and Dictionary does not promise an enumeration order, so
            ' which language is returned is not fixed by contract.
            Return Dictionary.Values.First()
        Else
            ' Reached only for an empty table. The caption becomes an empty string rather than
            ' keeping its designer text.
            Return String.Empty
        End If

    End Function

End Class
