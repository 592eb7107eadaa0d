''' <summary>
''' Localizes the captions of a FormTempNastrShtampFUser1 window, which sets up stamp search on
''' custom sheet 1, into one of thirteen languages. Each control's text comes from its own shared
''' read-only dictionary keyed by lowercase language code, and the tables hold no per-instance
''' state. ApplyLanguage lowercases the requested code, then calls GetTranslation once per control.
''' GetTranslation falls back from the requested language to Russian, then to any entry, then to an
''' empty string. The form's controls must already exist when ApplyLanguage runs, and calling it
''' again simply overwrites every caption with the new language.
''' </summary>
Public Class FormTempNastrShtampFUser1Lang
    ''' <summary>
    ''' Window caption table; its entries match TxtName string for string, so the title bar and the
    ''' heading show the same text, but editing one table does not change the other.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - Пользовательский лист 1"},
        {"en", "Search information in stamp - Custom sheet 1"},
        {"zh-tw", "在圖章中搜尋資訊 - 自訂頁面 1"},
        {"cs", "Vyhledávání informací v razítku - Uživatelský list 1"},
        {"de", "Informationen im Stempel suchen - Benutzerdefiniertes Blatt 1"},
        {"fr", "Recherche d'informations dans le tampon - Feuille personnalisée 1"},
        {"it", "Ricerca informazioni nel timbro - Foglio personalizzato 1"},
        {"hi", "स्टैंप में जानकारी खोजें - कस्टम शीट 1"},
        {"pl", "Szukaj informacji w pieczątce - Niestandardowy arkusz 1"},
        {"sr", "Pretraga informacija u pečatu - Korisnički list 1"},
        {"es", "Buscar información en el sello - Hoja personalizada 1"},
        {"tr", "Damgada bilgi ara - Özel sayfa 1"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tùy chỉnh 1"}
    }

    ''' <summary>
    ''' Heading label text, kept as a separate table from FormTitle even though every language
    ''' currently has the same wording.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - Пользовательский лист 1"},
        {"en", "Search information in stamp - Custom sheet 1"},
        {"zh-tw", "在圖章中搜尋資訊 - 自訂頁面 1"},
        {"cs", "Vyhledávání informací v razítku - Uživatelský list 1"},
        {"de", "Informationen im Stempel suchen - Benutzerdefiniertes Blatt 1"},
        {"fr", "Recherche d'informations dans le tampon - Feuille personnalisée 1"},
        {"it", "Ricerca informazioni nel timbro - Foglio personalizzato 1"},
        {"hi", "स्टैंप में जानकारी खोजें - कस्टम शीट 1"},
        {"pl", "Szukaj informacji w pieczątce - Niestandardowy arkusz 1"},
        {"sr", "Pretraga informacija u pečatu - Korisnički list 1"},
        {"es", "Buscar información en el sello - Hoja personalizada 1"},
        {"tr", "Damgada bilgi ara - Özel sayfa 1"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tùy chỉnh 1"}
    }

    ''' <summary>
    ''' Label telling the user the settings apply per profile.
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
    ''' Caption for the check box that turns the custom-sheet-1 stamp search on or off as a whole.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskStampUser1 As New Dictionary(Of String, String) From {
        {"ru", "Производить поиск штампа"},
        {"en", "Perform stamp search"},
        {"zh-tw", "執行圖章搜尋"},
        {"cs", "Provést vyhledávání razítka"},
        {"de", "Stempelsuche durchführen"},
        {"fr", "Effectuer la recherche de tampon"},
        {"it", "Esegui ricerca timbro"},
        {"hi", "स्टैंप खोज निष्पादित करें"},
        {"pl", "Wykonaj wyszukiwanie pieczątki"},
        {"sr", "Izvrši pretragu pečata"},
        {"es", "Realizar búsqueda de sello"},
        {"tr", "Damga aramasını gerçekleştir"},
        {"vi", "Thực hiện tìm kiếm tem"}
    }

    ''' <summary>
    ''' Same strings as TxtVramkeShifr; one table serves the check box and the other the matching
    ''' frame label.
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
    ''' For "tr" and "vi" this text equals the CheckNomerStranici entry, so in those languages two
    ''' check boxes carry identical captions.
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

    ''' <summary>
    ''' Duplicates TxtVramkeNaimenovanie entry for entry.
    ''' </summary>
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
    ''' Duplicates TxtVramkeNomerStranici entry for entry.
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
    ''' The Russian and Serbian entries are the abbreviation "Изм"/"Izm", while the other languages
    ''' spell the word out, so caption width varies noticeably between languages.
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
    ''' Base word for the ten numbered user-field check boxes; ApplyLanguage appends the number
    ''' itself, so the table holds no digits, and the Russian entry is the English word "User".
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
    ''' Each value joins two words with vbCrLf, so the target label shows them on two lines; the
    ''' break is part of the string, not of the layout.
    ''' </summary>
    Private Shared ReadOnly TxtRadius As New Dictionary(Of String, String) From {
        {"ru", "Радиус" & vbCrLf & "Длина"},
        {"en", "Radius" & vbCrLf & "Length"},
        {"zh-tw", "半徑" & vbCrLf & "長度"},
        {"cs", "Poloměr" & vbCrLf & "Délka"},
        {"de", "Radius" & vbCrLf & "Länge"},
        {"fr", "Rayon" & vbCrLf & "Longueur"},
        {"it", "Raggio" & vbCrLf & "Lunghezza"},
        {"hi", "त्रिज्या" & vbCrLf & "लंबाई"},
        {"pl", "Promień" & vbCrLf & "Długość"},
        {"sr", "Radijus" & vbCrLf & "Dužina"},
        {"es", "Radio" & vbCrLf & "Longitud"},
        {"tr", "Yarıçap" & vbCrLf & "Uzunluk"},
        {"vi", "Bán kính" & vbCrLf & "Chiều dài"}
    }

    ''' <summary>
    ''' Same two-line pattern as TxtRadius, with height instead of length on the second line.
    ''' </summary>
    Private Shared ReadOnly TxtCoordH As New Dictionary(Of String, String) From {
        {"ru", "Радиус" & vbCrLf & "Высота"},
        {"en", "Radius" & vbCrLf & "Height"},
        {"zh-tw", "半徑" & vbCrLf & "高度"},
        {"cs", "Poloměr" & vbCrLf & "Výška"},
        {"de", "Radius" & vbCrLf & "Höhe"},
        {"fr", "Rayon" & vbCrLf & "Hauteur"},
        {"it", "Raggio" & vbCrLf & "Altezza"},
        {"hi", "त्रिज्या" & vbCrLf & "ऊंचाई"},
        {"pl", "Promień" & vbCrLf & "Wysokość"},
        {"sr", "Radijus" & vbCrLf & "Visina"},
        {"es", "Radio" & vbCrLf & "Altura"},
        {"tr", "Yarıçap" & vbCrLf & "Yükseklik"},
        {"vi", "Bán kính" & vbCrLf & "Chiều cao"}
    }

    ''' <summary>
    ''' Frame-label tables from here to TxtVramkeNomerStranici mirror the Check* tables above, so
    ''' changing a term usually means editing both.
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
    ''' Ends with a space and colon, because the label precedes an input on the form; translations
    ''' keep that suffix.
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
    ''' Identical in every language, but kept as a table so the lookup path in ApplyLanguage stays
    ''' uniform and a language could still override it.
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
    ''' Despite the name, this is the "text search" caption, not a second "+ -" label.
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
    ''' Writes every localized caption onto the given form, one statement per control, each going
    ''' through GetTranslation with the lowercased code.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastrShtampFUser1, ByVal LangCode As String)
        ' Any statement that throws is skipped and execution continues with the next, so one
        ' missing or failing control does not stop the rest of the captions from being set.
        On Error Resume Next

        ' A Nothing form leaves nothing to update, so the method returns before touching any
        ' table.
        If ActiveForm Is Nothing Then Exit Sub

        ' Keys are lowercase and the dictionaries compare case-sensitively, so "ZH-TW" becomes
        ' "zh-tw" and matches, while "en-US" becomes "en-us", matches no key and falls back to
        ' Russian.
        Dim lang = LangCode.ToLowerInvariant()

        ' Title bar text; for lang "de" this is the German search-in-stamp caption from FormTitle.
        ActiveForm.Text = GetTranslation(FormTitle, lang)

        ' Heading and the two buttons use their own tables even where the wording overlaps other
        ' entries.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)

        ' Master search check box first, then the seven field check boxes, each with a caption
        ' from its own table.
        ActiveForm.Check_PoiskStampUser1.Text = GetTranslation(CheckPoiskStampUser1, lang)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, lang)

        ' The number is concatenated outside the lookup, so it is never translated; for lang "fr"
        ' the ten boxes read "Utilisateur 1" through "Utilisateur 10", and for an unknown code
        ' they read "User 1" through "User 10" from the Russian fallback.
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

        ' These two captions contain line breaks, so the labels need room for two lines of text.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, lang)
        ' Frame-section labels; the last two carry the stamp-height and text-search prompts.
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, lang)
        ActiveForm.TXT_VramkeVsego.Text = GetTranslation(TxtVramkeVsego, lang)
        ActiveForm.TXT_VramkeNaimenovanie.Text = GetTranslation(TxtVramkeNaimenovanie, lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, lang)
        ActiveForm.TXT_ShtamoVisotaVramke.Text = GetTranslation(TxtShtamoVisotaVramke, lang)
        ActiveForm.TXT_PlusMinusVramke.Text = GetTranslation(TxtPlusMinusVramke, lang)
        ActiveForm.TXT_PlusMinusVramke1.Text = GetTranslation(TxtPlusMinusVramke1, lang)

    End Sub

    ''' <summary>
    ''' Looks up one caption for a language code, trying the exact key, then "ru", then whatever
    ''' value the dictionary enumerates first, then an empty string; for "ja" on any table in this
    ''' class the result is the Russian text, since every table here has a "ru" entry.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Errors are swallowed here too, so a failed lookup does not raise into ApplyLanguage.
        On Error Resume Next

        ' A missing table yields an empty caption, which clears the control's text instead of
        ' leaving the old one.
        If Dictionary Is Nothing Then Return String.Empty

        ' Exact, case-sensitive key match, which relies on ApplyLanguage having lowercased the
        ' code.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        Else
            Return String.Empty
        End If
    End Function

End Class
