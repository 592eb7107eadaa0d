''' <summary>
''' Holds the translated captions for FormTempNastrShtampTablica. The tables are Shared and
''' ReadOnly, so one copy serves every open window and the references cannot be replaced after the
''' type is initialized. Only ApplyLanguage is public.
''' </summary>
Public Class FormTempNastrShtampTablicaLang

    ''' <summary>
    ''' Each caption table maps a lowercase language code to its text. New keys must be lowercase,
    ''' because ApplyLanguage lowers the code before lookup and an uppercase key would never be
    ''' found. A table may leave out a language; the window then shows the Russian text for that
    ''' caption.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Штамп создан таблицей - Настройка"},
        {"en", "Stamp created by table - Settings"},
        {"zh-tw", "由表格建立的圖章 - 設定"},
        {"cs", "Razítko vytvořené tabulkou - Nastavení"},
        {"de", "Stempel erstellt durch Tabelle - Einstellungen"},
        {"fr", "Tampon créé par tableau - Paramètres"},
        {"it", "Timbro creato da tabella - Impostazioni"},
        {"hi", "तालिका द्वारा बनाया गया स्टैंप - सेटिंग्स"},
        {"pl", "Pieczątka utworzona przez tabelę - Ustawienia"},
        {"sr", "Pečat kreiran tabelom - Podešavanja"},
        {"es", "Sello creado por tabla - Configuración"},
        {"tr", "Tablo tarafından oluşturulan damga - Ayarlar"},
        {"vi", "Tem được tạo bởi bảng - Cài đặt"}
    }

    ''' <summary>
    ''' Feeds TXT_Name.Text in ApplyLanguage, the first caption set after the window title. Like
    ''' every table here, it is built by a collection initializer that calls Add for each pair. A
    ''' repeated key, such as a second "en", would throw while the shared fields are initialized and
    ''' leave the whole type unusable (TypeInitializationException), not just this caption.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Поиск информации в штампе"},
        {"en", "Search information in stamp"},
        {"zh-tw", "在圖章中搜尋資訊"},
        {"cs", "Vyhledávání informací v razítku"},
        {"de", "Informationen im Stempel suchen"},
        {"fr", "Recherche d'informations dans le tampon"},
        {"it", "Ricerca informazioni nel timbro"},
        {"hi", "स्टैंप में जानकारी खोजें"},
        {"pl", "Szukaj informacji w pieczątce"},
        {"sr", "Pretraga informacija u pečatu"},
        {"es", "Buscar información en el sello"},
        {"tr", "Damgada bilgi ara"},
        {"vi", "Tìm kiếm thông tin trong tem"}
    }

    ''' <summary>
    ''' Feeds TXT_Profil.Text. To add a language, add its lowercase code to each of the 22 tables.
    ''' Any table that is skipped falls back to its "ru" text, so a partly added language shows a
    ''' mix of that language and Russian.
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
    ''' Feeds TXT_NuznoUkazatSelect.Text. Each value holds two sentences in one string with no line
    ''' break between them, and ApplyLanguage assigns the string exactly as written.
    ''' </summary>
    Private Shared ReadOnly TxtNuznoUkazatSelect As New Dictionary(Of String, String) From {
        {"ru", "Необходимо указать ячейки в которых находится информация. Ячейка слева на право вниз."},
        {"en", "Specify the cells where the information is located. Cell from left to right down."},
        {"zh-tw", "指定資訊所在的儲存格。從左到右向下。"},
        {"cs", "Určete buňky, ve kterých se nacházejí informace. Buňka zleva doprava dolů."},
        {"de", "Geben Sie die Zellen an, in denen sich die Informationen befinden. Zelle von links nach rechts unten."},
        {"fr", "Spécifiez les cellules où se trouvent les informations. Cellule de gauche à droite vers le bas."},
        {"it", "Specificare le celle in cui si trovano le informazioni. Cella da sinistra a destra verso il basso."},
        {"hi", "उन कक्षों को निर्दिष्ट करें जहाँ जानकारी स्थित है। बाएँ से दाएँ नीचे की ओर।"},
        {"pl", "Określ komórki, w których znajdują się informacje. Komórka od lewej do prawej w dół."},
        {"sr", "Navedite ćelije u kojima se nalaze informacije. Ćelija s leva na desno dole."},
        {"es", "Especifique las celdas donde se encuentra la información. Celda de izquierda a derecha hacia abajo."},
        {"tr", "Bilgilerin bulunduğu hücreleri belirtin. Hücre soldan sağa aşağı doğru."},
        {"vi", "Chỉ định các ô chứa thông tin. Ô từ trái sang phải xuống dưới."}
    }

    ''' <summary>
    ''' Feeds Button_Default.Text. This table and ButtonSave are each read by one assignment only,
    ''' so editing either one changes a single button.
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
    ''' Feeds Button_Save.Text. A code missing from this table shows "Сохранить", the "ru" entry, on
    ''' the button.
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
    ''' Feeds the single Check_NomeraSozdaniTablicei checkbox, which sits outside the six stamp
    ''' groups. Like the next two tables, it is read by exactly one assignment, so editing it
    ''' changes one caption only.
    ''' </summary>
    Private Shared ReadOnly CheckNomeraSozdaniTablicei As New Dictionary(Of String, String) From {
        {"ru", "Учитывать номера созданные таблицами 1 ячейка"},
        {"en", "Consider numbers created by tables 1 cell"},
        {"zh-tw", "考慮由表格建立的編號 1 個儲存格"},
        {"cs", "Zohlednit čísla vytvořená tabulkami 1 buňka"},
        {"de", "Von Tabellen erstellte Nummern berücksichtigen 1 Zelle"},
        {"fr", "Prendre en compte les numéros créés par les tableaux 1 cellule"},
        {"it", "Considera i numeri creati da tabelle 1 cella"},
        {"hi", "तालिकाओं द्वारा बनाए गए नंबरों पर विचार करें 1 सेल"},
        {"pl", "Uwzględnij numery utworzone przez tabele 1 komórka"},
        {"sr", "Uzmi u obzir brojeve kreirane od strane tabela 1 ćelija"},
        {"es", "Considerar números creados por tablas 1 celda"},
        {"tr", "Tablolar tarafından oluşturulan numaraları dikkate al 1 hücre"},
        {"vi", "Xem xét các số được tạo bởi bảng 1 ô"}
    }

    ''' <summary>
    ''' Feeds Check_UchitivatCoordinatiForm.Text, the second of the three standalone checkboxes.
    ''' </summary>
    Private Shared ReadOnly CheckUchitivatCoordinatiForm As New Dictionary(Of String, String) From {
        {"ru", "Учитывать координаты ячеек указанные в Форма"},
        {"en", "Consider cell coordinates specified in Form"},
        {"zh-tw", "考慮在表格中指定的儲存格座標"},
        {"cs", "Zohlednit souřadnice buněk uvedené ve Formuláři"},
        {"de", "In Formular angegebene Zellenkoordinaten berücksichtigen"},
        {"fr", "Prendre en compte les coordonnées des cellules spécifiées dans le Formulaire"},
        {"it", "Considera le coordinate delle celle specificate nel Modulo"},
        {"hi", "फॉर्म में निर्दिष्ट सेल निर्देशांक पर विचार करें"},
        {"pl", "Uwzględnij współrzędne komórek określone w Formularzu"},
        {"sr", "Uzmi u obzir koordinate ćelija navedene u Obrascu"},
        {"es", "Considerar coordenadas de celdas especificadas en el Formulario"},
        {"tr", "Form'da belirtilen hücre koordinatlarını dikkate al"},
        {"vi", "Xem xét tọa độ ô được chỉ định trong Biểu mẫu"}
    }

    ''' <summary>
    ''' Feeds Check_IacheikaSnizuVerh.Text. It is the last standalone checkbox table before the
    ''' group titles.
    ''' </summary>
    Private Shared ReadOnly CheckIacheikaSnizuVerh As New Dictionary(Of String, String) From {
        {"ru", "Расчитывать ячейки снизу вверх"},
        {"en", "Calculate cells from bottom to top"},
        {"zh-tw", "從下到上計算儲存格"},
        {"cs", "Počítat buňky zdola nahoru"},
        {"de", "Zellen von unten nach oben berechnen"},
        {"fr", "Calculer les cellules de bas en haut"},
        {"it", "Calcola le celle dal basso verso l'alto"},
        {"hi", "कोशिकाओं की गणना नीचे से ऊपर करें"},
        {"pl", "Oblicz komórki od dołu do góry"},
        {"sr", "Izračunaj ćelije odozdo prema gore"},
        {"es", "Calcular celdas de abajo hacia arriba"},
        {"tr", "Hücreleri aşağıdan yukarıya doğru hesapla"},
        {"vi", "Tính toán các ô từ dưới lên trên"}
    }

    ''' <summary>
    ''' Supplies the title of Group_Titul only. The checkboxes ending in Titul take their text from
    ''' the shared label tables further down, so changing this title leaves them untouched.
    ''' </summary>
    Private Shared ReadOnly GroupTitul As New Dictionary(Of String, String) From {
        {"ru", "Штамп Титульного листа"},
        {"en", "Title page stamp"},
        {"zh-tw", "標題頁圖章"},
        {"cs", "Razítko titulního listu"},
        {"de", "Titelblatt-Stempel"},
        {"fr", "Tampon de la page de titre"},
        {"it", "Timbro della pagina del titolo"},
        {"hi", "शीर्षक पृष्ठ स्टैंप"},
        {"pl", "Pieczątka strony tytułowej"},
        {"sr", "Pečat naslovne strane"},
        {"es", "Sello de la página de título"},
        {"tr", "Başlık sayfası damgası"},
        {"vi", "Tem trang tiêu đề"}
    }

    ''' <summary>
    ''' Feeds Group_Forma3. GroupForma5 follows the same wording and differs only in the form
    ''' number, for example "First sheets stamp Form 3" against "First sheets stamp Form 5".
    ''' </summary>
    Private Shared ReadOnly GroupForma3 As New Dictionary(Of String, String) From {
        {"ru", "Штамп первых листов Форма 3"},
        {"en", "First sheets stamp Form 3"},
        {"zh-tw", "第一頁圖章表格 3"},
        {"cs", "Razítko prvních listů Forma 3"},
        {"de", "Stempel der ersten Blätter Formular 3"},
        {"fr", "Tampon des premières feuilles Formulaire 3"},
        {"it", "Timbro dei primi fogli Modulo 3"},
        {"hi", "पहली शीट स्टैंप फॉर्म 3"},
        {"pl", "Pieczątka pierwszych arkuszy Formularz 3"},
        {"sr", "Pečat prvih listova Obrazac 3"},
        {"es", "Sello de las primeras hojas Formulario 3"},
        {"tr", "İlk sayfalar damgası Form 3"},
        {"vi", "Tem trang đầu tiên Mẫu 3"}
    }

    ''' <summary>
    ''' Feeds Group_Forma5. Keep its wording in step with GroupForma3 when editing, because the two
    ''' captions are meant to differ only in the number.
    ''' </summary>
    Private Shared ReadOnly GroupForma5 As New Dictionary(Of String, String) From {
        {"ru", "Штамп первых листов Форма 5"},
        {"en", "First sheets stamp Form 5"},
        {"zh-tw", "第一頁圖章表格 5"},
        {"cs", "Razítko prvních listů Forma 5"},
        {"de", "Stempel der ersten Blätter Formular 5"},
        {"fr", "Tampon des premières feuilles Formulaire 5"},
        {"it", "Timbro dei primi fogli Modulo 5"},
        {"hi", "पहली शीट स्टैंप फॉर्म 5"},
        {"pl", "Pieczątka pierwszych arkuszy Formularz 5"},
        {"sr", "Pečat prvih listova Obrazac 5"},
        {"es", "Sello de las primeras hojas Formulario 5"},
        {"tr", "İlk sayfalar damgası Form 5"},
        {"vi", "Tem trang đầu tiên Mẫu 5"}
    }

    ''' <summary>
    ''' Feeds Group_Forma6. It is the only group title worded for subsequent sheets rather than
    ''' first sheets.
    ''' </summary>
    Private Shared ReadOnly GroupForma6 As New Dictionary(Of String, String) From {
        {"ru", "Штамп последующих листов Форма 6"},
        {"en", "Subsequent sheets stamp Form 6"},
        {"zh-tw", "後續頁面圖章表格 6"},
        {"cs", "Razítko následujících listů Forma 6"},
        {"de", "Stempel der nachfolgenden Blätter Formular 6"},
        {"fr", "Tampon des feuilles suivantes Formulaire 6"},
        {"it", "Timbro dei fogli successivi Modulo 6"},
        {"hi", "बाद की शीट स्टैंप फॉर्म 6"},
        {"pl", "Pieczątka kolejnych arkuszy Formularz 6"},
        {"sr", "Pečat narednih listova Obrazac 6"},
        {"es", "Sello de las hojas siguientes Formulario 6"},
        {"tr", "Sonraki sayfalar damgası Form 6"},
        {"vi", "Tem các trang tiếp theo Mẫu 6"}
    }

    ''' <summary>
    ''' Feeds Group_User1. GroupUser2 holds the same text with 2 in place of 1 in every language, so
    ''' a wording change has to be made in both tables.
    ''' </summary>
    Private Shared ReadOnly GroupUser1 As New Dictionary(Of String, String) From {
        {"ru", "Штамп Пользователь 1"},
        {"en", "Custom stamp 1"},
        {"zh-tw", "自訂圖章 1"},
        {"cs", "Uživatelské razítko 1"},
        {"de", "Benutzerdefinierter Stempel 1"},
        {"fr", "Tampon personnalisé 1"},
        {"it", "Timbro personalizzato 1"},
        {"hi", "कस्टम स्टैंप 1"},
        {"pl", "Pieczątka niestandardowa 1"},
        {"sr", "Korisnički pečat 1"},
        {"es", "Sello personalizado 1"},
        {"tr", "Özel damga 1"},
        {"vi", "Tem tùy chỉnh 1"}
    }

    ''' <summary>
    ''' Feeds Group_User2, the last of the six group titles assigned in ApplyLanguage.
    ''' </summary>
    Private Shared ReadOnly GroupUser2 As New Dictionary(Of String, String) From {
        {"ru", "Штамп Пользователь 2"},
        {"en", "Custom stamp 2"},
        {"zh-tw", "自訂圖章 2"},
        {"cs", "Uživatelské razítko 2"},
        {"de", "Benutzerdefinierter Stempel 2"},
        {"fr", "Tampon personnalisé 2"},
        {"it", "Timbro personalizzato 2"},
        {"hi", "कस्टम स्टैंप 2"},
        {"pl", "Pieczątka niestandardowa 2"},
        {"sr", "Korisnički pečat 2"},
        {"es", "Sello personalizado 2"},
        {"tr", "Özel damga 2"},
        {"vi", "Tem tùy chỉnh 2"}
    }

    ''' <summary>
    ''' Shared table that ApplyLanguage reads six times, once for the Shifr checkbox of each stamp
    ''' group, so an edit here changes all six captions at once. The same holds for every table from
    ''' here down to CheckIzm.
    ''' </summary>
    Private Shared ReadOnly CheckShifr As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Feeds the NomerLista checkbox in all six groups. It is the second caption in each group's
    ''' block of seven.
    ''' </summary>
    Private Shared ReadOnly CheckNomerLista As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Feeds the VsegoListov checkbox in all six groups.
    ''' </summary>
    Private Shared ReadOnly CheckVsegoListov As New Dictionary(Of String, String) From {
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
    ''' Feeds the Naimenovanie checkbox in all six groups.
    ''' </summary>
    Private Shared ReadOnly CheckNaimenovanie As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' In "tr" and "vi" this text equals the CheckNomerLista entry ("Sayfa numarası" and "Số
    ''' trang"). In those two languages each group therefore shows two checkboxes with the same
    ''' caption, told apart only by their position.
    ''' </summary>
    Private Shared ReadOnly CheckNomerStranici As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Feeds the Revizia checkbox in all six groups.
    ''' </summary>
    Private Shared ReadOnly CheckRevizia As New Dictionary(Of String, String) From {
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

    ''' <summary>
    ''' Last of the seven shared label tables; it feeds the Izm checkbox in each group. Its "ru"
    ''' value is the short form "Изм", which is also what any unknown code shows through
    ''' GetTranslation's fallback.
    ''' </summary>
    Private Shared ReadOnly CheckIzm As New Dictionary(Of String, String) From {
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
    ''' Sets every caption on the settings window from the tables above. It only writes Text
    ''' properties and reads the shared tables, so it can be called again to switch language, and
    ''' each call overwrites all the captions listed here. Controls not listed keep their designer
    ''' text.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrShtampTablica, LangCode As String)
        ' With this in effect, one failing assignment does not stop the rest. The remaining
        ' captions are still set, and a control whose assignment fails keeps whatever text it
        ' already had.
        On Error Resume Next
        ' A missing form is ignored instead of raising, so callers need not check it first.
        If ActiveForm Is Nothing Then Exit Sub

        ' Every table key is lowercase, and these dictionaries use the default case-sensitive
        ' comparer, so the code is lowered before any lookup. For example, "zh-TW" becomes "zh-tw"
        ' and matches. Only exact codes match: "en-US" finds no entry and shows the Russian text,
        ' not the English one.
        Dim L As String = LangCode.ToLowerInvariant()

        ' Sets the window's title bar. None of the 57 assignments from here to the end reads a
        ' value written by another, so they can be reordered without changing the result.
        ActiveForm.Text = GetTranslation(FormTitle, L)
        ' The three labels come next, each from its own table, so each label shows its own text.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, L)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, L)
        ActiveForm.TXT_NuznoUkazatSelect.Text = GetTranslation(TxtNuznoUkazatSelect, L)
        ' Both buttons are labeled from single-use tables. Nothing here changes their click
        ' behaviour, only their text.
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, L)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, L)
        ' The three standalone checkboxes, each with its own table, unlike the grouped checkboxes
        ' set later.
        ActiveForm.Check_NomeraSozdaniTablicei.Text = GetTranslation(CheckNomeraSozdaniTablicei, L)
        ActiveForm.Check_UchitivatCoordinatiForm.Text = GetTranslation(CheckUchitivatCoordinatiForm, L)
        ActiveForm.Check_IacheikaSnizuVerh.Text = GetTranslation(CheckIacheikaSnizuVerh, L)
        ' Six group box titles, one per stamp group, each from a separate table. The checkbox
        ' captions inside these groups come from shared tables instead.
        ActiveForm.Group_Titul.Text = GetTranslation(GroupTitul, L)
        ActiveForm.Group_Forma3.Text = GetTranslation(GroupForma3, L)
        ActiveForm.Group_Forma5.Text = GetTranslation(GroupForma5, L)
        ActiveForm.Group_Forma6.Text = GetTranslation(GroupForma6, L)
        ActiveForm.Group_User1.Text = GetTranslation(GroupUser1, L)
        ActiveForm.Group_User2.Text = GetTranslation(GroupUser2, L)
        ' The same seven label tables are reused for each of the six stamp groups, so every group
        ' shows identical checkbox captions. Adding a label to the groups takes one line per
        ' group, six in all. Adding a group takes seven more lines.
        ActiveForm.Check_ShifrTitul.Text = GetTranslation(CheckShifr, L)
        ' Each group's block of seven follows the order Shifr, NomerLista, VsegoListov,
        ' Naimenovanie, NomerStranici, Revizia, Izm. Keeping that order in every block makes a
        ' missing or doubled line easy to spot.
        ActiveForm.Check_NomerListaTitul.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovTitul.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieTitul.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciTitul.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaTitul.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmTitul.Text = GetTranslation(CheckIzm, L)
        ' Form3 block. These checkboxes end in Form3 while the matching group box is Group_Forma3;
        ' each block is grouped by the checkbox suffix as written.
        ActiveForm.Check_ShifrForm3.Text = GetTranslation(CheckShifr, L)
        ActiveForm.Check_NomerListaForm3.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovForm3.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieForm3.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciForm3.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaForm3.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmForm3.Text = GetTranslation(CheckIzm, L)
        ' Form5 block, reading the same seven tables in the same order as the blocks above.
        ActiveForm.Check_ShifrForm5.Text = GetTranslation(CheckShifr, L)
        ActiveForm.Check_NomerListaForm5.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovForm5.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieForm5.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciForm5.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaForm5.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmForm5.Text = GetTranslation(CheckIzm, L)
        ' Form6 block, again the same seven tables in the same order.
        ActiveForm.Check_ShifrForm6.Text = GetTranslation(CheckShifr, L)
        ActiveForm.Check_NomerListaForm6.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovForm6.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieForm6.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciForm6.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaForm6.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmForm6.Text = GetTranslation(CheckIzm, L)
        ' User1 block. Its captions match the other groups because they come from the same shared
        ' tables, even though the group title says custom.
        ActiveForm.Check_ShifrUser1.Text = GetTranslation(CheckShifr, L)
        ActiveForm.Check_NomerListaUser1.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovUser1.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieUser1.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciUser1.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaUser1.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmUser1.Text = GetTranslation(CheckIzm, L)
        ' User2 block, the last one. A control added to the window later needs its own line in
        ' this method, or it keeps its designer text after every language switch.
        ActiveForm.Check_ShifrUser2.Text = GetTranslation(CheckShifr, L)
        ActiveForm.Check_NomerListaUser2.Text = GetTranslation(CheckNomerLista, L)
        ActiveForm.Check_VsegoListovUser2.Text = GetTranslation(CheckVsegoListov, L)
        ActiveForm.Check_NaimenovanieUser2.Text = GetTranslation(CheckNaimenovanie, L)
        ActiveForm.Check_NomerStraniciUser2.Text = GetTranslation(CheckNomerStranici, L)
        ActiveForm.Check_ReviziaUser2.Text = GetTranslation(CheckRevizia, L)
        ActiveForm.Check_IzmUser2.Text = GetTranslation(CheckIzm, L)
    End Sub

    ''' <summary>
    ''' Returns the caption for LangCode from one table. A Nothing or empty table yields
    ''' String.Empty.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' This handler belongs to GetTranslation, so an error raised inside the function is
        ' handled here and not by the Resume Next in ApplyLanguage.
        On Error Resume Next
        ' Returning String.Empty for a Nothing table clears the caption on the control. That
        ' differs from a failing assignment in ApplyLanguage, which leaves the control's existing
        ' text in place.
        If Dictionary Is Nothing Then Return String.Empty

        ' Lookup order is the requested code, then "ru", then any entry at all. Every table here
        ' has all thirteen codes, so the later branches only matter for a code outside that set or
        ' for a table that lacks an entry.
        If Dictionary.ContainsKey(LangCode) Then
            ' For example, ApplyLanguage passes "de" with FormTitle; the key exists, so the window
            ' title becomes "Stempel erstellt durch Tabelle - Einstellungen".
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            ' For example, a code of "pt" is absent from every table and reaches this branch.
            ' ButtonSave then yields "Сохранить", and the whole window appears in Russian.
            Return Dictionary("ru")
        ElseIf Dictionary.Count > 0 Then
            ' Reached only when the table has entries but lacks both the requested code and "ru".
            ' Enumerable.First on Values cannot throw here because Count > 0 was just checked.
            ' Dictionary does not document its enumeration order, so this branch cannot be counted
            ' on to pick a particular language.
            Return Dictionary.Values.First()
        End If
        ' Reached only for an empty table, which makes ApplyLanguage set that control's caption to
        ' an empty string.
        Return String.Empty
    End Function

End Class
