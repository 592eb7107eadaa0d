' Sets the captions of the settings form to the language the caller picks. Each caption has a
' read-only shared table that maps a lowercase language code to its text. ApplyLanguage lowercases
' the requested code, asks GetTranslation for every caption, and writes each result into the Text
' of the matching control on the form it is given. GetTranslation uses the exact code if the table
' has it, then the Russian entry, then the first stored value, and otherwise an empty string.
' Nothing is kept between calls, so the same form can be re-captioned as often as the language
' changes.
Imports jalrorio.FormTempNastrCsSPDS
Imports System.Windows.Forms

''' <summary>
''' Has only Shared members and no instance state: callers use
''' FormTempNastrCsSPDSLang.ApplyLanguage(form, code) directly and never create this class.
''' </summary>
Public Class FormTempNastrCsSPDSLang

    ''' <summary>
    ''' Window caption. Every table in this class has the same 13 keys, all lowercase, because
    ''' ApplyLanguage lowercases the requested code before lookup. The dictionaries use the default
    ''' case-sensitive string comparer, so a key added with uppercase letters (for example "zh-TW")
    ''' would never be found.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Настройка поиска форматов СПДС GraphiCS"},
        {"en", "Search settings for SPDS GraphiCS formats"},
        {"zh-tw", "SPDS GraphiCS 格式搜尋設定"},
        {"cs", "Nastavení vyhledávání formátů SPDS GraphiCS"},
        {"de", "Sucheinstellungen für SPDS GraphiCS-Formate"},
        {"fr", "Paramètres de recherche des formats SPDS GraphiCS"},
        {"it", "Impostazioni di ricerca per formati SPDS GraphiCS"},
        {"hi", "SPDS GraphiCS प्रारूपों के लिए खोज सेटिंग्स"},
        {"pl", "Ustawienia wyszukiwania formatów SPDS GraphiCS"},
        {"sr", "Podešavanja pretrage SPDS GraphiCS formata"},
        {"es", "Configuración de búsqueda de formatos SPDS GraphiCS"},
        {"tr", "SPDS GraphiCS formatları için arama ayarları"},
        {"vi", "Cài đặt tìm kiếm định dạng SPDS GraphiCS"}
    }

    ''' <summary>
    ''' Text for the heading label TXT_Name. Adding a language means adding the same key to this
    ''' table and to every other table. A table without the key silently falls back to Russian,
    ''' which would leave a mixed-language form.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Настройка поиска форматов (рамок) созданных СПДС"},
        {"en", "Search settings for SPDS created formats (frames)"},
        {"zh-tw", "SPDS 建立格式（框架）的搜尋設定"},
        {"cs", "Nastavení vyhledávání formátů (rámečků) vytvořených SPDS"},
        {"de", "Sucheinstellungen für von SPDS erstellte Formate (Rahmen)"},
        {"fr", "Paramètres de recherche des formats (cadres) créés par SPDS"},
        {"it", "Impostazioni di ricerca per formati (cornici) creati da SPDS"},
        {"hi", "SPDS द्वारा बनाए गए प्रारूपों (फ्रेम) के लिए खोज सेटिंग्स"},
        {"pl", "Ustawienia wyszukiwania formatów (ramek) utworzonych przez SPDS"},
        {"sr", "Podešavanja pretrage formata (okvira) kreiranih od SPDS"},
        {"es", "Configuración de búsqueda de formatos (marcos) creados por SPDS"},
        {"tr", "SPDS tarafından oluşturulan formatlar (çerçeveler) için arama ayarları"},
        {"vi", "Cài đặt tìm kiếm định dạng (khung) được tạo bởi SPDS"}
    }

    ''' <summary>
    ''' Caption for TXT_Profil. It sits next to the form's profile-related settings.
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
    ''' Caption for Button_Default. Only the caption comes from here; what the button does is
    ''' handled on the form itself.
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
    ''' Caption for Button_Save.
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
    ''' Caption for Button_ProveritSPDS. TxtProveritPodkluchenie1 quotes this exact word in each
    ''' language (for example "Check" in en and "Kontrol et" in tr). If one of these two tables
    ''' changes, the other must change the same way, or the instruction will name a button that does
    ''' not exist.
    ''' </summary>
    Private Shared ReadOnly ButtonProveritSPDS As New Dictionary(Of String, String) From {
            {"ru", "Проверить"},
            {"en", "Check"},
            {"zh-tw", "檢查"},
            {"cs", "Zkontrolovat"},
            {"de", "Prüfen"},
            {"fr", "Vérifier"},
            {"it", "Controlla"},
            {"hi", "जाँच करें"},
            {"pl", "Sprawdź"},
            {"sr", "Proveri"},
            {"es", "Verificar"},
            {"tr", "Kontrol et"},
            {"vi", "Kiểm tra"}
        }

    ''' <summary>
    ''' Caption for Button_HelpSPDS. This is one of the longer button captions, so the button's size
    ''' on the form has to fit the longest translation.
    ''' </summary>
    Private Shared ReadOnly ButtonHelpSPDS As New Dictionary(Of String, String) From {
        {"ru", "Справка по подключению к СПДС GraphiCS"},
        {"en", "Help on connecting to SPDS GraphiCS"},
        {"zh-tw", "連接到 SPDS GraphiCS 的說明"},
        {"cs", "Nápověda k připojení k SPDS GraphiCS"},
        {"de", "Hilfe zur Verbindung mit SPDS GraphiCS"},
        {"fr", "Aide sur la connexion à SPDS GraphiCS"},
        {"it", "Guida alla connessione a SPDS GraphiCS"},
        {"hi", "SPDS GraphiCS से कनेक्ट करने में सहायता"},
        {"pl", "Pomoc dotycząca łączenia z SPDS GraphiCS"},
        {"sr", "Pomoć za povezivanje sa SPDS GraphiCS"},
        {"es", "Ayuda para conectarse a SPDS GraphiCS"},
        {"tr", "SPDS GraphiCS'ye bağlanma yardımı"},
        {"vi", "Trợ giúp kết nối với SPDS GraphiCS"}
        }

    ''' <summary>
    ''' Caption for the Check_AutoMashtabSPDS check box. Only its label text is set here; its
    ''' checked state is left unchanged.
    ''' </summary>
    Private Shared ReadOnly CheckAutoMashtabSPDS As New Dictionary(Of String, String) From {
    {"ru", "Получить Масштаб из форматов СПДС GraphiCS"},
    {"en", "Get Scale from SPDS GraphiCS formats"},
    {"zh-tw", "從 SPDS GraphiCS 格式獲取比例"},
    {"cs", "Získat měřítko z formátů SPDS GraphiCS"},
    {"de", "Maßstab aus SPDS GraphiCS-Formaten abrufen"},
    {"fr", "Obtenir l'échelle des formats SPDS GraphiCS"},
    {"it", "Ottieni la scala dai formati SPDS GraphiCS"},
    {"hi", "SPDS GraphiCS प्रारूपों से स्केल प्राप्त करें"},
    {"pl", "Pobierz skalę z formatów SPDS GraphiCS"},
    {"sr", "Dobij razmeru iz SPDS GraphiCS formata"},
    {"es", "Obtener escala de los formatos SPDS GraphiCS"},
    {"tr", "SPDS GraphiCS formatlarından Ölçek al"},
    {"vi", "Lấy Tỷ lệ từ định dạng SPDS GraphiCS"}
}

    ''' <summary>
    ''' Caption for Check_SPDSShtampOtdelnimBlokom. It is one of two neighbouring check boxes for
    ''' frame variants whose stamp is built differently. Its wording must stay distinct from the
    ''' next table so that users can tell the two options apart in every language.
    ''' </summary>
    Private Shared ReadOnly CheckSPDSShtampOtdelnimBlokom As New Dictionary(Of String, String) From {
    {"ru", "Формат (рамка) СПДС GraphiCS, но штамп отдельным блоком"},
    {"en", "SPDS GraphiCS format (frame), but stamp as separate block"},
    {"zh-tw", "SPDS GraphiCS 格式（框架），但圖章為單獨圖塊"},
    {"cs", "Formát (rámeček) SPDS GraphiCS, ale razítko jako samostatný blok"},
    {"de", "SPDS GraphiCS-Format (Rahmen), aber Stempel als separater Block"},
    {"fr", "Format SPDS GraphiCS (cadre), mais tampon en tant que bloc séparé"},
    {"it", "Formato SPDS GraphiCS (cornice), ma timbro come blocco separato"},
    {"hi", "SPDS GraphiCS प्रारूप (फ्रेम), लेकिन स्टैंप अलग ब्लॉक के रूप में"},
    {"pl", "Format SPDS GraphiCS (ramka), ale pieczątka jako oddzielny blok"},
    {"sr", "SPDS GraphiCS format (okvir), ali pečat kao poseban blok"},
    {"es", "Formato SPDS GraphiCS (marco), pero sello como bloque separado"},
    {"tr", "SPDS GraphiCS formatı (çerçeve), ancak damga ayrı blok olarak"},
    {"vi", "Định dạng SPDS GraphiCS (khung), nhưng tem là khối riêng biệt"}
}

    ''' <summary>
    ''' Caption for Check_SPDSShtampOtdelnimiTekstami, the variant where the stamp holds separate
    ''' text objects instead of one separate block.
    ''' </summary>
    Private Shared ReadOnly CheckSPDSShtampOtdelnimiTekstami As New Dictionary(Of String, String) From {
    {"ru", "Формат (рамка) СПДС GraphiCS, но в штампе отдельные тексты"},
    {"en", "SPDS GraphiCS format (frame), but with separate texts in stamp"},
    {"zh-tw", "SPDS GraphiCS 格式（框架），但圖章中有單獨文字"},
    {"cs", "Formát (rámeček) SPDS GraphiCS, ale v razítku samostatné texty"},
    {"de", "SPDS GraphiCS-Format (Rahmen), aber mit separaten Texten im Stempel"},
    {"fr", "Format SPDS GraphiCS (cadre), mais avec des textes séparés dans le tampon"},
    {"it", "Formato SPDS GraphiCS (cornice), ma con testi separati nel timbro"},
    {"hi", "SPDS GraphiCS प्रारूप (फ्रेम), लेकिन स्टैंप में अलग-अलग टेक्स्ट"},
    {"pl", "Format SPDS GraphiCS (ramka), ale z oddzielnymi tekstami w pieczątce"},
    {"sr", "SPDS GraphiCS format (okvir), ali sa odvojenim tekstovima u pečatu"},
    {"es", "Formato SPDS GraphiCS (marco), pero con textos separados en el sello"},
    {"tr", "SPDS GraphiCS formatı (çerçeve), ancak damgada ayrı metinler"},
    {"vi", "Định dạng SPDS GraphiCS (khung), nhưng có văn bản riêng biệt trong tem"}
}

    ''' <summary>
    ''' Caption for the Group_ProveritPodkluchenie group box. It contains the check button and the
    ''' two instruction texts below.
    ''' </summary>
    Private Shared ReadOnly GroupProveritPodkluchenie As New Dictionary(Of String, String) From {
        {"ru", "Проверка подключения"},
        {"en", "Connection check"},
        {"zh-tw", "連線檢查"},
        {"cs", "Kontrola připojení"},
        {"de", "Verbindungsprüfung"},
        {"fr", "Vérification de la connexion"},
        {"it", "Controllo connessione"},
        {"hi", "कनेक्शन जाँच"},
        {"pl", "Sprawdzenie połączenia"},
        {"sr", "Provera veze"},
        {"es", "Verificación de conexión"},
        {"tr", "Bağlantı kontrolü"},
        {"vi", "Kiểm tra kết nối"}
    }

    ''' <summary>
    ''' Caption for the Group_Individual group box.
    ''' </summary>
    Private Shared ReadOnly GroupIndividual As New Dictionary(Of String, String) From {
        {"ru", "Индивидуальные настройки"},
        {"en", "Individual settings"},
        {"zh-tw", "個別設定"},
        {"cs", "Individuální nastavení"},
        {"de", "Individuelle Einstellungen"},
        {"fr", "Paramètres individuels"},
        {"it", "Impostazioni individuali"},
        {"hi", "व्यक्तिगत सेटिंग्स"},
        {"pl", "Ustawienia indywidualne"},
        {"sr", "Individualna podešavanja"},
        {"es", "Configuración individual"},
        {"tr", "Bireysel ayarlar"},
        {"vi", "Cài đặt cá nhân"}
    }

    ''' <summary>
    ''' Caption for Group_AtributName, the group whose rows are labelled by the TxtShifr through
    ''' TxtRevizia tables.
    ''' </summary>
    Private Shared ReadOnly GroupAtributName As New Dictionary(Of String, String) From {
        {"ru", "Имена искомых атрибутов"},
        {"en", "Names of searched attributes"},
        {"zh-tw", "搜尋屬性的名稱"},
        {"cs", "Názvy hledaných atributů"},
        {"de", "Namen der gesuchten Attribute"},
        {"fr", "Noms des attributs recherchés"},
        {"it", "Nomi degli attributi cercati"},
        {"hi", "खोजे गए विशेषताओं के नाम"},
        {"pl", "Nazwy przeszukiwanych atrybutów"},
        {"sr", "Nazivi atributa koji se pretražuju"},
        {"es", "Nombres de los atributos buscados"},
        {"tr", "Aranan özniteliklerin adları"},
        {"vi", "Tên của các thuộc tính được tìm kiếm"}
    }

    ''' <summary>
    ''' Caption for Group_NameAtribut, the group that holds the extra attribute rows labelled by
    ''' TxtNameAtribut1 to 3 and the numbered check boxes.
    ''' </summary>
    Private Shared ReadOnly GroupNameAtribut As New Dictionary(Of String, String) From {
        {"ru", "Имена дополнительных атрибутов для поиска"},
        {"en", "Names of additional attributes for search"},
        {"zh-tw", "用於搜尋的附加屬性名稱"},
        {"cs", "Názvy dalších atributů pro vyhledávání"},
        {"de", "Namen zusätzlicher Attribute für die Suche"},
        {"fr", "Noms des attributs supplémentaires pour la recherche"},
        {"it", "Nomi degli attributi aggiuntivi per la ricerca"},
        {"hi", "खोज के लिए अतिरिक्त विशेषताओं के नाम"},
        {"pl", "Nazwy dodatkowych atrybutów do wyszukiwania"},
        {"sr", "Nazivi dodatnih atributa za pretragu"},
        {"es", "Nombres de atributos adicionales para búsqueda"},
        {"tr", "Arama için ek öznitelik adları"},
        {"vi", "Tên của các thuộc tính bổ sung để tìm kiếm"}
    }

    ''' <summary>
    ''' First instruction line in the connection-check group. Inside a VB string literal, a doubled
    ''' quote ("") produces one literal quote character, so the user sees the button name in single
    ''' double-quotes. Every entry must keep the quotes doubled, or the literal ends early and the
    ''' file no longer compiles.
    ''' </summary>
    Private Shared ReadOnly TxtProveritPodkluchenie1 As New Dictionary(Of String, String) From {
        {"ru", "Откройте файл в котором присутствуют рамки созданные в СПДС GraphiCS от CSoft и нажмите кнопку ""Проверить"""},
        {"en", "Open a file containing frames created in SPDS GraphiCS by CSoft and click the ""Check"" button"},
        {"zh-tw", "開啟包含由 CSoft 的 SPDS GraphiCS 建立的框架的檔案，然後按一下 ""檢查"" 按鈕"},
        {"cs", "Otevřete soubor obsahující rámečky vytvořené v SPDS GraphiCS od CSoft a klikněte na tlačítko ""Zkontrolovat"""},
        {"de", "Öffnen Sie eine Datei mit Rahmen, die in SPDS GraphiCS von CSoft erstellt wurden, und klicken Sie auf die Schaltfläche ""Prüfen"""},
        {"fr", "Ouvrez un fichier contenant des cadres créés dans SPDS GraphiCS par CSoft et cliquez sur le bouton ""Vérifier"""},
        {"it", "Aprire un file contenente cornici create in SPDS GraphiCS da CSoft e fare clic sul pulsante ""Controlla"""},
        {"hi", "CSoft द्वारा SPDS GraphiCS में बनाए गए फ्रेम वाली फ़ाइल खोलें और ""जाँच करें"" बटन पर क्लिक करें"},
        {"pl", "Otwórz plik zawierający ramki utworzone w SPDS GraphiCS firmy CSoft i kliknij przycisk ""Sprawdź"""},
        {"sr", "Otvorite datoteku koja sadrži okvire kreirane u SPDS GraphiCS od CSoft i kliknite dugme ""Proveri"""},
        {"es", "Abra un archivo que contenga marcos creados en SPDS GraphiCS por CSoft y haga clic en el botón ""Verificar"""},
        {"tr", "CSoft'un SPDS GraphiCS'sinde oluşturulmuş çerçeveler içeren bir dosya açın ve ""Kontrol et"" düğmesine tıklayın"},
        {"vi", "Mở tệp chứa khung được tạo trong SPDS GraphiCS bởi CSoft và nhấp vào nút ""Kiểm tra"""}
    }

    ''' <summary>
    ''' Second instruction line. It is the longest text on the form, and like the first line it uses
    ''' doubled quotes to show one quote character around the quoted word.
    ''' </summary>
    Private Shared ReadOnly TxtProveritPodkluchenie2 As New Dictionary(Of String, String) From {
        {"ru", "Если по результатам проверки СПДС не подключен, но визуально он работает, то произошел ""глюк"" СПДС, необходимо произвести переустановку СПДС, тогда подключение восстановится."},
        {"en", "If the check shows that SPDS is not connected, but it visually works, a SPDS ""glitch"" has occurred, you need to reinstall SPDS, then the connection will be restored."},
        {"zh-tw", "如果檢查結果顯示 SPDS 未連線，但視覺上它正常運作，則發生了 SPDS ""故障""，您需要重新安裝 SPDS，然後連線將恢復。"},
        {"cs", "Pokud kontrola ukáže, že SPDS není připojen, ale vizuálně funguje, došlo k ""závadě"" SPDS, je nutné přeinstalovat SPDS, poté se připojení obnoví."},
        {"de", "Wenn die Prüfung zeigt, dass SPDS nicht verbunden ist, aber visuell funktioniert, ist ein SPDS-""Fehler"" aufgetreten, Sie müssen SPDS neu installieren, dann wird die Verbindung wiederhergestellt."},
        {"fr", "Si la vérification montre que SPDS n'est pas connecté, mais qu'il fonctionne visuellement, un ""bug"" SPDS s'est produit, vous devez réinstaller SPDS, puis la connexion sera rétablie."},
        {"it", "Se il controllo mostra che SPDS non è connesso, ma visivamente funziona, si è verificato un ""bug"" di SPDS, è necessario reinstallare SPDS, quindi la connessione verrà ripristinata."},
        {"hi", "यदि जाँच से पता चलता है कि SPDS कनेक्ट नहीं है, लेकिन देखने में यह काम करता है, तो SPDS ""गड़बड़"" हुई है, आपको SPDS को पुनः स्थापित करना होगा, फिर कनेक्शन बहाल हो जाएगा।"},
        {"pl", "Jeśli sprawdzenie pokazuje, że SPDS nie jest podłączony, ale wizualnie działa, wystąpił ""błąd"" SPDS, należy ponownie zainstalować SPDS, wtedy połączenie zostanie przywrócone."},
        {"sr", "Ako provera pokaže da SPDS nije povezan, ali vizuelno radi, došlo je do ""baga"" SPDS-a, potrebno je ponovo instalirati SPDS, tada će se veza obnoviti."},
        {"es", "Si la verificación muestra que SPDS no está conectado, pero visualmente funciona, ha ocurrido un ""fallo"" de SPDS, debe reinstalar SPDS, entonces se restaurará la conexión."},
        {"tr", "Kontrol, SPDS'nin bağlı olmadığını gösteriyorsa ancak görsel olarak çalışıyorsa, bir SPDS ""hatası"" oluşmuştur, SPDS'yi yeniden yüklemeniz gerekir, ardından bağlantı geri yüklenecektir."},
        {"vi", "Nếu kiểm tra cho thấy SPDS không được kết nối, nhưng nó hoạt động trực quan, thì đã xảy ra ""lỗi"" SPDS, bạn cần cài đặt lại SPDS, sau đó kết nối sẽ được khôi phục."}
    }

    ''' <summary>
    ''' Label TXT_Shifr for the first row of the searched-attribute group. It is followed on the
    ''' form by two "or" connector labels, TXT_ShifrIli1 and TXT_ShifrIli2.
    ''' </summary>
    Private Shared ReadOnly TxtShifr As New Dictionary(Of String, String) From {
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
    ''' Label TXT_NomerList. In tr and vi this text is identical to TxtNomerStranica below, so in
    ''' those languages the two rows show the same label and can only be told apart by their
    ''' position.
    ''' </summary>
    Private Shared ReadOnly TxtNomerList As New Dictionary(Of String, String) From {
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
    ''' Label TXT_VsegoListov. Like the previous rows, it is followed by two "or" connectors.
    ''' </summary>
    Private Shared ReadOnly TxtVsegoListov As New Dictionary(Of String, String) From {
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
    ''' Label TXT_Naimenovanie. This is the only row whose connectors use TxtI ("and") instead of
    ''' TxtIli ("or").
    ''' </summary>
    Private Shared ReadOnly TxtNaimenovanie As New Dictionary(Of String, String) From {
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
    ''' Label TXT_NomerStranica. The tr and vi entries repeat the TxtNomerList text word for word.
    ''' </summary>
    Private Shared ReadOnly TxtNomerStranica As New Dictionary(Of String, String) From {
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
    ''' Label TXT_NizOtstup.
    ''' </summary>
    Private Shared ReadOnly TxtNizOtstup As New Dictionary(Of String, String) From {
        {"ru", "Нижний отступ"},
        {"en", "Bottom margin"},
        {"zh-tw", "下邊距"},
        {"cs", "Dolní okraj"},
        {"de", "Unterer Rand"},
        {"fr", "Marge inférieure"},
        {"it", "Margine inferiore"},
        {"hi", "निचला मार्जिन"},
        {"pl", "Dolny margines"},
        {"sr", "Donja margina"},
        {"es", "Margen inferior"},
        {"tr", "Alt boşluk"},
        {"vi", "Lề dưới"}
    }

    ''' <summary>
    ''' Label TXT_Revizia, the last row that uses the two-connector "or" layout.
    ''' </summary>
    Private Shared ReadOnly TxtRevizia As New Dictionary(Of String, String) From {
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
    ''' Label TXT_NameAtribut1. Only three numbered labels come from separate tables, while the
    ''' check boxes further down are numbered 1 to 10 from one shared base word.
    ''' </summary>
    Private Shared ReadOnly TxtNameAtribut1 As New Dictionary(Of String, String) From {
    {"ru", "Атрибут 1"},
    {"en", "Attribute 1"},
    {"zh-tw", "屬性 1"},
    {"cs", "Atribut 1"},
    {"de", "Attribut 1"},
    {"fr", "Attribut 1"},
    {"it", "Attributo 1"},
    {"hi", "विशेषता 1"},
    {"pl", "Atrybut 1"},
    {"sr", "Atribut 1"},
    {"es", "Atributo 1"},
    {"tr", "Öznitelik 1"},
    {"vi", "Thuộc tính 1"}
}

    ''' <summary>
    ''' Label TXT_NameAtribut2. Each entry differs from the TxtNameAtribut1 entry only in its digit.
    ''' </summary>
    Private Shared ReadOnly TxtNameAtribut2 As New Dictionary(Of String, String) From {
        {"ru", "Атрибут 2"},
        {"en", "Attribute 2"},
        {"zh-tw", "屬性 2"},
        {"cs", "Atribut 2"},
        {"de", "Attribut 2"},
        {"fr", "Attribut 2"},
        {"it", "Attributo 2"},
        {"hi", "विशेषता 2"},
        {"pl", "Atrybut 2"},
        {"sr", "Atribut 2"},
        {"es", "Atributo 2"},
        {"tr", "Öznitelik 2"},
        {"vi", "Thuộc tính 2"}
    }

    ''' <summary>
    ''' Label TXT_NameAtribut3.
    ''' </summary>
    Private Shared ReadOnly TxtNameAtribut3 As New Dictionary(Of String, String) From {
        {"ru", "Атрибут 3"},
        {"en", "Attribute 3"},
        {"zh-tw", "屬性 3"},
        {"cs", "Atribut 3"},
        {"de", "Attribut 3"},
        {"fr", "Attribut 3"},
        {"it", "Attributo 3"},
        {"hi", "विशेषता 3"},
        {"pl", "Atrybut 3"},
        {"sr", "Atribut 3"},
        {"es", "Atributo 3"},
        {"tr", "Öznitelik 3"},
        {"vi", "Thuộc tính 3"}
    }

    ''' <summary>
    ''' Connector word shared by twelve labels: two each on the Shifr, NomerList, VsegoListov,
    ''' NomerStranica, NizOtstup and Revizia rows. Changing it here changes all twelve at once.
    ''' </summary>
    Private Shared ReadOnly TxtIli As New Dictionary(Of String, String) From {
        {"ru", "или"},
        {"en", "or"},
        {"zh-tw", "或"},
        {"cs", "nebo"},
        {"de", "oder"},
        {"fr", "ou"},
        {"it", "o"},
        {"hi", "या"},
        {"pl", "lub"},
        {"sr", "ili"},
        {"es", "o"},
        {"tr", "veya"},
        {"vi", "hoặc"}
    }

    ''' <summary>
    ''' Connector word used only by TXT_NaimenovanieI1 and TXT_NaimenovanieI2.
    ''' </summary>
    Private Shared ReadOnly TxtI As New Dictionary(Of String, String) From {
        {"ru", "и"},
        {"en", "and"},
        {"zh-tw", "和"},
        {"cs", "a"},
        {"de", "und"},
        {"fr", "et"},
        {"it", "e"},
        {"hi", "और"},
        {"pl", "i"},
        {"sr", "i"},
        {"es", "y"},
        {"tr", "ve"},
        {"vi", "và"}
    }

    ''' <summary>
    ''' Base word for the ten numbered check boxes. ApplyLanguage appends a space and the number, so
    ''' "de" gives "Attribut 1" through "Attribut 10". The entries therefore hold the word alone,
    ''' without a digit.
    ''' </summary>
    Private Shared ReadOnly CheckAtribut As New Dictionary(Of String, String) From {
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
    ''' Writes a translated caption into every captioned control listed below on the given form. It
    ''' reads the controls through their Friend fields, so renaming or removing a control in the
    ''' designer must be mirrored here. Any language code the tables lack is not rejected: each
    ''' caption falls back through GetTranslation, so "ja" makes the whole form Russian.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ByVal ActiveForm As FormTempNastrCsSPDS, ByVal LangCode As String)
        ' With On Error Resume Next, a statement that throws is skipped and execution moves on.
        ' One failing assignment therefore does not stop the remaining captions from being set,
        ' and no error reaches the caller.
        On Error Resume Next
        ' Exits before any lookup when no form is passed, so nothing is changed.
        If ActiveForm Is Nothing Then Exit Sub

        ' ToLowerInvariant lowercases the same way under every culture. "ZH-TW" becomes "zh-tw"
        ' and "EN" becomes "en", matching the lowercase table keys even when the current culture
        ' is one, such as Turkish, that lowercases "I" differently.
        Dim lang = LangCode.ToLowerInvariant()

        ' Заголовок формы
        ActiveForm.Text = GetTranslation(FormTitle, lang)
        ' Each line below uses the same pattern: look up one table and assign the Text of one
        ' control. The lines are independent of each other, so their order does not matter.
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, lang)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, lang)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, lang)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, lang)
        ActiveForm.Button_ProveritSPDS.Text = GetTranslation(ButtonProveritSPDS, lang)
        ActiveForm.Button_HelpSPDS.Text = GetTranslation(ButtonHelpSPDS, lang)
        ActiveForm.Check_AutoMashtabSPDS.Text = GetTranslation(CheckAutoMashtabSPDS, lang)
        ActiveForm.Check_SPDSShtampOtdelnimBlokom.Text = GetTranslation(CheckSPDSShtampOtdelnimBlokom, lang)
        ActiveForm.Check_SPDSShtampOtdelnimiTekstami.Text = GetTranslation(CheckSPDSShtampOtdelnimiTekstami, lang)

        ' Group box captions come next. Setting the Text of a group box does not affect the
        ' controls inside it.
        ActiveForm.Group_ProveritPodkluchenie.Text = GetTranslation(GroupProveritPodkluchenie, lang)
        ActiveForm.Group_Individual.Text = GetTranslation(GroupIndividual, lang)
        ActiveForm.Group_AtributName.Text = GetTranslation(GroupAtributName, lang)
        ActiveForm.Group_NameAtribut.Text = GetTranslation(GroupNameAtribut, lang)
        ' The two instruction labels take the long texts, which include the quoted button name
        ' that must match ButtonProveritSPDS.
        ActiveForm.TXT_ProveritPodkluchenie1.Text = GetTranslation(TxtProveritPodkluchenie1, lang)
        ActiveForm.TXT_ProveritPodkluchenie2.Text = GetTranslation(TxtProveritPodkluchenie2, lang)
        ' Row labels of the searched-attribute group, one table per label.
        ActiveForm.TXT_Shifr.Text = GetTranslation(TxtShifr, lang)
        ActiveForm.TXT_NomerList.Text = GetTranslation(TxtNomerList, lang)
        ActiveForm.TXT_VsegoListov.Text = GetTranslation(TxtVsegoListov, lang)
        ActiveForm.TXT_Naimenovanie.Text = GetTranslation(TxtNaimenovanie, lang)
        ActiveForm.TXT_NomerStranica.Text = GetTranslation(TxtNomerStranica, lang)
        ActiveForm.TXT_NizOtstup.Text = GetTranslation(TxtNizOtstup, lang)
        ActiveForm.TXT_Revizia.Text = GetTranslation(TxtRevizia, lang)
        ' Labels for the three additional attribute names. Each has its own table rather than a
        ' numbered base word.
        ActiveForm.TXT_NameAtribut1.Text = GetTranslation(TxtNameAtribut1, lang)
        ActiveForm.TXT_NameAtribut2.Text = GetTranslation(TxtNameAtribut2, lang)
        ActiveForm.TXT_NameAtribut3.Text = GetTranslation(TxtNameAtribut3, lang)

        ' All "or" connectors read the same TxtIli table. Each call repeats the lookup instead of
        ' reusing one value, which gives the same result.
        ActiveForm.TXT_ShifrIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_ShifrIli2.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_NomerListIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_NomerListIli2.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_VsegoListovIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_VsegoListovIli2.Text = GetTranslation(TxtIli, lang)
        ' The name row gets "and" rather than "or", so TxtI is used for its two connectors.
        ActiveForm.TXT_NaimenovanieI1.Text = GetTranslation(TxtI, lang)
        ActiveForm.TXT_NaimenovanieI2.Text = GetTranslation(TxtI, lang)
        ' The remaining rows go back to the "or" connector.
        ActiveForm.TXT_NomerStranicaIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_NomerStranicaIli2.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_NizOtstupIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_NizOtstupIli2.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_ReviziaIli1.Text = GetTranslation(TxtIli, lang)
        ActiveForm.TXT_ReviziaIli2.Text = GetTranslation(TxtIli, lang)

        ' The base word is looked up once and reused for all ten check boxes, so every box shows
        ' the same word in the same language.
        Dim atributBase = GetTranslation(CheckAtribut, lang)

        ' String interpolation joins the base word, a space and the number. For "en" this gives
        ' "Attribute 1". If the lookup returns an empty string, the box shows " 1" with a leading
        ' space.
        ActiveForm.Check_Atribut1.Text = $"{atributBase} 1"
        ActiveForm.Check_Atribut2.Text = $"{atributBase} 2"
        ActiveForm.Check_Atribut3.Text = $"{atributBase} 3"
        ActiveForm.Check_Atribut4.Text = $"{atributBase} 4"
        ActiveForm.Check_Atribut5.Text = $"{atributBase} 5"
        ActiveForm.Check_Atribut6.Text = $"{atributBase} 6"
        ActiveForm.Check_Atribut7.Text = $"{atributBase} 7"
        ActiveForm.Check_Atribut8.Text = $"{atributBase} 8"
        ActiveForm.Check_Atribut9.Text = $"{atributBase} 9"
        ActiveForm.Check_Atribut10.Text = $"{atributBase} 10"

    End Sub
    ''' <summary>
    ''' Returns the text for LangCode from the given table through a three-step fallback. First the
    ''' exact key, then "ru", then the first stored value. For the code "ja" with FormTitle, the
    ''' first check fails and the Russian title is returned. Every table in this class has both the
    ''' code and "ru" for its 13 languages, so the last step is never reached with them.
    ''' </summary>
    Private Shared Function GetTranslation(ByVal Dictionary As Dictionary(Of String, String), ByVal LangCode As String) As String
        ' Lets the function keep going past a failing statement, so ApplyLanguage never receives
        ' an exception from a lookup.
        On Error Resume Next
        ' Returns an empty string for a missing table, so the caller assigns an empty caption
        ' instead of failing.
        If Dictionary Is Nothing Then Return String.Empty
        ' ContainsKey uses the dictionary's case-sensitive comparer, which is why ApplyLanguage
        ' lowercases the code first.
        If Dictionary.ContainsKey(LangCode) Then
            Return Dictionary(LangCode)
        ElseIf Dictionary.ContainsKey("ru") Then
            Return Dictionary("ru") ' fallback на RU
        Else
            ' LINQ First() takes a value from Values when the table has at least one entry. For an
            ' empty table the Count check returns an empty string instead, because First() on an
            ' empty sequence would throw.
            Return If(Dictionary.Count > 0, Dictionary.Values.First(), String.Empty)
        End If
    End Function

End Class
