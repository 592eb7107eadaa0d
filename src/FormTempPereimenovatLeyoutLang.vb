''' <summary>
''' Holds translated captions for the FormTempPereimenovatLeyout window and applies them to its
''' controls. Each shared read-only dictionary maps a lowercase language code to the text of one
''' control, and every dictionary here lists the same thirteen codes. ApplyLanguage lowercases the
''' requested code and asks GetTranslation for each control's entry. When the code is absent,
''' GetTranslation falls back to Russian and then to any stored value. The dictionaries are built
''' once when the type initializes, and the code shown only reads them.
''' </summary>
Public Class FormTempPereimenovatLeyoutLang

    ''' <summary>
    ''' Window caption; the keys are lowercase, including zh-tw, because ApplyLanguage lowercases
    ''' the requested code, so zh-TW still finds this entry.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Переименовать вкладки ( Layout )"},
        {"en", "Rename tabs (Layout)"},
        {"zh-tw", "重新命名頁籤（佈局）"},
        {"cs", "Přejmenovat karty (Layout)"},
        {"de", "Registerkarten umbenennen (Layout)"},
        {"fr", "Renommer les onglets (Layout)"},
        {"it", "Rinomina schede (Layout)"},
        {"hi", "टैब का नाम बदलें (लेआउट)"},
        {"pl", "Zmień nazwy kart (Layout)"},
        {"sr", "Preimenuj kartice (Layout)"},
        {"es", "Renombrar pestañas (Layout)"},
        {"tr", "Sekmeleri yeniden adlandır (Layout)"},
        {"vi", "Đổi tên các tab (Bố cục)"}
    }

    ''' <summary>
    ''' Caption of Button_Default; like every table here it has a ru entry, which GetTranslation
    ''' returns for unlisted codes such as ja.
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
    ''' Caption of Button_Save, looked up with the same lowercased code as the other captions so all
    ''' controls switch language together.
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
    ''' Caption of Button_Update, resolved by the same lookup order as the other tables.
    ''' </summary>
    Private Shared ReadOnly ButtonUpdate As New Dictionary(Of String, String) From {
        {"ru", "Обновить"},
        {"en", "Update"},
        {"zh-tw", "更新"},
        {"cs", "Aktualizovat"},
        {"de", "Aktualisieren"},
        {"fr", "Mettre à jour"},
        {"it", "Aggiorna"},
        {"hi", "अपडेट करें"},
        {"pl", "Aktualizuj"},
        {"sr", "Ažuriraj"},
        {"es", "Actualizar"},
        {"tr", "Güncelle"},
        {"vi", "Cập nhật"}
    }

    ''' <summary>
    ''' Caption of Button_Start; some languages keep the upper-case START while others translate it,
    ''' and each entry is returned exactly as written.
    ''' </summary>
    Private Shared ReadOnly ButtonStart As New Dictionary(Of String, String) From {
        {"ru", "СТАРТ"},
        {"en", "START"},
        {"zh-tw", "開始"},
        {"cs", "START"},
        {"de", "START"},
        {"fr", "DÉMARRER"},
        {"it", "AVVIA"},
        {"hi", "शुरू करें"},
        {"pl", "START"},
        {"sr", "START"},
        {"es", "INICIAR"},
        {"tr", "BAŞLAT"},
        {"vi", "BẮT ĐẦU"}
    }

    ''' <summary>
    ''' Caption of Button_Cancel.
    ''' </summary>
    Private Shared ReadOnly ButtonCancel As New Dictionary(Of String, String) From {
        {"ru", "Отмена"},
        {"en", "Cancel"},
        {"zh-tw", "取消"},
        {"cs", "Zrušit"},
        {"de", "Abbrechen"},
        {"fr", "Annuler"},
        {"it", "Annulla"},
        {"hi", "रद्द करें"},
        {"pl", "Anuluj"},
        {"sr", "Otkaži"},
        {"es", "Cancelar"},
        {"tr", "İptal"},
        {"vi", "Hủy"}
    }

    ''' <summary>
    ''' Title of the Group_NameFile frame.
    ''' </summary>
    Private Shared ReadOnly GroupNameFile As New Dictionary(Of String, String) From {
        {"ru", "Новое Имя вкладки ( Layout )"},
        {"en", "New Tab Name (Layout)"},
        {"zh-tw", "新頁籤名稱（佈局）"},
        {"cs", "Nový název karty (Layout)"},
        {"de", "Neuer Registerkartenname (Layout)"},
        {"fr", "Nouveau nom d'onglet (Layout)"},
        {"it", "Nuovo nome scheda (Layout)"},
        {"hi", "नया टैब नाम (लेआउट)"},
        {"pl", "Nowa nazwa karty (Layout)"},
        {"sr", "Novi naziv kartice (Layout)"},
        {"es", "Nuevo nombre de pestaña (Layout)"},
        {"tr", "Yeni Sekme Adı (Layout)"},
        {"vi", "Tên tab mới (Bố cục)"}
    }

    ''' <summary>
    ''' Title of the Group_Nastroika frame.
    ''' </summary>
    Private Shared ReadOnly GroupNastroika As New Dictionary(Of String, String) From {
        {"ru", "Настройка"},
        {"en", "Settings"},
        {"zh-tw", "設定"},
        {"cs", "Nastavení"},
        {"de", "Einstellungen"},
        {"fr", "Paramètres"},
        {"it", "Impostazioni"},
        {"hi", "सेटिंग्स"},
        {"pl", "Ustawienia"},
        {"sr", "Podešavanja"},
        {"es", "Configuración"},
        {"tr", "Ayarlar"},
        {"vi", "Cài đặt"}
    }

    ''' <summary>
    ''' Text of the Radio_Vseh option.
    ''' </summary>
    Private Shared ReadOnly RadioVseh As New Dictionary(Of String, String) From {
        {"ru", "Изменить все вкладки"},
        {"en", "Change all tabs"},
        {"zh-tw", "變更所有頁籤"},
        {"cs", "Změnit všechny karty"},
        {"de", "Alle Registerkarten ändern"},
        {"fr", "Changer tous les onglets"},
        {"it", "Cambia tutte le schede"},
        {"hi", "सभी टैब बदलें"},
        {"pl", "Zmień wszystkie karty"},
        {"sr", "Promeni sve kartice"},
        {"es", "Cambiar todas las pestañas"},
        {"tr", "Tüm sekmeleri değiştir"},
        {"vi", "Thay đổi tất cả tab"}
    }

    ''' <summary>
    ''' Text of the Radio_PoTabl option.
    ''' </summary>
    Private Shared ReadOnly RadioPoTabl As New Dictionary(Of String, String) From {
        {"ru", "Изменить только по таблице (после поиска)"},
        {"en", "Change only by table (after search)"},
        {"zh-tw", "僅按表格變更（搜尋後）"},
        {"cs", "Změnit pouze podle tabulky (po vyhledání)"},
        {"de", "Nur nach Tabelle ändern (nach Suche)"},
        {"fr", "Changer uniquement par tableau (après recherche)"},
        {"it", "Cambia solo per tabella (dopo la ricerca)"},
        {"hi", "केवल तालिका द्वारा बदलें (खोज के बाद)"},
        {"pl", "Zmień tylko według tabeli (po wyszukaniu)"},
        {"sr", "Promeni samo po tabeli (nakon pretrage)"},
        {"es", "Cambiar solo por tabla (después de la búsqueda)"},
        {"tr", "Yalnızca tabloya göre değiştir (arama sonrası)"},
        {"vi", "Chỉ thay đổi theo bảng (sau khi tìm kiếm)"}
    }

    ''' <summary>
    ''' Text of the TXT_Pereimenovat label.
    ''' </summary>
    Private Shared ReadOnly TxtPereimenovat As New Dictionary(Of String, String) From {
        {"ru", "Переименование производится только в активном документе"},
        {"en", "Renaming is performed only in the active document"},
        {"zh-tw", "僅在活動文件中進行重新命名"},
        {"cs", "Přejmenování se provádí pouze v aktivním dokumentu"},
        {"de", "Die Umbenennung erfolgt nur im aktiven Dokument"},
        {"fr", "Le renommage est effectué uniquement dans le document actif"},
        {"it", "La ridenominazione viene eseguita solo nel documento attivo"},
        {"hi", "नाम बदलना केवल सक्रिय दस्तावेज़ में किया जाता है"},
        {"pl", "Zmiana nazwy jest wykonywana tylko w aktywnym dokumencie"},
        {"sr", "Preimenovanje se vrši samo u aktivnom dokumentu"},
        {"es", "El cambio de nombre se realiza solo en el documento activo"},
        {"tr", "Yeniden adlandırma yalnızca etkin belgede yapılır"},
        {"vi", "Đổi tên chỉ được thực hiện trong tài liệu đang hoạt động"}
    }

    ''' <summary>
    ''' Text of the TXT_StrokaNameFile label; the doubled quotes inside each literal yield one quote
    ''' character, so the label shows the dash in quotes.
    ''' </summary>
    Private Shared ReadOnly TxtStrokaNameFile As New Dictionary(Of String, String) From {
        {"ru", "Номера через разделитель ""-"" :"},
        {"en", "Numbers separated by ""-"" :"},
        {"zh-tw", "以 ""-"" 分隔的號碼 :"},
        {"cs", "Čísla oddělená ""-"" :"},
        {"de", "Durch ""-"" getrennte Nummern :"},
        {"fr", "Numéros séparés par ""-"" :"},
        {"it", "Numeri separati da ""-"" :"},
        {"hi", """-"" द्वारा अलग किए गए नंबर :"},
        {"pl", "Liczby oddzielone ""-"" :"},
        {"sr", "Brojevi odvojeni sa ""-"" :"},
        {"es", "Números separados por ""-"" :"},
        {"tr", """-"" ile ayrılmış numaralar :"},
        {"vi", "Các số được phân cách bằng ""-"" :"}
    }

    ''' <summary>
    ''' Text of the TXT_Razdelitel label.
    ''' </summary>
    Private Shared ReadOnly TxtRazdelitel As New Dictionary(Of String, String) From {
        {"ru", "Вставить между значеними :"},
        {"en", "Insert between values :"},
        {"zh-tw", "在值之間插入 :"},
        {"cs", "Vložit mezi hodnoty :"},
        {"de", "Zwischen Werte einfügen :"},
        {"fr", "Insérer entre les valeurs :"},
        {"it", "Inserisci tra i valori :"},
        {"hi", "मानों के बीच डालें :"},
        {"pl", "Wstaw między wartościami :"},
        {"sr", "Ubaci između vrednosti :"},
        {"es", "Insertar entre valores :"},
        {"tr", "Değerler arasına ekle :"},
        {"vi", "Chèn giữa các giá trị :"}
    }

    ''' <summary>
    ''' Header of the form's ColOldName column; the dictionary shares the column's name, and
    ''' ApplyLanguage reaches the column through ActiveForm so the two do not clash.
    ''' </summary>
    Private Shared ReadOnly ColOldName As New Dictionary(Of String, String) From {
        {"ru", "Старое название"},
        {"en", "Old name"},
        {"zh-tw", "舊名稱"},
        {"cs", "Starý název"},
        {"de", "Alter Name"},
        {"fr", "Ancien nom"},
        {"it", "Vecchio nome"},
        {"hi", "पुराना नाम"},
        {"pl", "Stara nazwa"},
        {"sr", "Stari naziv"},
        {"es", "Nombre antiguo"},
        {"tr", "Eski ad"},
        {"vi", "Tên cũ"}
    }

    ''' <summary>
    ''' Header of the form's ColNewName column, reached through ActiveForm like the one above.
    ''' </summary>
    Private Shared ReadOnly ColNewName As New Dictionary(Of String, String) From {
        {"ru", "Новое название"},
        {"en", "New name"},
        {"zh-tw", "新名稱"},
        {"cs", "Nový název"},
        {"de", "Neuer Name"},
        {"fr", "Nouveau nom"},
        {"it", "Nuovo nome"},
        {"hi", "नया नाम"},
        {"pl", "Nowa nazwa"},
        {"sr", "Novi naziv"},
        {"es", "Nuevo nombre"},
        {"tr", "Yeni ad"},
        {"vi", "Tên mới"}
    }

    ''' <summary>
    ''' Header of the form's ColNomerTab column.
    ''' </summary>
    Private Shared ReadOnly ColNomerTab As New Dictionary(Of String, String) From {
        {"ru", "Номер Вкладки"},
        {"en", "Tab Number"},
        {"zh-tw", "頁籤編號"},
        {"cs", "Číslo karty"},
        {"de", "Registerkartennummer"},
        {"fr", "Numéro d'onglet"},
        {"it", "Numero scheda"},
        {"hi", "टैब संख्या"},
        {"pl", "Numer karty"},
        {"sr", "Broj kartice"},
        {"es", "Número de pestaña"},
        {"tr", "Sekme Numarası"},
        {"vi", "Số tab"}
    }

    ''' <summary>
    ''' Text of the Menu_ButtonCopy menu item.
    ''' </summary>
    Private Shared ReadOnly MenuButtonCopy As New Dictionary(Of String, String) From {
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
    ''' Text of the Menu_ButtonPaste menu item.
    ''' </summary>
    Private Shared ReadOnly MenuButtonPaste As New Dictionary(Of String, String) From {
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
    ''' Text of the Menu_ButtonDeleteRow menu item.
    ''' </summary>
    Private Shared ReadOnly MenuButtonDeleteRow As New Dictionary(Of String, String) From {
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


    ' ===== Public ApplyLanguage ========================================================

    Public Shared Sub ApplyLanguage(ActiveForm As FormTempPereimenovatLeyout, LangCode As String)
        ' A failing assignment, such as a control that is Nothing, is skipped and the remaining
        ' captions are still set.
        On Error Resume Next
        ' Without a form there is nothing to caption, so the routine returns before any lookup.
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercasing with the invariant culture makes EN and en both select the English entries,
        ' whatever the current culture.
        Dim lang = LangCode.ToLowerInvariant()
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, lang)
        ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, lang)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, lang)
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, lang)
        ActiveForm.Group_Nastroika.Text = GetTranslation(GroupNastroika, lang)
        ActiveForm.Radio_Vseh.Text = GetTranslation(RadioVseh, lang)
        ActiveForm.Radio_PoTabl.Text = GetTranslation(RadioPoTabl, lang)
        ActiveForm.TXT_Pereimenovat.Text = GetTranslation(TxtPereimenovat, lang)
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, lang)
        ActiveForm.TXT_Razdelitel.Text = GetTranslation(TxtRazdelitel, lang)
        ' Grid columns take their caption through HeaderText rather than Text.
        ActiveForm.ColOldName.HeaderText = GetTranslation(ColOldName, lang)
        ActiveForm.ColNewName.HeaderText = GetTranslation(ColNewName, lang)
        ActiveForm.ColNomerTab.HeaderText = GetTranslation(ColNomerTab, lang)
        ' Menu items of the grid's context menu are captioned last; their order here does not
        ' affect the result.
        ActiveForm.Menu_ButtonCopy.Text = GetTranslation(MenuButtonCopy, lang)
        ActiveForm.Menu_ButtonPaste.Text = GetTranslation(MenuButtonPaste, lang)
        ActiveForm.Menu_ButtonDeleteRow.Text = GetTranslation(MenuButtonDeleteRow, lang)
    End Sub


    ' ===== Common function for dictionary search by language ======================

    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        On Error Resume Next
        ' A missing table yields an empty caption instead of an exception.
        If Dictionary Is Nothing Then Return String.Empty
        ' Lookup order is the exact code, then ru, then the first value the dictionary enumerates,
        ' then empty. With the tables above, de returns the German text and ja the Russian one;
        ' the last two branches are reached only for a dictionary without a ru key.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' Count was checked to be above zero, so First has an element to return.
            Return Dictionary.Values.First()
        Else
            Return String.Empty
        End If
    End Function

End Class
