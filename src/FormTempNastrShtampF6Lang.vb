''' <summary>
''' Sets the captions of a FormTempNastrShtampF6 form in one of thirteen languages. Each shared
''' read-only dictionary maps a lowercase language code to the caption of one control, and every
''' table lists the same thirteen codes. ApplyLanguage lowercases the requested code once and, for
''' each control it handles, asks GetTranslation for the string from the matching table.
''' GetTranslation falls back to Russian when the code is not listed. The tables are built once per
''' type and only read afterward, so ApplyLanguage can be called again at any time to switch an open
''' form to another language.
''' </summary>
Public Class FormTempNastrShtampF6Lang

    ''' <summary>
    ''' Supplies the window caption. Keys must stay lowercase: the dictionary uses the default
    ''' case-sensitive string comparison, and ApplyLanguage lowercases the code before lookup. A new
    ''' language needs an entry in every table below, or GetTranslation shows the Russian text for
    ''' each control whose table lacks it.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе - последующие листы - Форма 6"},
        {"en", "Search information in stamp - subsequent sheets - Form 6"},
        {"zh-tw", "在圖章中搜尋資訊 - 後續頁面 - 表格 6"},
        {"cs", "Vyhledávání informací v razítku - následující listy - Forma 6"},
        {"de", "Informationen im Stempel suchen - nachfolgende Blätter - Formular 6"},
        {"fr", "Recherche d'informations dans le tampon - feuilles suivantes - Formulaire 6"},
        {"it", "Ricerca informazioni nel timbro - fogli successivi - Modulo 6"},
        {"hi", "स्टैंप में जानकारी खोजें - बाद की शीट - फॉर्म 6"},
        {"pl", "Szukaj informacji w pieczątce - kolejne arkusze - Formularz 6"},
        {"sr", "Pretraga informacija u pečatu - naredni listovi - Obrazac 6"},
        {"es", "Buscar información en el sello - hojas siguientes - Formulario 6"},
        {"tr", "Damgada bilgi ara - sonraki sayfalar - Form 6"},
        {"vi", "Tìm kiếm thông tin trong tem - các trang tiếp theo - Mẫu 6"}
    }

    ''' <summary>
    ''' Holds the same strings as FormTitle but feeds the TXT_Name label, so editing one table
    ''' changes only its own control.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
    {"ru", "Поиск информации в штампе - последующие листы - Форма 6"},
    {"en", "Search information in stamp - subsequent sheets - Form 6"},
    {"zh-tw", "在圖章中搜尋資訊 - 後續頁面 - 表格 6"},
    {"cs", "Vyhledávání informací v razítku - následující listy - Forma 6"},
    {"de", "Informationen im Stempel suchen - nachfolgende Blätter - Formular 6"},
    {"fr", "Recherche d'informations dans le tampon - feuilles suivantes - Formulaire 6"},
    {"it", "Ricerca informazioni nel timbro - fogli successivi - Modulo 6"},
    {"hi", "स्टैंप में जानकारी खोजें - बाद की शीट - फॉर्म 6"},
    {"pl", "Szukaj informacji w pieczątce - kolejne arkusze - Formularz 6"},
    {"sr", "Pretraga informacija u pečatu - naredni listovi - Obrazac 6"},
    {"es", "Buscar información en el sello - hojas siguientes - Formulario 6"},
    {"tr", "Damgada bilgi ara - sonraki sayfalar - Form 6"},
    {"vi", "Tìm kiếm thông tin trong tem - các trang tiếp theo - Mẫu 6"}
}
    ''' <summary>
    ''' Supplies the caption of the TXT_Profil label.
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
    ''' Supplies the caption of Button_Default. It goes through the same lookup and Russian fallback
    ''' as every other table.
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
    ''' Supplies the caption of the Check_PoiskStampForm6 check box. Each table from here through
    ''' CheckIzm feeds the check box whose name is the table name with an underscore after "Check".
    ''' </summary>
    Private Shared ReadOnly CheckPoiskStampForm6 As New Dictionary(Of String, String) From {
        {"ru", "Производить поиск штампа Форма 6"},
        {"en", "Perform stamp search Form 6"},
        {"zh-tw", "執行圖章搜尋表格 6"},
        {"cs", "Provést vyhledávání razítka Forma 6"},
        {"de", "Stempelsuche Formular 6 durchführen"},
        {"fr", "Effectuer la recherche de tampon Formulaire 6"},
        {"it", "Esegui ricerca timbro Modulo 6"},
        {"hi", "स्टैंप खोज फॉर्म 6 निष्पादित करें"},
        {"pl", "Wykonaj wyszukiwanie pieczątki Formularz 6"},
        {"sr", "Izvrši pretragu pečata Obrazac 6"},
        {"es", "Realizar búsqueda de sello Formulario 6"},
        {"tr", "Damga arama Form 6'yı gerçekleştir"},
        {"vi", "Thực hiện tìm kiếm tem Mẫu 6"}
    }
    ''' <summary>
    ''' Has the same strings as TxtVramkeShifr but is a separate table, so the check box and the
    ''' TXT_VramkeShifr label can be retitled independently.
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
    ''' Has the same strings as TxtVramkeNomerStranici. The two are kept apart for the same reason
    ''' as CheckShifr and TxtVramkeShifr.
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
    ''' Holds only the base word. ApplyLanguage appends a space and a number from 1 to 10, so this
    ''' one table yields ten captions; for "de" they run from "Benutzer 1" to "Benutzer 10". The
    ''' "ru" entry is the English word, so Russian and English captions come out alike.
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
    ''' Each value is two lines joined by vbCrLf, so the caption carries a line break; for "en",
    ''' TXT_Radius gets "Radius", a line break, then "Length".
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
    ''' Uses the same first line as TxtRadius and the same vbCrLf join. Only the second line
    ''' differs, naming a height instead of a length.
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
    ''' Supplies the caption of TXT_VramkeList. It uses the plain word for a number, not the fuller
    ''' sheet-number wording of CheckNomerLista.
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
    ''' Every entry ends in a space and a colon. New languages should follow the same form so that
    ''' TXT_StampVisota reads alike in every language.
    ''' </summary>
    Private Shared ReadOnly TxtStampVisota As New Dictionary(Of String, String) From {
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
    ''' Holds the same text in all thirteen languages. It is still a full table, so TXT_PlusMinus
    ''' goes through the same lookup as every other control and a language can be given its own text
    ''' later.
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinus As New Dictionary(Of String, String) From {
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
    ''' Holds the text-search label that ApplyLanguage puts on TXT_PlusMinus1, not a sign like
    ''' TxtPlusMinus; for "en" it is "Text search :".
    ''' </summary>
    Private Shared ReadOnly TxtPlusMinus1 As New Dictionary(Of String, String) From {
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
    ''' Assigns the Text of each listed control on the given form and leaves any control not named
    ''' here with its current text. Lookup ignores case only through the lowercasing step: "EN" or
    ''' "zh-TW" become "en" and "zh-tw" and match. An unlisted code such as "ja" gives Russian
    ''' captions throughout.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtampF6, LangCode As String)
        ' Under On Error Resume Next, a statement that raises an error is skipped and the
        ' following assignments still run. One failure therefore leaves only that control
        ' untranslated instead of stopping the whole pass.
        On Error Resume Next

        ' A null form returns at once, with nothing changed.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing once here lets every later lookup compare against the lowercase keys. The
        ' invariant form avoids culture-specific casing: under Turkish culture rules "IT" would
        ' lowercase to a dotless ı and miss the "it" key.
        Dim Lang As String = LangCode.ToLowerInvariant()

        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Lang)

        ActiveForm.Check_PoiskStampForm6.Text = GetTranslation(CheckPoiskStampForm6, Lang)
        ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, Lang)
        ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, Lang)
        ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, Lang)
        ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, Lang)
        ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, Lang)
        ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, Lang)
        ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, Lang)
        ' Joins the translated word, a space and the index; "fr" gives "Utilisateur 1". Lines
        ' through Check_User10 repeat this with their own numbers.
        ActiveForm.Check_User1.Text = GetTranslation(CheckUser, Lang) & " " & "1"
        ActiveForm.Check_User2.Text = GetTranslation(CheckUser, Lang) & " " & "2"
        ActiveForm.Check_User3.Text = GetTranslation(CheckUser, Lang) & " " & "3"
        ActiveForm.Check_User4.Text = GetTranslation(CheckUser, Lang) & " " & "4"
        ActiveForm.Check_User5.Text = GetTranslation(CheckUser, Lang) & " " & "5"
        ActiveForm.Check_User6.Text = GetTranslation(CheckUser, Lang) & " " & "6"
        ActiveForm.Check_User7.Text = GetTranslation(CheckUser, Lang) & " " & "7"
        ActiveForm.Check_User8.Text = GetTranslation(CheckUser, Lang) & " " & "8"
        ActiveForm.Check_User9.Text = GetTranslation(CheckUser, Lang) & " " & "9"
        ActiveForm.Check_User10.Text = GetTranslation(CheckUser, Lang) & " " & "10"

        ' The caption contains a line break, so it spans two lines of text.
        ActiveForm.TXT_Radius.Text = GetTranslation(TxtRadius, Lang)
        ActiveForm.TXT_CoordH.Text = GetTranslation(TxtCoordH, Lang)

        ' These three labels read from their own TxtVramke tables, even where the strings match
        ' the Check tables above.
        ActiveForm.TXT_VramkeShifr.Text = GetTranslation(TxtVramkeShifr, Lang)
        ActiveForm.TXT_VramkeList.Text = GetTranslation(TxtVramkeList, Lang)
        ActiveForm.TXT_VramkeNomerStranici.Text = GetTranslation(TxtVramkeNomerStranici, Lang)

        ActiveForm.TXT_StampVisota.Text = GetTranslation(TxtStampVisota, Lang)

        ActiveForm.TXT_PlusMinus.Text = GetTranslation(TxtPlusMinus, Lang)
        ' Puts the text-search label on TXT_PlusMinus1, right after the sign-only caption of
        ' TXT_PlusMinus.
        ActiveForm.TXT_PlusMinus1.Text = GetTranslation(TxtPlusMinus1, Lang)

    End Sub

    ''' <summary>
    ''' Tries, in order, the exact key, then "ru", then the first value the dictionary enumerates,
    ''' then an empty string. Every table in this class contains "ru", so for them the lookup ends
    ''' at the first or second step; GetTranslation(ButtonSave, "ja") returns the Russian
    ''' "Сохранить".
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String

        ' Keeps a lookup error inside this function, so it does not reach ApplyLanguage as an
        ' exception.
        On Error Resume Next

        ' A null table gives an empty caption instead of an error.
        If Dictionary Is Nothing Then Return String.Empty

        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If

        ' Russian is the default language whenever the requested code has no entry.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If

        ' This step is reached only for a table without "ru". The Count check keeps
        ' Enumerable.First from throwing on an empty table, and the order of values depends on the
        ' dictionary's enumeration.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If

        ' Only an empty table reaches this line, and its control gets an empty caption.
        Return String.Empty
    End Function

End Class
