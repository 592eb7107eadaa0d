''' <summary>
''' Sets the visible captions of a ZControlVedomostAddText control to one language, taken from eight
''' shared translation tables. A caller passes the control and a language code to ApplyLanguage.
''' ApplyLanguage lower-cases the code once, then sets each of the eight captions to the result of
''' GetTranslation on the matching table. GetTranslation falls back to Russian when the code has no
''' entry, and then to the first stored value. Both methods use On Error Resume Next, so a failing
''' step is skipped and the remaining captions are still set.
''' </summary>
Public Class ZControlVedomostAddTextLang
    ''' <summary>
    ''' Every table is keyed by a lowercase language code and holds the same 13 codes, "ru" among
    ''' them. They are Shared ReadOnly, so one copy serves every control instance and is built once
    ''' when the class is first used. Keys must stay lowercase because lookups use the lower-cased
    ''' code; a key added as "zh-TW" would never match.
    ''' </summary>
    Private Shared ReadOnly MenuActiv As New Dictionary(Of String, String) From {
        {"ru", "Изменить атрибут при создании ведомости"},
        {"en", "Change attribute when creating schedule"},
        {"zh-tw", "建立清單時更改屬性"},
        {"cs", "Změnit atribut při vytváření výkazu"},
        {"de", "Attribut bei der Verzeichniserstellung ändern"},
        {"fr", "Modifier l'attribut lors de la création du tableau"},
        {"it", "Modifica attributo durante la creazione dell'elenco"},
        {"hi", "सूची बनाते समय विशेषता बदलें"},
        {"pl", "Zmień atrybut podczas tworzenia zestawienia"},
        {"sr", "Promeni atribut prilikom kreiranja evidencije"},
        {"es", "Cambiar atributo al crear la lista"},
        {"tr", "Liste oluştururken özniteliği değiştir"},
        {"vi", "Thay đổi thuộc tính khi tạo danh sách"}
    }

    ''' <summary>
    ''' Goes to Menu_Collaps, paired with the Menu_Activ caption from the table above.
    ''' </summary>
    Private Shared ReadOnly MenuCollaps As New Dictionary(Of String, String) From {
        {"ru", "Закончить редактирование"},
        {"en", "Finish editing"},
        {"zh-tw", "完成編輯"},
        {"cs", "Dokončit úpravy"},
        {"de", "Bearbeitung beenden"},
        {"fr", "Terminer l'édition"},
        {"it", "Termina modifica"},
        {"hi", "संपादन समाप्त करें"},
        {"pl", "Zakończ edycję"},
        {"sr", "Završi uređivanje"},
        {"es", "Finalizar edición"},
        {"tr", "Düzenlemeyi bitir"},
        {"vi", "Kết thúc chỉnh sửa"}
    }

    ''' <summary>
    ''' This table and the next three supply the captions of the four check boxes, in the order
    ''' ApplyLanguage assigns them.
    ''' </summary>
    Private Shared ReadOnly CheckVstavitText As New Dictionary(Of String, String) From {
        {"ru", "Изменить атрибут"},
        {"en", "Change attribute"},
        {"zh-tw", "更改屬性"},
        {"cs", "Změnit atribut"},
        {"de", "Attribut ändern"},
        {"fr", "Modifier l'attribut"},
        {"it", "Modifica attributo"},
        {"hi", "विशेषता बदलें"},
        {"pl", "Zmień atrybut"},
        {"sr", "Promeni atribut"},
        {"es", "Cambiar atributo"},
        {"tr", "Özniteliği değiştir"},
        {"vi", "Thay đổi thuộc tính"}
    }

    Private Shared ReadOnly CheckOchistitAtribut As New Dictionary(Of String, String) From {
        {"ru", "Предварительная очистка атрибута до вставки"},
        {"en", "Preliminary attribute clearing before insertion"},
        {"zh-tw", "插入前預先清除屬性"},
        {"cs", "Předběžné vymazání atributu před vložením"},
        {"de", "Vorläufige Attributlöschung vor dem Einfügen"},
        {"fr", "Effacement préliminaire de l'attribut avant l'insertion"},
        {"it", "Cancellazione preliminare dell'attributo prima dell'inserimento"},
        {"hi", "सम्मिलन से पहले प्रारंभिक विशेषता सफाई"},
        {"pl", "Wstępne czyszczenie atrybutu przed wstawieniem"},
        {"sr", "Preliminarno čišćenje atributa pre umetanja"},
        {"es", "Limpieza preliminar del atributo antes de la inserción"},
        {"tr", "Eklemeden önce özniteliği ön temizleme"},
        {"vi", "Xóa thuộc tính sơ bộ trước khi chèn"}
    }

    Private Shared ReadOnly CheckDobavitTolkoEstSledusii As New Dictionary(Of String, String) From {
        {"ru", "Добавить только при учёте и наличии последующих листов"},
        {"en", "Add only when accounting and subsequent sheets exist"},
        {"zh-tw", "僅在計數和後續頁面存在時新增"},
        {"cs", "Přidat pouze při účtování a existenci následujících listů"},
        {"de", "Nur bei Berücksichtigung und Vorhandensein nachfolgender Blätter hinzufügen"},
        {"fr", "Ajouter uniquement lors de la comptabilisation et de l'existence de feuilles suivantes"},
        {"it", "Aggiungi solo in caso di contabilità e fogli successivi esistenti"},
        {"hi", "केवल लेखांकन और बाद की शीट मौजूद होने पर जोड़ें"},
        {"pl", "Dodaj tylko przy rozliczaniu i istnieniu kolejnych arkuszy"},
        {"sr", "Dodaj samo pri obračunu i postojanju narednih listova"},
        {"es", "Agregar solo cuando se contabilicen y existan hojas siguientes"},
        {"tr", "Yalnızca muhasebe ve sonraki sayfalar mevcut olduğunda ekle"},
        {"vi", "Chỉ thêm khi có tính toán và các trang tiếp theo tồn tại"}
    }

    Private Shared ReadOnly CheckDobavitNomerLista As New Dictionary(Of String, String) From {
        {"ru", "Добавить к строке номер листа(ов) из таблицы ведомости"},
        {"en", "Add sheet number(s) from the schedule table to the row"},
        {"zh-tw", "從清單表格將頁碼新增到列"},
        {"cs", "Přidat k řádku číslo(a) listu z tabulky výkazu"},
        {"de", "Blattnummer(n) aus der Verzeichnistabelle zur Zeile hinzufügen"},
        {"fr", "Ajouter le(s) numéro(s) de feuille du tableau de nomenclature à la ligne"},
        {"it", "Aggiungi il/i numero/i di foglio dalla tabella dell'elenco alla riga"},
        {"hi", "सूची तालिका से शीट नंबर पंक्ति में जोड़ें"},
        {"pl", "Dodaj numer(y) arkusza z tabeli zestawienia do wiersza"},
        {"sr", "Dodaj broj(eve) lista iz tabele evidencije u red"},
        {"es", "Agregar número(s) de hoja de la tabla de lista a la fila"},
        {"tr", "Liste tablosundan sayfa numarasını/numaralarını satıra ekle"},
        {"vi", "Thêm số trang từ bảng danh sách vào hàng"}
    }

    ''' <summary>
    ''' The two label tables end with a colon, with a space before it in French, so translations
    ''' include their own punctuation.
    ''' </summary>
    Private Shared ReadOnly TxtVstavitStroka As New Dictionary(Of String, String) From {
        {"ru", "Строка текста для вставки:"},
        {"en", "Text string for insertion:"},
        {"zh-tw", "要插入的文字字串:"},
        {"cs", "Textový řetězec pro vložení:"},
        {"de", "Textzeichenfolge zum Einfügen:"},
        {"fr", "Chaîne de texte à insérer :"},
        {"it", "Stringa di testo da inserire:"},
        {"hi", "सम्मिलन के लिए टेक्स्ट स्ट्रिंग:"},
        {"pl", "Ciąg tekstowy do wstawienia:"},
        {"sr", "Tekstualni niz za umetanje:"},
        {"es", "Cadena de texto para insertar:"},
        {"tr", "Eklenecek metin dizesi:"},
        {"vi", "Chuỗi văn bản để chèn:"}
    }

    Private Shared ReadOnly TxtTextImiaAtribut As New Dictionary(Of String, String) From {
        {"ru", "Имя атрибута для замены содержимого:"},
        {"en", "Attribute name for content replacement:"},
        {"zh-tw", "用於內容取代的屬性名稱:"},
        {"cs", "Název atributu pro nahrazení obsahu:"},
        {"de", "Attributname für Inhaltsersetzung:"},
        {"fr", "Nom de l'attribut pour le remplacement du contenu :"},
        {"it", "Nome dell'attributo per la sostituzione del contenuto:"},
        {"hi", "सामग्री प्रतिस्थापन के लिए विशेषता नाम:"},
        {"pl", "Nazwa atrybutu do zastąpienia zawartości:"},
        {"sr", "Naziv atributa za zamenu sadržaja:"},
        {"es", "Nombre del atributo para reemplazo de contenido:"},
        {"tr", "İçerik değiştirme için öznitelik adı:"},
        {"vi", "Tên thuộc tính để thay thế nội dung:"}
    }

    ''' <summary>
    ''' Does nothing for a Nothing control. Otherwise it overwrites all eight captions on each call,
    ''' so calling it again with another code switches the language in place.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZControlVedomostAddText, LangCode As String)
        ' Under Resume Next, an exception on one caption assignment moves on to the next line
        ' instead of leaving the remaining captions untranslated.
        On Error Resume Next
        If ActiveControl Is Nothing Then Return

        ' Normalises the caller's code to match the lowercase keys. For example, "DE" becomes "de"
        ' and yields "Attribut ändern", and "zh-TW" becomes "zh-tw".
        Dim LangKey = LangCode.ToLowerInvariant

        ' Each assignment is independent of the others, so their order carries no meaning; each
        ' pairs one table with its control member.
        ActiveControl.Menu_Activ.Text = GetTranslation(MenuActiv, LangKey)
        ActiveControl.Menu_Collaps.Text = GetTranslation(MenuCollaps, LangKey)
        ActiveControl.Check_VstavitText.Text = GetTranslation(CheckVstavitText, LangKey)
        ActiveControl.Check_OchistitAtribut.Text = GetTranslation(CheckOchistitAtribut, LangKey)
        ActiveControl.Check_DobavitTolkoEstSledusii.Text = GetTranslation(CheckDobavitTolkoEstSledusii, LangKey)
        ActiveControl.Check_DobavitNomerLista.Text = GetTranslation(CheckDobavitNomerLista, LangKey)
        ActiveControl.TXT_VstavitStroka.Text = GetTranslation(TxtVstavitStroka, LangKey)
        ActiveControl.TXT_TextImiaAtribut.Text = GetTranslation(TxtTextImiaAtribut, LangKey)
    End Sub

    ''' <summary>
    ''' Resolves one caption using a fixed order: the exact code, then "ru", then any stored value,
    ''' then an empty string. The caller always receives a string to assign rather than an exception
    ''' from a missing key.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A Nothing table yields an empty caption rather than a failed lookup.
        If Dictionary Is Nothing Then Return String.Empty

        ' ContainsKey is tested before indexing because the Dictionary indexer throws
        ' KeyNotFoundException for an absent key.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            Return Dictionary.Values.First
        Else
            Return String.Empty
        End If
    End Function

End Class
