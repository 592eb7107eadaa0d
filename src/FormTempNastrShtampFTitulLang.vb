''' <summary>
''' Puts translated captions on the controls of a FormTempNastrShtampFTitul settings form. Each
''' shared read-only table maps a lowercase language code to one control's caption. ApplyLanguage
''' lowercases the requested code and asks GetTranslation for each control's text. GetTranslation
''' returns the exact match, otherwise the Russian entry, otherwise any entry, otherwise an empty
''' string. The class keeps no per-instance state, so it can be called at any time after the form's
''' controls exist, and calling it again with another code replaces every caption.
''' </summary>
Public Class FormTempNastrShtampFTitulLang

    ''' <summary>
    ''' Caption for the form's title bar. Every table in this class uses the same lowercase keys,
    ''' because ApplyLanguage lowercases the requested code before lookup. A caller passing "zh-TW"
    ''' therefore matches "zh-tw", but a code such as "zh" or "ja" matches no key and gets the
    ''' Russian text.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - Титульный лист"},
        {"en", "Search information in stamp - Title page"},
        {"zh-tw", "在圖章中搜尋資訊 - 標題頁"},
        {"cs", "Vyhledávání informací v razítku - Titulní list"},
        {"de", "Informationen im Stempel suchen - Titelblatt"},
        {"fr", "Recherche d'informations dans le tampon - Page de titre"},
        {"it", "Ricerca informazioni nel timbro - Pagina del titolo"},
        {"hi", "स्टैंप में जानकारी खोजें - शीर्षक पृष्ठ"},
        {"pl", "Szukaj informacji w pieczątce - Strona tytułowa"},
        {"sr", "Pretraga informacija u pečatu - Naslovna strana"},
        {"es", "Buscar información en el sello - Portada"},
        {"tr", "Damgada bilgi ara - Başlık sayfası"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tiêu đề"}
    }

    ''' <summary>
    ''' Holds the same texts as FormTitle but is a separate table, so editing one does not change
    ''' the other.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - Титульный лист"},
        {"en", "Search information in stamp - Title page"},
        {"zh-tw", "在圖章中搜尋資訊 - 標題頁"},
        {"cs", "Vyhledávání informací v razítku - Titulní list"},
        {"de", "Informationen im Stempel suchen - Titelblatt"},
        {"fr", "Recherche d'informations dans le tampon - Page de titre"},
        {"it", "Ricerca informazioni nel timbro - Pagina del titolo"},
        {"hi", "स्टैंप में जानकारी खोजें - शीर्षक पृष्ठ"},
        {"pl", "Szukaj informacji w pieczątce - Strona tytułowa"},
        {"sr", "Pretraga informacija u pečatu - Naslovna strana"},
        {"es", "Buscar información en el sello - Portada"},
        {"tr", "Damgada bilgi ara - Başlık sayfası"},
        {"vi", "Tìm kiếm thông tin trong tem - Trang tiêu đề"}
    }

    ''' <summary>
    ''' Caption for the TXT_Profil control, whose "for each profile" text labels settings that apply
    ''' per profile.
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
    ''' Caption for the checkbox that switches the title-stamp search on or off.
    ''' </summary>
    Private Shared ReadOnly CheckPoiskStampTitul As New Dictionary(Of String, String) From {
        {"ru", "Производить поиск штампа Титула"},
        {"en", "Perform stamp search Title"},
        {"zh-tw", "執行圖章搜尋標題"},
        {"cs", "Provést vyhledávání razítka Titul"},
        {"de", "Stempelsuche Titel durchführen"},
        {"fr", "Effectuer la recherche de tampon Titre"},
        {"it", "Esegui ricerca timbro Titolo"},
        {"hi", "स्टैंप खोज शीर्षक निष्पादित करें"},
        {"pl", "Wykonaj wyszukiwanie pieczątki Tytuł"},
        {"sr", "Izvrši pretragu pečata Naslov"},
        {"es", "Realizar búsqueda de sello Título"},
        {"tr", "Damga arama Başlık'ı gerçekleştir"},
        {"vi", "Thực hiện tìm kiếm tem Tiêu đề"}
    }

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
    ''' In the "tr" and "vi" entries this text is the same as CheckNomerLista, so those two
    ''' checkboxes show identical captions in those languages.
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
    ''' Holds only the base word. ApplyLanguage appends the number 1 to 10 itself, so this table
    ''' needs no numbered variants. The "ru" and "en" entries hold the same text.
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
    ''' Each entry joins two words with vbCrLf, so the label shows them on two lines. The control
    ''' needs room for two lines of text, or the second word is cut off.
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
    ''' Same two-line layout as TxtRadius. The first line repeats the radius word and the second
    ''' gives height instead of length.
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
    ''' The texts match CheckShifr but are kept separately for the TXT_VramkeShifr label, so the
    ''' checkbox and the label can be worded differently.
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

    ''' <summary>
    ''' Shorter "number" caption for the TXT_VramkeList label, as opposed to the longer "sheet
    ''' number" wording used by CheckNomerLista.
    ''' </summary>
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
    ''' Same texts as CheckNaimenovanie, applied to the TXT_VramkeNaimenovanie label instead of the
    ''' checkbox.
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

    ''' <summary>
    ''' Same texts as CheckNomerStranici, applied to the TXT_VramkeNomerStranici label.
    ''' </summary>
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
    ''' Every entry ends with a space and a colon, so the label reads as a prefix for a value shown
    ''' beside it.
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
    ''' Every entry is the literal "+ -", so this label reads the same in any language and through
    ''' any fallback.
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
    ''' Holds the "text search" caption for TXT_PlusMinusVramke1, unlike TxtPlusMinusVramke, which
    ''' holds only the symbols.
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
    ''' Sets the Text of each named control on the form passed in. ActiveForm is just this
    ''' parameter, not the application's active form. Each control gets its caption from its own
    ''' table, except the ten user checkboxes, which share one table. The order of the assignments
    ''' does not matter, because each one is independent.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastrShtampFTitul, ByVal LangCode As String)
        ' If one assignment throws, for example a control that is Nothing, that statement is
        ' skipped and the remaining assignments still run. No exception reaches the caller.
        On Error Resume Next

        ' A missing form leaves nothing to update, so the method returns before touching any
        ' table.
        If ActiveForm Is Nothing Then
            Exit Sub
        End If

        ' The table keys are lowercase, and Dictionary lookups here use the default case-sensitive
        ' comparer. Lowercasing lets "EN" or "De" find "en" or "de".
        Dim Lang As String = LangCode.ToLowerInvariant()

        ' The form's own caption comes from FormTitle, while TXT_Name below gets the same wording
        ' from TxtName.
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)

        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)

        ActiveForm.Check_PoiskStampTitul.Text = GetTranslation(CheckPoiskStampTitul, Lang)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, Lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, Lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, Lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, Lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, Lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, Lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, Lang)

        ' The number is appended after a space, so "en" gives "User 1" through "User 10" and "de"
        ' gives "Benutzer 1". The digits are the same in every language.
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

        ' These two captions contain a line break, so these labels show two lines while the others
        ' show one.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, Lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, Lang)

        ' The labels in this block reuse wording that also appears on the checkboxes above, but
        ' each reads from its own table.
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, Lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, Lang)
        ActiveForm.TXT_VramkeVsego.Text = GetTranslation(TxtVramkeVsego, Lang)
        ActiveForm.TXT_VramkeNaimenovanie.Text = GetTranslation(TxtVramkeNaimenovanie, Lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, Lang)

        ' Each of the last three labels has its own table. The "+ -" one resolves to the same text
        ' whatever the language.
        ActiveForm.TXT_ShtamoVisotaVramke.Text = GetTranslation(TxtShtamoVisotaVramke, Lang)
        ActiveForm.TXT_PlusMinusVramke.Text = GetTranslation(TxtPlusMinusVramke, Lang)
        ActiveForm.TXT_PlusMinusVramke1.Text = GetTranslation(TxtPlusMinusVramke1, Lang)
    End Sub

    ''' <summary>
    ''' Resolves one caption in four steps: the exact code, then the Russian entry, then the first
    ''' value the dictionary enumerates, then an empty string. For example, "fr" returns the French
    ''' text directly, while "ja" is not a key and returns the "ru" entry. Every table in this class
    ''' has a "ru" entry, so the last two steps are only reached with other tables.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String),
                                           ByVal LangCode As String) As String

        ' Any exception during lookup is skipped instead of propagating, so a caption lookup
        ' cannot stop ApplyLanguage.
        On Error Resume Next

        ' A missing table yields an empty string, so the control ends up with blank text instead
        ' of keeping its previous caption.
        If Dictionary Is Nothing Then
            Return String.Empty
        End If

        ' The match is exact and case-sensitive, which is why ApplyLanguage lowercases the code
        ' before calling.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Russian is the fallback language for any code not present in the table.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' Reached only by a table without "ru" that has at least one entry. Dictionary does not
        ' specify its enumeration order, so which language appears here should not be relied on.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' Only an empty table reaches this point, and it yields a blank caption.
        Return String.Empty
    End Function

End Class
