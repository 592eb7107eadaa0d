' Holds the program's translated user-facing text and the message boxes that show it. In
' LangAllModul, each public string field is filled by a private Get sub that picks a translation
' by matching ModulLang.ActivLang exactly. These subs therefore give the right text only after
' GetActivLang has set ActivLang. ModulLang sets ActivLang from a Lang.ini file in the
' PutPapkaSaveOpenINI folder, or from the current culture if the file gives nothing, and
' SaveActivLang writes the choice back. MessageModul shows top-most dialogs that use these
' strings, with NamePrograma as the caption in most of them.
Public Partial Module LangAllModul
	''' <summary>
	''' Busy-CAD warning text, set only by GetCadZaniatComanda; it stays Nothing until that sub runs
	''' with a listed language code.
	''' </summary>
	Public Lang_CadZaniatComanda As String
	''' <summary>
	''' The Select Case compares strings exactly and has no Case Else. A code outside the thirteen
	''' listed, or one in different letter case such as "zh-tw", leaves the field with its previous
	''' value.
	''' </summary>
	Private Sub GetCadZaniatComanda()
		Select Case ModulLang.ActivLang
			Case "ru" : Lang_CadZaniatComanda = "CAD программа занята - выполняется команда ! Активируте CAD, нажмите на клавиатуре кнопку - Escape для продолжения."
			Case "en" : Lang_CadZaniatComanda = "CAD program is busy - command is running ! Activates CAD, press the Escape button on your keyboard to continue."
			Case "zh-TW" : Lang_CadZaniatComanda = "CAD程式正忙 - 指令執行中！啟動CAD，按鍵盤上的Escape鍵繼續。"
			Case "cs" : Lang_CadZaniatComanda = "CAD program je zaneprázdněn - probíhá příkaz! Aktivujte CAD, stiskněte Escape pro pokračování."
			Case "de" : Lang_CadZaniatComanda = "CAD-Programm ist beschäftigt - Befehl wird ausgeführt! Aktivieren Sie CAD, drücken Sie Escape zum Fortsetzen."
			Case "fr" : Lang_CadZaniatComanda = "Le programme CAD est occupé - une commande est en cours d'exécution ! Activez CAD, appuyez sur Échap pour continuer."
			Case "it" : Lang_CadZaniatComanda = "Il programma CAD è occupato - un comando è in esecuzione! Attiva CAD, premi il tasto Esc per continuare."
			Case "hi" : Lang_CadZaniatComanda = "CAD प्रोग्राम व्यस्त है - कमांड चल रहा है! CAD सक्रिय करें, जारी रखने के लिए Escape बटन दबाएं।"
			Case "pl" : Lang_CadZaniatComanda = "Program CAD jest zajęty - polecenie jest wykonywane! Aktywuj CAD, naciśnij Escape, aby kontynuować."
			Case "sr" : Lang_CadZaniatComanda = "CAD програм је заузет - наредба се извршава! Активирајте CAD, притисните Escape за наставак."
			Case "es" : Lang_CadZaniatComanda = "¡El programa CAD está ocupado - se está ejecutando un comando! Active CAD, presione Escape para continuar."
			Case "tr" : Lang_CadZaniatComanda = "CAD programı meşgul - komut çalışıyor! CAD'i etkinleştirin, devam etmek için Escape tuşuna basın."
			Case "vi" : Lang_CadZaniatComanda = "Chương trình CAD đang bận - lệnh đang chạy! Kích hoạt CAD, nhấn phím Escape để tiếp tục."
		End Select
	End Sub

	''' <summary>
	''' Every translation ends in " = " with a trailing space, so this is a label prefix rather than
	''' a whole sentence.
	''' </summary>
	Public Lang_SegodniaOtpravlenoNaPrinter As String
	Private Sub GetSegodniaOtpravlenoNaPrinter()
		Select Case ModulLang.ActivLang
			Case "ru" : Lang_SegodniaOtpravlenoNaPrinter = "Сегодня = "
			Case "en" : Lang_SegodniaOtpravlenoNaPrinter = "Today = "
			Case "zh-TW" : Lang_SegodniaOtpravlenoNaPrinter = "今日 = "
			Case "cs" : Lang_SegodniaOtpravlenoNaPrinter = "Dnes = "
			Case "de" : Lang_SegodniaOtpravlenoNaPrinter = "Heute = "
			Case "fr" : Lang_SegodniaOtpravlenoNaPrinter = "Aujourd'hui = "
			Case "it" : Lang_SegodniaOtpravlenoNaPrinter = "Oggi = "
			Case "hi" : Lang_SegodniaOtpravlenoNaPrinter = "आज = "
			Case "pl" : Lang_SegodniaOtpravlenoNaPrinter = "Dzisiaj = "
			Case "sr" : Lang_SegodniaOtpravlenoNaPrinter = "Данас = "
			Case "es" : Lang_SegodniaOtpravlenoNaPrinter = "Hoy = "
			Case "tr" : Lang_SegodniaOtpravlenoNaPrinter = "Bugün = "
			Case "vi" : Lang_SegodniaOtpravlenoNaPrinter = "Hôm nay = "
		End Select
	End Sub

	''' <summary>
	''' Paired with Lang_ViewportOFF; both subs list the same thirteen codes, and a new language has
	''' to be added to both to keep the pair consistent.
	''' </summary>
	Public Lang_ViewportON As String
	Private Sub GetViewportON()
		Select Case ModulLang.ActivLang
			Case "ru" : Lang_ViewportON = "Подготовка листов - ВКЛЮЧЕНИЕ вьюпортов."
			Case "en" : Lang_ViewportON = "Preparation of sheets - Enabling viewports."
			Case "zh-TW" : Lang_ViewportON = "準備圖紙 - 啟用視埠。"
			Case "cs" : Lang_ViewportON = "Příprava výkresů - Zapnout výřezy."
			Case "de" : Lang_ViewportON = "Blätter vorbereiten - Ansichtsfenster aktivieren."
			Case "fr" : Lang_ViewportON = "Préparation des feuilles - Activer les fenêtres."
			Case "it" : Lang_ViewportON = "Preparazione fogli - Abilita viewport."
			Case "hi" : Lang_ViewportON = "शीट तैयार करना - व्यूपोर्ट सक्षम करें।"
			Case "pl" : Lang_ViewportON = "Przygotowanie arkuszy - Włącz okna widokowe."
			Case "sr" : Lang_ViewportON = "Припрема листова - Укључи приказе."
			Case "es" : Lang_ViewportON = "Preparación de hojas - Activar viewports."
			Case "tr" : Lang_ViewportON = "Sayfaları hazırlama - Görünüm pencerelerini etkinleştir."
			Case "vi" : Lang_ViewportON = "Chuẩn bị tờ - Bật cổng nhìn."
		End Select
	End Sub

	''' <summary>
	''' Counterpart of Lang_ViewportON for the disabling step, selected by the same exact ActivLang
	''' match.
	''' </summary>
	Public Lang_ViewportOFF As String
	Private Sub GetViewportOFF()
		Select Case ModulLang.ActivLang
			Case "ru" : Lang_ViewportOFF = "Подготовка листов - ОТКЛЮЧЕНИЕ вьюпортов."
			Case "en" : Lang_ViewportOFF = "Preparation of sheets - DISABLE viewports."
			Case "zh-TW" : Lang_ViewportOFF = "準備圖紙 - 停用視埠。"
			Case "cs" : Lang_ViewportOFF = "Příprava výkresů - Vypnout výřezy."
			Case "de" : Lang_ViewportOFF = "Blätter vorbereiten - Ansichtsfenster DEAKTIVIEREN."
			Case "fr" : Lang_ViewportOFF = "Préparation des feuilles - DÉSACTIVER les fenêtres."
			Case "it" : Lang_ViewportOFF = "Preparazione fogli - DISABILITA viewport."
			Case "hi" : Lang_ViewportOFF = "शीट तैयार करना - व्यूपोर्ट अक्षम करें।"
			Case "pl" : Lang_ViewportOFF = "Przygotowanie arkuszy - WYŁĄCZ okna widokowe."
			Case "sr" : Lang_ViewportOFF = "Припрема листова - ИСКЉУЧИ приказе."
			Case "es" : Lang_ViewportOFF = "Preparación de hojas - DESACTIVAR viewports."
			Case "tr" : Lang_ViewportOFF = "Sayfaları hazırlama - Görünüm pencerelerini DEVRE DIŞI BIRAK."
			Case "vi" : Lang_ViewportOFF = "Chuẩn bị tờ - TẮT cổng nhìn."
		End Select
	End Sub

	''' <summary>
	''' Warning shown when no replacement texts have been entered in the table.
	''' </summary>
	Public Lang_NotTextReplace As String
	Private Sub GetNotTextReplace()
		Select Case ModulLang.ActivLang
			Case "ru" : Lang_NotTextReplace = "Не указаны тексты для замены. Добавьте в таблицу."
			Case "en" : Lang_NotTextReplace = "Replacement texts are not specified. Add to table."
			Case "zh-TW" : Lang_NotTextReplace = "未指定替換文字。請加入表格。"
			Case "cs" : Lang_NotTextReplace = "Náhradní texty nejsou zadány. Přidejte do tabulky."
			Case "de" : Lang_NotTextReplace = "Ersetzungstexte nicht angegeben. Zur Tabelle hinzufügen."
			Case "fr" : Lang_NotTextReplace = "Les textes de remplacement ne sont pas spécifiés. Ajoutez au tableau."
			Case "it" : Lang_NotTextReplace = "I testi di sostituzione non sono specificati. Aggiungi alla tabella."
			Case "hi" : Lang_NotTextReplace = "प्रतिस्थापन पाठ निर्दिष्ट नहीं हैं। तालिका में जोड़ें।"
			Case "pl" : Lang_NotTextReplace = "Nie określono tekstów zastępczych. Dodaj do tabeli."
			Case "sr" : Lang_NotTextReplace = "Текстови за замену нису наведени. Додајте у табелу."
			Case "es" : Lang_NotTextReplace = "No se especificaron textos de reemplazo. Agregar a la tabla."
			Case "tr" : Lang_NotTextReplace = "Değiştirme metinleri belirtilmemiş. Tabloya ekleyin."
			Case "vi" : Lang_NotTextReplace = "Chưa chỉ định văn bản thay thế. Thêm vào bảng."
		End Select
	End Sub


End Module


''' <summary>
''' Thin wrappers that each show one fixed dialog through torvolio.TopMostMessageBox, with text
''' taken from the Lang_ fields.
''' </summary>
Module MessageModul
	Public Sub MessageSetingsSave()
		' Information icon and a single OK button, so nothing is returned to the caller.
		torvolio.TopMostMessageBox.Show(Lang_SetingsSave, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
	Public Sub MessageSetingsDefault()
		torvolio.TopMostMessageBox.Show(Lang_SetingsDefault, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
	Public Sub MessageNotFileProcess()
		' Uses the Exclamation icon, unlike the completion and settings messages, which use
		' Information.
		torvolio.TopMostMessageBox.Show(Lang_NotFileProcess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
	End Sub
	Public Sub MessageProcessCompleted()
		torvolio.TopMostMessageBox.Show(Lang_ProcessCompleted, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
	''' <summary>
	''' Joins the two strings with no separator, so any spacing has to come from the texts
	''' themselves. Returns True only when the user picks Yes; No or closing the box gives False.
	''' </summary>
	Public Function MessageProcessCompletedOpenFolder(Title As String) As Boolean
		' The caption is the caller's Title, not NamePrograma.
		Dim s As DialogResult = torvolio.TopMostMessageBox.Show(Lang_ProcessCompleted & Lang_OpenFolderNewFile, Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		Return s = DialogResult.Yes
	End Function
	''' <summary>
	''' Unlike the folder variant, puts a space between the two texts and returns the raw
	''' DialogResult instead of a Boolean.
	''' </summary>
	Public Function MessageProcessCompletedOpenile(Title As String) As DialogResult
		Dim s As DialogResult = torvolio.TopMostMessageBox.Show(Lang_ProcessCompleted & " " & Lang_OpenFileVopros, Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
		Return s
	End Function
	Public Sub MessageProcessPrervan()
		torvolio.TopMostMessageBox.Show(Lang_ProcessPrervan, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
	'Програмная проверка длинны имени файла что бы не было переполнения для записи в свойства PDF-Excel-Word-......
	Public Function FileDlinaProverka255(FullPathDoc As String) As Boolean
		' If showing the message box throws, Resume Next continues to Return False, so an
		' over-long path is still rejected.
		On Error Resume Next
		If FullPathDoc Is Nothing Then Return False
		If CBool(FullPathDoc.Length > 254) Then
			torvolio.TopMostMessageBox.Show(Lang_DlinaFileBolsheSaveStop, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
			Return False
		End If
		Return True
	End Function
	''' <summary>
	''' PDFLib is late-bound as Object, so LastErrorCode is resolved at run time.
	''' </summary>
	Public Sub MessageErrorPDFLib(PDFLib As Object)
		' Lets a failed LastErrorCode lookup continue instead of throwing; the method then shows
		' nothing.
		On Error Resume Next
		Dim StrError As String = ""
		' Any code not listed leaves StrError empty, and no dialog appears. The texts are fixed in
		' Russian and do not follow ActivLang.
		Select Case PDFLib.LastErrorCode
			Case 101 : StrError = "101 Параметр Strength, переданный в функцию Encrypt, недействителен."
			Case 102 : StrError = "102 Параметр разрешений, переданный функции шифрования, недействителен."
			Case 103 : StrError = "103 Функция шифрования использовалась для документа, который уже был зашифрован."
			Case 104 : StrError = "104 Функция шифрования не удалась по неизвестной причине."
			Case 201 : StrError = "201 Не удалось выполнить функцию SetInformation, поскольку документ зашифрован."
			Case 202 : StrError = "202 Ключевой параметр, переданный в функцию SetInformation, был вне допустимого диапазона."
			Case 301 : StrError = "301 В DrawBarcode была отправлена недопустимая комбинация штрих-кода и опции."
			Case 302 : StrError = "302 Нечисловые символы были отправлены в DrawBarcode с использованием EAN-13."
			Case 303 : StrError = "303 Штрих-код EAN-13 содержит недопустимый символ контрольной суммы."
			Case 401 : StrError = "401 Не удалось открыть входной файл"
			Case 402 : StrError = "402 Выходной файл уже существует и не может быть удален"
			Case 403 : StrError = "403 Не удалось открыть выходной файл"
			Case 404 : StrError = "404 Неверный пароль"
			Case 405 : StrError = "405 Документ не зашифрован"
			Case 406 : StrError = "406 Документ уже зашифрован"
			Case 407 : StrError = "407 Недопустимая сила шифрования"
			Case 408 : StrError = "408 Неверные разрешения"
			Case 409 : StrError = "409 Неверная файловая структура, файл поврежден"
			Case 410 : StrError = "410 Один из входных файлов зашифрован"
			Case 411 : StrError = "411 Файл не найден"
			Case 412 : StrError = "412 Недопустимый список диапазонов страниц"
			Case 501 : StrError = "501 Указанный FileHandle недействителен"
			Case 999 : StrError = "999 Функция не может быть использована, так как библиотека не разблокирована"
		End Select
		' Only a recognised code produces an Error-icon dialog, its text prefixed with a label and
		' a line break.
		If StrError <> "" Then
			Dim StrMess As String = "Ошибка :" & vbCrLfChr & StrError
			torvolio.TopMostMessageBox.Show(StrMess, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If
		Return
	End Sub
End Module

''' <summary>
''' Decides the active language code that every translation Select Case in LangAllModul switches on.
''' </summary>
Module ModulLang
	''' <summary>
	''' Starts as "en", but GetActivLang clears it before reading, so this default holds only until
	''' that sub runs.
	''' </summary>
	Public ActivLang As String = "en"
	Public MoznoIzmenitLang As Boolean = True
	'Имя файла ini
	Public NameIniFileLangIni As String = "Lang.ini"
	'Имя секции
	Public NameSectionLangIni As String = "Lang"
	'Название этой переменной
	Public NameKeyLangIni As String = "Lang"
	''' <summary>
	''' Maps each short code to its English display name, and is searched in both directions by the
	''' two conversion functions. The keys must match the Case labels in LangAllModul exactly,
	''' including "zh-TW".
	''' </summary>
	Public ReadOnly LangDict As New Dictionary(Of String, String) From {
		{"ru", "Russian"}, 'Русский
		{"en", "English"}, 'Английский
		{"zh-TW", "Chinese"}, 'Китайский
		{"cs", "Czech"}, 'Чешский
		{"de", "Deutsche"}, 'Немецкий
		{"fr", "French"}, 'Французский
		{"it", "Italian"}, 'Итальянский
		{"hi", "Hindi"}, 'Хинди (Индия)
		{"pl", "Polish"}, 'Польский
		{"sr", "Serbian"}, 'Сербский
		{"es", "Spanish"}, 'Испанский
		{"tr", "Turkish"}, 'Турецкий
		{"vi", "Vietnamese"}'Вьетнамский
		}
	'Перевели с полного на мин
	Public Function GetLangFullToMin(LangName As String) As String
		On Error Resume Next
		If String.IsNullOrEmpty(LangName) Then Return "en"
		For Each Rule In LangDict
			If Rule.Value = LangName Then Return Rule.Key
		Next
		Return "en"
	End Function

	'Перевели с мин на полный
	Public Function GetLangMinToFull(LangCode As String) As String
		On Error Resume Next
		' A Nothing or empty code maps to "English", the same result as an unknown code.
		If String.IsNullOrEmpty(LangCode) Then Return "English"
		' Dictionary keys are compared case-sensitively, so only "zh-TW" maps to "Chinese", while
		' "zh-tw" returns "English".
		If LangDict.ContainsKey(LangCode) Then Return LangDict(LangCode)
		Return "English"
	End Function

	' Прочитать из ini переменную Language
	Public Sub GetActivLang()
		On Error Resume Next
		' Clearing first means a missing file or empty entry leaves ActivLang empty, which
		' triggers the culture fallback below.
		ActivLang = ""
		Dim NameFileLangIni As String = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFileLangIni)

		' Reads only when the file exists; otherwise ActivLang stays empty.
		If torvolio.Unicode.UnicodeNaitiFail(NameFileLangIni) Then
			' The key argument is NameSectionLangIni. Both it and NameKeyLangIni are "Lang", so
			' this reads the same entry SaveActivLang writes.
			ActivLang = torvolio.INI.IniGetString(NameFileLangIni, NameSectionLangIni, NameSectionLangIni, "")
		End If
		' Chinese is stored as "zh-tw"; the selectors use "zh-TW".
		If ActivLang = "zh-tw" Then ActivLang = "zh-TW"

		' Only an empty result falls back. A stored unknown code such as "xx" is kept as it is,
		' and every translation sub then leaves its field unchanged.
		If String.IsNullOrEmpty(ActivLang) Then
			' A Russian or Belarusian culture gives "ru", and every other culture gives "en".
			Select Case System.Globalization.CultureInfo.CurrentCulture.TwoLetterISOLanguageName.ToLower
				Case "ru", "be"
					ActivLang = "ru"
				Case Else
					ActivLang = "en"
			End Select
		End If
	End Sub


	' Сохранить язык во внешний файл
	Public Sub SaveActivLang(ActivLang As String)
		On Error Resume Next
		Dim NameFileLangIni As String = IO.Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFileLangIni)
		' Creates an empty file first when none exists, so the INI write has a target.
		If Not torvolio.Unicode.UnicodeNaitiFail(NameFileLangIni) Then torvolio.Unicode.UnicodeSozdatFile(NameFileLangIni)
		' Lowercases before storing, so "zh-TW" is saved as "zh-tw", which GetActivLang maps back.
		' All the other codes are already lowercase.
		torvolio.INI.IniSetString(NameFileLangIni, NameSectionLangIni, NameKeyLangIni, ActivLang.ToLower, True)
	End Sub



End Module
