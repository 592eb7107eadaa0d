''' <summary>
''' Supplies localized captions for the header-editing control ZControlVedomostZagolovok. Eleven
''' shared read-only tables each map a lowercase language code to the caption of one menu item,
''' label or check box on that control. ApplyLanguage is the entry point: it normalizes the code
''' once, then sets each matching member's Text to the string GetTranslation picks from that
''' member's table. A code with no entry falls back to Russian, so every caption is still set for
''' languages that aren't listed.
''' </summary>
Public Class ZControlVedomostZagolovokLang

    ''' <summary>
    ''' Every table holds the same thirteen lowercase keys, including "ru". The default comparer is
    ''' case-sensitive, so a new language must be added in lowercase to every table. Any table that
    ''' misses it will show Russian for that language.
    ''' </summary>
    Private Shared ReadOnly MenuActiv As New Dictionary(Of String, String) From {
        {"ru", "Заголовок таблицы"},
        {"en", "Table header"},
        {"zh-tw", "表格標題"},
        {"cs", "Záhlaví tabulky"},
        {"de", "Tabellenkopf"},
        {"fr", "En-tête du tableau"},
        {"it", "Intestazione della tabella"},
        {"hi", "तालिका शीर्षलेख"},
        {"pl", "Nagłówek tabeli"},
        {"sr", "Zaglavlje tabele"},
        {"es", "Encabezado de la tabla"},
        {"tr", "Tablo başlığı"},
        {"vi", "Tiêu đề bảng"}
    }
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
    Private Shared ReadOnly TxtVisotaStrok As New Dictionary(Of String, String) From {
        {"ru", "Высота строк"},
        {"en", "Row height"},
        {"zh-tw", "列高"},
        {"cs", "Výška řádků"},
        {"de", "Zeilenhöhe"},
        {"fr", "Hauteur des lignes"},
        {"it", "Altezza righe"},
        {"hi", "पंक्ति की ऊँचाई"},
        {"pl", "Wysokość wierszy"},
        {"sr", "Visina redova"},
        {"es", "Altura de filas"},
        {"tr", "Satır yüksekliği"},
        {"vi", "Chiều cao hàng"}
    }
    Private Shared ReadOnly TxtTextStyle As New Dictionary(Of String, String) From {
        {"ru", "Стиль текста"},
        {"en", "Text style"},
        {"zh-tw", "文字樣式"},
        {"cs", "Styl textu"},
        {"de", "Textstil"},
        {"fr", "Style de texte"},
        {"it", "Stile del testo"},
        {"hi", "टेक्स्ट शैली"},
        {"pl", "Styl tekstu"},
        {"sr", "Stil teksta"},
        {"es", "Estilo de texto"},
        {"tr", "Metin stili"},
        {"vi", "Kiểu văn bản"}
    }
    ''' <summary>
    ''' The trailing colon, and the space before it in French, belongs to the caption text itself,
    ''' so a new translation must carry its own punctuation.
    ''' </summary>
    Private Shared ReadOnly TxtEsliNetToSozdat As New Dictionary(Of String, String) From {
        {"ru", "Если стиль не существует, то создать:"},
        {"en", "If style does not exist, create:"},
        {"zh-tw", "如果樣式不存在，則建立:"},
        {"cs", "Pokud styl neexistuje, vytvořit:"},
        {"de", "Wenn Stil nicht existiert, erstellen:"},
        {"fr", "Si le style n'existe pas, créer :"},
        {"it", "Se lo stile non esiste, crea:"},
        {"hi", "यदि शैली मौजूद नहीं है, तो बनाएँ:"},
        {"pl", "Jeśli styl nie istnieje, utwórz:"},
        {"sr", "Ako stil ne postoji, kreiraj:"},
        {"es", "Si el estilo no existe, crear:"},
        {"tr", "Stil mevcut değilse, oluştur:"},
        {"vi", "Nếu kiểu không tồn tại, hãy tạo:"}
    }
    Private Shared ReadOnly TxtTextFont As New Dictionary(Of String, String) From {
        {"ru", "Шрифт"},
        {"en", "Font"},
        {"zh-tw", "字型"},
        {"cs", "Písmo"},
        {"de", "Schriftart"},
        {"fr", "Police"},
        {"it", "Carattere"},
        {"hi", "फ़ॉन्ट"},
        {"pl", "Czcionka"},
        {"sr", "Font"},
        {"es", "Fuente"},
        {"tr", "Yazı tipi"},
        {"vi", "Phông chữ"}
    }
    Private Shared ReadOnly TxtVisotaText As New Dictionary(Of String, String) From {
        {"ru", "Высота текста"},
        {"en", "Text height"},
        {"zh-tw", "文字高度"},
        {"cs", "Výška textu"},
        {"de", "Texthöhe"},
        {"fr", "Hauteur du texte"},
        {"it", "Altezza del testo"},
        {"hi", "टेक्स्ट ऊँचाई"},
        {"pl", "Wysokość tekstu"},
        {"sr", "Visina teksta"},
        {"es", "Altura del texto"},
        {"tr", "Metin yüksekliği"},
        {"vi", "Chiều cao văn bản"}
    }
    Private Shared ReadOnly TxtUgolNaklon As New Dictionary(Of String, String) From {
        {"ru", "Угол наклона"},
        {"en", "Angle of inclination"},
        {"zh-tw", "傾斜角度"},
        {"cs", "Úhel sklonu"},
        {"de", "Neigungswinkel"},
        {"fr", "Angle d'inclinaison"},
        {"it", "Angolo di inclinazione"},
        {"hi", "झुकाव का कोण"},
        {"pl", "Kąt nachylenia"},
        {"sr", "Ugao nagiba"},
        {"es", "Ángulo de inclinación"},
        {"tr", "Eğim açısı"},
        {"vi", "Góc nghiêng"}
    }
    Private Shared ReadOnly TxtStepenSzatia As New Dictionary(Of String, String) From {
        {"ru", "Степень сжатия"},
        {"en", "Compression ratio"},
        {"zh-tw", "壓縮比"},
        {"cs", "Stupeň stlačení"},
        {"de", "Kompressionsgrad"},
        {"fr", "Taux de compression"},
        {"it", "Rapporto di compressione"},
        {"hi", "संपीड़न अनुपात"},
        {"pl", "Stopień sprężania"},
        {"sr", "Stepen kompresije"},
        {"es", "Relación de compresión"},
        {"tr", "Sıkıştırma oranı"},
        {"vi", "Tỷ lệ nén"}
    }
    ''' <summary>
    ''' This table and the next feed the two check boxes, and only their Text is changed, so their
    ''' checked state is left as it was.
    ''' </summary>
    Private Shared ReadOnly CheckZagolovokTextKursiv As New Dictionary(Of String, String) From {
        {"ru", "Текст курсивом"},
        {"en", "Italic text"},
        {"zh-tw", "斜體文字"},
        {"cs", "Kurzíva"},
        {"de", "Kursiv"},
        {"fr", "Texte en italique"},
        {"it", "Testo in corsivo"},
        {"hi", "इटैलिक टेक्स्ट"},
        {"pl", "Tekst kursywą"},
        {"sr", "Kurzivni tekst"},
        {"es", "Texto en cursiva"},
        {"tr", "İtalik metin"},
        {"vi", "Văn bản in nghiêng"}
    }
    Private Shared ReadOnly CheckZagolovokTextJirni As New Dictionary(Of String, String) From {
        {"ru", "Полужирный"},
        {"en", "Bold"},
        {"zh-tw", "粗體"},
        {"cs", "Tučné"},
        {"de", "Fett"},
        {"fr", "Gras"},
        {"it", "Grassetto"},
        {"hi", "बोल्ड"},
        {"pl", "Pogrubiony"},
        {"sr", "Podebljano"},
        {"es", "Negrita"},
        {"tr", "Kalın"},
        {"vi", "Chữ đậm"}
    }
    ''' <summary>
    ''' Each step is independent of the others. For example, "DE" becomes "de", so Menu_Collaps gets
    ''' "Bearbeitung beenden"; "ja" matches no key, so every caption gets its Russian text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveControl As ZControlVedomostZagolovok, ByVal LangCode As String)
        ' If one assignment raises an error, execution moves on to the next statement, so the
        ' remaining captions are still applied and the error does not reach the caller.
        On Error Resume Next
        ' A missing control makes the call do nothing.
        If ActiveControl Is Nothing Then Return

        ' Lowercasing here lets callers pass "EN" or "zh-TW" and still match the keys. The match
        ' stays exact, so a bare "zh" does not find "zh-tw" and falls back to Russian.
        Dim langCodeLower As String = LangCode.ToLowerInvariant()
        ActiveControl.Menu_Activ.Text = GetTranslation(MenuActiv, langCodeLower)
        ActiveControl.Menu_Collaps.Text = GetTranslation(MenuCollaps, langCodeLower)
        ActiveControl.TXT_VisotaStrok.Text = GetTranslation(TxtVisotaStrok, langCodeLower)
        ActiveControl.TXT_TextStyle.Text = GetTranslation(TxtTextStyle, langCodeLower)
        ActiveControl.TXT_EsliNetToSozdat.Text = GetTranslation(TxtEsliNetToSozdat, langCodeLower)
        ActiveControl.TXT_TextFont.Text = GetTranslation(TxtTextFont, langCodeLower)
        ActiveControl.TXT_VisotaText.Text = GetTranslation(TxtVisotaText, langCodeLower)
        ActiveControl.TXT_UgolNaklon.Text = GetTranslation(TxtUgolNaklon, langCodeLower)
        ActiveControl.TXT_StepenSzatia.Text = GetTranslation(TxtStepenSzatia, langCodeLower)
        ActiveControl.Check_ZagolovokTextKursiv.Text = GetTranslation(CheckZagolovokTextKursiv, langCodeLower)
        ActiveControl.Check_ZagolovokTextJirni.Text = GetTranslation(CheckZagolovokTextJirni, langCodeLower)
    End Sub

    ''' <summary>
    ''' Picks one string by fixed priority: exact code, then Russian, then the first stored value,
    ''' then an empty string. It expects the code to be lowercased already.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        On Error Resume Next
        ' A Nothing table yields an empty caption instead of an error.
        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If
        ' Only an empty table reaches this line.
        Return String.Empty
    End Function

End Class
