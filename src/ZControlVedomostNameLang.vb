' Localizes the captions of a ZControlVedomostName control's menu items, labels and checkboxes.
' Each caption has its own shared dictionary that maps a lowercase language code to text.
' ApplyLanguage lowercases the requested code and assigns each caption through GetTranslation.
' GetTranslation falls back to the Russian entry, then to any entry, then to an empty string, so
' the control never gets a missing-key exception.
Imports System.Windows.Forms

''' <summary>
''' Every member is shared, so callers use the class without creating an instance.
''' </summary>
Public Class ZControlVedomostNameLang

    ''' <summary>
    ''' Keys must stay lowercase. ApplyLanguage lowercases the requested code, and these
    ''' dictionaries use the default case-sensitive comparer, so a key like "zh-TW" would never
    ''' match.
    ''' </summary>
    Private Shared ReadOnly MenuActiv As New Dictionary(Of String, String) From {
        {"ru", "Название таблицы"},
        {"en", "Table name"},
        {"zh-tw", "表格名稱"},
        {"cs", "Název tabulky"},
        {"de", "Tabellenname"},
        {"fr", "Nom du tableau"},
        {"it", "Nome della tabella"},
        {"hi", "तालिका का नाम"},
        {"pl", "Nazwa tabeli"},
        {"sr", "Naziv tabele"},
        {"es", "Nombre de la tabla"},
        {"tr", "Tablo adı"},
        {"vi", "Tên bảng"}
    }

    ''' <summary>
    ''' To add a language, add its code to every table. A table that lacks the code shows its
    ''' Russian text for that one control while the other controls are translated.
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

    Private Shared ReadOnly CheckNazvanieTextKursiv As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly CheckNazvanieTextJirni As New Dictionary(Of String, String) From {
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
    ''' Assigns all eleven captions on the given control from the tables above, each through
    ''' GetTranslation. A Nothing control leaves everything untouched.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveControl As ZControlVedomostName, LangCode As String)
        ' Error resumption makes each assignment independent. If one control member is Nothing or
        ' its setter throws, that line is skipped and the remaining captions are still set.
        On Error Resume Next
        If ActiveControl Is Nothing Then Return
        ' Lowercasing lets "EN" match "en" and "zh-TW" match "zh-tw". A regional code such as
        ' "en-US" is not shortened to "en", so it finds no key and every caption falls back to
        ' Russian. If LangCode is Nothing, this call raises an error that is skipped and Lang
        ' stays Nothing. Each lookup then fails at ContainsKey and resumes to the Russian
        ' fallback.
        Dim Lang As String = LangCode.ToLowerInvariant()
        ' === МЕНЮ ===
        ActiveControl.Menu_Activ.Text = GetTranslation(MenuActiv, Lang)
        ActiveControl.Menu_Collaps.Text = GetTranslation(MenuCollaps, Lang)
        ActiveControl.TXT_VisotaStrok.Text = GetTranslation(TxtVisotaStrok, Lang)
        ActiveControl.TXT_TextStyle.Text = GetTranslation(TxtTextStyle, Lang)
        ActiveControl.TXT_EsliNetToSozdat.Text = GetTranslation(TxtEsliNetToSozdat, Lang)
        ActiveControl.TXT_TextFont.Text = GetTranslation(TxtTextFont, Lang)
        ActiveControl.TXT_VisotaText.Text = GetTranslation(TxtVisotaText, Lang)
        ActiveControl.TXT_UgolNaklon.Text = GetTranslation(TxtUgolNaklon, Lang)
        ActiveControl.TXT_StepenSzatia.Text = GetTranslation(TxtStepenSzatia, Lang)
        ActiveControl.Check_NazvanieTextKursiv.Text = GetTranslation(CheckNazvanieTextKursiv, Lang)
        ActiveControl.Check_NazvanieTextJirni.Text = GetTranslation(CheckNazvanieTextJirni, Lang)
    End Sub

    ''' <summary>
    ''' Resolves one caption in this order: the exact code, then "ru", then the first value the
    ''' dictionary enumerates. It returns an empty string when the table is Nothing or empty. For
    ''' example, "de" on MenuCollaps returns the German entry, while "ja" returns the Russian one.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Error resumption means a lookup that throws does not propagate. ContainsKey with a
        ' Nothing code is one such lookup, and it simply drops through to the next fallback step.
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the default whenever the requested code is absent, including unknown,
        ' regional or Nothing codes.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This line is reached only by a non-empty table without an "ru" key. Every table declared
        ' in this class has one, so for them this step never runs.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        Return String.Empty
    End Function

End Class
