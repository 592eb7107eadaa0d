' Sets localized interface texts. Each Private Sub reads the shared ActivLang code and stores the
' matching translation in its own module-level Lang_ field, which other code then reads. Every sub
' tests the same thirteen codes in the same order (ru, en, zh-TW, cs, de, fr, it, hi, pl, sr, es,
' tr, vi) and assigns at most one field per call. A code outside that list matches no branch, so
' the field keeps whatever it held before. Because the subs are Private, only code inside
' LangAllModul, including its other partial files, can call them, and it must call them after
' ActivLang is set and before the field is read, or stale text is shown.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Fills Lang_LoadInteface with the loading-interface caption. The first matching test wins, so
    ''' for ActivLang = "de" the chain stops at the fifth test and assigns "Lade Oberfläche".
    ''' </summary>
    Private Sub GetLoadInteface()
        ' The test is a plain string equality, so the code must be spelled exactly as listed. A
        ' region-qualified value such as "en-US" equals none of these codes, so it leaves the
        ' field untouched.
        If ActivLang = "ru" Then
            Lang_LoadInteface = "Загрузка интерфейса"
        ElseIf ActivLang = "en" Then
            Lang_LoadInteface = "Loading interface"
        ElseIf ActivLang = "zh-TW" Then
            Lang_LoadInteface = "載入介面"
        ElseIf ActivLang = "cs" Then
            Lang_LoadInteface = "Načítání rozhraní"
        ElseIf ActivLang = "de" Then
            Lang_LoadInteface = "Lade Oberfläche"
        ElseIf ActivLang = "fr" Then
            Lang_LoadInteface = "Chargement de l'interface"
        ElseIf ActivLang = "it" Then
            Lang_LoadInteface = "Caricamento interfaccia"
        ElseIf ActivLang = "hi" Then
            Lang_LoadInteface = "इंटरफ़ेस लोड हो रहा है"
        ElseIf ActivLang = "pl" Then
            Lang_LoadInteface = "Ładowanie interfejsu"
        ElseIf ActivLang = "sr" Then
            Lang_LoadInteface = "Учитавање интерфејса"
        ElseIf ActivLang = "es" Then
            Lang_LoadInteface = "Cargando interfaz"
        ElseIf ActivLang = "tr" Then
            Lang_LoadInteface = "Arayüz yükleniyor"
        ElseIf ActivLang = "vi" Then
            Lang_LoadInteface = "Đang tải giao diện"
        End If
    End Sub

    ''' <summary>
    ''' Stores the word for fill in Lang_Zalivka. Adding a language means adding one ElseIf here and
    ''' in every other sub of this module; any sub that is missed leaves its field unchanged for the
    ''' new code.
    ''' </summary>
    Private Sub GetZalivka()
        If ActivLang = "ru" Then
            Lang_Zalivka = "Заливка"
        ElseIf ActivLang = "en" Then
            Lang_Zalivka = "Filling"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Zalivka = "填充"
        ElseIf ActivLang = "cs" Then
            Lang_Zalivka = "Vyplnění"
        ElseIf ActivLang = "de" Then
            Lang_Zalivka = "Füllung"
        ElseIf ActivLang = "fr" Then
            Lang_Zalivka = "Remplissage"
        ElseIf ActivLang = "it" Then
            Lang_Zalivka = "Riempimento"
        ElseIf ActivLang = "hi" Then
            Lang_Zalivka = "भरण"
        ElseIf ActivLang = "pl" Then
            Lang_Zalivka = "Wypełnienie"
        ElseIf ActivLang = "sr" Then
            Lang_Zalivka = "Испуна"
        ElseIf ActivLang = "es" Then
            Lang_Zalivka = "Relleno"
        ElseIf ActivLang = "tr" Then
            Lang_Zalivka = "Dolgu"
        ElseIf ActivLang = "vi" Then
            Lang_Zalivka = "Tô đậm"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ReplaceZnachenieAtribut to a plural phrase about replacing attribute values. Each
    ''' branch assigns a complete phrase, and no text is built from parts.
    ''' </summary>
    Private Sub GetReplaceZnachenieAtribut()
        If ActivLang = "ru" Then
            Lang_ReplaceZnachenieAtribut = "Заменить значения атрибута"
        ElseIf ActivLang = "en" Then
            Lang_ReplaceZnachenieAtribut = "Replace attribute values"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ReplaceZnachenieAtribut = "取代屬性值"
        ElseIf ActivLang = "cs" Then
            Lang_ReplaceZnachenieAtribut = "Nahradit hodnoty atributů"
        ElseIf ActivLang = "de" Then
            Lang_ReplaceZnachenieAtribut = "Attributwerte ersetzen"
        ElseIf ActivLang = "fr" Then
            Lang_ReplaceZnachenieAtribut = "Remplacer les valeurs d'attribut"
        ElseIf ActivLang = "it" Then
            Lang_ReplaceZnachenieAtribut = "Sostituisci valori attributo"
        ElseIf ActivLang = "hi" Then
            Lang_ReplaceZnachenieAtribut = "विशेषता मान बदलें"
        ElseIf ActivLang = "pl" Then
            Lang_ReplaceZnachenieAtribut = "Zastąp wartości atrybutów"
        ElseIf ActivLang = "sr" Then
            Lang_ReplaceZnachenieAtribut = "Замени вредности атрибута"
        ElseIf ActivLang = "es" Then
            Lang_ReplaceZnachenieAtribut = "Reemplazar valores de atributos"
        ElseIf ActivLang = "tr" Then
            Lang_ReplaceZnachenieAtribut = "Öznitelik değerlerini değiştir"
        ElseIf ActivLang = "vi" Then
            Lang_ReplaceZnachenieAtribut = "Thay thế giá trị thuộc tính"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ZamenitProfil to a yes/no question about replacing a profile that already has the
    ''' same name. Punctuation differs by language: the ru, en and fr texts keep a space before the
    ''' question mark, es opens with ¿, and zh-TW uses a full-width ？. Keep each form as written
    ''' when editing.
    ''' </summary>
    Private Sub GetZamenitProfil()
        If ActivLang = "ru" Then
            Lang_ZamenitProfil = "Профиль с таким именем существует. Заменить ?"
        ElseIf ActivLang = "en" Then
            Lang_ZamenitProfil = "A profile with this name exists. Replace ?"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ZamenitProfil = "此名稱的設定檔已存在。是否取代？"
        ElseIf ActivLang = "cs" Then
            Lang_ZamenitProfil = "Profil s tímto názvem již existuje. Nahradit?"
        ElseIf ActivLang = "de" Then
            Lang_ZamenitProfil = "Ein Profil mit diesem Namen existiert bereits. Ersetzen?"
        ElseIf ActivLang = "fr" Then
            Lang_ZamenitProfil = "Un profil avec ce nom existe déjà. Remplacer ?"
        ElseIf ActivLang = "it" Then
            Lang_ZamenitProfil = "Esiste già un profilo con questo nome. Sostituire?"
        ElseIf ActivLang = "hi" Then
            Lang_ZamenitProfil = "इस नाम से एक प्रोफ़ाइल पहले से मौजूद है। बदलें?"
        ElseIf ActivLang = "pl" Then
            Lang_ZamenitProfil = "Profil o tej nazwie już istnieje. Zastąpić?"
        ElseIf ActivLang = "sr" Then
            Lang_ZamenitProfil = "Профил са овим називом већ постоји. Заменити?"
        ElseIf ActivLang = "es" Then
            Lang_ZamenitProfil = "Ya existe un perfil con este nombre. ¿Reemplazar?"
        ElseIf ActivLang = "tr" Then
            Lang_ZamenitProfil = "Bu ada sahip bir profil zaten var. Değiştirilsin mi?"
        ElseIf ActivLang = "vi" Then
            Lang_ZamenitProfil = "Đã tồn tại hồ sơ với tên này. Thay thế?"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_IgnorirovanoDublicati to a label about ignored duplicates. Every variant ends with
    ''' " - ", including the trailing space, so anything concatenated after it stays separated from
    ''' the label. Trimming the string would join the two.
    ''' </summary>
    Private Sub GetIgnorirovanoDublicati()
        If ActivLang = "ru" Then
            Lang_IgnorirovanoDublicati = "Игнорировано дубликатов - "
        ElseIf ActivLang = "en" Then
            Lang_IgnorirovanoDublicati = "Ignored duplicates - "
        ElseIf ActivLang = "zh-TW" Then
            Lang_IgnorirovanoDublicati = "已忽略重複項 - "
        ElseIf ActivLang = "cs" Then
            Lang_IgnorirovanoDublicati = "Ignorováno duplikátů - "
        ElseIf ActivLang = "de" Then
            Lang_IgnorirovanoDublicati = "Ignorierte Duplikate - "
        ElseIf ActivLang = "fr" Then
            Lang_IgnorirovanoDublicati = "Doublons ignorés - "
        ElseIf ActivLang = "it" Then
            Lang_IgnorirovanoDublicati = "Duplicati ignorati - "
        ElseIf ActivLang = "hi" Then
            Lang_IgnorirovanoDublicati = "अनदेखा किए गए डुप्लिकेट - "
        ElseIf ActivLang = "pl" Then
            Lang_IgnorirovanoDublicati = "Zignorowane duplikaty - "
        ElseIf ActivLang = "sr" Then
            Lang_IgnorirovanoDublicati = "Игнорисани дупликати - "
        ElseIf ActivLang = "es" Then
            Lang_IgnorirovanoDublicati = "Duplicados ignorados - "
        ElseIf ActivLang = "tr" Then
            Lang_IgnorirovanoDublicati = "Yok sayılan yinelenenler - "
        ElseIf ActivLang = "vi" Then
            Lang_IgnorirovanoDublicati = "Đã bỏ qua bản sao - "
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Izm to a short revision abbreviation. Several codes share a value: fr, it and es
    ''' all give "Mod", cs and pl give "Zm", and ru and sr give "Изм". For ActivLang = "es", the
    ''' eleventh test matches and assigns "Mod".
    ''' </summary>
    Private Sub GetIzm()
        If ActivLang = "ru" Then
            Lang_Izm = "Изм"
        ElseIf ActivLang = "en" Then
            Lang_Izm = "Rev"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Izm = "修訂"
        ElseIf ActivLang = "cs" Then
            Lang_Izm = "Zm"
        ElseIf ActivLang = "de" Then
            Lang_Izm = "Änd"
        ElseIf ActivLang = "fr" Then
            Lang_Izm = "Mod"
        ElseIf ActivLang = "it" Then
            Lang_Izm = "Mod"
        ElseIf ActivLang = "hi" Then
            ' The hi branch assigns a full word rather than an abbreviation, so this text is
            ' longer than the other variants.
            Lang_Izm = "संशोधन"
        ElseIf ActivLang = "pl" Then
            Lang_Izm = "Zm"
        ElseIf ActivLang = "sr" Then
            Lang_Izm = "Изм"
        ElseIf ActivLang = "es" Then
            Lang_Izm = "Mod"
        ElseIf ActivLang = "tr" Then
            Lang_Izm = "Değ"
        ElseIf ActivLang = "vi" Then
            Lang_Izm = "Sửa"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Image to the word for a picture. The fr branch uses "Image", while the en branch
    ''' assigns "Picture".
    ''' </summary>
    Private Sub GetImage()
        If ActivLang = "ru" Then
            Lang_Image = "Картинка"
        ElseIf ActivLang = "en" Then
            Lang_Image = "Picture"
        ElseIf ActivLang = "zh-TW" Then
            Lang_Image = "圖片"
        ElseIf ActivLang = "cs" Then
            Lang_Image = "Obrázek"
        ElseIf ActivLang = "de" Then
            Lang_Image = "Bild"
        ElseIf ActivLang = "fr" Then
            Lang_Image = "Image"
        ElseIf ActivLang = "it" Then
            Lang_Image = "Immagine"
        ElseIf ActivLang = "hi" Then
            Lang_Image = "छवि"
        ElseIf ActivLang = "pl" Then
            Lang_Image = "Obraz"
        ElseIf ActivLang = "sr" Then
            Lang_Image = "Слика"
        ElseIf ActivLang = "es" Then
            Lang_Image = "Imagen"
        ElseIf ActivLang = "tr" Then
            Lang_Image = "Resim"
        ElseIf ActivLang = "vi" Then
            Lang_Image = "Hình ảnh"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ImportCompleted to a message that the import has finished. Each text is a full
    ''' sentence with its own closing punctuation (zh-TW uses the full-width 。), so nothing needs to
    ''' be appended to end it.
    ''' </summary>
    Private Sub GetImportCompleted()
        If ActivLang = "ru" Then
            Lang_ImportCompleted = "Импорт завершен."
        ElseIf ActivLang = "en" Then
            Lang_ImportCompleted = "Import is complete."
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportCompleted = "匯入完成。"
        ElseIf ActivLang = "cs" Then
            Lang_ImportCompleted = "Import je dokončen."
        ElseIf ActivLang = "de" Then
            Lang_ImportCompleted = "Import abgeschlossen."
        ElseIf ActivLang = "fr" Then
            Lang_ImportCompleted = "L'importation est terminée."
        ElseIf ActivLang = "it" Then
            Lang_ImportCompleted = "Importazione completata."
        ElseIf ActivLang = "hi" Then
            Lang_ImportCompleted = "आयात पूर्ण हुआ।"
        ElseIf ActivLang = "pl" Then
            Lang_ImportCompleted = "Import zakończony."
        ElseIf ActivLang = "sr" Then
            Lang_ImportCompleted = "Увоз је завршен."
        ElseIf ActivLang = "es" Then
            Lang_ImportCompleted = "Importación completada."
        ElseIf ActivLang = "tr" Then
            Lang_ImportCompleted = "İçe aktarma tamamlandı."
        ElseIf ActivLang = "vi" Then
            Lang_ImportCompleted = "Nhập hoàn tất."
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ImportNotBricsCAD to a message that vector PDF import is not possible in one named
    ''' CAD application. The ru text keeps a space before the exclamation mark, while zh-TW uses a
    ''' full-width ！.
    ''' </summary>
    Private Sub GetImportNotBricsCAD()
        If ActivLang = "ru" Then
            Lang_ImportNotBricsCAD = "Импорт векторных PDF не возможен BricsCAD !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotBricsCAD = "Vector PDF import is not possible in BricsCAD!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotBricsCAD = "BricsCAD中無法匯入向量PDF！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotBricsCAD = "Import vektorového PDF není v BricsCAD možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotBricsCAD = "Vektor-PDF-Import in BricsCAD nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotBricsCAD = "L'importation PDF vectoriel n'est pas possible dans BricsCAD!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotBricsCAD = "Importazione PDF vettoriale non possibile in BricsCAD!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotBricsCAD = "BricsCAD में वेक्टर PDF आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotBricsCAD = "Import wektorowego PDF nie jest możliwy w BricsCAD!"
        ElseIf ActivLang = "sr" Then
            ' The sr text adds a Cyrillic case ending after a hyphen to both PDF and the
            ' application name, so the Latin-script names are kept unchanged inside the sentence.
            Lang_ImportNotBricsCAD = "Увоз векторског PDF-а није могућ у BricsCAD-у!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotBricsCAD = "¡No es posible importar PDF vectorial en BricsCAD!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotBricsCAD = "BricsCAD'de vektör PDF içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotBricsCAD = "Không thể nhập PDF vector trong BricsCAD!"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the sub above word for word, except for the application name in each text and the
    ''' field it writes, Lang_ImportNotGstarCAD. A wording change to one should be repeated in the
    ''' other to keep the two messages consistent.
    ''' </summary>
    Private Sub GetImportNotGstarCAD()
        ' Like the other subs, this chain assigns nothing when ActivLang is unmatched, so reading
        ' Lang_ImportNotGstarCAD after such a call yields its earlier value.
        If ActivLang = "ru" Then
            Lang_ImportNotGstarCAD = "Импорт векторных PDF не возможен GstarCAD !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotGstarCAD = "Vector PDF import is not possible in GstarCAD!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotGstarCAD = "GstarCAD中無法匯入向量PDF！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotGstarCAD = "Import vektorového PDF není v GstarCAD možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotGstarCAD = "Vektor-PDF-Import in GstarCAD nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotGstarCAD = "L'importation PDF vectoriel n'est pas possible dans GstarCAD!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotGstarCAD = "Importazione PDF vettoriale non possibile in GstarCAD!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotGstarCAD = "GstarCAD में वेक्टर PDF आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotGstarCAD = "Import wektorowego PDF nie jest możliwy w GstarCAD!"
        ElseIf ActivLang = "sr" Then
            Lang_ImportNotGstarCAD = "Увоз векторског PDF-а није могућ у GstarCAD-у!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotGstarCAD = "¡No es posible importar PDF vectorial en GstarCAD!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotGstarCAD = "GstarCAD'de vektör PDF içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotGstarCAD = "Không thể nhập PDF vector trong GstarCAD!"
        End If
    End Sub
End Module
