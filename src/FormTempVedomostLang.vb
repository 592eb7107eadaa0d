''' <summary>
''' Модуль локализации для FormTempVedomost
''' </summary>
Public Class FormTempVedomostLang
    ''' <summary>
    ''' Relabels the given form in one language by lowering the code once, then looking up each
    ''' control's caption in its own translation table through GetTranslation and assigning the
    ''' result. Calling it again with another code switches the form, because every caption listed
    ''' below is overwritten each time. The form's controls must already exist when it runs. A
    ''' control that is missing or fails to take its text only loses its own assignment, because the
    ''' error handler moves on to the next line.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempVedomost, ByVal LangCode As String)
        ' A failing statement is skipped and the next one runs. If LangCode is Nothing, the
        ' ToLowerInvariant call fails and the lowered variable stays Nothing. Each later lookup
        ' then fails on that key inside GetTranslation and ends up on the Russian entry.
        On Error Resume Next

        ' Without this check every assignment below would fail one by one and be skipped silently,
        ' so returning at once gives the same visible result with less work.
        If ActiveForm Is Nothing Then Return

        ' The table keys are all lowercase and the dictionaries use the default case-sensitive
        ' comparer, so the code is normalised once here. For example, "zh-TW" becomes "zh-tw" and
        ' matches. A regional code such as "en-US" becomes "en-us", has no key, and falls back to
        ' Russian rather than English.
        Dim LangCode_ToLowerInvariant As String = LangCode.ToLowerInvariant()

        ' Заголовок окна
        ActiveForm.Text = GetTranslation(FormTitle, LangCode_ToLowerInvariant)

        ' Buttons
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, LangCode_ToLowerInvariant)
        ' Each line takes the same form: the control on the left belongs to the form, and the
        ' unqualified name passed to GetTranslation is this class's shared dictionary of the same
        ' purpose.
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, LangCode_ToLowerInvariant)
        ActiveForm.Button_ExportExcel.Text = GetTranslation(ButtonExportExcel, LangCode_ToLowerInvariant)
        ActiveForm.Button_Vstavit.Text = GetTranslation(ButtonVstavit, LangCode_ToLowerInvariant)
        ActiveForm.Button_ParamStolbciTablica.Text = GetTranslation(ButtonParamStolbciTablica, LangCode_ToLowerInvariant)
        ' This button and the next two are looked up in three separate tables whose entries are
        ' identical, so all three show the same caption. Editing one table changes only its own
        ' button.
        ActiveForm.Button_ShowFormList.Text = GetTranslation(ButtonShowFormList, LangCode_ToLowerInvariant)
        ActiveForm.Button_ShowFormNaimenovanie.Text = GetTranslation(ButtonShowFormNaimenovanie, LangCode_ToLowerInvariant)
        ' Uses its own table, which currently holds the same strings as the tables for the two
        ' buttons above.
        ActiveForm.Button_ShowFormPrimechanie.Text = GetTranslation(ButtonShowFormPrimechanie, LangCode_ToLowerInvariant)

        ' Checkbox
        ActiveForm.Check_UchetVseh.Text = GetTranslation(CheckUchetVseh, LangCode_ToLowerInvariant)
        ' The checkbox captions follow the same lookup. A code with no entry gives the Russian
        ' caption, not an empty one.
        ActiveForm.Check_UchetBezNomer.Text = GetTranslation(CheckUchetBezNomer, LangCode_ToLowerInvariant)
        ActiveForm.Check_UchetBezNaimenovania.Text = GetTranslation(CheckUchetBezNaimenovania, LangCode_ToLowerInvariant)
        ActiveForm.Check_UchetShifr.Text = GetTranslation(CheckUchetShifr, LangCode_ToLowerInvariant)
        ' Check_TitulAsForm3 gets its caption from CheckTitulAsForm3, whose entries keep the
        ' number 3 in every language.
        ActiveForm.Check_TitulAsForm3.Text = GetTranslation(CheckTitulAsForm3, LangCode_ToLowerInvariant)
        ActiveForm.Check_SortByNomerList.Text = GetTranslation(CheckSortByNomerList, LangCode_ToLowerInvariant)
        ActiveForm.Check_PerenosStrok.Text = GetTranslation(CheckPerenosStrok, LangCode_ToLowerInvariant)
        ' This caption is among the longest strings in its group, so its width on the form varies
        ' noticeably between languages.
        ActiveForm.Check_UchetNomerPosleduusihListov.Text = GetTranslation(CheckUchetNomerPosleduusihListov, LangCode_ToLowerInvariant)
        ActiveForm.Check_RazdelitStroku.Text = GetTranslation(CheckRazdelitStroku, LangCode_ToLowerInvariant)
        ' CheckTableStyleZamenit holds only the single word for "replace". Its meaning depends on
        ' where the checkbox sits on the form next to the table style field.
        ActiveForm.Check_TableStyleZamenit.Text = GetTranslation(CheckTableStyleZamenit, LangCode_ToLowerInvariant)
        ' The translated caption keeps the parenthesised warning in each language, so any change
        ' to the warning must be made in every entry of CheckVisotaTextNoStyle.
        ActiveForm.Check_VisotaTextNoStyle.Text = GetTranslation(CheckVisotaTextNoStyle, LangCode_ToLowerInvariant)

        ' TextBox
        ActiveForm.TXT_MashtabVstavka.Text = GetTranslation(TxtMashtabVstavka, LangCode_ToLowerInvariant)
        ' For the TXT_ controls, the translated string is assigned to their Text property, so
        ' whatever text they held before this call is replaced.
        ActiveForm.TXT_StolbecShifr.Text = GetTranslation(TxtStolbecShifr, LangCode_ToLowerInvariant)
        ' The list, name and note groups each read from their own pair of tables (a "Stroka" label
        ' and a "Razdelitel" label), but the three pairs currently hold the same wording.
        ActiveForm.TXT_StrokaList.Text = GetTranslation(TxtStrokaList, LangCode_ToLowerInvariant)
        ActiveForm.TXT_RazdelitelList.Text = GetTranslation(TxtRazdelitelList, LangCode_ToLowerInvariant)
        ' TxtStrokaNaimenovanie duplicates TxtStrokaList entry for entry, so the two labels read
        ' alike in every language.
        ActiveForm.TXT_StrokaNaimenovanie.Text = GetTranslation(TxtStrokaNaimenovanie, LangCode_ToLowerInvariant)
        ActiveForm.TXT_RazdelitelNaimenovanie.Text = GetTranslation(TxtRazdelitelNaimenovanie, LangCode_ToLowerInvariant)
        ' TxtStrokaPrimechanie also duplicates TxtStrokaList, and TxtRazdelitelPrimechanie on the
        ' next line duplicates TxtRazdelitelList.
        ActiveForm.TXT_StrokaPrimechanie.Text = GetTranslation(TxtStrokaPrimechanie, LangCode_ToLowerInvariant)
        ActiveForm.TXT_RazdelitelPrimechanie.Text = GetTranslation(TxtRazdelitelPrimechanie, LangCode_ToLowerInvariant)
        ' Sets the label next to the table style setting. Its table has no colon, unlike the CAD
        ' parameters label on the next line.
        ActiveForm.TXT_TableStyle.Text = GetTranslation(TxtTableStyle, LangCode_ToLowerInvariant)
        ' The "CAD" abbreviation stays untranslated in every entry of TxtParamTableCAD.
        ActiveForm.TXT_ParamTableCAD.Text = GetTranslation(TxtParamTableCAD, LangCode_ToLowerInvariant)

        ' Datagrid
        ActiveForm.ColList.HeaderText = GetTranslation(ColList, LangCode_ToLowerInvariant)
        ' Grid columns take HeaderText rather than Text. Here the unqualified ColName is this
        ' class's dictionary, while ActiveForm.ColName is the form's column, so the prefix is what
        ' tells the two apart.
        ActiveForm.ColName.HeaderText = GetTranslation(ColName, LangCode_ToLowerInvariant)
        ' Sets the note column header. As with the two columns above, only the header changes and
        ' the cell contents are left alone.
        ActiveForm.ColPrim.HeaderText = GetTranslation(ColPrim, LangCode_ToLowerInvariant)

        ' Context Menu
        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, LangCode_ToLowerInvariant)
        ' The context menu items are relabelled in the same pass, so a menu opened after this call
        ' shows the new language.
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, LangCode_ToLowerInvariant)
        ' The paste item uses ContMenuPaste, not ButtonVstavit. In Russian both read "Вставить",
        ' but in English they differ ("Paste" versus "Insert"), so the two tables must stay
        ' separate.
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, LangCode_ToLowerInvariant)
        ' The two row insertion items differ only by direction, above in ContMenuAddRowsVerh and
        ' below in ContMenuAddRowNiz.
        ActiveForm.ContMenu_AddRowsVerh.Text = GetTranslation(ContMenuAddRowsVerh, LangCode_ToLowerInvariant)
        ActiveForm.ContMenu_AddRowNiz.Text = GetTranslation(ContMenuAddRowNiz, LangCode_ToLowerInvariant)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, LangCode_ToLowerInvariant)
        ' Clears cells only as a caption; this line only sets the menu text and leaves the grid
        ' untouched.
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, LangCode_ToLowerInvariant)

    End Sub

    ''' <summary>
    ''' Resolves a caption in four steps: the exact lowered code, then the "ru" entry, then the
    ''' first value the dictionary enumerates, and finally an empty string. For example, "de"
    ''' returns the German text and "ja" returns the Russian text. A dictionary without "ru" but
    ''' with entries returns its first value, and an empty dictionary returns "".
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String),
                                             ByVal LangCode As String) As String
        ' If the key is Nothing, the ContainsKey call below throws. Resume Next then continues at
        ' the following line, so the Russian fallback is reached instead of an exception escaping.
        On Error Resume Next

        ' Guards against a table that was never created. A Nothing dictionary yields an empty
        ' caption rather than an error.
        If Dictionary Is Nothing Then Return String.Empty

        ' Matching is exact and case-sensitive, which is why ApplyLanguage lowers the code before
        ' calling. A trimmed or regional variant such as "fr-fr" does not match "fr".
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)

        ' Fallback to Russian
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")

        ' Return first available
        If Dictionary.Count > 0 Then
            ' This is reached only for a table that has entries but no "ru" key. It returns
            ' whichever value the dictionary enumerates first, which needs LINQ's First on the
            ' values collection.
            Return Dictionary.Values.First()
        End If

        ' This is reached only for an empty dictionary, so the control's text becomes blank
        ' instead of keeping its old caption.
        Return String.Empty
    End Function

    ''' <summary>
    ''' The window title table is keyed by lowercase language codes (ru, en, zh-tw, cs, de, fr, it,
    ''' hi, pl, sr, es, tr, vi). Shared ReadOnly fixes the reference once per process, but the
    ''' dictionary's contents can still be changed through it. Its "ru" entry is what GetTranslation
    ''' falls back to.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
    {"ru", "Ведомость рабочих чертежей основного комплекта. Ведомость спецификаций"},
    {"en", "List of working drawings of the main set. List of specifications"},
    {"zh-tw", "主要套件工作圖清單。規格清單"},
    {"cs", "Seznam pracovních výkresů hlavního souboru. Seznam specifikací"},
    {"de", "Liste der Arbeitszeichnungen des Hauptsatzes. Liste der Spezifikationen"},
    {"fr", "Liste des dessins d'exécution de l'ensemble principal. Liste des spécifications"},
    {"it", "Elenco dei disegni esecutivi del set principale. Elenco delle specifiche"},
    {"hi", "मुख्य सेट के कार्यशील चित्रों की सूची। विशिष्टताओं की सूची"},
    {"pl", "Lista rysunków roboczych głównego zestawu. Lista specyfikacji"},
    {"sr", "Spisak radnih crteža glavnog seta. Spisak specifikacija"},
    {"es", "Lista de planos de trabajo del conjunto principal. Lista de especificaciones"},
    {"tr", "Ana setin çalışma çizimleri listesi. Özellik listesi"},
    {"vi", "Danh sách bản vẽ thi công của bộ chính. Danh sách thông số kỹ thuật"}
}

    ''' <summary>
    ''' Like every caption table here, this one is looked up by key. The position of an entry only
    ''' matters for the first-value fallback, which the "ru" key keeps from being used.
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
    ''' Adding a language means adding a key, in lowercase, to this table and to every other table.
    ''' Any table that lacks the key shows Russian for that control.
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
    ''' "Excel" stays as the product name in all entries, and only the surrounding phrase is
    ''' translated.
    ''' </summary>
    Private Shared ReadOnly ButtonExportExcel As New Dictionary(Of String, String) From {
    {"ru", "Экспортировать в Excel"},
    {"en", "Export to Excel"},
    {"zh-tw", "匯出到 Excel"},
    {"cs", "Exportovat do Excelu"},
    {"de", "Nach Excel exportieren"},
    {"fr", "Exporter vers Excel"},
    {"it", "Esporta in Excel"},
    {"hi", "Excel में निर्यात करें"},
    {"pl", "Eksportuj do Excel"},
    {"sr", "Izvezi u Excel"},
    {"es", "Exportar a Excel"},
    {"tr", "Excel'e aktar"},
    {"vi", "Xuất sang Excel"}
}

    ''' <summary>
    ''' This is the Insert button's caption table. It is separate from ContMenuPaste even though the
    ''' Russian word is the same.
    ''' </summary>
    Private Shared ReadOnly ButtonVstavit As New Dictionary(Of String, String) From {
    {"ru", "Вставить"},
    {"en", "Insert"},
    {"zh-tw", "插入"},
    {"cs", "Vložit"},
    {"de", "Einfügen"},
    {"fr", "Insérer"},
    {"it", "Inserisci"},
    {"hi", "डालें"},
    {"pl", "Wstaw"},
    {"sr", "Ubaci"},
    {"es", "Insertar"},
    {"tr", "Ekle"},
    {"vi", "Chèn"}
}

    ''' <summary>
    ''' The caption pairs a heading with an explanation after a dash. Every entry keeps that " - "
    ''' pattern.
    ''' </summary>
    Private Shared ReadOnly ButtonParamStolbciTablica As New Dictionary(Of String, String) From {
    {"ru", "Параметры - что вписывать в столбцы таблицы"},
    {"en", "Parameters - what to enter in table columns"},
    {"zh-tw", "參數 - 要在表格欄位中輸入的內容"},
    {"cs", "Parametry - co zadávat do sloupců tabulky"},
    {"de", "Parameter - was in Tabellenspalten einzugeben ist"},
    {"fr", "Paramètres - quoi saisir dans les colonnes du tableau"},
    {"it", "Parametri - cosa inserire nelle colonne della tabella"},
    {"hi", "पैरामीटर - तालिका कॉलम में क्या दर्ज करें"},
    {"pl", "Parametry - co wpisać w kolumnach tabeli"},
    {"sr", "Parametri - šta upisivati u kolone tabele"},
    {"es", "Parámetros - qué ingresar en las columnas de la tabla"},
    {"tr", "Parametreler - tablo sütunlarına ne girileceği"},
    {"vi", "Tham số - những gì cần nhập vào các cột bảng"}
}

    ''' <summary>
    ''' Shared by nothing else: only Button_ShowFormList reads this table.
    ''' </summary>
    Private Shared ReadOnly ButtonShowFormList As New Dictionary(Of String, String) From {
    {"ru", "Параметры номеров"},
    {"en", "Number parameters"},
    {"zh-tw", "編號參數"},
    {"cs", "Parametry čísel"},
    {"de", "Nummernparameter"},
    {"fr", "Paramètres des numéros"},
    {"it", "Parametri numeri"},
    {"hi", "संख्या पैरामीटर"},
    {"pl", "Parametry numerów"},
    {"sr", "Parametri brojeva"},
    {"es", "Parámetros de números"},
    {"tr", "Numara parametreleri"},
    {"vi", "Tham số số"}
}

    ''' <summary>
    ''' Its entries match ButtonShowFormList word for word, so this button's caption is the same as
    ''' the list button's.
    ''' </summary>
    Private Shared ReadOnly ButtonShowFormNaimenovanie As New Dictionary(Of String, String) From {
    {"ru", "Параметры номеров"},
    {"en", "Number parameters"},
    {"zh-tw", "編號參數"},
    {"cs", "Parametry čísel"},
    {"de", "Nummernparameter"},
    {"fr", "Paramètres des numéros"},
    {"it", "Parametri numeri"},
    {"hi", "संख्या पैरामीटर"},
    {"pl", "Parametry numerów"},
    {"sr", "Parametri brojeva"},
    {"es", "Parámetros de números"},
    {"tr", "Numara parametreleri"},
    {"vi", "Tham số số"}
}

    ''' <summary>
    ''' Its entries also match ButtonShowFormList, so all three "show form" buttons carry one
    ''' caption in each language.
    ''' </summary>
    Private Shared ReadOnly ButtonShowFormPrimechanie As New Dictionary(Of String, String) From {
    {"ru", "Параметры номеров"},
    {"en", "Number parameters"},
    {"zh-tw", "編號參數"},
    {"cs", "Parametry čísel"},
    {"de", "Nummernparameter"},
    {"fr", "Paramètres des numéros"},
    {"it", "Parametri numeri"},
    {"hi", "संख्या पैरामीटर"},
    {"pl", "Parametry numerów"},
    {"sr", "Parametri brojeva"},
    {"es", "Parámetros de números"},
    {"tr", "Numara parametreleri"},
    {"vi", "Tham số số"}
}

    ''' <summary>
    ''' This checkbox caption table follows the same key set, so the fallback to Russian applies to
    ''' it like the others.
    ''' </summary>
    Private Shared ReadOnly CheckUchetVseh As New Dictionary(Of String, String) From {
    {"ru", "Учёт всех"},
    {"en", "Include all"},
    {"zh-tw", "全部納入"},
    {"cs", "Zahrnout všechny"},
    {"de", "Alle berücksichtigen"},
    {"fr", "Inclure tous"},
    {"it", "Includi tutti"},
    {"hi", "सभी शामिल करें"},
    {"pl", "Uwzględnij wszystkie"},
    {"sr", "Uključi sve"},
    {"es", "Incluir todos"},
    {"tr", "Tümünü dahil et"},
    {"vi", "Bao gồm tất cả"}
}

    ''' <summary>
    ''' Holds the caption for including items without numbers. The companion table for items without
    ''' a name follows directly below.
    ''' </summary>
    Private Shared ReadOnly CheckUchetBezNomer As New Dictionary(Of String, String) From {
    {"ru", "Учёт без номеров"},
    {"en", "Include without numbers"},
    {"zh-tw", "不含編號的納入"},
    {"cs", "Zahrnout bez čísel"},
    {"de", "Ohne Nummern berücksichtigen"},
    {"fr", "Inclure sans numéros"},
    {"it", "Includi senza numeri"},
    {"hi", "बिना संख्या के शामिल करें"},
    {"pl", "Uwzględnij bez numerów"},
    {"sr", "Uključi bez brojeva"},
    {"es", "Incluir sin números"},
    {"tr", "Numarasızları dahil et"},
    {"vi", "Bao gồm không có số"}
}

    ''' <summary>
    ''' The Turkish entry starts with a dotted capital İ, which ToLowerInvariant would not affect
    ''' here because only the language code, not the caption, is lowered.
    ''' </summary>
    Private Shared ReadOnly CheckUchetBezNaimenovania As New Dictionary(Of String, String) From {
    {"ru", "Учёт без наименования"},
    {"en", "Include without name"},
    {"zh-tw", "不含名稱的納入"},
    {"cs", "Zahrnout bez názvu"},
    {"de", "Ohne Bezeichnung berücksichtigen"},
    {"fr", "Inclure sans nom"},
    {"it", "Includi senza nome"},
    {"hi", "बिना नाम के शामिल करें"},
    {"pl", "Uwzględnij bez nazwy"},
    {"sr", "Uključi bez naziva"},
    {"es", "Incluir sin nombre"},
    {"tr", "İsimsizleri dahil et"},
    {"vi", "Bao gồm không có tên"}
}

    ''' <summary>
    ''' Holds the caption for the code checkbox. TxtStolbecShifr further down uses the same word for
    ''' the code column label.
    ''' </summary>
    Private Shared ReadOnly CheckUchetShifr As New Dictionary(Of String, String) From {
    {"ru", "Учёт шифра"},
    {"en", "Include code"},
    {"zh-tw", "納入代碼"},
    {"cs", "Zahrnout kód"},
    {"de", "Code berücksichtigen"},
    {"fr", "Inclure le code"},
    {"it", "Includi codice"},
    {"hi", "कोड शामिल करें"},
    {"pl", "Uwzględnij kod"},
    {"sr", "Uključi šifru"},
    {"es", "Incluir código"},
    {"tr", "Kodu dahil et"},
    {"vi", "Bao gồm mã"}
}

    ''' <summary>
    ''' Each entry keeps the numeral 3 as a digit, so it reads consistently across scripts.
    ''' </summary>
    Private Shared ReadOnly CheckTitulAsForm3 As New Dictionary(Of String, String) From {
    {"ru", "Титул как Форма 3"},
    {"en", "Title as Form 3"},
    {"zh-tw", "標題作為表格 3"},
    {"cs", "Titul jako Forma 3"},
    {"de", "Titel als Formular 3"},
    {"fr", "Titre en tant que Formulaire 3"},
    {"it", "Titolo come Modulo 3"},
    {"hi", "शीर्षक को फॉर्म 3 के रूप में"},
    {"pl", "Tytuł jako Formularz 3"},
    {"sr", "Naslov kao Obrazac 3"},
    {"es", "Título como Formulario 3"},
    {"tr", "Başlık Form 3 olarak"},
    {"vi", "Tiêu đề dưới dạng Mẫu 3"}
}

    ''' <summary>
    ''' Holds the caption for the sort-by-sheet-number checkbox. "Sheet" here matches the ColList
    ''' column header.
    ''' </summary>
    Private Shared ReadOnly CheckSortByNomerList As New Dictionary(Of String, String) From {
    {"ru", "Сортировать по номеру Листа"},
    {"en", "Sort by Sheet number"},
    {"zh-tw", "按圖紙編號排序"},
    {"cs", "Seřadit podle čísla listu"},
    {"de", "Nach Blattnummer sortieren"},
    {"fr", "Trier par numéro de feuille"},
    {"it", "Ordina per numero foglio"},
    {"hi", "शीट संख्या के अनुसार क्रमबद्ध करें"},
    {"pl", "Sortuj według numeru arkusza"},
    {"sr", "Sortiraj po broju lista"},
    {"es", "Ordenar por número de hoja"},
    {"tr", "Sayfa numarasına göre sırala"},
    {"vi", "Sắp xếp theo số trang"}
}

    ''' <summary>
    ''' Holds the line wrap checkbox caption, a short label in every language.
    ''' </summary>
    Private Shared ReadOnly CheckPerenosStrok As New Dictionary(Of String, String) From {
    {"ru", "Перенос строк"},
    {"en", "Line wrap"},
    {"zh-tw", "自動換行"},
    {"cs", "Zalamování řádků"},
    {"de", "Zeilenumbruch"},
    {"fr", "Retour à la ligne"},
    {"it", "A capo"},
    {"hi", "पंक्ति रैप"},
    {"pl", "Zawijanie wierszy"},
    {"sr", "Prelamanje redova"},
    {"es", "Ajuste de línea"},
    {"tr", "Satır kaydırma"},
    {"vi", "Ngắt dòng"}
}

    ''' <summary>
    ''' Holds the caption for processing subsequent sheet numbers, one of the longer strings for its
    ''' checkbox.
    ''' </summary>
    Private Shared ReadOnly CheckUchetNomerPosleduusihListov As New Dictionary(Of String, String) From {
    {"ru", "Обрабатывать номера последующих листов"},
    {"en", "Process subsequent sheet numbers"},
    {"zh-tw", "處理後續圖紙編號"},
    {"cs", "Zpracovávat čísla následujících listů"},
    {"de", "Nachfolgende Blattnummern verarbeiten"},
    {"fr", "Traiter les numéros de feuilles suivantes"},
    {"it", "Elabora numeri dei fogli successivi"},
    {"hi", "बाद की शीट संख्याओं को संसाधित करें"},
    {"pl", "Przetwarzaj numery kolejnych arkuszy"},
    {"sr", "Obradi brojeve narednih listova"},
    {"es", "Procesar números de hojas siguientes"},
    {"tr", "Sonraki sayfa numaralarını işle"},
    {"vi", "Xử lý số trang tiếp theo"}
}

    ''' <summary>
    ''' Holds the caption for the checkbox that splits a row.
    ''' </summary>
    Private Shared ReadOnly CheckRazdelitStroku As New Dictionary(Of String, String) From {
    {"ru", "Разделить строку"},
    {"en", "Split row"},
    {"zh-tw", "分割列"},
    {"cs", "Rozdělit řádek"},
    {"de", "Zeile teilen"},
    {"fr", "Diviser la ligne"},
    {"it", "Dividi riga"},
    {"hi", "पंक्ति विभाजित करें"},
    {"pl", "Podziel wiersz"},
    {"sr", "Podeli red"},
    {"es", "Dividir fila"},
    {"tr", "Satırı böl"},
    {"vi", "Chia hàng"}
}

    ''' <summary>
    ''' Holds the single-word caption for the replace checkbox.
    ''' </summary>
    Private Shared ReadOnly CheckTableStyleZamenit As New Dictionary(Of String, String) From {
    {"ru", "Заменить"},
    {"en", "Replace"},
    {"zh-tw", "取代"},
    {"cs", "Nahradit"},
    {"de", "Ersetzen"},
    {"fr", "Remplacer"},
    {"it", "Sostituisci"},
    {"hi", "बदलें"},
    {"pl", "Zastąp"},
    {"sr", "Zameni"},
    {"es", "Reemplazar"},
    {"tr", "Değiştir"},
    {"vi", "Thay thế"}
}

    ''' <summary>
    ''' Holds the caption for the text height checkbox. Its parenthesised note appears in every
    ''' language and must be kept in step when edited.
    ''' </summary>
    Private Shared ReadOnly CheckVisotaTextNoStyle As New Dictionary(Of String, String) From {
    {"ru", "Высота текстов без учёта стиля (не рекомендуется)"},
    {"en", "Text height without style (not recommended)"},
    {"zh-tw", "不考慮樣式的文字高度（不建議）"},
    {"cs", "Výška textu bez stylu (nedoporučuje se)"},
    {"de", "Texthöhe ohne Stil (nicht empfohlen)"},
    {"fr", "Hauteur du texte sans style (déconseillé)"},
    {"it", "Altezza del testo senza stile (non consigliato)"},
    {"hi", "शैली के बिना पाठ ऊँचाई (अनुशंसित नहीं)"},
    {"pl", "Wysokość tekstu bez stylu (niezalecane)"},
    {"sr", "Visina teksta bez stila (nije preporučljivo)"},
    {"es", "Altura del texto sin estilo (no recomendado)"},
    {"tr", "Stil olmadan metin yüksekliği (önerilmez)"},
    {"vi", "Chiều cao văn bản không có kiểu (không khuyến nghị)"}
}

    ''' <summary>
    ''' Holds the insertion scale label.
    ''' </summary>
    Private Shared ReadOnly TxtMashtabVstavka As New Dictionary(Of String, String) From {
    {"ru", "Масштаб вставки"},
    {"en", "Insertion scale"},
    {"zh-tw", "插入比例"},
    {"cs", "Měřítko vložení"},
    {"de", "Einfügungsmaßstab"},
    {"fr", "Échelle d'insertion"},
    {"it", "Scala di inserimento"},
    {"hi", "सम्मिलन स्केल"},
    {"pl", "Skala wstawiania"},
    {"sr", "Razmera umetanja"},
    {"es", "Escala de inserción"},
    {"tr", "Ekleme ölçeği"},
    {"vi", "Tỷ lệ chèn"}
}

    ''' <summary>
    ''' Holds the short label for the code column, one word per language.
    ''' </summary>
    Private Shared ReadOnly TxtStolbecShifr As New Dictionary(Of String, String) From {
    {"ru", "Шифр"},
    {"en", "Code"},
    {"zh-tw", "代碼"},
    {"cs", "Kód"},
    {"de", "Code"},
    {"fr", "Code"},
    {"it", "Codice"},
    {"hi", "कोड"},
    {"pl", "Kod"},
    {"sr", "Šifra"},
    {"es", "Código"},
    {"tr", "Kod"},
    {"vi", "Mã"}
}

    ''' <summary>
    ''' The doubled quotes inside each literal become one quote character, so the label shows the
    ''' dash in quotes, as in: Numbers separated by "-" :
    ''' </summary>
    Private Shared ReadOnly TxtStrokaList As New Dictionary(Of String, String) From {
    {"ru", "Номера через разделитель ""-"" :"},
    {"en", "Numbers separated by ""-"" :"},
    {"zh-tw", "以 ""-"" 分隔的號碼 :"},
    {"cs", "Čísla oddělená ""-"" :"},
    {"de", "Durch ""-"" getrennte Nummern :"},
    {"fr", "Numéros séparés par ""-"" :"},
    {"it", "Numeri separati da ""-"" :"},
    {"hi", """-"" द्वारा अलग किए गए नंबर :"},
    {"pl", "Liczby oddzielone ""-"" :"},
    {"sr", "Brojevi odvojeni sa ""-"" :"},
    {"es", "Números separados por ""-"" :"},
    {"tr", """-"" ile ayrılmış numaralar :"},
    {"vi", "Các số được phân cách bằng ""-"" :"}
}

    ''' <summary>
    ''' Holds the "insert between" label. It ends with a colon, with no space before it, in every
    ''' language.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitelList As New Dictionary(Of String, String) From {
    {"ru", "Вставить между:"},
    {"en", "Insert between:"},
    {"zh-tw", "在之間插入:"},
    {"cs", "Vložit mezi:"},
    {"de", "Einfügen zwischen:"},
    {"fr", "Insérer entre:"},
    {"it", "Inserisci tra:"},
    {"hi", "के बीच डालें:"},
    {"pl", "Wstaw między:"},
    {"sr", "Ubaci između:"},
    {"es", "Insertar entre:"},
    {"tr", "Arasına ekle:"},
    {"vi", "Chèn giữa:"}
}

    ''' <summary>
    ''' Its entries are the same as TxtStrokaList, including the escaped quotes, and it is kept as a
    ''' separate table for its own label.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaNaimenovanie As New Dictionary(Of String, String) From {
    {"ru", "Номера через разделитель ""-"" :"},
    {"en", "Numbers separated by ""-"" :"},
    {"zh-tw", "以 ""-"" 分隔的號碼 :"},
    {"cs", "Čísla oddělená ""-"" :"},
    {"de", "Durch ""-"" getrennte Nummern :"},
    {"fr", "Numéros séparés par ""-"" :"},
    {"it", "Numeri separati da ""-"" :"},
    {"hi", """-"" द्वारा अलग किए गए नंबर :"},
    {"pl", "Liczby oddzielone ""-"" :"},
    {"sr", "Brojevi odvojeni sa ""-"" :"},
    {"es", "Números separados por ""-"" :"},
    {"tr", """-"" ile ayrılmış numaralar :"},
    {"vi", "Các số được phân cách bằng ""-"" :"}
}

    ''' <summary>
    ''' Its entries are the same as TxtRazdelitelList and feed the name group's separator label.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitelNaimenovanie As New Dictionary(Of String, String) From {
    {"ru", "Вставить между:"},
    {"en", "Insert between:"},
    {"zh-tw", "在之間插入:"},
    {"cs", "Vložit mezi:"},
    {"de", "Einfügen zwischen:"},
    {"fr", "Insérer entre:"},
    {"it", "Inserisci tra:"},
    {"hi", "के बीच डालें:"},
    {"pl", "Wstaw między:"},
    {"sr", "Ubaci između:"},
    {"es", "Insertar entre:"},
    {"tr", "Arasına ekle:"},
    {"vi", "Chèn giữa:"}
}

    ''' <summary>
    ''' Its entries are the same as TxtStrokaList and feed the note group's numbers label.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaPrimechanie As New Dictionary(Of String, String) From {
    {"ru", "Номера через разделитель ""-"" :"},
    {"en", "Numbers separated by ""-"" :"},
    {"zh-tw", "以 ""-"" 分隔的號碼 :"},
    {"cs", "Čísla oddělená ""-"" :"},
    {"de", "Durch ""-"" getrennte Nummern :"},
    {"fr", "Numéros séparés par ""-"" :"},
    {"it", "Numeri separati da ""-"" :"},
    {"hi", """-"" द्वारा अलग किए गए नंबर :"},
    {"pl", "Liczby oddzielone ""-"" :"},
    {"sr", "Brojevi odvojeni sa ""-"" :"},
    {"es", "Números separados por ""-"" :"},
    {"tr", """-"" ile ayrılmış numaralar :"},
    {"vi", "Các số được phân cách bằng ""-"" :"}
}

    ''' <summary>
    ''' Its entries are the same as TxtRazdelitelList and feed the note group's separator label.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitelPrimechanie As New Dictionary(Of String, String) From {
    {"ru", "Вставить между:"},
    {"en", "Insert between:"},
    {"zh-tw", "在之間插入:"},
    {"cs", "Vložit mezi:"},
    {"de", "Einfügen zwischen:"},
    {"fr", "Insérer entre:"},
    {"it", "Inserisci tra:"},
    {"hi", "के बीच डालें:"},
    {"pl", "Wstaw między:"},
    {"sr", "Ubaci između:"},
    {"es", "Insertar entre:"},
    {"tr", "Arasına ekle:"},
    {"vi", "Chèn giữa:"}
}

    ''' <summary>
    ''' Holds the table style label, with no trailing colon.
    ''' </summary>
    Private Shared ReadOnly TxtTableStyle As New Dictionary(Of String, String) From {
    {"ru", "Стиль таблицы"},
    {"en", "Table style"},
    {"zh-tw", "表格樣式"},
    {"cs", "Styl tabulky"},
    {"de", "Tabellenstil"},
    {"fr", "Style de tableau"},
    {"it", "Stile tabella"},
    {"hi", "तालिका शैली"},
    {"pl", "Styl tabeli"},
    {"sr", "Stil tabele"},
    {"es", "Estilo de tabla"},
    {"tr", "Tablo stili"},
    {"vi", "Kiểu bảng"}
}

    ''' <summary>
    ''' Holds the CAD table parameters label. The Serbian entry adds a case ending to "CAD" with a
    ''' hyphen.
    ''' </summary>
    Private Shared ReadOnly TxtParamTableCAD As New Dictionary(Of String, String) From {
    {"ru", "Параметры таблицы в CAD:"},
    {"en", "Table parameters in CAD:"},
    {"zh-tw", "CAD 中的表格參數:"},
    {"cs", "Parametry tabulky v CAD:"},
    {"de", "Tabellenparameter in CAD:"},
    {"fr", "Paramètres du tableau dans CAD:"},
    {"it", "Parametri tabella in CAD:"},
    {"hi", "CAD में तालिका पैरामीटर:"},
    {"pl", "Parametry tabeli w CAD:"},
    {"sr", "Parametri tabele u CAD-u:"},
    {"es", "Parámetros de la tabla en CAD:"},
    {"tr", "CAD'de tablo parametreleri:"},
    {"vi", "Tham số bảng trong CAD:"}
}

    ''' <summary>
    ''' Holds the header for the sheet column.
    ''' </summary>
    Private Shared ReadOnly ColList As New Dictionary(Of String, String) From {
    {"ru", "Лист"},
    {"en", "Sheet"},
    {"zh-tw", "圖紙"},
    {"cs", "List"},
    {"de", "Blatt"},
    {"fr", "Feuille"},
    {"it", "Foglio"},
    {"hi", "शीट"},
    {"pl", "Arkusz"},
    {"sr", "List"},
    {"es", "Hoja"},
    {"tr", "Sayfa"},
    {"vi", "Trang"}
}

    ''' <summary>
    ''' Holds the header for the name column.
    ''' </summary>
    Private Shared ReadOnly ColName As New Dictionary(Of String, String) From {
    {"ru", "Наименование"},
    {"en", "Name"},
    {"zh-tw", "名稱"},
    {"cs", "Název"},
    {"de", "Bezeichnung"},
    {"fr", "Nom"},
    {"it", "Nome"},
    {"hi", "नाम"},
    {"pl", "Nazwa"},
    {"sr", "Naziv"},
    {"es", "Nombre"},
    {"tr", "Ad"},
    {"vi", "Tên"}
}

    ''' <summary>
    ''' Holds the header for the note column.
    ''' </summary>
    Private Shared ReadOnly ColPrim As New Dictionary(Of String, String) From {
    {"ru", "Примечание"},
    {"en", "Note"},
    {"zh-tw", "備註"},
    {"cs", "Poznámka"},
    {"de", "Hinweis"},
    {"fr", "Remarque"},
    {"it", "Nota"},
    {"hi", "टिप्पणी"},
    {"pl", "Uwaga"},
    {"sr", "Napomena"},
    {"es", "Nota"},
    {"tr", "Not"},
    {"vi", "Ghi chú"}
}

    ''' <summary>
    ''' Holds the caption for the copy item.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopy As New Dictionary(Of String, String) From {
    {"ru", "Копировать"},
    {"en", "Copy"},
    {"zh-tw", "複製"},
    {"cs", "Kopírovat"},
    {"de", "Kopieren"},
    {"fr", "Copier"},
    {"it", "Copia"},
    {"hi", "कॉपी करें"},
    {"pl", "Kopiuj"},
    {"sr", "Kopiraj"},
    {"es", "Copiar"},
    {"tr", "Kopyala"},
    {"vi", "Sao chép"}
}

    ''' <summary>
    ''' Holds the caption for the copy all item.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopyAll As New Dictionary(Of String, String) From {
    {"ru", "Копировать все"},
    {"en", "Copy all"},
    {"zh-tw", "複製全部"},
    {"cs", "Kopírovat vše"},
    {"de", "Alle kopieren"},
    {"fr", "Tout copier"},
    {"it", "Copia tutto"},
    {"hi", "सभी कॉपी करें"},
    {"pl", "Kopiuj wszystko"},
    {"sr", "Kopiraj sve"},
    {"es", "Copiar todo"},
    {"tr", "Tümünü kopyala"},
    {"vi", "Sao chép tất cả"}
}

    ''' <summary>
    ''' Holds the caption for the paste item.
    ''' </summary>
    Private Shared ReadOnly ContMenuPaste As New Dictionary(Of String, String) From {
    {"ru", "Вставить"},
    {"en", "Paste"},
    {"zh-tw", "貼上"},
    {"cs", "Vložit"},
    {"de", "Einfügen"},
    {"fr", "Coller"},
    {"it", "Incolla"},
    {"hi", "चिपकाएँ"},
    {"pl", "Wklej"},
    {"sr", "Nalepi"},
    {"es", "Pegar"},
    {"tr", "Yapıştır"},
    {"vi", "Dán"}
}

    ''' <summary>
    ''' Holds the caption for the insert row above item.
    ''' </summary>
    Private Shared ReadOnly ContMenuAddRowsVerh As New Dictionary(Of String, String) From {
    {"ru", "Вставить строку выше"},
    {"en", "Insert row above"},
    {"zh-tw", "在上方插入列"},
    {"cs", "Vložit řádek nad"},
    {"de", "Zeile oberhalb einfügen"},
    {"fr", "Insérer une ligne au-dessus"},
    {"it", "Inserisci riga sopra"},
    {"hi", "ऊपर पंक्ति डालें"},
    {"pl", "Wstaw wiersz powyżej"},
    {"sr", "Ubaci red iznad"},
    {"es", "Insertar fila arriba"},
    {"tr", "Üste satır ekle"},
    {"vi", "Chèn hàng phía trên"}
}

    ''' <summary>
    ''' Holds the caption for the insert row below item.
    ''' </summary>
    Private Shared ReadOnly ContMenuAddRowNiz As New Dictionary(Of String, String) From {
    {"ru", "Вставить строку ниже"},
    {"en", "Insert row below"},
    {"zh-tw", "在下方插入列"},
    {"cs", "Vložit řádek pod"},
    {"de", "Zeile unterhalb einfügen"},
    {"fr", "Insérer une ligne en-dessous"},
    {"it", "Inserisci riga sotto"},
    {"hi", "नीचे पंक्ति डालें"},
    {"pl", "Wstaw wiersz poniżej"},
    {"sr", "Ubaci red ispod"},
    {"es", "Insertar fila abajo"},
    {"tr", "Alta satır ekle"},
    {"vi", "Chèn hàng phía dưới"}
}

    ''' <summary>
    ''' Holds the caption for the delete row item.
    ''' </summary>
    Private Shared ReadOnly ContMenuDeleteRow As New Dictionary(Of String, String) From {
    {"ru", "Удалить строку"},
    {"en", "Delete row"},
    {"zh-tw", "刪除列"},
    {"cs", "Smazat řádek"},
    {"de", "Zeile löschen"},
    {"fr", "Supprimer la ligne"},
    {"it", "Elimina riga"},
    {"hi", "पंक्ति हटाएँ"},
    {"pl", "Usuń wiersz"},
    {"sr", "Obriši red"},
    {"es", "Eliminar fila"},
    {"tr", "Satırı sil"},
    {"vi", "Xóa hàng"}
}

    ''' <summary>
    ''' Holds the caption for the clear cells item, which is the last caption ApplyLanguage sets.
    ''' </summary>
    Private Shared ReadOnly ContMenuClear As New Dictionary(Of String, String) From {
    {"ru", "Очистить ячейки"},
    {"en", "Clear cells"},
    {"zh-tw", "清除儲存格"},
    {"cs", "Vymazat buňky"},
    {"de", "Zellen löschen"},
    {"fr", "Effacer les cellules"},
    {"it", "Cancella celle"},
    {"hi", "सेल साफ़ करें"},
    {"pl", "Wyczyść komórki"},
    {"sr", "Obriši ćelije"},
    {"es", "Limpiar celdas"},
    {"tr", "Hücreleri temizle"},
    {"vi", "Xóa ô"}
}

End Class
