''' <summary>
''' Holds per-language captions for a FormTempEditFilePMPAdd form and applies them on request. Each
''' private shared dictionary maps a lowercase language code to the text of one button, label, radio
''' button, column header or context-menu item. ApplyLanguage lowercases the requested code and sets
''' every control's text through GetTranslation, which falls back to Russian, then to any entry,
''' then to an empty string. The dictionaries are shared and read-only fields, so they are built
''' once for the class and no instance is ever created.
''' </summary>
Public Class FormTempEditFilePMPAddLang
    ''' <summary>
    ''' Every dictionary here has the same thirteen keys, all in lowercase, because lookups use the
    ''' default case-sensitive string comparer against a lowercased code. ReadOnly fixes only the
    ''' reference; the entries themselves could still be changed.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Добавить форматы в файл PMP"},
        {"en", "Add formats to PMP file"},
        {"zh-tw", "將格式新增到 PMP 檔案"},
        {"cs", "Přidat formáty do souboru PMP"},
        {"de", "Formate zur PMP-Datei hinzufügen"},
        {"fr", "Ajouter des formats au fichier PMP"},
        {"it", "Aggiungi formati al file PMP"},
        {"hi", "PMP फ़ाइल में प्रारूप जोड़ें"},
        {"pl", "Dodaj formaty do pliku PMP"},
        {"sr", "Dodaj formate u PMP datoteku"},
        {"es", "Agregar formatos al archivo PMP"},
        {"tr", "PMP dosyasına formatlar ekle"},
        {"vi", "Thêm định dạng vào tệp PMP"}
    }

    ''' <summary>
    ''' Caption of Button_Start.
    ''' </summary>
    Private Shared ReadOnly ButtonStart As New Dictionary(Of String, String) From {
        {"ru", "Создать"},
        {"en", "Create"},
        {"zh-tw", "建立"},
        {"cs", "Vytvořit"},
        {"de", "Erstellen"},
        {"fr", "Créer"},
        {"it", "Crea"},
        {"hi", "बनाएँ"},
        {"pl", "Utwórz"},
        {"sr", "Kreiraj"},
        {"es", "Crear"},
        {"tr", "Oluştur"},
        {"vi", "Tạo"}
    }
    ''' <summary>
    ''' Caption of Button_AddRow.
    ''' </summary>
    Private Shared ReadOnly ButtonAddRow As New Dictionary(Of String, String) From {
        {"ru", "Добавить строку"},
        {"en", "Add row"},
        {"zh-tw", "新增列"},
        {"cs", "Přidat řádek"},
        {"de", "Zeile hinzufügen"},
        {"fr", "Ajouter une ligne"},
        {"it", "Aggiungi riga"},
        {"hi", "पंक्ति जोड़ें"},
        {"pl", "Dodaj wiersz"},
        {"sr", "Dodaj red"},
        {"es", "Agregar fila"},
        {"tr", "Satır ekle"},
        {"vi", "Thêm hàng"}
    }
    ''' <summary>
    ''' Caption of Button_InsertClipboard; the text only labels the button, and the paste itself is
    ''' handled elsewhere.
    ''' </summary>
    Private Shared ReadOnly ButtonInsertClipboard As New Dictionary(Of String, String) From {
        {"ru", "Вставить из буфера"},
        {"en", "Paste from clipboard"},
        {"zh-tw", "從剪貼簿貼上"},
        {"cs", "Vložit ze schránky"},
        {"de", "Aus Zwischenablage einfügen"},
        {"fr", "Coller depuis le presse-papiers"},
        {"it", "Incolla dagli appunti"},
        {"hi", "क्लिपबोर्ड से चिपकाएँ"},
        {"pl", "Wklej ze schowka"},
        {"sr", "Nalepi iz klipborda"},
        {"es", "Pegar desde el portapapeles"},
        {"tr", "Panodan yapıştır"},
        {"vi", "Dán từ bộ nhớ tạm"}
    }
    ''' <summary>
    ''' Caption of Button_InsertGOST; "GOST" is kept unchanged in every language.
    ''' </summary>
    Private Shared ReadOnly ButtonInsertGOST As New Dictionary(Of String, String) From {
        {"ru", "Создать по ГОСТ"},
        {"en", "Create by GOST"},
        {"zh-tw", "按 GOST 建立"},
        {"cs", "Vytvořit podle GOST"},
        {"de", "Nach GOST erstellen"},
        {"fr", "Créer selon GOST"},
        {"it", "Crea secondo GOST"},
        {"hi", "GOST के अनुसार बनाएँ"},
        {"pl", "Utwórz według GOST"},
        {"sr", "Kreiraj prema GOST"},
        {"es", "Crear según GOST"},
        {"tr", "GOST'a göre oluştur"},
        {"vi", "Tạo theo GOST"}
    }

    ''' <summary>
    ''' Label text for TXT_Locale.
    ''' </summary>
    Private Shared ReadOnly TxtLocale As New Dictionary(Of String, String) From {
        {"ru", "Локализация"},
        {"en", "Locale"},
        {"zh-tw", "地區設定"},
        {"cs", "Lokalizace"},
        {"de", "Lokalisierung"},
        {"fr", "Paramètres régionaux"},
        {"it", "Impostazioni locali"},
        {"hi", "स्थानीय सेटिंग"},
        {"pl", "Ustawienia regionalne"},
        {"sr", "Lokalizacija"},
        {"es", "Configuración regional"},
        {"tr", "Yerel ayarlar"},
        {"vi", "Ngôn ngữ"}
    }
    ''' <summary>
    ''' Label for TXT_Razmernost, placed next to the two unit radio buttons; each string ends with a
    ''' colon so that the unit reads after it.
    ''' </summary>
    Private Shared ReadOnly TxtRazmernost As New Dictionary(Of String, String) From {
        {"ru", "Размеры указаны в:"},
        {"en", "Dimensions are in:"},
        {"zh-tw", "尺寸單位:"},
        {"cs", "Rozměry jsou v:"},
        {"de", "Maße sind in:"},
        {"fr", "Les dimensions sont en:"},
        {"it", "Le dimensioni sono in:"},
        {"hi", "आयाम हैं:"},
        {"pl", "Wymiary są w:"},
        {"sr", "Dimenzije su u:"},
        {"es", "Las dimensiones están en:"},
        {"tr", "Boyutlar:"},
        {"vi", "Kích thước tính bằng:"}
    }
    ''' <summary>
    ''' Hint shown in TXT_OdinakoviePole for entering a single margin value, with 10 as the example;
    ''' this file only shows the hint and parses no input.
    ''' </summary>
    Private Shared ReadOnly TxtOdinakoviePole As New Dictionary(Of String, String) From {
        {"ru", "Одинаковые поля - вписать один размер, например 10"},
        {"en", "Same margins - enter one size, for example 10"},
        {"zh-tw", "相同邊距 - 輸入一個尺寸，例如 10"},
        {"cs", "Stejné okraje - zadejte jednu velikost, například 10"},
        {"de", "Gleiche Ränder - geben Sie eine Größe ein, z.B. 10"},
        {"fr", "Mêmes marges - entrez une taille, par exemple 10"},
        {"it", "Stessi margini - inserisci una dimensione, ad esempio 10"},
        {"hi", "समान मार्जिन - एक आकार दर्ज करें, उदाहरण के लिए 10"},
        {"pl", "Te same marginesy - wpisz jeden rozmiar, na przykład 10"},
        {"sr", "Iste margine - unesite jednu veličinu, na primer 10"},
        {"es", "Mismos márgenes - ingrese un tamaño, por ejemplo 10"},
        {"tr", "Aynı kenar boşlukları - tek bir boyut girin, örneğin 10"},
        {"vi", "Cùng lề - nhập một kích thước, ví dụ 10"}
    }
    ''' <summary>
    ''' Hint shown in TXT_RazniePole for four colon-separated margins. The letters differ per
    ''' language, but the example 10:10:15:15 is the same in every entry, so the order shown must
    ''' follow the order of the letters in each text.
    ''' </summary>
    Private Shared ReadOnly TxtRazniePole As New Dictionary(Of String, String) From {
        {"ru", "Разные поля - вписать В:Н:Л:П, например 10:10:15:15"},
        {"en", "Different margins - enter T:B:L:R, for example 10:10:15:15"},
        {"zh-tw", "不同邊距 - 輸入 T:B:L:R，例如 10:10:15:15"},
        {"cs", "Různé okraje - zadejte H:D:L:P, například 10:10:15:15"},
        {"de", "Verschiedene Ränder - geben Sie O:U:L:R ein, z.B. 10:10:15:15"},
        {"fr", "Marges différentes - entrez H:B:G:D, par exemple 10:10:15:15"},
        {"it", "Margini diversi - inserisci A:B:S:D, ad esempio 10:10:15:15"},
        {"hi", "अलग-अलग मार्जिन - T:B:L:R दर्ज करें, उदाहरण के लिए 10:10:15:15"},
        {"pl", "Różne marginesy - wpisz G:D:L:P, na przykład 10:10:15:15"},
        {"sr", "Različite margine - unesite G:D:L:D, na primer 10:10:15:15"},
        {"es", "Márgenes diferentes - ingrese A:B:I:D, por ejemplo 10:10:15:15"},
        {"tr", "Farklı kenar boşlukları - Ü:A:S:Sa girin, örneğin 10:10:15:15"},
        {"vi", "Lề khác nhau - nhập T:B:L:R, ví dụ 10:10:15:15"}
    }
    ''' <summary>
    ''' Several languages share the value "MM", but each code still has its own entry so the lookup
    ''' hits it directly instead of falling back to the Russian text.
    ''' </summary>
    Private Shared ReadOnly RadioMM As New Dictionary(Of String, String) From {
        {"ru", "ММ"},
        {"en", "MM"},
        {"zh-tw", "毫米"},
        {"cs", "MM"},
        {"de", "MM"},
        {"fr", "MM"},
        {"it", "MM"},
        {"hi", "मिमी"},
        {"pl", "MM"},
        {"sr", "MM"},
        {"es", "MM"},
        {"tr", "MM"},
        {"vi", "MM"}
    }
    ''' <summary>
    ''' Caption of Radio_Inch, the alternative to Radio_MM.
    ''' </summary>
    Private Shared ReadOnly RadioInch As New Dictionary(Of String, String) From {
        {"ru", "дюймы"},
        {"en", "inches"},
        {"zh-tw", "英寸"},
        {"cs", "palce"},
        {"de", "Zoll"},
        {"fr", "pouces"},
        {"it", "pollici"},
        {"hi", "इंच"},
        {"pl", "cale"},
        {"sr", "inči"},
        {"es", "pulgadas"},
        {"tr", "inç"},
        {"vi", "inch"}
    }

    ''' <summary>
    ''' This one and the next three set HeaderText on grid columns instead of Text.
    ''' </summary>
    Private Shared ReadOnly ColumnName As New Dictionary(Of String, String) From {
        {"ru", "Наименование"},
        {"en", "Name"},
        {"zh-tw", "名稱"},
        {"cs", "Název"},
        {"de", "Name"},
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
    ''' Header of ColumnWidth.
    ''' </summary>
    Private Shared ReadOnly ColumnWidth As New Dictionary(Of String, String) From {
        {"ru", "Ширина"},
        {"en", "Width"},
        {"zh-tw", "寬度"},
        {"cs", "Šířka"},
        {"de", "Breite"},
        {"fr", "Largeur"},
        {"it", "Larghezza"},
        {"hi", "चौड़ाई"},
        {"pl", "Szerokość"},
        {"sr", "Širina"},
        {"es", "Ancho"},
        {"tr", "Genişlik"},
        {"vi", "Chiều rộng"}
    }
    ''' <summary>
    ''' Header of ColumnHeight.
    ''' </summary>
    Private Shared ReadOnly ColumnHeight As New Dictionary(Of String, String) From {
        {"ru", "Высота"},
        {"en", "Height"},
        {"zh-tw", "高度"},
        {"cs", "Výška"},
        {"de", "Höhe"},
        {"fr", "Hauteur"},
        {"it", "Altezza"},
        {"hi", "ऊंचाई"},
        {"pl", "Wysokość"},
        {"sr", "Visina"},
        {"es", "Altura"},
        {"tr", "Yükseklik"},
        {"vi", "Chiều cao"}
    }
    ''' <summary>
    ''' Header of ColumnPole, the column whose hint formats are the two margin texts above.
    ''' </summary>
    Private Shared ReadOnly ColumnPole As New Dictionary(Of String, String) From {
        {"ru", "Поля"},
        {"en", "Margins"},
        {"zh-tw", "邊距"},
        {"cs", "Okraje"},
        {"de", "Ränder"},
        {"fr", "Marges"},
        {"it", "Margini"},
        {"hi", "मार्जिन"},
        {"pl", "Marginesy"},
        {"sr", "Margine"},
        {"es", "Márgenes"},
        {"tr", "Kenar boşlukları"},
        {"vi", "Lề"}
    }
    ''' <summary>
    ''' This one and the following context-menu dictionaries set the Text of the ContMenu_ items on
    ''' the form.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopy As New Dictionary(Of String, String) From {
        {"ru", "Копировать"},
        {"en", "Copy"},
        {"zh-tw", "複製"},
        {"cs", "Kopírovat"},
        {"de", "Kopieren"},
        {"fr", "Copier"},
        {"it", "Copia"},
        {"hi", "कॉपी करें"},
        {"pl", "Kopiuj"},
        {"sr", "Kopiraj"},
        {"es", "Copiar"},
        {"tr", "Kopyala"},
        {"vi", "Sao chép"}
    }
    ''' <summary>
    ''' Caption of ContMenu_CopyAll, next to the single Copy item.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopyAll As New Dictionary(Of String, String) From {
        {"ru", "Копировать все"},
        {"en", "Copy all"},
        {"zh-tw", "複製全部"},
        {"cs", "Kopírovat vše"},
        {"de", "Alle kopieren"},
        {"fr", "Tout copier"},
        {"it", "Copia tutto"},
        {"hi", "सभी कॉपी करें"},
        {"pl", "Kopiuj wszystko"},
        {"sr", "Kopiraj sve"},
        {"es", "Copiar todo"},
        {"tr", "Tümünü kopyala"},
        {"vi", "Sao chép tất cả"}
    }
    ''' <summary>
    ''' Caption of ContMenu_Paste.
    ''' </summary>
    Private Shared ReadOnly ContMenuPaste As New Dictionary(Of String, String) From {
        {"ru", "Вставить"},
        {"en", "Paste"},
        {"zh-tw", "貼上"},
        {"cs", "Vložit"},
        {"de", "Einfügen"},
        {"fr", "Coller"},
        {"it", "Incolla"},
        {"hi", "चिपकाएँ"},
        {"pl", "Wklej"},
        {"sr", "Nalepi"},
        {"es", "Pegar"},
        {"tr", "Yapıştır"},
        {"vi", "Dán"}
    }
    ''' <summary>
    ''' Caption of ContMenu_AddRowsVerh, the item for inserting a row above.
    ''' </summary>
    Private Shared ReadOnly ContMenuAddRowsVerh As New Dictionary(Of String, String) From {
        {"ru", "Вставить строку выше"},
        {"en", "Insert row above"},
        {"zh-tw", "在上方插入列"},
        {"cs", "Vložit řádek nad"},
        {"de", "Zeile oberhalb einfügen"},
        {"fr", "Insérer une ligne au-dessus"},
        {"it", "Inserisci riga sopra"},
        {"hi", "ऊपर पंक्ति डालें"},
        {"pl", "Wstaw wiersz powyżej"},
        {"sr", "Ubaci red iznad"},
        {"es", "Insertar fila arriba"},
        {"tr", "Üste satır ekle"},
        {"vi", "Chèn hàng phía trên"}
    }
    ''' <summary>
    ''' Caption of ContMenu_AddRowNiz, the item for inserting a row below.
    ''' </summary>
    Private Shared ReadOnly ContMenuAddRowNiz As New Dictionary(Of String, String) From {
        {"ru", "Вставить строку ниже"},
        {"en", "Insert row below"},
        {"zh-tw", "在下方插入列"},
        {"cs", "Vložit řádek pod"},
        {"de", "Zeile unterhalb einfügen"},
        {"fr", "Insérer une ligne en-dessous"},
        {"it", "Inserisci riga sotto"},
        {"hi", "नीचे पंक्ति डालें"},
        {"pl", "Wstaw wiersz poniżej"},
        {"sr", "Ubaci red ispod"},
        {"es", "Insertar fila abajo"},
        {"tr", "Alta satır ekle"},
        {"vi", "Chèn hàng phía dưới"}
    }
    ''' <summary>
    ''' Caption of ContMenu_DeleteRow.
    ''' </summary>
    Private Shared ReadOnly ContMenuDeleteRow As New Dictionary(Of String, String) From {
        {"ru", "Удалить строку"},
        {"en", "Delete row"},
        {"zh-tw", "刪除列"},
        {"cs", "Smazat řádek"},
        {"de", "Zeile löschen"},
        {"fr", "Supprimer la ligne"},
        {"it", "Elimina riga"},
        {"hi", "पंक्ति हटाएँ"},
        {"pl", "Usuń wiersz"},
        {"sr", "Obriši red"},
        {"es", "Eliminar fila"},
        {"tr", "Satırı sil"},
        {"vi", "Xóa hàng"}
    }
    ''' <summary>
    ''' Caption of ContMenu_Clear; the text says it clears cells, not rows.
    ''' </summary>
    Private Shared ReadOnly ContMenuClear As New Dictionary(Of String, String) From {
        {"ru", "Очистить ячейки"},
        {"en", "Clear cells"},
        {"zh-tw", "清除儲存格"},
        {"cs", "Vymazat buňky"},
        {"de", "Zellen löschen"},
        {"fr", "Effacer les cellules"},
        {"it", "Cancella celle"},
        {"hi", "सेल साफ़ करें"},
        {"pl", "Wyczyść komórki"},
        {"sr", "Obriši ćelije"},
        {"es", "Limpiar celdas"},
        {"tr", "Hücreleri temizle"},
        {"vi", "Xóa ô"}
    }
    ''' <summary>
    ''' Sets every localized caption on the given form in one call; it can be called again with
    ''' another code to switch language, since each assignment overwrites the previous text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempEditFilePMPAdd, LangCode As String)
        ' A failing assignment is skipped and the rest still run, so one bad control does not
        ' leave the remaining captions untranslated.
        On Error Resume Next
        ' A missing form exits before any control is touched.
        If ActiveForm Is Nothing Then Exit Sub

        ' Lowercasing makes mixed-case codes match the keys, e.g. "DE" becomes "de" and gives
        ' "Erstellen", and "zh-TW" becomes "zh-tw". A code such as "zh" or "pt" has no key and
        ' falls back to Russian.
        Dim Lang = LangCode.ToLowerInvariant()
        ActiveForm.Text = GetTranslation(FormTitle, Lang)
        ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, Lang)
        ActiveForm.Button_AddRow.Text = GetTranslation(ButtonAddRow, Lang)
        ActiveForm.Button_InsertClipboard.Text = GetTranslation(ButtonInsertClipboard, Lang)
        ActiveForm.Button_InsertGOST.Text = GetTranslation(ButtonInsertGOST, Lang)

        ActiveForm.TXT_Locale.Text = GetTranslation(TxtLocale, Lang)
        ActiveForm.TXT_Razmernost.Text = GetTranslation(TxtRazmernost, Lang)
        ActiveForm.TXT_OdinakoviePole.Text = GetTranslation(TxtOdinakoviePole, Lang)
        ActiveForm.TXT_RazniePole.Text = GetTranslation(TxtRazniePole, Lang)

        ActiveForm.Radio_MM.Text = GetTranslation(RadioMM, Lang)
        ActiveForm.Radio_Inch.Text = GetTranslation(RadioInch, Lang)

        ' Column captions go to HeaderText, which is what the grid shows in the header row.
        ActiveForm.ColumnName.HeaderText = GetTranslation(ColumnName, Lang)
        ActiveForm.ColumnWidth.HeaderText = GetTranslation(ColumnWidth, Lang)
        ActiveForm.ColumnHeight.HeaderText = GetTranslation(ColumnHeight, Lang)
        ActiveForm.ColumnPole.HeaderText = GetTranslation(ColumnPole, Lang)

        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, Lang)
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, Lang)
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, Lang)
        ActiveForm.ContMenu_AddRowsVerh.Text = GetTranslation(ContMenuAddRowsVerh, Lang)
        ActiveForm.ContMenu_AddRowNiz.Text = GetTranslation(ContMenuAddRowNiz, Lang)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, Lang)
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, Lang)

    End Sub

    ''' <summary>
    ''' Lookup order is the exact code, then "ru", then the first value, then an empty string. With
    ''' the dictionaries above the third step is never reached, because each of them contains "ru".
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A missing dictionary yields an empty caption instead of an error.
        If Dictionary Is Nothing Then Return String.Empty

        ' Проверяем наличие перевода для указанного языка
        If Dictionary.ContainsKey(LangCode) Then
            ' Example: "fr" with ButtonStart returns "Créer".
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' Example: "pt" is not a key, so ButtonStart returns "Создать".
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' First() comes from LINQ and takes whichever value the dictionary enumerates first.
            Return Dictionary.Values.First() ' Если нет ни указанного языка, ни "ru", возвращаем первый доступный перевод
        Else
            ' Reached only for an empty dictionary; the control's caption becomes an empty string.
            Return String.Empty
        End If
    End Function
End Class
