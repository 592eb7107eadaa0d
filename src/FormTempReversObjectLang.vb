'Языковые переменные формы FormTempReversObject
''' <summary>
''' Captions for FormTempReversObject in thirteen languages, keyed by lowercase codes such as "ru",
''' "en" and "zh-tw". Each table is looked up separately, so a language added to only some tables
''' shows that language on those controls and Russian on the rest. A new control needs its own table
''' here and its own assignment in ApplyLanguage.
''' </summary>
Public Class FormTempReversObjectLang
    
    'Заголовок формы
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Реверс-Объект"},                                                ' Русский
        {"en", "Revers-Object"},                                                ' English
        {"zh-tw", "Revers-Object"},                                             ' Традиционный китайский (中文(繁體))
        {"cs", "Revers-Object"},                                                ' Чешский
        {"de", "Revers-Objekt"},                                                ' Немецкий (Deutsch)
        {"fr", "Revers-Object"},                                                ' Французский (Français)
        {"it", "Revers-Object"},                                                ' Итальянский (Italiano)
        {"hi", "रिवर्स-ऑब्जेक्ट"},                                             ' Хинди (हिन्दी)
        {"pl", "Revers-Object"},                                                ' Польский (Polski)
        {"sr", "Revers-Object"},                                                ' Сербский
        {"es", "Revers-Object"},                                                ' Испанский (Español)
        {"tr", "Revers-Object"},                                                ' Турецкий
        {"vi", "Revers-Object"}                                                 ' Вьетнамский
    }
    
    'Кнопка Button_AddReversObject - Выбрать и добавить метку
    Private Shared ReadOnly ButtonAddReversObject As New Dictionary(Of String, String) From {
        {"ru", "Выбрать и добавить метку"},                                    ' Русский
        {"en", "Select and add mark"},                                         ' English
        {"zh-tw", "選擇並新增標記"},                                             ' Традиционный китайский (中文(繁體))
        {"cs", "Vybrat a přidat značku"},                                      ' Чешский
        {"de", "Markierung auswählen und hinzufügen"},                         ' Немецкий (Deutsch)
        {"fr", "Sélectionner et ajouter un repère"},                           ' Французский (Français)
        {"it", "Seleziona e aggiungi marcatore"},                              ' Итальянский (Italiano)
        {"hi", "चुनें और निशान जोड़ें"},                                        ' Хинди (हिन्दी)
        {"pl", "Wybierz i dodaj znacznik"},                                    ' Польский (Polski)
        {"sr", "Izaberi i dodaj oznaku"},                                      ' Сербский
        {"es", "Seleccionar y agregar marca"},                                 ' Испанский (Español)
        {"tr", "Seç ve işaret ekle"},                                          ' Турецкий
        {"vi", "Chọn và thêm đánh dấu"}                                        ' Вьетнамский
    }

    'Кнопка Button_RemoveReversObject - Выбрать и удалить метку
    Private Shared ReadOnly ButtonRemoveReversObject As New Dictionary(Of String, String) From {
        {"ru", "Выбрать и удалить метку"},                                    ' Русский
        {"en", "Select and remove mark"},                                     ' English
        {"zh-tw", "選擇並移除標記"},                                            ' Традиционный китайский (中文(繁體))
        {"cs", "Vybrat a odstranit značku"},                                  ' Чешский
        {"de", "Markierung auswählen und entfernen"},                         ' Немецкий (Deutsch)
        {"fr", "Sélectionner et supprimer un repère"},                        ' Французский (Français)
        {"it", "Seleziona e rimuovi marcatore"},                              ' Итальянский (Italiano)
        {"hi", "चुनें और निशान हटाएँ"},                                       ' Хинди (हिन्दी)
        {"pl", "Wybierz i usuń znacznik"},                                    ' Польский (Polski)
        {"sr", "Izaberi i ukloni oznaku"},                                    ' Сербский
        {"es", "Seleccionar y eliminar marca"},                               ' Испанский (Español)
        {"tr", "Seç ve işareti kaldır"},                                      ' Турецкий
        {"vi", "Chọn và xóa đánh dấu"}                                        ' Вьетнамский
    }

    'Кнопка Button_ViewReversObject - Выделить все Реверс-объекты
    Private Shared ReadOnly ButtonViewReversObject As New Dictionary(Of String, String) From {
        {"ru", "Выделить все Реверс Объекты"},                                 ' Русский
        {"en", "Highlight all Revers Objects"},                               ' English
        {"zh-tw", "突出顯示所有 Revers 物件"},                                    ' Традиционный китайский (中文(繁體))
        {"cs", "Zvýraznit všechny Revers objekty"},                           ' Чешский
        {"de", "Alle Revers-Objekte hervorheben"},                            ' Немецкий (Deutsch)
        {"fr", "Surligner tous les objets Revers"},                           ' Французский (Français)
        {"it", "Evidenzia tutti gli oggetti Revers"},                         ' Итальянский (Italiano)
        {"hi", "सभी रिवर्स ऑब्जेक्ट हाइलाइट करें"},                           ' Хинди (हिन्दी)
        {"pl", "Podświetl wszystkie obiekty Revers"},                        ' Польский (Polski)
        {"sr", "Istakni sve Revers objekte"},                                 ' Сербский
        {"es", "Resaltar todos los objetos Revers"},                          ' Испанский (Español)
        {"tr", "Tüm Revers Nesnelerini vurgula"},                             ' Турецкий
        {"vi", "Đánh dấu tất cả đối tượng Revers"}                            ' Вьетнамский
    }

    'Кнопка Button_AddTableReversObject - Добавить метку всем из таблицы
    Private Shared ReadOnly ButtonAddTableReversObject As New Dictionary(Of String, String) From {
        {"ru", "Добавить метку всем из таблицы"},                              ' Русский
        {"en", "Add mark to all from table"},                                 ' English
        {"zh-tw", "從表格為所有人新增標記"},                                      ' Традиционный китайский (中文(繁體))
        {"cs", "Přidat značku všem z tabulky"},                               ' Чешский
        {"de", "Markierung für alle aus der Tabelle hinzufügen"},            ' Немецкий (Deutsch)
        {"fr", "Ajouter un repère à tous depuis le tableau"},                 ' Французский (Français)
        {"it", "Aggiungi marcatore a tutti dalla tabella"},                   ' Итальянский (Italiano)
        {"hi", "तालिका से सभी को निशान जोड़ें"},                              ' Хинди (हिन्दी)
        {"pl", "Dodaj znacznik wszystkim z tabeli"},                         ' Польский (Polski)
        {"sr", "Dodaj oznaku svima iz tabele"},                               ' Сербский
        {"es", "Agregar marca a todos desde la tabla"},                       ' Испанский (Español)
        {"tr", "Tablodan herkese işaret ekle"},                               ' Турецкий
        {"vi", "Thêm đánh dấu cho tất cả từ bảng"}                            ' Вьетнамский
    }

    'Кнопка Button_Default - По умолчанию
    Private Shared ReadOnly ButtonDefault As New Dictionary(Of String, String) From {
        {"ru", "По умолчанию"},                                                ' Русский
        {"en", "Default"},                                                    ' English
        {"zh-tw", "預設"},                                                     ' Традиционный китайский (中文(繁體))
        {"cs", "Výchozí"},                                                    ' Чешский
        {"de", "Standard"},                                                   ' Немецкий (Deutsch)
        {"fr", "Par défaut"},                                                 ' Французский (Français)
        {"it", "Predefinito"},                                                ' Итальянский (Italiano)
        {"hi", "डिफ़ॉल्ट"},                                                   ' Хинди (हिन्दी)
        {"pl", "Domyślny"},                                                  ' Польский (Polski)
        {"sr", "Podrazumevano"},                                              ' Сербский
        {"es", "Predeterminado"},                                             ' Испанский (Español)
        {"tr", "Varsayılan"},                                                 ' Турецкий
        {"vi", "Mặc định"}                                                    ' Вьетнамский
    }

    'Кнопка Button_Save - Сохранить
    Private Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
        {"ru", "Сохранить"},                                                  ' Русский
        {"en", "Save"},                                                       ' English
        {"zh-tw", "儲存"},                                                      ' Традиционный китайский (中文(繁體))
        {"cs", "Uložit"},                                                     ' Чешский
        {"de", "Speichern"},                                                  ' Немецкий (Deutsch)
        {"fr", "Enregistrer"},                                                ' Французский (Français)
        {"it", "Salva"},                                                      ' Итальянский (Italiano)
        {"hi", "सहेजें"},                                                      ' Хинди (हिन्दी)
        {"pl", "Zapisz"},                                                    ' Польский (Polski)
        {"sr", "Sačuvaj"},                                                    ' Сербский
        {"es", "Guardar"},                                                    ' Испанский (Español)
        {"tr", "Kaydet"},                                                     ' Турецкий
        {"vi", "Lưu"}                                                         ' Вьетнамский
    }

    'Чек Check_AutoAddTableReversObject - Автоматически - После поиска - Добавить метку всем из таблицы
    Private Shared ReadOnly CheckAutoAddTableReversObject As New Dictionary(Of String, String) From {
        {"ru", "Автоматически - После поиска - Добавить метку всем из таблицы"}, ' Русский
        {"en", "Automatically - After search - Add mark to all from table"},  ' English
        {"zh-tw", "自動 - 搜尋後 - 從表格為所有人新增標記"},                      ' Традиционный китайский (中文(繁體))
        {"cs", "Automaticky - Po vyhledání - Přidat značku všem z tabulky"},   ' Чешский
        {"de", "Automatisch - Nach der Suche - Markierung für alle aus der Tabelle hinzufügen"}, ' Немецкий (Deutsch)
        {"fr", "Automatiquement - Après la recherche - Ajouter un repère à tous depuis le tableau"}, ' Французский (Français)
        {"it", "Automaticamente - Dopo la ricerca - Aggiungi marcatore a tutti dalla tabella"}, ' Итальянский (Italiano)
        {"hi", "स्वचालित रूप से - खोज के बाद - तालिका से सभी को निशान जोड़ें"}, ' Хинди (हिन्दी)
        {"pl", "Automatycznie - Po wyszukaniu - Dodaj znacznik wszystkim z tabeli"}, ' Польский (Polski)
        {"sr", "Automatski - Nakon pretrage - Dodaj oznaku svima iz tabele"},   ' Сербский
        {"es", "Automáticamente - Después de la búsqueda - Agregar marca a todos desde la tabla"}, ' Испанский (Español)
        {"tr", "Otomatik olarak - Aramadan sonra - Tablodan herkese işaret ekle"}, ' Турецкий
        {"vi", "Tự động - Sau khi tìm kiếm - Thêm đánh dấu cho tất cả từ bảng"} ' Вьетнамский
    }

    'Чек Check_SaveFileReversObject - Сохранить файлы после добавления меток
    Private Shared ReadOnly CheckSaveFileReversObject As New Dictionary(Of String, String) From {
        {"ru", "Сохранить файлы после добавления меток"},                     ' Русский
        {"en", "Save files after adding marks"},                              ' English
        {"zh-tw", "新增標記後儲存檔案"},                                         ' Традиционный китайский (中文(繁體))
        {"cs", "Uložit soubory po přidání značek"},                           ' Чешский
        {"de", "Dateien nach dem Hinzufügen von Markierungen speichern"},    ' Немецкий (Deutsch)
        {"fr", "Enregistrer les fichiers après l'ajout des repères"},         ' Французский (Français)
        {"it", "Salva i file dopo l'aggiunta dei marcatori"},                 ' Итальянский (Italiano)
        {"hi", "निशान जोड़ने के बाद फ़ाइलें सहेजें"},                        ' Хинди (हिन्दी)
        {"pl", "Zapisz pliki po dodaniu znaczników"},                        ' Польский (Polski)
        {"sr", "Sačuvaj datoteke nakon dodavanja oznaka"},                   ' Сербский
        {"es", "Guardar archivos después de agregar marcas"},                 ' Испанский (Español)
        {"tr", "İşaretler eklendikten sonra dosyaları kaydet"},              ' Турецкий
        {"vi", "Lưu tệp sau khi thêm đánh dấu"}                               ' Вьетнамский
    }
    
    'Метод применения языка
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempReversObject, LangCode As String)
        ' Errors are swallowed here, so a null LangCode or a missing control never raises an
        ' exception to the caller. A failing statement is skipped and the lines after it still
        ' run, which leaves the other captions set.
        On Error Resume Next
        ' Without a form there is nothing to label, so the method returns without touching any
        ' table.
        If ActiveForm Is Nothing Then Exit Sub
        ' Dictionary keys are compared case-sensitively by default and every key here is
        ' lowercase, so "ZH-TW" or "De" must be lowered to match. Only exact codes match: "en-US"
        ' is not a key and gets the Russian text, not the English.
        Dim lang As String = LangCode.ToLowerInvariant()
        
        ' Each assignment is independent of the others, so their order does not matter. A code
        ' with no entry gets the fallback text on every control alike.
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.Button_AddReversObject.Text = GetTranslation(ButtonAddReversObject, lang)
        ActiveForm.Button_RemoveReversObject.Text = GetTranslation(ButtonRemoveReversObject, lang)
        ActiveForm.Button_ViewReversObject.Text = GetTranslation(ButtonViewReversObject, lang)
        ActiveForm.Button_AddTableReversObject.Text = GetTranslation(ButtonAddTableReversObject, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ActiveForm.Check_AutoAddTableReversObject.Text = GetTranslation(CheckAutoAddTableReversObject, lang)
        ActiveForm.Check_SaveFileReversObject.Text = GetTranslation(CheckSaveFileReversObject, lang)
    End Sub
    
    'Метод получения перевода с fallback на русский
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' Any failure inside the lookup is skipped rather than raised, so ApplyLanguage keeps
        ' going with the next control.
        On Error Resume Next
        ' A missing table yields an empty caption instead of an exception, which clears that
        ' control's text.
        If Dictionary Is Nothing Then Return String.Empty
        
        ' Пробуем получить на нужном языке
        If Dictionary.ContainsKey(LangCode) Then
            ' An exact match on the already lowered code wins over every fallback.
            Return Dictionary(LangCode)
        End If
        
        ' Fallback на русский
        If Dictionary.ContainsKey("ru") Then
            ' Russian is the fallback for any code not in the table, including regional codes such
            ' as "ru-RU" or "pt". Every table shown here has a "ru" entry, so with these tables
            ' the lookup always ends here at the latest.
            Return Dictionary("ru")
        End If
        
        ' Если ничего не нашли, возвращаем первый доступный
        If Dictionary.Count > 0 Then
            ' This is reached only for a table without "ru". The Dictionary contract does not
            ' promise that enumeration returns entries in declaration order, so this is whichever
            ' value comes first, not necessarily the first one written. It relies on LINQ's
            ' First(), which would throw on an empty collection; the Count check above rules that
            ' out.
            Return Dictionary.Values.First()
        End If
        
        ' This is reached only for an empty table, so the control ends up with no text rather than
        ' a stale caption.
        Return String.Empty
    End Function
End Class
