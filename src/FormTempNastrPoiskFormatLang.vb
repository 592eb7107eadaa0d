''' <summary>
''' Supplies the translated captions for the format (frame) search settings form. Each localizable
''' control has its own shared table mapping a lowercase language code to text, and every table
''' holds the same thirteen codes. ApplyLanguage lowercases the requested code once, looks up each
''' table through GetTranslation and writes the result into the matching control of the form it is
''' given. GetTranslation tries the exact code, then the Russian entry, then the first entry, then
''' an empty string, so an unknown code still produces readable text.
''' </summary>
Public Class FormTempNastrPoiskFormatLang
    ''' <summary>
    ''' Window caption. Its entries are identical to TxtName's, so the title bar and the heading
    ''' label always show the same words. Keys are lowercase because ApplyLanguage lowercases the
    ''' code before any lookup.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов (рамок)"},
        {"en", "Search formats (frames)"},
        {"zh-tw", "搜尋格式（框架）"},
        {"cs", "Hledání formátů (rámečků)"},
        {"de", "Formate suchen (Rahmen)"},
        {"fr", "Rechercher des formats (cadres)"},
        {"it", "Cerca formati (cornici)"},
        {"hi", "प्रारूप खोजें (फ्रेम)"},
        {"pl", "Szukaj formatów (ramek)"},
        {"sr", "Pretraga formata (okvira)"},
        {"es", "Buscar formatos (marcos)"},
        {"tr", "Formatları ara (çerçeveler)"},
        {"vi", "Tìm kiếm định dạng (khung)"}
    }
    ''' <summary>
    ''' Heading text written into TXT_Name; kept as a separate table so the heading can change
    ''' without touching the window caption.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск форматов (рамок)"},
        {"en", "Search formats (frames)"},
        {"zh-tw", "搜尋格式（框架）"},
        {"cs", "Hledání formátů (rámečků)"},
        {"de", "Formate suchen (Rahmen)"},
        {"fr", "Rechercher des formats (cadres)"},
        {"it", "Cerca formati (cornici)"},
        {"hi", "प्रारूप खोजें (फ्रेम)"},
        {"pl", "Szukaj formatów (ramek)"},
        {"sr", "Pretraga formata (okvira)"},
        {"es", "Buscar formatos (marcos)"},
        {"tr", "Formatları ara (çerçeveler)"},
        {"vi", "Tìm kiếm định dạng (khung)"}
    }
    ''' <summary>
    ''' Caption for TXT_Profil, which marks the settings as applying per profile.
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
    ''' Caption for Button_Default; only the button's text is set here.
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
    ''' Caption for Button_Save; only the button's text is set here.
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
    ''' Caption for the group box that holds the extra scale check options, the explanatory texts
    ''' and the radius and offset labels.
    ''' </summary>
    Private Shared ReadOnly GroupProverkaMashtab As New Dictionary(Of String, String) From {
        {"ru", "Дополнительная проверка нескольких масштабов"},
        {"en", "Additional check of multiple scales"},
        {"zh-tw", "多個比例的額外檢查"},
        {"cs", "Dodatečná kontrola více měřítek"},
        {"de", "Zusätzliche Prüfung mehrerer Maßstäbe"},
        {"fr", "Vérification supplémentaire de plusieurs échelles"},
        {"it", "Verifica aggiuntiva di più scale"},
        {"hi", "कई स्केलों की अतिरिक्त जाँच"},
        {"pl", "Dodatkowe sprawdzenie wielu skal"},
        {"sr", "Dodatna provera više razmera"},
        {"es", "Verificación adicional de múltiples escalas"},
        {"tr", "Birden fazla ölçeğin ek kontrolü"},
        {"vi", "Kiểm tra bổ sung nhiều tỷ lệ"}
    }
    ''' <summary>
    ''' Checkbox caption for running the extra check when a single scale is given; the text itself
    ''' marks this choice as not recommended.
    ''' </summary>
    Private Shared ReadOnly CheckProverkaOdinMashtab As New Dictionary(Of String, String) From {
        {"ru", "Выполнить Если указан Только один масштаб ( не рекомендуется )"},
        {"en", "Execute if only one scale is specified (not recommended)"},
        {"zh-tw", "如果僅指定一個比例則執行（不建議）"},
        {"cs", "Provést, pokud je zadáno pouze jedno měřítko (nedoporučuje se)"},
        {"de", "Ausführen, wenn nur ein Maßstab angegeben ist (nicht empfohlen)"},
        {"fr", "Exécuter si une seule échelle est spécifiée (déconseillé)"},
        {"it", "Esegui se è specificata una sola scala (non consigliato)"},
        {"hi", "यदि केवल एक स्केल निर्दिष्ट है तो निष्पादित करें (अनुशंसित नहीं)"},
        {"pl", "Wykonaj, jeśli określono tylko jedną skalę (niezalecane)"},
        {"sr", "Izvrši ako je navedena samo jedna razmera (nije preporučljivo)"},
        {"es", "Ejecutar si solo se especifica una escala (no recomendado)"},
        {"tr", "Yalnızca bir ölçek belirtilmişse yürüt (önerilmez)"},
        {"vi", "Thực thi nếu chỉ có một tỷ lệ được chỉ định (không khuyến nghị)"}
    }
    ''' <summary>
    ''' Checkbox caption for running the extra check when several scales are given; the text marks
    ''' this choice as recommended.
    ''' </summary>
    Private Shared ReadOnly CheckProverkaMnogoMashtab As New Dictionary(Of String, String) From {
        {"ru", "Выполнить Если указано несколько масштабов ( рекомендуется )"},
        {"en", "Execute if multiple scales are specified (recommended)"},
        {"zh-tw", "如果指定多個比例則執行（建議）"},
        {"cs", "Provést, pokud je zadáno více měřítek (doporučuje se)"},
        {"de", "Ausführen, wenn mehrere Maßstäbe angegeben sind (empfohlen)"},
        {"fr", "Exécuter si plusieurs échelles sont spécifiées (recommandé)"},
        {"it", "Esegui se sono specificate più scale (consigliato)"},
        {"hi", "यदि कई स्केल निर्दिष्ट हैं तो निष्पादित करें (अनुशंसित)"},
        {"pl", "Wykonaj, jeśli określono wiele skal (zalecane)"},
        {"sr", "Izvrši ako je navedeno više razmera (preporučljivo)"},
        {"es", "Ejecutar si se especifican múltiples escalas (recomendado)"},
        {"tr", "Birden fazla ölçek belirtilmişse yürüt (önerilir)"},
        {"vi", "Thực thi nếu nhiều tỷ lệ được chỉ định (khuyến nghị)"}
    }
    ''' <summary>
    ''' First explanatory line: with several scales, one format may be counted in more than one of
    ''' them.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabText1 As New Dictionary(Of String, String) From {
        {"ru", "Если указано несколько масштабов, то формат может быть учтён в нескольких масштабах."},
        {"en", "If multiple scales are specified, the format may be accounted for in multiple scales."},
        {"zh-tw", "如果指定了多個比例，則格式可能會在多個比例中考慮。"},
        {"cs", "Pokud je zadáno více měřítek, formát může být zohledněn ve více měřítkách."},
        {"de", "Wenn mehrere Maßstäbe angegeben sind, kann das Format in mehreren Maßstäben berücksichtigt werden."},
        {"fr", "Si plusieurs échelles sont spécifiées, le format peut être pris en compte dans plusieurs échelles."},
        {"it", "Se vengono specificate più scale, il formato può essere considerato in più scale."},
        {"hi", "यदि कई स्केल निर्दिष्ट हैं, तो प्रारूप को कई स्केलों में शामिल किया जा सकता है।"},
        {"pl", "Jeśli określono wiele skal, format może być uwzględniony w wielu skalach."},
        {"sr", "Ako je navedeno više razmera, format može biti uzet u obzir u više razmera."},
        {"es", "Si se especifican múltiples escalas, el formato puede tenerse en cuenta en múltiples escalas."},
        {"tr", "Birden fazla ölçek belirtilmişse, format birden fazla ölçekte dikkate alınabilir."},
        {"vi", "Nếu nhiều tỷ lệ được chỉ định, định dạng có thể được tính trong nhiều tỷ lệ."}
    }
    ''' <summary>
    ''' Second explanatory line: the chosen scale is checked by looking for an inner line at the set
    ''' distance.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabText2 As New Dictionary(Of String, String) From {
        {"ru", "Проверка выбора масштаба производится по наличию внутренней линии на указанном расстоянии."},
        {"en", "Scale selection check is performed by the presence of an internal line at the specified distance."},
        {"zh-tw", "比例選擇檢查是透過在指定距離處是否存在內部線條來執行的。"},
        {"cs", "Kontrola výběru měřítka se provádí podle přítomnosti vnitřní čáry v uvedené vzdálenosti."},
        {"de", "Die Maßstabsauswahlprüfung erfolgt anhand des Vorhandenseins einer inneren Linie im angegebenen Abstand."},
        {"fr", "La vérification du choix de l'échelle est effectuée par la présence d'une ligne interne à la distance spécifiée."},
        {"it", "Il controllo della selezione della scala viene eseguito dalla presenza di una linea interna alla distanza specificata."},
        {"hi", "स्केल चयन जाँच निर्दिष्ट दूरी पर आंतरिक रेखा की उपस्थिति द्वारा की जाती है।"},
        {"pl", "Sprawdzenie wyboru skali odbywa się na podstawie obecności linii wewnętrznej w określonej odległości."},
        {"sr", "Provera izbora razmere se vrši na osnovu prisustva unutrašnje linije na navedenoj udaljenosti."},
        {"es", "La verificación de selección de escala se realiza por la presencia de una línea interna a la distancia especificada."},
        {"tr", "Ölçek seçim kontrolü, belirtilen mesafede bir iç çizginin varlığı ile yapılır."},
        {"vi", "Kiểm tra lựa chọn tỷ lệ được thực hiện bằng sự hiện diện của đường bên trong ở khoảng cách được chỉ định."}
    }
    ''' <summary>
    ''' Third explanatory line: the check runs only in the active layout tab.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabText3 As New Dictionary(Of String, String) From {
        {"ru", "Проверка производится только в активной вкладке (Layout) !!!"},
        {"en", "The check is performed only in the active tab (Layout) !!!"},
        {"zh-tw", "檢查僅在活動頁籤（配置）中執行 !!!"},
        {"cs", "Kontrola se provádí pouze v aktivní kartě (Rozvržení) !!!"},
        {"de", "Die Prüfung wird nur in der aktiven Registerkarte (Layout) durchgeführt !!!"},
        {"fr", "La vérification est effectuée uniquement dans l'onglet actif (Présentation) !!!"},
        {"it", "Il controllo viene eseguito solo nella scheda attiva (Layout) !!!"},
        {"hi", "जाँच केवल सक्रिय टैब (लेआउट) में की जाती है !!!"},
        {"pl", "Kontrola jest wykonywana tylko w aktywnej karcie (Układ) !!!"},
        {"sr", "Provera se vrši samo u aktivnoj kartici (Raspored) !!!"},
        {"es", "La verificación se realiza solo en la pestaña activa (Presentación) !!!"},
        {"tr", "Kontrol yalnızca aktif sekmede (Düzen) gerçekleştirilir !!!"},
        {"vi", "Kiểm tra chỉ được thực hiện trong tab hoạt động (Bố cục) !!!"}
    }
    ''' <summary>
    ''' Label for the radius input of the inner line check.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabRadius As New Dictionary(Of String, String) From {
        {"ru", "Радиус"},
        {"en", "Radius"},
        {"zh-tw", "半徑"},
        {"cs", "Poloměr"},
        {"de", "Radius"},
        {"fr", "Rayon"},
        {"it", "Raggio"},
        {"hi", "त्रिज्या"},
        {"pl", "Promień"},
        {"sr", "Radijus"},
        {"es", "Radio"},
        {"tr", "Yarıçap"},
        {"vi", "Bán kính"}
    }
    ''' <summary>
    ''' Label for the X offset input.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabX As New Dictionary(Of String, String) From {
        {"ru", "Отступ X"},
        {"en", "Indent X"},
        {"zh-tw", "縮進 X"},
        {"cs", "Odsazení X"},
        {"de", "Einzug X"},
        {"fr", "Retrait X"},
        {"it", "Rientro X"},
        {"hi", "इंडेंट X"},
        {"pl", "Wcięcie X"},
        {"sr", "Uvlačenje X"},
        {"es", "Sangría X"},
        {"tr", "Girinti X"},
        {"vi", "Thụt lề X"}
    }
    ''' <summary>
    ''' Label for the Y offset input.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabY As New Dictionary(Of String, String) From {
        {"ru", "Отступ Y"},
        {"en", "Indent Y"},
        {"zh-tw", "縮進 Y"},
        {"cs", "Odsazení Y"},
        {"de", "Einzug Y"},
        {"fr", "Retrait Y"},
        {"it", "Rientro Y"},
        {"hi", "इंडेंट Y"},
        {"pl", "Wcięcie Y"},
        {"sr", "Uvlačenje Y"},
        {"es", "Sangría Y"},
        {"tr", "Girinti Y"},
        {"vi", "Thụt lề Y"}
    }
    ''' <summary>
    ''' Origin label. Every language maps to the same "0,0", so switching languages never changes
    ''' it, yet it still goes through the same lookup as the other captions.
    ''' </summary>
    Private Shared ReadOnly TxtProverkaMashtabCoord0 As New Dictionary(Of String, String) From {
        {"ru", "0,0"},
        {"en", "0,0"},
        {"zh-tw", "0,0"},
        {"cs", "0,0"},
        {"de", "0,0"},
        {"fr", "0,0"},
        {"it", "0,0"},
        {"hi", "0,0"},
        {"pl", "0,0"},
        {"sr", "0,0"},
        {"es", "0,0"},
        {"tr", "0,0"},
        {"vi", "0,0"}
    }
    ''' <summary>
    ''' Relabels every localizable control on the given settings form in one pass; a null form
    ''' returns at once and changes nothing. The tables are keyed in lowercase and the dictionaries
    ''' compare keys case-sensitively, so the code is lowercased first: "ZH-TW" becomes "zh-tw" and
    ''' hits the traditional Chinese entry, while "en-US" becomes "en-us", matches no key and falls
    ''' back to the Russian text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrPoiskFormat, LangCode As String)
        ' With errors resumed, a failure on one assignment is skipped and the following controls
        ' are still relabeled; the caller receives no error.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' Computed once and reused for all fifteen lookups below.
        Dim vLangCode = LangCode.ToLowerInvariant()
        ' Each call overwrites all fifteen captions, so calling again with another code leaves no
        ' text from the previous language behind.
        ActiveForm.Text = GetTranslation(FormTitle, vLangCode)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, vLangCode)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, vLangCode)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, vLangCode)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, vLangCode)
        ' Group box caption first, then the two checkbox captions that sit inside it.
        ActiveForm.Group_ProverkaMashtab.Text = GetTranslation(GroupProverkaMashtab, vLangCode)
        ActiveForm.Check_ProverkaOdinMashtab.Text = GetTranslation(CheckProverkaOdinMashtab, vLangCode)
        ActiveForm.Check_ProverkaMnogoMashtab.Text = GetTranslation(CheckProverkaMnogoMashtab, vLangCode)
        ' The three explanatory texts go into separate labels, in the same order as their tables.
        ActiveForm.TXT_ProverkaMashtabText1.Text = GetTranslation(TxtProverkaMashtabText1, vLangCode)
        ActiveForm.TXT_ProverkaMashtabText2.Text = GetTranslation(TxtProverkaMashtabText2, vLangCode)
        ActiveForm.TXT_ProverkaMashtabText3.Text = GetTranslation(TxtProverkaMashtabText3, vLangCode)
        ' Labels for the radius and X/Y offset inputs whose initial values are held as strings in
        ' ParFormNastrPoiskFormat.
        ActiveForm.TXT_ProverkaMashtabRadius.Text = GetTranslation(TxtProverkaMashtabRadius, vLangCode)
        ActiveForm.TXT_ProverkaMashtabX.Text = GetTranslation(TxtProverkaMashtabX, vLangCode)
        ActiveForm.TXT_ProverkaMashtabY.Text = GetTranslation(TxtProverkaMashtabY, vLangCode)
        ' Assigned like the others even though every table entry is "0,0".
        ActiveForm.TXT_ProverkaMashtabCoord0.Text = GetTranslation(TxtProverkaMashtabCoord0, vLangCode)
    End Sub
    ''' <summary>
    ''' Resolves one caption through a fixed fallback chain: exact code, then "ru", then the first
    ''' value the dictionary enumerates, then an empty string. Every table here holds all thirteen
    ''' codes, so the later steps only matter for a code outside that set; "ja", for example,
    ''' returns the Russian text.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A null table yields an empty string instead of an exception.
        If Dictionary Is Nothing Then
            Return String.Empty
        End If
        ' ContainsKey is checked before the indexer, so a missing code never raises
        ' KeyNotFoundException.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If
        ' Russian is the fixed fallback for any unmatched code, ahead of English.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If
        ' Reached only for a table without a "ru" key; it takes whichever value enumerates first
        ' rather than failing.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If
        ' An empty table returns an empty string, so the control's text is cleared rather than
        ' left as it was.
        Return String.Empty
    End Function
End Class
