''' <summary>
''' Holds two separate pieces for the PMP-file editing form: a parameter class whose five boolean
''' control values carry the sort settings, and a localization class that sets the captions of that
''' form's controls in one of thirteen languages. ParFormEditFilePMP only seeds defaults, and each
''' ControlValue receives its starting state and its own property name through NameOf.
''' FormTempEditFilePMPLang keeps one shared, read-only dictionary per caption, keyed by lowercase
''' language code. ApplyLanguage lowercases the requested code once and writes each looked-up string
''' onto the matching control. GetTranslation resolves every lookup through a fixed fallback chain,
''' so an unknown language still produces text.
''' </summary>
Public Class ParFormEditFilePMP

    ''' <summary>
    ''' Of the three field choices, only Name starts True, so a fresh instance selects name as the
    ''' sort key. NameOf passes the property's own identifier, which stays correct if the property
    ''' is renamed.
    ''' </summary>
    Public Property Radio_SortByName As New ControlValue(Of Boolean)(True, NameOf(Radio_SortByName))
    Public Property Radio_SortByWidth As New ControlValue(Of Boolean)(False, NameOf(Radio_SortByWidth))
    Public Property Radio_SortByHeight As New ControlValue(Of Boolean)(False, NameOf(Radio_SortByHeight))
    ''' <summary>
    ''' Radio_SortByVerh and Radio_SortByNiz form a second pair. Radio_SortByVerh starts True and
    ''' Radio_SortByNiz starts False, and the language class below gives them the captions Ascending
    ''' and Descending.
    ''' </summary>
    Public Property Radio_SortByVerh As New ControlValue(Of Boolean)(True, NameOf(Radio_SortByVerh))
    Public Property Radio_SortByNiz As New ControlValue(Of Boolean)(False, NameOf(Radio_SortByNiz))

End Class
''' <summary>
''' All members are Shared, so callers use ApplyLanguage without creating an instance. The
''' dictionaries are built once, when the class is first touched.
''' </summary>
Public Class FormTempEditFilePMPLang

#Region "Словарь"

    ''' <summary>
    ''' Each caption dictionary below holds the same thirteen lowercase keys, which is why
    ''' ApplyLanguage lowercases its input before lookup. A new language must be added to every
    ''' dictionary separately, or the captions it lacks fall back to Russian. A collection
    ''' initializer calls Add, so a duplicate key in any of them throws while the shared fields
    ''' initialize, and the whole class becomes unusable.
    ''' </summary>
    Private Shared ReadOnly FormTitle As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Редактировать файл PMP"},
        {"en", "Edit PMP file"},
        {"zh-tw", "編輯 PMP 檔案"},
        {"cs", "Upravit soubor PMP"},
        {"de", "PMP-Datei bearbeiten"},
        {"fr", "Modifier le fichier PMP"},
        {"it", "Modifica file PMP"},
        {"hi", "PMP फ़ाइल संपादित करें"},
        {"pl", "Edytuj plik PMP"},
        {"sr", "Uredi PMP datoteku"},
        {"es", "Editar archivo PMP"},
        {"tr", "PMP dosyasını düzenle"},
        {"vi", "Chỉnh sửa tệp PMP"}
    }

    ''' <summary>
    ''' Longer descriptive heading written to TXT_Name, kept apart from the shorter window title in
    ''' FormTitle.
    ''' </summary>
    Private Shared ReadOnly TxtName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Редактирование файлов нестандартных размеров форматов листа .pmp"},
        {"en", "Editing non-standard sheet format .pmp files"},
        {"zh-tw", "編輯非標準圖紙格式 .pmp 檔案"},
        {"cs", "Úprava souborů nestandardních formátů výkresů .pmp"},
        {"de", "Bearbeiten von nicht standardmäßigen Blattformatdateien .pmp"},
        {"fr", "Édition des fichiers de format de feuille non standard .pmp"},
        {"it", "Modifica dei file di formato foglio non standard .pmp"},
        {"hi", "गैर-मानक शीट प्रारूप .pmp फ़ाइलों का संपादन"},
        {"pl", "Edycja plików niestandardowych formatów arkuszy .pmp"},
        {"sr", "Uređivanje datoteka nestandardnih formata listova .pmp"},
        {"es", "Edición de archivos de formato de hoja no estándar .pmp"},
        {"tr", "Standart dışı sayfa formatı .pmp dosyalarını düzenleme"},
        {"vi", "Chỉnh sửa tệp định dạng trang không chuẩn .pmp"}
    }

    Private Shared ReadOnly ButtonOpenFile As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Открыть файл PMP"},
        {"en", "Open PMP file"},
        {"zh-tw", "開啟 PMP 檔案"},
        {"cs", "Otevřít soubor PMP"},
        {"de", "PMP-Datei öffnen"},
        {"fr", "Ouvrir le fichier PMP"},
        {"it", "Apri file PMP"},
        {"hi", "PMP फ़ाइल खोलें"},
        {"pl", "Otwórz plik PMP"},
        {"sr", "Otvori PMP datoteku"},
        {"es", "Abrir archivo PMP"},
        {"tr", "PMP dosyasını aç"},
        {"vi", "Mở tệp PMP"}
    }

    Private Shared ReadOnly ButtonAddFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Добавить форматы"},
        {"en", "Add formats"},
        {"zh-tw", "新增格式"},
        {"cs", "Přidat formáty"},
        {"de", "Formate hinzufügen"},
        {"fr", "Ajouter des formats"},
        {"it", "Aggiungi formati"},
        {"hi", "प्रारूप जोड़ें"},
        {"pl", "Dodaj formaty"},
        {"sr", "Dodaj formate"},
        {"es", "Agregar formatos"},
        {"tr", "Formatlar ekle"},
        {"vi", "Thêm định dạng"}
    }

    ''' <summary>
    ''' The trailing ellipsis is part of each translated string, so it must be kept in every
    ''' language entry of Button_SaveFile's caption.
    ''' </summary>
    Private Shared ReadOnly ButtonSaveFile As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сохранить файл как..."},
        {"en", "Save file as..."},
        {"zh-tw", "另存新檔..."},
        {"cs", "Uložit soubor jako..."},
        {"de", "Datei speichern als..."},
        {"fr", "Enregistrer le fichier sous..."},
        {"it", "Salva file come..."},
        {"hi", "फ़ाइल को इस रूप में सहेजें..."},
        {"pl", "Zapisz plik jako..."},
        {"sr", "Sačuvaj datoteku kao..."},
        {"es", "Guardar archivo como..."},
        {"tr", "Dosyayı farklı kaydet..."},
        {"vi", "Lưu tệp với tên..."}
    }

    Private Shared ReadOnly ButtonSortStart As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сортировать"},
        {"en", "Sort"},
        {"zh-tw", "排序"},
        {"cs", "Seřadit"},
        {"de", "Sortieren"},
        {"fr", "Trier"},
        {"it", "Ordina"},
        {"hi", "क्रमबद्ध करें"},
        {"pl", "Sortuj"},
        {"sr", "Sortiraj"},
        {"es", "Ordenar"},
        {"tr", "Sırala"},
        {"vi", "Sắp xếp"}
    }

    Private Shared ReadOnly ButtonRenameFormat As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Переименовать выбранный формат"},
        {"en", "Rename selected format"},
        {"zh-tw", "重新命名所選格式"},
        {"cs", "Přejmenovat vybraný formát"},
        {"de", "Ausgewähltes Format umbenennen"},
        {"fr", "Renommer le format sélectionné"},
        {"it", "Rinomina formato selezionato"},
        {"hi", "चयनित प्रारूप का नाम बदलें"},
        {"pl", "Zmień nazwę wybranego formatu"},
        {"sr", "Preimenuj odabrani format"},
        {"es", "Renombrar formato seleccionado"},
        {"tr", "Seçili formatı yeniden adlandır"},
        {"vi", "Đổi tên định dạng đã chọn"}
    }

    ''' <summary>
    ''' Label captions include their trailing colon in each translation, so the form adds no
    ''' punctuation of its own.
    ''' </summary>
    Private Shared ReadOnly TxtFileVersion As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Версия:"},
        {"en", "Version:"},
        {"zh-tw", "版本:"},
        {"cs", "Verze:"},
        {"de", "Version:"},
        {"fr", "Version:"},
        {"it", "Versione:"},
        {"hi", "संस्करण:"},
        {"pl", "Wersja:"},
        {"sr", "Verzija:"},
        {"es", "Versión:"},
        {"tr", "Sürüm:"},
        {"vi", "Phiên bản:"}
    }

    Private Shared ReadOnly TxtFileName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Имя файла:"},
        {"en", "File name:"},
        {"zh-tw", "檔案名稱:"},
        {"cs", "Název souboru:"},
        {"de", "Dateiname:"},
        {"fr", "Nom du fichier:"},
        {"it", "Nome del file:"},
        {"hi", "फ़ाइल का नाम:"},
        {"pl", "Nazwa pliku:"},
        {"sr", "Naziv datoteke:"},
        {"es", "Nombre del archivo:"},
        {"tr", "Dosya adı:"},
        {"vi", "Tên tệp:"}
    }

    Private Shared ReadOnly TxtDriverName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Драйвер:"},
        {"en", "Driver:"},
        {"zh-tw", "驅動程式:"},
        {"cs", "Ovladač:"},
        {"de", "Treiber:"},
        {"fr", "Pilote:"},
        {"it", "Driver:"},
        {"hi", "ड्राइवर:"},
        {"pl", "Sterownik:"},
        {"sr", "Draјver:"},
        {"es", "Controlador:"},
        {"tr", "Sürücü:"},
        {"vi", "Trình điều khiển:"}
    }

    ''' <summary>
    ''' GroupSort shares the English text "Sort" with ButtonSortStart but has its own dictionary.
    ''' This lets the group caption and the button caption differ in other languages, as German
    ''' Sortierung against Sortieren shows.
    ''' </summary>
    Private Shared ReadOnly GroupSort As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "Сортировка"},
        {"en", "Sort"},
        {"zh-tw", "排序"},
        {"cs", "Řazení"},
        {"de", "Sortierung"},
        {"fr", "Tri"},
        {"it", "Ordinamento"},
        {"hi", "क्रमबद्ध करें"},
        {"pl", "Sortowanie"},
        {"sr", "Sortiranje"},
        {"es", "Ordenar"},
        {"tr", "Sıralama"},
        {"vi", "Sắp xếp"}
    }

    Private Shared ReadOnly GroupParam As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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
        {"vi", "Tham số"}
    }

    ''' <summary>
    ''' The five radio captions match, by name, the five ControlValue properties of
    ''' ParFormEditFilePMP.
    ''' </summary>
    Private Shared ReadOnly RadioSortByName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По - Наименование"},
        {"en", "By - Name"},
        {"zh-tw", "按 - 名稱"},
        {"cs", "Podle - Názvu"},
        {"de", "Nach - Name"},
        {"fr", "Par - Nom"},
        {"it", "Per - Nome"},
        {"hi", "द्वारा - नाम"},
        {"pl", "Według - Nazwy"},
        {"sr", "Po - Nazivu"},
        {"es", "Por - Nombre"},
        {"tr", "Ada göre"},
        {"vi", "Theo - Tên"}
    }

    Private Shared ReadOnly RadioSortByWidth As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По - Ширина"},
        {"en", "By - Width"},
        {"zh-tw", "按 - 寬度"},
        {"cs", "Podle - Šířky"},
        {"de", "Nach - Breite"},
        {"fr", "Par - Largeur"},
        {"it", "Per - Larghezza"},
        {"hi", "द्वारा - चौड़ाई"},
        {"pl", "Według - Szerokości"},
        {"sr", "Po - Širini"},
        {"es", "Por - Ancho"},
        {"tr", "Genişliğe göre"},
        {"vi", "Theo - Chiều rộng"}
    }

    Private Shared ReadOnly RadioSortByHeight As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По - Высота"},
        {"en", "By - Height"},
        {"zh-tw", "按 - 高度"},
        {"cs", "Podle - Výšky"},
        {"de", "Nach - Höhe"},
        {"fr", "Par - Hauteur"},
        {"it", "Per - Altezza"},
        {"hi", "द्वारा - ऊंचाई"},
        {"pl", "Według - Wysokości"},
        {"sr", "Po - Visini"},
        {"es", "Por - Altura"},
        {"tr", "Yüksekliğe göre"},
        {"vi", "Theo - Chiều cao"}
    }

    Private Shared ReadOnly RadioSortByVerh As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По возрастанию"},
        {"en", "Ascending"},
        {"zh-tw", "遞增"},
        {"cs", "Vzestupně"},
        {"de", "Aufsteigend"},
        {"fr", "Croissant"},
        {"it", "Crescente"},
        {"hi", "आरोही"},
        {"pl", "Rosnąco"},
        {"sr", "Rastuće"},
        {"es", "Ascendente"},
        {"tr", "Artan"},
        {"vi", "Tăng dần"}
    }

    Private Shared ReadOnly RadioSortByNiz As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
        {"ru", "По убыванию"},
        {"en", "Descending"},
        {"zh-tw", "遞減"},
        {"cs", "Sestupně"},
        {"de", "Absteigend"},
        {"fr", "Décroissant"},
        {"it", "Decrescente"},
        {"hi", "अवरोही"},
        {"pl", "Malejąco"},
        {"sr", "Opadajuće"},
        {"es", "Descendente"},
        {"tr", "Azalan"},
        {"vi", "Giảm dần"}
    }

    ''' <summary>
    ''' Column captions are applied to HeaderText rather than Text in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly ColFormatName As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ColFormatWidth As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ColFormatHeight As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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
    ''' Context-menu captions follow. ContMenuAddRowsVerh and ContMenuAddRowNiz differ in plural
    ''' form, but each is assigned to the identically named menu item.
    ''' </summary>
    Private Shared ReadOnly ContMenuCopy As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuCopyAll As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuPaste As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuAddRowsVerh As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuAddRowNiz As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuDeleteRow As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

    Private Shared ReadOnly ContMenuClear As Dictionary(Of String, String) = New Dictionary(Of String, String) From {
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

#End Region

    ''' <summary>
    ''' Writes straight into the form's controls, so those controls must already exist. A Nothing
    ''' form returns with no changes, and calling the method again with another code simply
    ''' overwrites every caption.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempEditFilePMP, LangCode As String)
        ' With On Error Resume Next, a failing assignment (for example, a control that is Nothing)
        ' is skipped and the remaining captions are still applied. No error reaches the caller.
        On Error Resume Next
        If ActiveForm Is Nothing Then Exit Sub
        ' Invariant lowercasing turns "zh-TW" into "zh-tw" and "EN" into "en" so they match the
        ' keys, but a regional code such as "en-US" has no key and falls back to Russian. If
        ' LangCode is Nothing, this call throws and lang stays Nothing. Each GetTranslation then
        ' resumes past its failing ContainsKey and returns the Russian text.
        Dim lang = LangCode.ToLowerInvariant()
        ' The window title comes from FormTitle, while TXT_Name below receives the longer heading.
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.Button_OpenFile.Text = GetTranslation(ButtonOpenFile, lang)
        ActiveForm.Button_AddFormat.Text = GetTranslation(ButtonAddFormat, lang)
        ActiveForm.Button_SaveFile.Text = GetTranslation(ButtonSaveFile, lang)
        ActiveForm.Button_SortStart.Text = GetTranslation(ButtonSortStart, lang)
        ActiveForm.Button_RenameFormat.Text = GetTranslation(ButtonRenameFormat, lang)
        ActiveForm.TXT_FileVersion.Text = GetTranslation(TxtFileVersion, lang)
        ActiveForm.TXT_FileName.Text = GetTranslation(TxtFileName, lang)
        ActiveForm.TXT_DriverName.Text = GetTranslation(TxtDriverName, lang)
        ActiveForm.Group_Sort.Text = GetTranslation(GroupSort, lang)
        ActiveForm.Group_Param.Text = GetTranslation(GroupParam, lang)
        ' These radio buttons share names with the ParFormEditFilePMP properties, but here only
        ' their Text changes and their checked state is left alone.
        ActiveForm.Radio_SortByName.Text = GetTranslation(RadioSortByName, lang)
        ActiveForm.Radio_SortByWidth.Text = GetTranslation(RadioSortByWidth, lang)
        ActiveForm.Radio_SortByHeight.Text = GetTranslation(RadioSortByHeight, lang)
        ActiveForm.Radio_SortByVerh.Text = GetTranslation(RadioSortByVerh, lang)
        ActiveForm.Radio_SortByNiz.Text = GetTranslation(RadioSortByNiz, lang)
        ' Grid column headers are set through HeaderText.
        ActiveForm.ColFormatName.HeaderText = GetTranslation(ColFormatName, lang)
        ActiveForm.ColFormatWidth.HeaderText = GetTranslation(ColFormatWidth, lang)
        ActiveForm.ColFormatHeight.HeaderText = GetTranslation(ColFormatHeight, lang)
        ' Each context-menu caption is resolved on its own, so a missing key for one item does not
        ' affect the others.
        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, lang)
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, lang)
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, lang)
        ActiveForm.ContMenu_AddRowsVerh.Text = GetTranslation(ContMenuAddRowsVerh, lang)
        ActiveForm.ContMenu_AddRowNiz.Text = GetTranslation(ContMenuAddRowNiz, lang)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, lang)
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, lang)
    End Sub

    ''' <summary>
    ''' Resolves one caption in a fixed order: the exact code, then "ru", then whatever value the
    ''' dictionary enumerates first, then an empty string. For example, "ja" is not a key but "ru"
    ''' is, so the Russian text is returned.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A Nothing table yields an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty

        ' ContainsKey uses the dictionary's default string comparer, which is case-sensitive.
        ' Callers must therefore pass a lowercase code, as ApplyLanguage does.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only when neither the requested code nor "ru" is present. First is the LINQ
        ' extension and depends on the dictionary's enumeration order, which Dictionary does not
        ' formally define.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' A table with no entries ends here with an empty string.
        Return String.Empty
    End Function

End Class
