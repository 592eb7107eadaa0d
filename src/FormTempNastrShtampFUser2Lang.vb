''' <summary>
''' Sets the captions of a FormTempNastrShtampFUser2 settings form to the chosen language. That form
''' configures stamp search on custom sheet 2. Each caption has its own shared read-only table that
''' maps a lowercase language code to text. ApplyLanguage goes through the form's labels, buttons
''' and checkboxes and sets each Text from its table via GetTranslation. GetTranslation tries the
''' requested language first, then Russian, then any entry, and finally returns an empty string.
''' Both methods run under On Error Resume Next, so a statement that raises an error is skipped and
''' the remaining captions are still assigned; no state is kept between calls apart from the tables.
''' </summary>
Public Class FormTempNastrShtampFUser2Lang
    ''' <summary>
    ''' Window title text. The keys are lowercase because these dictionaries use the default
    ''' case-sensitive comparer and ApplyLanguage lowercases the requested code, so an input of
    ''' "zh-TW" matches only after that step.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From
    {
        {"ru", "Поиск информации в штампе - Пользовательский лист 2"},
        {"en", "Search information in stamp - Custom sheet 2"},
        {"zh-tw", "在圖章中搜尋資訊 - 自訂頁面 2"},
        {"cs", "Vyhledávání informací v razítku - Uživatelský list 2"},
        {"de", "Informationen im Stempel suchen - Benutzerdefiniertes Blatt 2"},
        {"fr", "Recherche d'informations dans le tampon - Feuille personnalisée 2"},
        {"it", "Ricerca informazioni nel timbro - Foglio personalizzato 2"},
        {"hi", "स्टैंप में जानकारी खोजें - कस्टम शीट 2"},
        {"pl", "Szukaj informacji w pieczątce - Niestandardowy arkusz 2"},
        {"sr", "Pretraga informacija u pečatu - Korisnički list 2"},
        {"es", "Buscar información en el sello - Hoja personalizada 2"},
        {"tr", "Damgada bilgi ara - Özel sayfa 2"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tùy chỉnh 2"}
    }
    ''' <summary>
    ''' Holds the same texts as FormTitle but is shown in the TXT_Name control inside the form; the
    ''' two tables are separate, so editing one does not change the other.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From
    {
        {"ru", "Поиск информации в штампе - Пользовательский лист 2"},
        {"en", "Search information in stamp - Custom sheet 2"},
        {"zh-tw", "在圖章中搜尋資訊 - 自訂頁面 2"},
        {"cs", "Vyhledávání informací v razítku - Uživatelský list 2"},
        {"de", "Informationen im Stempel suchen - Benutzerdefiniertes Blatt 2"},
        {"fr", "Recherche d'informations dans le tampon - Feuille personnalisée 2"},
        {"it", "Ricerca informazioni nel timbro - Foglio personalizzato 2"},
        {"hi", "स्टैंप में जानकारी खोजें - कस्टम शीट 2"},
        {"pl", "Szukaj informacji w pieczątce - Niestandardowy arkusz 2"},
        {"sr", "Pretraga informacija u pečatu - Korisnički list 2"},
        {"es", "Buscar información en el sello - Hoja personalizada 2"},
        {"tr", "Damgada bilgi ara - Özel sayfa 2"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tùy chỉnh 2"}
    }
    ''' <summary>
    ''' Label text for TXT_Profil.
    ''' </summary>
    Private Shared ReadOnly TxtProfil As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Button_Default.
    ''' </summary>
    Private Shared ReadOnly ButtonDefault As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Button_Save.
    ''' </summary>
    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_PoiskStampUser2, the checkbox labelled as performing the stamp search.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskStampUser2 As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_Shifr; its texts match TxtVramkeShifr, but the two tables are kept
    ''' separately.
    ''' </summary>
    Private Shared ReadOnly CheckShifr As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_NomerLista.
    ''' </summary>
    Private Shared ReadOnly CheckNomerLista As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_VsegoListov.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoListov As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_Naimenovanie; its texts match TxtVramkeNaimenovanie.
    ''' </summary>
    Private Shared ReadOnly CheckNaimenovanie As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_NomerStranici; its texts match TxtVramkeNomerStranici.
    ''' </summary>
    Private Shared ReadOnly CheckNomerStranici As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_Revizia.
    ''' </summary>
    Private Shared ReadOnly CheckRevizia As New Dictionary(Of String, String) From
    {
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
    ''' Caption for Check_Izm.
    ''' </summary>
    Private Shared ReadOnly CheckIzm As New Dictionary(Of String, String) From
    {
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
    ''' Base word for the ten user checkboxes. ApplyLanguage appends a space and the index, so "en"
    ''' yields "User 1" through "User 10". The "ru" entry is also "User", so the Russian fallback
    ''' gives the same result.
    ''' </summary>
    Private Shared ReadOnly CheckUser As New Dictionary(Of String, String) From
    {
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
    ''' Each entry joins two words with vbCrLf, so TXT_Radius shows them on two lines, for example
    ''' "Radius" above "Length" for "en".
    ''' </summary>
    Private Shared ReadOnly TxtRadius As New Dictionary(Of String, String) From
{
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
    ''' Uses the same two-line layout as TxtRadius, with radius over height, for TXT_CoordH.
    ''' </summary>
    Private Shared ReadOnly TxtCoordH As New Dictionary(Of String, String) From
{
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
    ''' Label text for TXT_VramkeShifr.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeShifr As New Dictionary(Of String, String) From
    {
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
    ''' Label text for TXT_VramkeList.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeList As New Dictionary(Of String, String) From
    {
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
    ''' <summary>
    ''' Label text for TXT_VramkeVsego.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeVsego As New Dictionary(Of String, String) From
    {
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
    ''' Label text for TXT_VramkeNaimenovanie.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeNaimenovanie As New Dictionary(Of String, String) From
    {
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
    ''' Label text for TXT_VramkeNomerStranici.
    ''' </summary>
    Private Shared ReadOnly TxtVramkeNomerStranici As New Dictionary(Of String, String) From
    {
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
    ''' Label text for TXT_ShtamoVisotaVramke; every entry ends with " :".
    ''' </summary>
    Private Shared ReadOnly TxtShtamoVisotaVramke As New Dictionary(Of String, String) From
    {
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
    ''' Every entry is the same "+ -" string, so changing the language never alters
    ''' TXT_PlusMinusVramke.
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinusVramke As New Dictionary(Of String, String) From
    {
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
    ''' Label text for TXT_PlusMinusVramke1; like TxtShtamoVisotaVramke, every entry ends with " :".
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinusVramke1 As New Dictionary(Of String, String) From
    {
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
    ''' Assigns every localized caption on a form whose controls already exist. LangCode is
    ''' lowercased once, and each control's text is then looked up in its own table. For example,
    ''' "DE" becomes "de" and Button_Save gets "Speichern". An unknown code such as "pt" makes every
    ''' caption fall back to the Russian text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtampFUser2, LangCode As String)
        ' If any statement below raises an error, it is skipped and execution moves to the next
        ' one, so one failing assignment does not stop the captions that follow.
        On Error Resume Next
        ' A Nothing form returns before anything is assigned.
        If ActiveForm Is Nothing Then Return
        ' Culture-invariant lowercasing keeps the result independent of the current UI culture. If
        ' LangCode is Nothing, this call raises an error that is skipped, and Lang stays Nothing
        ' for the lookups that follow.
        Dim Lang As String = LangCode.ToLowerInvariant()
        ' The title bar and TXT_Name below use tables with identical texts, so both show the same
        ' string.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)

        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)

        ' чекбоксы
        ActiveForm.Check_PoiskStampUser2.Text = GetTranslation(CheckPoiskStampUser2, Lang)
        ' Each stamp-field checkbox is looked up separately in its own table, so adding a language
        ' means adding an entry to every table.
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, Lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, Lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, Lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, Lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, Lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, Lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, Lang)
        ' CheckUser is looked up once for each of the ten checkboxes. The numeric suffix is not
        ' translated, so the digits are the same in every language.
        ActiveForm.Check_User1.Text = GetTranslation(CheckUser, Lang) & " 1"
        ActiveForm.Check_User2.Text = GetTranslation(CheckUser, Lang) & " 2"
        ActiveForm.Check_User3.Text = GetTranslation(CheckUser, Lang) & " 3"
        ActiveForm.Check_User4.Text = GetTranslation(CheckUser, Lang) & " 4"
        ActiveForm.Check_User5.Text = GetTranslation(CheckUser, Lang) & " 5"
        ActiveForm.Check_User6.Text = GetTranslation(CheckUser, Lang) & " 6"
        ActiveForm.Check_User7.Text = GetTranslation(CheckUser, Lang) & " 7"
        ActiveForm.Check_User8.Text = GetTranslation(CheckUser, Lang) & " 8"
        ActiveForm.Check_User9.Text = GetTranslation(CheckUser, Lang) & " 9"
        ActiveForm.Check_User10.Text = GetTranslation(CheckUser, Lang) & " 10"

        ' These two tables contain vbCrLf, so the controls receive two-line text.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, Lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, Lang)
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, Lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, Lang)
        ActiveForm.TXT_VramkeVsego.Text = GetTranslation(TxtVramkeVsego, Lang)
        ActiveForm.TXT_VramkeNaimenovanie.Text = GetTranslation(TxtVramkeNaimenovanie, Lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, Lang)
        ActiveForm.TXT_ShtamoVisotaVramke.Text = GetTranslation(TxtShtamoVisotaVramke, Lang)
        ' This lookup gives the same "+ -" in every language.
        ActiveForm.TXT_PlusMinusVramke.Text = GetTranslation(TxtPlusMinusVramke, Lang)
        ' This is the last caption set; no other controls on the form are touched by this method.
        ActiveForm.TXT_PlusMinusVramke1.Text = GetTranslation(TxtPlusMinusVramke1, Lang)

    End Sub

    ''' <summary>
    ''' Returns the text for LangCode from one caption table. The lookup is exact and
    ''' case-sensitive, so callers must pass an already lowercased code, as ApplyLanguage does.
    ''' Fallback order: the requested code, then "ru", then the first value, then an empty string.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' An error inside the lookup is skipped, and execution continues with the next statement
        ' instead of propagating to ApplyLanguage.
        On Error Resume Next
        ' A Nothing table yields an empty string, so the caller assigns "" rather than Nothing.
        If Dictionary Is Nothing Then Return String.Empty
        ' Exact hit, for example "it" in ButtonSave returns "Salva".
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
