''' <summary>
''' Supplies the captions of a geometric table-parameters control in thirteen languages and writes
''' them onto its menu items, checkboxes and labels. Each caption set is a shared dictionary keyed
''' by a lowercase language code. ApplyLanguage lowercases the requested code once, then passes it
''' with each dictionary to GetTranslation. GetTranslation returns the exact match, or else the
''' Russian entry, or else any entry, or else an empty string. All members are Shared and nothing
''' records which language was last applied, so the method can run again each time the language
''' changes.
''' </summary>
Public Class ZControlVedomostGeomParamLang
    ''' <summary>
    ''' Every dictionary below holds the same thirteen keys, all lowercase. A Dictionary built
    ''' without a comparer matches keys case-sensitively, so a lookup only succeeds because
    ''' ApplyLanguage lowercases the code first.
    ''' </summary>
    Private Shared ReadOnly MenuActiv As New Dictionary(Of String, String) From {
        {"ru", "Геометрические параметры таблицы"},
        {"en", "Geometric table parameters"},
        {"zh-tw", "表格幾何參數"},
        {"cs", "Geometrické parametry tabulky"},
        {"de", "Geometrische Tabellenparameter"},
        {"fr", "Paramètres géométriques du tableau"},
        {"it", "Parametri geometrici della tabella"},
        {"hi", "तालिका के ज्यामितीय पैरामीटर"},
        {"pl", "Parametry geometryczne tabeli"},
        {"sr", "Geometrijski parametri tabele"},
        {"es", "Parámetros geométricos de la tabla"},
        {"tr", "Tablonun geometrik parametreleri"},
        {"vi", "Tham số hình học của bảng"}
    }

    ''' <summary>
    ''' Caption for the control's Menu_Collaps item, the counterpart of MenuActiv on Menu_Activ.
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

    Private Shared ReadOnly CheckViravnivanieCol As New Dictionary(Of String, String) From {
        {"ru", "Выравнивание"},
        {"en", "Alignment"},
        {"zh-tw", "對齊"},
        {"cs", "Zarovnání"},
        {"de", "Ausrichtung"},
        {"fr", "Alignement"},
        {"it", "Allineamento"},
        {"hi", "संरेखण"},
        {"pl", "Wyrównanie"},
        {"sr", "Poravnanje"},
        {"es", "Alineación"},
        {"tr", "Hizalama"},
        {"vi", "Căn chỉnh"}
    }

    Private Shared ReadOnly CheckGranici As New Dictionary(Of String, String) From {
        {"ru", "Границы"},
        {"en", "Borders"},
        {"zh-tw", "邊框"},
        {"cs", "Ohraničení"},
        {"de", "Rahmen"},
        {"fr", "Bordures"},
        {"it", "Bordi"},
        {"hi", "सीमाएँ"},
        {"pl", "Obramowanie"},
        {"sr", "Granice"},
        {"es", "Bordes"},
        {"tr", "Kenarlıklar"},
        {"vi", "Đường viền"}
    }

    ''' <summary>
    ''' "zh-tw" is the only region-qualified key; codes such as "de-de" or "zh-cn" match no key in
    ''' any table and fall back to the Russian text.
    ''' </summary>
    Private Shared ReadOnly CheckRazriv As New Dictionary(Of String, String) From {
        {"ru", "Разрыв таблицы"},
        {"en", "Table break"},
        {"zh-tw", "表格中斷"},
        {"cs", "Přerušení tabulky"},
        {"de", "Tabellenumbruch"},
        {"fr", "Césure de tableau"},
        {"it", "Interruzione tabella"},
        {"hi", "तालिका विराम"},
        {"pl", "Przerwanie tabeli"},
        {"sr", "Prekid tabele"},
        {"es", "Salto de tabla"},
        {"tr", "Tablo kesme"},
        {"vi", "Ngắt bảng"}
    }

    Private Shared ReadOnly CheckPovtorVerh As New Dictionary(Of String, String) From {
        {"ru", "Повтор верхних строк"},
        {"en", "Repeat top rows"},
        {"zh-tw", "重複頂部行"},
        {"cs", "Opakovat horní řádky"},
        {"de", "Obere Zeilen wiederholen"},
        {"fr", "Répéter les lignes supérieures"},
        {"it", "Ripeti righe superiori"},
        {"hi", "शीर्ष पंक्तियाँ दोहराएँ"},
        {"pl", "Powtarzaj górne wiersze"},
        {"sr", "Ponovi gornje redove"},
        {"es", "Repetir filas superiores"},
        {"tr", "Üst satırları tekrarla"},
        {"vi", "Lặp lại các hàng trên cùng"}
    }

    ''' <summary>
    ''' This table and CheckOtstupVertical hold the two direction captions for the text indent
    ''' settings.
    ''' </summary>
    Private Shared ReadOnly CheckOtstupGorizont As New Dictionary(Of String, String) From {
        {"ru", "По горизонтали"},
        {"en", "Horizontal"},
        {"zh-tw", "水平"},
        {"cs", "Vodorovně"},
        {"de", "Horizontal"},
        {"fr", "Horizontal"},
        {"it", "Orizzontale"},
        {"hi", "क्षैतिज"},
        {"pl", "Poziomo"},
        {"sr", "Horizontalno"},
        {"es", "Horizontal"},
        {"tr", "Yatay"},
        {"vi", "Theo chiều ngang"}
    }

    Private Shared ReadOnly CheckOtstupVertical As New Dictionary(Of String, String) From {
        {"ru", "По вертикали"},
        {"en", "Vertical"},
        {"zh-tw", "垂直"},
        {"cs", "Svisle"},
        {"de", "Vertikal"},
        {"fr", "Vertical"},
        {"it", "Verticale"},
        {"hi", "लंबवत"},
        {"pl", "Pionowo"},
        {"sr", "Vertikalno"},
        {"es", "Vertical"},
        {"tr", "Dikey"},
        {"vi", "Theo chiều dọc"}
    }

    ''' <summary>
    ''' Has the same name as a member of the control: in ApplyLanguage the bare name means this
    ''' dictionary, and ActiveControl.ShirinaStolbecList means the control's member.
    ''' </summary>
    Private Shared ReadOnly ShirinaStolbecList As New Dictionary(Of String, String) From {
        {"ru", "Ширина столбца"},
        {"en", "Column width"},
        {"zh-tw", "欄寬"},
        {"cs", "Šířka sloupce"},
        {"de", "Spaltenbreite"},
        {"fr", "Largeur de colonne"},
        {"it", "Larghezza colonna"},
        {"hi", "कॉलम की चौड़ाई"},
        {"pl", "Szerokość kolumny"},
        {"sr", "Širina kolone"},
        {"es", "Ancho de columna"},
        {"tr", "Sütun genişliği"},
        {"vi", "Chiều rộng cột"}
    }

    ''' <summary>
    ''' This table and TxtVnutrenie label the two border groups shown under CheckGranici.
    ''' </summary>
    Private Shared ReadOnly TxtVneshnie As New Dictionary(Of String, String) From {
        {"ru", "Внешние и вертикали"},
        {"en", "Outer and vertical"},
        {"zh-tw", "外部和垂直"},
        {"cs", "Vnější a svislé"},
        {"de", "Außen und vertikal"},
        {"fr", "Extérieures et verticales"},
        {"it", "Esterni e verticali"},
        {"hi", "बाहरी और ऊर्ध्वाधर"},
        {"pl", "Zewnętrzne i pionowe"},
        {"sr", "Spoljne i vertikalne"},
        {"es", "Exteriores y verticales"},
        {"tr", "Dış ve dikey"},
        {"vi", "Bên ngoài và dọc"}
    }

    Private Shared ReadOnly TxtVnutrenie As New Dictionary(Of String, String) From {
        {"ru", "Внутренние горизонтали"},
        {"en", "Inner horizontals"},
        {"zh-tw", "內部水平線"},
        {"cs", "Vnitřní vodorovné"},
        {"de", "Innere Horizontale"},
        {"fr", "Horizontales intérieures"},
        {"it", "Orizzontali interne"},
        {"hi", "आंतरिक क्षैतिज"},
        {"pl", "Wewnętrzne poziome"},
        {"sr", "Unutrašnje horizontalne"},
        {"es", "Horizontales internas"},
        {"tr", "İç yataylar"},
        {"vi", "Đường ngang bên trong"}
    }

    Private Shared ReadOnly TxtOtstupText As New Dictionary(Of String, String) From {
        {"ru", "Отступ текста"},
        {"en", "Text indent"},
        {"zh-tw", "文字縮排"},
        {"cs", "Odsazení textu"},
        {"de", "Texteinzug"},
        {"fr", "Retrait du texte"},
        {"it", "Rientro del testo"},
        {"hi", "टेक्स्ट इंडेंट"},
        {"pl", "Wcięcie tekstu"},
        {"sr", "Uvlačenje teksta"},
        {"es", "Sangría del texto"},
        {"tr", "Metin girintisi"},
        {"vi", "Thụt lề văn bản"}
    }

    ''' <summary>
    ''' This table, TxtRazrivVisota and TxtRazrivInterval caption the labels of the table-break
    ''' settings that belong with CheckRazriv.
    ''' </summary>
    Private Shared ReadOnly TxtRazrivNapravlenie As New Dictionary(Of String, String) From {
        {"ru", "Направление"},
        {"en", "Direction"},
        {"zh-tw", "方向"},
        {"cs", "Směr"},
        {"de", "Richtung"},
        {"fr", "Direction"},
        {"it", "Direzione"},
        {"hi", "दिशा"},
        {"pl", "Kierunek"},
        {"sr", "Smer"},
        {"es", "Dirección"},
        {"tr", "Yön"},
        {"vi", "Hướng"}
    }

    Private Shared ReadOnly TxtRazrivVisota As New Dictionary(Of String, String) From {
        {"ru", "Высота"},
        {"en", "Height"},
        {"zh-tw", "高度"},
        {"cs", "Výška"},
        {"de", "Höhe"},
        {"fr", "Hauteur"},
        {"it", "Altezza"},
        {"hi", "ऊंचाई"},
        {"pl", "Wysokość"},
        {"sr", "Visina"},
        {"es", "Altura"},
        {"tr", "Yükseklik"},
        {"vi", "Chiều cao"}
    }

    Private Shared ReadOnly TxtRazrivInterval As New Dictionary(Of String, String) From {
        {"ru", "Интервал"},
        {"en", "Interval"},
        {"zh-tw", "間隔"},
        {"cs", "Interval"},
        {"de", "Intervall"},
        {"fr", "Intervalle"},
        {"it", "Intervallo"},
        {"hi", "अंतराल"},
        {"pl", "Interwał"},
        {"sr", "Interval"},
        {"es", "Intervalo"},
        {"tr", "Aralık"},
        {"vi", "Khoảng cách"}
    }

    ''' <summary>
    ''' Writes one caption into each of the control's fifteen captioned members, one lookup per
    ''' member. The assignments are independent, so their order does not matter.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveControl As ZControlVedomostGeomParam, ByVal LangCode As String)

        ' An error on any one assignment skips only that line, and the remaining captions are
        ' still set.
        On Error Resume Next

        ' A missing control leaves nothing to caption, so the method returns before touching
        ' LangCode.
        If ActiveControl Is Nothing Then Return

        ' Lowercased once here so every lookup uses the same key, for example "zh-TW" becomes
        ' "zh-tw" and "EN" becomes "en".
        Dim lang As String = LangCode.ToLowerInvariant

        ActiveControl.Menu_Activ.Text = GetTranslation(MenuActiv, lang)
        ActiveControl.Menu_Collaps.Text = GetTranslation(MenuCollaps, lang)
        ActiveControl.Check_ViravnivanieCol.Text = GetTranslation(CheckViravnivanieCol, lang)
        ActiveControl.Check_Granici.Text = GetTranslation(CheckGranici, lang)
        ActiveControl.Check_Razriv.Text = GetTranslation(CheckRazriv, lang)
        ActiveControl.Check_PovtorVerh.Text = GetTranslation(CheckPovtorVerh, lang)
        ActiveControl.Check_OtstupGorizont.Text = GetTranslation(CheckOtstupGorizont, lang)
        ActiveControl.Check_OtstupVertical.Text = GetTranslation(CheckOtstupVertical, lang)
        ' Example: with lang "de" this member receives "Spaltenbreite"; with lang "pt" it receives
        ' the Russian "Ширина столбца".
        ActiveControl.ShirinaStolbecList.Text = GetTranslation(ShirinaStolbecList, lang)
        ActiveControl.TXT_Vneshnie.Text = GetTranslation(TxtVneshnie, lang)
        ActiveControl.TXT_Vnutrenie.Text = GetTranslation(TxtVnutrenie, lang)
        ActiveControl.TXT_OtstupText.Text = GetTranslation(TxtOtstupText, lang)
        ActiveControl.TXT_RazrivNapravlenie.Text = GetTranslation(TxtRazrivNapravlenie, lang)
        ActiveControl.TXT_RazrivVisota.Text = GetTranslation(TxtRazrivVisota, lang)
        ActiveControl.TXT_RazrivInterval.Text = GetTranslation(TxtRazrivInterval, lang)

    End Sub

    ''' <summary>
    ''' Chooses one string from a single caption table. The order of checks fixes the fallback
    ''' chain, so a code that is missing from a table still produces visible text instead of a blank
    ''' label.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String),
                                           ByVal LangCode As String) As String

        On Error Resume Next

        ' A table that was never built yields an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty
        ' Exact key match, which is case-sensitive; the caller must pass a lowercase code.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback, so an unknown code such as "pt" shows "Закончить
        ' редактирование" on Menu_Collaps.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only for a non-empty table without a Russian key; it returns whichever value the
        ' dictionary enumerates first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First

        ' Only an empty table ends here.
        Return String.Empty

    End Function

End Class
