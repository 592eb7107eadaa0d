''' <summary>
''' Supplies the visible captions of a FormTempNastrShtampF5 window in thirteen languages and writes
''' them onto its controls. Each caption lives in a shared read-only table that maps a lowercase
''' language code to its text. ApplyLanguage lowercases the requested code, asks GetTranslation for
''' the entry in each table and assigns the result to the window title or to the matching label,
''' checkbox or button. GetTranslation falls back to Russian, then to any entry, so an unknown code
''' yields Russian text rather than an error. The class holds no instance state, so ApplyLanguage
''' may be called again at any time to switch language, overwriting each caption it sets.
''' </summary>
Public Class FormTempNastrShtampF5Lang
    ''' <summary>
    ''' Window caption. Keys are lowercase because ApplyLanguage lowercases the code before lookup.
    ''' A key written here in upper or mixed case, such as "zh-TW", could never be matched, while a
    ''' caller passing "ZH-TW" still finds "zh-tw".
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - первый лист - Форма 5"},
        {"en", "Search information in stamp - first sheet - Form 5"},
        {"zh-tw", "在圖章中搜尋資訊 - 第一頁 - 表格 5"},
        {"cs", "Vyhledávání informací v razítku - první list - Forma 5"},
        {"de", "Informationen im Stempel suchen - erstes Blatt - Formular 5"},
        {"fr", "Recherche d'informations dans le tampon - première feuille - Formulaire 5"},
        {"it", "Ricerca informazioni nel timbro - primo foglio - Modulo 5"},
        {"hi", "स्टैंप में जानकारी खोजें - पहली शीट - फॉर्म 5"},
        {"pl", "Szukaj informacji w pieczątce - pierwszy arkusz - Formularz 5"},
        {"sr", "Pretraga informacija u pečatu - prvi list - Obrazac 5"},
        {"es", "Buscar información en el sello - primera hoja - Formulario 5"},
        {"tr", "Damgada bilgi ara - ilk sayfa - Form 5"},
        {"vi", "Tìm kiếm thông tin trong tem - trang đầu tiên - Mẫu 5"}
    }

    ''' <summary>
    ''' Holds the same strings as FormTitle, so the heading label inside the form repeats the window
    ''' caption. The two tables are separate, so both must be edited to keep them equal.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - первый лист - Форма 5"},
        {"en", "Search information in stamp - first sheet - Form 5"},
        {"zh-tw", "在圖章中搜尋資訊 - 第一頁 - 表格 5"},
        {"cs", "Vyhledávání informací v razítku - první list - Forma 5"},
        {"de", "Informationen im Stempel suchen - erstes Blatt - Formular 5"},
        {"fr", "Recherche d'informations dans le tampon - première feuille - Formulaire 5"},
        {"it", "Ricerca informazioni nel timbro - primo foglio - Modulo 5"},
        {"hi", "स्टैंप में जानकारी खोजें - पहली शीट - फॉर्म 5"},
        {"pl", "Szukaj informacji w pieczątce - pierwszy arkusz - Formularz 5"},
        {"sr", "Pretraga informacija u pečatu - prvi list - Obrazac 5"},
        {"es", "Buscar información en el sello - primera hoja - Formulario 5"},
        {"tr", "Damgada bilgi ara - ilk sayfa - Form 5"},
        {"vi", "Tìm kiếm thông tin trong tem - trang đầu tiên - Mẫu 5"}
    }

    ''' <summary>
    ''' Text for TXT_Profil. Every table here carries the same thirteen keys. A language missing
    ''' from one table would show Russian for that single control while the rest of the form is
    ''' translated.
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

    ''' <summary>
    ''' Caption for Button_Save. Adding a language means adding the same lowercase key to every
    ''' table in this class; otherwise the new code falls back to Russian control by control.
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

    Private Shared ReadOnly CheckPoiskStampForm5 As New Dictionary(Of String, String) From {
        {"ru", "Производить поиск штампа Форма 5"},
        {"en", "Perform stamp search Form 5"},
        {"zh-tw", "執行圖章搜尋表格 5"},
        {"cs", "Provést vyhledávání razítka Forma 5"},
        {"de", "Stempelsuche Formular 5 durchführen"},
        {"fr", "Effectuer la recherche de tampon Formulaire 5"},
        {"it", "Esegui ricerca timbro Modulo 5"},
        {"hi", "स्टैंप खोज फॉर्म 5 निष्पादित करें"},
        {"pl", "Wykonaj wyszukiwanie pieczątki Formularz 5"},
        {"sr", "Izvrši pretragu pečata Obrazac 5"},
        {"es", "Realizar búsqueda de sello Formulario 5"},
        {"tr", "Damga arama Form 5'i gerçekleştir"},
        {"vi", "Thực hiện tìm kiếm tem Mẫu 5"}
    }

    ''' <summary>
    ''' CheckShifr through CheckIzm each label the checkbox of the same name with an underscore
    ''' inserted, e.g. CheckRevizia goes to Check_Revizia.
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
    ''' "Sheet number" here and "Page number" in CheckNomerStranici are separate captions for
    ''' separate checkboxes, Check_NomerLista and Check_NomerStranici.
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

    ''' <summary>
    ''' "Total sheets" labels Check_VsegoListov. The shorter "Total" shown by TXT_VramkeVsego comes
    ''' from its own table, TxtVramkeVsego.
    ''' </summary>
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
    ''' One word shared by the ten Check_User checkboxes. ApplyLanguage appends a space and the
    ''' index, so "en" gives "User 1" to "User 10" and "de" gives "Benutzer 1" onward. The "ru"
    ''' entry holds the same Latin word as "en", so Russian and English show identical captions.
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
    ''' vbCrLf splits each caption into two lines, so the label shows the radius word above the
    ''' length word.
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
    ''' Same two-line layout as TxtRadius; only the second line differs, naming height instead of
    ''' length.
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
    ''' The TxtVramke tables label the TXT_Vramke controls. Some repeat a checkbox table word for
    ''' word, such as this one matching CheckShifr, and others use a shorter form, such as "Total"
    ''' against "Total sheets".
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

    ''' <summary>
    ''' Identical text to CheckNaimenovanie, kept in its own table so the label and the checkbox can
    ''' be reworded independently.
    ''' </summary>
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
    ''' The trailing " :" is part of each translated string, and ApplyLanguage adds no separator of
    ''' its own for this label.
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
    ''' The same "+ -" in every language. It stays a table so TXT_PlusMinusVRamke goes through the
    ''' same lookup and fallback as every other control.
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinusVRamke As New Dictionary(Of String, String) From {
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
    ''' Text for TXT_VramkeVsego1, a text-search heading that ends in " :" like
    ''' TxtShtamoVisotaVramke.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeVsego1 As New Dictionary(Of String, String) From {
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
    ''' Sets the window caption and the caption of each control listed below from the tables above.
    ''' Every control is reached through a field of ActiveForm, so the form's controls need to exist
    ''' when this runs. A control that is Nothing raises an error that is skipped, and only that
    ''' caption stays unchanged.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtampF5, LangCode As String)
        ' With resume-next, any failing assignment is skipped and the remaining lines still run,
        ' so one bad control cannot leave the rest of the form untranslated.
        On Error Resume Next
        ' A Nothing form leaves nothing to caption, so the method returns before touching any
        ' control.
        If ActiveForm Is Nothing Then Exit Sub

        ' The tables use lowercase keys, so lowercasing here lets "EN" or "zh-TW" from the caller
        ' find "en" and "zh-tw". ToLowerInvariant makes the result independent of the current
        ' culture's casing rules.
        Dim lang = LangCode.ToLowerInvariant()

        ' Форма
        ActiveForm.Text = GetTranslation(FormTitle, lang)

        ' Подписи/чекбоксы/кнопки (верхний блок)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)

        ' Checkbox captions are looked up one by one. A checkbox added to the form gets a
        ' translated caption only after its own table and its own assignment line are added here.
        ActiveForm.Check_PoiskStampForm5.Text = GetTranslation(CheckPoiskStampForm5, lang)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, lang)

        ' Each user checkbox repeats the lookup of the same table and differs only in the appended
        ' number, from " 1" for Check_User1 up to " 10" for Check_User10.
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

        ' Both radius labels receive two-line text, because their tables embed vbCrLf.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, lang)

        ' Each of these labels takes the table whose name matches the control's name once the
        ' underscore is removed.
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, lang)
        ActiveForm.TXT_VramkeVsego.Text = GetTranslation(TxtVramkeVsego, lang)
        ActiveForm.TXT_VramkeNaimenovanie.Text = GetTranslation(TxtVramkeNaimenovanie, lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, lang)

        ActiveForm.TXT_ShtamoVisotaVramke.Text = GetTranslation(TxtShtamoVisotaVramke, lang)
        ActiveForm.TXT_PlusMinusVRamke.Text = GetTranslation(TxtPlusMinusVRamke, lang)
        ' This is the last caption set. Controls of the form that are not assigned in this method
        ' keep their existing text whatever language is chosen.
        ActiveForm.TXT_VramkeVsego1.Text = GetTranslation(TxtVramkeVsego1, lang)
    End Sub

    ''' <summary>
    ''' Looks up one caption with a fixed fallback order: the exact code, then "ru", then the first
    ''' value the dictionary enumerates, then an empty string. With the tables above, a code such as
    ''' "ja" is absent and yields the Russian text. The first-value and empty branches matter only
    ''' for a table that lacks "ru" or has no entries.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' A lookup error is skipped and the next check runs, so an error ends in a later fallback
        ' instead of reaching ApplyLanguage.
        On Error Resume Next
        ' A Nothing table gives an empty caption instead of raising.
        If Dictionary Is Nothing Then Return String.Empty
        ' ContainsKey uses the dictionary's default string comparer, which is case-sensitive, so
        ' the code must already be lowercase to match these keys.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fixed second choice. For "fr" this line is never reached; for "ja" it
        ' returns the "ru" entry.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only when neither the requested code nor "ru" exists but at least one entry
        ' does, so some text is still shown. Values.First is the LINQ extension.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First
        ' An empty string results only from a table with no entries at all.
        Return String.Empty
    End Function

End Class
