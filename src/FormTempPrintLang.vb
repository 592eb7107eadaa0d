''' <summary>
''' Holds one Dictionary per caption or tooltip, keyed by lowercase language code, plus a single
''' Shared entry point; nothing here needs an instance. The tables are built once, on first use of
''' the type, and are shared by every FormTempPrint the method is called with.
''' </summary>
Public Class FormTempPrintLang

    ' Словари перевода для основного окна
    Private Shared ReadOnly MnuTemplate As New Dictionary(Of String, String) From {
        {"ru", "Шаблоны"}, {"en", "Templates"}, {"zh-tw", "範本"}, {"cs", "Šablony"}, {"de", "Vorlagen"}, {"fr", "Modèles"}, {"it", "Modelli"},
        {"hi", "टेम्पलेट"}, {"pl", "Szablony"}, {"sr", "Šabloni"}, {"es", "Plantillas"}, {"tr", "Şablonlar"}, {"vi", "Mẫu"}
    }
    ''' <summary>
    ''' Mnu_Option.Text is filled from this table. A Dictionary(Of String, String) built without a
    ''' comparer compares String keys case-sensitively, so "EN" or "De" would miss every entry here.
    ''' ApplyLanguage lowercases the code once before any lookup, and each table depends on that
    ''' step to find its key.
    ''' </summary>
    Private Shared ReadOnly MnuOption As New Dictionary(Of String, String) From {
        {"ru", "Настройки"}, {"en", "Settings"}, {"zh-tw", "設定"}, {"cs", "Nastavení"}, {"de", "Einstellungen"}, {"fr", "Paramètres"}, {"it", "Impostazioni"},
        {"hi", "सेटिंग्स"}, {"pl", "Ustawienia"}, {"sr", "Podešavanja"}, {"es", "Configuración"}, {"tr", "Ayarlar"}, {"vi", "Cài đặt"}
    }
    ''' <summary>
    ''' Each {key, value} pair in a From block becomes an Add call while the Shared fields are being
    ''' initialized. A key repeated inside one table, such as a second "de", makes that Add throw
    ''' during initialization, so a language code may appear at most once per table.
    ''' </summary>
    Private Shared ReadOnly MnuInstruments As New Dictionary(Of String, String) From {
        {"ru", "Инструменты"}, {"en", "Instruments"}, {"zh-tw", "工具"}, {"cs", "Nástroje"}, {"de", "Werkzeuge"}, {"fr", "Outils"}, {"it", "Strumenti"},
        {"hi", "उपकरण"}, {"pl", "Narzędzia"}, {"sr", "Alati"}, {"es", "Herramientas"}, {"tr", "Araçlar"}, {"vi", "Công cụ"}
    }
    ''' <summary>
    ''' Mnu_Vedomost takes its caption from here. Traced: "DE" lowercases to "de" and returns
    ''' "Verzeichnis". "de-AT" lowercases to "de-at", which is not a key, so GetTranslation returns
    ''' the "ru" entry "Ведомость" instead of the German word.
    ''' </summary>
    Private Shared ReadOnly MnuVedomost As New Dictionary(Of String, String) From {
        {"ru", "Ведомость"}, {"en", "Schedule"}, {"zh-tw", "清單"}, {"cs", "Výkaz"}, {"de", "Verzeichnis"}, {"fr", "Nomenclature"}, {"it", "Elenco"},
        {"hi", "सूची"}, {"pl", "Zestawienie"}, {"sr", "Evidencija"}, {"es", "Lista"}, {"tr", "Liste"}, {"vi", "Danh sách"}
    }
    ''' <summary>
    ''' Only Mnu_Numeration reads this table. The numbering button gets ButtonNumerationTT as a
    ''' tooltip instead, so the short menu word and the longer tooltip sentence are edited
    ''' separately and can come to differ without any error.
    ''' </summary>
    Private Shared ReadOnly MnuNumeration As New Dictionary(Of String, String) From {
        {"ru", "Нумерация"}, {"en", "Numbering"}, {"zh-tw", "編號"}, {"cs", "Číslování"}, {"de", "Nummerierung"}, {"fr", "Numérotation"}, {"it", "Numerazione"},
        {"hi", "नंबरिंग"}, {"pl", "Numeracja"}, {"sr", "Numeracija"}, {"es", "Numeración"}, {"tr", "Numaralandırma"}, {"vi", "Đánh số"}
    }
    ''' <summary>
    ''' Mnu_Atribut's caption. The verb form used for Button_Atribut's tooltip lives in
    ''' ButtonAtributTT, so rewording an entry here leaves the button's hover text as it was.
    ''' </summary>
    Private Shared ReadOnly MnuAtribut As New Dictionary(Of String, String) From {
        {"ru", "Атрибут"}, {"en", "Attribute"}, {"zh-tw", "屬性"}, {"cs", "Atribut"}, {"de", "Attribut"}, {"fr", "Attribut"}, {"it", "Attributo"},
        {"hi", "विशेषता"}, {"pl", "Atrybut"}, {"sr", "Atribut"}, {"es", "Atributo"}, {"tr", "Öznitelik"}, {"vi", "Thuộc tính"}
    }
    ''' <summary>
    ''' Feeds Mnu_PasteText.Text. For "zh-tw", "hi", "tr" and "vi" the string equals the one in
    ''' ButtonPasteTextTT, while the other languages use a singular here and a plural there. The
    ''' tables are looked up independently, so matching them means editing both.
    ''' </summary>
    Private Shared ReadOnly MnuPasteText As New Dictionary(Of String, String) From {
        {"ru", "Вставить текст"}, {"en", "Insert text"}, {"zh-tw", "插入文字"}, {"cs", "Vložit text"}, {"de", "Text einfügen"}, {"fr", "Insérer du texte"}, {"it", "Inserisci testo"},
        {"hi", "टेक्स्ट डालें"}, {"pl", "Wstaw tekst"}, {"sr", "Ubaci tekst"}, {"es", "Insertar texto"}, {"tr", "Metin ekle"}, {"vi", "Chèn văn bản"}
    }
    ''' <summary>
    ''' Mnu_LineToFormat's caption. The thirteen pairs are spread over three source lines, but the
    ''' initializer reads the From block as one list, so the line breaks change neither the keys nor
    ''' the values.
    ''' </summary>
    Private Shared ReadOnly MnuLineToFormat As New Dictionary(Of String, String) From {
        {"ru", "Отрезки в рамки"}, {"en", "Segments to frames"}, {"zh-tw", "線段轉框架"}, {"cs", "Úsečky do rámečků"}, {"de", "Segmente in Rahmen"}, {"fr", "Segments en cadres"},
        {"it", "Segmenti in cornici"}, {"hi", "सेगमेंट को फ्रेम में"}, {"pl", "Odcinki do ramek"}, {"sr", "Segmenti u okvire"}, {"es", "Segmentos a marcos"},
        {"tr", "Segmentleri çerçevelere"}, {"vi", "Đoạn thẳng thành khung"}
    }
    ''' <summary>
    ''' Mnu_RenameTab's caption. Traced for Chinese codes: "zh-TW" lowercases to "zh-tw" and returns
    ''' "重新命名頁籤", while "zh" or "zh-cn" have no key and show "Переименовать вкладки" from the "ru"
    ''' entry.
    ''' </summary>
    Private Shared ReadOnly MnuRenameTab As New Dictionary(Of String, String) From {
        {"ru", "Переименовать вкладки"}, {"en", "Rename tabs"}, {"zh-tw", "重新命名頁籤"}, {"cs", "Přejmenovat karty"}, {"de", "Registerkarten umbenennen"}, {"fr", "Renommer les onglets"},
        {"it", "Rinomina schede"}, {"hi", "टैब का नाम बदलें"}, {"pl", "Zmień nazwy kart"}, {"sr", "Preimenuj kartice"}, {"es", "Renombrar pestañas"},
        {"tr", "Sekmeleri yeniden adlandır"}, {"vi", "Đổi tên tab"}
    }
    ''' <summary>
    ''' Mnu_CheckNomer's caption. The "№" sign is an ordinary character in a .NET String and reaches
    ''' the menu item unchanged. The full sentence about duplicate sheet and page numbers is in
    ''' ButtonCheckNomerTT and is shown only as a tooltip.
    ''' </summary>
    Private Shared ReadOnly MnuCheckNomer As New Dictionary(Of String, String) From {
        {"ru", "Проверка №"}, {"en", "Check №"}, {"zh-tw", "檢查編號"}, {"cs", "Kontrola č."}, {"de", "Prüfung Nr."}, {"fr", "Vérification N°"}, {"it", "Controllo N°"},
        {"hi", "जाँच करें №"}, {"pl", "Sprawdź nr"}, {"sr", "Provera br."}, {"es", "Verificar N°"}, {"tr", "№ kontrol et"}, {"vi", "Kiểm tra số"}
    }
    ''' <summary>
    ''' Mnu_Commands' caption. As with any table passed to GetTranslation, a language without its
    ''' own key here shows "Команды" on this item even when neighbouring items are already in that
    ''' language, because each control falls back on its own.
    ''' </summary>
    Private Shared ReadOnly MnuCommands As New Dictionary(Of String, String) From {
        {"ru", "Команды"}, {"en", "Commands"}, {"zh-tw", "命令"}, {"cs", "Příkazy"}, {"de", "Befehle"}, {"fr", "Commandes"}, {"it", "Comandi"},
        {"hi", "कमांड"}, {"pl", "Polecenia"}, {"sr", "Komande"}, {"es", "Comandos"}, {"tr", "Komutlar"}, {"vi", "Lệnh"}
    }
    ''' <summary>
    ''' Mnu_OpenListFormat's caption. ButtonOpenSpisokFileTT repeats these strings for a tooltip and
    ''' is looked up by its own statement in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly MnuOpenListFormat As New Dictionary(Of String, String) From {
        {"ru", "Открыть список форматов"}, {"en", "Open formats list"}, {"zh-tw", "開啟格式清單"}, {"cs", "Otevřít seznam formátů"}, {"de", "Formatliste öffnen"},
        {"fr", "Ouvrir la liste des formats"}, {"it", "Apri elenco formati"}, {"hi", "प्रारूप सूची खोलें"}, {"pl", "Otwórz listę formatów"},
        {"sr", "Otvori listu formata"}, {"es", "Abrir lista de formatos"}, {"tr", "Format listesini aç"}, {"vi", "Mở danh sách định dạng"}
    }
    ''' <summary>
    ''' Mnu_SaveListFormat's caption. A new language needs a key both here and in
    ''' ButtonSaveSpisokFileTT; otherwise the menu item and the save button's tooltip end up in
    ''' different languages.
    ''' </summary>
    Private Shared ReadOnly MnuSaveListFormat As New Dictionary(Of String, String) From {
        {"ru", "Сохранить список форматов"}, {"en", "Save formats list"}, {"zh-tw", "儲存格式清單"}, {"cs", "Uložit seznam formátů"}, {"de", "Formatliste speichern"},
        {"fr", "Enregistrer la liste des formats"}, {"it", "Salva elenco formati"}, {"hi", "प्रारूप सूची सहेजें"}, {"pl", "Zapisz listę formatów"},
        {"sr", "Sačuvaj listu formata"}, {"es", "Guardar lista de formatos"}, {"tr", "Format listesini kaydet"}, {"vi", "Lưu danh sách định dạng"}
    }
    ''' <summary>
    ''' Mnu_SelWindow's caption. Its twin ButtonVibratNaitiFormati is not a tooltip table: it is
    ''' assigned to a button's Text, so both the menu item and that button show this wording as a
    ''' visible caption.
    ''' </summary>
    Private Shared ReadOnly MnuSelWindow As New Dictionary(Of String, String) From {
        {"ru", "Выбрать рамкой"}, {"en", "Select by frame"}, {"zh-tw", "按框架選擇"}, {"cs", "Vybrat rámečkem"}, {"de", "Mit Rahmen auswählen"}, {"fr", "Sélectionner par cadre"},
        {"it", "Seleziona per cornice"}, {"hi", "फ्रेम द्वारा चुनें"}, {"pl", "Wybierz ramką"}, {"sr", "Izaberi okvirom"}, {"es", "Seleccionar por marco"},
        {"tr", "Çerçeve ile seç"}, {"vi", "Chọn bằng khung"}
    }
    ''' <summary>
    ''' Mnu_SelAll's caption. Traced: "fr" gives "Trouver tous les formats", while an empty code ""
    ''' is not a key and gives "Найти все форматы". The same strings are repeated in
    ''' ButtonNaitiFormati for Button_NaitiFormati.
    ''' </summary>
    Private Shared ReadOnly MnuSelAll As New Dictionary(Of String, String) From {
        {"ru", "Найти все форматы"}, {"en", "Find all formats"}, {"zh-tw", "尋找所有格式"}, {"cs", "Najít všechny formáty"}, {"de", "Alle Formate finden"}, {"fr", "Trouver tous les formats"},
        {"it", "Trova tutti i formati"}, {"hi", "सभी प्रारूप खोजें"}, {"pl", "Znajdź wszystkie formaty"}, {"sr", "Pronađi sve formate"},
        {"es", "Encontrar todos los formatos"}, {"tr", "Tüm formatları bul"}, {"vi", "Tìm tất cả định dạng"}
    }
    ''' <summary>
    ''' Mnu_Print's caption. ButtonPrint holds the same words for Button_Print, and the two lookups
    ''' are separate statements in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly MnuPrint As New Dictionary(Of String, String) From {
        {"ru", "Печать"}, {"en", "Print"}, {"zh-tw", "列印"}, {"cs", "Tisk"}, {"de", "Drucken"}, {"fr", "Imprimer"}, {"it", "Stampa"},
        {"hi", "प्रिंट करें"}, {"pl", "Drukuj"}, {"sr", "Štampaj"}, {"es", "Imprimir"}, {"tr", "Yazdır"}, {"vi", "In"}
    }
    ''' <summary>
    ''' Mnu_PublishPrinter's caption. ButtonPublishPrinter repeats it and is read for
    ''' Button_PublishPrinter's Text further down in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly MnuPublishPrinter As New Dictionary(Of String, String) From {
        {"ru", "Публикация на принтер"}, {"en", "Publish to printer"}, {"zh-tw", "發佈到印表機"}, {"cs", "Publikovat na tiskárnu"}, {"de", "Auf Drucker veröffentlichen"},
        {"fr", "Publier sur l'imprimante"}, {"it", "Pubblica su stampante"}, {"hi", "प्रिंटर पर प्रकाशित करें"}, {"pl", "Publikuj na drukarce"},
        {"sr", "Objavi na štampaču"}, {"es", "Publicar en impresora"}, {"tr", "Yazıcıda yayınla"}, {"vi", "Xuất bản lên máy in"}
    }
    ''' <summary>
    ''' Mnu_PublishPDF's caption. "PDF" stays in Latin letters in each of the thirteen entries,
    ''' "ru", "zh-tw" and "hi" included. ButtonPUBLISH repeats the strings for Button_PUBLISH.
    ''' </summary>
    Private Shared ReadOnly MnuPublishPDF As New Dictionary(Of String, String) From {
        {"ru", "Публикация в PDF"}, {"en", "Publish to PDF"}, {"zh-tw", "發佈為 PDF"}, {"cs", "Publikovat do PDF"}, {"de", "Als PDF veröffentlichen"}, {"fr", "Publier en PDF"},
        {"it", "Pubblica in PDF"}, {"hi", "PDF में प्रकाशित करें"}, {"pl", "Publikuj do PDF"}, {"sr", "Objavi u PDF"}, {"es", "Publicar en PDF"},
        {"tr", "PDF'de yayınla"}, {"vi", "Xuất bản sang PDF"}
    }
    ''' <summary>
    ''' Mnu_ExportExcel's caption. ButtonExportExcelTT holds a different, longer sentence for the
    ''' button's tooltip, so the menu item and the button's hover text do not read alike.
    ''' </summary>
    Private Shared ReadOnly MnuExportExcel As New Dictionary(Of String, String) From {
        {"ru", "Экспорт в Excel"}, {"en", "Export to Excel"}, {"zh-tw", "匯出到 Excel"}, {"cs", "Export do Excelu"}, {"de", "Nach Excel exportieren"}, {"fr", "Exporter vers Excel"},
        {"it", "Esporta in Excel"}, {"hi", "Excel में निर्यात करें"}, {"pl", "Eksportuj do Excel"}, {"sr", "Izvezi u Excel"}, {"es", "Exportar a Excel"},
        {"tr", "Excel'e aktar"}, {"vi", "Xuất sang Excel"}
    }
    ''' <summary>
    ''' Mnu_VidelitRamki's caption. The fuller description, highlighting found formats with lines on
    ''' a separate non-printable layer, is kept in ButtonVidelitRamkiTT and appears only when the
    ''' pointer rests on the button.
    ''' </summary>
    Private Shared ReadOnly MnuVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Выделить форматы на чертеже"}, {"en", "Highlight formats on drawing"}, {"zh-tw", "在圖面上突出顯示格式"}, {"cs", "Zvýraznit formáty na výkresu"},
        {"de", "Formate in der Zeichnung hervorheben"}, {"fr", "Surligner les formats sur le dessin"}, {"it", "Evidenzia i formati sul disegno"},
        {"hi", "ड्राइंग पर प्रारूप हाइलाइट करें"}, {"pl", "Podświetl formaty na rysunku"}, {"sr", "Istakni formate na crtežu"},
        {"es", "Resaltar formatos en el dibujo"}, {"tr", "Çizimdeki formatları vurgula"}, {"vi", "Đánh dấu định dạng trên bản vẽ"}
    }
    ''' <summary>
    ''' Mnu_NeVidelitRamki's caption, the short form of ButtonNeVidelitRamkiTT. Both are applied in
    ''' the same ApplyLanguage call, so one language switch updates the menu item and the tooltip
    ''' together.
    ''' </summary>
    Private Shared ReadOnly MnuNeVidelitRamki As New Dictionary(Of String, String) From {
        {"ru", "Убрать выделение"}, {"en", "Remove highlight"}, {"zh-tw", "取消突出顯示"}, {"cs", "Zrušit zvýraznění"}, {"de", "Hervorhebung aufheben"}, {"fr", "Supprimer le surlignage"},
        {"it", "Rimuovi evidenziazione"}, {"hi", "हाइलाइट हटाएँ"}, {"pl", "Usuń podświetlenie"}, {"sr", "Ukloni isticanje"}, {"es", "Quitar resaltado"},
        {"tr", "Vurgulamayı kaldır"}, {"vi", "Xóa đánh dấu"}
    }
    ''' <summary>
    ''' Mnu_VieportOFF's caption. The "it" entry is the same "Viewport Off" as "en", and "de", "fr",
    ''' "pl" and "es" keep "Viewport" untranslated. Each is still reached only through its own key.
    ''' </summary>
    Private Shared ReadOnly MnuVieportOFF As New Dictionary(Of String, String) From {
        {"ru", "Вьюпорт Выкл"}, {"en", "Viewport Off"}, {"zh-tw", "視埠關閉"}, {"cs", "Výřez Vyp"}, {"de", "Viewport Aus"}, {"fr", "Viewport Désactiver"},
        {"it", "Viewport Off"}, {"hi", "व्यूपोर्ट बंद करें"}, {"pl", "Viewport Wył"}, {"sr", "Vjuport Isključi"}, {"es", "Viewport Desactivar"},
        {"tr", "Görünüm Penceresi Kapat"}, {"vi", "Tắt Viewport"}
    }
    ''' <summary>
    ''' Mnu_VieportON's caption, the counterpart of MnuVieportOFF. The two tables are read by
    ''' separate statements, so a key present in only one of them would leave the other item in
    ''' Russian.
    ''' </summary>
    Private Shared ReadOnly MnuVieportON As New Dictionary(Of String, String) From {
        {"ru", "Вьюпорт Вкл"}, {"en", "Viewport On"}, {"zh-tw", "視埠開啟"}, {"cs", "Výřez Zap"}, {"de", "Viewport Ein"}, {"fr", "Viewport Activer"},
        {"it", "Viewport On"}, {"hi", "व्यूपोर्ट चालू करें"}, {"pl", "Viewport Wł"}, {"sr", "Vjuport Uključi"}, {"es", "Viewport Activar"},
        {"tr", "Görünüm Penceresi Aç"}, {"vi", "Bật Viewport"}
    }
    ''' <summary>
    ''' Mnu_Help's caption. ButtonHelpSPDS holds identical strings and is applied to a button rather
    ''' than to a menu item.
    ''' </summary>
    Private Shared ReadOnly MnuHelp As New Dictionary(Of String, String) From {
        {"ru", "Справка"}, {"en", "Help"}, {"zh-tw", "說明"}, {"cs", "Nápověda"}, {"de", "Hilfe"}, {"fr", "Aide"}, {"it", "Guida"},
        {"hi", "सहायता"}, {"pl", "Pomoc"}, {"sr", "Pomoć"}, {"es", "Ayuda"}, {"tr", "Yardım"}, {"vi", "Trợ giúp"}
    }
    ''' <summary>
    ''' Mnu_About's caption. Traced: "hi" gives "प्रोग्राम के बारे में", while "hi-IN" lowercases to
    ''' "hi-in", has no key and gives "О Программе".
    ''' </summary>
    Private Shared ReadOnly MnuAbout As New Dictionary(Of String, String) From {
        {"ru", "О Программе"}, {"en", "About Program"}, {"zh-tw", "關於程式"}, {"cs", "O Programu"}, {"de", "Über das Programm"}, {"fr", "À propos du programme"},
        {"it", "Informazioni sul programma"}, {"hi", "प्रोग्राम के बारे में"}, {"pl", "O Programie"}, {"sr", "O Programu"}, {"es", "Acerca del programa"},
        {"tr", "Program Hakkında"}, {"vi", "Về chương trình"}
    }
    ''' <summary>
    ''' The "ru" entry holds the English word. A Russian interface, and every code that falls back
    ''' to "ru", therefore shows "Language:" on this item.
    ''' </summary>
    Private Shared ReadOnly MnuLang As New Dictionary(Of String, String) From {
        {"ru", "Language:"}, {"en", "Language:"}, {"zh-tw", "語言:"}, {"cs", "Jazyk:"}, {"de", "Sprache:"}, {"fr", "Langue:"}, {"it", "Lingua:"},
        {"hi", "भाषा:"}, {"pl", "Język:"}, {"sr", "Jezik:"}, {"es", "Idioma:"}, {"tr", "Dil:"}, {"vi", "Ngôn ngữ:"}
    }
    ''' <summary>
    ''' Mnu_Exit's caption. GetTranslation checks "ru" second, so if the "ru" pair were removed from
    ''' this table, unknown codes would show whichever value the dictionary enumerates first instead
    ''' of "Выход".
    ''' </summary>
    Private Shared ReadOnly MnuExit As New Dictionary(Of String, String) From {
        {"ru", "Выход"}, {"en", "Exit"}, {"zh-tw", "退出"}, {"cs", "Konec"}, {"de", "Beenden"}, {"fr", "Quitter"}, {"it", "Esci"},
        {"hi", "बाहर निकलें"}, {"pl", "Wyjście"}, {"sr", "Izlaz"}, {"es", "Salir"}, {"tr", "Çıkış"}, {"vi", "Thoát"}
    }
    ''' <summary>
    ''' ApplyLanguage sets this string on Mnu_Profil exactly as it stands, the space before the
    ''' colon included.
    ''' </summary>
    Private Shared ReadOnly MnuProfil As New Dictionary(Of String, String) From {
        {"ru", "Профиль :"}, {"en", "Profile :"}, {"zh-tw", "設定檔 :"}, {"cs", "Profil :"}, {"de", "Profil :"}, {"fr", "Profil :"}, {"it", "Profilo :"},
        {"hi", "प्रोफ़ाइल :"}, {"pl", "Profil :"}, {"sr", "Profil :"}, {"es", "Perfil :"}, {"tr", "Profil :"}, {"vi", "Hồ sơ :"}
    }
    ''' <summary>
    ''' Mnu_ProfilAdd's caption. MnuProfilDelete feeds the neighbouring item, and both need a key
    ''' when a language is added, or one of the pair stays in Russian.
    ''' </summary>
    Private Shared ReadOnly MnuProfilAdd As New Dictionary(Of String, String) From {
        {"ru", "Добавить Профиль"}, {"en", "Add Profile"}, {"zh-tw", "新增設定檔"}, {"cs", "Přidat profil"}, {"de", "Profil hinzufügen"}, {"fr", "Ajouter un profil"},
        {"it", "Aggiungi profilo"}, {"hi", "प्रोफ़ाइल जोड़ें"}, {"pl", "Dodaj profil"}, {"sr", "Dodaj profil"}, {"es", "Agregar perfil"}, {"tr", "Profil ekle"}, {"vi", "Thêm hồ sơ"}
    }
    ''' <summary>
    ''' Mnu_ProfilDelete's caption. It is the last Mnu table that ApplyLanguage reads before the
    ''' ToolStripMenuItem1 lookup and the run of button captions.
    ''' </summary>
    Private Shared ReadOnly MnuProfilDelete As New Dictionary(Of String, String) From {
        {"ru", "Удалить Профиль"}, {"en", "Delete Profile"}, {"zh-tw", "刪除設定檔"}, {"cs", "Smazat profil"}, {"de", "Profil löschen"}, {"fr", "Supprimer le profil"},
        {"it", "Elimina profilo"}, {"hi", "प्रोफ़ाइल हटाएँ"}, {"pl", "Usuń profil"}, {"sr", "Obriši profil"}, {"es", "Eliminar perfil"},
        {"tr", "Profil sil"}, {"vi", "Xóa hồ sơ"}
    }
    ''' <summary>
    ''' This field has the same name as the form's ToolStripMenuItem1 control. Inside this class the
    ''' bare name means the dictionary, and the control is reached only through ActiveForm. Renaming
    ''' one does not rename the other.
    ''' </summary>
    Private Shared ReadOnly ToolStripMenuItem1 As New Dictionary(Of String, String) From {
        {"ru", "Дополнительные Функции"}, {"en", "Additional Functions"}, {"zh-tw", "附加功能"}, {"cs", "Další funkce"}, {"de", "Zusätzliche Funktionen"}, {"fr", "Fonctions supplémentaires"},
        {"it", "Funzioni aggiuntive"}, {"hi", "अतिरिक्त कार्य"}, {"pl", "Dodatkowe funkcje"}, {"sr", "Dodatne funkcije"}, {"es", "Funciones adicionales"},
        {"tr", "Ek işlevler"}, {"vi", "Chức năng bổ sung"}
    }
    ''' <summary>
    ''' Set as Button_SozdatListi.Text, not as a tooltip, so the whole sentence appears on the
    ''' button face. Only the "ru" entry has spaces inside the parentheses, and "Layouts" stays in
    ''' English in the "ru", "cs", "de", "fr" and "es" entries. The strings are applied exactly as
    ''' written.
    ''' </summary>
    Private Shared ReadOnly ButtonSozdatListi As New Dictionary(Of String, String) From {
        {"ru", "Создать вкладки ( Листы, Layouts ) с Видовыми Экранами"}, {"en", "Create tabs (Sheets, Layouts) with Viewports"}, {"zh-tw", "建立帶有視埠的頁籤（圖紙、佈局）"},
        {"cs", "Vytvořit karty (Listy, Layouts) s Výřezy"}, {"de", "Registerkarten (Blätter, Layouts) mit Viewports erstellen"}, {"fr", "Créer des onglets (Feuilles, Layouts) avec Viewports"},
        {"it", "Crea schede (Fogli, Layout) con Viewport"}, {"hi", "व्यूपोर्ट के साथ टैब (शीट, लेआउट) बनाएँ"}, {"pl", "Utwórz karty (Arkusze, Layouty) z Widokami"},
        {"sr", "Kreiraj kartice (Listove, Layoutove) sa Vjuportima"}, {"es", "Crear pestañas (Hojas, Layouts) con Viewports"}, {"tr", "Görünüm Pencereleri ile Sekmeler (Sayfalar, Düzenler) oluştur"}, {"vi", "Tạo tab (Trang, Bố cục) với Viewport"}
    }
    ''' <summary>
    ''' Becomes Button_ExportListov.Text. Like ButtonSozdatListi, its "ru" entry has spaces inside
    ''' the parentheses and several entries keep the English "Layouts".
    ''' </summary>
    Private Shared ReadOnly ButtonExportListov As New Dictionary(Of String, String) From {
        {"ru", "Экспорт вкладок ( Листов, Layouts ) в Модель"}, {"en", "Export tabs (Sheets, Layouts) to Model"}, {"zh-tw", "匯出頁籤（圖紙、佈局）到模型"},
        {"cs", "Export karet (Listů, Layouts) do Modelu"}, {"de", "Registerkarten (Blätter, Layouts) in Modell exportieren"}, {"fr", "Exporter les onglets (Feuilles, Layouts) vers le Modèle"},
        {"it", "Esporta schede (Fogli, Layout) nel Modello"}, {"hi", "टैब (शीट, लेआउट) को मॉडल में निर्यात करें"}, {"pl", "Eksportuj karty (Arkusze, Layouty) do Modelu"},
        {"sr", "Izvezi kartice (Listove, Layoutove) u Model"}, {"es", "Exportar pestañas (Hojas, Layouts) al Modelo"}, {"tr", "Sekmeleri (Sayfalar, Düzenler) Model'e aktar"}, {"vi", "Xuất tab (Trang, Bố cục) sang Mô hình"}
    }
    ''' <summary>
    ''' Becomes Button_ExportFormatov.Text. Traced: "tr" gives "Model'den formatları ayrı dosyalara
    ''' aktar", and "TR" lowercases to the same key and gives the same text.
    ''' </summary>
    Private Shared ReadOnly ButtonExportFormatov As New Dictionary(Of String, String) From {
        {"ru", "Экспорт Форматов из Модель в отдельные файлы"}, {"en", "Export Formats from Model to separate files"}, {"zh-tw", "從模型匯出格式到單獨檔案"},
        {"cs", "Export formátů z Modelu do samostatných souborů"}, {"de", "Formate aus Modell in separate Dateien exportieren"}, {"fr", "Exporter les formats du Modèle vers des fichiers séparés"},
        {"it", "Esporta formati dal Modello in file separati"}, {"hi", "मॉडल से प्रारूपों को अलग-अलग फ़ाइलों में निर्यात करें"}, {"pl", "Eksportuj formaty z Modelu do oddzielnych plików"},
        {"sr", "Izvezi formate iz Modela u odvojene datoteke"}, {"es", "Exportar formatos del Modelo a archivos separados"}, {"tr", "Model'den formatları ayrı dosyalara aktar"}, {"vi", "Xuất định dạng từ Mô hình sang các tệp riêng biệt"}
    }
    ''' <summary>
    ''' Becomes Button_SobratVfail.Text. Its strings describe the reverse direction of
    ''' ButtonExportFormatov, importing separate files into one Model, and the two are set by
    ''' adjacent statements.
    ''' </summary>
    Private Shared ReadOnly ButtonSobratVfail As New Dictionary(Of String, String) From {
        {"ru", "Импорт из отдельных файлов в одну Модель"}, {"en", "Import from separate files into one Model"}, {"zh-tw", "從單獨檔案匯入到一個模型"},
        {"cs", "Import z jednotlivých souborů do jednoho Modelu"}, {"de", "Import aus separaten Dateien in ein Modell"}, {"fr", "Importer des fichiers séparés dans un seul Modèle"},
        {"it", "Importa da file separati in un unico Modello"}, {"hi", "अलग-अलग फ़ाइलों से एक मॉडल में आयात करें"}, {"pl", "Import z oddzielnych plików do jednego Modelu"},
        {"sr", "Uvoz iz odvojenih datoteka u jedan Model"}, {"es", "Importar desde archivos separados a un Modelo"}, {"tr", "Ayrı dosyalardan tek bir Model'e aktar"}, {"vi", "Nhập từ các tệp riêng biệt vào một Mô hình"}
    }
    ''' <summary>
    ''' Becomes Button_EditPMPFile.Text. "PMP" is left in Latin letters in every entry, so only the
    ''' surrounding words change with the language.
    ''' </summary>
    Private Shared ReadOnly ButtonEditPMPFile As New Dictionary(Of String, String) From {
        {"ru", "Редактировать файл PMP"}, {"en", "Edit PMP file"}, {"zh-tw", "編輯 PMP 檔案"}, {"cs", "Upravit soubor PMP"}, {"de", "PMP-Datei bearbeiten"}, {"fr", "Modifier le fichier PMP"},
        {"it", "Modifica file PMP"}, {"hi", "PMP फ़ाइल संपादित करें"}, {"pl", "Edytuj plik PMP"}, {"sr", "Uredi PMP datoteku"}, {"es", "Editar archivo PMP"},
        {"tr", "PMP dosyasını düzenle"}, {"vi", "Chỉnh sửa tệp PMP"}
    }
    ''' <summary>
    ''' Becomes Button_EditPropLayouts.Text. The word "Layouts" appears in Latin letters in every
    ''' entry except "zh-tw" and "hi", which translate it.
    ''' </summary>
    Private Shared ReadOnly ButtonEditPropLayouts As New Dictionary(Of String, String) From {
        {"ru", "Редактировать параметры вкладок Layouts"}, {"en", "Edit Layouts tab parameters"}, {"zh-tw", "編輯佈局頁籤參數"}, {"cs", "Upravit parametry karet Layouts"},
        {"de", "Layouts-Registerkartenparameter bearbeiten"}, {"fr", "Modifier les paramètres des onglets Layouts"}, {"it", "Modifica parametri delle schede Layouts"},
        {"hi", "लेआउट टैब पैरामीटर संपादित करें"}, {"pl", "Edytuj parametry kart Layouts"}, {"sr", "Uredi parametre kartica Layouts"},
        {"es", "Editar parámetros de pestañas Layouts"}, {"tr", "Layouts sekme parametrelerini düzenle"}, {"vi", "Chỉnh sửa tham số tab Layouts"}
    }
    ''' <summary>
    ''' Becomes Button_EditPropDocs.Text. It is the last of seven tables that ApplyLanguage assigns
    ''' in a row to button captions before the statements switch to ToolTip1.SetToolTip.
    ''' </summary>
    Private Shared ReadOnly ButtonEditPropDocs As New Dictionary(Of String, String) From {
        {"ru", "Редактировать пользовательские свойства документа"}, {"en", "Edit document custom properties"}, {"zh-tw", "編輯文件自訂屬性"}, {"cs", "Upravit uživatelské vlastnosti dokumentu"},
        {"de", "Benutzerdefinierte Dokumenteigenschaften bearbeiten"}, {"fr", "Modifier les propriétés personnalisées du document"}, {"it", "Modifica proprietà personalizzate del documento"},
        {"hi", "दस्तावेज़ कस्टम गुण संपादित करें"}, {"pl", "Edytuj niestandardowe właściwości dokumentu"}, {"sr", "Uredi korisnička svojstva dokumenta"},
        {"es", "Editar propiedades personalizadas del documento"}, {"tr", "Belge özel özelliklerini düzenle"}, {"vi", "Chỉnh sửa thuộc tính tùy chỉnh của tài liệu"}
    }
    ''' <summary>
    ''' The texts match MnuOpenListFormat, but this is a separate table feeding the tooltip of
    ''' Button_OpenSpisokFile. Editing one does not change the other, so edit both if the menu item
    ''' and the button should read alike.
    ''' </summary>
    Private Shared ReadOnly ButtonOpenSpisokFileTT As New Dictionary(Of String, String) From {
        {"ru", "Открыть список форматов"}, {"en", "Open formats list"}, {"zh-tw", "開啟格式清單"}, {"cs", "Otevřít seznam formátů"}, {"de", "Formatliste öffnen"},
        {"fr", "Ouvrir la liste des formats"}, {"it", "Apri elenco formati"}, {"hi", "प्रारूप सूची खोलें"}, {"pl", "Otwórz listę formatów"},
        {"sr", "Otvori listu formata"}, {"es", "Abrir lista de formatos"}, {"tr", "Format listesini aç"}, {"vi", "Mở danh sách định dạng"}
    }
    ''' <summary>
    ''' The texts match MnuSaveListFormat; this table feeds only the tooltip of
    ''' Button_SaveSpisokFile.
    ''' </summary>
    Private Shared ReadOnly ButtonSaveSpisokFileTT As New Dictionary(Of String, String) From {
        {"ru", "Сохранить список форматов"}, {"en", "Save formats list"}, {"zh-tw", "儲存格式清單"}, {"cs", "Uložit seznam formátů"}, {"de", "Formatliste speichern"},
        {"fr", "Enregistrer la liste des formats"}, {"it", "Salva elenco formati"}, {"hi", "प्रारूप सूची सहेजें"}, {"pl", "Zapisz listę formatów"},
        {"sr", "Sačuvaj listu formata"}, {"es", "Guardar lista de formatos"}, {"tr", "Format listesini kaydet"}, {"vi", "Lưu danh sách định dạng"}
    }
    ''' <summary>
    ''' The texts match MnuVedomost; this table feeds only the tooltip of Button_Vedomost.
    ''' </summary>
    Private Shared ReadOnly ButtonVedomostTT As New Dictionary(Of String, String) From {
        {"ru", "Ведомость"}, {"en", "Schedule"}, {"zh-tw", "清單"}, {"cs", "Výkaz"}, {"de", "Verzeichnis"}, {"fr", "Nomenclature"}, {"it", "Elenco"},
        {"hi", "सूची"}, {"pl", "Zestawienie"}, {"sr", "Evidencija"}, {"es", "Lista"}, {"tr", "Liste"}, {"vi", "Danh sách"}
    }
    ''' <summary>
    ''' Passed to ToolTip1.SetToolTip for Button_Numeration. ApplyLanguage does not set that
    ''' button's Text, so only its hover text follows the language.
    ''' </summary>
    Private Shared ReadOnly ButtonNumerationTT As New Dictionary(Of String, String) From {
        {"ru", "Изменение нумерации номеров листов, страниц"}, {"en", "Change numbering of sheets, pages"}, {"zh-tw", "變更圖紙、頁面的編號"},
        {"cs", "Změna číslování listů, stránek"}, {"de", "Nummerierung von Blättern, Seiten ändern"}, {"fr", "Modifier la numérotation des feuilles, pages"},
        {"it", "Cambia numerazione di fogli, pagine"}, {"hi", "शीट, पेजों की संख्या बदलें"}, {"pl", "Zmień numerację arkuszy, stron"},
        {"sr", "Promeni numeraciju listova, stranica"}, {"es", "Cambiar numeración de hojas, páginas"}, {"tr", "Sayfaların, sayfaların numaralandırmasını değiştir"}, {"vi", "Thay đổi đánh số trang, trang"}
    }
    ''' <summary>
    ''' Tooltip of Button_Atribut. Traced: "sr" gives "Promeni atribute", while "sr-latn" is not a
    ''' key and gives "Изменить Атрибуты".
    ''' </summary>
    Private Shared ReadOnly ButtonAtributTT As New Dictionary(Of String, String) From {
        {"ru", "Изменить Атрибуты"}, {"en", "Change Attributes"}, {"zh-tw", "變更屬性"}, {"cs", "Změnit atributy"}, {"de", "Attribute ändern"}, {"fr", "Modifier les attributs"},
        {"it", "Modifica attributi"}, {"hi", "विशेषताएँ बदलें"}, {"pl", "Zmień atrybuty"}, {"sr", "Promeni atribute"}, {"es", "Cambiar atributos"},
        {"tr", "Öznitelikleri değiştir"}, {"vi", "Thay đổi thuộc tính"}
    }
    ''' <summary>
    ''' Tooltip of Button_PasteText. Traced: "pl" gives "Wstaw teksty" here, whereas MnuPasteText
    ''' gives "Wstaw tekst" for the same code.
    ''' </summary>
    Private Shared ReadOnly ButtonPasteTextTT As New Dictionary(Of String, String) From {
        {"ru", "Вставить тексты"}, {"en", "Insert texts"}, {"zh-tw", "插入文字"}, {"cs", "Vložit texty"}, {"de", "Texte einfügen"}, {"fr", "Insérer des textes"}, {"it", "Inserisci testi"},
        {"hi", "टेक्स्ट डालें"}, {"pl", "Wstaw teksty"}, {"sr", "Ubaci tekstove"}, {"es", "Insertar textos"}, {"tr", "Metin ekle"}, {"vi", "Chèn văn bản"}
    }
    ''' <summary>
    ''' The texts match MnuRenameTab; this table feeds only the tooltip of Button_RenameTab.
    ''' </summary>
    Private Shared ReadOnly ButtonRenameTabTT As New Dictionary(Of String, String) From {
        {"ru", "Переименовать вкладки"}, {"en", "Rename tabs"}, {"zh-tw", "重新命名頁籤"}, {"cs", "Přejmenovat karty"}, {"de", "Registerkarten umbenennen"}, {"fr", "Renommer les onglets"},
        {"it", "Rinomina schede"}, {"hi", "टैब का नाम बदलें"}, {"pl", "Zmień nazwy kart"}, {"sr", "Preimenuj kartice"}, {"es", "Renombrar pestañas"},
        {"tr", "Sekmeleri yeniden adlandır"}, {"vi", "Đổi tên tab"}
    }
    ''' <summary>
    ''' Tooltip of Button_CheckNomer. SetToolTip receives this long sentence unchanged, while
    ''' MnuCheckNomer gives the menu only a short label.
    ''' </summary>
    Private Shared ReadOnly ButtonCheckNomerTT As New Dictionary(Of String, String) From {
        {"ru", "Проверка одинаковых номеров листа и номера страницы"}, {"en", "Check duplicate sheet and page numbers"}, {"zh-tw", "檢查重複的圖紙和頁碼"},
        {"cs", "Kontrola duplicitních čísel listů a stránek"}, {"de", "Prüfung auf doppelte Blatt- und Seitenzahlen"}, {"fr", "Vérification des numéros de feuille et de page en double"},
        {"it", "Controlla numeri di foglio e pagina duplicati"}, {"hi", "डुप्लिकेट शीट और पेज नंबरों की जाँच करें"}, {"pl", "Sprawdź duplikaty numerów arkuszy i stron"},
        {"sr", "Provera duplih brojeva listova i stranica"}, {"es", "Verificar números de hoja y página duplicados"}, {"tr", "Yinelenen sayfa ve sayfa numaralarını kontrol et"}, {"vi", "Kiểm tra số trang và số trang trùng lặp"}
    }
    ''' <summary>
    ''' Tooltip of Button_VidelitRamki. Writing one pair per source line is only layout; the
    ''' initializer yields the same thirteen keys as the tables written on two or three lines.
    ''' </summary>
    Private Shared ReadOnly ButtonVidelitRamkiTT As New Dictionary(Of String, String) From {
        {"ru", "Выделить найденные форматы линиями на отдельном не печатаемом слое"},
        {"en", "Highlight found formats with lines on a separate non-printable layer"},
        {"zh-tw", "在單獨的不可列印圖層上用線條突出顯示找到的格式"},
        {"cs", "Zvýraznit nalezené formáty čarami na samostatné netisknutelné vrstvě"},
        {"de", "Gefundene Formate mit Linien auf einer separaten nicht druckbaren Ebene hervorheben"},
        {"fr", "Surligner les formats trouvés avec des lignes sur un calque non imprimable séparé"},
        {"it", "Evidenzia i formati trovati con linee su un livello non stampabile separato"},
        {"hi", "एक अलग गैर-मुद्रण योग्य लेयर पर लाइनों के साथ मिले प्रारूपों को हाइलाइट करें"},
        {"pl", "Podświetl znalezione formaty liniami na osobnej warstwie nie do druku"},
        {"sr", "Istakni pronađene formate linijama na posebnom neštampajućem sloju"},
        {"es", "Resaltar formatos encontrados con líneas en una capa no imprimible separada"},
        {"tr", "Bulunan formatları ayrı bir yazdırılamayan katmanda çizgilerle vurgula"},
        {"vi", "Đánh dấu các định dạng tìm thấy bằng đường kẻ trên lớp không in riêng biệt"}
    }
    ''' <summary>
    ''' Tooltip of Button_NeVidelitRamki. MnuNeVidelitRamki is its short menu counterpart, and
    ''' ApplyLanguage sets that menu caption earlier in the same call.
    ''' </summary>
    Private Shared ReadOnly ButtonNeVidelitRamkiTT As New Dictionary(Of String, String) From {
        {"ru", "Снять выделение найденных форматов"}, {"en", "Remove highlight of found formats"}, {"zh-tw", "取消找到的格式的突出顯示"},
        {"cs", "Zrušit zvýraznění nalezených formátů"}, {"de", "Hervorhebung gefundener Formate aufheben"}, {"fr", "Supprimer le surlignage des formats trouvés"},
        {"it", "Rimuovi l'evidenziazione dei formati trovati"}, {"hi", "मिले प्रारूपों का हाइलाइट हटाएँ"}, {"pl", "Usuń podświetlenie znalezionych formatów"},
        {"sr", "Ukloni isticanje pronađenih formata"}, {"es", "Quitar resaltado de formatos encontrados"}, {"tr", "Bulunan formatların vurgulamasını kaldır"}, {"vi", "Xóa đánh dấu các định dạng tìm thấy"}
    }
    ''' <summary>
    ''' Tooltip of Button_ExportExcel. The strings here name the print table as what is exported,
    ''' while MnuExportExcel only says export to Excel.
    ''' </summary>
    Private Shared ReadOnly ButtonExportExcelTT As New Dictionary(Of String, String) From {
        {"ru", "Экспорт таблицы печати в Excel"}, {"en", "Export print table to Excel"}, {"zh-tw", "匯出列印表格到 Excel"},
        {"cs", "Export tiskové tabulky do Excelu"}, {"de", "Drucktabelle nach Excel exportieren"}, {"fr", "Exporter la table d'impression vers Excel"},
        {"it", "Esporta tabella di stampa in Excel"}, {"hi", "प्रिंट तालिका को Excel में निर्यात करें"}, {"pl", "Eksportuj tabelę drukowania do Excel"},
        {"sr", "Izvezi tabelu štampanja u Excel"}, {"es", "Exportar tabla de impresión a Excel"}, {"tr", "Yazdırma tablosunu Excel'e aktar"}, {"vi", "Xuất bảng in sang Excel"}
    }
    ''' <summary>
    ''' Read only for Button_CountA4's tooltip. ApplyLanguage never assigns that button's Text, so a
    ''' language switch changes its hover text and nothing on its face.
    ''' </summary>
    Private Shared ReadOnly ButtonCountA4TT As New Dictionary(Of String, String) From {
        {"ru", "Всего листов при делении на форматы A4"}, {"en", "Total sheets when dividing into A4 formats"}, {"zh-tw", "劃分為 A4 格式時的總頁數"},
        {"cs", "Celkem listů při dělení na formáty A4"}, {"de", "Gesamtblätter beim Aufteilen in A4-Formate"}, {"fr", "Total de feuilles lors de la division en formats A4"},
        {"it", "Totale fogli quando si divide in formati A4"}, {"hi", "A4 प्रारूपों में विभाजित करते समय कुल शीट"}, {"pl", "Razem arkuszy przy dzieleniu na formaty A4"},
        {"sr", "Ukupno listova pri deljenju na A4 formate"}, {"es", "Total de hojas al dividir en formatos A4"}, {"tr", "A4 formatlarına bölerken toplam sayfa"}, {"vi", "Tổng số trang khi chia thành định dạng A4"}
    }
    ''' <summary>
    ''' Tooltip of Button_VieportOFF. Each entry holds two sentences in one String, and SetToolTip
    ''' gets it unchanged, so any line break between them would have to be inside the string itself.
    ''' </summary>
    Private Shared ReadOnly ButtonVieportOFFTT As New Dictionary(Of String, String) From {
        {"ru", "Отключение вьюпортов на всех листах. Увеличение скорости поиска в листах."},
        {"en", "Disable viewports on all sheets. Increase search speed in sheets."},
        {"zh-tw", "在所有圖紙上停用視埠。提高圖紙中的搜尋速度。"},
        {"cs", "Vypnutí výřezů na všech listech. Zvýšení rychlosti vyhledávání v listech."},
        {"de", "Viewports auf allen Blättern deaktivieren. Erhöhte Suchgeschwindigkeit in Blättern."},
        {"fr", "Désactiver les viewports sur toutes les feuilles. Augmentation de la vitesse de recherche dans les feuilles."},
        {"it", "Disattiva i viewport su tutti i fogli. Aumento della velocità di ricerca nei fogli."},
        {"hi", "सभी शीट पर व्यूपोर्ट बंद करें। शीट में खोज गति में वृद्धि।"},
        {"pl", "Wyłącz viewporty na wszystkich arkuszach. Zwiększona prędkość wyszukiwania w arkuszach."},
        {"sr", "Isključi vjuportove na svim listovima. Povećana brzina pretrage u listovima."},
        {"es", "Desactivar viewports en todas las hojas. Mayor velocidad de búsqueda en hojas."},
        {"tr", "Tüm sayfalarda görünüm pencerelerini kapat. Sayfalarda arama hızını artırır."},
        {"vi", "Tắt viewport trên tất cả các trang. Tăng tốc độ tìm kiếm trong các trang."}
    }
    ''' <summary>
    ''' Tooltip of Button_VieportON. Traced: "cs" gives "Zapnutí výřezů na všech listech.", with the
    ''' full stop as part of the string.
    ''' </summary>
    Private Shared ReadOnly ButtonVieportONTT As New Dictionary(Of String, String) From {
        {"ru", "Включение вьюпортов на всех листах."}, {"en", "Enable viewports on all sheets."}, {"zh-tw", "在所有圖紙上啟用視埠。"},
        {"cs", "Zapnutí výřezů na všech listech."}, {"de", "Viewports auf allen Blättern aktivieren."}, {"fr", "Activer les viewports sur toutes les feuilles."},
        {"it", "Attiva i viewport su tutti i fogli."}, {"hi", "सभी शीट पर व्यूपोर्ट चालू करें।"}, {"pl", "Włącz viewporty na wszystkich arkuszach."},
        {"sr", "Uključi vjuportove na svim listovima."}, {"es", "Activar viewports en todas las hojas."}, {"tr", "Tüm sayfalarda görünüm pencerelerini aç."}, {"vi", "Bật viewport trên tất cả các trang."}
    }
    ''' <summary>
    ''' Used twice in ApplyLanguage, as Button_Save's tooltip and as its caption, so the two always
    ''' show the same text.
    ''' </summary>
    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
        {"ru", "Сохранить настройки"}, {"en", "Save settings"}, {"zh-tw", "儲存設定"}, {"cs", "Uložit nastavení"}, {"de", "Einstellungen speichern"}, {"fr", "Enregistrer les paramètres"},
        {"it", "Salva impostazioni"}, {"hi", "सेटिंग्स सहेजें"}, {"pl", "Zapisz ustawienia"}, {"sr", "Sačuvaj podešavanja"}, {"es", "Guardar configuración"},
        {"tr", "Ayarları kaydet"}, {"vi", "Lưu cài đặt"}
    }

    ''' <summary>
    ''' Every entry ends with a space, and that space is part of the caption exactly as
    ''' ApplyLanguage sets it on Group_VersiaCAD.
    ''' </summary>
    Private Shared ReadOnly GroupVersiaCAD As New Dictionary(Of String, String) From {
        {"ru", "Подключаться к "}, {"en", "Connect to "}, {"zh-tw", "連接到 "}, {"cs", "Připojit k "}, {"de", "Verbinden mit "}, {"fr", "Se connecter à "},
        {"it", "Connetti a "}, {"hi", "से कनेक्ट करें "}, {"pl", "Połącz z "}, {"sr", "Poveži se na "}, {"es", "Conectar a "}, {"tr", "Bağlan "}, {"vi", "Kết nối với "}
    }
    ''' <summary>
    ''' The space before the colon appears in every language, as it does in MnuProfil, CheckVSloe,
    ''' GroupPoliline, GroupBlock, TxtDopusk and TxtShabloni. Keep that form when adding a language
    ''' so the labels line up in style.
    ''' </summary>
    Private Shared ReadOnly TxtVersiaCAD As New Dictionary(Of String, String) From {
        {"ru", "Тип CAD :"}, {"en", "CAD Type :"}, {"zh-tw", "CAD 類型 :"}, {"cs", "Typ CAD :"}, {"de", "CAD-Typ :"}, {"fr", "Type de CAD :"}, {"it", "Tipo di CAD :"},
        {"hi", "CAD प्रकार :"}, {"pl", "Typ CAD :"}, {"sr", "Tip CAD-a :"}, {"es", "Tipo de CAD :"}, {"tr", "CAD Türü :"}, {"vi", "Loại CAD :"}
    }
    ''' <summary>
    ''' Group_Osnovnoe's caption. ApplyLanguage sets it just before Radio_DokumentActiv,
    ''' Radio_DokumentAll and Radio_PoiskVPapke, which read the next three tables.
    ''' </summary>
    Private Shared ReadOnly GroupOsnovnoe As New Dictionary(Of String, String) From {
        {"ru", "Где производить поиск"}, {"en", "Where to search"}, {"zh-tw", "搜尋位置"}, {"cs", "Kde vyhledávat"}, {"de", "Wo suchen"}, {"fr", "Où rechercher"},
        {"it", "Dove cercare"}, {"hi", "कहाँ खोजें"}, {"pl", "Gdzie szukać"}, {"sr", "Gde pretraživati"}, {"es", "Dónde buscar"}, {"tr", "Nerede aranacak"}, {"vi", "Tìm kiếm ở đâu"}
    }
    ''' <summary>
    ''' Radio_DokumentActiv's caption. Traced: "IT" lowercases to "it" and gives "Nel documento
    ''' attivo".
    ''' </summary>
    Private Shared ReadOnly RadioDokumentActiv As New Dictionary(Of String, String) From {
        {"ru", "В активном документе"}, {"en", "In active document"}, {"zh-tw", "在活動文件中"}, {"cs", "V aktivním dokumentu"}, {"de", "Im aktiven Dokument"}, {"fr", "Dans le document actif"},
        {"it", "Nel documento attivo"}, {"hi", "सक्रिय दस्तावेज़ में"}, {"pl", "W aktywnym dokumencie"}, {"sr", "U aktivnom dokumentu"}, {"es", "En el documento activo"},
        {"tr", "Etkin belgede"}, {"vi", "Trong tài liệu đang hoạt động"}
    }
    ''' <summary>
    ''' Radio_DokumentAll's caption. Traced: "en-GB" lowercases to "en-gb", is not a key and shows
    ''' "Во всех открытых документах", not the English text.
    ''' </summary>
    Private Shared ReadOnly RadioDokumentAll As New Dictionary(Of String, String) From {
        {"ru", "Во всех открытых документах"}, {"en", "In all open documents"}, {"zh-tw", "在所有開啟的文件中"}, {"cs", "Ve všech otevřených dokumentech"},
        {"de", "In allen geöffneten Dokumenten"}, {"fr", "Dans tous les documents ouverts"}, {"it", "In tutti i documenti aperti"}, {"hi", "सभी खुले दस्तावेज़ों में"},
        {"pl", "We wszystkich otwartych dokumentach"}, {"sr", "U svim otvorenim dokumentima"}, {"es", "En todos los documentos abiertos"}, {"tr", "Tüm açık belgelerde"}, {"vi", "Trong tất cả tài liệu đang mở"}
    }
    ''' <summary>
    ''' Radio_PoiskVPapke's caption, the last of the three radio labels set after Group_Osnovnoe.
    ''' </summary>
    Private Shared ReadOnly RadioPoiskVPapke As New Dictionary(Of String, String) From {
        {"ru", "В папке"}, {"en", "In folder"}, {"zh-tw", "在資料夾中"}, {"cs", "Ve složce"}, {"de", "Im Ordner"}, {"fr", "Dans le dossier"}, {"it", "Nella cartella"},
        {"hi", "फ़ोल्डर में"}, {"pl", "W folderze"}, {"sr", "U fascikli"}, {"es", "En la carpeta"}, {"tr", "Klasörde"}, {"vi", "Trong thư mục"}
    }
    ''' <summary>
    ''' Check_VModeli's caption. With CheckVListe and CheckVAktivnoiVkladke it forms a run of three
    ''' check-box labels that ApplyLanguage sets one after another.
    ''' </summary>
    Private Shared ReadOnly CheckVModeli As New Dictionary(Of String, String) From {
        {"ru", "Поиск в Модель"}, {"en", "Search in Model"}, {"zh-tw", "在模型中搜尋"}, {"cs", "Hledat v Modelu"}, {"de", "In Modell suchen"}, {"fr", "Rechercher dans le Modèle"},
        {"it", "Cerca nel Modello"}, {"hi", "मॉडल में खोजें"}, {"pl", "Szukaj w Modelu"}, {"sr", "Pretraži u Modelu"}, {"es", "Buscar en el Modelo"},
        {"tr", "Model'de ara"}, {"vi", "Tìm kiếm trong Mô hình"}
    }
    ''' <summary>
    ''' Check_VListe's caption. Traced: "es" gives "Buscar en Hojas", while "es-MX" becomes "es-mx",
    ''' has no key and gives "Поиск в Листах".
    ''' </summary>
    Private Shared ReadOnly CheckVListe As New Dictionary(Of String, String) From {
        {"ru", "Поиск в Листах"}, {"en", "Search in Sheets"}, {"zh-tw", "在圖紙中搜尋"}, {"cs", "Hledat v Listech"}, {"de", "In Blättern suchen"}, {"fr", "Rechercher dans les Feuilles"},
        {"it", "Cerca nei Fogli"}, {"hi", "शीट में खोजें"}, {"pl", "Szukaj w Arkuszach"}, {"sr", "Pretraži u Listovima"}, {"es", "Buscar en Hojas"}, {"tr", "Sayfalarda ara"}, {"vi", "Tìm kiếm trong Trang"}
    }
    ''' <summary>
    ''' Check_VAktivnoiVkladke's caption, set right after the other two search-location check boxes.
    ''' </summary>
    Private Shared ReadOnly CheckVAktivnoiVkladke As New Dictionary(Of String, String) From {
        {"ru", "Только в активной вкладке"}, {"en", "Only in active tab"}, {"zh-tw", "僅在活動頁籤中"}, {"cs", "Pouze v aktivní kartě"}, {"de", "Nur in aktiver Registerkarte"}, {"fr", "Uniquement dans l'onglet actif"},
        {"it", "Solo nella scheda attiva"}, {"hi", "केवल सक्रिय टैब में"}, {"pl", "Tylko w aktywnej karcie"}, {"sr", "Samo u aktivnoj kartici"}, {"es", "Solo en la pestaña activa"},
        {"tr", "Yalnızca aktif sekmede"}, {"vi", "Chỉ trong tab hoạt động"}
    }
    ''' <summary>
    ''' Group_Poisk's caption comes from this table. Its text speaks of format scale, and
    ''' ApplyLanguage follows it with Button_MashtabPoShtampu and the two search-mode radio buttons.
    ''' </summary>
    Private Shared ReadOnly GroupPoisk As New Dictionary(Of String, String) From {
        {"ru", "Масштаб форматов"}, {"en", "Format scale"}, {"zh-tw", "格式比例"}, {"cs", "Měřítko formátů"}, {"de", "Formatmaßstab"}, {"fr", "Échelle des formats"}, {"it", "Scala dei formati"},
        {"hi", "प्रारूप स्केल"}, {"pl", "Skala formatów"}, {"sr", "Razmer formata"}, {"es", "Escala de formatos"}, {"tr", "Format ölçeği"}, {"vi", "Tỷ lệ định dạng"}
    }
    ''' <summary>
    ''' Assigned to Button_MashtabPoShtampu's Text, so it is a visible caption rather than a
    ''' tooltip.
    ''' </summary>
    Private Shared ReadOnly ButtonMashtabPoShtampu As New Dictionary(Of String, String) From {
        {"ru", "По размеру штампа"}, {"en", "By stamp size"}, {"zh-tw", "按圖章尺寸"}, {"cs", "Podle velikosti razítka"}, {"de", "Nach Stempelgröße"}, {"fr", "Par taille de tampon"},
        {"it", "Per dimensione timbro"}, {"hi", "स्टैंप आकार द्वारा"}, {"pl", "Według rozmiaru pieczątki"}, {"sr", "Po veličini pečata"}, {"es", "Por tamaño de sello"},
        {"tr", "Damga boyutuna göre"}, {"vi", "Theo kích thước tem"}
    }
    ''' <summary>
    ''' Radio_PolniiPoisk's caption. RadioBistriiPoisk labels the other option and is set by the
    ''' next statement.
    ''' </summary>
    Private Shared ReadOnly RadioPolniiPoisk As New Dictionary(Of String, String) From {
        {"ru", "Полный поиск"}, {"en", "Full search"}, {"zh-tw", "完整搜尋"}, {"cs", "Úplné vyhledávání"}, {"de", "Vollständige Suche"}, {"fr", "Recherche complète"},
        {"it", "Ricerca completa"}, {"hi", "पूर्ण खोज"}, {"pl", "Pełne wyszukiwanie"}, {"sr", "Potpuna pretraga"}, {"es", "Búsqueda completa"},
        {"tr", "Tam arama"}, {"vi", "Tìm kiếm đầy đủ"}
    }
    ''' <summary>
    ''' Radio_BistriiPoisk's caption. Traced: "vi" gives "Tìm kiếm nhanh". A code with surrounding
    ''' spaces such as " vi" is not trimmed, so it falls back to "Быстрый поиск".
    ''' </summary>
    Private Shared ReadOnly RadioBistriiPoisk As New Dictionary(Of String, String) From {
        {"ru", "Быстрый поиск"}, {"en", "Quick search"}, {"zh-tw", "快速搜尋"}, {"cs", "Rychlé vyhledávání"}, {"de", "Schnelle Suche"}, {"fr", "Recherche rapide"},
        {"it", "Ricerca rapida"}, {"hi", "त्वरित खोज"}, {"pl", "Szybkie wyszukiwanie"}, {"sr", "Brza pretraga"}, {"es", "Búsqueda rápida"},
        {"tr", "Hızlı arama"}, {"vi", "Tìm kiếm nhanh"}
    }
    ''' <summary>
    ''' Group_TolkoVSloe's caption; Check_VSloe is set by the following statement.
    ''' </summary>
    Private Shared ReadOnly GroupTolkoVSloe As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов в слоях"}, {"en", "Search formats in layers"}, {"zh-tw", "在圖層中搜尋格式"}, {"cs", "Hledání formátů ve vrstvách"}, {"de", "Formate in Ebenen suchen"}, {"fr", "Rechercher des formats dans les calques"},
        {"it", "Cerca formati nei layer"}, {"hi", "लेयर में प्रारूप खोजें"}, {"pl", "Szukaj formatów w warstwach"}, {"sr", "Pretraga formata u slojevima"}, {"es", "Buscar formatos en capas"},
        {"tr", "Katmanlarda formatları ara"}, {"vi", "Tìm kiếm định dạng trong lớp"}
    }
    ''' <summary>
    ''' Check_VSloe's caption. The slash forms such as "layer/layers" are shown literally, because
    ''' ApplyLanguage does no processing of the looked-up string.
    ''' </summary>
    Private Shared ReadOnly CheckVSloe As New Dictionary(Of String, String) From {
        {"ru", "Только в слое/слоях :"}, {"en", "Only in layer/layers :"}, {"zh-tw", "僅在圖層中 :"}, {"cs", "Pouze ve vrstvě/vrstvách :"}, {"de", "Nur in Ebene/n :"}, {"fr", "Uniquement dans le(s) calque(s) :"},
        {"it", "Solo nel layer/layers :"}, {"hi", "केवल लेयर/लेयर्स में :"}, {"pl", "Tylko w warstwie/warstwach :"}, {"sr", "Samo u sloju/slojevima :"}, {"es", "Solo en capa/capas :"},
        {"tr", "Yalnızca katman/katmanlarda :"}, {"vi", "Chỉ trong lớp/các lớp :"}
    }
    ''' <summary>
    ''' Group_Poliline's caption. The check boxes set after it read CheckPoiskPoliLinii through
    ''' CheckPoiskReversObject.
    ''' </summary>
    Private Shared ReadOnly GroupPoliline As New Dictionary(Of String, String) From {
        {"ru", "Внешняя рамка создана :"}, {"en", "Outer frame created by :"}, {"zh-tw", "外部框架由以下方式建立 :"}, {"cs", "Vnější rámeček vytvořen :"}, {"de", "Äußerer Rahmen erstellt durch :"},
        {"fr", "Cadre extérieur créé par :"}, {"it", "Cornice esterna creata da :"}, {"hi", "बाहरी फ्रेम किसके द्वारा बनाया गया :"},
        {"pl", "Zewnętrzna ramka utworzona przez :"}, {"sr", "Spoljni okvir kreiran od :"}, {"es", "Marco exterior creado por :"}, {"tr", "Dış çerçeve oluşturan :"}, {"vi", "Khung bên ngoài được tạo bởi :"}
    }
    ''' <summary>
    ''' Check_PoiskPoliLinii's caption. The "tr" entry "Poliline" is the same spelling
    ''' CheckTolkoZamknutai uses, so both check boxes show one term in Turkish.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskPoliLinii As New Dictionary(Of String, String) From {
        {"ru", "Полилинией"}, {"en", "Polyline"}, {"zh-tw", "聚合線"}, {"cs", "Křivkou"}, {"de", "Polylinie"}, {"fr", "Polyligne"}, {"it", "Polilinea"}, {"hi", "पॉलीलाइन"},
        {"pl", "Polilinia"}, {"sr", "Polilinijom"}, {"es", "Polilínea"}, {"tr", "Poliline"}, {"vi", "Đa tuyến"}
    }
    ''' <summary>
    ''' Check_PoiskOtrezkiVramki's caption. MnuLineToFormat speaks of segments and this table of
    ''' lines; they are separate tables and can be reworded independently.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskOtrezkiVramki As New Dictionary(Of String, String) From {
        {"ru", "Отрезками"}, {"en", "Lines"}, {"zh-tw", "線條"}, {"cs", "Čárami"}, {"de", "Linien"}, {"fr", "Lignes"}, {"it", "Linee"}, {"hi", "रेखाएँ"},
        {"pl", "Liniami"}, {"sr", "Linijama"}, {"es", "Líneas"}, {"tr", "Çizgiler"}, {"vi", "Đường"}
    }
    ''' <summary>
    ''' Check_PoiskVIEWPORT's caption. The "ru" entry carries an extra parenthetical, and since "ru"
    ''' is the fallback, any code without a key here shows "Вьюпортом (вид. экраном)".
    ''' </summary>
    Private Shared ReadOnly CheckPoiskVIEWPORT As New Dictionary(Of String, String) From {
        {"ru", "Вьюпортом (вид. экраном)"}, {"en", "Viewport"}, {"zh-tw", "視埠"}, {"cs", "Výřezem"}, {"de", "Viewport"}, {"fr", "Viewport"}, {"it", "Viewport"}, {"hi", "व्यूपोर्ट"},
        {"pl", "Viewportem"}, {"sr", "Vjuportom"}, {"es", "Viewport"}, {"tr", "Görünüm penceresi"}, {"vi", "Viewport"}
    }
    ''' <summary>
    ''' The same word sits under every key but "hi". Since the "ru" entry is also "Proxy", a
    ''' language without a key here would still show the Latin word.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskProxy As New Dictionary(Of String, String) From {
        {"ru", "Proxy"}, {"en", "Proxy"}, {"zh-tw", "Proxy"}, {"cs", "Proxy"}, {"de", "Proxy"}, {"fr", "Proxy"}, {"it", "Proxy"}, {"hi", "प्रॉक्सी"},
        {"pl", "Proxy"}, {"sr", "Proxy"}, {"es", "Proxy"}, {"tr", "Proxy"}, {"vi", "Proxy"}
    }
    ''' <summary>
    ''' Check_UchetBloki's caption. Traced: "pl" gives "Blokiem", and "de" gives "Block", the same
    ''' as "en". Each still needs its own key so that it does not fall back to "Блоком".
    ''' </summary>
    Private Shared ReadOnly CheckUchetBloki As New Dictionary(Of String, String) From {
        {"ru", "Блоком"}, {"en", "Block"}, {"zh-tw", "圖塊"}, {"cs", "Blokem"}, {"de", "Block"}, {"fr", "Bloc"}, {"it", "Blocco"},
        {"hi", "ब्लॉक"}, {"pl", "Blokiem"}, {"sr", "Blokom"}, {"es", "Bloque"}, {"tr", "Blok"}, {"vi", "Khối"}
    }
    ''' <summary>
    ''' Check_PoiskTable's caption. Traced: "fr" gives "Tableau", while "fr-ca" is not a key and
    ''' gives "Таблицей".
    ''' </summary>
    Private Shared ReadOnly CheckPoiskTable As New Dictionary(Of String, String) From {
        {"ru", "Таблицей"}, {"en", "Table"}, {"zh-tw", "表格"}, {"cs", "Tabulkou"}, {"de", "Tabelle"}, {"fr", "Tableau"}, {"it", "Tabella"},
        {"hi", "तालिका"}, {"pl", "Tabelą"}, {"sr", "Tabelom"}, {"es", "Tabla"}, {"tr", "Tablo"}, {"vi", "Bảng"}
    }
    ''' <summary>
    ''' Every language needs its own key here even though most entries are the same. Without an "en"
    ''' key, for instance, the lookup would fall back to the "ru" entry and show the Cyrillic
    ''' "СПДС".
    ''' </summary>
    Private Shared ReadOnly CheckUchetSPDS As New Dictionary(Of String, String) From {
        {"ru", "СПДС GraphiCS"}, {"en", "SPDS GraphiCS"}, {"zh-tw", "SPDS GraphiCS"}, {"cs", "SPDS GraphiCS"}, {"de", "SPDS GraphiCS"}, {"fr", "SPDS GraphiCS"}, {"it", "SPDS GraphiCS"}, {"hi", "SPDS GraphiCS"},
        {"pl", "SPDS GraphiCS"}, {"sr", "SPDS GraphiCS"}, {"es", "SPDS GraphiCS"}, {"tr", "SPDS GraphiCS"}, {"vi", "SPDS GraphiCS"}
    }
    ''' <summary>
    ''' Check_TolkoZamknutai's caption. It is set among the outer-frame check boxes, right after
    ''' Check_UchetSPDS.
    ''' </summary>
    Private Shared ReadOnly CheckTolkoZamknutai As New Dictionary(Of String, String) From {
        {"ru", "Только замкнутая полилиния"}, {"en", "Closed polyline only"}, {"zh-tw", "僅封閉聚合線"}, {"cs", "Pouze uzavřená křivka"}, {"de", "Nur geschlossene Polylinie"}, {"fr", "Polyligne fermée uniquement"},
        {"it", "Solo polilinea chiusa"}, {"hi", "केवल बंद पॉलीलाइन"}, {"pl", "Tylko zamknięta polilinia"}, {"sr", "Samo zatvorena polilinija"}, {"es", "Solo polilínea cerrada"},
        {"tr", "Yalnızca kapalı poliline"}, {"vi", "Chỉ đa tuyến khép kín"}
    }
    ''' <summary>
    ''' Check_PoiskReversObject's caption. "Revers-Object" stays in Latin letters in most entries;
    ''' only "ru", "de" and "hi" adapt the term.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskReversObject As New Dictionary(Of String, String) From {
        {"ru", "Только Реверс-Объект"}, {"en", "Revers-Object only"}, {"zh-tw", "僅 Revers-Object"}, {"cs", "Pouze Revers-Object"}, {"de", "Nur Revers-Objekt"}, {"fr", "Revers-Object uniquement"},
        {"it", "Solo Revers-Object"}, {"hi", "केवल रिवर्स-ऑब्जेक्ट"}, {"pl", "Tylko Revers-Object"}, {"sr", "Samo Revers-Object"}, {"es", "Solo Revers-Object"},
        {"tr", "Yalnızca Revers-Object"}, {"vi", "Chỉ Revers-Object"}
    }
    ''' <summary>
    ''' The texts match MnuHelp and are kept separate so that Button_HelpSPDS can be reworded on its
    ''' own.
    ''' </summary>
    Private Shared ReadOnly ButtonHelpSPDS As New Dictionary(Of String, String) From {
        {"ru", "Справка"}, {"en", "Help"}, {"zh-tw", "說明"}, {"cs", "Nápověda"}, {"de", "Hilfe"}, {"fr", "Aide"}, {"it", "Guida"},
        {"hi", "सहायता"}, {"pl", "Pomoc"}, {"sr", "Pomoć"}, {"es", "Ayuda"}, {"tr", "Yardım"}, {"vi", "Trợ giúp"}
    }
    ''' <summary>
    ''' Button_ReversObject's Text. ApplyLanguage sets it right after Button_HelpSPDS, and both are
    ''' captions rather than tooltips.
    ''' </summary>
    Private Shared ReadOnly ButtonReversObject As New Dictionary(Of String, String) From {
        {"ru", "Выбор"}, {"en", "Select"}, {"zh-tw", "選擇"}, {"cs", "Výběr"}, {"de", "Auswahl"}, {"fr", "Sélectionner"}, {"it", "Seleziona"}, {"hi", "चुनें"},
        {"pl", "Wybór"}, {"sr", "Izbor"}, {"es", "Seleccionar"}, {"tr", "Seç"}, {"vi", "Chọn"}
    }
    ''' <summary>
    ''' Group_Block's caption. The six check boxes ApplyLanguage sets next read CheckMashtabPoBlock
    ''' through CheckTolkoSNameBlock.
    ''' </summary>
    Private Shared ReadOnly GroupBlock As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов - в блоках :"}, {"en", "Search formats - in blocks :"}, {"zh-tw", "搜尋格式 - 在圖塊中 :"}, {"cs", "Hledání formátů - v blocích :"}, {"de", "Formate suchen - in Blöcken :"},
        {"fr", "Rechercher des formats - dans les blocs :"}, {"it", "Cerca formati - nei blocchi :"}, {"hi", "प्रारूप खोजें - ब्लॉक में :"}, {"pl", "Szukaj formatów - w blokach :"},
        {"sr", "Pretraga formata - u blokovima :"}, {"es", "Buscar formatos - en bloques :"}, {"tr", "Formatları ara - bloklarda :"}, {"vi", "Tìm kiếm định dạng - trong khối :"}
    }
    ''' <summary>
    ''' Check_MashtabPoBlock's caption, the first of the block-related check boxes.
    ''' </summary>
    Private Shared ReadOnly CheckMashtabPoBlock As New Dictionary(Of String, String) From {
        {"ru", "Масштаб по блоку"}, {"en", "Scale by block"}, {"zh-tw", "按圖塊比例"}, {"cs", "Měřítko podle bloku"}, {"de", "Maßstab nach Block"}, {"fr", "Échelle par bloc"},
        {"it", "Scala per blocco"}, {"hi", "ब्लॉक द्वारा स्केल"}, {"pl", "Skala według bloku"}, {"sr", "Razmer po bloku"}, {"es", "Escala por bloque"},
        {"tr", "Bloka göre ölçek"}, {"vi", "Tỷ lệ theo khối"}
    }
    ''' <summary>
    ''' Check_BlockPoGabaritu's caption. Traced: "en" gives "By dimensions", and a full name such as
    ''' "english" is not a key and gives "По габариту".
    ''' </summary>
    Private Shared ReadOnly CheckBlockPoGabaritu As New Dictionary(Of String, String) From {
        {"ru", "По габариту"}, {"en", "By dimensions"}, {"zh-tw", "按尺寸"}, {"cs", "Podle rozměru"}, {"de", "Nach Abmessung"}, {"fr", "Par dimensions"}, {"it", "Per dimensioni"},
        {"hi", "आयाम द्वारा"}, {"pl", "Według wymiaru"}, {"sr", "Po gabaritu"}, {"es", "Por dimensiones"}, {"tr", "Boyutlara göre"}, {"vi", "Theo kích thước"}
    }
    ''' <summary>
    ''' Check_UchetVlojeniiBloki's caption.
    ''' </summary>
    Private Shared ReadOnly CheckUchetVlojeniiBloki As New Dictionary(Of String, String) From {
        {"ru", "Вложенные блоки"}, {"en", "Nested blocks"}, {"zh-tw", "嵌套圖塊"}, {"cs", "Vnořené bloky"}, {"de", "Verschachtelte Blöcke"}, {"fr", "Blocs imbriqués"},
        {"it", "Blocchi annidati"}, {"hi", "नेस्टेड ब्लॉक"}, {"pl", "Bloki zagnieżdżone"}, {"sr", "Ugnježdeni blokovi"}, {"es", "Bloques anidados"},
        {"tr", "İç içe bloklar"}, {"vi", "Khối lồng nhau"}
    }
    ''' <summary>
    ''' Check_UchetDinamicBloki's caption. This table and the next two all describe "only" filters,
    ''' and each reaches its control through its own statement.
    ''' </summary>
    Private Shared ReadOnly CheckUchetDinamicBloki As New Dictionary(Of String, String) From {
        {"ru", "Только динамические"}, {"en", "Dynamic only"}, {"zh-tw", "僅動態"}, {"cs", "Pouze dynamické"}, {"de", "Nur dynamisch"}, {"fr", "Dynamique uniquement"},
        {"it", "Solo dinamici"}, {"hi", "केवल गतिशील"}, {"pl", "Tylko dynamiczne"}, {"sr", "Samo dinamički"}, {"es", "Solo dinámicos"},
        {"tr", "Yalnızca dinamik"}, {"vi", "Chỉ động"}
    }
    ''' <summary>
    ''' Check_TolkoSAtributami's caption.
    ''' </summary>
    Private Shared ReadOnly CheckTolkoSAtributami As New Dictionary(Of String, String) From {
        {"ru", "Только с атрибутами"}, {"en", "With attributes only"}, {"zh-tw", "僅有屬性的"}, {"cs", "Pouze s atributy"}, {"de", "Nur mit Attributen"}, {"fr", "Avec attributs uniquement"},
        {"it", "Solo con attributi"}, {"hi", "केवल विशेषताओं वाले"}, {"pl", "Tylko z atrybutami"}, {"sr", "Samo sa atributima"}, {"es", "Solo con atributos"},
        {"tr", "Yalnızca öznitelikli"}, {"vi", "Chỉ có thuộc tính"}
    }
    ''' <summary>
    ''' Check_TolkoSNameBlock's caption, the last of the block check boxes before the sorting group.
    ''' </summary>
    Private Shared ReadOnly CheckTolkoSNameBlock As New Dictionary(Of String, String) From {
        {"ru", "Только с именем"}, {"en", "With name only"}, {"zh-tw", "僅有名稱的"}, {"cs", "Pouze s názvem"}, {"de", "Nur mit Namen"}, {"fr", "Avec nom uniquement"},
        {"it", "Solo con nome"}, {"hi", "केवल नाम वाले"}, {"pl", "Tylko z nazwą"}, {"sr", "Samo sa imenom"}, {"es", "Solo con nombre"},
        {"tr", "Yalnızca adı olan"}, {"vi", "Chỉ có tên"}
    }
    ''' <summary>
    ''' Group_Sort's caption. The next six radio-button tables feed the options that ApplyLanguage
    ''' sets after it.
    ''' </summary>
    Private Shared ReadOnly GroupSort As New Dictionary(Of String, String) From {
        {"ru", "Сортировка"}, {"en", "Sorting"}, {"zh-tw", "排序"}, {"cs", "Řazení"}, {"de", "Sortierung"}, {"fr", "Tri"}, {"it", "Ordinamento"}, {"hi", "क्रमबद्ध करें"},
        {"pl", "Sortowanie"}, {"sr", "Sortiranje"}, {"es", "Ordenar"}, {"tr", "Sıralama"}, {"vi", "Sắp xếp"}
    }
    ''' <summary>
    ''' Radio_SortirovkaByLine's caption. Its "tr" wording "Hatlarına göre" also opens
    ''' CheckPublishByLine's "tr" entry, so the sorting option and the publishing option use one
    ''' term.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaByLine As New Dictionary(Of String, String) From {
        {"ru", "По Линиям"}, {"en", "By Lines"}, {"zh-tw", "按線"}, {"cs", "Po Linkách"}, {"de", "Nach Linien"}, {"fr", "Par Lignes"}, {"it", "Per Linee"}, {"hi", "लाइनों द्वारा"},
        {"pl", "Według Linii"}, {"sr", "Po Linijama"}, {"es", "Por Líneas"}, {"tr", "Hatlarına göre"}, {"vi", "Theo Đường"}
    }
    ''' <summary>
    ''' Radio_SortirovkaList's caption. Traced: "de" gives "Nach Blatt-Nr.", with the abbreviation's
    ''' full stop kept in the string.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaList As New Dictionary(Of String, String) From {
        {"ru", "По № листа"}, {"en", "By Sheet No."}, {"zh-tw", "按圖紙編號"}, {"cs", "Podle č. listu"}, {"de", "Nach Blatt-Nr."}, {"fr", "Par N° de feuille"}, {"it", "Per N° foglio"}, {"hi", "शीट संख्या द्वारा"},
        {"pl", "Według nr arkusza"}, {"sr", "Po br. lista"}, {"es", "Por N° de hoja"}, {"tr", "Sayfa Numarasına göre"}, {"vi", "Theo số trang"}
    }
    ''' <summary>
    ''' Radio_SortirovkaFormat's caption.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaFormat As New Dictionary(Of String, String) From {
        {"ru", "По формату"}, {"en", "By format"}, {"zh-tw", "按格式"}, {"cs", "Podle formátu"}, {"de", "Nach Format"}, {"fr", "Par format"}, {"it", "Per formato"}, {"hi", "प्रारूप द्वारा"},
        {"pl", "Według formatu"}, {"sr", "Po formatu"}, {"es", "Por formato"}, {"tr", "Formatına göre"}, {"vi", "Theo định dạng"}
    }
    ''' <summary>
    ''' Radio_SortirovkaStranica's caption. Traced: "fr" gives "Par N° de page", where
    ''' RadioSortirovkaList gives "Par N° de feuille".
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaStranica As New Dictionary(Of String, String) From {
        {"ru", "По № страницы"}, {"en", "By Page No."}, {"zh-tw", "按頁碼"}, {"cs", "Podle č. stránky"}, {"de", "Nach Seiten-Nr."}, {"fr", "Par N° de page"}, {"it", "Per N° pagina"}, {"hi", "पृष्ठ संख्या द्वारा"},
        {"pl", "Według nr strony"}, {"sr", "Po br. stranice"}, {"es", "Por N° de página"}, {"tr", "Sayfa Numarasına göre"}, {"vi", "Theo số trang"}
    }
    ''' <summary>
    ''' The "С" at the start of "Сolumns" is a Cyrillic letter, both in this field and in the form
    ''' control name used in ApplyLanguage. Typed with a Latin C, either name refers to a member
    ''' that is not declared.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaСolumns As New Dictionary(Of String, String) From {
        {"ru", "По столбцам"}, {"en", "By columns"}, {"zh-tw", "按欄位"}, {"cs", "Podle sloupců"}, {"de", "Nach Spalten"}, {"fr", "Par colonnes"}, {"it", "Per colonne"}, {"hi", "कॉलम द्वारा"},
        {"pl", "Według kolumn"}, {"sr", "Po kolonama"}, {"es", "Por columnas"}, {"tr", "Sütunlara göre"}, {"vi", "Theo cột"}
    }
    ''' <summary>
    ''' Radio_SortirovkaVkladka's caption, the last of the six sorting radio labels.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaVkladka As New Dictionary(Of String, String) From {
        {"ru", "По вкладкам"}, {"en", "By tabs"}, {"zh-tw", "按頁籤"}, {"cs", "Podle karet"}, {"de", "Nach Registerkarten"}, {"fr", "Par onglets"}, {"it", "Per schede"}, {"hi", "टैब द्वारा"},
        {"pl", "Według kart"}, {"sr", "Po karticama"}, {"es", "Por pestañas"}, {"tr", "Sekmelere göre"}, {"vi", "Theo tab"}
    }
    ''' <summary>
    ''' Check_UchetImeniSort's caption. CheckUchetShifrSort labels its companion check box and is
    ''' set by the next statement.
    ''' </summary>
    Private Shared ReadOnly CheckUchetImeniSort As New Dictionary(Of String, String) From {
        {"ru", "Учет имени"}, {"en", "Name consideration"}, {"zh-tw", "名稱考量"}, {"cs", "Zohlednění názvu"}, {"de", "Namensberücksichtigung"}, {"fr", "Prise en compte du nom"}, {"it", "Considerazione nome"}, {"hi", "नाम पर विचार"},
        {"pl", "Uwzględnienie nazwy"}, {"sr", "Uzimanje u obzir imena"}, {"es", "Consideración del nombre"}, {"tr", "Ad dikkate alınması"}, {"vi", "Xem xét tên"}
    }
    ''' <summary>
    ''' Check_UchetShifrSort's caption. Traced: "sr" gives "Uzimanje u obzir šifre", while "sr-cyrl"
    ''' is not a key and gives "Учет шифра".
    ''' </summary>
    Private Shared ReadOnly CheckUchetShifrSort As New Dictionary(Of String, String) From {
        {"ru", "Учет шифра"}, {"en", "Code consideration"}, {"zh-tw", "代碼考量"}, {"cs", "Zohlednění kódu"}, {"de", "Codeberücksichtigung"}, {"fr", "Prise en compte du code"}, {"it", "Considerazione codice"}, {"hi", "कोड पर विचार"},
        {"pl", "Uwzględnienie kodu"}, {"sr", "Uzimanje u obzir šifre"}, {"es", "Consideración del código"}, {"tr", "Kod dikkate alınması"}, {"vi", "Xem xét mã"}
    }
    ''' <summary>
    ''' TXT_Dopusk's Text. "cs" holds the same word "Tolerance" as "en" but still needs its own key
    ''' to avoid the Russian fallback.
    ''' </summary>
    Private Shared ReadOnly TxtDopusk As New Dictionary(Of String, String) From {
        {"ru", "Допуск :"}, {"en", "Tolerance :"}, {"zh-tw", "公差 :"}, {"cs", "Tolerance :"}, {"de", "Toleranz :"}, {"fr", "Tolérance :"}, {"it", "Tolleranza :"}, {"hi", "सहनशीलता :"},
        {"pl", "Tolerancja :"}, {"sr", "Tolerancija :"}, {"es", "Tolerancia :"}, {"tr", "Tolerans :"}, {"vi", "Dung sai :"}
    }
    ''' <summary>
    ''' Group_SortirovkaLayout's caption. The two radio tables after it hold the alphabetical and
    ''' by-order choices for layout tab names.
    ''' </summary>
    Private Shared ReadOnly GroupSortirovkaLayout As New Dictionary(Of String, String) From {
        {"ru", "Имя Вкладки Layout"}, {"en", "Layout Tab Name"}, {"zh-tw", "佈局頁籤名稱"}, {"cs", "Název karty Rozvržení"}, {"de", "Layout-Registerkartenname"}, {"fr", "Nom de l'onglet Layout"},
        {"it", "Nome della scheda Layout"}, {"hi", "लेआउट टैब का नाम"}, {"pl", "Nazwa karty Układ"}, {"sr", "Naziv kartice Raspored"}, {"es", "Nombre de la pestaña Layout"},
        {"tr", "Layout Sekme Adı"}, {"vi", "Tên tab Layout"}
    }
    ''' <summary>
    ''' Radio_SortirovkaLayoutByName's caption.
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaLayoutByName As New Dictionary(Of String, String) From {
        {"ru", "По алфавиту"}, {"en", "Alphabetical"}, {"zh-tw", "按字母順序"}, {"cs", "Abecedně"}, {"de", "Alphabetisch"}, {"fr", "Alphabétique"}, {"it", "Alfabetico"}, {"hi", "वर्णानुक्रम में"},
        {"pl", "Alfabetycznie"}, {"sr", "Abecedno"}, {"es", "Alfabético"}, {"tr", "Alfabetik"}, {"vi", "Theo bảng chữ cái"}
    }
    ''' <summary>
    ''' Radio_SortirovkaLayoutByOrder's caption. Traced: "it" gives "Per ordine", while "it-ch" is
    ''' not a key and gives "По расположению".
    ''' </summary>
    Private Shared ReadOnly RadioSortirovkaLayoutByOrder As New Dictionary(Of String, String) From {
        {"ru", "По расположению"}, {"en", "By order"}, {"zh-tw", "按順序"}, {"cs", "Podle pořadí"}, {"de", "Nach Reihenfolge"}, {"fr", "Par ordre"}, {"it", "Per ordine"}, {"hi", "क्रम द्वारा"},
        {"pl", "Według kolejności"}, {"sr", "Po redosledu"}, {"es", "Por orden"}, {"tr", "Sıraya göre"}, {"vi", "Theo thứ tự"}
    }
    ''' <summary>
    ''' TXT_Shabloni's Text, applied unchanged like the other label tables.
    ''' </summary>
    Private Shared ReadOnly TxtShabloni As New Dictionary(Of String, String) From {
        {"ru", "По шаблону :"}, {"en", "By template :"}, {"zh-tw", "按範本 :"}, {"cs", "Podle šablony :"}, {"de", "Nach Vorlage :"}, {"fr", "Par modèle :"}, {"it", "Per modello :"}, {"hi", "टेम्पलेट द्वारा :"},
        {"pl", "Według szablonu :"}, {"sr", "Po šablonu :"}, {"es", "Por plantilla :"}, {"tr", "Şablona göre :"}, {"vi", "Theo mẫu :"}
    }
    ''' <summary>
    ''' Check_AutoFolderPrint's caption. Several entries are written as one compound word, such as
    ''' "AutoPrint" and "AutoDruck", and are shown as written.
    ''' </summary>
    Private Shared ReadOnly CheckAutoFolderPrint As New Dictionary(Of String, String) From {
        {"ru", "АвтоПечать"}, {"en", "AutoPrint"}, {"zh-tw", "自動列印"}, {"cs", "AutoTisk"}, {"de", "AutoDruck"}, {"fr", "AutoImpression"}, {"it", "AutoStampa"}, {"hi", "ऑटोप्रिंट"},
        {"pl", "AutoDruk"}, {"sr", "AutoŠtampanje"}, {"es", "AutoImpresión"}, {"tr", "OtomatikYazdır"}, {"vi", "Tự động in"}
    }
    ''' <summary>
    ''' Check_DeystvieStart's caption. ButtonDeystvie feeds Button_Deystvie, which ApplyLanguage
    ''' sets with the next statement.
    ''' </summary>
    Private Shared ReadOnly CheckDeystvieStart As New Dictionary(Of String, String) From {
        {"ru", "Действие"}, {"en", "Action"}, {"zh-tw", "動作"}, {"cs", "Akce"}, {"de", "Aktion"}, {"fr", "Action"}, {"it", "Azione"}, {"hi", "कार्रवाई"},
        {"pl", "Akcja"}, {"sr", "Akcija"}, {"es", "Acción"}, {"tr", "Eylem"}, {"vi", "Hành động"}
    }
    ''' <summary>
    ''' Button_Deystvie's Text. Traced: "es" gives "Parámetros de acción".
    ''' </summary>
    Private Shared ReadOnly ButtonDeystvie As New Dictionary(Of String, String) From {
        {"ru", "Параметры Действие"}, {"en", "Action Parameters"}, {"zh-tw", "動作參數"}, {"cs", "Parametry Akce"}, {"de", "Aktionsparameter"}, {"fr", "Paramètres d'action"},
        {"it", "Parametri azione"}, {"hi", "कार्रवाई पैरामीटर"}, {"pl", "Parametry akcji"}, {"sr", "Parametri akcije"}, {"es", "Parámetros de acción"},
        {"tr", "Eylem parametreleri"}, {"vi", "Tham số hành động"}
    }
    ''' <summary>
    ''' Button_VernutInDrawing's Text. Traced: "vi" gives "Quay lại bản vẽ", while "vi-vn" is not a
    ''' key and gives "Вернуть в чертёж".
    ''' </summary>
    Private Shared ReadOnly ButtonVernutInDrawing As New Dictionary(Of String, String) From {
        {"ru", "Вернуть в чертёж"}, {"en", "Return to drawing"}, {"zh-tw", "返回圖面"}, {"cs", "Vrátit do výkresu"}, {"de", "Zurück zur Zeichnung"}, {"fr", "Retourner au dessin"},
        {"it", "Ritorna al disegno"}, {"hi", "ड्राइंग पर वापस जाएँ"}, {"pl", "Wróć do rysunku"}, {"sr", "Vrati se u crtež"}, {"es", "Volver al dibujo"},
        {"tr", "Çizime dön"}, {"vi", "Quay lại bản vẽ"}
    }
    ''' <summary>
    ''' Button_PokazatStolbci's Text. The trailing "..." is part of every entry, so the button shows
    ''' it in each language.
    ''' </summary>
    Private Shared ReadOnly ButtonPokazatStolbci As New Dictionary(Of String, String) From {
        {"ru", "Столбцы..."}, {"en", "Columns..."}, {"zh-tw", "欄位..."}, {"cs", "Sloupce..."}, {"de", "Spalten..."}, {"fr", "Colonnes..."}, {"it", "Colonne..."}, {"hi", "कॉलम..."},
        {"pl", "Kolumny..."}, {"sr", "Kolone..."}, {"es", "Columnas..."}, {"tr", "Sütunlar..."}, {"vi", "Cột..."}
    }
    ''' <summary>
    ''' Tooltip of Button_UdalitStroku. ContMenuDeleteRow holds the same strings for the
    ''' context-menu item and is applied separately.
    ''' </summary>
    Private Shared ReadOnly ButtonUdalitStrokuTT As New Dictionary(Of String, String) From {
        {"ru", "Удалить строку"}, {"en", "Delete row"}, {"zh-tw", "刪除列"}, {"cs", "Smazat řádek"}, {"de", "Zeile löschen"}, {"fr", "Supprimer la ligne"}, {"it", "Elimina riga"}, {"hi", "पंक्ति हटाएँ"},
        {"pl", "Usuń wiersz"}, {"sr", "Obriši red"}, {"es", "Eliminar fila"}, {"tr", "Satırı sil"}, {"vi", "Xóa hàng"}
    }
    ''' <summary>
    ''' Tooltip of Button_MoveDown. This table and the next three form up/down pairs, and each is
    ''' matched to its button only by the statement that names both.
    ''' </summary>
    Private Shared ReadOnly ButtonMoveDownTT As New Dictionary(Of String, String) From {
        {"ru", "Переместить строку вниз"}, {"en", "Move row down"}, {"zh-tw", "向下移動列"}, {"cs", "Posunout řádek dolů"}, {"de", "Zeile nach unten verschieben"}, {"fr", "Déplacer la ligne vers le bas"},
        {"it", "Sposta riga in basso"}, {"hi", "पंक्ति नीचे ले जाएँ"}, {"pl", "Przenieś wiersz w dół"}, {"sr", "Pomeri red na dole"}, {"es", "Mover fila hacia abajo"},
        {"tr", "Satırı aşağı taşı"}, {"vi", "Di chuyển hàng xuống"}
    }
    ''' <summary>
    ''' Tooltip of Button_MoveUP. If this table and ButtonMoveDownTT were swapped in their
    ''' ApplyLanguage statements, the hover texts would be swapped with no compile error, since both
    ''' have the same type.
    ''' </summary>
    Private Shared ReadOnly ButtonMoveUPTT As New Dictionary(Of String, String) From {
        {"ru", "Переместить строку вверх"}, {"en", "Move row up"}, {"zh-tw", "向上移動列"}, {"cs", "Posunout řádek nahoru"}, {"de", "Zeile nach oben verschieben"}, {"fr", "Déplacer la ligne vers le haut"},
        {"it", "Sposta riga in alto"}, {"hi", "पंक्ति ऊपर ले जाएँ"}, {"pl", "Przenieś wiersz w górę"}, {"sr", "Pomeri red na gore"}, {"es", "Mover fila hacia arriba"},
        {"tr", "Satırı yukarı taşı"}, {"vi", "Di chuyển hàng lên"}
    }
    ''' <summary>
    ''' Tooltip of Button_MoveFullUp, the move to the first row.
    ''' </summary>
    Private Shared ReadOnly ButtonMoveFullUpTT As New Dictionary(Of String, String) From {
        {"ru", "Переместить на первую строку"}, {"en", "Move to first row"}, {"zh-tw", "移到第一列"}, {"cs", "Přesunout na první řádek"}, {"de", "In erste Zeile verschieben"}, {"fr", "Déplacer vers la première ligne"},
        {"it", "Sposta alla prima riga"}, {"hi", "पहली पंक्ति में ले जाएँ"}, {"pl", "Przenieś do pierwszego wiersza"}, {"sr", "Premesti na prvi red"}, {"es", "Mover a la primera fila"},
        {"tr", "İlk satıra taşı"}, {"vi", "Di chuyển đến hàng đầu tiên"}
    }
    ''' <summary>
    ''' Tooltip of Button_MoveFullDown, the move to the last row. Traced: "tr" gives "Son satıra
    ''' taşı".
    ''' </summary>
    Private Shared ReadOnly ButtonMoveFullDownTT As New Dictionary(Of String, String) From {
        {"ru", "Переместить на последнюю строку"}, {"en", "Move to last row"}, {"zh-tw", "移到最後一列"}, {"cs", "Přesunout na poslední řádek"}, {"de", "In letzte Zeile verschieben"}, {"fr", "Déplacer vers la dernière ligne"},
        {"it", "Sposta all'ultima riga"}, {"hi", "अंतिम पंक्ति में ले जाएँ"}, {"pl", "Przenieś do ostatniego wiersza"}, {"sr", "Premesti na poslednji red"}, {"es", "Mover a la última fila"},
        {"tr", "Son satıra taşı"}, {"vi", "Di chuyển đến hàng cuối cùng"}
    }
    ''' <summary>
    ''' Tooltip of Button_PokazatRamku. As in ButtonVidelitRamkiTT, one pair per source line is
    ''' layout only.
    ''' </summary>
    Private Shared ReadOnly ButtonPokazatRamkuTT As New Dictionary(Of String, String) From {
        {"ru", "Показать формат в чертеже по выбору в таблице"},
        {"en", "Show format in drawing by selection in table"},
        {"zh-tw", "按表格中的選擇在圖面中顯示格式"},
        {"cs", "Zobrazit formát ve výkresu podle výběru v tabulce"},
        {"de", "Format in der Zeichnung gemäß Auswahl in der Tabelle anzeigen"},
        {"fr", "Afficher le format dans le dessin selon la sélection dans le tableau"},
        {"it", "Mostra il formato nel disegno in base alla selezione nella tabella"},
        {"hi", "तालिका में चयन द्वारा ड्राइंग में प्रारूप दिखाएँ"},
        {"pl", "Pokaż format na rysunku według wyboru w tabeli"},
        {"sr", "Prikaži format u crtežu prema izboru u tabeli"},
        {"es", "Mostrar formato en el dibujo según selección en la tabla"},
        {"tr", "Tablodaki seçime göre çizimde formatı göster"},
        {"vi", "Hiển thị định dạng trong bản vẽ theo lựa chọn trong bảng"}
    }
    ''' <summary>
    ''' Tooltip of Button_NaitiFormatiVnutriPolyline. It is the last tooltip in the row-button run;
    ''' the next statements switch back to button captions.
    ''' </summary>
    Private Shared ReadOnly ButtonNaitiFormatiVnutriPolylineTT As New Dictionary(Of String, String) From {
        {"ru", "Выбрать внутри полилиний"}, {"en", "Select inside polylines"}, {"zh-tw", "在聚合線內選擇"}, {"cs", "Vybrat uvnitř křivek"}, {"de", "Innerhalb von Polylinien auswählen"}, {"fr", "Sélectionner à l'intérieur des polylignes"},
        {"it", "Seleziona all'interno delle polilinee"}, {"hi", "पॉलीलाइन के अंदर चुनें"}, {"pl", "Wybierz wewnątrz polilinii"}, {"sr", "Izaberi unutar polilinija"},
        {"es", "Seleccionar dentro de polilíneas"}, {"tr", "Polilinlerin içinden seç"}, {"vi", "Chọn bên trong đa tuyến"}
    }
    ''' <summary>
    ''' The texts match MnuSelWindow; this table sets the caption of Button_VibratNaitiFormati, not
    ''' a tooltip.
    ''' </summary>
    Private Shared ReadOnly ButtonVibratNaitiFormati As New Dictionary(Of String, String) From {
        {"ru", "Выбрать рамкой"}, {"en", "Select by frame"}, {"zh-tw", "按框架選擇"}, {"cs", "Vybrat rámečkem"}, {"de", "Mit Rahmen auswählen"}, {"fr", "Sélectionner par cadre"},
        {"it", "Seleziona per cornice"}, {"hi", "फ्रेम द्वारा चुनें"}, {"pl", "Wybierz ramką"}, {"sr", "Izaberi okvirom"}, {"es", "Seleccionar por marco"},
        {"tr", "Çerçeve ile seç"}, {"vi", "Chọn bằng khung"}
    }
    ''' <summary>
    ''' The texts match MnuSelAll; this table sets the caption of Button_NaitiFormati.
    ''' </summary>
    Private Shared ReadOnly ButtonNaitiFormati As New Dictionary(Of String, String) From {
        {"ru", "Найти все форматы"}, {"en", "Find all formats"}, {"zh-tw", "尋找所有格式"}, {"cs", "Najít všechny formáty"}, {"de", "Alle Formate finden"}, {"fr", "Trouver tous les formats"},
        {"it", "Trova tutti i formati"}, {"hi", "सभी प्रारूप खोजें"}, {"pl", "Znajdź wszystkie formaty"}, {"sr", "Pronađi sve formate"}, {"es", "Encontrar todos los formatos"},
        {"tr", "Tüm formatları bul"}, {"vi", "Tìm tất cả định dạng"}
    }
    ''' <summary>
    ''' The texts match MnuPrint; this table sets the caption of Button_Print.
    ''' </summary>
    Private Shared ReadOnly ButtonPrint As New Dictionary(Of String, String) From {
        {"ru", "Печать"}, {"en", "Print"}, {"zh-tw", "列印"}, {"cs", "Tisk"}, {"de", "Drucken"}, {"fr", "Imprimer"}, {"it", "Stampa"}, {"hi", "प्रिंट करें"},
        {"pl", "Drukuj"}, {"sr", "Štampaj"}, {"es", "Imprimir"}, {"tr", "Yazdır"}, {"vi", "In"}
    }
    ''' <summary>
    ''' The texts match MnuPublishPrinter; this table sets the caption of Button_PublishPrinter.
    ''' </summary>
    Private Shared ReadOnly ButtonPublishPrinter As New Dictionary(Of String, String) From {
        {"ru", "Публикация на принтер"}, {"en", "Publish to printer"}, {"zh-tw", "發佈到印表機"}, {"cs", "Publikovat na tiskárnu"}, {"de", "Auf Drucker veröffentlichen"}, {"fr", "Publier sur l'imprimante"},
        {"it", "Pubblica su stampante"}, {"hi", "प्रिंटर पर प्रकाशित करें"}, {"pl", "Publikuj na drukarce"}, {"sr", "Objavi na štampaču"}, {"es", "Publicar en impresora"},
        {"tr", "Yazıcıda yayınla"}, {"vi", "Xuất bản lên máy in"}
    }
    ''' <summary>
    ''' The texts match MnuPublishPDF; this table sets the caption of Button_PUBLISH.
    ''' </summary>
    Private Shared ReadOnly ButtonPUBLISH As New Dictionary(Of String, String) From {
        {"ru", "Публикация в PDF"}, {"en", "Publish to PDF"}, {"zh-tw", "發佈為 PDF"}, {"cs", "Publikovat do PDF"}, {"de", "Als PDF veröffentlichen"}, {"fr", "Publier en PDF"},
        {"it", "Pubblica in PDF"}, {"hi", "PDF में प्रकाशित करें"}, {"pl", "Publikuj do PDF"}, {"sr", "Objavi u PDF"}, {"es", "Publicar en PDF"},
        {"tr", "PDF'de yayınla"}, {"vi", "Xuất bản sang PDF"}
    }
    ''' <summary>
    ''' Check_PublishByFile's caption. "PDF" appears in Latin letters in every entry, and the
    ''' strings reach the control unchanged.
    ''' </summary>
    Private Shared ReadOnly CheckPublishByFile As New Dictionary(Of String, String) From {
        {"ru", "Каждый файл - в отдельный PDF"}, {"en", "Each file - to separate PDF"}, {"zh-tw", "每個檔案轉為獨立的PDF"}, {"cs", "Každý soubor do samostatného PDF"},
        {"de", "Jede Datei in eine separate PDF"}, {"fr", "Chaque fichier dans un PDF séparé"}, {"it", "Ogni file in un PDF separato"}, {"hi", "प्रत्येक फ़ाइल को अलग PDF में"},
        {"pl", "Każdy plik do osobnego PDF"}, {"sr", "Свака датотека у посебан PDF"}, {"es", "Cada archivo en un PDF separado"}, {"tr", "Her dosya ayrı bir PDF'e"}, {"vi", "Mỗi tệp thành một PDF riêng"}
    }
    ''' <summary>
    ''' Check_PublishByLine's caption. Traced: "cs" gives "Soubory podle Linek", while "CS"
    ''' lowercases to the same key and gives the same text.
    ''' </summary>
    Private Shared ReadOnly CheckPublishByLine As New Dictionary(Of String, String) From {
        {"ru", "Файлы по Линиям"}, {"en", "Files by Lines"}, {"zh-tw", "按線的檔案"}, {"cs", "Soubory podle Linek"}, {"de", "Dateien nach Linien"}, {"fr", "Fichiers par Lignes"}, {"it", "File per Linee"}, {"hi", "लाइनों द्वारा फ़ाइलें"},
        {"pl", "Pliki według Linii"}, {"sr", "Datoteke po Linijama"}, {"es", "Archivos por Líneas"}, {"tr", "Hatlarına göre dosyalar"}, {"vi", "Tệp theo Đường"}
    }
    ''' <summary>
    ''' Check_PublishByZadanie's caption. CheckZadanie, set next, labels the separate option of
    ''' dividing into tasks.
    ''' </summary>
    Private Shared ReadOnly CheckPublishByZadanie As New Dictionary(Of String, String) From {
        {"ru", "Файлы по Заданиям"}, {"en", "Files by Tasks"}, {"zh-tw", "按任務的檔案"}, {"cs", "Soubory podle Úkolů"}, {"de", "Dateien nach Aufgaben"}, {"fr", "Fichiers par Tâches"}, {"it", "File per Attività"}, {"hi", "कार्यों द्वारा फ़ाइलें"},
        {"pl", "Pliki według Zadań"}, {"sr", "Datoteke po Zadacima"}, {"es", "Archivos por Tareas"}, {"tr", "Görevlere göre dosyalar"}, {"vi", "Tệp theo Nhiệm vụ"}
    }
    ''' <summary>
    ''' Check_Zadanie's caption.
    ''' </summary>
    Private Shared ReadOnly CheckZadanie As New Dictionary(Of String, String) From {
        {"ru", "Делить на задания"}, {"en", "Divide into tasks"}, {"zh-tw", "劃分為任務"}, {"cs", "Rozdělit na úkoly"}, {"de", "In Aufgaben aufteilen"}, {"fr", "Diviser en tâches"}, {"it", "Dividi in attività"}, {"hi", "कार्यों में विभाजित करें"},
        {"pl", "Podziel na zadania"}, {"sr", "Podeli na zadatke"}, {"es", "Dividir en tareas"}, {"tr", "Görevlere böl"}, {"vi", "Chia thành nhiệm vụ"}
    }
    ''' <summary>
    ''' Check_DobavitVtablicu's caption. Traced: "de" gives "Zur Sammlung hinzufügen".
    ''' </summary>
    Private Shared ReadOnly CheckDobavitVtablicu As New Dictionary(Of String, String) From {
        {"ru", "Добавить к набору"}, {"en", "Add to set"}, {"zh-tw", "新增到集合"}, {"cs", "Přidat do sady"}, {"de", "Zur Sammlung hinzufügen"}, {"fr", "Ajouter à l'ensemble"}, {"it", "Aggiungi al set"}, {"hi", "सेट में जोड़ें"},
        {"pl", "Dodaj do zestawu"}, {"sr", "Dodaj u set"}, {"es", "Agregar al conjunto"}, {"tr", "Kümeye ekle"}, {"vi", "Thêm vào bộ"}
    }
    ''' <summary>
    ''' Check_UshotProzrachnost's caption. The single word "Transparency" in each language is the
    ''' whole label.
    ''' </summary>
    Private Shared ReadOnly CheckUshotProzrachnost As New Dictionary(Of String, String) From {
        {"ru", "Прозрачность"}, {"en", "Transparency"}, {"zh-tw", "透明度"}, {"cs", "Průhlednost"}, {"de", "Transparenz"}, {"fr", "Transparence"}, {"it", "Trasparenza"}, {"hi", "पारदर्शिता"},
        {"pl", "Przezroczystość"}, {"sr", "Prozirnost"}, {"es", "Transparencia"}, {"tr", "Şeffaflık"}, {"vi", "Độ trong suốt"}
    }
    ''' <summary>
    ''' TXT_Text_PrintCopy's Text. Unlike the " :" labels, these entries put the colon right after
    ''' the word with no space.
    ''' </summary>
    Private Shared ReadOnly TxtTextPrintCopy As New Dictionary(Of String, String) From {
        {"ru", "Копий:"}, {"en", "Copies:"}, {"zh-tw", "份數:"}, {"cs", "Kopií:"}, {"de", "Kopien:"}, {"fr", "Copies:"}, {"it", "Copie:"}, {"hi", "प्रतियाँ:"},
        {"pl", "Kopie:"}, {"sr", "Kopija:"}, {"es", "Copias:"}, {"tr", "Kopya:"}, {"vi", "Bản sao:"}
    }
    ''' <summary>
    ''' ContMenu_Copy's Text. The seven ContMenu tables from here on feed the context-menu items
    ''' that ApplyLanguage sets last.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopy As New Dictionary(Of String, String) From {
        {"ru", "Копировать"}, {"en", "Copy"}, {"zh-tw", "複製"}, {"cs", "Kopírovat"}, {"de", "Kopieren"}, {"fr", "Copier"}, {"it", "Copia"}, {"hi", "कॉपी करें"},
        {"pl", "Kopiuj"}, {"sr", "Kopiraj"}, {"es", "Copiar"}, {"tr", "Kopyala"}, {"vi", "Sao chép"}
    }
    ''' <summary>
    ''' ContMenu_CopyAll's Text. Traced: "fr" gives "Tout copier", where ContMenuCopy gives
    ''' "Copier".
    ''' </summary>
    Private Shared ReadOnly ContMenuCopyAll As New Dictionary(Of String, String) From {
        {"ru", "Копировать все"}, {"en", "Copy all"}, {"zh-tw", "複製全部"}, {"cs", "Kopírovat vše"}, {"de", "Alle kopieren"}, {"fr", "Tout copier"}, {"it", "Copia tutto"}, {"hi", "सभी कॉपी करें"},
        {"pl", "Kopiuj wszystko"}, {"sr", "Kopiraj sve"}, {"es", "Copiar todo"}, {"tr", "Tümünü kopyala"}, {"vi", "Sao chép tất cả"}
    }
    ''' <summary>
    ''' ContMenu_Paste's Text. Traced: "sr" gives "Nalepi", while "sr-latn" is not a key and gives
    ''' "Вставить".
    ''' </summary>
    Private Shared ReadOnly ContMenuPaste As New Dictionary(Of String, String) From {
        {"ru", "Вставить"}, {"en", "Paste"}, {"zh-tw", "貼上"}, {"cs", "Vložit"}, {"de", "Einfügen"}, {"fr", "Coller"}, {"it", "Incolla"}, {"hi", "चिपकाएँ"},
        {"pl", "Wklej"}, {"sr", "Nalepi"}, {"es", "Pegar"}, {"tr", "Yapıştır"}, {"vi", "Dán"}
    }
    ''' <summary>
    ''' The texts match ButtonUdalitStrokuTT. The context-menu entry and the row button's tooltip
    ''' come from separate tables, so a change to one leaves the other as it was.
    ''' </summary>
    Private Shared ReadOnly ContMenuDeleteRow As New Dictionary(Of String, String) From {
        {"ru", "Удалить строку"}, {"en", "Delete row"}, {"zh-tw", "刪除列"}, {"cs", "Smazat řádek"}, {"de", "Zeile löschen"}, {"fr", "Supprimer la ligne"}, {"it", "Elimina riga"}, {"hi", "पंक्ति हटाएँ"},
        {"pl", "Usuń wiersz"}, {"sr", "Obriši red"}, {"es", "Eliminar fila"}, {"tr", "Satırı sil"}, {"vi", "Xóa hàng"}
    }
    ''' <summary>
    ''' ContMenu_Clear's Text.
    ''' </summary>
    Private Shared ReadOnly ContMenuClear As New Dictionary(Of String, String) From {
        {"ru", "Очистить ячейки"}, {"en", "Clear cells"}, {"zh-tw", "清除儲存格"}, {"cs", "Vymazat buňky"}, {"de", "Zellen löschen"}, {"fr", "Effacer les cellules"}, {"it", "Cancella celle"}, {"hi", "सेल साफ़ करें"},
        {"pl", "Wyczyść komórki"}, {"sr", "Obriši ćelije"}, {"es", "Limpiar celdas"}, {"tr", "Hücreleri temizle"}, {"vi", "Xóa ô"}
    }
    ''' <summary>
    ''' ContMenu_ZRazdelit's Text. Traced: "hi" gives "विभाजित करें".
    ''' </summary>
    Private Shared ReadOnly ContMenuZRazdelit As New Dictionary(Of String, String) From {
        {"ru", "Разделить"}, {"en", "Split"}, {"zh-tw", "分割"}, {"cs", "Rozdělit"}, {"de", "Teilen"}, {"fr", "Diviser"}, {"it", "Dividi"}, {"hi", "विभाजित करें"},
        {"pl", "Podziel"}, {"sr", "Podeli"}, {"es", "Dividir"}, {"tr", "Böl"}, {"vi", "Chia"}
    }
    ''' <summary>
    ''' ContMenu_AllByActive's Text, the last table in the class and the last one ApplyLanguage
    ''' reads.
    ''' </summary>
    Private Shared ReadOnly ContMenuAllByActive As New Dictionary(Of String, String) From {
        {"ru", "Все по активной"}, {"en", "All by active"}, {"zh-tw", "全部按活動的"}, {"cs", "Vše podle aktivní"}, {"de", "Alle nach aktiver"}, {"fr", "Tous par actif"}, {"it", "Tutti per attivo"}, {"hi", "सक्रिय द्वारा सभी"},
        {"pl", "Wszystkie według aktywnej"}, {"sr", "Sve po aktivnoj"}, {"es", "Todos por activo"}, {"tr", "Aktife göre tümü"}, {"vi", "Tất cả theo hoạt động"}
    }

    ''' <summary>
    ''' Sets every caption and tooltip of the given form from the tables above. The form must expose
    ''' each control named here. After lowercasing, only "ru", "en", "zh-tw", "cs", "de", "fr",
    ''' "it", "hi", "pl", "sr", "es", "tr" and "vi" find their own text; any other code gets the
    ''' Russian text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempPrint, ByVal LangCode As String)
        ' On Error Resume Next makes each statement below independent. If a control reference is
        ' Nothing or a setter throws, only that statement is skipped and the remaining captions
        ' are still applied. No error reaches the caller, and a skipped control keeps whatever
        ' text it had before. GetTranslation has its own handler, so an error inside a lookup is
        ' handled there, not here.
        On Error Resume Next
        ' With no form there is nothing to update, so return before any control is touched.
        If ActiveForm Is Nothing Then Return
        ' If LangCode is Nothing, ToLowerInvariant throws, the error is swallowed and lc stays
        ' Nothing. Every GetTranslation call then receives Nothing as the key.
        Dim lc As String = LangCode.ToLowerInvariant()

        ' The field names drop the underscore of the control names: MnuTemplate feeds
        ' Mnu_Template, and so on down the list.
        ActiveForm.Mnu_Template.Text = GetTranslation(MnuTemplate, lc)
        ' None of these statements reads what an earlier one set; each reads only lc and its own
        ' table. A new control's line can therefore go anywhere in this list, and calling
        ' ApplyLanguage again with another code overwrites every caption and tooltip named here.
        ActiveForm.Mnu_Option.Text = GetTranslation(MnuOption, lc)
        ActiveForm.Mnu_Instruments.Text = GetTranslation(MnuInstruments, lc)
        ActiveForm.Mnu_Vedomost.Text = GetTranslation(MnuVedomost, lc)
        ActiveForm.Mnu_Numeration.Text = GetTranslation(MnuNumeration, lc)
        ActiveForm.Mnu_Atribut.Text = GetTranslation(MnuAtribut, lc)
        ActiveForm.Mnu_PasteText.Text = GetTranslation(MnuPasteText, lc)
        ActiveForm.Mnu_LineToFormat.Text = GetTranslation(MnuLineToFormat, lc)
        ActiveForm.Mnu_RenameTab.Text = GetTranslation(MnuRenameTab, lc)
        ActiveForm.Mnu_CheckNomer.Text = GetTranslation(MnuCheckNomer, lc)
        ActiveForm.Mnu_Commands.Text = GetTranslation(MnuCommands, lc)
        ActiveForm.Mnu_OpenListFormat.Text = GetTranslation(MnuOpenListFormat, lc)
        ActiveForm.Mnu_SaveListFormat.Text = GetTranslation(MnuSaveListFormat, lc)
        ActiveForm.Mnu_SelWindow.Text = GetTranslation(MnuSelWindow, lc)
        ActiveForm.Mnu_SelAll.Text = GetTranslation(MnuSelAll, lc)
        ActiveForm.Mnu_Print.Text = GetTranslation(MnuPrint, lc)
        ActiveForm.Mnu_PublishPrinter.Text = GetTranslation(MnuPublishPrinter, lc)
        ActiveForm.Mnu_PublishPDF.Text = GetTranslation(MnuPublishPDF, lc)
        ActiveForm.Mnu_ExportExcel.Text = GetTranslation(MnuExportExcel, lc)
        ActiveForm.Mnu_VidelitRamki.Text = GetTranslation(MnuVidelitRamki, lc)
        ActiveForm.Mnu_NeVidelitRamki.Text = GetTranslation(MnuNeVidelitRamki, lc)
        ActiveForm.Mnu_VieportOFF.Text = GetTranslation(MnuVieportOFF, lc)
        ActiveForm.Mnu_VieportON.Text = GetTranslation(MnuVieportON, lc)
        ActiveForm.Mnu_Help.Text = GetTranslation(MnuHelp, lc)
        ActiveForm.Mnu_About.Text = GetTranslation(MnuAbout, lc)
        ' For "ru", and for any code that falls back to it, this item shows the English
        ' "Language:", because MnuLang's "ru" entry holds the English word.
        ActiveForm.Mnu_Lang.Text = GetTranslation(MnuLang, lc)
        ActiveForm.Mnu_Exit.Text = GetTranslation(MnuExit, lc)
        ' Mnu_Profil receives the " :" ending string. Any text shown after it on the menu is not
        ' set by this method.
        ActiveForm.Mnu_Profil.Text = GetTranslation(MnuProfil, lc)
        ActiveForm.Mnu_ProfilAdd.Text = GetTranslation(MnuProfilAdd, lc)
        ActiveForm.Mnu_ProfilDelete.Text = GetTranslation(MnuProfilDelete, lc)
        ' The left side is the form's control and the argument is the Shared dictionary of the
        ' same name.
        ActiveForm.ToolStripMenuItem1.Text = GetTranslation(ToolStripMenuItem1, lc)
        ' The next seven statements set full sentences as button captions; on narrow buttons the
        ' longer translations, such as the German or Turkish ones, may need more room than the
        ' Russian.
        ActiveForm.Button_SozdatListi.Text = GetTranslation(ButtonSozdatListi, lc)
        ActiveForm.Button_ExportListov.Text = GetTranslation(ButtonExportListov, lc)
        ActiveForm.Button_ExportFormatov.Text = GetTranslation(ButtonExportFormatov, lc)
        ActiveForm.Button_SobratVfail.Text = GetTranslation(ButtonSobratVfail, lc)
        ActiveForm.Button_EditPMPFile.Text = GetTranslation(ButtonEditPMPFile, lc)
        ActiveForm.Button_EditPropLayouts.Text = GetTranslation(ButtonEditPropLayouts, lc)
        ActiveForm.Button_EditPropDocs.Text = GetTranslation(ButtonEditPropDocs, lc)
        ' SetToolTip replaces whatever tooltip ToolTip1 held for the control and leaves the
        ' button's own Text unchanged. For the buttons in this run, the language switch affects
        ' only their tooltips.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_OpenSpisokFile, GetTranslation(ButtonOpenSpisokFileTT, lc))
        ' Each SetToolTip call binds one string to one control in the form's single ToolTip1;
        ' calling it again for the same control replaces the earlier text instead of adding a
        ' second tooltip.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_SaveSpisokFile, GetTranslation(ButtonSaveSpisokFileTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_Vedomost, GetTranslation(ButtonVedomostTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_Numeration, GetTranslation(ButtonNumerationTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_Atribut, GetTranslation(ButtonAtributTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_PasteText, GetTranslation(ButtonPasteTextTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_RenameTab, GetTranslation(ButtonRenameTabTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_CheckNomer, GetTranslation(ButtonCheckNomerTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_VidelitRamki, GetTranslation(ButtonVidelitRamkiTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_NeVidelitRamki, GetTranslation(ButtonNeVidelitRamkiTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_ExportExcel, GetTranslation(ButtonExportExcelTT, lc))
        ' Button_CountA4 appears in this method only here, so a language switch changes nothing
        ' else on it.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_CountA4, GetTranslation(ButtonCountA4TT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_VieportOFF, GetTranslation(ButtonVieportOFFTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_VieportON, GetTranslation(ButtonVieportONTT, lc))
        ' Button_Save has no tooltip table of its own; its tooltip is taken from the caption
        ' table.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_Save, GetTranslation(ButtonSave, lc))
        ' This is a second lookup in the same table for the same key. If the tooltip statement
        ' just above fails, this one still runs, so the caption can change while the tooltip keeps
        ' its old text.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lc)
        ' The caption keeps the trailing space from GroupVersiaCAD.
        ActiveForm.Group_VersiaCAD.Text = GetTranslation(GroupVersiaCAD, lc)
        ' Traced: "de" sets "CAD-Typ :" here and "Verbinden mit " on Group_VersiaCAD just above.
        ActiveForm.TXT_VersiaCAD.Text = GetTranslation(TxtVersiaCAD, lc)
        ActiveForm.Group_Osnovnoe.Text = GetTranslation(GroupOsnovnoe, lc)
        ActiveForm.Radio_DokumentActiv.Text = GetTranslation(RadioDokumentActiv, lc)
        ActiveForm.Radio_DokumentAll.Text = GetTranslation(RadioDokumentAll, lc)
        ActiveForm.Radio_PoiskVPapke.Text = GetTranslation(RadioPoiskVPapke, lc)
        ActiveForm.Check_VModeli.Text = GetTranslation(CheckVModeli, lc)
        ActiveForm.Check_VListe.Text = GetTranslation(CheckVListe, lc)
        ActiveForm.Check_VAktivnoiVkladke.Text = GetTranslation(CheckVAktivnoiVkladke, lc)
        ActiveForm.Group_Poisk.Text = GetTranslation(GroupPoisk, lc)
        ActiveForm.Button_MashtabPoShtampu.Text = GetTranslation(ButtonMashtabPoShtampu, lc)
        ActiveForm.Radio_PolniiPoisk.Text = GetTranslation(RadioPolniiPoisk, lc)
        ActiveForm.Radio_BistriiPoisk.Text = GetTranslation(RadioBistriiPoisk, lc)
        ActiveForm.Group_TolkoVSloe.Text = GetTranslation(GroupTolkoVSloe, lc)
        ActiveForm.Check_VSloe.Text = GetTranslation(CheckVSloe, lc)
        ActiveForm.Group_Poliline.Text = GetTranslation(GroupPoliline, lc)
        ActiveForm.Check_PoiskPoliLinii.Text = GetTranslation(CheckPoiskPoliLinii, lc)
        ActiveForm.Check_PoiskOtrezkiVramki.Text = GetTranslation(CheckPoiskOtrezkiVramki, lc)
        ActiveForm.Check_PoiskVIEWPORT.Text = GetTranslation(CheckPoiskVIEWPORT, lc)
        ' Traced: "hi" sets "प्रॉक्सी" on this check box, and every other key in CheckPoiskProxy
        ' sets "Proxy".
        ActiveForm.Check_PoiskProxy.Text = GetTranslation(CheckPoiskProxy, lc)
        ActiveForm.Check_UchetBloki.Text = GetTranslation(CheckUchetBloki, lc)
        ActiveForm.Check_PoiskTable.Text = GetTranslation(CheckPoiskTable, lc)
        ' Traced: "ru" sets "СПДС GraphiCS" and "en" sets "SPDS GraphiCS", so switching between
        ' them changes only the first word.
        ActiveForm.Check_UchetSPDS.Text = GetTranslation(CheckUchetSPDS, lc)
        ActiveForm.Check_TolkoZamknutai.Text = GetTranslation(CheckTolkoZamknutai, lc)
        ActiveForm.Check_PoiskReversObject.Text = GetTranslation(CheckPoiskReversObject, lc)
        ActiveForm.Button_HelpSPDS.Text = GetTranslation(ButtonHelpSPDS, lc)
        ActiveForm.Button_ReversObject.Text = GetTranslation(ButtonReversObject, lc)
        ActiveForm.Group_Block.Text = GetTranslation(GroupBlock, lc)
        ActiveForm.Check_MashtabPoBlock.Text = GetTranslation(CheckMashtabPoBlock, lc)
        ActiveForm.Check_BlockPoGabaritu.Text = GetTranslation(CheckBlockPoGabaritu, lc)
        ActiveForm.Check_UchetVlojeniiBloki.Text = GetTranslation(CheckUchetVlojeniiBloki, lc)
        ActiveForm.Check_UchetDinamicBloki.Text = GetTranslation(CheckUchetDinamicBloki, lc)
        ActiveForm.Check_TolkoSAtributami.Text = GetTranslation(CheckTolkoSAtributami, lc)
        ActiveForm.Check_TolkoSNameBlock.Text = GetTranslation(CheckTolkoSNameBlock, lc)
        ActiveForm.Group_Sort.Text = GetTranslation(GroupSort, lc)
        ActiveForm.Radio_SortirovkaByLine.Text = GetTranslation(RadioSortirovkaByLine, lc)
        ActiveForm.Radio_SortirovkaList.Text = GetTranslation(RadioSortirovkaList, lc)
        ActiveForm.Radio_SortirovkaFormat.Text = GetTranslation(RadioSortirovkaFormat, lc)
        ActiveForm.Radio_SortirovkaStranica.Text = GetTranslation(RadioSortirovkaStranica, lc)
        ' Both identifiers on this line carry the same Cyrillic "С" as their declarations and must
        ' keep that spelling to resolve.
        ActiveForm.Radio_SortirovkaСolumns.Text = GetTranslation(RadioSortirovkaСolumns, lc)
        ActiveForm.Radio_SortirovkaVkladka.Text = GetTranslation(RadioSortirovkaVkladka, lc)
        ActiveForm.Check_UchetImeniSort.Text = GetTranslation(CheckUchetImeniSort, lc)
        ActiveForm.Check_UchetShifrSort.Text = GetTranslation(CheckUchetShifrSort, lc)
        ActiveForm.TXT_Dopusk.Text = GetTranslation(TxtDopusk, lc)
        ActiveForm.Group_SortirovkaLayout.Text = GetTranslation(GroupSortirovkaLayout, lc)
        ActiveForm.Radio_SortirovkaLayoutByName.Text = GetTranslation(RadioSortirovkaLayoutByName, lc)
        ActiveForm.Radio_SortirovkaLayoutByOrder.Text = GetTranslation(RadioSortirovkaLayoutByOrder, lc)
        ActiveForm.TXT_Shabloni.Text = GetTranslation(TxtShabloni, lc)
        ActiveForm.Check_AutoFolderPrint.Text = GetTranslation(CheckAutoFolderPrint, lc)
        ActiveForm.Check_DeystvieStart.Text = GetTranslation(CheckDeystvieStart, lc)
        ActiveForm.Button_Deystvie.Text = GetTranslation(ButtonDeystvie, lc)
        ActiveForm.Button_VernutInDrawing.Text = GetTranslation(ButtonVernutInDrawing, lc)
        ActiveForm.Button_PokazatStolbci.Text = GetTranslation(ButtonPokazatStolbci, lc)
        ' As above, the row-editing buttons get only their tooltip text from these tables.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_UdalitStroku, GetTranslation(ButtonUdalitStrokuTT, lc))
        ' The four move buttons come in up/down pairs, and each statement pairs one button with
        ' one table. Matching names are the only link between them.
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_MoveDown, GetTranslation(ButtonMoveDownTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_MoveUP, GetTranslation(ButtonMoveUPTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_MoveFullUp, GetTranslation(ButtonMoveFullUpTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_MoveFullDown, GetTranslation(ButtonMoveFullDownTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_PokazatRamku, GetTranslation(ButtonPokazatRamkuTT, lc))
        ActiveForm.ToolTip1.SetToolTip(ActiveForm.Button_NaitiFormatiVnutriPolyline, GetTranslation(ButtonNaitiFormatiVnutriPolylineTT, lc))
        ' From here the buttons get visible captions again, through Text rather than SetToolTip.
        ActiveForm.Button_VibratNaitiFormati.Text = GetTranslation(ButtonVibratNaitiFormati, lc)
        ActiveForm.Button_NaitiFormati.Text = GetTranslation(ButtonNaitiFormati, lc)
        ActiveForm.Button_Print.Text = GetTranslation(ButtonPrint, lc)
        ActiveForm.Button_PublishPrinter.Text = GetTranslation(ButtonPublishPrinter, lc)
        ActiveForm.Button_PUBLISH.Text = GetTranslation(ButtonPUBLISH, lc)
        ' The publishing check boxes, Check_PublishByFile through Check_UshotProzrachnost, are set
        ' in one run after the publish buttons.
        ActiveForm.Check_PublishByFile.Text = GetTranslation(CheckPublishByFile, lc)
        ActiveForm.Check_PublishByLine.Text = GetTranslation(CheckPublishByLine, lc)
        ActiveForm.Check_PublishByZadanie.Text = GetTranslation(CheckPublishByZadanie, lc)
        ActiveForm.Check_Zadanie.Text = GetTranslation(CheckZadanie, lc)
        ActiveForm.Check_DobavitVtablicu.Text = GetTranslation(CheckDobavitVtablicu, lc)
        ActiveForm.Check_UshotProzrachnost.Text = GetTranslation(CheckUshotProzrachnost, lc)
        ' TXT_Text_PrintCopy is the last label before the context-menu entries.
        ActiveForm.TXT_Text_PrintCopy.Text = GetTranslation(TxtTextPrintCopy, lc)
        ' Context-menu entries are set through Text like the main menu items, so they switch
        ' language on the same call.
        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, lc)
        ' Traced: "de" sets "Alle kopieren" here and "Kopieren" on ContMenu_Copy just above.
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, lc)
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, lc)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, lc)
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, lc)
        ActiveForm.ContMenu_ZRazdelit.Text = GetTranslation(ContMenuZRazdelit, lc)
        ' This is the last assignment. Any control of the form not named in this method keeps the
        ' text it had before the call.
        ActiveForm.ContMenu_AllByActive.Text = GetTranslation(ContMenuAllByActive, lc)
    End Sub

    ''' <summary>
    ''' Returns the text for one language from one table. LangCode must already be lowercase,
    ''' because this function does no case folding of its own. Inside the body the parameter name
    ''' Dictionary hides the type name, so Dictionary.ContainsKey is a call on the passed table.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' If the Return line throws, for instance ContainsKey given a Nothing key, the statement
        ' is skipped. The function then ends without a Return and yields Nothing, not
        ' String.Empty.
        On Error Resume Next
        ' The tables are Shared fields assigned when the type is initialized, so ApplyLanguage
        ' never passes Nothing here; this branch only matters for other callers.
        If Dictionary Is Nothing Then Return String.Empty
        ' Lookup order: the exact code, then "ru", then the first value the dictionary enumerates,
        ' then String.Empty. For example, "de" gives "Vorlagen" from MnuTemplate, while "pt" or
        ' "en-us" have no key and give the Russian "Шаблоны".
        Return If(Dictionary.ContainsKey(LangCode), Dictionary(LangCode), If(Dictionary.ContainsKey("ru"), Dictionary("ru"), If(Dictionary.Count > 0, Dictionary.Values.First(), String.Empty)))
    End Function

End Class
