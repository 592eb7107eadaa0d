''' <summary>
''' Supplies the localized captions for the PDF print settings form. One shared read-only dictionary
''' per caption maps a lowercase language code to display text, with the same thirteen codes in
''' every dictionary. ApplyLanguage takes a FormTempNastrPrintPDF instance and a code, and writes
''' the form's title plus eighteen control captions from these dictionaries. Every lookup goes
''' through GetTranslation, which falls back to the Russian entry, so an unknown code still fills
''' every caption. The dictionaries never change after the type is initialized, and each
''' ApplyLanguage call overwrites every caption it sets, so calling it again with another code
''' switches the language of an open form.
''' </summary>
Public Class FormTempNastrPrintPDFLang

    ''' <summary>
    ''' Window title for the form. The keys must be lowercase because ApplyLanguage lowercases the
    ''' requested code before lookup, and the dictionary uses the default case-sensitive string
    ''' comparer. Shared means the dictionaries are built once for the type and used by every form
    ''' instance; ReadOnly fixes only the reference, not the entries.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Настройка печати в PDF"},
        {"en", "Print to PDF settings"},
        {"zh-tw", "列印為 PDF 設定"},
        {"cs", "Nastavení tisku do PDF"},
        {"de", "Drucken in PDF-Einstellungen"},
        {"fr", "Paramètres d'impression en PDF"},
        {"it", "Impostazioni stampa in PDF"},
        {"hi", "PDF में प्रिंट सेटिंग्स"},
        {"pl", "Ustawienia drukowania do PDF"},
        {"sr", "Podešavanja štampanja u PDF"},
        {"es", "Configuración de impresión en PDF"},
        {"tr", "PDF'ye yazdırma ayarları"},
        {"vi", "Cài đặt in sang PDF"}
    }

    ''' <summary>
    ''' Caption for the TXT_Name control. Its texts are identical to FormTitle, so the heading
    ''' inside the form repeats the window title in every language.
    ''' </summary>
    Private Shared ReadOnly TxtName As New Dictionary(Of String, String) From {
        {"ru", "Настройка печати в PDF"},
        {"en", "Print to PDF settings"},
        {"zh-tw", "列印為 PDF 設定"},
        {"cs", "Nastavení tisku do PDF"},
        {"de", "Drucken in PDF-Einstellungen"},
        {"fr", "Paramètres d'impression en PDF"},
        {"it", "Impostazioni stampa in PDF"},
        {"hi", "PDF में प्रिंट सेटिंग्स"},
        {"pl", "Ustawienia drukowania do PDF"},
        {"sr", "Podešavanja štampanja u PDF"},
        {"es", "Configuración de impresión en PDF"},
        {"tr", "PDF'ye yazdırma ayarları"},
        {"vi", "Cài đặt in sang PDF"}
    }

    ''' <summary>
    ''' Caption for TXT_Profil. It says the settings apply "for each Profile"; this class only
    ''' supplies the text and does not enforce that meaning.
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
    ''' Caption for Button_Default. Only the button text is set here; the button's click behaviour
    ''' is not part of this class.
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
    ''' Caption for Button_Save, one short verb per language so it fits the same button width across
    ''' languages.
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
    ''' Caption for Button_ViborSaveKuda. Every language maps to the same five-dot text, so this
    ''' button looks the same whatever code is passed, including codes that fall back to Russian.
    ''' </summary>
    Private Shared ReadOnly ButtonViborSaveKuda As New Dictionary(Of String, String) From {
        {"ru", "....."},
        {"en", "....."},
        {"zh-tw", "....."},
        {"cs", "....."},
        {"de", "....."},
        {"fr", "....."},
        {"it", "....."},
        {"hi", "....."},
        {"pl", "....."},
        {"sr", "....."},
        {"es", "....."},
        {"tr", "....."},
        {"vi", "....."}
    }

    ''' <summary>
    ''' Caption for the Check_ZamenaFailov checkbox, which is worded as an option to replace
    ''' existing files.
    ''' </summary>
    Private Shared ReadOnly CheckZamenaFailov As New Dictionary(Of String, String) From {
        {"ru", "Заменить существующие файлы"},
        {"en", "Replace existing files"},
        {"zh-tw", "取代現有檔案"},
        {"cs", "Nahradit existující soubory"},
        {"de", "Vorhandene Dateien ersetzen"},
        {"fr", "Remplacer les fichiers existants"},
        {"it", "Sostituisci i file esistenti"},
        {"hi", "मौजूदा फ़ाइलें बदलें"},
        {"pl", "Zastąp istniejące pliki"},
        {"sr", "Zameni postojeće datoteke"},
        {"es", "Reemplazar archivos existentes"},
        {"tr", "Mevcut dosyaları değiştir"},
        {"vi", "Thay thế tệp hiện có"}
    }

    ''' <summary>
    ''' Caption for Check_UchetAutopovorot. PDFCreator is a product name and is kept untranslated in
    ''' every entry, so the text still names the printer in each language. TxtVnimanie holds the
    ''' longer warning for this same option.
    ''' </summary>
    Private Shared ReadOnly CheckUchetAutopovorot As New Dictionary(Of String, String) From {
        {"ru", "Автоповорот в PDFCreator"},
        {"en", "Auto-rotate in PDFCreator"},
        {"zh-tw", "PDFCreator 中的自動旋轉"},
        {"cs", "Automatické otáčení v PDFCreator"},
        {"de", "Automatische Drehung in PDFCreator"},
        {"fr", "Rotation automatique dans PDFCreator"},
        {"it", "Rotazione automatica in PDFCreator"},
        {"hi", "PDFCreator में ऑटो-रोटेट"},
        {"pl", "Automatyczne obracanie w PDFCreator"},
        {"sr", "Automatsko okretanje u PDFCreator"},
        {"es", "Rotación automática en PDFCreator"},
        {"tr", "PDFCreator'da otomatik döndürme"},
        {"vi", "Tự động xoay trong PDFCreator"}
    }

    ''' <summary>
    ''' Caption for Check_AddSHX. The font type name SHX is kept untranslated in every language.
    ''' </summary>
    Private Shared ReadOnly CheckAddSHX As New Dictionary(Of String, String) From {
        {"ru", "Добавить шрифты SHX"},
        {"en", "Add SHX fonts"},
        {"zh-tw", "新增 SHX 字型"},
        {"cs", "Přidat písma SHX"},
        {"de", "SHX-Schriftarten hinzufügen"},
        {"fr", "Ajouter les polices SHX"},
        {"it", "Aggiungi caratteri SHX"},
        {"hi", "SHX फ़ॉन्ट जोड़ें"},
        {"pl", "Dodaj czcionki SHX"},
        {"sr", "Dodaj SHX fontove"},
        {"es", "Agregar fuentes SHX"},
        {"tr", "SHX yazı tiplerini ekle"},
        {"vi", "Thêm phông chữ SHX"}
    }

    ''' <summary>
    ''' Caption for Radio_SaveFileVozle, the save-location choice worded as placing the PDF next to
    ''' the original file.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileVozle As New Dictionary(Of String, String) From {
        {"ru", "Рядом с исходным"},
        {"en", "Next to the original"},
        {"zh-tw", "在原始檔案旁邊"},
        {"cs", "Vedle původního"},
        {"de", "Neben der Originaldatei"},
        {"fr", "À côté de l'original"},
        {"it", "Accanto all'originale"},
        {"hi", "मूल के बगल में"},
        {"pl", "Obok oryginału"},
        {"sr", "Pored originala"},
        {"es", "Junto al original"},
        {"tr", "Orijinalin yanında"},
        {"vi", "Bên cạnh tệp gốc"}
    }

    ''' <summary>
    ''' Caption for Radio_SaveFileToFolder. Every entry ends with "...", matching the ellipsis style
    ''' of the Button_ViborSaveKuda caption.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToFolder As New Dictionary(Of String, String) From {
        {"ru", "В папку ..."},
        {"en", "To folder ..."},
        {"zh-tw", "到資料夾 ..."},
        {"cs", "Do složky ..."},
        {"de", "In Ordner ..."},
        {"fr", "Dans le dossier ..."},
        {"it", "Nella cartella ..."},
        {"hi", "फ़ोल्डर में ..."},
        {"pl", "Do folderu ..."},
        {"sr", "U fasciklu ..."},
        {"es", "A la carpeta ..."},
        {"tr", "Klasöre ..."},
        {"vi", "Vào thư mục ..."}
    }

    ''' <summary>
    ''' Caption for Radio_SaveFileToSubFolder. This is the longest caption: it explains that a new
    ''' folder is created beside the .dwg file and ends with a prompt for the folder name. The
    ''' target control must allow enough width or wrapping for the longest translations, such as the
    ''' German entry.
    ''' </summary>
    Private Shared ReadOnly RadioSaveFileToSubFolder As New Dictionary(Of String, String) From {
        {"ru", "В папку рядом с исходным .dwg  - создать новую папку и сохранить в неё файл PDF. Укажите имя папки:"},
        {"en", "To a folder next to the original .dwg - create a new folder and save the PDF file to it. Enter folder name:"},
        {"zh-tw", "到原始 .dwg 旁邊的資料夾 - 建立新資料夾並將 PDF 檔案儲存到其中。請輸入資料夾名稱:"},
        {"cs", "Do složky vedle původního .dwg - vytvořit novou složku a uložit do ní soubor PDF. Zadejte název složky:"},
        {"de", "In einen Ordner neben der Original-.dwg - einen neuen Ordner erstellen und die PDF-Datei darin speichern. Geben Sie den Ordnernamen ein:"},
        {"fr", "Dans un dossier à côté du .dwg original - créer un nouveau dossier et y enregistrer le fichier PDF. Entrez le nom du dossier:"},
        {"it", "In una cartella accanto al .dwg originale - crea una nuova cartella e salva il file PDF al suo interno. Inserisci il nome della cartella:"},
        {"hi", "मूल .dwg के बगल में एक फ़ोल्डर में - नया फ़ोल्डर बनाएँ और उसमें PDF फ़ाइल सहेजें। फ़ोल्डर का नाम दर्ज करें:"},
        {"pl", "Do folderu obok oryginalnego .dwg - utwórz nowy folder i zapisz w nim plik PDF. Wprowadź nazwę folderu:"},
        {"sr", "U fasciklu pored originalnog .dwg - kreiraj novu fasciklu i sačuvaj PDF datoteku u nju. Unesite naziv fascikle:"},
        {"es", "En una carpeta junto al .dwg original - crear una nueva carpeta y guardar el archivo PDF en ella. Introduzca el nombre de la carpeta:"},
        {"tr", "Orijinal .dwg'nin yanındaki bir klasöre - yeni bir klasör oluşturun ve PDF dosyasını buraya kaydedin. Klasör adını girin:"},
        {"vi", "Vào thư mục bên cạnh .dwg gốc - tạo thư mục mới và lưu tệp PDF vào đó. Nhập tên thư mục:"}
    }

    ''' <summary>
    ''' Caption for Group_NastrDWGPDF, the group box worded around the saved PDF file name.
    ''' </summary>
    Private Shared ReadOnly GroupNastrDWGPDF As New Dictionary(Of String, String) From {
        {"ru", "Настройка сохраняемого имени файла PDF"},
        {"en", "Settings for saved PDF file name"},
        {"zh-tw", "已儲存 PDF 檔案名稱設定"},
        {"cs", "Nastavení názvu uloženého souboru PDF"},
        {"de", "Einstellungen für den gespeicherten PDF-Dateinamen"},
        {"fr", "Paramètres du nom du fichier PDF enregistré"},
        {"it", "Impostazioni del nome del file PDF salvato"},
        {"hi", "सहेजी गई PDF फ़ाइल नाम सेटिंग्स"},
        {"pl", "Ustawienia nazwy zapisanego pliku PDF"},
        {"sr", "Podešavanja naziva sačuvane PDF datoteke"},
        {"es", "Configuración del nombre del archivo PDF guardado"},
        {"tr", "Kaydedilen PDF dosyası adı ayarları"},
        {"vi", "Cài đặt tên tệp PDF đã lưu"}
    }

    ''' <summary>
    ''' Caption for the Group_NameFile group box, which is worded around the file name string.
    ''' </summary>
    Private Shared ReadOnly GroupNameFile As New Dictionary(Of String, String) From {
        {"ru", "Строка имени файла"},
        {"en", "File name string"},
        {"zh-tw", "檔案名稱字串"},
        {"cs", "Řetězec názvu souboru"},
        {"de", "Dateinamenzeichenfolge"},
        {"fr", "Chaîne du nom de fichier"},
        {"it", "Stringa del nome del file"},
        {"hi", "फ़ाइल नाम स्ट्रिंग"},
        {"pl", "Ciąg nazwy pliku"},
        {"sr", "String naziva datoteke"},
        {"es", "Cadena del nombre del archivo"},
        {"tr", "Dosya adı dizesi"},
        {"vi", "Chuỗi tên tệp"}
    }

    ''' <summary>
    ''' Caption for the Group_SaveFile group box. It titles the group that holds the three
    ''' save-location radio buttons captioned above.
    ''' </summary>
    Private Shared ReadOnly GroupSaveFile As New Dictionary(Of String, String) From {
        {"ru", "Куда сохранить файл PDF"},
        {"en", "Where to save PDF file"},
        {"zh-tw", "PDF 檔案儲存位置"},
        {"cs", "Kam uložit soubor PDF"},
        {"de", "Wo PDF-Datei speichern"},
        {"fr", "Où enregistrer le fichier PDF"},
        {"it", "Dove salvare il file PDF"},
        {"hi", "PDF फ़ाइल कहाँ सहेजें"},
        {"pl", "Gdzie zapisać plik PDF"},
        {"sr", "Gde sačuvati PDF datoteku"},
        {"es", "Dónde guardar el archivo PDF"},
        {"tr", "PDF dosyası nereye kaydedilsin"},
        {"vi", "Lưu tệp PDF ở đâu"}
    }

    ''' <summary>
    ''' Caption for TXT_StrokaNameFile. Inside a VB string literal a doubled quote "" produces one
    ''' quote character, so the label shows the hyphen wrapped in quotes, for example: Numbers
    ''' separated by "-" :. Several languages put the quoted hyphen first, which is why their
    ''' literals begin with three quote marks.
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
    ''' Caption for TXT_VstavitMegdu, a label ending in a colon like TXT_StrokaNameFile, worded as
    ''' text to insert between values.
    ''' </summary>
    Private Shared ReadOnly TxtVstavitMegdu As New Dictionary(Of String, String) From {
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
    ''' Multi-line note for TXT_OnlyAutocad. Each entry is three lines joined with single vbCrLf
    ''' breaks: the AutoCAD printer name, the NanoCAD printer names, and a line saying other
    ''' printers cannot take a file name. Quoted printer names use doubled quotes, so "DWG To
    ''' PDF.pc3" shows with its quotes. The label must be multi-line or tall enough to show all
    ''' three lines.
    ''' </summary>
    Private Shared ReadOnly TxtOnlyAutocad As New Dictionary(Of String, String) From {
        {"ru", "Только для встроенного принтера :  AutoCAD - ""DWG To PDF.pc3"" (или переименованный и содержащий в названии ""DWG To PDF"")" & vbCrLf &
               "NanoCAD - ""Встроенный PDF принтер"" и ""Печать в формате PDF""." & vbCrLf &
               "В других принтерах таких как Адобе и PDF24 и др. - задать имя файла невозможно !"},
        {"en", "Only for built-in printer :  AutoCAD - ""DWG To PDF.pc3"" (or renamed and containing ""DWG To PDF"" in the name)" & vbCrLf &
               "NanoCAD - ""Built-in PDF printer"" and ""Print to PDF""." & vbCrLf &
               "In other printers such as Adobe and PDF24 etc. - it is impossible to set the file name !"},
        {"zh-tw", "僅適用於內建印表機 :  AutoCAD - ""DWG To PDF.pc3""（或重新命名且名稱中包含 ""DWG To PDF""）" & vbCrLf &
                  "NanoCAD - ""內建 PDF 印表機"" 和 ""列印為 PDF""。" & vbCrLf &
                  "在其他印表機（如 Adobe 和 PDF24 等）中 - 無法設定檔案名稱 ！"},
        {"cs", "Pouze pro vestavěnou tiskárnu :  AutoCAD - ""DWG To PDF.pc3"" (nebo přejmenovaný a obsahující v názvu ""DWG To PDF"")" & vbCrLf &
               "NanoCAD - ""Vestavěná PDF tiskárna"" a ""Tisk do PDF""." & vbCrLf &
               "U jiných tiskáren, jako jsou Adobe a PDF24 atd. - nelze nastavit název souboru !"},
        {"de", "Nur für integrierten Drucker :  AutoCAD - ""DWG To PDF.pc3"" (oder umbenannt und mit ""DWG To PDF"" im Namen)" & vbCrLf &
               "NanoCAD - ""Integrierter PDF-Drucker"" und ""Als PDF drucken""." & vbCrLf &
               "Bei anderen Druckern wie Adobe und PDF24 usw. - ist es nicht möglich, den Dateinamen festzulegen !"},
        {"fr", "Uniquement pour l'imprimante intégrée :  AutoCAD - ""DWG To PDF.pc3"" (ou renommé et contenant ""DWG To PDF"" dans le nom)" & vbCrLf &
               "NanoCAD - ""Imprimante PDF intégrée"" et ""Imprimer en PDF""." & vbCrLf &
               "Sur d'autres imprimantes telles qu'Adobe et PDF24 etc. - il est impossible de définir le nom du fichier !"},
        {"it", "Solo per stampante integrata :  AutoCAD - ""DWG To PDF.pc3"" (o rinominato e contenente ""DWG To PDF"" nel nome)" & vbCrLf &
               "NanoCAD - ""Stampante PDF integrata"" e ""Stampa in PDF""." & vbCrLf &
               "In altre stampanti come Adobe e PDF24 ecc. - è impossibile impostare il nome del file !"},
        {"hi", "केवल अंतर्निहित प्रिंटर के लिए :  AutoCAD - ""DWG To PDF.pc3"" (या नाम बदला हुआ और नाम में ""DWG To PDF"" शामिल)" & vbCrLf &
               "NanoCAD - ""अंतर्निहित PDF प्रिंटर"" और ""PDF में प्रिंट करें""." & vbCrLf &
               "Adobe और PDF24 आदि जैसे अन्य प्रिंटरों में - फ़ाइल नाम सेट करना असंभव है !"},
        {"pl", "Tylko dla wbudowanej drukarki :  AutoCAD - ""DWG To PDF.pc3"" (lub zmieniona nazwa zawierająca ""DWG To PDF"")" & vbCrLf &
               "NanoCAD - ""Wbudowana drukarka PDF"" i ""Drukuj do PDF""." & vbCrLf &
               "W innych drukarkach, takich jak Adobe i PDF24 itp. - nie można ustawić nazwy pliku !"},
        {"sr", "Samo za ugrađeni štampač :  AutoCAD - ""DWG To PDF.pc3"" (ili preimenovan i sadrži u nazivu ""DWG To PDF"")" & vbCrLf &
               "NanoCAD - ""Ugrađeni PDF štampač"" i ""Štampaj u PDF""." & vbCrLf &
               "U drugim štampačima kao što su Adobe i PDF24 itd. - nije moguće postaviti naziv datoteke !"},
        {"es", "Solo para impresora integrada :  AutoCAD - ""DWG To PDF.pc3"" (o renombrado y que contenga ""DWG To PDF"" en el nombre)" & vbCrLf &
               "NanoCAD - ""Impresora PDF integrada"" y ""Imprimir en PDF""." & vbCrLf &
               "En otras impresoras como Adobe y PDF24 etc. - ¡es imposible establecer el nombre del archivo !"},
        {"tr", "Yalnızca yerleşik yazıcı için :  AutoCAD - ""DWG To PDF.pc3"" (veya yeniden adlandırılmış ve adında ""DWG To PDF"" içeren)" & vbCrLf &
               "NanoCAD - ""Yerleşik PDF yazıcı"" ve ""PDF'ye yazdır""." & vbCrLf &
               "Adobe ve PDF24 gibi diğer yazıcılarda - dosya adını ayarlamak imkansızdır !"},
        {"vi", "Chỉ dành cho máy in tích hợp :  AutoCAD - ""DWG To PDF.pc3"" (hoặc được đổi tên và chứa ""DWG To PDF"" trong tên)" & vbCrLf &
               "NanoCAD - ""Máy in PDF tích hợp"" và ""In sang PDF""." & vbCrLf &
               "Trong các máy in khác như Adobe và PDF24 v.v. - không thể đặt tên tệp !"}
    }

    ''' <summary>
    ''' Warning text for TXT_Vnimanie about the PDFCreator auto-rotation option. Paragraphs are
    ''' joined with vbCrLf twice, giving a blank line between them. Most entries have five
    ''' paragraphs, while zh-tw joins the last two sentences into one paragraph, so that entry has
    ''' four.
    ''' </summary>
    Private Shared ReadOnly TxtVnimanie As New Dictionary(Of String, String) From {
        {"ru", "Внимание !!!" & vbCrLf & vbCrLf &
               "Автоматический поворот листов при печати на принтер PDF Creator возможен только" & vbCrLf & vbCrLf &
               "если в чертеже присутствует шрифт .ttf и в настройках принтера указано, что выводить .ttf как текст." & vbCrLf & vbCrLf &
               "При установленной галочке программа автоматически добавляет в чертеж шрифт .ttf" & vbCrLf & vbCrLf &
               "в верхней правой части чертежа."},
        {"en", "Attention !!!" & vbCrLf & vbCrLf &
               "Automatic rotation of sheets when printing to PDF Creator printer is possible only" & vbCrLf & vbCrLf &
               "if the drawing contains a .ttf font and the printer settings specify to output .ttf as text." & vbCrLf & vbCrLf &
               "When the checkbox is checked, the program automatically adds a .ttf font to the drawing" & vbCrLf & vbCrLf &
               "in the upper right part of the drawing."},
        {"zh-tw", "注意 !!!" & vbCrLf & vbCrLf &
                      "列印到 PDF Creator 印表機時自動旋轉圖紙僅在" & vbCrLf & vbCrLf &
                      "圖面包含 .ttf 字型且印表機設定指定輸出 .ttf 為文字時才可能。" & vbCrLf & vbCrLf &
                      "勾選時，程式會自動在圖面的右上部分新增 .ttf 字型。"},
        {"cs", "Pozor !!!" & vbCrLf & vbCrLf &
                      "Automatické otáčení výkresů při tisku na tiskárnu PDF Creator je možné pouze" & vbCrLf & vbCrLf &
                      "pokud výkres obsahuje písmo .ttf a nastavení tiskárny určuje výstup .ttf jako text." & vbCrLf & vbCrLf &
                      "Při zaškrtnutí políčka program automaticky přidá do výkresu písmo .ttf" & vbCrLf & vbCrLf &
                      "v pravé horní části výkresu."},
        {"de", "Achtung !!!" & vbCrLf & vbCrLf &
                          "Die automatische Drehung von Blättern beim Drucken auf den PDF Creator-Drucker ist nur möglich," & vbCrLf & vbCrLf &
                          "wenn die Zeichnung eine .ttf-Schriftart enthält und die Druckereinstellungen die Ausgabe von .ttf als Text festlegen." & vbCrLf & vbCrLf &
                          "Wenn das Kontrollkästchen aktiviert ist, fügt das Programm automatisch eine .ttf-Schriftart in die Zeichnung ein" & vbCrLf & vbCrLf &
                          "im oberen rechten Teil der Zeichnung."},
        {"fr", "Attention !!!" & vbCrLf & vbCrLf &
                  "La rotation automatique des feuilles lors de l'impression sur l'imprimante PDF Creator n'est possible que" & vbCrLf & vbCrLf &
                  "si le dessin contient une police .ttf et que les paramètres de l'imprimante spécifient de sortir .ttf comme texte." & vbCrLf & vbCrLf &
                  "Lorsque la case est cochée, le programme ajoute automatiquement une police .ttf au dessin" & vbCrLf & vbCrLf &
                  "dans la partie supérieure droite du dessin."},
        {"it", "Attenzione !!!" & vbCrLf & vbCrLf &
                  "La rotazione automatica dei fogli durante la stampa sulla stampante PDF Creator è possibile solo" & vbCrLf & vbCrLf &
                  "se il disegno contiene un carattere .ttf e le impostazioni della stampante specificano di produrre .ttf come testo." & vbCrLf & vbCrLf &
                  "Quando la casella è selezionata, il programma aggiunge automaticamente un carattere .ttf al disegno" & vbCrLf & vbCrLf &
                  "nella parte superiore destra del disegno."},
        {"hi", "सावधानी !!!" & vbCrLf & vbCrLf &
                  "PDF Creator प्रिंटर पर प्रिंट करते समय शीटों का स्वचालित घुमाव केवल तभी संभव है" & vbCrLf & vbCrLf &
                  "जब ड्राइंग में .ttf फ़ॉन्ट हो और प्रिंटर सेटिंग्स .ttf को टेक्स्ट के रूप में आउटपुट करने के लिए निर्दिष्ट करें।" & vbCrLf & vbCrLf &
                  "जब चेकबॉक्स चेक किया जाता है, तो प्रोग्राम स्वचालित रूप से ड्राइंग में .ttf फ़ॉन्ट जोड़ता है" & vbCrLf & vbCrLf &
                  "ड्राइंग के ऊपरी दाएं भाग में।"},
        {"pl", "Uwaga !!!" & vbCrLf & vbCrLf &
                  "Automatyczne obracanie arkuszy podczas drukowania na drukarce PDF Creator jest możliwe tylko" & vbCrLf & vbCrLf &
                  "jeśli rysunek zawiera czcionkę .ttf, a ustawienia drukarki określają wyjście .ttf jako tekst." & vbCrLf & vbCrLf &
                  "Gdy pole jest zaznaczone, program automatycznie dodaje czcionkę .ttf do rysunku" & vbCrLf & vbCrLf &
                  "w prawej górnej części rysunku."},
        {"sr", "Pažnja !!!" & vbCrLf & vbCrLf &
                  "Automatsko okretanje listova prilikom štampanja na PDF Creator štampaču moguće je samo" & vbCrLf & vbCrLf &
                  "ako crtež sadrži .ttf font i podešavanja štampača specificiraju da se .ttf izlazi kao tekst." & vbCrLf & vbCrLf &
                  "Kada je polje označeno, program automatski dodaje .ttf font u crtež" & vbCrLf & vbCrLf &
                  "u gornjem desnom delu crteža."},
        {"es", "¡Atención !!!" & vbCrLf & vbCrLf &
                  "La rotación automática de hojas al imprimir en la impresora PDF Creator solo es posible" & vbCrLf & vbCrLf &
                  "si el dibujo contiene una fuente .ttf y la configuración de la impresora especifica generar .ttf como texto." & vbCrLf & vbCrLf &
                  "Cuando la casilla está marcada, el programa agrega automáticamente una fuente .ttf al dibujo" & vbCrLf & vbCrLf &
                  "en la parte superior derecha del dibujo."},
        {"tr", "Dikkat !!!" & vbCrLf & vbCrLf &
                  "PDF Creator yazıcısına yazdırırken sayfaların otomatik döndürülmesi yalnızca" & vbCrLf & vbCrLf &
                  "çizimde .ttf yazı tipi varsa ve yazıcı ayarları .ttf'nin metin olarak çıktısını belirtiyorsa mümkündür." & vbCrLf & vbCrLf &
                  "Onay kutusu işaretlendiğinde, program otomatik olarak çizime .ttf yazı tipi ekler" & vbCrLf & vbCrLf &
                  "çizimin sağ üst kısmına."},
        {"vi", "Chú ý !!!" & vbCrLf & vbCrLf &
                  "Xoay trang tự động khi in trên máy in PDF Creator chỉ có thể thực hiện được" & vbCrLf & vbCrLf &
                  "nếu bản vẽ chứa phông chữ .ttf và cài đặt máy in chỉ định xuất .ttf dưới dạng văn bản." & vbCrLf & vbCrLf &
                  "Khi hộp kiểm được chọn, chương trình sẽ tự động thêm phông chữ .ttf vào bản vẽ" & vbCrLf & vbCrLf &
                  "ở phần trên cùng bên phải của bản vẽ."}
    }

    ''' <summary>
    ''' Sets the form's title and eighteen control captions for the language LangCode. The form must
    ''' expose these controls by the exact names used here. Example: LangCode "DE" becomes "de", so
    ''' Button_Save gets "Speichern"; LangCode "pt" has no entry, so every caption falls back to
    ''' Russian. Codes must match the keys after lowercasing: "zh-TW" finds "zh-tw", but "zh" or
    ''' "en-US" do not and get Russian.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempNastrPrintPDF, LangCode As String)
        ' With On Error Resume Next, a failure on one assignment does not stop the rest, so the
        ' remaining captions are still set. If LangCode is Nothing, ToLowerInvariant raises an
        ' error, execution moves on with L still Nothing, and every lookup then returns Russian
        ' through GetTranslation's own error handling.
        On Error Resume Next

        ' Without a form there is nothing to set, so the method returns before any lookup.
        If ActiveForm Is Nothing Then Exit Sub
        ' Lowercasing once here lets the case-sensitive dictionaries match codes given in any
        ' letter case. The invariant culture keeps the result independent of the current UI
        ' culture.
        Dim L As String = LangCode.ToLowerInvariant

        ' The form's own Text is its window title bar; all later lines set child controls.
        ActiveForm.Text = GetTranslation(FormTitle, L)
        ActiveForm.TXT_Name.Text = GetTranslation(TxtName, L)
        ActiveForm.TXT_Profil.Text = GetTranslation(TxtProfil, L)
        ActiveForm.Button_Default.Text = GetTranslation(ButtonDefault, L)
        ActiveForm.Button_Save.Text = GetTranslation(ButtonSave, L)
        ActiveForm.Button_ViborSaveKuda.Text = GetTranslation(ButtonViborSaveKuda, L)
        ActiveForm.Check_ZamenaFailov.Text = GetTranslation(CheckZamenaFailov, L)
        ActiveForm.Check_UchetAutopovorot.Text = GetTranslation(CheckUchetAutopovorot, L)
        ActiveForm.Check_AddSHX.Text = GetTranslation(CheckAddSHX, L)

        ' The three radio buttons share one group, so their captions should be set together;
        ' skipping one would leave a mixed-language choice.
        ActiveForm.Radio_SaveFileVozle.Text = GetTranslation(RadioSaveFileVozle, L)
        ActiveForm.Radio_SaveFileToFolder.Text = GetTranslation(RadioSaveFileToFolder, L)
        ActiveForm.Radio_SaveFileToSubFolder.Text = GetTranslation(RadioSaveFileToSubFolder, L)
        ' Group box captions are set after their radio buttons here, but the order does not
        ' matter, because each assignment is independent of the others.
        ActiveForm.Group_NastrDWGPDF.Text = GetTranslation(GroupNastrDWGPDF, L)
        ActiveForm.Group_NameFile.Text = GetTranslation(GroupNameFile, L)
        ActiveForm.Group_SaveFile.Text = GetTranslation(GroupSaveFile, L)
        ActiveForm.TXT_StrokaNameFile.Text = GetTranslation(TxtStrokaNameFile, L)
        ActiveForm.TXT_VstavitMegdu.Text = GetTranslation(TxtVstavitMegdu, L)
        ' Assigning a string that contains vbCrLf to a label's Text shows the line breaks, which
        ' is how the three-line note appears.
        ActiveForm.TXT_OnlyAutocad.Text = GetTranslation(TxtOnlyAutocad, L)
        ' Last caption set; any caption added to the form needs both a new dictionary above and a
        ' matching assignment in this method, or it keeps its designer text.
        ActiveForm.TXT_Vnimanie.Text = GetTranslation(TxtVnimanie, L)

    End Sub

    ''' <summary>
    ''' Returns the text for LangCode from one caption dictionary, trying in order: an exact key
    ''' match, the "ru" entry, the first value the dictionary enumerates, then an empty string.
    ''' Every dictionary in this class has all thirteen codes including "ru", so for them the third
    ''' and fourth steps are not reached. Example: code "pt" misses the first check and returns the
    ''' Russian entry.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' If ContainsKey throws, as it does for a Nothing key, the failing If is skipped and the
        ' next check runs. For LangCode Nothing this means the "ru" check runs and returns
        ' Russian.
        On Error Resume Next
        ' A missing dictionary gives an empty caption instead of an error, so the control is
        ' blanked instead of keeping its old text.
        If Dictionary Is Nothing Then Return String.Empty
        ' The match is exact and case-sensitive; ApplyLanguage has already lowercased the code so
        ' it lines up with the lowercase keys.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback language for any code without its own entry.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' Reached only for a non-empty dictionary with neither the requested code nor "ru"; it
        ' returns whatever value the enumeration yields first, via LINQ First.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First
        ' Only an empty dictionary gets here, so the caption becomes an empty string.
        Return String.Empty
    End Function

End Class
