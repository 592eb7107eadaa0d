''' <summary>
''' Holds localized caption text for the FormTempNastrShtampF3 window and writes it onto that form's
''' controls. Each Shared dictionary maps a lowercase language code to one caption string.
''' ApplyLanguage reads one dictionary per control through GetTranslation and assigns the result to
''' that control's Text. GetTranslation tries the exact code, then the "ru" entry, then any entry,
''' then an empty string, so each caption gets some text even for an unknown code. The tables are
''' built once per type and only read here, and ApplyLanguage only sets Text, so it can be called
''' again whenever the language changes.
''' </summary>
Public Class FormTempNastrShtampF3Lang

    ''' <summary>
    ''' Window title table; its strings are identical to TxtName, and the two are kept as separate
    ''' tables so either caption can change without touching the other.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - первый лист - Форма 3"},
        {"en", "Search information in stamp - first sheet - Form 3"},
        {"zh-tw", "在圖章中搜尋資訊 - 第一頁 - 表格 3"},
        {"cs", "Vyhledávání informací v razítku - první list - Forma 3"},
        {"de", "Informationen im Stempel suchen - erstes Blatt - Formular 3"},
        {"fr", "Recherche d'informations dans le tampon - première feuille - Formulaire 3"},
        {"it", "Ricerca informazioni nel timbro - primo foglio - Modulo 3"},
        {"hi", "स्टैंप में जानकारी खोजें - पहली शीट - फॉर्म 3"},
        {"pl", "Szukaj informacji w pieczątce - pierwszy arkusz - Formularz 3"},
        {"sr", "Pretraga informacija u pečatu - prvi list - Obrazac 3"},
        {"es", "Buscar información en el sello - primera hoja - Formulario 3"},
        {"tr", "Damgada bilgi ara - ilk sayfa - Form 3"},
        {"vi", "Tìm kiếm thông tin trong tem - trang đầu tiên - Mẫu 3"}
    }

    ''' <summary>
    ''' Caption for TXT_Name. Each table in this class has the same thirteen keys, all lowercase,
    ''' which is what the lowercasing in ApplyLanguage relies on for a match.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - первый лист - Форма 3"},
        {"en", "Search information in stamp - first sheet - Form 3"},
        {"zh-tw", "在圖章中搜尋資訊 - 第一頁 - 表格 3"},
        {"cs", "Vyhledávání informací v razítku - první list - Forma 3"},
        {"de", "Informationen im Stempel suchen - erstes Blatt - Formular 3"},
        {"fr", "Recherche d'informations dans le tampon - première feuille - Formulaire 3"},
        {"it", "Ricerca informazioni nel timbro - primo foglio - Modulo 3"},
        {"hi", "स्टैंप में जानकारी खोजें - पहली शीट - फॉर्म 3"},
        {"pl", "Szukaj informacji w pieczątce - pierwszy arkusz - Formularz 3"},
        {"sr", "Pretraga informacija u pečatu - prvi list - Obrazac 3"},
        {"es", "Buscar información en el sello - primera hoja - Formulario 3"},
        {"tr", "Damgada bilgi ara - ilk sayfa - Form 3"},
        {"vi", "Tìm kiếm thông tin trong tem - trang đầu tiên - Mẫu 3"}
    }

    ''' <summary>
    ''' Label text for TXT_Profil.
    ''' </summary>
    Private Shared ReadOnly TxtProfil As New Dictionary(Of String, String) From {
        {"ru", "Для каждого Профиля"},
        {"en", "For each Profile"},
        {"zh-tw", "每個設定檔"},
        {"cs", "Pro každý profil"},
        {"de", "Für jedes Profil"},
        {"fr", "Pour chaque profil"},
        {"it", "Per ogni profilo"},
        {"hi", "प्रत्येक प्रोफ़ाइल के लिए"},
        {"pl", "Dla każdego profilu"},
        {"sr", "Za svaki profil"},
        {"es", "Para cada perfil"},
        {"tr", "Her profil için"},
        {"vi", "Cho mỗi hồ sơ"}
    }

    ''' <summary>
    ''' Button captions share the same key set as the labels, so a language added to one table must
    ''' be added to every table, or that control alone falls back to the Russian text.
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
    ''' Caption of the check box Check_PoiskStampForm3; the remaining Check tables below each feed
    ''' exactly one check box, except CheckUser.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskStampForm3 As New Dictionary(Of String, String) From {
        {"ru", "Производить поиск штампа Форма 3"},
        {"en", "Perform stamp search Form 3"},
        {"zh-tw", "執行圖章搜尋表格 3"},
        {"cs", "Provést vyhledávání razítka Forma 3"},
        {"de", "Stempelsuche Formular 3 durchführen"},
        {"fr", "Effectuer la recherche de tampon Formulaire 3"},
        {"it", "Esegui ricerca timbro Modulo 3"},
        {"hi", "स्टैंप खोज फॉर्म 3 निष्पादित करें"},
        {"pl", "Wykonaj wyszukiwanie pieczątki Formularz 3"},
        {"sr", "Izvrši pretragu pečata Obrazac 3"},
        {"es", "Realizar búsqueda de sello Formulario 3"},
        {"tr", "Damga arama Form 3'ü gerçekleştir"},
        {"vi", "Thực hiện tìm kiếm tem Mẫu 3"}
    }


    ''' <summary>
    ''' Same strings as TxtVramkeShifr, but used for the check box rather than the label, so the two
    ''' can diverge independently.
    ''' </summary>
    Private Shared ReadOnly CheckShifr As New Dictionary(Of String, String) From {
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
    ''' In "tr" and "vi" this text equals CheckNomerStranici, so two check boxes show the same
    ''' caption in those languages; lookup is keyed only by language, so duplicate values are
    ''' allowed.
    ''' </summary>
    Private Shared ReadOnly CheckNomerLista As New Dictionary(Of String, String) From {
        {"ru", "Номер листа"},
        {"en", "Sheet number"},
        {"zh-tw", "圖紙編號"},
        {"cs", "Číslo listu"},
        {"de", "Blattnummer"},
        {"fr", "Numéro de feuille"},
        {"it", "Numero foglio"},
        {"hi", "शीट संख्या"},
        {"pl", "Numer arkusza"},
        {"sr", "Broj lista"},
        {"es", "Número de hoja"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    Private Shared ReadOnly CheckVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "Всего листов"},
        {"en", "Total sheets"},
        {"zh-tw", "總頁數"},
        {"cs", "Celkem listů"},
        {"de", "Gesamtblätter"},
        {"fr", "Total de feuilles"},
        {"it", "Totale fogli"},
        {"hi", "कुल शीट"},
        {"pl", "Razem arkuszy"},
        {"sr", "Ukupno listova"},
        {"es", "Total de hojas"},
        {"tr", "Toplam sayfa"},
        {"vi", "Tổng số trang"}
    }

    Private Shared ReadOnly CheckNaimenovanie As New Dictionary(Of String, String) From {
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
    ''' Caption of Check_NomerStranici; see CheckNomerLista for the languages in which both captions
    ''' read the same.
    ''' </summary>
    Private Shared ReadOnly CheckNomerStranici As New Dictionary(Of String, String) From {
        {"ru", "Номер страницы"},
        {"en", "Page number"},
        {"zh-tw", "頁碼"},
        {"cs", "Číslo stránky"},
        {"de", "Seitenzahl"},
        {"fr", "Numéro de page"},
        {"it", "Numero di pagina"},
        {"hi", "पृष्ठ संख्या"},
        {"pl", "Numer strony"},
        {"sr", "Broj stranice"},
        {"es", "Número de página"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    Private Shared ReadOnly CheckRevizia As New Dictionary(Of String, String) From {
        {"ru", "Ревизия"},
        {"en", "Revision"},
        {"zh-tw", "修訂"},
        {"cs", "Revize"},
        {"de", "Revision"},
        {"fr", "Révision"},
        {"it", "Revisione"},
        {"hi", "संशोधन"},
        {"pl", "Rewizja"},
        {"sr", "Revizija"},
        {"es", "Revisión"},
        {"tr", "Revizyon"},
        {"vi", "Sửa đổi"}
    }

    ''' <summary>
    ''' The "ru" and "sr" entries keep a short form while the others spell the word out, which
    ''' changes the check box width per language.
    ''' </summary>
    Private Shared ReadOnly CheckIzm As New Dictionary(Of String, String) From {
        {"ru", "Изм"},
        {"en", "Change"},
        {"zh-tw", "變更"},
        {"cs", "Změna"},
        {"de", "Änderung"},
        {"fr", "Modification"},
        {"it", "Modifica"},
        {"hi", "परिवर्तन"},
        {"pl", "Zmiana"},
        {"sr", "Izm"},
        {"es", "Cambio"},
        {"tr", "Değişiklik"},
        {"vi", "Thay đổi"}
    }

    ''' <summary>
    ''' A single base word shared by ten check boxes; ApplyLanguage appends a space and the number 1
    ''' to 10, so "de" gives "Benutzer 3" for Check_User3.
    ''' </summary>
    Private Shared ReadOnly CheckUser As New Dictionary(Of String, String) From {
        {"ru", "User"},
        {"en", "User"},
        {"zh-tw", "使用者"},
        {"cs", "Uživatel"},
        {"de", "Benutzer"},
        {"fr", "Utilisateur"},
        {"it", "Utente"},
        {"hi", "उपयोगकर्ता"},
        {"pl", "Użytkownik"},
        {"sr", "Korisnik"},
        {"es", "Usuario"},
        {"tr", "Kullanıcı"},
        {"vi", "Người dùng"}
    }

    ''' <summary>
    ''' Each value joins two words with vbNewLine, so the label shows two lines; the first line is
    ''' the same as in TxtCoordH and only the second differs.
    ''' </summary>
    Private Shared ReadOnly TxtRadius As New Dictionary(Of String, String) From {
        {"ru", "Радиус" & vbNewLine & "Длина"},
        {"en", "Radius" & vbNewLine & "Length"},
        {"zh-tw", "半徑" & vbNewLine & "長度"},
        {"cs", "Poloměr" & vbNewLine & "Délka"},
        {"de", "Radius" & vbNewLine & "Länge"},
        {"fr", "Rayon" & vbNewLine & "Longueur"},
        {"it", "Raggio" & vbNewLine & "Lunghezza"},
        {"hi", "त्रिज्या" & vbNewLine & "लंबाई"},
        {"pl", "Promień" & vbNewLine & "Długość"},
        {"sr", "Radijus" & vbNewLine & "Dužina"},
        {"es", "Radio" & vbNewLine & "Longitud"},
        {"tr", "Yarıçap" & vbNewLine & "Uzunluk"},
        {"vi", "Bán kính" & vbNewLine & "Chiều dài"}
    }

    ''' <summary>
    ''' Two-line caption for TXT_CoordH, built the same way as TxtRadius.
    ''' </summary>
    Private Shared ReadOnly TxtCoordH As New Dictionary(Of String, String) From {
        {"ru", "Радиус" & vbNewLine & "Высота"},
        {"en", "Radius" & vbNewLine & "Height"},
        {"zh-tw", "半徑" & vbNewLine & "高度"},
        {"cs", "Poloměr" & vbNewLine & "Výška"},
        {"de", "Radius" & vbNewLine & "Höhe"},
        {"fr", "Rayon" & vbNewLine & "Hauteur"},
        {"it", "Raggio" & vbNewLine & "Altezza"},
        {"hi", "त्रिज्या" & vbNewLine & "ऊंचाई"},
        {"pl", "Promień" & vbNewLine & "Wysokość"},
        {"sr", "Radijus" & vbNewLine & "Visina"},
        {"es", "Radio" & vbNewLine & "Altura"},
        {"tr", "Yarıçap" & vbNewLine & "Yükseklik"},
        {"vi", "Bán kính" & vbNewLine & "Chiều cao"}
    }

    ''' <summary>
    ''' Label captions from here on are for the TXT_Vramke labels, mirroring several Check tables
    ''' with separate copies.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeShifr As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly TxtVramkeList As New Dictionary(Of String, String) From {
        {"ru", "Номер"},
        {"en", "Number"},
        {"zh-tw", "編號"},
        {"cs", "Číslo"},
        {"de", "Nummer"},
        {"fr", "Numéro"},
        {"it", "Numero"},
        {"hi", "संख्या"},
        {"pl", "Numer"},
        {"sr", "Broj"},
        {"es", "Número"},
        {"tr", "Numara"},
        {"vi", "Số"}
    }

    Private Shared ReadOnly TxtVramkeVsego As New Dictionary(Of String, String) From {
        {"ru", "Всего"},
        {"en", "Total"},
        {"zh-tw", "總計"},
        {"cs", "Celkem"},
        {"de", "Gesamt"},
        {"fr", "Total"},
        {"it", "Totale"},
        {"hi", "कुल"},
        {"pl", "Razem"},
        {"sr", "Ukupno"},
        {"es", "Total"},
        {"tr", "Toplam"},
        {"vi", "Tổng"}
    }

    Private Shared ReadOnly TxtVramkeNaimenovanie As New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly TxtVramkeNomerStranici As New Dictionary(Of String, String) From {
        {"ru", "Номер страницы"},
        {"en", "Page number"},
        {"zh-tw", "頁碼"},
        {"cs", "Číslo stránky"},
        {"de", "Seitenzahl"},
        {"fr", "Numéro de page"},
        {"it", "Numero di pagina"},
        {"hi", "पृष्ठ संख्या"},
        {"pl", "Numer strony"},
        {"sr", "Broj stranice"},
        {"es", "Número de página"},
        {"tr", "Sayfa numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' The trailing " :" is part of each translation, so the label's colon comes from the table,
    ''' not from code.
    ''' </summary>
    Private Shared ReadOnly TxtShtamoVisotaVramke As New Dictionary(Of String, String) From {
        {"ru", "Штамп высота :"},
        {"en", "Stamp height :"},
        {"zh-tw", "圖章高度 :"},
        {"cs", "Výška razítka :"},
        {"de", "Stempelhöhe :"},
        {"fr", "Hauteur du tampon :"},
        {"it", "Altezza del timbro :"},
        {"hi", "स्टैंप ऊंचाई :"},
        {"pl", "Wysokość pieczątki :"},
        {"sr", "Visina pečata :"},
        {"es", "Altura del sello :"},
        {"tr", "Damga yüksekliği :"},
        {"vi", "Chiều cao tem :"}
    }

    ''' <summary>
    ''' Every language holds the same "+ -" text; it is still a table so the label goes through the
    ''' same lookup and fallback as the others.
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinusVramke As New Dictionary(Of String, String) From {
        {"ru", "+ -"},
        {"en", "+ -"},
        {"zh-tw", "+ -"},
        {"cs", "+ -"},
        {"de", "+ -"},
        {"fr", "+ -"},
        {"it", "+ -"},
        {"hi", "+ -"},
        {"pl", "+ -"},
        {"sr", "+ -"},
        {"es", "+ -"},
        {"tr", "+ -"},
        {"vi", "+ -"}
    }

    ''' <summary>
    ''' Despite the numeric suffix in its name, this holds a different caption from
    ''' TxtPlusMinusVramke and feeds TXT_PlusMinusVramke1.
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinusVramke1 As New Dictionary(Of String, String) From {
        {"ru", "Поиск текстов :"},
        {"en", "Text search :"},
        {"zh-tw", "文字搜尋 :"},
        {"cs", "Hledání textů :"},
        {"de", "Textsuche :"},
        {"fr", "Recherche de textes :"},
        {"it", "Ricerca testi :"},
        {"hi", "पाठ खोज :"},
        {"pl", "Wyszukiwanie tekstów :"},
        {"sr", "Pretraga tekstova :"},
        {"es", "Búsqueda de textos :"},
        {"tr", "Metin arama :"},
        {"vi", "Tìm kiếm văn bản :"}
    }

    ''' <summary>
    ''' Sets the Text of the form, its two buttons, twenty check boxes and ten labels from the
    ''' tables above, one GetTranslation call per control, in no required order since no assignment
    ''' reads another.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtampF3, LangCode As String)

        ' Any failing statement is skipped and execution goes on with the next, so one failed
        ' assignment leaves that control's previous text and the rest are still set.
        On Error Resume Next

        ' A Nothing form returns at once with no control touched.
        If ActiveForm Is Nothing Then Exit Sub

        ' Keys are matched with the dictionary's default case-sensitive comparer, so the code is
        ' lowercased first: "ZH-TW" becomes "zh-tw" and matches, while "en-US" becomes "en-us",
        ' matches no key and falls back to Russian. If LangCode is Nothing, this line fails and is
        ' skipped, lang stays Nothing, and each lookup then falls to the "ru" entry.
        Dim lang As String = LangCode.ToLowerInvariant()

        ' The form's own title bar text comes from FormTitle, the same strings as the TXT_Name
        ' label.
        ActiveForm.Text = GetTranslation(FormTitle, lang)

        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lang)

        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)

        ' Check box captions follow; each uses its own table even where the strings equal a label
        ' table.
        ActiveForm.Check_PoiskStampForm3.Text = GetTranslation(CheckPoiskStampForm3, lang)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, lang)
        ' The number is appended outside the lookup, so it stays in Western digits in every
        ' language, including "hi" and "zh-tw".
        ActiveForm.Check_User1.Text = GetTranslation(CheckUser, lang) & " 1"
        ActiveForm.Check_User2.Text = GetTranslation(CheckUser, lang) & " 2"
        ActiveForm.Check_User3.Text = GetTranslation(CheckUser, lang) & " 3"
        ActiveForm.Check_User4.Text = GetTranslation(CheckUser, lang) & " 4"
        ActiveForm.Check_User5.Text = GetTranslation(CheckUser, lang) & " 5"
        ActiveForm.Check_User6.Text = GetTranslation(CheckUser, lang) & " 6"
        ActiveForm.Check_User7.Text = GetTranslation(CheckUser, lang) & " 7"
        ActiveForm.Check_User8.Text = GetTranslation(CheckUser, lang) & " 8"
        ActiveForm.Check_User9.Text = GetTranslation(CheckUser, lang) & " 9"
        ActiveForm.Check_User10.Text = GetTranslation(CheckUser, lang) & " 10"

        ' These two captions contain a line break from the table, so the labels must allow
        ' multi-line text to show both words.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, lang)
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, lang)
        ActiveForm.TXT_VramkeVsego.Text = GetTranslation(TxtVramkeVsego, lang)
        ActiveForm.TXT_VramkeNaimenovanie.Text = GetTranslation(TxtVramkeNaimenovanie, lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, lang)

        ' The last three labels; TXT_PlusMinusVramke gets the same text whatever the language.
        ActiveForm.TXT_ShtamoVisotaVramke.Text = GetTranslation(TxtShtamoVisotaVramke, lang)
        ActiveForm.TXT_PlusMinusVramke.Text = GetTranslation(TxtPlusMinusVramke, lang)
        ActiveForm.TXT_PlusMinusVramke1.Text = GetTranslation(TxtPlusMinusVramke1, lang)

    End Sub
    ''' <summary>
    ''' Returns the caption for one language from one table, falling back step by step so callers
    ''' always get a String and never Nothing.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        ' A failing test in the chain below is skipped and the next fallback line runs; for a
        ' Nothing LangCode, ContainsKey fails and control reaches the "ru" check.
        On Error Resume Next

        ' A Nothing table yields an empty caption rather than an error.
        If Dictionary Is Nothing Then Return String.Empty

        ' Exact match on the already-lowercased code, for example "fr" returns the French string.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback for any unknown code; every table in this class has a "ru"
        ' entry, so callers here never get past this line.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' For a table without "ru", the first value in the dictionary's enumeration order is used;
        ' this needs LINQ's First on the Values collection.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()

        ' Reached only for an empty table, giving an empty caption.
        Return String.Empty

    End Function

End Class
