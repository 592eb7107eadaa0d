''' <summary>
''' Localizes the settings window: each shared dictionary maps a lowercase language code to one
''' caption, and ApplyLanguage copies the matching caption into the title or control of the
''' FormTempNastr instance passed to it. ApplyLanguage lowercases the code once and then calls
''' GetTranslation for every table, so all lookups share the same normalized key. GetTranslation
''' falls back from the requested language to Russian, then to any stored value, then to an empty
''' string, so an unknown code still yields readable text. The class keeps no per-instance state;
''' the tables are shared, read-only and built once per process.
''' </summary>
Public Class FormTempNastrLang

#Region "Form"

    ''' <summary>
    ''' Caption for the window title bar. Keys must stay lowercase: ApplyLanguage lowercases the
    ''' incoming code, and these dictionaries are built without a comparer, so lookups are
    ''' case-sensitive and a key such as "zh-TW" would never be found.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Настройки"},
        {"en", "Settings"},
        {"zh-tw", "設定"},
        {"cs", "Nastavení"},
        {"de", "Einstellungen"},
        {"fr", "Paramètres"},
        {"it", "Impostazioni"},
        {"hi", "सेटिंग्स"},
        {"pl", "Ustawienia"},
        {"sr", "Podešavanja"},
        {"es", "Configuración"},
        {"tr", "Ayarlar"},
        {"vi", "Cài đặt"}
    }

#Region "Левый марнус"
    ''' <summary>
    ''' Heading shown above the category list. The trailing " :" is part of each translation rather
    ''' than added in code, so any new language needs it typed into its own string.
    ''' </summary>
    Private Shared ReadOnly TxtKategory As New Dictionary(Of String, String) From {
        {"ru", "Категории :"},
        {"en", "Categories :"},
        {"zh-tw", "分類 :"},
        {"cs", "Kategorie :"},
        {"de", "Kategorien :"},
        {"fr", "Catégories :"},
        {"it", "Categorie :"},
        {"hi", "श्रेणियाँ :"},
        {"pl", "Kategorie :"},
        {"sr", "Kategorije :"},
        {"es", "Categorías :"},
        {"tr", "Kategoriler :"},
        {"vi", "Danh mục :"}
    }
    ''' <summary>
    ''' From here on, each table feeds one strip button. The field name is the control name without
    ''' its underscore (StripButtonObshie goes to StripButton_Obshie). A new button needs both a
    ''' table here and a matching assignment line in ApplyLanguage; a table with no such line is
    ''' never shown.
    ''' </summary>
    Private Shared ReadOnly StripButtonObshie As New Dictionary(Of String, String) From {
        {"ru", "Общие настройки"},
        {"en", "General settings"},
        {"zh-tw", "一般設定"},
        {"cs", "Obecná nastavení"},
        {"de", "Allgemeine Einstellungen"},
        {"fr", "Paramètres généraux"},
        {"it", "Impostazioni generali"},
        {"hi", "सामान्य सेटिंग्स"},
        {"pl", "Ustawienia ogólne"},
        {"sr", "Opšta podešavanja"},
        {"es", "Configuración general"},
        {"tr", "Genel ayarlar"},
        {"vi", "Cài đặt chung"}
    }
    ''' <summary>
    ''' Only the PDF label is shared across languages here; the verb changes per language and is
    ''' kept separate from the print-to-PDF caption below.
    ''' </summary>
    Private Shared ReadOnly StripButtonPrintPUBLISH As New Dictionary(Of String, String) From {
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
    ''' <summary>
    ''' Differs from the publish caption only in its verb, so when editing, keep the two pairs
    ''' distinct in every language or the buttons become hard to tell apart.
    ''' </summary>
    Private Shared ReadOnly StripButtonPrintPDF As New Dictionary(Of String, String) From {
        {"ru", "Печать в PDF"},
        {"en", "Print to PDF"},
        {"zh-tw", "列印為 PDF"},
        {"cs", "Tisk do PDF"},
        {"de", "Als PDF drucken"},
        {"fr", "Imprimer en PDF"},
        {"it", "Stampa in PDF"},
        {"hi", "PDF में प्रिंट करें"},
        {"pl", "Drukuj do PDF"},
        {"sr", "Štampaj u PDF"},
        {"es", "Imprimir en PDF"},
        {"tr", "PDF'ye yazdır"},
        {"vi", "In sang PDF"}
    }
    Private Shared ReadOnly StripButtonOptionPrint As New Dictionary(Of String, String) From {
        {"ru", "Настройки печати"},
        {"en", "Print settings"},
        {"zh-tw", "列印設定"},
        {"cs", "Nastavení tisku"},
        {"de", "Druckeinstellungen"},
        {"fr", "Paramètres d'impression"},
        {"it", "Impostazioni di stampa"},
        {"hi", "प्रिंट सेटिंग्स"},
        {"pl", "Ustawienia drukowania"},
        {"sr", "Podešavanja štampanja"},
        {"es", "Configuración de impresión"},
        {"tr", "Yazdırma ayarları"},
        {"vi", "Cài đặt in"}
    }
    ''' <summary>
    ''' The parenthesised word explains "formats" as drawing frames; translations keep that
    ''' bracketed gloss so the meaning survives in languages where "format" is ambiguous.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskFormat As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов (рамок)"},
        {"en", "Search formats (frames)"},
        {"zh-tw", "搜尋格式（框架）"},
        {"cs", "Hledání formátů (rámečků)"},
        {"de", "Formate suchen (Rahmen)"},
        {"fr", "Rechercher des formats (cadres)"},
        {"it", "Cerca formati (cornici)"},
        {"hi", "प्रारूप खोजें (फ्रेम)"},
        {"pl", "Szukaj formatów (ramek)"},
        {"sr", "Pretraga formata (okvira)"},
        {"es", "Buscar formatos (marcos)"},
        {"tr", "Formatları ara (çerçeveler)"},
        {"vi", "Tìm kiếm định dạng (khung)"}
    }
    ''' <summary>
    ''' "SPDS GraphiCS" is kept unchanged in every language because it names a product; only the
    ''' surrounding words are translated.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskSPDS As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов СПДС GraphiCS"},
        {"en", "Search SPDS GraphiCS formats"},
        {"zh-tw", "搜尋 SPDS GraphiCS 格式"},
        {"cs", "Hledání formátů SPDS GraphiCS"},
        {"de", "SPDS GraphiCS-Formate suchen"},
        {"fr", "Rechercher des formats SPDS GraphiCS"},
        {"it", "Cerca formati SPDS GraphiCS"},
        {"hi", "SPDS GraphiCS प्रारूप खोजें"},
        {"pl", "Szukaj formatów SPDS GraphiCS"},
        {"sr", "Pretraga SPDS GraphiCS formata"},
        {"es", "Buscar formatos SPDS GraphiCS"},
        {"tr", "SPDS GraphiCS formatlarını ara"},
        {"vi", "Tìm kiếm định dạng SPDS GraphiCS"}
    }
    ''' <summary>
    ''' REVERSFORMAT is left untranslated in every entry, like the SPDS name above, since it is an
    ''' identifier rather than a word.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskREVERSFORMAT As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов REVERSFORMAT"},
        {"en", "Search REVERSFORMAT formats"},
        {"zh-tw", "搜尋 REVERSFORMAT 格式"},
        {"cs", "Hledání formátů REVERSFORMAT"},
        {"de", "REVERSFORMAT-Formate suchen"},
        {"fr", "Rechercher des formats REVERSFORMAT"},
        {"it", "Cerca formati REVERSFORMAT"},
        {"hi", "REVERSFORMAT प्रारूप खोजें"},
        {"pl", "Szukaj formatów REVERSFORMAT"},
        {"sr", "Pretraga REVERSFORMAT formata"},
        {"es", "Buscar formatos REVERSFORMAT"},
        {"tr", "REVERSFORMAT formatlarını ara"},
        {"vi", "Tìm kiếm định dạng REVERSFORMAT"}
    }
    Private Shared ReadOnly StripButtonOtrezkiVRamki As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов из Отрезков"},
        {"en", "Search formats from Segments"},
        {"zh-tw", "從線段搜尋格式"},
        {"cs", "Hledání formátů z Úseček"},
        {"de", "Formate aus Segmenten suchen"},
        {"fr", "Rechercher des formats à partir de Segments"},
        {"it", "Cerca formati da Segmenti"},
        {"hi", "सेगमेंट से प्रारूप खोजें"},
        {"pl", "Szukaj formatów z Odcinków"},
        {"sr", "Pretraga formata iz Segmenata"},
        {"es", "Buscar formatos desde Segmentos"},
        {"tr", "Segmentlerden formatları ara"},
        {"vi", "Tìm kiếm định dạng từ Đoạn thẳng"}
    }
    ''' <summary>
    ''' Parent caption for the stamp-search group; the entries that follow name the individual stamp
    ''' variants searched under it.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskStamp As New Dictionary(Of String, String) From {
        {"ru", "Поиск штампа"},
        {"en", "Search stamp"},
        {"zh-tw", "搜尋圖章"},
        {"cs", "Hledání razítka"},
        {"de", "Stempel suchen"},
        {"fr", "Rechercher un tampon"},
        {"it", "Cerca timbro"},
        {"hi", "स्टैंप खोजें"},
        {"pl", "Szukaj pieczątki"},
        {"sr", "Pretraga pečata"},
        {"es", "Buscar sello"},
        {"tr", "Damga ara"},
        {"vi", "Tìm kiếm tem"}
    }
    Private Shared ReadOnly StripButtonPoiskStampBlockAtribut As New Dictionary(Of String, String) From {
        {"ru", "В штампе блока с атрибутами"},
        {"en", "In block stamp with attributes"},
        {"zh-tw", "在帶有屬性的圖塊圖章中"},
        {"cs", "V razítku bloku s atributy"},
        {"de", "Im Block-Stempel mit Attributen"},
        {"fr", "Dans le tampon de bloc avec attributs"},
        {"it", "Nel timbro del blocco con attributi"},
        {"hi", "विशेषताओं वाले ब्लॉक स्टैंप में"},
        {"pl", "W pieczątce bloku z atrybutami"},
        {"sr", "U pečatu bloka sa atributima"},
        {"es", "En el sello de bloque con atributos"},
        {"tr", "Öznitelikli blok damgasında"},
        {"vi", "Trong tem khối có thuộc tính"}
    }
    Private Shared ReadOnly StripButtonPoiskStampTitul As New Dictionary(Of String, String) From {
        {"ru", "В штампе Титульный лист"},
        {"en", "In Title page stamp"},
        {"zh-tw", "在標題頁圖章中"},
        {"cs", "V razítku Titulní list"},
        {"de", "Im Titelblatt-Stempel"},
        {"fr", "Dans le tampon de la page de titre"},
        {"it", "Nel timbro della pagina del titolo"},
        {"hi", "शीर्षक पृष्ठ स्टैंप में"},
        {"pl", "W pieczątce strony tytułowej"},
        {"sr", "U pečatu Naslovne strane"},
        {"es", "En el sello de la página de título"},
        {"tr", "Başlık sayfası damgasında"},
        {"vi", "Trong tem trang tiêu đề"}
    }
    ''' <summary>
    ''' The form numbers 3, 5 and 6 in this and the next two tables stay as digits in every
    ''' language, so only the surrounding wording changes per translation.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskStampF3 As New Dictionary(Of String, String) From {
        {"ru", "В штампе первый лист Форма 3"},
        {"en", "In first sheet stamp Form 3"},
        {"zh-tw", "在第一頁圖章表格 3 中"},
        {"cs", "V razítku první list Forma 3"},
        {"de", "Im Erstblatt-Stempel Formular 3"},
        {"fr", "Dans le tampon de la première feuille Formulaire 3"},
        {"it", "Nel timbro del primo foglio Modulo 3"},
        {"hi", "पहली शीट स्टैंप फॉर्म 3 में"},
        {"pl", "W pieczątce pierwszego arkusza Formularz 3"},
        {"sr", "U pečatu prvi list Obrazac 3"},
        {"es", "En el sello de la primera hoja Formulario 3"},
        {"tr", "İlk sayfa damgası Form 3'te"},
        {"vi", "Trong tem trang đầu tiên Mẫu 3"}
    }
    Private Shared ReadOnly StripButtonPoiskStampF5 As New Dictionary(Of String, String) From {
        {"ru", "В штампе первый лист Форма 5"},
        {"en", "In first sheet stamp Form 5"},
        {"zh-tw", "在第一頁圖章表格 5 中"},
        {"cs", "V razítku první list Forma 5"},
        {"de", "Im Erstblatt-Stempel Formular 5"},
        {"fr", "Dans le tampon de la première feuille Formulaire 5"},
        {"it", "Nel timbro del primo foglio Modulo 5"},
        {"hi", "पहली शीट स्टैंप फॉर्म 5 में"},
        {"pl", "W pieczątce pierwszego arkusza Formularz 5"},
        {"sr", "U pečatu prvi list Obrazac 5"},
        {"es", "En el sello de la primera hoja Formulario 5"},
        {"tr", "İlk sayfa damgası Form 5'te"},
        {"vi", "Trong tem trang đầu tiên Mẫu 5"}
    }
    Private Shared ReadOnly StripButtonPoiskStampF6 As New Dictionary(Of String, String) From {
        {"ru", "В штампе последующий лист Форма 6"},
        {"en", "In subsequent sheet stamp Form 6"},
        {"zh-tw", "在後續頁圖章表格 6 中"},
        {"cs", "V razítku následující list Forma 6"},
        {"de", "Im Folgestempel Formular 6"},
        {"fr", "Dans le tampon de la feuille suivante Formulaire 6"},
        {"it", "Nel timbro del foglio successivo Modulo 6"},
        {"hi", "बाद की शीट स्टैंप फॉर्म 6 में"},
        {"pl", "W pieczątce kolejnego arkusza Formularz 6"},
        {"sr", "U pečatu naredni list Obrazac 6"},
        {"es", "En el sello de la hoja siguiente Formulario 6"},
        {"tr", "Sonraki sayfa damgası Form 6'da"},
        {"vi", "Trong tem trang tiếp theo Mẫu 6"}
    }
    ''' <summary>
    ''' The two custom-stamp tables differ only in their trailing digit, which is what tells the two
    ''' buttons apart on screen.
    ''' </summary>
    Private Shared ReadOnly StripButtonPoiskStampUser1 As New Dictionary(Of String, String) From {
        {"ru", "В штампе Пользовательский 1"},
        {"en", "In Custom stamp 1"},
        {"zh-tw", "在自訂圖章 1 中"},
        {"cs", "V uživatelském razítku 1"},
        {"de", "Im benutzerdefinierten Stempel 1"},
        {"fr", "Dans le tampon personnalisé 1"},
        {"it", "Nel timbro personalizzato 1"},
        {"hi", "कस्टम स्टैंप 1 में"},
        {"pl", "W pieczątce niestandardowej 1"},
        {"sr", "U korisničkom pečatu 1"},
        {"es", "En el sello personalizado 1"},
        {"tr", "Özel damga 1'de"},
        {"vi", "Trong tem tùy chỉnh 1"}
    }
    Private Shared ReadOnly StripButtonPoiskStampUser2 As New Dictionary(Of String, String) From {
        {"ru", "В штампе Пользовательский 2"},
        {"en", "In Custom stamp 2"},
        {"zh-tw", "在自訂圖章 2 中"},
        {"cs", "V uživatelském razítku 2"},
        {"de", "Im benutzerdefinierten Stempel 2"},
        {"fr", "Dans le tampon personnalisé 2"},
        {"it", "Nel timbro personalizzato 2"},
        {"hi", "कस्टम स्टैंप 2 में"},
        {"pl", "W pieczątce niestandardowej 2"},
        {"sr", "U korisničkom pečatu 2"},
        {"es", "En el sello personalizado 2"},
        {"tr", "Özel damga 2'de"},
        {"vi", "Trong tem tùy chỉnh 2"}
    }
    Private Shared ReadOnly StripButtonPoiskStampTabl As New Dictionary(Of String, String) From {
        {"ru", "В штампе созданным Таблицей"},
        {"en", "In stamp created by Table"},
        {"zh-tw", "在由表格建立的圖章中"},
        {"cs", "V razítku vytvořeném Tabulkou"},
        {"de", "Im Stempel erstellt durch Tabelle"},
        {"fr", "Dans le tampon créé par Tableau"},
        {"it", "Nel timbro creato da Tabella"},
        {"hi", "तालिका द्वारा बनाए गए स्टैंप में"},
        {"pl", "W pieczątce utworzonej przez Tabelę"},
        {"sr", "U pečatu kreiranom Tabelom"},
        {"es", "En el sello creado por Tabla"},
        {"tr", "Tablo tarafından oluşturulan damgada"},
        {"vi", "Trong tem được tạo bởi Bảng"}
    }
#End Region

#Region "Центральный марнус"
    ''' <summary>
    ''' Captions for the central group of buttons start here; they follow the same
    ''' one-table-per-control pattern as the left group.
    ''' </summary>
    Private Shared ReadOnly StripButtonAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "АвтоПечать"},
        {"en", "AutoPrint"},
        {"zh-tw", "自動列印"},
        {"cs", "AutoTisk"},
        {"de", "AutoDruck"},
        {"fr", "AutoImpression"},
        {"it", "AutoStampa"},
        {"hi", "ऑटोप्रिंट"},
        {"pl", "AutoDruk"},
        {"sr", "AutoŠtampanje"},
        {"es", "AutoImpresión"},
        {"tr", "OtomatikYazdır"},
        {"vi", "Tự động in"}
    }
    Private Shared ReadOnly StripButtonExportNastroek As New Dictionary(Of String, String) From {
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
    Private Shared ReadOnly StripButtonLogPrint As New Dictionary(Of String, String) From {
        {"ru", "Отчет печати"},
        {"en", "Print report"},
        {"zh-tw", "列印報告"},
        {"cs", "Tisková zpráva"},
        {"de", "Druckbericht"},
        {"fr", "Rapport d'impression"},
        {"it", "Rapporto di stampa"},
        {"hi", "प्रिंट रिपोर्ट"},
        {"pl", "Raport drukowania"},
        {"sr", "Izveštaj o štampanju"},
        {"es", "Informe de impresión"},
        {"tr", "Yazdırma raporu"},
        {"vi", "Báo cáo in"}
    }
#End Region

#Region "Правый марнус"
    ''' <summary>
    ''' Captions for the right-hand group start here.
    ''' </summary>
    Private Shared ReadOnly StripButtonUvedomlenie As New Dictionary(Of String, String) From {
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
    Private Shared ReadOnly StripButtonLicense As New Dictionary(Of String, String) From {
        {"ru", "Лицензия"},
        {"en", "License"},
        {"zh-tw", "授權"},
        {"cs", "Licence"},
        {"de", "Lizenz"},
        {"fr", "Licence"},
        {"it", "Licenza"},
        {"hi", "लाइसेंस"},
        {"pl", "Licencja"},
        {"sr", "Licenca"},
        {"es", "Licencia"},
        {"tr", "Lisans"},
        {"vi", "Giấy phép"}
    }
    Private Shared ReadOnly StripButtonProgramm As New Dictionary(Of String, String) From {
        {"ru", "Настройки программы"},
        {"en", "Program settings"},
        {"zh-tw", "程式設定"},
        {"cs", "Nastavení programu"},
        {"de", "Programmeinstellungen"},
        {"fr", "Paramètres du programme"},
        {"it", "Impostazioni del programma"},
        {"hi", "प्रोग्राम सेटिंग्स"},
        {"pl", "Ustawienia programu"},
        {"sr", "Podešavanja programa"},
        {"es", "Configuración del programa"},
        {"tr", "Program ayarları"},
        {"vi", "Cài đặt chương trình"}
    }

#End Region

#End Region

#Region "Apply translation"
    ''' <summary>
    ''' Writes every localized caption onto the given form. Call it after the form's controls exist;
    ''' each call overwrites all captions, so calling it again with another code switches the
    ''' language in place. Example: LangCode "DE" becomes "de", and every lookup returns the German
    ''' entry.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastr, ByVal LangCode As String)
        ' With this in effect, a failure on one assignment skips only that statement, so the
        ' remaining controls are still translated rather than the whole call aborting.
        On Error Resume Next

        ' Without a form there is nothing to update, so the method returns before touching
        ' LangCode.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing lets mixed-case codes match the lowercase keys: "zh-TW" becomes "zh-tw". If
        ' LangCode is Nothing, this call fails, the error is skipped and Lang stays Nothing;
        ' GetTranslation then treats it as missing and returns the Russian text.
        Dim Lang As String = LangCode.ToLowerInvariant()

#Region "Form"
        ' Title goes first; every later line follows the same form: one control, its own table,
        ' the same Lang.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)

#Region "Левый марнус"
        ' Left-group assignments run in the same order as the tables are declared above, which
        ' makes a missing or mismatched pair easy to spot.
        ActiveForm.TXT_Kategory.Text = GetTranslation(TxtKategory, Lang)
        ActiveForm.StripButton_Obshie.Text = GetTranslation(StripButtonObshie, Lang)
        ActiveForm.StripButton_PrintPUBLISH.Text = GetTranslation(StripButtonPrintPUBLISH, Lang)
        ActiveForm.StripButton_PrintPDF.Text = GetTranslation(StripButtonPrintPDF, Lang)
        ActiveForm.StripButton_OptionPrint.Text = GetTranslation(StripButtonOptionPrint, Lang)
        ActiveForm.StripButton_PoiskFormat.Text = GetTranslation(StripButtonPoiskFormat, Lang)
        ActiveForm.StripButton_PoiskSPDS.Text = GetTranslation(StripButtonPoiskSPDS, Lang)
        ActiveForm.StripButton_PoiskREVERSFORMAT.Text = GetTranslation(StripButtonPoiskREVERSFORMAT, Lang)
        ActiveForm.StripButton_OtrezkiVRamki.Text = GetTranslation(StripButtonOtrezkiVRamki, Lang)
        ActiveForm.StripButton_PoiskStamp.Text = GetTranslation(StripButtonPoiskStamp, Lang)
        ActiveForm.StripButton_PoiskStampBlockAtribut.Text = GetTranslation(StripButtonPoiskStampBlockAtribut, Lang)
        ActiveForm.StripButton_PoiskStampTitul.Text = GetTranslation(StripButtonPoiskStampTitul, Lang)
        ActiveForm.StripButton_PoiskStampF3.Text = GetTranslation(StripButtonPoiskStampF3, Lang)
        ActiveForm.StripButton_PoiskStampF5.Text = GetTranslation(StripButtonPoiskStampF5, Lang)
        ActiveForm.StripButton_PoiskStampF6.Text = GetTranslation(StripButtonPoiskStampF6, Lang)
        ActiveForm.StripButton_PoiskStampUser1.Text = GetTranslation(StripButtonPoiskStampUser1, Lang)
        ActiveForm.StripButton_PoiskStampUser2.Text = GetTranslation(StripButtonPoiskStampUser2, Lang)
        ActiveForm.StripButton_PoiskStampTabl.Text = GetTranslation(StripButtonPoiskStampTabl, Lang)
#End Region

#Region "Центральный марнус"
        ' Central-group buttons use the same lookup; each line is independent, so their order does
        ' not affect the result.
        ActiveForm.StripButton_AutoFolderPrint.Text = GetTranslation(StripButtonAutoFolderPrint, Lang)
        ActiveForm.StripButton_ExportNastroek.Text = GetTranslation(StripButtonExportNastroek, Lang)
        ActiveForm.StripButton_LogPrint.Text = GetTranslation(StripButtonLogPrint, Lang)
#End Region

#Region "Правый марнус"
        ' Right-group buttons complete the set. No refresh call follows, and the method simply
        ' ends after the last assignment.
        ActiveForm.StripButton_Uvedomlenie.Text = GetTranslation(StripButtonUvedomlenie, Lang)
        ActiveForm.StripButton_License.Text = GetTranslation(StripButtonLicense, Lang)
        ActiveForm.StripButton_Programm.Text = GetTranslation(StripButtonProgramm, Lang)
#End Region

#End Region
    End Sub

    ''' <summary>
    ''' Picks one string from a language table through a fixed fallback chain: the exact code, then
    ''' "ru", then the first value enumerated, then an empty string. Example: code "ja" is not a
    ''' key, so the Russian entry is returned. Every table in this class has a "ru" entry, so for
    ''' them the chain stops at the first or second step.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' An error inside the lookup moves on to the next statement instead of reaching the
        ' caller; ApplyLanguage then just assigns whatever comes back.
        On Error Resume Next

        ' A missing table yields empty text rather than an error, so the control ends up blank.
        If Dictionary Is Nothing Then Return String.Empty

        ' The IsNot Nothing test comes first because ContainsKey throws on a Nothing key; a
        ' Nothing code skips to the Russian fallback.
        If LangCode IsNot Nothing AndAlso Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' Used only by a table that has other languages but no "ru" key; it returns whichever
            ' value the dictionary enumerates first.
            Return Dictionary.Values.First()
        End If

        ' Reached only when the table is empty, leaving the caption blank.
        Return String.Empty
    End Function
#End Region

End Class
