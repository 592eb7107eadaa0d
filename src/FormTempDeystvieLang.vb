''' <summary>
''' Supplies translated captions for the FormTempDeystvie window: its title, two buttons, four check
''' boxes and four group boxes covering before and after search and before and after print/publish.
''' Each caption has its own shared table keyed by a lowercase language code. ApplyLanguage does one
''' GetTranslation lookup per control. GetTranslation picks the requested language, else Russian,
''' else any entry, else an empty string, so callers can pass any code unchecked. The table fields
''' are assigned once, during type initialization, and are shared by all callers.
''' </summary>
Public Class FormTempDeystvieLang

    ''' <summary>
    ''' Window title per language; every table in this class uses the same thirteen lowercase keys,
    ''' so a language added to only some tables leaves the other controls showing Russian text.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Действия - Выполнить до или после нажатия кнопок"},
        {"en", "Actions - Execute before or after button press"},
        {"zh-tw", "動作 - 在按鈕按下之前或之後執行"},
        {"cs", "Akce - Provést před nebo po stisknutí tlačítka"},
        {"de", "Aktionen - Vor oder nach dem Tastendruck ausführen"},
        {"fr", "Actions - Exécuter avant ou après l'appui sur le bouton"},
        {"it", "Azioni - Eseguire prima o dopo la pressione del pulsante"},
        {"hi", "क्रियाएँ - बटन दबाने से पहले या बाद में निष्पादित करें"},
        {"pl", "Akcje - Wykonaj przed lub po naciśnięciu przycisku"},
        {"sr", "Akcije - Izvrši pre ili nakon pritiska na dugme"},
        {"es", "Acciones - Ejecutar antes o después de presionar el botón"},
        {"tr", "Eylemler - Düğmeye basılmadan önce veya sonra yürüt"},
        {"vi", "Hành động - Thực thi trước hoặc sau khi nhấn nút"}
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
    ''' Check-box captions for the four timing options; the Group tables further down hold the same
    ''' texts but are separate objects, so editing one leaves its matching group caption unchanged.
    ''' </summary>
    Private Shared ReadOnly CheckStartPeredPoisk As New Dictionary(Of String, String) From {
        {"ru", "Перед Поиском"},
        {"en", "Before Search"},
        {"zh-tw", "搜尋前"},
        {"cs", "Před vyhledáváním"},
        {"de", "Vor der Suche"},
        {"fr", "Avant la recherche"},
        {"it", "Prima della ricerca"},
        {"hi", "खोज से पहले"},
        {"pl", "Przed wyszukiwaniem"},
        {"sr", "Pre pretrage"},
        {"es", "Antes de la búsqueda"},
        {"tr", "Aramadan Önce"},
        {"vi", "Trước khi tìm kiếm"}
    }

    Private Shared ReadOnly CheckStartPoslePoisk As New Dictionary(Of String, String) From {
        {"ru", "После Поиска"},
        {"en", "After Search"},
        {"zh-tw", "搜尋後"},
        {"cs", "Po vyhledávání"},
        {"de", "Nach der Suche"},
        {"fr", "Après la recherche"},
        {"it", "Dopo la ricerca"},
        {"hi", "खोज के बाद"},
        {"pl", "Po wyszukiwaniu"},
        {"sr", "Nakon pretrage"},
        {"es", "Después de la búsqueda"},
        {"tr", "Aramadan Sonra"},
        {"vi", "Sau khi tìm kiếm"}
    }

    Private Shared ReadOnly CheckStartPeredPrint As New Dictionary(Of String, String) From {
        {"ru", "Перед Печать/Публикация"},
        {"en", "Before Print/Publish"},
        {"zh-tw", "列印/發佈前"},
        {"cs", "Před tiskem/publikováním"},
        {"de", "Vor Druck/Veröffentlichung"},
        {"fr", "Avant impression/publication"},
        {"it", "Prima di stampa/pubblicazione"},
        {"hi", "प्रिंट/प्रकाशन से पहले"},
        {"pl", "Przed drukowaniem/publikowaniem"},
        {"sr", "Pre štampanja/objavljivanja"},
        {"es", "Antes de imprimir/publicar"},
        {"tr", "Yazdır/Yayınla Öncesi"},
        {"vi", "Trước khi in/xuất bản"}
    }

    Private Shared ReadOnly CheckStartPoslePrint As New Dictionary(Of String, String) From {
        {"ru", "После Печать/Публикация"},
        {"en", "After Print/Publish"},
        {"zh-tw", "列印/發佈後"},
        {"cs", "Po tisku/publikování"},
        {"de", "Nach Druck/Veröffentlichung"},
        {"fr", "Après impression/publication"},
        {"it", "Dopo stampa/pubblicazione"},
        {"hi", "प्रिंट/प्रकाशन के बाद"},
        {"pl", "Po drukowaniu/publikowaniu"},
        {"sr", "Nakon štampanja/objavljivanja"},
        {"es", "Después de imprimir/publicar"},
        {"tr", "Yazdır/Yayınla Sonrası"},
        {"vi", "Sau khi in/xuất bản"}
    }

    Private Shared ReadOnly GroupPeredPoisk As New Dictionary(Of String, String) From {
        {"ru", "Перед Поиском"},
        {"en", "Before Search"},
        {"zh-tw", "搜尋前"},
        {"cs", "Před vyhledáváním"},
        {"de", "Vor der Suche"},
        {"fr", "Avant la recherche"},
        {"it", "Prima della ricerca"},
        {"hi", "खोज से पहले"},
        {"pl", "Przed wyszukiwaniem"},
        {"sr", "Pre pretrage"},
        {"es", "Antes de la búsqueda"},
        {"tr", "Aramadan Önce"},
        {"vi", "Trước khi tìm kiếm"}
    }

    Private Shared ReadOnly GroupPoslePoisk As New Dictionary(Of String, String) From {
        {"ru", "После Поиска"},
        {"en", "After Search"},
        {"zh-tw", "搜尋後"},
        {"cs", "Po vyhledávání"},
        {"de", "Nach der Suche"},
        {"fr", "Après la recherche"},
        {"it", "Dopo la ricerca"},
        {"hi", "खोज के बाद"},
        {"pl", "Po wyszukiwaniu"},
        {"sr", "Nakon pretrage"},
        {"es", "Después de la búsqueda"},
        {"tr", "Aramadan Sonra"},
        {"vi", "Sau khi tìm kiếm"}
    }

    Private Shared ReadOnly GroupPeredPrint As New Dictionary(Of String, String) From {
        {"ru", "Перед Печать/Публикация"},
        {"en", "Before Print/Publish"},
        {"zh-tw", "列印/發佈前"},
        {"cs", "Před tiskem/publikováním"},
        {"de", "Vor Druck/Veröffentlichung"},
        {"fr", "Avant impression/publication"},
        {"it", "Prima di stampa/pubblicazione"},
        {"hi", "प्रिंट/प्रकाशन से पहले"},
        {"pl", "Przed drukowaniem/publikowaniem"},
        {"sr", "Pre štampanja/objavljivanja"},
        {"es", "Antes de imprimir/publicar"},
        {"tr", "Yazdır/Yayınla Öncesi"},
        {"vi", "Trước khi in/xuất bản"}
    }

    Private Shared ReadOnly GroupPoslePrint As New Dictionary(Of String, String) From {
        {"ru", "После Печать/Публикация"},
        {"en", "After Print/Publish"},
        {"zh-tw", "列印/發佈後"},
        {"cs", "Po tisku/publikování"},
        {"de", "Nach Druck/Veröffentlichung"},
        {"fr", "Après impression/publication"},
        {"it", "Dopo stampa/pubblicazione"},
        {"hi", "प्रिंट/प्रकाशन के बाद"},
        {"pl", "Po drukowaniu/publikowaniu"},
        {"sr", "Nakon štampanja/objavljivanja"},
        {"es", "Después de imprimir/publicar"},
        {"tr", "Yazdır/Yayınla Sonrası"},
        {"vi", "Sau khi in/xuất bản"}
    }

    ''' <summary>
    ''' Sets the caption of the form and its ten controls for LangCode; each assignment is an
    ''' independent lookup, so the order of these lines does not matter.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempDeystvie, LangCode As String)
        ' A failing statement, such as a control reference that is Nothing, is skipped and the
        ' remaining captions are still applied; no error reaches the caller.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercasing lets "EN" or "zh-TW" match the keys; a regional code such as "de-DE" becomes
        ' "de-de", matches nothing and gets the Russian text. If LangCode is Nothing this call
        ' fails, lc stays Nothing, and every lookup below falls back to Russian.
        Dim lc = LangCode.ToLowerInvariant()
        ActiveForm.Text = GetTranslation(FormTitle, lc)

        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lc)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lc)
        ActiveForm.Check_StartPeredPoisk.Text = GetTranslation(CheckStartPeredPoisk, lc)
        ActiveForm.Check_StartPoslePoisk.Text = GetTranslation(CheckStartPoslePoisk, lc)
        ActiveForm.Check_StartPeredPrint.Text = GetTranslation(CheckStartPeredPrint, lc)
        ActiveForm.Check_StartPoslePrint.Text = GetTranslation(CheckStartPoslePrint, lc)

        ' Group box captions come from their own tables, independent of the check-box texts set
        ' above.
        ActiveForm.Group_PeredPoisk.Text = GetTranslation(GroupPeredPoisk, lc)
        ActiveForm.Group_PoslePoisk.Text = GetTranslation(GroupPoslePoisk, lc)
        ActiveForm.Group_PeredPrint.Text = GetTranslation(GroupPeredPrint, lc)
        ActiveForm.Group_PoslePrint.Text = GetTranslation(GroupPoslePrint, lc)
    End Sub

    ''' <summary>
    ''' Resolves one caption by trying LangCode, then "ru", then the first value the dictionary
    ''' enumerates, then an empty string.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' A failing ContainsKey, as with a Nothing key, moves on to the next fallback instead of
        ' raising.
        On Error Resume Next
        ' A Nothing table yields an empty caption rather than an exception.
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback language; since every table above contains "ru", an unlisted
        ' code such as "ja" ends here.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only for a table that lacks a Russian entry; which value comes first follows the
        ' dictionary's enumeration order.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' An empty table produces an empty caption.
        Return String.Empty
    End Function

End Class
