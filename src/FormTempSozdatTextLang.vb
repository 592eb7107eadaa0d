''' <summary>
''' Многоязычность для FormTempSozdatText
''' </summary>
Public Class FormTempSozdatTextLang

    ''' <summary>
    ''' Caption for the form's title bar. Every table in this class uses the same thirteen lowercase
    ''' keys, because ApplyLanguage lowercases the requested code before lookup and the default
    ''' Dictionary comparer is case-sensitive. A key added here in mixed case, such as "zh-TW",
    ''' would never be matched. Tables are Shared, so they are built once and read by every form
    ''' instance.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Создать новую текстовую строку"},
        {"en", "Create new text line"},
        {"zh-tw", "建立新的文字行"},
        {"cs", "Vytvořit nový textový řádek"},
        {"de", "Neue Textzeile erstellen"},
        {"fr", "Créer une nouvelle ligne de texte"},
        {"it", "Crea nuova riga di testo"},
        {"hi", "नई टेक्स्ट पंक्ति बनाएँ"},
        {"pl", "Utwórz nowy wiersz tekstu"},
        {"sr", "Kreiraj novi tekstualni red"},
        {"es", "Crear nueva línea de texto"},
        {"tr", "Yeni metin satırı oluştur"},
        {"vi", "Tạo dòng văn bản mới"}
    }

    ''' <summary>
    ''' Text for Button_Start. Several languages store the English word verbatim. These are real
    ''' entries, so GetTranslation returns them directly rather than through its Russian fallback.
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

    ''' <summary>
    ''' Text for Button_Default, looked up like every other table by the normalized language code.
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
    ''' Text for Button_Save. A language missing from this table alone would show Russian on this
    ''' button while the rest of the form stays in the requested language.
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
    ''' Caption for the Group_NameFile group box. The strings describe a text string, so the wording
    ''' follows the visible caption rather than the control's name.
    ''' </summary>
    Private Shared ReadOnly GroupNameFile As New Dictionary(Of String, String) From {
        {"ru", "Строка текста"},
        {"en", "Text string"},
        {"zh-tw", "文字字串"},
        {"cs", "Textový řetězec"},
        {"de", "Textzeichenfolge"},
        {"fr", "Chaîne de texte"},
        {"it", "Stringa di testo"},
        {"hi", "टेक्स्ट स्ट्रिंग"},
        {"pl", "Ciąg tekstu"},
        {"sr", "Tekstualni string"},
        {"es", "Cadena de texto"},
        {"tr", "Metin dizesi"},
        {"vi", "Chuỗi văn bản"}
    }

    ''' <summary>
    ''' Caption for Group_TextFormat, the box that frames the text settings such as style, font,
    ''' height, coordinates and alignment.
    ''' </summary>
    Private Shared ReadOnly GroupTextFormat As New Dictionary(Of String, String) From {
        {"ru", "Настройки создания текста"},
        {"en", "Text creation settings"},
        {"zh-tw", "文字建立設定"},
        {"cs", "Nastavení vytváření textu"},
        {"de", "Texterstellungseinstellungen"},
        {"fr", "Paramètres de création de texte"},
        {"it", "Impostazioni creazione testo"},
        {"hi", "टेक्स्ट निर्माण सेटिंग्स"},
        {"pl", "Ustawienia tworzenia tekstu"},
        {"sr", "Podešavanja kreiranja teksta"},
        {"es", "Configuración de creación de texto"},
        {"tr", "Metin oluşturma ayarları"},
        {"vi", "Cài đặt tạo văn bản"}
    }

    ''' <summary>
    ''' Caption for Group_Sloi. Its two options are the RadioSloiPoRamke and RadioSloiPolzovatel
    ''' texts further down.
    ''' </summary>
    Private Shared ReadOnly GroupSloi As New Dictionary(Of String, String) From {
        {"ru", "Слой"},
        {"en", "Layer"},
        {"zh-tw", "圖層"},
        {"cs", "Vrstva"},
        {"de", "Ebene"},
        {"fr", "Calque"},
        {"it", "Layer"},
        {"hi", "लेयर"},
        {"pl", "Warstwa"},
        {"sr", "Sloj"},
        {"es", "Capa"},
        {"tr", "Katman"},
        {"vi", "Lớp"}
    }

    ''' <summary>
    ''' Caption for Group_VstavitBlock. The strings match CheckVstavitBlock word for word, but the
    ''' two tables are separate, so editing one leaves the other unchanged.
    ''' </summary>
    Private Shared ReadOnly GroupVstavitBlock As New Dictionary(Of String, String) From {
        {"ru", "Вставить Блок вместо текста"},
        {"en", "Insert Block instead of text"},
        {"zh-tw", "插入圖塊代替文字"},
        {"cs", "Vložit Blok místo textu"},
        {"de", "Block anstelle von Text einfügen"},
        {"fr", "Insérer un Bloc à la place du texte"},
        {"it", "Inserisci Blocco invece del testo"},
        {"hi", "टेक्स्ट के बजाय ब्लॉक डालें"},
        {"pl", "Wstaw Blok zamiast tekstu"},
        {"sr", "Ubaci Blok umesto teksta"},
        {"es", "Insertar Bloque en lugar de texto"},
        {"tr", "Metin yerine Blok ekle"},
        {"vi", "Chèn Khối thay vì văn bản"}
    }

    ''' <summary>
    ''' Label for the Check_TextVertical check box.
    ''' </summary>
    Private Shared ReadOnly CheckTextVertical As New Dictionary(Of String, String) From {
        {"ru", "Вертикально"},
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
        {"vi", "Dọc"}
    }

    ''' <summary>
    ''' Label for the Check_VstavitBlock check box. It is kept apart from GroupVstavitBlock so the
    ''' box caption and the check box can be worded differently later.
    ''' </summary>
    Private Shared ReadOnly CheckVstavitBlock As New Dictionary(Of String, String) From {
        {"ru", "Вставить Блок вместо текста"},
        {"en", "Insert Block instead of text"},
        {"zh-tw", "插入圖塊代替文字"},
        {"cs", "Vložit Blok místo textu"},
        {"de", "Block anstelle von Text einfügen"},
        {"fr", "Insérer un Bloc à la place du texte"},
        {"it", "Inserisci Blocco invece del testo"},
        {"hi", "टेक्स्ट के बजाय ब्लॉक डालें"},
        {"pl", "Wstaw Blok zamiast tekstu"},
        {"sr", "Ubaci Blok umesto teksta"},
        {"es", "Insertar Bloque en lugar de texto"},
        {"tr", "Metin yerine Blok ekle"},
        {"vi", "Chèn Khối thay vì văn bản"}
    }

    ''' <summary>
    ''' First of the three alignment radio labels. Left, centre and right each have their own table,
    ''' and ApplyLanguage assigns them in that order.
    ''' </summary>
    Private Shared ReadOnly RadioViravnivanieTextLeft As New Dictionary(Of String, String) From {
        {"ru", "По левому краю"},
        {"en", "Left align"},
        {"zh-tw", "靠左對齊"},
        {"cs", "Zarovnat doleva"},
        {"de", "Linksbündig"},
        {"fr", "Aligner à gauche"},
        {"it", "Allinea a sinistra"},
        {"hi", "बाएँ संरेखित करें"},
        {"pl", "Wyrównaj do lewej"},
        {"sr", "Poravnaj levo"},
        {"es", "Alinear a la izquierda"},
        {"tr", "Sola hizala"},
        {"vi", "Căn trái"}
    }

    ''' <summary>
    ''' Centre-alignment radio label.
    ''' </summary>
    Private Shared ReadOnly RadioViravnivanieTextCentr As New Dictionary(Of String, String) From {
        {"ru", "По центру"},
        {"en", "Center align"},
        {"zh-tw", "置中對齊"},
        {"cs", "Zarovnat na střed"},
        {"de", "Zentriert"},
        {"fr", "Aligner au centre"},
        {"it", "Allinea al centro"},
        {"hi", "केंद्र संरेखित करें"},
        {"pl", "Wyśrodkuj"},
        {"sr", "Poravnaj po centru"},
        {"es", "Alinear al centro"},
        {"tr", "Ortala"},
        {"vi", "Căn giữa"}
    }

    ''' <summary>
    ''' Right-alignment radio label. Its key set matches the other two, so all three radios switch
    ''' language together.
    ''' </summary>
    Private Shared ReadOnly RadioViravnivanieTextPravo As New Dictionary(Of String, String) From {
        {"ru", "По правому краю"},
        {"en", "Right align"},
        {"zh-tw", "靠右對齊"},
        {"cs", "Zarovnat doprava"},
        {"de", "Rechtsbündig"},
        {"fr", "Aligner à droite"},
        {"it", "Allinea a destra"},
        {"hi", "दाएँ संरेखित करें"},
        {"pl", "Wyrównaj do prawej"},
        {"sr", "Poravnaj desno"},
        {"es", "Alinear a la derecha"},
        {"tr", "Sağa hizala"},
        {"vi", "Căn phải"}
    }

    ''' <summary>
    ''' First of four corner radio labels, shown under the TxtViborUgol prompt. This one is top
    ''' left; the next three cover top right, bottom left and bottom right.
    ''' </summary>
    Private Shared ReadOnly RadioInsUgolLV As New Dictionary(Of String, String) From {
        {"ru", "Левый верхний"},
        {"en", "Top left"},
        {"zh-tw", "左上"},
        {"cs", "Levý horní"},
        {"de", "Links oben"},
        {"fr", "En haut à gauche"},
        {"it", "In alto a sinistra"},
        {"hi", "ऊपर बाएँ"},
        {"pl", "Lewy górny"},
        {"sr", "Gore levo"},
        {"es", "Arriba izquierda"},
        {"tr", "Sol üst"},
        {"vi", "Trên cùng bên trái"}
    }

    ''' <summary>
    ''' Top-right corner radio label.
    ''' </summary>
    Private Shared ReadOnly RadioInsUgolPV As New Dictionary(Of String, String) From {
        {"ru", "Правый верхний"},
        {"en", "Top right"},
        {"zh-tw", "右上"},
        {"cs", "Pravý horní"},
        {"de", "Rechts oben"},
        {"fr", "En haut à droite"},
        {"it", "In alto a destra"},
        {"hi", "ऊपर दाएँ"},
        {"pl", "Prawy górny"},
        {"sr", "Gore desno"},
        {"es", "Arriba derecha"},
        {"tr", "Sağ üst"},
        {"vi", "Trên cùng bên phải"}
    }

    ''' <summary>
    ''' Bottom-left corner radio label.
    ''' </summary>
    Private Shared ReadOnly RadioInsUgolLN As New Dictionary(Of String, String) From {
        {"ru", "Левый нижний"},
        {"en", "Bottom left"},
        {"zh-tw", "左下"},
        {"cs", "Levý dolní"},
        {"de", "Links unten"},
        {"fr", "En bas à gauche"},
        {"it", "In basso a sinistra"},
        {"hi", "नीचे बाएँ"},
        {"pl", "Lewy dolny"},
        {"sr", "Dole levo"},
        {"es", "Abajo izquierda"},
        {"tr", "Sol alt"},
        {"vi", "Dưới cùng bên trái"}
    }

    ''' <summary>
    ''' Bottom-right corner radio label.
    ''' </summary>
    Private Shared ReadOnly RadioInsUgolPN As New Dictionary(Of String, String) From {
        {"ru", "Правый нижний"},
        {"en", "Bottom right"},
        {"zh-tw", "右下"},
        {"cs", "Pravý dolní"},
        {"de", "Rechts unten"},
        {"fr", "En bas à droite"},
        {"it", "In basso a destra"},
        {"hi", "नीचे दाएँ"},
        {"pl", "Prawy dolny"},
        {"sr", "Dole desno"},
        {"es", "Abajo derecha"},
        {"tr", "Sağ alt"},
        {"vi", "Dưới cùng bên phải"}
    }

    ''' <summary>
    ''' Radio label for taking the layer from the frame.
    ''' </summary>
    Private Shared ReadOnly RadioSloiPoRamke As New Dictionary(Of String, String) From {
        {"ru", "По рамке"},
        {"en", "By frame"},
        {"zh-tw", "按框架"},
        {"cs", "Podle rámečku"},
        {"de", "Nach Rahmen"},
        {"fr", "Par cadre"},
        {"it", "Per cornice"},
        {"hi", "फ्रेम द्वारा"},
        {"pl", "Według ramki"},
        {"sr", "Po okviru"},
        {"es", "Por marco"},
        {"tr", "Çerçeveye göre"},
        {"vi", "Theo khung"}
    }

    ''' <summary>
    ''' Radio label for a user-chosen layer. The trailing " :" is kept in every language because the
    ''' label sits in front of an input field.
    ''' </summary>
    Private Shared ReadOnly RadioSloiPolzovatel As New Dictionary(Of String, String) From {
        {"ru", "Пользователь :"},
        {"en", "User :"},
        {"zh-tw", "使用者 :"},
        {"cs", "Uživatel :"},
        {"de", "Benutzer :"},
        {"fr", "Utilisateur :"},
        {"it", "Utente :"},
        {"hi", "उपयोगकर्ता :"},
        {"pl", "Użytkownik :"},
        {"sr", "Korisnik :"},
        {"es", "Usuario :"},
        {"tr", "Kullanıcı :"},
        {"vi", "Người dùng :"}
    }

    ''' <summary>
    ''' Radio label for taking the block from a collection.
    ''' </summary>
    Private Shared ReadOnly RadioVstavitBlockIzCollection As New Dictionary(Of String, String) From {
        {"ru", "Из коллекции"},
        {"en", "From collection"},
        {"zh-tw", "從集合"},
        {"cs", "Z kolekce"},
        {"de", "Aus Sammlung"},
        {"fr", "De la collection"},
        {"it", "Dalla collezione"},
        {"hi", "संग्रह से"},
        {"pl", "Z kolekcji"},
        {"sr", "Iz kolekcije"},
        {"es", "De la colección"},
        {"tr", "Koleksiyondan"},
        {"vi", "Từ bộ sưu tập"}
    }

    ''' <summary>
    ''' Radio label for taking the block from another file. Like the user-layer label, each text
    ''' ends in " :" to introduce a field after it.
    ''' </summary>
    Private Shared ReadOnly RadioVstavitBlockIzFile As New Dictionary(Of String, String) From {
        {"ru", "Из другого файла :"},
        {"en", "From another file :"},
        {"zh-tw", "從其他檔案 :"},
        {"cs", "Z jiného souboru :"},
        {"de", "Aus anderer Datei :"},
        {"fr", "D'un autre fichier :"},
        {"it", "Da un altro file :"},
        {"hi", "दूसरी फ़ाइल से :"},
        {"pl", "Z innego pliku :"},
        {"sr", "Iz druge datoteke :"},
        {"es", "De otro archivo :"},
        {"tr", "Başka bir dosyadan :"},
        {"vi", "Từ tệp khác :"}
    }

    ''' <summary>
    ''' In Visual Basic a doubled quote inside a string literal is one quote character. The English
    ''' entry therefore displays as Numbers separated by "-" :, and the Hindi and Turkish entries
    ''' begin with that quoted dash.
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
    ''' Label in front of the field holding what is placed between values.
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
    ''' Label for the text style field.
    ''' </summary>
    Private Shared ReadOnly TxtTextStil As New Dictionary(Of String, String) From {
        {"ru", "Стиль"},
        {"en", "Style"},
        {"zh-tw", "樣式"},
        {"cs", "Styl"},
        {"de", "Stil"},
        {"fr", "Style"},
        {"it", "Stile"},
        {"hi", "शैली"},
        {"pl", "Styl"},
        {"sr", "Stil"},
        {"es", "Estilo"},
        {"tr", "Stil"},
        {"vi", "Kiểu"}
    }

    ''' <summary>
    ''' Label for the font name field.
    ''' </summary>
    Private Shared ReadOnly TxtNameShrift As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Label for the text height field.
    ''' </summary>
    Private Shared ReadOnly TxtTextVisota As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Identical in every language, yet still stored per code. This keeps the lookup uniform: a
    ''' language added to the other tables but not here would show the Russian entry, which is the
    ''' same "X=".
    ''' </summary>
    Private Shared ReadOnly TxtCoordX As New Dictionary(Of String, String) From {
        {"ru", "X="},
        {"en", "X="},
        {"zh-tw", "X="},
        {"cs", "X="},
        {"de", "X="},
        {"fr", "X="},
        {"it", "X="},
        {"hi", "X="},
        {"pl", "X="},
        {"sr", "X="},
        {"es", "X="},
        {"tr", "X="},
        {"vi", "X="}
    }

    ''' <summary>
    ''' Same pattern as TxtCoordX, for the Y coordinate label.
    ''' </summary>
    Private Shared ReadOnly TxtCoordY As New Dictionary(Of String, String) From {
        {"ru", "Y="},
        {"en", "Y="},
        {"zh-tw", "Y="},
        {"cs", "Y="},
        {"de", "Y="},
        {"fr", "Y="},
        {"it", "Y="},
        {"hi", "Y="},
        {"pl", "Y="},
        {"sr", "Y="},
        {"es", "Y="},
        {"tr", "Y="},
        {"vi", "Y="}
    }

    ''' <summary>
    ''' Heading label above the three alignment radios.
    ''' </summary>
    Private Shared ReadOnly TxtViravnivanie As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Prompt above the four corner radios, asking which frame corner the coordinates are counted
    ''' from.
    ''' </summary>
    Private Shared ReadOnly TxtViborUgol As New Dictionary(Of String, String) From {
        {"ru", "От какого угла рамки отсчёт"},
        {"en", "From which corner of the frame is the count"},
        {"zh-tw", "從框架的哪個角開始計算"},
        {"cs", "Od kterého rohu rámečku se počítá"},
        {"de", "Von welcher Ecke des Rahmens wird gezählt"},
        {"fr", "À partir de quel coin du cadre est compté"},
        {"it", "Da quale angolo della cornice viene contato"},
        {"hi", "फ्रेम के किस कोने से गिनती है"},
        {"pl", "Od którego rogu ramki jest liczony"},
        {"sr", "Od kog ugla okvira se računa"},
        {"es", "Desde qué esquina del marco se cuenta"},
        {"tr", "Çerçevenin hangi köşesinden sayılır"},
        {"vi", "Từ góc nào của khung được tính"}
    }

    ''' <summary>
    ''' Label for the block name field. It is the last table and feeds the last assignment in
    ''' ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly TxtNameBlock As New Dictionary(Of String, String) From {
        {"ru", "Имя блока"},
        {"en", "Block name"},
        {"zh-tw", "圖塊名稱"},
        {"cs", "Název bloku"},
        {"de", "Blockname"},
        {"fr", "Nom du bloc"},
        {"it", "Nome del blocco"},
        {"hi", "ब्लॉक का नाम"},
        {"pl", "Nazwa bloku"},
        {"sr", "Naziv bloka"},
        {"es", "Nombre del bloque"},
        {"tr", "Blok adı"},
        {"vi", "Tên khối"}
    }
    ''' <summary>
    ''' Sets every translatable caption on the given form by passing each control's table and the
    ''' normalized code to GetTranslation. Because of On Error Resume Next, a failure on one
    ''' assignment skips that line and moves on to the next. The rest of the form is still
    ''' translated, and the failed control keeps whatever text it had.
    ''' </summary>
    Public Shared Sub ApplyLanguage(activeForm As FormTempSozdatText, ByVal LangCode As String)
        On Error Resume Next

        ' With no form there is nothing to update. Exiting here avoids one skipped error per
        ' assignment below.
        If activeForm Is Nothing Then Exit Sub

        ' Only letter case is normalized. For example, "EN" becomes "en" and "zh-TW" becomes
        ' "zh-tw", and both match. A regional code such as "en-US" becomes "en-us", which is not a
        ' key, so every control falls back to the Russian text.
        Dim langCodeNorm As String = LangCode.ToLowerInvariant()

        ' The form's own Text is its window title.
        activeForm.Text = GetTranslation(FormTitle, langCodeNorm)

        ' The three action buttons are set first; their order among the assignments has no effect
        ' on the result.
        activeForm.Button_Start.Text = GetTranslation(ButtonStart, langCodeNorm)
        activeForm.Button_Default.Text = GetTranslation(ButtonDefault, langCodeNorm)
        activeForm.Button_Save.Text = GetTranslation(ButtonSave, langCodeNorm)


        ' Group box captions. Each box is translated independently of the controls inside it.
        activeForm.Group_NameFile.Text = GetTranslation(GroupNameFile, langCodeNorm)
        activeForm.Group_TextFormat.Text = GetTranslation(GroupTextFormat, langCodeNorm)
        activeForm.Group_Sloi.Text = GetTranslation(GroupSloi, langCodeNorm)
        activeForm.Group_VstavitBlock.Text = GetTranslation(GroupVstavitBlock, langCodeNorm)

        ' Visual Basic identifiers are not case-sensitive, so LangCodeNorm here is the same local
        ' as langCodeNorm declared above.
        activeForm.Check_TextVertical.Text = GetTranslation(CheckTextVertical, LangCodeNorm)
        activeForm.Check_VstavitBlock.Text = GetTranslation(CheckVstavitBlock, LangCodeNorm)

        ' Radio labels for alignment, frame corner, layer source and block source. Every one reads
        ' the same normalized code, so all of them resolve to the same language.
        activeForm.Radio_ViravnivanieTextLeft.Text = GetTranslation(RadioViravnivanieTextLeft, LangCodeNorm)
        activeForm.Radio_ViravnivanieTextCentr.Text = GetTranslation(RadioViravnivanieTextCentr, LangCodeNorm)
        activeForm.Radio_ViravnivanieTextPravo.Text = GetTranslation(RadioViravnivanieTextPravo, LangCodeNorm)
        activeForm.Radio_InsUgolLV.Text = GetTranslation(RadioInsUgolLV, LangCodeNorm)
        activeForm.Radio_InsUgolPV.Text = GetTranslation(RadioInsUgolPV, LangCodeNorm)
        activeForm.Radio_InsUgolLN.Text = GetTranslation(RadioInsUgolLN, LangCodeNorm)
        activeForm.Radio_InsUgolPN.Text = GetTranslation(RadioInsUgolPN, LangCodeNorm)
        activeForm.Radio_SloiPoRamke.Text = GetTranslation(RadioSloiPoRamke, LangCodeNorm)
        activeForm.Radio_SloiPolzovatel.Text = GetTranslation(RadioSloiPolzovatel, LangCodeNorm)
        activeForm.Radio_VstavitBlockIzCollection.Text = GetTranslation(RadioVstavitBlockIzCollection, LangCodeNorm)
        activeForm.Radio_VstavitBlockIzFile.Text = GetTranslation(RadioVstavitBlockIzFile, LangCodeNorm)

        ' The TXT_ controls receive label texts, several of which end in " :" to introduce a
        ' neighbouring input.
        activeForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, langCodeNorm)
        activeForm.TXT_Razdelitel.Text = GetTranslation(TxtRazdelitel, langCodeNorm)
        activeForm.TXT_TextStil.Text = GetTranslation(TxtTextStil, langCodeNorm)
        activeForm.TXT_NameShrift.Text = GetTranslation(TxtNameShrift, langCodeNorm)
        activeForm.TXT_TextVisota.Text = GetTranslation(TxtTextVisota, langCodeNorm)
        activeForm.TXT_CoordX.Text = GetTranslation(TxtCoordX, langCodeNorm)
        activeForm.TXT_CoordY.Text = GetTranslation(TxtCoordY, langCodeNorm)
        activeForm.TXT_Viravnivanie.Text = GetTranslation(TxtViravnivanie, langCodeNorm)
        activeForm.TXT_ViborUgol.Text = GetTranslation(TxtViborUgol, langCodeNorm)
        ' Last assignment. Any new control added to the form needs its own table above and a line
        ' here, or it keeps its designer text.
        activeForm.TXT_NameBlock.Text = GetTranslation(TxtNameBlock, langCodeNorm)

    End Sub
    ''' <summary>
    ''' Resolves one string in four steps: an exact key match, then the "ru" entry, then the first
    ''' stored value, then an empty string. For example, "de" on FormTitle returns "Neue Textzeile
    ''' erstellen", while "ja" returns the Russian title. The code must already be lowercased by the
    ''' caller, because no case folding happens here.
    ''' </summary>
    Private Shared Function GetTranslation(dictionary As Dictionary(Of String, String), langCode As String) As String
        ' Keeps a lookup failure from propagating into ApplyLanguage, which has its own handler.
        On Error Resume Next

        ' A missing table yields an empty caption rather than an exception, so the control's text
        ' is cleared.
        If dictionary Is Nothing Then Return String.Empty

        ' The exact match comes first. For every table shown here, any of the thirteen lowercase
        ' codes returns at this step.
        If dictionary.ContainsKey(langCode) Then
            Return dictionary(langCode)
        End If

        ' Russian is the fallback for any unknown code. It applies to the entire form at once,
        ' since every table carries a "ru" entry.
        If dictionary.ContainsKey("ru") Then
            Return dictionary("ru")
        End If

        ' Reached only by a table without a "ru" key. Checking Count first stops First() from
        ' throwing on an empty collection.
        If dictionary.Count > 0 Then
            Return dictionary.Values.First()
        End If

        ' Only an empty table reaches this line, so the control gets an empty caption.
        Return String.Empty

    End Function

End Class
