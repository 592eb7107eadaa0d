''' <summary>
''' Supplies the interface text of the FormTempNumeration window in thirteen languages and writes it
''' onto that form's controls. Each Shared ReadOnly dictionary holds one caption, keyed by a
''' lowercase language code: ru, en, zh-tw, cs, de, fr, it, hi, pl, sr, es, tr and vi. A caller
''' passes an already built form and a language code to ApplyLanguage. ApplyLanguage lowercases the
''' code once and, for each captioned control, asks GetTranslation for the matching string.
''' GetTranslation falls back to the Russian entry when the code is unknown, so an unsupported
''' language gives Russian labels rather than blanks. The class keeps no per-form state, and the
''' tables are built once and shared by every form instance.
''' </summary>
Public Class FormTempNumerationLang

    ''' <summary>
    ''' Window caption, assigned to ActiveForm.Text. As in every table here, keys must stay
    ''' lowercase, because ApplyLanguage lowercases the requested code before the case-sensitive
    ''' lookup. Each From initializer calls Add for each pair, so a duplicate key in any table would
    ''' throw during type initialization. Every use of this class would then fail, not only that one
    ''' caption.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Изменение нумерации номеров листов, страниц"},
        {"en", "Change numbering of sheets, pages"},
        {"zh-tw", "變更圖紙、頁面的編號"},
        {"cs", "Změna číslování listů, stránek"},
        {"de", "Nummerierung von Blättern, Seiten ändern"},
        {"fr", "Modifier la numérotation des feuilles, pages"},
        {"it", "Cambia numerazione di fogli, pagine"},
        {"hi", "शीट, पेजों की संख्या बदलें"},
        {"pl", "Zmień numerację arkuszy, stron"},
        {"sr", "Promeni numeraciju listova, stranica"},
        {"es", "Cambiar numeración de hojas, páginas"},
        {"tr", "Sayfaların, sayfaların numaralandırmasını değiştir"},
        {"vi", "Thay đổi đánh số trang, trang"}
    }

    ''' <summary>
    ''' Caption for Button_Default. Fallback is decided per table. If a language were added to the
    ''' other tables but not to this one, this button alone would show Russian while the rest
    ''' followed the chosen language.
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
    ''' Caption for Button_Save. Values are applied exactly as written, with no trimming or case
    ''' change, so spacing and punctuation here appear on the button unchanged.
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
    ''' Caption for Button_Update. It follows the same lookup and Russian fallback as every other
    ''' table.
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
    ''' Caption for Button_Start. Several entries are stored in capitals, for example START and
    ''' DÉMARRER, and they stay that way because only the language key, never the value, is
    ''' case-converted.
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
    ''' Caption for Button_Cancel. It is resolved independently of the other buttons, so a failure
    ''' to set it leaves only this button's existing text in place.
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
    ''' Caption for Button_UdalitNomera. The English entry is the single word "Delete", while
    ''' ContMenuDeleteRow holds the longer "Delete row". The two controls get their wording only
    ''' from these separate tables.
    ''' </summary>
    Private Shared ReadOnly ButtonUdalitNomera As New Dictionary(Of String, String) From {
        {"ru", "Удалить"},
        {"en", "Delete"},
        {"zh-tw", "刪除"},
        {"cs", "Smazat"},
        {"de", "Löschen"},
        {"fr", "Supprimer"},
        {"it", "Elimina"},
        {"hi", "हटाएँ"},
        {"pl", "Usuń"},
        {"sr", "Obriši"},
        {"es", "Eliminar"},
        {"tr", "Sil"},
        {"vi", "Xóa"}
    }

    ''' <summary>
    ''' Caption for the Group_Udalit container. It is the longest group text in the class, a full
    ''' phrase with a parenthetical, and it is passed through unchanged like the shorter captions.
    ''' </summary>
    Private Shared ReadOnly GroupUdalit As New Dictionary(Of String, String) From {
        {"ru", "Удалить все найденные номера (полная очистка)"},
        {"en", "Delete all found numbers (full clear)"},
        {"zh-tw", "刪除所有找到的編號（完全清除）"},
        {"cs", "Smazat všechna nalezená čísla (úplné vymazání)"},
        {"de", "Alle gefundenen Nummern löschen (vollständige Bereinigung)"},
        {"fr", "Supprimer tous les numéros trouvés (effacement complet)"},
        {"it", "Elimina tutti i numeri trovati (cancellazione completa)"},
        {"hi", "सभी मिले नंबरों को हटाएँ (पूर्ण सफाई)"},
        {"pl", "Usuń wszystkie znalezione numery (pełne czyszczenie)"},
        {"sr", "Obriši sve pronađene brojeve (potpuno čišćenje)"},
        {"es", "Eliminar todos los números encontrados (limpieza completa)"},
        {"tr", "Bulunan tüm numaraları sil (tam temizlik)"},
        {"vi", "Xóa tất cả số đã tìm thấy (xóa hoàn toàn)"}
    }

    ''' <summary>
    ''' Caption for the Group_NomerParametri container. It is looked up with the same lowercased
    ''' code as every other caption in a single ApplyLanguage call.
    ''' </summary>
    Private Shared ReadOnly GroupNomerParametri As New Dictionary(Of String, String) From {
        {"ru", "Параметры нумерации"},
        {"en", "Numbering parameters"},
        {"zh-tw", "編號參數"},
        {"cs", "Parametry číslování"},
        {"de", "Nummerierungsparameter"},
        {"fr", "Paramètres de numérotation"},
        {"it", "Parametri di numerazione"},
        {"hi", "नंबरिंग पैरामीटर"},
        {"pl", "Parametry numeracji"},
        {"sr", "Parametri numeracije"},
        {"es", "Parámetros de numeración"},
        {"tr", "Numaralandırma parametreleri"},
        {"vi", "Tham số đánh số"}
    }

    ''' <summary>
    ''' Caption for the Group_List container. It is declared next to GroupStranica and GroupVsego,
    ''' and these three group captions are assigned one after another in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly GroupList As New Dictionary(Of String, String) From {
        {"ru", "Номер Листа"},
        {"en", "Sheet Number"},
        {"zh-tw", "圖紙編號"},
        {"cs", "Číslo listu"},
        {"de", "Blattnummer"},
        {"fr", "Numéro de feuille"},
        {"it", "Numero foglio"},
        {"hi", "शीट संख्या"},
        {"pl", "Numer arkusza"},
        {"sr", "Broj lista"},
        {"es", "Número de hoja"},
        {"tr", "Sayfa Numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' Caption for the Group_Stranica container. It is resolved on its own, so its fallback does
    ''' not depend on the GroupList table next to it.
    ''' </summary>
    Private Shared ReadOnly GroupStranica As New Dictionary(Of String, String) From {
        {"ru", "Номер Страницы"},
        {"en", "Page Number"},
        {"zh-tw", "頁碼"},
        {"cs", "Číslo stránky"},
        {"de", "Seitenzahl"},
        {"fr", "Numéro de page"},
        {"it", "Numero di pagina"},
        {"hi", "पृष्ठ संख्या"},
        {"pl", "Numer strony"},
        {"sr", "Broj stranice"},
        {"es", "Número de página"},
        {"tr", "Sayfa Numarası"},
        {"vi", "Số trang"}
    }

    ''' <summary>
    ''' Caption for the Group_Vsego container. In English it reads "Total sheets", the same wording
    ''' that CheckUdalitVsegoListov and the TxtTabl*VsegoListov headers build on.
    ''' </summary>
    Private Shared ReadOnly GroupVsego As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Text of the Check_SplitByLine check box. Each entry holds two sentences in one string, so
    ''' the check box shows both sentences as a single label.
    ''' </summary>
    Private Shared ReadOnly CheckSplitByLine As New Dictionary(Of String, String) From {
        {"ru", "Делить на Линии. Каждая линия рассчитывается отдельно."},
        {"en", "Divide by Lines. Each line is calculated separately."},
        {"zh-tw", "按線劃分。每條線單獨計算。"},
        {"cs", "Dělit podle Linek. Každá linka se počítá samostatně."},
        {"de", "Nach Linien aufteilen. Jede Linie wird separat berechnet."},
        {"fr", "Diviser par Lignes. Chaque ligne est calculée séparément."},
        {"it", "Dividi per Linee. Ogni linea viene calcolata separatamente."},
        {"hi", "लाइनों द्वारा विभाजित करें। प्रत्येक लाइन की गणना अलग से की जाती है।"},
        {"pl", "Podziel według Linii. Każda linia jest obliczana osobno."},
        {"sr", "Podeli po Linijama. Svaka linija se izračunava posebno."},
        {"es", "Dividir por Líneas. Cada línea se calcula por separado."},
        {"tr", "Hatlarına göre böl. Her hat ayrı ayrı hesaplanır."},
        {"vi", "Chia theo Đường. Mỗi đường được tính riêng biệt."}
    }

    ''' <summary>
    ''' Text of the Check_SplitByGruppa check box. After the first sentence each entry lists sample
    ''' sequences. In those sequences F3 and F6 keep Latin letters in every language, and only the
    ''' word for title is translated.
    ''' </summary>
    Private Shared ReadOnly CheckSplitByGruppa As New Dictionary(Of String, String) From {
        {"ru", "Делить на Группы. Титул-Ф3-Ф6, Титул-Ф3..., Ф3-Ф6..."},
        {"en", "Divide by Groups. Title-F3-F6, Title-F3..., F3-F6..."},
        {"zh-tw", "按群組劃分。標題-F3-F6，標題-F3...，F3-F6..."},
        {"cs", "Dělit podle Skupin. Titul-F3-F6, Titul-F3..., F3-F6..."},
        {"de", "Nach Gruppen aufteilen. Titel-F3-F6, Titel-F3..., F3-F6..."},
        {"fr", "Diviser par Groupes. Titre-F3-F6, Titre-F3..., F3-F6..."},
        {"it", "Dividi per Gruppi. Titolo-F3-F6, Titolo-F3..., F3-F6..."},
        {"hi", "समूहों द्वारा विभाजित करें। शीर्षक-F3-F6, शीर्षक-F3..., F3-F6..."},
        {"pl", "Podziel według Grup. Tytuł-F3-F6, Tytuł-F3..., F3-F6..."},
        {"sr", "Podeli po Grupama. Naslov-F3-F6, Naslov-F3..., F3-F6..."},
        {"es", "Dividir por Grupos. Título-F3-F6, Título-F3..., F3-F6..."},
        {"tr", "Gruplara göre böl. Başlık-F3-F6, Başlık-F3..., F3-F6..."},
        {"vi", "Chia theo Nhóm. Tiêu đề-F3-F6, Tiêu đề-F3..., F3-F6..."}
    }

    ''' <summary>
    ''' Text of the Check_NomerAutoSozdat check box. The term MText is left untranslated in all
    ''' thirteen entries, so it reads the same whatever language is chosen.
    ''' </summary>
    Private Shared ReadOnly CheckNomerAutoSozdat As New Dictionary(Of String, String) From {
        {"ru", "Автоматически создавать объект MText номера, если объекта номера нет"},
        {"en", "Automatically create a number MText object if there is no number object"},
        {"zh-tw", "如果沒有編號物件，自動建立編號 MText 物件"},
        {"cs", "Automaticky vytvořit objekt MText čísla, pokud neexistuje objekt čísla"},
        {"de", "Automatisch ein MText-Objekt für die Nummer erstellen, wenn kein Nummernobjekt vorhanden ist"},
        {"fr", "Créer automatiquement un objet MText de numéro s'il n'y a pas d'objet de numéro"},
        {"it", "Crea automaticamente un oggetto MText del numero se non esiste un oggetto numero"},
        {"hi", "यदि नंबर ऑब्जेक्ट नहीं है तो स्वचालित रूप से MText नंबर ऑब्जेक्ट बनाएँ"},
        {"pl", "Automatycznie utwórz obiekt MText numeru, jeśli nie ma obiektu numeru"},
        {"sr", "Automatski kreiraj MText objekat broja ako ne postoji objekat broja"},
        {"es", "Crear automáticamente un objeto MText de número si no hay un objeto de número"},
        {"tr", "Numara nesnesi yoksa otomatik olarak MText numara nesnesi oluştur"},
        {"vi", "Tự động tạo đối tượng MText số nếu không có đối tượng số"}
    }

    ''' <summary>
    ''' Text of the Check_RegenPosle check box. It is resolved like every other caption, falling
    ''' back to Russian for an unlisted code.
    ''' </summary>
    Private Shared ReadOnly CheckRegenPosle As New Dictionary(Of String, String) From {
        {"ru", "Регенерировать после обработки"},
        {"en", "Regenerate after processing"},
        {"zh-tw", "處理後重新生成"},
        {"cs", "Regenerovat po zpracování"},
        {"de", "Nach der Verarbeitung regenerieren"},
        {"fr", "Régénérer après le traitement"},
        {"it", "Rigenera dopo l'elaborazione"},
        {"hi", "प्रक्रिया के बाद पुनः उत्पन्न करें"},
        {"pl", "Regeneruj po przetworzeniu"},
        {"sr", "Regeneriši nakon obrade"},
        {"es", "Regenerar después del procesamiento"},
        {"tr", "İşlemden sonra yeniden oluştur"},
        {"vi", "Tái tạo sau khi xử lý"}
    }

    ''' <summary>
    ''' Text of the Check_UdalitNomerLista check box. This and the next two tables pair "All" with
    ''' the matching number-kind wording, in English "All Sheet Number".
    ''' </summary>
    Private Shared ReadOnly CheckUdalitNomerLista As New Dictionary(Of String, String) From {
        {"ru", "Все Номер листа"},
        {"en", "All Sheet Number"},
        {"zh-tw", "所有圖紙編號"},
        {"cs", "Všechna Čísla listů"},
        {"de", "Alle Blattnummern"},
        {"fr", "Tous les Numéros de feuille"},
        {"it", "Tutti i Numeri foglio"},
        {"hi", "सभी शीट संख्या"},
        {"pl", "Wszystkie Numery arkuszy"},
        {"sr", "Svi Brojevi listova"},
        {"es", "Todos los Números de hoja"},
        {"tr", "Tüm Sayfa Numaraları"},
        {"vi", "Tất cả Số trang"}
    }

    ''' <summary>
    ''' Text of the Check_UdalitVsegoListov check box. In English it reads "All Total sheets",
    ''' combining "All" with the GroupVsego wording.
    ''' </summary>
    Private Shared ReadOnly CheckUdalitVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "Все Всего листов"},
        {"en", "All Total sheets"},
        {"zh-tw", "所有總頁數"},
        {"cs", "Všechna Celkem listů"},
        {"de", "Alle Gesamtblätter"},
        {"fr", "Tous les Totaux de feuilles"},
        {"it", "Tutti i Totali fogli"},
        {"hi", "सभी कुल शीट"},
        {"pl", "Wszystkie Razem arkuszy"},
        {"sr", "Svi Ukupno listova"},
        {"es", "Todos los Totales de hojas"},
        {"tr", "Tüm Toplam sayfa"},
        {"vi", "Tất cả Tổng số trang"}
    }

    ''' <summary>
    ''' Text of the Check_UdalitNomerStranici check box. In English it reads "All Page Number",
    ''' combining "All" with the GroupStranica wording.
    ''' </summary>
    Private Shared ReadOnly CheckUdalitNomerStranici As New Dictionary(Of String, String) From {
        {"ru", "Все Номер страницы"},
        {"en", "All Page Number"},
        {"zh-tw", "所有頁碼"},
        {"cs", "Všechna Čísla stránek"},
        {"de", "Alle Seitenzahlen"},
        {"fr", "Tous les Numéros de page"},
        {"it", "Tutti i Numeri di pagina"},
        {"hi", "सभी पृष्ठ संख्या"},
        {"pl", "Wszystkie Numery stron"},
        {"sr", "Svi Brojevi stranica"},
        {"es", "Todos los Números de página"},
        {"tr", "Tüm Sayfa Numaraları"},
        {"vi", "Tất cả Số trang"}
    }

    ''' <summary>
    ''' Text of the Check_ColShowForma check box. Its Russian entry equals the Russian entry of
    ''' TxtTablFormat, while the English entries differ: Format here and Form there.
    ''' </summary>
    Private Shared ReadOnly CheckColShowForma As New Dictionary(Of String, String) From {
        {"ru", "Форма"},
        {"en", "Format"},
        {"zh-tw", "格式"},
        {"cs", "Formát"},
        {"de", "Format"},
        {"fr", "Format"},
        {"it", "Formato"},
        {"hi", "प्रारूप"},
        {"pl", "Format"},
        {"sr", "Format"},
        {"es", "Formato"},
        {"tr", "Format"},
        {"vi", "Định dạng"}
    }

    ''' <summary>
    ''' Text of the Check_ColShowHelp check box. In English it reads "Hints".
    ''' </summary>
    Private Shared ReadOnly CheckColShowHelp As New Dictionary(Of String, String) From {
        {"ru", "Подсказки"},
        {"en", "Hints"},
        {"zh-tw", "提示"},
        {"cs", "Nápověda"},
        {"de", "Hinweise"},
        {"fr", "Astuces"},
        {"it", "Suggerimenti"},
        {"hi", "संकेत"},
        {"pl", "Podpowiedzi"},
        {"sr", "Saveti"},
        {"es", "Sugerencias"},
        {"tr", "İpuçları"},
        {"vi", "Gợi ý"}
    }

    ''' <summary>
    ''' Text of the Check_ColumnColor check box. In English it reads "Color columns".
    ''' </summary>
    Private Shared ReadOnly CheckColumnColor As New Dictionary(Of String, String) From {
        {"ru", "Цветные столбцы"},
        {"en", "Color columns"},
        {"zh-tw", "彩色欄位"},
        {"cs", "Barevné sloupce"},
        {"de", "Farbige Spalten"},
        {"fr", "Colonnes colorées"},
        {"it", "Colonne colorate"},
        {"hi", "रंगीन कॉलम"},
        {"pl", "Kolorowe kolumny"},
        {"sr", "Obojene kolone"},
        {"es", "Columnas de colores"},
        {"tr", "Renkli sütunlar"},
        {"vi", "Cột màu"}
    }

    ''' <summary>
    ''' Text of the Check_ColShowFormat check box. Its English entry is the verb "Show", not a
    ''' column name.
    ''' </summary>
    Private Shared ReadOnly CheckColShowFormat As New Dictionary(Of String, String) From {
        {"ru", "Показать"},
        {"en", "Show"},
        {"zh-tw", "顯示"},
        {"cs", "Zobrazit"},
        {"de", "Anzeigen"},
        {"fr", "Afficher"},
        {"it", "Mostra"},
        {"hi", "दिखाएँ"},
        {"pl", "Pokaż"},
        {"sr", "Prikaži"},
        {"es", "Mostrar"},
        {"tr", "Göster"},
        {"vi", "Hiển thị"}
    }

    ''' <summary>
    ''' Text of the ContMenu_Copy context-menu item. Menu items get their Text the same way as the
    ''' buttons, through GetTranslation.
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
    ''' Text of the ContMenu_CopyAll context-menu item. In English it reads "Copy all".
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
    ''' Text of the ContMenu_Paste context-menu item. In English it reads "Paste".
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
    ''' Text of the ContMenu_DeleteRow context-menu item. In English it reads "Delete row".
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
    ''' Text of the ContMenu_Clear context-menu item. In English it reads "Clear cells".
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
    ''' Text for TXT_TablStarNoLista. The six TxtTabl* tables from here on come in old and new pairs
    ''' for sheet number, page number and total sheets.
    ''' </summary>
    Private Shared ReadOnly TxtTablStarNoLista As New Dictionary(Of String, String) From {
        {"ru", "Старый No Листа"},
        {"en", "Old Sheet No"},
        {"zh-tw", "舊圖紙編號"},
        {"cs", "Staré číslo listu"},
        {"de", "Alte Blattnummer"},
        {"fr", "Ancien numéro de feuille"},
        {"it", "Vecchio numero foglio"},
        {"hi", "पुराना शीट नंबर"},
        {"pl", "Stary numer arkusza"},
        {"sr", "Stari broj lista"},
        {"es", "Número de hoja antiguo"},
        {"tr", "Eski Sayfa Numarası"},
        {"vi", "Số trang cũ"}
    }

    ''' <summary>
    ''' Text for TXT_TablStarNoStranici. It is the old half of the page-number pair, matched by
    ''' TxtTablNewNoStranici.
    ''' </summary>
    Private Shared ReadOnly TxtTablStarNoStranici As New Dictionary(Of String, String) From {
        {"ru", "Старый No Страницы"},
        {"en", "Old Page No"},
        {"zh-tw", "舊頁碼"},
        {"cs", "Staré číslo stránky"},
        {"de", "Alte Seitenzahl"},
        {"fr", "Ancien numéro de page"},
        {"it", "Vecchio numero di pagina"},
        {"hi", "पुराना पृष्ठ संख्या"},
        {"pl", "Stary numer strony"},
        {"sr", "Stari broj stranice"},
        {"es", "Número de página antiguo"},
        {"tr", "Eski Sayfa Numarası"},
        {"vi", "Số trang cũ"}
    }

    ''' <summary>
    ''' Text for TXT_TablNewNoStranici. It is the new half of the page-number pair.
    ''' </summary>
    Private Shared ReadOnly TxtTablNewNoStranici As New Dictionary(Of String, String) From {
        {"ru", "Новый No Страницы"},
        {"en", "New Page No"},
        {"zh-tw", "新頁碼"},
        {"cs", "Nové číslo stránky"},
        {"de", "Neue Seitenzahl"},
        {"fr", "Nouveau numéro de page"},
        {"it", "Nuovo numero di pagina"},
        {"hi", "नया पृष्ठ संख्या"},
        {"pl", "Nowy numer strony"},
        {"sr", "Novi broj stranice"},
        {"es", "Número de página nuevo"},
        {"tr", "Yeni Sayfa Numarası"},
        {"vi", "Số trang mới"}
    }

    ''' <summary>
    ''' Text for TXT_TablStarVsegoListov. It is the old half of the total-sheets pair.
    ''' </summary>
    Private Shared ReadOnly TxtTablStarVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "Старый Всего Листов"},
        {"en", "Old Total Sheets"},
        {"zh-tw", "舊總頁數"},
        {"cs", "Staré celkem listů"},
        {"de", "Alte Gesamtblätter"},
        {"fr", "Ancien total de feuilles"},
        {"it", "Vecchio totale fogli"},
        {"hi", "पुराना कुल शीट"},
        {"pl", "Stare razem arkuszy"},
        {"sr", "Stari ukupno listova"},
        {"es", "Total de hojas antiguo"},
        {"tr", "Eski Toplam Sayfa"},
        {"vi", "Tổng số trang cũ"}
    }

    ''' <summary>
    ''' Text for TXT_TablNewVsegoListov. It is the new half of the total-sheets pair.
    ''' </summary>
    Private Shared ReadOnly TxtTablNewVsegoListov As New Dictionary(Of String, String) From {
        {"ru", "Новый Всего Листов"},
        {"en", "New Total Sheets"},
        {"zh-tw", "新總頁數"},
        {"cs", "Nové celkem listů"},
        {"de", "Neue Gesamtblätter"},
        {"fr", "Nouveau total de feuilles"},
        {"it", "Nuovo totale fogli"},
        {"hi", "नया कुल शीट"},
        {"pl", "Nowe razem arkuszy"},
        {"sr", "Novi ukupno listova"},
        {"es", "Total de hojas nuevo"},
        {"tr", "Yeni Toplam Sayfa"},
        {"vi", "Tổng số trang mới"}
    }

    ''' <summary>
    ''' Text for TXT_TablNewNoLista. It is declared last of the six but pairs with
    ''' TxtTablStarNoLista. ApplyLanguage assigns these captions independently, so their order does
    ''' not matter.
    ''' </summary>
    Private Shared ReadOnly TxtTablNewNoLista As New Dictionary(Of String, String) From {
        {"ru", "Новый No Листа"},
        {"en", "New Sheet No"},
        {"zh-tw", "新圖紙編號"},
        {"cs", "Nové číslo listu"},
        {"de", "Neue Blattnummer"},
        {"fr", "Nouveau numéro de feuille"},
        {"it", "Nuovo numero foglio"},
        {"hi", "नया शीट नंबर"},
        {"pl", "Nowy numer arkusza"},
        {"sr", "Novi broj lista"},
        {"es", "Número de hoja nuevo"},
        {"tr", "Yeni Sayfa Numarası"},
        {"vi", "Số trang mới"}
    }

    ''' <summary>
    ''' Text for TXT_Gruppa. In English it reads "Group".
    ''' </summary>
    Private Shared ReadOnly TxtGruppa As New Dictionary(Of String, String) From {
        {"ru", "Группа"},
        {"en", "Group"},
        {"zh-tw", "群組"},
        {"cs", "Skupina"},
        {"de", "Gruppe"},
        {"fr", "Groupe"},
        {"it", "Gruppo"},
        {"hi", "समूह"},
        {"pl", "Grupa"},
        {"sr", "Grupa"},
        {"es", "Grupo"},
        {"tr", "Grup"},
        {"vi", "Nhóm"}
    }

    ''' <summary>
    ''' Text for TXT_Line. In English it reads "Line".
    ''' </summary>
    Private Shared ReadOnly TxtLine As New Dictionary(Of String, String) From {
        {"ru", "Линия"},
        {"en", "Line"},
        {"zh-tw", "線"},
        {"cs", "Linka"},
        {"de", "Linie"},
        {"fr", "Ligne"},
        {"it", "Linea"},
        {"hi", "रेखा"},
        {"pl", "Linia"},
        {"sr", "Linija"},
        {"es", "Línea"},
        {"tr", "Hat"},
        {"vi", "Đường"}
    }

    ''' <summary>
    ''' Text for TXT_TablFormat. In English it reads "Form".
    ''' </summary>
    Private Shared ReadOnly TxtTablFormat As New Dictionary(Of String, String) From {
        {"ru", "Форма"},
        {"en", "Form"},
        {"zh-tw", "表格"},
        {"cs", "Forma"},
        {"de", "Formular"},
        {"fr", "Formulaire"},
        {"it", "Modulo"},
        {"hi", "फॉर्म"},
        {"pl", "Formularz"},
        {"sr", "Obrazac"},
        {"es", "Formulario"},
        {"tr", "Form"},
        {"vi", "Mẫu"}
    }

    ''' <summary>
    ''' Text for TXT_TablNomer. Entries are short abbreviations, and the Russian, English and
    ''' Turkish values are all the same two letters, "No".
    ''' </summary>
    Private Shared ReadOnly TxtTablNomer As New Dictionary(Of String, String) From {
        {"ru", "No"},
        {"en", "No"},
        {"zh-tw", "編號"},
        {"cs", "Č."},
        {"de", "Nr."},
        {"fr", "N°"},
        {"it", "N."},
        {"hi", "क्र."},
        {"pl", "Nr"},
        {"sr", "Br."},
        {"es", "Nº"},
        {"tr", "No"},
        {"vi", "Số"}
    }

    ''' <summary>
    ''' Message text placed in TXT_NumerNoElementDelete.Text. It is two sentences in one string,
    ''' assigned the same way as the captions above.
    ''' </summary>
    Private Shared ReadOnly TxtNumerNoElementDelete As New Dictionary(Of String, String) From {
        {"ru", "Нет отмеченных элементов для удаления. Поставьте галочки для удаления."},
        {"en", "No marked elements for deletion. Check the boxes for deletion."},
        {"zh-tw", "沒有標記要刪除的元素。請勾選要刪除的項目。"},
        {"cs", "Nejsou označeny žádné prvky k odstranění. Zaškrtněte políčka pro odstranění."},
        {"de", "Keine markierten Elemente zum Löschen. Aktivieren Sie die Kontrollkästchen zum Löschen."},
        {"fr", "Aucun élément marqué pour la suppression. Cochez les cases pour la suppression."},
        {"it", "Nessun elemento contrassegnato per l'eliminazione. Seleziona le caselle per l'eliminazione."},
        {"hi", "हटाने के लिए कोई चिह्नित तत्व नहीं। हटाने के लिए बॉक्स चेक करें।"},
        {"pl", "Brak zaznaczonych elementów do usunięcia. Zaznacz pola do usunięcia."},
        {"sr", "Nema označenih elemenata za brisanje. Označite polja za brisanje."},
        {"es", "No hay elementos marcados para eliminar. Marque las casillas para eliminar."},
        {"tr", "Silinecek işaretli öğe yok. Silmek için kutuları işaretleyin."},
        {"vi", "Không có phần tử nào được đánh dấu để xóa. Hãy đánh dấu vào các ô để xóa."}
    }

    ''' <summary>
    ''' Message text placed in TXT_NumerNumerationComplete.Text. It is a single sentence ending with
    ''' a full stop.
    ''' </summary>
    Private Shared ReadOnly TxtNumerNumerationComplete As New Dictionary(Of String, String) From {
        {"ru", "Нумерация завершена."},
        {"en", "Numbering completed."},
        {"zh-tw", "編號已完成。"},
        {"cs", "Číslování dokončeno."},
        {"de", "Nummerierung abgeschlossen."},
        {"fr", "Numérotation terminée."},
        {"it", "Numerazione completata."},
        {"hi", "नंबरिंग पूरी हुई।"},
        {"pl", "Numeracja zakończona."},
        {"sr", "Numeracija završena."},
        {"es", "Numeración completada."},
        {"tr", "Numaralandırma tamamlandı."},
        {"vi", "Đánh số hoàn tất."}
    }

    ''' <summary>
    ''' Sets every listed caption on the given form from the tables above, one GetTranslation call
    ''' per control. The form's controls must already exist when this runs.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNumeration, LangCode As String)
        ' With Resume Next, a failing assignment is skipped and the following ones still run. For
        ' example, if one control reference were Nothing, only that caption would keep its old
        ' text.
        On Error Resume Next
        ' A missing form means there is nothing to caption, so the method leaves before any
        ' lookup.
        If ActiveForm Is Nothing Then Return
        ' The tables use the default case-sensitive comparer and lowercase keys, so lowercasing
        ' here lets "ZH-TW" match "zh-tw". The invariant culture keeps "IT" becoming "it" even
        ' under a Turkish current culture. If LangCode is Nothing, this line throws and is
        ' skipped, leaving LangLower as Nothing. Each lookup then falls through to Russian, as
        ' traced in GetTranslation.
        Dim LangLower As String = LangCode.ToLowerInvariant()
        ' The form's own Text is its window title.
        ActiveForm.Text = GetTranslation(FormTitle, LangLower)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, LangLower)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, LangLower)
        ActiveForm.Button_Update.Text = GetTranslation(ButtonUpdate, LangLower)
        ActiveForm.Button_Start.Text = GetTranslation(ButtonStart, LangLower)
        ActiveForm.Button_Cancel.Text = GetTranslation(ButtonCancel, LangLower)
        ActiveForm.Button_UdalitNomera.Text = GetTranslation(ButtonUdalitNomera, LangLower)
        ActiveForm.Group_Udalit.Text = GetTranslation(GroupUdalit, LangLower)
        ActiveForm.Group_NomerParametri.Text = GetTranslation(GroupNomerParametri, LangLower)
        ActiveForm.Group_List.Text = GetTranslation(GroupList, LangLower)
        ActiveForm.Group_Stranica.Text = GetTranslation(GroupStranica, LangLower)
        ActiveForm.Group_Vsego.Text = GetTranslation(GroupVsego, LangLower)
        ActiveForm.Check_SplitByLine.Text = GetTranslation(CheckSplitByLine, LangLower)
        ActiveForm.Check_SplitByGruppa.Text = GetTranslation(CheckSplitByGruppa, LangLower)
        ActiveForm.Check_NomerAutoSozdat.Text = GetTranslation(CheckNomerAutoSozdat, LangLower)
        ActiveForm.Check_RegenPosle.Text = GetTranslation(CheckRegenPosle, LangLower)
        ActiveForm.Check_UdalitNomerLista.Text = GetTranslation(CheckUdalitNomerLista, LangLower)
        ActiveForm.Check_UdalitVsegoListov.Text = GetTranslation(CheckUdalitVsegoListov, LangLower)
        ActiveForm.Check_UdalitNomerStranici.Text = GetTranslation(CheckUdalitNomerStranici, LangLower)
        ActiveForm.Check_ColShowForma.Text = GetTranslation(CheckColShowForma, LangLower)
        ActiveForm.Check_ColShowHelp.Text = GetTranslation(CheckColShowHelp, LangLower)
        ActiveForm.Check_ColumnColor.Text = GetTranslation(CheckColumnColor, LangLower)
        ActiveForm.Check_ColShowFormat.Text = GetTranslation(CheckColShowFormat, LangLower)
        ' The five context-menu items are captioned like the buttons, through their Text property.
        ActiveForm.ContMenu_Copy.Text = GetTranslation(ContMenuCopy, LangLower)
        ActiveForm.ContMenu_CopyAll.Text = GetTranslation(ContMenuCopyAll, LangLower)
        ActiveForm.ContMenu_Paste.Text = GetTranslation(ContMenuPaste, LangLower)
        ActiveForm.ContMenu_DeleteRow.Text = GetTranslation(ContMenuDeleteRow, LangLower)
        ActiveForm.ContMenu_Clear.Text = GetTranslation(ContMenuClear, LangLower)
        ' The TXT_ members get their strings through the same Text assignment as the visible
        ' captions, including the two message texts at the end.
        ActiveForm.TXT_TablStarNoLista.Text = GetTranslation(TxtTablStarNoLista, LangLower)
        ActiveForm.TXT_TablStarNoStranici.Text = GetTranslation(TxtTablStarNoStranici, LangLower)
        ActiveForm.TXT_TablNewNoStranici.Text = GetTranslation(TxtTablNewNoStranici, LangLower)
        ActiveForm.TXT_TablStarVsegoListov.Text = GetTranslation(TxtTablStarVsegoListov, LangLower)
        ActiveForm.TXT_TablNewVsegoListov.Text = GetTranslation(TxtTablNewVsegoListov, LangLower)
        ActiveForm.TXT_TablNewNoLista.Text = GetTranslation(TxtTablNewNoLista, LangLower)
        ActiveForm.TXT_Gruppa.Text = GetTranslation(TxtGruppa, LangLower)
        ActiveForm.TXT_Line.Text = GetTranslation(TxtLine, LangLower)
        ActiveForm.TXT_TablFormat.Text = GetTranslation(TxtTablFormat, LangLower)
        ActiveForm.TXT_TablNomer.Text = GetTranslation(TxtTablNomer, LangLower)
        ActiveForm.TXT_NumerNoElementDelete.Text = GetTranslation(TxtNumerNoElementDelete, LangLower)
        ActiveForm.TXT_NumerNumerationComplete.Text = GetTranslation(TxtNumerNumerationComplete, LangLower)
    End Sub

    ''' <summary>
    ''' Returns the entry for LangCode, or else the Russian entry, or else the first value, or else
    ''' an empty string, so callers always get a String. Example: "de" returns the German entry, and
    ''' "ja" finds no key and returns the Russian one.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' A lookup with a Nothing key makes ContainsKey throw. Resume Next then moves on to the
        ' Russian check, which is how a Nothing code from ApplyLanguage ends up with Russian text.
        On Error Resume Next
        ' Without a table there is nothing to look up, so the caption becomes empty.
        If Dictionary Is Nothing Then Return String.Empty
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Every table in this class contains "ru", so for these tables any code without its own
        ' key ends here.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This line is reached only for a table that lacks "ru". First comes from System.Linq, and
        ' which value it returns follows the dictionary's enumeration order.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' An empty table gives an empty caption rather than an exception.
        Return String.Empty
    End Function

End Class
