''' <summary>
''' Supplies the captions of the attribute-value replacement form in thirteen languages and writes
''' them onto the form's title, buttons, group boxes, labels and column headers. Each caption has
''' its own shared read-only table keyed by language code. ApplyLanguage lowercases the requested
''' code once, then passes it with each table to GetTranslation, which returns the exact entry or a
''' fallback. The tables never change and nothing else is stored between calls, so calling
''' ApplyLanguage again on an open form rewrites every caption in the new language.
''' </summary>
Public Class FormTempAtributIzmenitLang

    ''' <summary>
    ''' Each caption table is keyed by lowercase language code, including "zh-tw". A language added
    ''' to one table but not the others shows that caption in Russian, because lookups fall back to
    ''' "ru".
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
    {"ru", "Заменить значения атрибута"},
    {"en", "Replace attribute values"},
    {"zh-tw", "取代屬性值"},
    {"cs", "Nahradit hodnoty atributů"},
    {"de", "Attributwerte ersetzen"},
    {"fr", "Remplacer les valeurs d'attribut"},
    {"it", "Sostituisci i valori degli attributi"},
    {"hi", "विशेषता मान बदलें"},
    {"pl", "Zastąp wartości atrybutów"},
    {"sr", "Zameni vrednosti atributa"},
    {"es", "Reemplazar valores de atributos"},
    {"tr", "Öznitelik değerlerini değiştir"},
    {"vi", "Thay thế giá trị thuộc tính"}
}
    ''' <summary>
    ''' This table uses the same thirteen keys as FormTitle. A key spelled with capitals here, such
    ''' as "zh-TW", would never match, because ApplyLanguage only passes lowercase codes and the
    ''' lookup is case-sensitive.
    ''' </summary>
    Private Shared ReadOnly ButtonUpdate As New Dictionary(Of String, String) From {
    {"ru", "Обновить"},
    {"en", "Update"},
    {"zh-tw", "更新"},
    {"cs", "Aktualizovat"},
    {"de", "Aktualisieren"},
    {"fr", "Mettre à jour"},
    {"it", "Aggiorna"},
    {"hi", "अपडेट करें"},
    {"pl", "Aktualizuj"},
    {"sr", "Ažuriraj"},
    {"es", "Actualizar"},
    {"tr", "Güncelle"},
    {"vi", "Cập nhật"}
}
    Private Shared ReadOnly ButtonCancel As New Dictionary(Of String, String) From {
    {"ru", "Отмена"},
    {"en", "Cancel"},
    {"zh-tw", "取消"},
    {"cs", "Zrušit"},
    {"de", "Abbrechen"},
    {"fr", "Annuler"},
    {"it", "Annulla"},
    {"hi", "रद्द करें"},
    {"pl", "Anuluj"},
    {"sr", "Otkaži"},
    {"es", "Cancelar"},
    {"tr", "İptal"},
    {"vi", "Hủy"}
}
    ''' <summary>
    ''' Several languages keep the word START unchanged. Those are real entries, not fallbacks, so
    ''' removing one would switch that language to the Russian "СТАРТ".
    ''' </summary>
    Private Shared ReadOnly ButtonStart As New Dictionary(Of String, String) From {
    {"ru", "СТАРТ"},
    {"en", "START"},
    {"zh-tw", "開始"},
    {"cs", "START"},
    {"de", "START"},
    {"fr", "DÉMARRER"},
    {"it", "AVVIA"},
    {"hi", "शुरू करें"},
    {"pl", "START"},
    {"sr", "START"},
    {"es", "INICIAR"},
    {"tr", "BAŞLAT"},
    {"vi", "BẮT ĐẦU"}
}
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
    ''' The four group tables feed the Text of the group boxes, and each one is read by exactly one
    ''' line of ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly GroupZamenaNomerAtributa As New Dictionary(Of String, String) From {
    {"ru", "Заменить значение в атрибуте"},
    {"en", "Replace value in attribute"},
    {"zh-tw", "取代屬性中的值"},
    {"cs", "Nahradit hodnotu v atributu"},
    {"de", "Wert im Attribut ersetzen"},
    {"fr", "Remplacer la valeur dans l'attribut"},
    {"it", "Sostituisci il valore nell'attributo"},
    {"hi", "विशेषता में मान बदलें"},
    {"pl", "Zastąp wartość w atrybucie"},
    {"sr", "Zameni vrednost u atributu"},
    {"es", "Reemplazar el valor en el atributo"},
    {"tr", "Öznitelikteki değeri değiştir"},
    {"vi", "Thay thế giá trị trong thuộc tính"}
}
    ''' <summary>
    ''' Despite its name, this table holds the "New attribute value" heading. ApplyLanguage assigns
    ''' it to Group_NameFile.
    ''' </summary>
    Private Shared ReadOnly GroupNameFile As New Dictionary(Of String, String) From {
    {"ru", "Новое значение атрибута"},
    {"en", "New attribute value"},
    {"zh-tw", "新屬性值"},
    {"cs", "Nová hodnota atributu"},
    {"de", "Neuer Attributwert"},
    {"fr", "Nouvelle valeur d'attribut"},
    {"it", "Nuovo valore dell'attributo"},
    {"hi", "नया विशेषता मान"},
    {"pl", "Nowa wartość atrybutu"},
    {"sr", "Nova vrednost atributa"},
    {"es", "Nuevo valor del atributo"},
    {"tr", "Yeni öznitelik değeri"},
    {"vi", "Giá trị thuộc tính mới"}
}
    ''' <summary>
    ''' This table and the form control share the name GroupLeft. Inside ApplyLanguage the bare name
    ''' means this table, and ActiveForm.GroupLeft means the control.
    ''' </summary>
    Private Shared ReadOnly GroupLeft As New Dictionary(Of String, String) From {
    {"ru", "Параметры"},
    {"en", "Parameters"},
    {"zh-tw", "參數"},
    {"cs", "Parametry"},
    {"de", "Parameter"},
    {"fr", "Paramètres"},
    {"it", "Parametri"},
    {"hi", "पैरामीटर"},
    {"pl", "Parametry"},
    {"sr", "Parametri"},
    {"es", "Parámetros"},
    {"tr", "Parametreler"},
    {"vi", "Tham số"}
}
    Private Shared ReadOnly GroupPrav As New Dictionary(Of String, String) From {
    {"ru", "Результат"},
    {"en", "Result"},
    {"zh-tw", "結果"},
    {"cs", "Výsledek"},
    {"de", "Ergebnis"},
    {"fr", "Résultat"},
    {"it", "Risultato"},
    {"hi", "परिणाम"},
    {"pl", "Wynik"},
    {"sr", "Rezultat"},
    {"es", "Resultado"},
    {"tr", "Sonuç"},
    {"vi", "Kết quả"}
}

    ''' <summary>
    ''' The trailing " :" is part of every stored label, including the space before the colon. No
    ''' code adds it, so a new language entry must include it to match the others.
    ''' </summary>
    Private Shared ReadOnly TxtZamenaNomer As New Dictionary(Of String, String) From {
    {"ru", "Заменить значение в номере :"},
    {"en", "Replace value in number :"},
    {"zh-tw", "取代號碼中的值 :"},
    {"cs", "Nahradit hodnotu v čísle :"},
    {"de", "Wert in der Nummer ersetzen :"},
    {"fr", "Remplacer la valeur dans le numéro :"},
    {"it", "Sostituisci il valore nel numero :"},
    {"hi", "नंबर में मान बदलें :"},
    {"pl", "Zastąp wartość w numerze :"},
    {"sr", "Zameni vrednost u broju :"},
    {"es", "Reemplazar el valor en el número :"},
    {"tr", "Numaradaki değeri değiştir :"},
    {"vi", "Thay thế giá trị trong số :"}
}
    ''' <summary>
    ''' This caption only tells the user the allowed range. Nothing in this class checks it, so
    ''' changing the numbers here changes only the text shown.
    ''' </summary>
    Private Shared ReadOnly TxtZamenaNomerDopusk As New Dictionary(Of String, String) From {
    {"ru", "Допускается только номер из ряда: 1-9, 40-43"},
    {"en", "Only numbers from the range are allowed: 1-9, 40-43"},
    {"zh-tw", "僅允許系列中的數字: 1-9, 40-43"},
    {"cs", "Povolena jsou pouze čísla z řady: 1-9, 40-43"},
    {"de", "Nur Nummern aus der Reihe sind zulässig: 1-9, 40-43"},
    {"fr", "Seuls les numéros de la série sont autorisés: 1-9, 40-43"},
    {"it", "Sono consentiti solo numeri della serie: 1-9, 40-43"},
    {"hi", "केवल श्रृंखला से संख्याओं की अनुमति है: 1-9, 40-43"},
    {"pl", "Dozwolone są tylko liczby z serii: 1-9, 40-43"},
    {"sr", "Dozvoljeni su samo brojevi iz niza: 1-9, 40-43"},
    {"es", "Solo se permiten números de la serie: 1-9, 40-43"},
    {"tr", "Yalnızca serideki numaralara izin verilir: 1-9, 40-43"},
    {"vi", "Chỉ cho phép các số trong dãy: 1-9, 40-43"}
}
    ''' <summary>
    ''' The doubled quotes in each literal produce one quote character, so the label reads "-" in
    ''' quotes.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaNameFile As New Dictionary(Of String, String) From {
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
    ''' As with every table here, an unknown code shows the Russian entry "Вставить между значеними
    ''' :" exactly as stored.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitel As New Dictionary(Of String, String) From {
    {"ru", "Вставить между значеними :"},
    {"en", "Insert between values :"},
    {"zh-tw", "在值之間插入 :"},
    {"cs", "Vložit mezi hodnoty :"},
    {"de", "Zwischen Werte einfügen :"},
    {"fr", "Insérer entre les valeurs :"},
    {"it", "Inserisci tra i valori :"},
    {"hi", "मानों के बीच डालें :"},
    {"pl", "Wstaw między wartościami :"},
    {"sr", "Ubaci između vrednosti :"},
    {"es", "Insertar entre valores :"},
    {"tr", "Değerler arasına ekle :"},
    {"vi", "Chèn giữa các giá trị :"}
}

    ''' <summary>
    ''' The four column tables below go into HeaderText rather than Text, so adding a column means
    ''' adding a line to ApplyLanguage as well.
    ''' </summary>
    Private Shared ReadOnly ColStarZnach As New Dictionary(Of String, String) From {
    {"ru", "Старое значение"},
    {"en", "Old value"},
    {"zh-tw", "舊值"},
    {"cs", "Staré hodnoty"},
    {"de", "Alter Wert"},
    {"fr", "Ancienne valeur"},
    {"it", "Vecchio valore"},
    {"hi", "पुराना मान"},
    {"pl", "Stara wartość"},
    {"sr", "Stara vrednost"},
    {"es", "Valor antiguo"},
    {"tr", "Eski değer"},
    {"vi", "Giá trị cũ"}
}
    Private Shared ReadOnly ColNovZnach As New Dictionary(Of String, String) From {
    {"ru", "Новое значение"},
    {"en", "New value"},
    {"zh-tw", "新值"},
    {"cs", "Nová hodnota"},
    {"de", "Neuer Wert"},
    {"fr", "Nouvelle valeur"},
    {"it", "Nuovo valore"},
    {"hi", "नया मान"},
    {"pl", "Nowa wartość"},
    {"sr", "Nova vrednost"},
    {"es", "Nuevo valor"},
    {"tr", "Yeni değer"},
    {"vi", "Giá trị mới"}
}
    Private Shared ReadOnly ColNameFile As New Dictionary(Of String, String) From {
    {"ru", "Имя файла"},
    {"en", "File name"},
    {"zh-tw", "檔案名稱"},
    {"cs", "Název souboru"},
    {"de", "Dateiname"},
    {"fr", "Nom du fichier"},
    {"it", "Nome del file"},
    {"hi", "फ़ाइल का नाम"},
    {"pl", "Nazwa pliku"},
    {"sr", "Naziv datoteke"},
    {"es", "Nombre del archivo"},
    {"tr", "Dosya adı"},
    {"vi", "Tên tệp"}
}
    Private Shared ReadOnly ColNameVkladka As New Dictionary(Of String, String) From {
    {"ru", "Имя вкладки"},
    {"en", "Tab name"},
    {"zh-tw", "索引標籤名稱"},
    {"cs", "Název karty"},
    {"de", "Tabellenname"},
    {"fr", "Nom de l'onglet"},
    {"it", "Nome della scheda"},
    {"hi", "टैब का नाम"},
    {"pl", "Nazwa karty"},
    {"sr", "Naziv kartice"},
    {"es", "Nombre de la pestaña"},
    {"tr", "Sekme adı"},
    {"vi", "Tên tab"}
}

    ''' <summary>
    ''' Sets every caption on the form from the tables above. On Error Resume Next lets the
    ''' remaining assignments run if one control assignment fails.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempAtributIzmenit,
                                    LangCode As String)
        On Error Resume Next
        ' A missing form ends the call before any table is read or any caption changes.
        If ActiveForm Is Nothing Then Return
        ' Keys are lowercase, so "EN" or "ZH-TW" still match "en" and "zh-tw".
        Dim Lang = LangCode.ToLowerInvariant()

        ' For LangCode "DE" the title becomes "Attributwerte ersetzen". For "en-US" the key
        ' "en-us" is not in the table, so the Russian title appears, because matching uses the
        ' whole code and no region part is trimmed.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)

        ' No button line depends on another, so these lines can be reordered, or one removed,
        ' without affecting the rest.
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, Lang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, Lang)
        ActiveForm.Button_START.Text = GetTranslation(ButtonStart, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)

        ActiveForm.Group_ZamenaNomerAtributa.Text = GetTranslation(GroupZamenaNomerAtributa, Lang)
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, Lang)
        ' The left side is the control on the form and the right side is the shared table of the
        ' same name.
        ActiveForm.GroupLeft.Text = GetTranslation(GroupLeft, Lang)
        ActiveForm.Group_Prav.Text = GetTranslation(GroupPrav, Lang)

        ActiveForm.TXT_ZamenaNomer.Text = GetTranslation(TxtZamenaNomer, Lang)
        ActiveForm.TXT_ZamenaNomerDopusk.Text = GetTranslation(TxtZamenaNomerDopusk, Lang)
        ' The stored text already contains the quote characters, so nothing here escapes or adds
        ' them.
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, Lang)
        ActiveForm.TXT_Razdelitel.Text = GetTranslation(TxtRazdelitel, Lang)

        ActiveForm.ColStarZnach.HeaderText = GetTranslation(ColStarZnach, Lang)
        ActiveForm.ColNovZnach.HeaderText = GetTranslation(ColNovZnach, Lang)
        ActiveForm.ColNameFile.HeaderText = GetTranslation(ColNameFile, Lang)
        ActiveForm.ColNameVkladka.HeaderText = GetTranslation(ColNameVkladka, Lang)

    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then the first value in the table. A table that
    ''' is Nothing or empty gives an empty string. For example, "ja" is not a key, so the Russian
    ''' text is returned.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String),
                                            LangCode As String) As String
        On Error Resume Next
        ' A Nothing table returns before any key is tested, so the caller gets an empty caption
        ' rather than a lookup on a missing table.
        If Dictionary Is Nothing Then Return String.Empty

        ' The tables are built with the default string comparer, which is ordinal and
        ' case-sensitive. That is why the caller lowercases the code: "De" would miss "de" here.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Every table in this class has a "ru" entry, so for these tables any code that is not one
        ' of the thirteen keys stops at this step.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' This step is reached only for a table without "ru". First takes whichever value the
        ' dictionary enumerates first, so the result follows the table's enumeration order, not
        ' any language priority.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' An empty string is assigned like any other caption, so it blanks the control's text
        ' rather than leaving the previous language in place.
        Return String.Empty
    End Function

End Class
