''' <summary>
''' Sets every caption on a FormTempPropDocs window from a set of per-control translation tables,
''' each mapping a lowercase language code to one control's text. ApplyLanguage lowercases the
''' requested code once and then assigns each control's text in turn through GetTranslation.
''' GetTranslation picks the exact code, then the Russian entry, then the first value the table
''' enumerates, then an empty string. Both methods run under On Error Resume Next, so one failing
''' lookup or assignment is skipped and the remaining controls are still set. The tables are shared,
''' read-only fields, and the shown methods only read them.
''' </summary>
Public Class FormTempPropDocsLang

    ' Форма
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Редактировать пользовательские свойства документа"},
        {"en", "Edit document custom properties"},
        {"zh-tw", "編輯文件自訂屬性"},
        {"cs", "Upravit uživatelské vlastnosti dokumentu"},
        {"de", "Benutzerdefinierte Dokumenteigenschaften bearbeiten"},
        {"fr", "Modifier les propriétés personnalisées du document"},
        {"it", "Modifica proprietà personalizzate del documento"},
        {"hi", "दस्तावेज़ कस्टम गुण संपादित करें"},
        {"pl", "Edytuj niestandardowe właściwości dokumentu"},
        {"sr", "Uredi korisnička svojstva dokumenta"},
        {"es", "Editar propiedades personalizadas del documento"},
        {"tr", "Belge özel özelliklerini düzenle"},
        {"vi", "Chỉnh sửa thuộc tính tùy chỉnh của tài liệu"}
    }

    ' Кнопки основного интерфейса
    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
        {"ru", "Сохранить настройки"},
        {"en", "Save settings"},
        {"zh-tw", "儲存設定"},
        {"cs", "Uložit nastavení"},
        {"de", "Einstellungen speichern"},
        {"fr", "Enregistrer les paramètres"},
        {"it", "Salva impostazioni"},
        {"hi", "सेटिंग्स सहेजें"},
        {"pl", "Zapisz ustawienia"},
        {"sr", "Sačuvaj podešavanja"},
        {"es", "Guardar configuración"},
        {"tr", "Ayarları kaydet"},
        {"vi", "Lưu cài đặt"}
    }

    ''' <summary>
    ''' Captions for the four get and apply buttons that read from or write to the drawing and Word
    ''' Excel. ApplyLanguage assigns each table to the button with the matching name, so renaming a
    ''' table means changing its assignment line as well.
    ''' </summary>
    Private Shared ReadOnly ButtonGetPropDrawing As New Dictionary(Of String, String) From {
        {"ru", "Получить из чертежа"},
        {"en", "Get from drawing"},
        {"zh-tw", "從圖面取得"},
        {"cs", "Získat z výkresu"},
        {"de", "Aus Zeichnung abrufen"},
        {"fr", "Obtenir du dessin"},
        {"it", "Ottieni dal disegno"},
        {"hi", "ड्राइंग से प्राप्त करें"},
        {"pl", "Pobierz z rysunku"},
        {"sr", "Preuzmi iz crteža"},
        {"es", "Obtener del dibujo"},
        {"tr", "Çizimden al"},
        {"vi", "Lấy từ bản vẽ"}
    }

    Private Shared ReadOnly ButtonSaveDrawing As New Dictionary(Of String, String) From {
        {"ru", "Применить к чертежу"},
        {"en", "Apply to drawing"},
        {"zh-tw", "套用到圖面"},
        {"cs", "Použít na výkres"},
        {"de", "Auf Zeichnung anwenden"},
        {"fr", "Appliquer au dessin"},
        {"it", "Applica al disegno"},
        {"hi", "ड्राइंग पर लागू करें"},
        {"pl", "Zastosuj do rysunku"},
        {"sr", "Primeni na crtež"},
        {"es", "Aplicar al dibujo"},
        {"tr", "Çizime uygula"},
        {"vi", "Áp dụng cho bản vẽ"}
    }

    Private Shared ReadOnly ButtonGetPropWordExcel As New Dictionary(Of String, String) From {
        {"ru", "Получить из Word Excel"},
        {"en", "Get from Word Excel"},
        {"zh-tw", "從 Word Excel 取得"},
        {"cs", "Získat z Word Excel"},
        {"de", "Aus Word Excel abrufen"},
        {"fr", "Obtenir de Word Excel"},
        {"it", "Ottieni da Word Excel"},
        {"hi", "Word Excel से प्राप्त करें"},
        {"pl", "Pobierz z Word Excel"},
        {"sr", "Preuzmi iz Word Excel"},
        {"es", "Obtener de Word Excel"},
        {"tr", "Word Excel'den al"},
        {"vi", "Lấy từ Word Excel"}
    }

    Private Shared ReadOnly ButtonSaveWordExcel As New Dictionary(Of String, String) From {
        {"ru", "Применить к Word Excel"},
        {"en", "Apply to Word Excel"},
        {"zh-tw", "套用到 Word Excel"},
        {"cs", "Použít na Word Excel"},
        {"de", "Auf Word Excel anwenden"},
        {"fr", "Appliquer à Word Excel"},
        {"it", "Applica a Word Excel"},
        {"hi", "Word Excel पर लागू करें"},
        {"pl", "Zastosuj do Word Excel"},
        {"sr", "Primeni na Word Excel"},
        {"es", "Aplicar a Word Excel"},
        {"tr", "Word Excel'e uygula"},
        {"vi", "Áp dụng cho Word Excel"}
    }

    ' Кнопки в группе Шаблон

    Private Shared ReadOnly ButtonToShablon As New Dictionary(Of String, String) From {
        {"ru", "В шаблон ->"},
        {"en", "To template ->"},
        {"zh-tw", "到範本 ->"},
        {"cs", "Do šablony ->"},
        {"de", "In Vorlage ->"},
        {"fr", "Vers le modèle ->"},
        {"it", "Al modello ->"},
        {"hi", "टेम्पलेट में ->"},
        {"pl", "Do szablonu ->"},
        {"sr", "U šablon ->"},
        {"es", "A la plantilla ->"},
        {"tr", "Şablona ->"},
        {"vi", "Vào mẫu ->"}
    }

    ''' <summary>
    ''' A shorter "Save" than ButtonSave. It is a separate table because it labels a different
    ''' button, so either text can change without touching the other.
    ''' </summary>
    Private Shared ReadOnly ButtonShablonSave As New Dictionary(Of String, String) From {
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

    ' Добавление в...


    Private Shared ReadOnly ButtonAddToActive As New Dictionary(Of String, String) From {
        {"ru", "активный"},
        {"en", "active"},
        {"zh-tw", "活動"},
        {"cs", "aktivní"},
        {"de", "aktiv"},
        {"fr", "actif"},
        {"it", "attivo"},
        {"hi", "सक्रिय"},
        {"pl", "aktywny"},
        {"sr", "aktivni"},
        {"es", "activo"},
        {"tr", "aktif"},
        {"vi", "hoạt động"}
    }

    ''' <summary>
    ''' These captions are single words or short phrases rather than full commands, unlike the other
    ''' button tables. In every language the ButtonAddTo texts are noun fragments such as "active"
    ''' and "all open".
    ''' </summary>
    Private Shared ReadOnly ButtonAddToAllOpen As New Dictionary(Of String, String) From {
        {"ru", "все открытые"},
        {"en", "all open"},
        {"zh-tw", "全部開啟"},
        {"cs", "všechny otevřené"},
        {"de", "alle geöffneten"},
        {"fr", "tous ouverts"},
        {"it", "tutti aperti"},
        {"hi", "सभी खुले"},
        {"pl", "wszystkie otwarte"},
        {"sr", "sve otvorene"},
        {"es", "todos abiertos"},
        {"tr", "tüm açık"},
        {"vi", "tất cả đang mở"}
    }

    ''' <summary>
    ''' The text is identical in every language, yet every code is still listed. Any listed code
    ''' therefore matches directly at the first lookup in GetTranslation instead of falling through
    ''' to the Russian entry.
    ''' </summary>
    Private Shared ReadOnly ButtonAddToWordExcel As New Dictionary(Of String, String) From {
        {"ru", "Word Excel"},
        {"en", "Word Excel"},
        {"zh-tw", "Word Excel"},
        {"cs", "Word Excel"},
        {"de", "Word Excel"},
        {"fr", "Word Excel"},
        {"it", "Word Excel"},
        {"hi", "Word Excel"},
        {"pl", "Word Excel"},
        {"sr", "Word Excel"},
        {"es", "Word Excel"},
        {"tr", "Word Excel"},
        {"vi", "Word Excel"}
    }


    ' Текстовые метки

    Private Shared ReadOnly TxtNameDrawing As New Dictionary(Of String, String) From {
        {"ru", "Существующие Прочие свойства текущего чертежа"},
        {"en", "Existing Other properties of the current drawing"},
        {"zh-tw", "目前圖面的現有其他屬性"},
        {"cs", "Existující Další vlastnosti aktuálního výkresu"},
        {"de", "Vorhandene Sonstige Eigenschaften der aktuellen Zeichnung"},
        {"fr", "Autres propriétés existantes du dessin actuel"},
        {"it", "Altre proprietà esistenti del disegno corrente"},
        {"hi", "वर्तमान ड्राइंग के मौजूदा अन्य गुण"},
        {"pl", "Istniejące Inne właściwości bieżącego rysunku"},
        {"sr", "Postojeća Ostala svojstva tekućeg crteža"},
        {"es", "Otras propiedades existentes del dibujo actual"},
        {"tr", "Geçerli çizimin mevcut Diğer özellikleri"},
        {"vi", "Các thuộc tính khác hiện có của bản vẽ hiện tại"}
    }

    ''' <summary>
    ''' Label texts for the template side of the form. In every language the TxtNameDrawing text
    ''' above is a full descriptive sentence rather than a short caption.
    ''' </summary>
    Private Shared ReadOnly TxtNameShablon As New Dictionary(Of String, String) From {
        {"ru", "Принять свойства по выбранному шаблону"},
        {"en", "Apply properties according to selected template"},
        {"zh-tw", "根據所選範本套用屬性"},
        {"cs", "Použít vlastnosti podle vybrané šablony"},
        {"de", "Eigenschaften gemäß ausgewählter Vorlage übernehmen"},
        {"fr", "Appliquer les propriétés selon le modèle sélectionné"},
        {"it", "Applica le proprietà in base al modello selezionato"},
        {"hi", "चयनित टेम्पलेट के अनुसार गुण लागू करें"},
        {"pl", "Zastosuj właściwości według wybranego szablonu"},
        {"sr", "Primeni svojstva prema odabranom šablonu"},
        {"es", "Aplicar propiedades según la plantilla seleccionada"},
        {"tr", "Seçili şablona göre özellikleri uygula"},
        {"vi", "Áp dụng thuộc tính theo mẫu đã chọn"}
    }

    ''' <summary>
    ''' Every entry ends with a trailing space, so whatever text follows this label's text on screen
    ''' is not run together with it. Only this table's "hi" and "tr" values omit a word for "to".
    ''' </summary>
    Private Shared ReadOnly TxtPrimenit As New Dictionary(Of String, String) From {
        {"ru", "Применить к "},
        {"en", "Apply to "},
        {"zh-tw", "套用到 "},
        {"cs", "Použít na "},
        {"de", "Anwenden auf "},
        {"fr", "Appliquer à "},
        {"it", "Applica a "},
        {"hi", "लागू करें "},
        {"pl", "Zastosuj do "},
        {"sr", "Primeni na "},
        {"es", "Aplicar a "},
        {"tr", "Uygula "},
        {"vi", "Áp dụng cho "}
    }

    ' GroupBox заголовки
    Private Shared ReadOnly GroupShablon As New Dictionary(Of String, String) From {
        {"ru", "Шаблон :"},
        {"en", "Template :"},
        {"zh-tw", "範本 :"},
        {"cs", "Šablona :"},
        {"de", "Vorlage :"},
        {"fr", "Modèle :"},
        {"it", "Modello :"},
        {"hi", "टेम्पलेट :"},
        {"pl", "Szablon :"},
        {"sr", "Šablon :"},
        {"es", "Plantilla :"},
        {"tr", "Şablon :"},
        {"vi", "Mẫu :"}
    }

    ' CheckBox
    Private Shared ReadOnly CheckFormulaShablon As New Dictionary(Of String, String) From {
        {"ru", "Формула"},
        {"en", "Formula"},
        {"zh-tw", "公式"},
        {"cs", "Vzorec"},
        {"de", "Formel"},
        {"fr", "Formule"},
        {"it", "Formula"},
        {"hi", "सूत्र"},
        {"pl", "Formuła"},
        {"sr", "Formula"},
        {"es", "Fórmula"},
        {"tr", "Formül"},
        {"vi", "Công thức"}
    }

    ' Заголовки столбцов DataGridView

    Private Shared ReadOnly ColumnDrawingParam As New Dictionary(Of String, String) From {
        {"ru", "Имя"},
        {"en", "Name"},
        {"zh-tw", "名稱"},
        {"cs", "Název"},
        {"de", "Name"},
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
    ''' The four Name/Value column tables hold pairwise identical texts. They stay separate because
    ''' each is assigned to a different grid column in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly ColumnDrawingTextTabl As New Dictionary(Of String, String) From {
        {"ru", "Значение"},
        {"en", "Value"},
        {"zh-tw", "值"},
        {"cs", "Hodnota"},
        {"de", "Wert"},
        {"fr", "Valeur"},
        {"it", "Valore"},
        {"hi", "मान"},
        {"pl", "Wartość"},
        {"sr", "Vrednost"},
        {"es", "Valor"},
        {"tr", "Değer"},
        {"vi", "Giá trị"}
    }

    Private Shared ReadOnly ColumnParam As New Dictionary(Of String, String) From {
        {"ru", "Имя"},
        {"en", "Name"},
        {"zh-tw", "名稱"},
        {"cs", "Název"},
        {"de", "Name"},
        {"fr", "Nom"},
        {"it", "Nome"},
        {"hi", "नाम"},
        {"pl", "Nazwa"},
        {"sr", "Naziv"},
        {"es", "Nombre"},
        {"tr", "Ad"},
        {"vi", "Tên"}
    }

    Private Shared ReadOnly ColumnTextTabl As New Dictionary(Of String, String) From {
        {"ru", "Значение"},
        {"en", "Value"},
        {"zh-tw", "值"},
        {"cs", "Hodnota"},
        {"de", "Wert"},
        {"fr", "Valeur"},
        {"it", "Valore"},
        {"hi", "मान"},
        {"pl", "Wartość"},
        {"sr", "Vrednost"},
        {"es", "Valor"},
        {"tr", "Değer"},
        {"vi", "Giá trị"}
    }

    Private Shared ReadOnly ColumnFormulaShablon As New Dictionary(Of String, String) From {
        {"ru", "Формула"},
        {"en", "Formula"},
        {"zh-tw", "公式"},
        {"cs", "Vzorec"},
        {"de", "Formel"},
        {"fr", "Formule"},
        {"it", "Formula"},
        {"hi", "सूत्र"},
        {"pl", "Formuła"},
        {"sr", "Formula"},
        {"es", "Fórmula"},
        {"tr", "Formül"},
        {"vi", "Công thức"}
    }

    ''' <summary>
    ''' The same "ID" string in every language, listed per code for the same reason as
    ''' ButtonAddToWordExcel.
    ''' </summary>
    Private Shared ReadOnly ColumnID As New Dictionary(Of String, String) From {
        {"ru", "ID"},
        {"en", "ID"},
        {"zh-tw", "ID"},
        {"cs", "ID"},
        {"de", "ID"},
        {"fr", "ID"},
        {"it", "ID"},
        {"hi", "ID"},
        {"pl", "ID"},
        {"sr", "ID"},
        {"es", "ID"},
        {"tr", "ID"},
        {"vi", "ID"}
    }

    ' Контекстное меню

    Private Shared ReadOnly MenuButtonCopy As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly MenuButtonPaste As New Dictionary(Of String, String) From {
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
    ''' These duplicate MenuButtonCopy and MenuButtonPaste word for word. They feed the second
    ''' context menu's items, so the two menus can be worded differently by editing only one pair.
    ''' </summary>
    Private Shared ReadOnly MenuShablonButtonCopy As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly MenuShablonButtonPaste As New Dictionary(Of String, String) From {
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
    ''' Применить язык ко всем элементам формы
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempPropDocs, LangCode As String)

        ' Any exception, such as a control that is Nothing or a null LangCode, is ignored and
        ' execution resumes at the next statement. One bad control therefore never stops the
        ' captions after it from being set.
        On Error Resume Next

        ' Exits before any work when there is no form, instead of letting each of the following
        ' assignments fail and be skipped one by one.
        If ActiveForm Is Nothing Then Exit Sub

        ' All keys in the tables are lowercase and Dictionary lookups are case-sensitive by
        ' default, so the code is normalised once here. For example, "EN" becomes "en" and "zh-TW"
        ' becomes "zh-tw". If LangCode is Nothing this line fails and lang stays Nothing, which
        ' GetTranslation turns into the Russian text.
        Dim lang = LangCode.ToLowerInvariant

        ' Форма
        ActiveForm.Text = GetTranslation(FormTitle, lang)

        ' Основные кнопки
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ' Each assignment is independent, so their order does not matter. A new control needs its
        ' own table plus one line here.
        ActiveForm.Button_GetPropDrawing.Text = GetTranslation(ButtonGetPropDrawing, lang)
        ActiveForm.Button_SaveDrawing.Text = GetTranslation(ButtonSaveDrawing, lang)
        ActiveForm.Button_GetPropWordExcel.Text = GetTranslation(ButtonGetPropWordExcel, lang)
        ActiveForm.Button_SaveWordExcel.Text = GetTranslation(ButtonSaveWordExcel, lang)

        ' Кнопки в группе Шаблон
        ActiveForm.Button_ToShablon.Text = GetTranslation(ButtonToShablon, lang)
        ' The template-group buttons share the same lookup as the main buttons.
        ActiveForm.Button_ShablonSave.Text = GetTranslation(ButtonShablonSave, lang)

        ' Кнопки Добавить в...
        ActiveForm.Button_AddToActive.Text = GetTranslation(ButtonAddToActive, lang)
        ' For "ja", which no table lists, these buttons get the Russian entries "все открытые" and
        ' "Word Excel".
        ActiveForm.Button_AddToAllOpen.Text = GetTranslation(ButtonAddToAllOpen, lang)
        ActiveForm.Button_AddToWordExcel.Text = GetTranslation(ButtonAddToWordExcel, lang)

        ' Текстовые метки
        ActiveForm.TXT_NameDrawing.Text = GetTranslation(TxtNameDrawing, lang)
        ' The labels take their texts unchanged, so TXT_Primenit keeps its trailing space on
        ' screen.
        ActiveForm.TXT_NameShablon.Text = GetTranslation(TxtNameShablon, lang)
        ActiveForm.TXT_Primenit.Text = GetTranslation(TxtPrimenit, lang)

        ' GroupBox
        ActiveForm.Group_Shablon.Text = GetTranslation(GroupShablon, lang)

        ' CheckBox
        ActiveForm.Check_FormulaShablon.Text = GetTranslation(CheckFormulaShablon, lang)

        ' Grid columns expose their caption through HeaderText rather than Text. They are reached
        ' as members of the form, not through the grid.
        ActiveForm.ColumnDrawingParam.HeaderText = GetTranslation(ColumnDrawingParam, lang)
        ActiveForm.ColumnDrawingTextTabl.HeaderText = GetTranslation(ColumnDrawingTextTabl, lang)
        ActiveForm.ColumnParam.HeaderText = GetTranslation(ColumnParam, lang)
        ActiveForm.ColumnTextTabl.HeaderText = GetTranslation(ColumnTextTabl, lang)
        ActiveForm.ColumnFormulaShablon.HeaderText = GetTranslation(ColumnFormulaShablon, lang)
        ActiveForm.ColumnID.HeaderText = GetTranslation(ColumnID, lang)


        ' Контекстное меню
        ActiveForm.Menu_ButtonCopy.Text = GetTranslation(MenuButtonCopy, lang)
        ' The two pairs of context-menu items are set from their own tables even where the texts
        ' match.
        ActiveForm.Menu_ButtonPaste.Text = GetTranslation(MenuButtonPaste, lang)
        ActiveForm.Menu_ShablonButtonCopy.Text = GetTranslation(MenuShablonButtonCopy, lang)
        ActiveForm.Menu_ShablonButtonPaste.Text = GetTranslation(MenuShablonButtonPaste, lang)
    End Sub

    ''' <summary>
    ''' Returns the caption for one control by falling back in a fixed order: the exact language
    ''' code, then "ru", then the first enumerated value, then an empty string. For example, "de"
    ''' gives "Speichern" for ButtonShablonSave, while "ja" gives "Сохранить". The result is never
    ''' Nothing unless a table itself stores Nothing as a value.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' If LangCode is Nothing, ContainsKey throws. Execution then resumes at the next
        ' statement, so a null code yields the Russian entry rather than an error.
        On Error Resume Next

        ' A missing table gives an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty

        ' The caller must pass an already lowercased code, because this check does not change
        ' case.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback language for any code a table does not list.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only by a table with entries but no "ru" key. None of the tables here are such.
        ' Values.First relies on LINQ and returns whichever value the dictionary enumerates first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Reached only for an empty table.
        Return String.Empty
    End Function

End Class
