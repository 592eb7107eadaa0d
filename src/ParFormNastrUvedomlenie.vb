''' <summary>
''' Holds the notification settings and localizes the captions of the notification settings form.
''' Each of the fifteen properties of ParFormNastrUvedomlenie is a ControlValue(Of Boolean) built
''' with True and with its own name taken through NameOf. Those names match the checkbox controls on
''' FormTempNastrUvedomlenie that ApplyLanguage labels. FormTempNastrUvedomlenieLang keeps one
''' shared language-code-to-text dictionary per caption. Its ApplyLanguage method lowercases the
''' requested code once and writes one caption per control. GetTranslation picks each caption by
''' trying the exact code first, then Russian, then any entry, then an empty string.
''' </summary>
Public Class ParFormNastrUvedomlenie
    Public Property Check_UvedomlenieCAD As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieCAD))
    Public Property Check_UvedomleniePoiskRamkiEnd As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomleniePoiskRamkiEnd))
    Public Property Check_UvedomleniePrintEnd As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomleniePrintEnd))
    Public Property Check_UvedomleniePublishPDF As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomleniePublishPDF))
    Public Property Check_UvedomleniePublishPrinter As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomleniePublishPrinter))
    Public Property Check_UvedomlenieNumeration As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieNumeration))
    Public Property Check_UvedomleniePereimenovat As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomleniePereimenovat))
    Public Property Check_UvedomlenieSozdatListi As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieSozdatListi))
    Public Property Check_UvedomlenieSozdatRamki As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieSozdatRamki))
    Public Property Check_UvedomlenieSozdatVedomost As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieSozdatVedomost))
    Public Property Check_UvedomlenieExport As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieExport))
    Public Property Check_UvedomlenieViewportOnOff As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieViewportOnOff))
    Public Property Check_UvedomlenieVidelitRamki As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieVidelitRamki))
    Public Property Check_UvedomlenieSPSDPoisk As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieSPSDPoisk))
    Public Property Check_UvedomlenieSPSDPodklusen As New ControlValue(Of Boolean)(True, NameOf(Check_UvedomlenieSPSDPodklusen))

End Class

''' <summary>
''' Static caption tables plus one entry point, ApplyLanguage, that fills in every label, button and
''' checkbox of a FormTempNastrUvedomlenie instance. Every table shown has the same thirteen keys,
''' all lowercase, so adding a language means adding that key to each table; a table that lacks it
''' falls back to its Russian text.
''' </summary>
Public Class FormTempNastrUvedomlenieLang

    ''' <summary>
    ''' Keys are compared exactly by the default string comparer, so they must stay lowercase;
    ''' ApplyLanguage lowercases the incoming code, turning "zh-TW" into "zh-tw" before the lookup.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
    {"ru", "Уведомления"},
    {"en", "Notifications"},
    {"zh-tw", "通知"},
    {"cs", "Oznámení"},
    {"de", "Benachrichtigungen"},
    {"fr", "Notifications"},
    {"it", "Notifiche"},
    {"hi", "सूचनाएँ"},
    {"pl", "Powiadomienia"},
    {"sr", "Obaveštenja"},
    {"es", "Notificaciones"},
    {"tr", "Bildirimler"},
    {"vi", "Thông báo"}
}

    ''' <summary>
    ''' Holds the same texts as FormTitle but is kept as its own table, so the heading label can be
    ''' reworded without changing the window title.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
    {"ru", "Уведомления"},
    {"en", "Notifications"},
    {"zh-tw", "通知"},
    {"cs", "Oznámení"},
    {"de", "Benachrichtigungen"},
    {"fr", "Notifications"},
    {"it", "Notifiche"},
    {"hi", "सूचनाएँ"},
    {"pl", "Powiadomienia"},
    {"sr", "Obaveštenja"},
    {"es", "Notificaciones"},
    {"tr", "Bildirimler"},
    {"vi", "Thông báo"}
}

    ''' <summary>
    ''' Caption for the TXT_Profil label; it uses the same key set as the other tables, so a
    ''' language missing here falls back to Russian only for this one label.
    ''' </summary>
    Private Shared ReadOnly TxtProfil As New Dictionary(Of String, String) From {
        {"ru", "Для каждого Профиля"},
        {"en", "For each Profile"},
        {"zh-tw", "每個設定檔"},
        {"cs", "Pro každý profil"},
        {"de", "Für jedes Profil"},
        {"fr", "Pour chaque profil"},
        {"it", "Per ogni profilo"},
        {"hi", "प्रत्येक प्रोफ़ाइल के लिए"},
        {"pl", "Dla każdego profilu"},
        {"sr", "Za svaki profil"},
        {"es", "Para cada perfil"},
        {"tr", "Her profil için"},
        {"vi", "Cho mỗi hồ sơ"}
    }

    ''' <summary>
    ''' Text for Button_Default, looked up with the same fallback rules as every other caption.
    ''' </summary>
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

    ''' <summary>
    ''' Text for Button_Save.
    ''' </summary>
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
    ''' From here on there is one table per checkbox, each named after the matching
    ''' ParFormNastrUvedomlenie property without its underscore, so Check_UvedomlenieCAD reads from
    ''' CheckUvedomlenieCAD.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieCAD As New Dictionary(Of String, String) From {
        {"ru", "Подключение к CAD"},
        {"en", "Connection to CAD"},
        {"zh-tw", "連線到 CAD"},
        {"cs", "Připojení k CAD"},
        {"de", "Verbindung zu CAD"},
        {"fr", "Connexion à CAD"},
        {"it", "Connessione a CAD"},
        {"hi", "CAD से कनेक्शन"},
        {"pl", "Połączenie z CAD"},
        {"sr", "Povezivanje sa CAD-om"},
        {"es", "Conexión a CAD"},
        {"tr", "CAD'e bağlanma"},
        {"vi", "Kết nối với CAD"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomleniePoiskRamkiEnd, the search-completed notice.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomleniePoiskRamkiEnd As New Dictionary(Of String, String) From {
        {"ru", "Поиск завершен"},
        {"en", "Search completed"},
        {"zh-tw", "搜尋完成"},
        {"cs", "Vyhledávání dokončeno"},
        {"de", "Suche abgeschlossen"},
        {"fr", "Recherche terminée"},
        {"it", "Ricerca completata"},
        {"hi", "खोज पूरी हुई"},
        {"pl", "Wyszukiwanie zakończone"},
        {"sr", "Pretraga završena"},
        {"es", "Búsqueda completada"},
        {"tr", "Arama tamamlandı"},
        {"vi", "Tìm kiếm hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomleniePrintEnd.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomleniePrintEnd As New Dictionary(Of String, String) From {
        {"ru", "Печать завершена"},
        {"en", "Printing completed"},
        {"zh-tw", "列印完成"},
        {"cs", "Tisk dokončen"},
        {"de", "Druck abgeschlossen"},
        {"fr", "Impression terminée"},
        {"it", "Stampa completata"},
        {"hi", "प्रिंटिंग पूरी हुई"},
        {"pl", "Drukowanie zakończone"},
        {"sr", "Štampanje završeno"},
        {"es", "Impresión completada"},
        {"tr", "Yazdırma tamamlandı"},
        {"vi", "In hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomleniePublishPDF; kept separate from the printer table below so each
    ''' checkbox has its own wording.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomleniePublishPDF As New Dictionary(Of String, String) From {
        {"ru", "Публикация в ПДФ завершена"},
        {"en", "Publish to PDF completed"},
        {"zh-tw", "發佈為 PDF 完成"},
        {"cs", "Publikování do PDF dokončeno"},
        {"de", "Veröffentlichung als PDF abgeschlossen"},
        {"fr", "Publication en PDF terminée"},
        {"it", "Pubblicazione in PDF completata"},
        {"hi", "PDF में प्रकाशन पूरा हुआ"},
        {"pl", "Publikowanie do PDF zakończone"},
        {"sr", "Objavljivanje u PDF završeno"},
        {"es", "Publicación en PDF completada"},
        {"tr", "PDF'de yayınlama tamamlandı"},
        {"vi", "Xuất bản sang PDF hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomleniePublishPrinter.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomleniePublishPrinter As New Dictionary(Of String, String) From {
        {"ru", "Публикация на принтер завершена"},
        {"en", "Publish to printer completed"},
        {"zh-tw", "發佈到印表機完成"},
        {"cs", "Publikování na tiskárnu dokončeno"},
        {"de", "Veröffentlichung auf Drucker abgeschlossen"},
        {"fr", "Publication sur imprimante terminée"},
        {"it", "Pubblicazione su stampante completata"},
        {"hi", "प्रिंटर पर प्रकाशन पूरा हुआ"},
        {"pl", "Publikowanie na drukarce zakończone"},
        {"sr", "Objavljivanje na štampaču završeno"},
        {"es", "Publicación en impresora completada"},
        {"tr", "Yazıcıda yayınlama tamamlandı"},
        {"vi", "Xuất bản lên máy in hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieNumeration.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieNumeration As New Dictionary(Of String, String) From {
        {"ru", "Нумерация завершена"},
        {"en", "Numbering completed"},
        {"zh-tw", "編號完成"},
        {"cs", "Číslování dokončeno"},
        {"de", "Nummerierung abgeschlossen"},
        {"fr", "Numérotation terminée"},
        {"it", "Numerazione completata"},
        {"hi", "नंबरिंग पूरी हुई"},
        {"pl", "Numeracja zakończona"},
        {"sr", "Numeracija završena"},
        {"es", "Numeración completada"},
        {"tr", "Numaralandırma tamamlandı"},
        {"vi", "Đánh số hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomleniePereimenovat.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomleniePereimenovat As New Dictionary(Of String, String) From {
        {"ru", "Переименование завершено"},
        {"en", "Renaming completed"},
        {"zh-tw", "重新命名完成"},
        {"cs", "Přejmenování dokončeno"},
        {"de", "Umbenennung abgeschlossen"},
        {"fr", "Renommage terminé"},
        {"it", "Ridenominazione completata"},
        {"hi", "नाम बदलना पूरा हुआ"},
        {"pl", "Zmiana nazwy zakończona"},
        {"sr", "Preimenovanje završeno"},
        {"es", "Cambio de nombre completado"},
        {"tr", "Yeniden adlandırma tamamlandı"},
        {"vi", "Đổi tên hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieSozdatListi.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieSozdatListi As New Dictionary(Of String, String) From {
        {"ru", "Создание листов завершено"},
        {"en", "Sheet creation completed"},
        {"zh-tw", "圖紙建立完成"},
        {"cs", "Vytváření listů dokončeno"},
        {"de", "Blatterstellung abgeschlossen"},
        {"fr", "Création de feuilles terminée"},
        {"it", "Creazione fogli completata"},
        {"hi", "शीट निर्माण पूरा हुआ"},
        {"pl", "Tworzenie arkuszy zakończone"},
        {"sr", "Kreiranje listova završeno"},
        {"es", "Creación de hojas completada"},
        {"tr", "Sayfa oluşturma tamamlandı"},
        {"vi", "Tạo trang hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieSozdatRamki.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieSozdatRamki As New Dictionary(Of String, String) From {
        {"ru", "Создание рамок завершено"},
        {"en", "Frame creation completed"},
        {"zh-tw", "框架建立完成"},
        {"cs", "Vytváření rámečků dokončeno"},
        {"de", "Rahmenerstellung abgeschlossen"},
        {"fr", "Création de cadres terminée"},
        {"it", "Creazione cornici completata"},
        {"hi", "फ्रेम निर्माण पूरा हुआ"},
        {"pl", "Tworzenie ramek zakończone"},
        {"sr", "Kreiranje okvira završeno"},
        {"es", "Creación de marcos completada"},
        {"tr", "Çerçeve oluşturma tamamlandı"},
        {"vi", "Tạo khung hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieSozdatVedomost; the wording differs between languages, but the
    ''' keys follow the same set as every other table.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieSozdatVedomost As New Dictionary(Of String, String) From {
        {"ru", "Создание ведомости завершено"},
        {"en", "Schedule creation completed"},
        {"zh-tw", "清單建立完成"},
        {"cs", "Vytváření výkazu dokončeno"},
        {"de", "Verzeichniserstellung abgeschlossen"},
        {"fr", "Création de nomenclature terminée"},
        {"it", "Creazione elenco completata"},
        {"hi", "सूची निर्माण पूरा हुआ"},
        {"pl", "Tworzenie zestawienia zakończone"},
        {"sr", "Kreiranje evidencije završeno"},
        {"es", "Creación de lista completada"},
        {"tr", "Liste oluşturma tamamlandı"},
        {"vi", "Tạo danh sách hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieExport.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieExport As New Dictionary(Of String, String) From {
        {"ru", "Экспорт завершен"},
        {"en", "Export completed"},
        {"zh-tw", "匯出完成"},
        {"cs", "Export dokončen"},
        {"de", "Export abgeschlossen"},
        {"fr", "Export terminé"},
        {"it", "Esportazione completata"},
        {"hi", "निर्यात पूरा हुआ"},
        {"pl", "Eksport zakończony"},
        {"sr", "Izvoz završen"},
        {"es", "Exportación completada"},
        {"tr", "Dışa aktarma tamamlandı"},
        {"vi", "Xuất hoàn tất"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieViewportOnOff.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieViewportOnOff As New Dictionary(Of String, String) From {
        {"ru", "Видовые экраны обработаны"},
        {"en", "Viewports processed"},
        {"zh-tw", "視埠已處理"},
        {"cs", "Výřezy zpracovány"},
        {"de", "Viewports verarbeitet"},
        {"fr", "Viewports traités"},
        {"it", "Viewport elaborati"},
        {"hi", "व्यूपोर्ट संसाधित किए गए"},
        {"pl", "Viewporty przetworzone"},
        {"sr", "Vjuporti obrađeni"},
        {"es", "Viewports procesados"},
        {"tr", "Görünüm pencereleri işlendi"},
        {"vi", "Viewport đã được xử lý"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieVidelitRamki. Unlike the others, it is worded as an action
    ''' rather than a completion notice.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieVidelitRamki As New Dictionary(Of String, String) From {
    {"ru", "Выделить найденные форматы (рамки)"},
    {"en", "Highlight found formats (frames)"},
    {"zh-tw", "突出顯示找到的格式（框架）"},
    {"cs", "Zvýraznit nalezené formáty (rámečky)"},
    {"de", "Gefundene Formate (Rahmen) hervorheben"},
    {"fr", "Surligner les formats trouvés (cadres)"},
    {"it", "Evidenzia i formati trovati (cornici)"},
    {"hi", "मिले प्रारूपों (फ्रेम) को हाइलाइट करें"},
    {"pl", "Podświetl znalezione formaty (ramki)"},
    {"sr", "Istakni pronađene formate (okvire)"},
    {"es", "Resaltar formatos encontrados (marcos)"},
    {"tr", "Bulunan formatları (çerçeveleri) vurgula"},
    {"vi", "Đánh dấu các định dạng tìm thấy (khung)"}
}
    ''' <summary>
    ''' Caption for Check_UvedomlenieSPSDPoisk.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieSPSDPoisk As New Dictionary(Of String, String) From {
        {"ru", "Поиск СПДС GraphiCS"},
        {"en", "SPDS GraphiCS search"},
        {"zh-tw", "SPDS GraphiCS 搜尋"},
        {"cs", "Hledání SPDS GraphiCS"},
        {"de", "SPDS GraphiCS-Suche"},
        {"fr", "Recherche SPDS GraphiCS"},
        {"it", "Ricerca SPDS GraphiCS"},
        {"hi", "SPDS GraphiCS खोज"},
        {"pl", "Wyszukiwanie SPDS GraphiCS"},
        {"sr", "Pretraga SPDS GraphiCS"},
        {"es", "Búsqueda SPDS GraphiCS"},
        {"tr", "SPDS GraphiCS araması"},
        {"vi", "Tìm kiếm SPDS GraphiCS"}
    }
    ''' <summary>
    ''' Caption for Check_UvedomlenieSPSDPodklusen; its text names a "not connected" state rather
    ''' than a finished task.
    ''' </summary>
    Private Shared ReadOnly CheckUvedomlenieSPSDPodklusen As New Dictionary(Of String, String) From {
    {"ru", "СПДС GraphiCS - НЕ подключен"},
    {"en", "SPDS GraphiCS - NOT connected"},
    {"zh-tw", "SPDS GraphiCS - 未連線"},
    {"cs", "SPDS GraphiCS - NENÍ připojen"},
    {"de", "SPDS GraphiCS - NICHT verbunden"},
    {"fr", "SPDS GraphiCS - PAS connecté"},
    {"it", "SPDS GraphiCS - NON connesso"},
    {"hi", "SPDS GraphiCS - कनेक्टेड नहीं"},
    {"pl", "SPDS GraphiCS - NIE podłączony"},
    {"sr", "SPDS GraphiCS - NIJE povezan"},
    {"es", "SPDS GraphiCS - NO conectado"},
    {"tr", "SPDS GraphiCS - BAĞLI DEĞİL"},
    {"vi", "SPDS GraphiCS - KHÔNG kết nối"}
}

    ''' <summary>
    ''' Sets the window title and each control caption from the tables, one assignment per control,
    ''' with each text chosen by GetTranslation. If ActiveForm is Nothing, it returns at once and
    ''' changes nothing. Because of On Error Resume Next, a runtime error in one assignment does not
    ''' stop the ones after it, so the remaining controls still get their text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrUvedomlenie, LangCode As String)
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' The code is lowercased once here and reused for every lookup. For example, "DE" becomes
        ' "de" and every control gets its German text.
        Dim lang = LangCode.ToLowerInvariant()
        ' Each line below is independent of the others, so their order does not matter; a new
        ' control needs both its own table and its own line here.
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ' The checkbox controls carry the same names as the ParFormNastrUvedomlenie properties,
        ' which keeps each caption, control and setting lined up by name.
        ActiveForm.Check_UvedomlenieCAD.Text = GetTranslation(CheckUvedomlenieCAD, lang)
        ActiveForm.Check_UvedomleniePoiskRamkiEnd.Text = GetTranslation(CheckUvedomleniePoiskRamkiEnd, lang)
        ActiveForm.Check_UvedomleniePrintEnd.Text = GetTranslation(CheckUvedomleniePrintEnd, lang)
        ActiveForm.Check_UvedomleniePublishPDF.Text = GetTranslation(CheckUvedomleniePublishPDF, lang)
        ActiveForm.Check_UvedomleniePublishPrinter.Text = GetTranslation(CheckUvedomleniePublishPrinter, lang)
        ActiveForm.Check_UvedomlenieNumeration.Text = GetTranslation(CheckUvedomlenieNumeration, lang)
        ActiveForm.Check_UvedomleniePereimenovat.Text = GetTranslation(CheckUvedomleniePereimenovat, lang)
        ActiveForm.Check_UvedomlenieSozdatListi.Text = GetTranslation(CheckUvedomlenieSozdatListi, lang)
        ActiveForm.Check_UvedomlenieSozdatRamki.Text = GetTranslation(CheckUvedomlenieSozdatRamki, lang)
        ActiveForm.Check_UvedomlenieSozdatVedomost.Text = GetTranslation(CheckUvedomlenieSozdatVedomost, lang)
        ActiveForm.Check_UvedomlenieExport.Text = GetTranslation(CheckUvedomlenieExport, lang)
        ActiveForm.Check_UvedomlenieViewportOnOff.Text = GetTranslation(CheckUvedomlenieViewportOnOff, lang)
        ActiveForm.Check_UvedomlenieVidelitRamki.Text = GetTranslation(CheckUvedomlenieVidelitRamki, lang)
        ActiveForm.Check_UvedomlenieSPSDPoisk.Text = GetTranslation(CheckUvedomlenieSPSDPoisk, lang)
        ActiveForm.Check_UvedomlenieSPSDPodklusen.Text = GetTranslation(CheckUvedomlenieSPSDPodklusen, lang)
    End Sub

    ''' <summary>
    ''' Returns the text for one caption in a fixed order of preference: the exact code, then "ru",
    ''' then the first value the dictionary enumerates, then an empty string. For example, "fr" on
    ''' ButtonSave gives "Enregistrer", while "ja", which no table holds, gives the Russian
    ''' "Сохранить". Every table in this class has a "ru" key, so for them the last two branches are
    ''' reached only if that entry is removed.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A missing table yields an empty caption instead of an error, so the control shows blank
        ' text.
        If Dictionary Is Nothing Then Return String.Empty
        ' The lookup is exact and case-sensitive, so the caller must pass the already lowercased
        ' code that ApplyLanguage prepares.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' The Count check is needed because First() on an empty collection throws. With it, an
        ' empty table falls through to the empty string below.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        Return String.Empty
    End Function

End Class
