''' <summary>
''' Relabels the window caption, three buttons and eighteen checkboxes of a FormTempVernutInDrawing
''' instance from shared read-only tables, each mapping the same thirteen lowercase language codes
''' to one caption. ApplyLanguage is the only public entry: it lowercases the requested code once,
''' then passes it with each table to GetTranslation, which picks a caption through a fixed fallback
''' chain. The tables are built once for the type and never modified, so calling ApplyLanguage again
''' with another code simply overwrites the captions already on the form.
''' </summary>
Public Class FormTempVernutInDrawingLang
	''' <summary>
	''' Window caption table; every table below uses the same lowercase keys, and they must stay
	''' lowercase because lookups are made with the lowercased request code.
	''' </summary>
	Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
		{"ru", "Вернуть из таблицы в чертёж"},
		{"en", "Return from table to drawing"},
		{"zh-tw", "從表格返回圖面"},
		{"cs", "Vrátit z tabulky do výkresu"},
		{"de", "Aus Tabelle in Zeichnung zurückgeben"},
		{"fr", "Retourner du tableau vers le dessin"},
		{"it", "Ritorna dalla tabella al disegno"},
		{"hi", "तालिका से ड्राइंग में वापस लौटें"},
		{"pl", "Przywróć z tabeli do rysunku"},
		{"sr", "Vrati iz tabele u crtež"},
		{"es", "Devolver de la tabla al dibujo"},
		{"tr", "Tablodan çizime dön"},
		{"vi", "Trả về từ bảng vào bản vẽ"}
	}

	Shared ReadOnly ButtonVernutInDrawing As New Dictionary(Of String, String) From {
		{"ru", "Вернуть в чертёж"},
		{"en", "Return to drawing"},
		{"zh-tw", "返回圖面"},
		{"cs", "Vrátit do výkresu"},
		{"de", "Zurück zur Zeichnung"},
		{"fr", "Retourner au dessin"},
		{"it", "Ritorna al disegno"},
		{"hi", "ड्राइंग पर वापस जाएँ"},
		{"pl", "Wróć do rysunku"},
		{"sr", "Vrati se u crtež"},
		{"es", "Volver al dibujo"},
		{"tr", "Çizime dön"},
		{"vi", "Quay lại bản vẽ"}
	}

	Shared ReadOnly ButtonDefault As New Dictionary(Of String, String) From {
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

	Shared ReadOnly ButtonSave As New Dictionary(Of String, String) From {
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


	Shared ReadOnly CheckShifr As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckNomerLista As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckVsegoListov As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckNaimenovanie As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckNomerStranici As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckRevizia As New Dictionary(Of String, String) From {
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

	Shared ReadOnly CheckIzm As New Dictionary(Of String, String) From {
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
	''' One shared word for all ten attribute checkboxes; ApplyLanguage appends the index, so "en"
	''' yields "Attribute 1" through "Attribute 10".
	''' </summary>
	Shared ReadOnly TxtAtribut As New Dictionary(Of String, String) From {
		{"ru", "Атрибут"},
		{"en", "Attribute"},
		{"zh-tw", "屬性"},
		{"cs", "Atribut"},
		{"de", "Attribut"},
		{"fr", "Attribut"},
		{"it", "Attributo"},
		{"hi", "विशेषता"},
		{"pl", "Atrybut"},
		{"sr", "Atribut"},
		{"es", "Atributo"},
		{"tr", "Öznitelik"},
		{"vi", "Thuộc tính"}
	}

	''' <summary>
	''' Caption for the checkbox whose setting decides whether an MText object is created when none
	''' exists; it is a full sentence, unlike the short labels above.
	''' </summary>
	Shared ReadOnly CheckNomerAutoSozdat As New Dictionary(Of String, String) From {
		{"ru", "Создавать объект MText, если объекта нет"},
		{"en", "Create MText object if object does not exist"},
		{"zh-tw", "如果物件不存在則建立 MText 物件"},
		{"cs", "Vytvořit objekt MText, pokud objekt neexistuje"},
		{"de", "MText-Objekt erstellen, wenn Objekt nicht vorhanden"},
		{"fr", "Créer un objet MText si l'objet n'existe pas"},
		{"it", "Crea oggetto MText se l'oggetto non esiste"},
		{"hi", "यदि ऑब्जेक्ट मौजूद नहीं है तो MText ऑब्जेक्ट बनाएँ"},
		{"pl", "Utwórz obiekt MText, jeśli obiekt nie istnieje"},
		{"sr", "Kreiraj MText objekat ako objekat ne postoji"},
		{"es", "Crear objeto MText si el objeto no existe"},
		{"tr", "Nesne yoksa MText nesnesi oluştur"},
		{"vi", "Tạo đối tượng MText nếu đối tượng không tồn tại"}
	}

	''' <summary>
	''' Expects a form whose controls already exist; a Nothing form returns before any work. The
	''' code is lowercased here rather than in GetTranslation, so mixed-case input such as "ZH-TW"
	''' still matches the "zh-tw" keys.
	''' </summary>
	Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempVernutInDrawing, ByVal LangCode As String)
		' With Resume Next, a failing caption assignment is skipped and the remaining controls are
		' still relabeled instead of the whole call aborting.
		On Error Resume Next

		If ActiveForm Is Nothing Then Return

		Dim lang As String = LangCode.ToLowerInvariant()

		' Example: "DE" becomes "de", giving the German caption; a code no table contains, such as
		' "ja", falls back to the Russian entry for every control.
		ActiveForm.Text = GetTranslation(FormTitle, lang)
		ActiveForm.Button_VernutInDrawing.Text = GetTranslation(ButtonVernutInDrawing, lang)
		ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
		ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)

		ActiveForm.Check_Shifr.Text = GetTranslation(CheckShifr, lang)
		ActiveForm.Check_NomerLista.Text = GetTranslation(CheckNomerLista, lang)
		ActiveForm.Check_VsegoListov.Text = GetTranslation(CheckVsegoListov, lang)
		ActiveForm.Check_Naimenovanie.Text = GetTranslation(CheckNaimenovanie, lang)
		ActiveForm.Check_NomerStranici.Text = GetTranslation(CheckNomerStranici, lang)
		ActiveForm.Check_Revizia.Text = GetTranslation(CheckRevizia, lang)
		ActiveForm.Check_Izm.Text = GetTranslation(CheckIzm, lang)
		' The number is appended outside the translation, so each language shows the same digits
		' and only the word in front changes.
		ActiveForm.Check_Atribut1.Text = GetTranslation(TxtAtribut, lang) & " 1"
		ActiveForm.Check_Atribut2.Text = GetTranslation(TxtAtribut, lang) & " 2"
		ActiveForm.Check_Atribut3.Text = GetTranslation(TxtAtribut, lang) & " 3"
		ActiveForm.Check_Atribut4.Text = GetTranslation(TxtAtribut, lang) & " 4"
		ActiveForm.Check_Atribut5.Text = GetTranslation(TxtAtribut, lang) & " 5"
		ActiveForm.Check_Atribut6.Text = GetTranslation(TxtAtribut, lang) & " 6"
		ActiveForm.Check_Atribut7.Text = GetTranslation(TxtAtribut, lang) & " 7"
		ActiveForm.Check_Atribut8.Text = GetTranslation(TxtAtribut, lang) & " 8"
		ActiveForm.Check_Atribut9.Text = GetTranslation(TxtAtribut, lang) & " 9"
		ActiveForm.Check_Atribut10.Text = GetTranslation(TxtAtribut, lang) & " 10"
		ActiveForm.Check_NomerAutoSozdat.Text = GetTranslation(CheckNomerAutoSozdat, lang)

	End Sub

	''' <summary>
	''' Resolves one caption by trying the exact code, then "ru", then the first value the table
	''' enumerates, and finally an empty string, so a table that is Nothing or empty yields an empty
	''' caption.
	''' </summary>
	Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
		On Error Resume Next

		If Dictionary Is Nothing Then Return String.Empty

		' The dictionaries use the default comparer, which is case-sensitive, so this match relies
		' on the caller having lowercased the code.
		If Dictionary.ContainsKey(LangCode) Then
			Return Dictionary(LangCode)
		End If

		' Russian is the second choice; every table in this class has an "ru" entry, so the later
		' steps are reached only for a table passed in without one.
		If Dictionary.ContainsKey("ru") Then
			Return Dictionary("ru")
		End If

		' Reached only for a non-empty table lacking both keys; which caption comes back then
		' depends on the dictionary's enumeration order.
		If Dictionary.Count > 0 Then
			Return Dictionary.Values.First()
		End If

		Return String.Empty
	End Function
End Class
