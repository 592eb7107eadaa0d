''' <summary>
''' Supplies the captions for the license settings form in thirteen languages and writes them onto
''' that form's labels, group box, check boxes and buttons. Each caption has its own shared table
''' keyed by a lowercase language code. ApplyLanguage lowercases the requested code once and asks
''' GetTranslation for each control's entry. GetTranslation falls back from the exact code to the
''' Russian entry, then to any entry, then to an empty string, so an unknown code still yields
''' readable text. Adding a language means adding the same key to every table; otherwise the
''' controls with no entry for it show the Russian fallback.
''' </summary>
Public Class FormTempNastrLicenseLang

    ''' <summary>
    ''' Keys are compared exactly after ApplyLanguage lowercases the request, so every key in these
    ''' tables must be lowercase. A request of "zh-TW" becomes "zh-tw" and matches, while a key
    ''' written as "zh-TW" would never be found.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
            {"ru", "Лицензия"},
            {"en", "License"},
            {"zh-tw", "授權"},
            {"cs", "Licence"},
            {"de", "Lizenz"},
            {"fr", "Licence"},
            {"it", "Licenza"},
            {"hi", "लाइसेंस"},
            {"pl", "Licencja"},
            {"sr", "Licenca"},
            {"es", "Licencia"},
            {"tr", "Lisans"},
            {"vi", "Giấy phép"}
        }

    Private Shared ReadOnly TxtProfil As New Dictionary(Of String, String) From {
            {"ru", "Для всех Профилей"},
            {"en", "For all Profiles"},
            {"zh-tw", "所有設定檔"},
            {"cs", "Pro všechny profily"},
            {"de", "Für alle Profile"},
            {"fr", "Pour tous les profils"},
            {"it", "Per tutti i profili"},
            {"hi", "सभी प्रोफ़ाइलों के लिए"},
            {"pl", "Dla wszystkich profili"},
            {"sr", "Za sve profile"},
            {"es", "Para todos los perfiles"},
            {"tr", "Tüm Profiller için"},
            {"vi", "Cho tất cả Hồ sơ"}
        }

    Private Shared ReadOnly GroupParam As New Dictionary(Of String, String) From {
            {"ru", "Параметры"},
            {"en", "Parameters"},
            {"zh-tw", "參數"},
            {"cs", "Parametry"},
            {"de", "Parameter"},
            {"fr", "Paramètres"},
            {"it", "Parametri"},
            {"hi", "पैरामीटर"},
            {"pl", "Parametry"},
            {"sr", "Parametri"},
            {"es", "Parámetros"},
            {"tr", "Parametreler"},
            {"vi", "Thông số"}
        }

    ''' <summary>
    ''' Captions the remaining-days value and is distinct from TxtLifeTimeStr, which captions the
    ''' whole validity span; both end with the unit "days" after a comma.
    ''' </summary>
    Private Shared ReadOnly TxtEndDayStr As New Dictionary(Of String, String) From {
            {"ru", "Оставшееся время действия, дней"},
            {"en", "Remaining validity, days"},
            {"zh-tw", "剩餘有效期，天"},
            {"cs", "Zbývající doba platnosti, dní"},
            {"de", "Verbleibende Gültigkeit, Tage"},
            {"fr", "Validité restante, jours"},
            {"it", "Validità residua, giorni"},
            {"hi", "शेष वैधता, दिन"},
            {"pl", "Pozostały okres ważności, dni"},
            {"sr", "Preostalo važenje, dana"},
            {"es", "Validez restante, días"},
            {"tr", "Kalan geçerlilik, gün"},
            {"vi", "Thời hạn còn lại, ngày"}
        }

    Private Shared ReadOnly TxtSNStr As New Dictionary(Of String, String) From {
            {"ru", "Номер"},
            {"en", "Number"},
            {"zh-tw", "號碼"},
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

    Private Shared ReadOnly TxtEndDataStr As New Dictionary(Of String, String) From {
            {"ru", "Дата окончания лицензии"},
            {"en", "License expiration date"},
            {"zh-tw", "授權到期日期"},
            {"cs", "Datum vypršení licence"},
            {"de", "Lizenzablaufdatum"},
            {"fr", "Date d'expiration de la licence"},
            {"it", "Data di scadenza della licenza"},
            {"hi", "लाइसेंस समाप्ति तिथि"},
            {"pl", "Data wygaśnięcia licencji"},
            {"sr", "Datum isteka licence"},
            {"es", "Fecha de vencimiento de la licencia"},
            {"tr", "Lisans bitiş tarihi"},
            {"vi", "Ngày hết hạn giấy phép"}
        }

    Private Shared ReadOnly TxtLifeTimeStr As New Dictionary(Of String, String) From {
            {"ru", "Время действия лицензии, дней"},
            {"en", "License validity, days"},
            {"zh-tw", "授權有效期，天"},
            {"cs", "Platnost licence, dní"},
            {"de", "Lizenzgültigkeit, Tage"},
            {"fr", "Validité de la licence, jours"},
            {"it", "Validità della licenza, giorni"},
            {"hi", "लाइसेंस वैधता, दिन"},
            {"pl", "Ważność licencji, dni"},
            {"sr", "Važenje licence, dana"},
            {"es", "Validez de la licencia, días"},
            {"tr", "Lisans geçerliliği, gün"},
            {"vi", "Thời hạn giấy phép, ngày"}
        }

    Private Shared ReadOnly TxtStartDataStr As New Dictionary(Of String, String) From {
            {"ru", "Дата начала лицензии"},
            {"en", "License start date"},
            {"zh-tw", "授權開始日期"},
            {"cs", "Datum zahájení licence"},
            {"de", "Lizenzstartdatum"},
            {"fr", "Date de début de la licence"},
            {"it", "Data di inizio della licenza"},
            {"hi", "लाइसेंस प्रारंभ तिथि"},
            {"pl", "Data rozpoczęcia licencji"},
            {"sr", "Datum početka licence"},
            {"es", "Fecha de inicio de la licencia"},
            {"tr", "Lisans başlangıç tarihi"},
            {"vi", "Ngày bắt đầu giấy phép"}
        }

    ''' <summary>
    ''' The word Log stays untranslated in every language, so the caption matches the file-logging
    ''' option whatever the interface language.
    ''' </summary>
    Private Shared ReadOnly CheckCreateLog As New Dictionary(Of String, String) From {
            {"ru", "Сохранять Log файл в папке настроек программы"},
            {"en", "Save Log file in program settings folder"},
            {"zh-tw", "在程式設定資料夾中儲存Log檔案"},
            {"cs", "Ukládat Log soubor do složky nastavení programu"},
            {"de", "Log-Datei im Programmeinstellungsordner speichern"},
            {"fr", "Enregistrer le fichier Log dans le dossier des paramètres du programme"},
            {"it", "Salva file Log nella cartella delle impostazioni del programma"},
            {"hi", "प्रोग्राम सेटिंग्स फ़ोल्डर में Log फ़ाइल सहेजें"},
            {"pl", "Zapisz plik Log w folderze ustawień programu"},
            {"sr", "Sačuvaj Log datoteku u fascikli podešavanja programa"},
            {"es", "Guardar archivo Log en la carpeta de configuración del programa"},
            {"tr", "Log dosyasını program ayarları klasörüne kaydet"},
            {"vi", "Lưu tệp Log trong thư mục cài đặt chương trình"}
        }

    Private Shared ReadOnly CheckShowDayToForm As New Dictionary(Of String, String) From {
            {"ru", "Показать количество дней в главном окне"},
            {"en", "Show days count in main window"},
            {"zh-tw", "在主視窗中顯示天數"},
            {"cs", "Zobrazit počet dní v hlavním okně"},
            {"de", "Tage im Hauptfenster anzeigen"},
            {"fr", "Afficher le nombre de jours dans la fenêtre principale"},
            {"it", "Mostra conteggio giorni nella finestra principale"},
            {"hi", "मुख्य विंडो में दिनों की संख्या दिखाएं"},
            {"pl", "Pokaż liczbę dni w głównym oknie"},
            {"sr", "Prikaži broj dana u glavnom prozoru"},
            {"es", "Mostrar número de días en la ventana principal"},
            {"tr", "Ana pencerede gün sayısını göster"},
            {"vi", "Hiển thị số ngày trong cửa sổ chính"}
        }

    Private Shared ReadOnly ButtonShowKey As New Dictionary(Of String, String) From {
            {"ru", "Показать ключ"},
            {"en", "Show key"},
            {"zh-tw", "顯示金鑰"},
            {"cs", "Zobrazit klíč"},
            {"de", "Schlüssel anzeigen"},
            {"fr", "Afficher la clé"},
            {"it", "Mostra chiave"},
            {"hi", "कुंजी दिखाएं"},
            {"pl", "Pokaż klucz"},
            {"sr", "Prikaži ključ"},
            {"es", "Mostrar clave"},
            {"tr", "Anahtarı göster"},
            {"vi", "Hiển thị khóa"}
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
    ''' Sets every localized caption on the given form, and returns at once when no form is passed.
    ''' LangCode is lowered once so that each lookup uses the same normalized key; for example "DE"
    ''' becomes "de", and the group box then reads "Parameter". Each assignment is an independent
    ''' lookup, so their order carries no dependency.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrLicense, LangCode As String)
        ' With Resume Next, a failure while setting one control's text is skipped and the
        ' following assignments still run, so a single failing control does not leave the rest of
        ' the form untranslated.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        Dim Code = LangCode.ToLowerInvariant()

        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, Code)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, Code)
        ActiveForm.Group_Param.Text = GetTranslation(GroupParam, Code)
        ActiveForm.TXT_EndDayStr.Text = GetTranslation(TxtEndDayStr, Code)
        ActiveForm.TXT_SNStr.Text = GetTranslation(TxtSNStr, Code)
        ActiveForm.TXT_EndDataStr.Text = GetTranslation(TxtEndDataStr, Code)
        ActiveForm.TXT_LifeTimeStr.Text = GetTranslation(TxtLifeTimeStr, Code)
        ActiveForm.TXT_StartDataStr.Text = GetTranslation(TxtStartDataStr, Code)

        ActiveForm.Check_CreateLog.Text = GetTranslation(CheckCreateLog, Code)
        ActiveForm.Check_ShowDayToForm.Text = GetTranslation(CheckShowDayToForm, Code)

        ActiveForm.Button_ShowKey.Text = GetTranslation(ButtonShowKey, Code)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, Code)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, Code)
    End Sub

    ''' <summary>
    ''' Resolves one caption in steps: the exact code, then the Russian entry, then a value taken
    ''' from the table's own enumeration, and an empty string for a Nothing or empty table.
    ''' Region-qualified codes are not trimmed, so "en-us" misses the "en" key and TxtName returns
    ''' the Russian entry rather than the English one.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        End If
        ' Russian is the default language whenever the requested code has no entry in the table.
        If Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        End If
        ' Values.First() can only be reached when the table holds at least one entry, and the
        ' Count check keeps First() from throwing on an empty table.
        If Dictionary.Count > 0 Then
            Return Dictionary.Values.First()
        End If
        Return String.Empty
    End Function
End Class
