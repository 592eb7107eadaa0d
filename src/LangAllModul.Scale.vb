Partial Public Module LangAllModul
    ''' <summary>
    ''' Reads ActivLang only when it runs, so after a language switch the field keeps the old text
    ''' until this routine is called again. Being Private, it can be called only from code inside
    ''' LangAllModul, including the other parts of this Partial module.
    ''' </summary>
    Private Sub GetMashtabByZnachenie()
        ' Branches are tried in order, and each compares the whole code string. Only the thirteen
        ' codes below set a text.
        If (ActivLang = "ru") Then
            ' Because ru is tested first, setting ActivLang to "ru" costs one comparison. A later
            ' code such as "tr" must fail eleven tests before its own matches. The order changes
            ' only the cost, never the result, since no two branches test the same code.
            Lang_MashtabByZnachenie = "Масштаб по значению"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabByZnachenie = "Scale by value"
        ElseIf (ActivLang = "zh-TW") Then
            ' The code must match "zh-TW" exactly, hyphen and region included. A bare "zh" or a
            ' different region suffix matches none of the thirteen branches, so the field keeps
            ' whatever text it held before.
            Lang_MashtabByZnachenie = "按數值比例"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabByZnachenie = "Měřítko podle hodnoty"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabByZnachenie = "Maßstab nach Wert"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabByZnachenie = "Échelle par valeur"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabByZnachenie = "Scala per valore"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabByZnachenie = "मान द्वारा स्केल"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabByZnachenie = "Skala według wartości"
        ElseIf (ActivLang = "sr") Then
            ' The sr text is written in Cyrillic script. A script-qualified Serbian code differs
            ' as a whole string from "sr", so it matches none of the branches.
            Lang_MashtabByZnachenie = "Размера по вредности"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabByZnachenie = "Escala por valor"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabByZnachenie = "Değere göre ölçekle"
        ElseIf (ActivLang = "vi") Then
            ' There is no Else. For any unlisted code the field keeps what it held before, which
            ' can be the previous language's text, or Nothing on a first call.
            Lang_MashtabByZnachenie = "Tỷ lệ theo giá trị"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_MashtabByRazmerStranici from ActivLang with the same thirteen-branch chain as the
    ''' routine above. It returns nothing, so any code that shows this caption reads the field after
    ''' calling here. Calling it again after ActivLang changes is the only way the field moves to
    ''' the new language.
    ''' </summary>
    Private Sub GetMashtabByRazmerStranici()
        ' ActivLang is read once per comparison and is not copied first. The routine therefore
        ' only gives a consistent result if ActivLang stays the same while the chain runs.
        If (ActivLang = "ru") Then
            ' Unlike the other scale captions, every translation of this one ends in sentence
            ' punctuation. Any text a caller appends to it therefore comes after a full stop.
            Lang_MashtabByRazmerStranici = "Масштаб по фактическим размерам страницы."
        ElseIf (ActivLang = "en") Then
            ' Combined with Lang_MashtabByZnachenie, which has no closing stop, the two scale
            ' captions differ in punctuation. Any text built from both shows a stop after one and
            ' not after the other.
            Lang_MashtabByRazmerStranici = "Scale to actual page size."
        ElseIf (ActivLang = "zh-TW") Then
            ' The zh-TW form ends in the full-width stop 。 rather than ".", so trimming a trailing
            ' "." removes nothing here.
            Lang_MashtabByRazmerStranici = "按實際頁面尺寸比例。"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabByRazmerStranici = "Měřítko podle skutečné velikosti stránky."
        ElseIf (ActivLang = "de") Then
            Lang_MashtabByRazmerStranici = "Maßstab nach tatsächlicher Seitengröße."
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabByRazmerStranici = "Échelle par taille réelle de page."
        ElseIf (ActivLang = "it") Then
            ' The Italian wording drops the article before "pagina". This text is assigned as it
            ' stands, and nothing in the routine adjusts grammar or length per language.
            Lang_MashtabByRazmerStranici = "Scala per dimensione reale pagina."
        ElseIf (ActivLang = "hi") Then
            ' The Hindi form ends in the danda । rather than ".".
            Lang_MashtabByRazmerStranici = "वास्तविक पृष्ठ आकार द्वारा स्केल।"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabByRazmerStranici = "Skala według rzeczywistego rozmiaru strony."
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabByRazmerStranici = "Размера по стварној величини странице."
        ElseIf (ActivLang = "es") Then
            Lang_MashtabByRazmerStranici = "Escala por tamaño real de página."
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabByRazmerStranici = "Gerçek sayfa boyutuna göre ölçekle."
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabByRazmerStranici = "Tỷ lệ theo kích thước trang thực tế."
        End If
    End Sub

    ''' <summary>
    ''' Holds no window width itself. It only picks the caption for the current ActivLang.
    ''' </summary>
    Private Sub GetMashtabByShirinaOkna()
        ' Branch order matches the other routines in this module, so the same ActivLang value
        ' takes the same number of comparisons here. For "vi" that is thirteen, all of them
        ' evaluated before the assignment.
        If (ActivLang = "ru") Then
            Lang_MashtabByShirinaOkna = "Масштаб по ширине окна"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabByShirinaOkna = "Scale by window width"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_MashtabByShirinaOkna = "按視窗寬度比例"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabByShirinaOkna = "Měřítko podle šířky okna"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabByShirinaOkna = "Maßstab nach Fensterbreite"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabByShirinaOkna = "Échelle par largeur de fenêtre"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabByShirinaOkna = "Scala per larghezza finestra"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabByShirinaOkna = "विंडो चौड़ाई द्वारा स्केल"
        ElseIf (ActivLang = "pl") Then
            ' Only the pl branch writes Polish text. If ActivLang holds "pl" but this routine was
            ' not called after the change, the field still shows the earlier language.
            Lang_MashtabByShirinaOkna = "Skala według szerokości okna"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabByShirinaOkna = "Размера по ширини прозора"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabByShirinaOkna = "Escala por ancho de ventana"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabByShirinaOkna = "Pencere genişliğine göre ölçekle"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabByShirinaOkna = "Tỷ lệ theo chiều rộng cửa sổ"
        End If
    End Sub

    ''' <summary>
    ''' Sets the status text saying a scale was received. Unlike the Settings messages further down,
    ''' none of the thirteen forms ends in punctuation, so code that adds a stop gets the same
    ''' result for every language.
    ''' </summary>
    Private Sub GetMashtabPoluchen()
        If (ActivLang = "ru") Then
            Lang_MashtabPoluchen = "Масштаб получен"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabPoluchen = "Scale received"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_MashtabPoluchen = "已取得比例"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabPoluchen = "Měřítko přijato"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabPoluchen = "Maßstab erhalten"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabPoluchen = "Échelle reçue"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabPoluchen = "Scala ricevuta"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabPoluchen = "स्केल प्राप्त हुआ"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabPoluchen = "Skala otrzymana"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabPoluchen = "Размера примљена"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabPoluchen = "Escala recibida"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabPoluchen = "Ölçek alındı"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabPoluchen = "Đã nhận tỷ lệ"
        End If
    End Sub

    ''' <summary>
    ''' Lang_MashtabPrint and Lang_MashtabFormat, set by the next routine, are separate fields with
    ''' separate routines. After a language switch, each must be called for both captions to change.
    ''' </summary>
    Private Sub GetMashtabPrint()
        If (ActivLang = "ru") Then
            Lang_MashtabPrint = "Масштаб печати"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabPrint = "Print scale"
        ElseIf (ActivLang = "zh-TW") Then
            ' The zh-TW caption is two CJK words with no spaces. Code that splits captions on
            ' spaces would treat it as a single token.
            Lang_MashtabPrint = "列印比例"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabPrint = "Měřítko tisku"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabPrint = "Druckmaßstab"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabPrint = "Échelle d'impression"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabPrint = "Scala di stampa"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabPrint = "मुद्रण स्केल"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabPrint = "Skala druku"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabPrint = "Размера штампе"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabPrint = "Escala de impresión"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabPrint = "Yazdırma ölçeği"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabPrint = "Tỷ lệ in"
        End If
    End Sub

    ''' <summary>
    ''' Like every routine here, this one is Private and takes no argument. The language comes only
    ''' from ActivLang, so the caller must set ActivLang before calling and cannot pass a code
    ''' directly.
    ''' </summary>
    Private Sub GetMashtabFormat()
        If (ActivLang = "ru") Then
            Lang_MashtabFormat = "Масштаб формата"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabFormat = "Format scale"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_MashtabFormat = "格式比例"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabFormat = "Měřítko formátu"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabFormat = "Formatmaßstab"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabFormat = "Échelle du format"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabFormat = "Scala del formato"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabFormat = "प्रारूप स्केल"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabFormat = "Skala formatu"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabFormat = "Размера формата"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabFormat = "Escala del formato"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabFormat = "Format ölçeği"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabFormat = "Tỷ lệ định dạng"
        End If
    End Sub

    ''' <summary>
    ''' Zoom in and zoom out, set by the next routine, form a pair. If only one of the two routines
    ''' runs after ActivLang changes, the two controls can show different languages.
    ''' </summary>
    Private Sub GetMashtabUvelichit()
        If (ActivLang = "ru") Then
            ' The ru form keeps the word for scale before the verb, while most other languages use
            ' a short verb alone. For example, de has "Vergrößern" and zh-TW has two characters,
            ' so caption width varies widely between languages.
            Lang_MashtabUvelichit = "Масштаб увеличить"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabUvelichit = "Zoom in"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_MashtabUvelichit = "放大"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabUvelichit = "Přiblížit"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabUvelichit = "Vergrößern"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabUvelichit = "Zoom avant"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabUvelichit = "Ingrandisci"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabUvelichit = "ज़ूम इन करें"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabUvelichit = "Przybliż"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabUvelichit = "Увећај"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabUvelichit = "Acercar"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabUvelichit = "Yakınlaştır"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabUvelichit = "Phóng to"
        End If
    End Sub

    ''' <summary>
    ''' The same thirteen codes are tested in the same order as in GetMashtabUvelichit. Every code
    ''' that gives a zoom-in text therefore also gives a zoom-out text, and the pair stays matched.
    ''' </summary>
    Private Sub GetMashtabUmenshit()
        If (ActivLang = "ru") Then
            Lang_MashtabUmenshit = "Масштаб уменьшить"
        ElseIf (ActivLang = "en") Then
            Lang_MashtabUmenshit = "Zoom out"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_MashtabUmenshit = "縮小"
        ElseIf (ActivLang = "cs") Then
            Lang_MashtabUmenshit = "Oddálit"
        ElseIf (ActivLang = "de") Then
            Lang_MashtabUmenshit = "Verkleinern"
        ElseIf (ActivLang = "fr") Then
            Lang_MashtabUmenshit = "Zoom arrière"
        ElseIf (ActivLang = "it") Then
            Lang_MashtabUmenshit = "Riduci"
        ElseIf (ActivLang = "hi") Then
            Lang_MashtabUmenshit = "ज़ूम आउट करें"
        ElseIf (ActivLang = "pl") Then
            Lang_MashtabUmenshit = "Oddal"
        ElseIf (ActivLang = "sr") Then
            Lang_MashtabUmenshit = "Умањи"
        ElseIf (ActivLang = "es") Then
            Lang_MashtabUmenshit = "Alejar"
        ElseIf (ActivLang = "tr") Then
            Lang_MashtabUmenshit = "Uzaklaştır"
        ElseIf (ActivLang = "vi") Then
            Lang_MashtabUmenshit = "Thu nhỏ"
        End If
    End Sub

    ''' <summary>
    ''' Lang_Naimenovanie varies in length from two characters ("Ad" for tr, "名稱" for zh-TW) to
    ''' thirteen ("Denominazione" for it). A label sized to one language may clip another.
    ''' </summary>
    Private Sub GetNaimenovanie()
        If (ActivLang = "ru") Then
            Lang_Naimenovanie = "Наименование"
        ElseIf (ActivLang = "en") Then
            Lang_Naimenovanie = "Name"
        ElseIf (ActivLang = "zh-TW") Then
            Lang_Naimenovanie = "名稱"
        ElseIf (ActivLang = "cs") Then
            Lang_Naimenovanie = "Název"
        ElseIf (ActivLang = "de") Then
            Lang_Naimenovanie = "Bezeichnung"
        ElseIf (ActivLang = "fr") Then
            Lang_Naimenovanie = "Désignation"
        ElseIf (ActivLang = "it") Then
            Lang_Naimenovanie = "Denominazione"
        ElseIf (ActivLang = "hi") Then
            ' The Hindi text is three code units in UTF-16 but renders as fewer visible glyphs. A
            ' count of characters is therefore not a measure of its on-screen width.
            Lang_Naimenovanie = "नाम"
        ElseIf (ActivLang = "pl") Then
            Lang_Naimenovanie = "Nazwa"
        ElseIf (ActivLang = "sr") Then
            Lang_Naimenovanie = "Назив"
        ElseIf (ActivLang = "es") Then
            Lang_Naimenovanie = "Denominación"
        ElseIf (ActivLang = "tr") Then
            Lang_Naimenovanie = "Ad"
        ElseIf (ActivLang = "vi") Then
            Lang_Naimenovanie = "Tên"
        End If
    End Sub

    ''' <summary>
    ''' Each of the thirteen texts ends with its language's sentence stop: "." for most, "。" for
    ''' zh-TW and "।" for hi. The message reads as a finished sentence.
    ''' </summary>
    Private Sub GetSetingsDefault()
        If (ActivLang = "ru") Then
            Lang_SetingsDefault = "Настройки по умолчанию."
        ElseIf (ActivLang = "en") Then
            Lang_SetingsDefault = "Default settings."
        ElseIf (ActivLang = "zh-TW") Then
            Lang_SetingsDefault = "預設設定。"
        ElseIf (ActivLang = "cs") Then
            Lang_SetingsDefault = "Výchozí nastavení."
        ElseIf (ActivLang = "de") Then
            Lang_SetingsDefault = "Standardeinstellungen."
        ElseIf (ActivLang = "fr") Then
            Lang_SetingsDefault = "Paramètres par défaut."
        ElseIf (ActivLang = "it") Then
            Lang_SetingsDefault = "Impostazioni predefinite."
        ElseIf (ActivLang = "hi") Then
            Lang_SetingsDefault = "डिफ़ॉल्ट सेटिंग्स।"
        ElseIf (ActivLang = "pl") Then
            Lang_SetingsDefault = "Ustawienia domyślne."
        ElseIf (ActivLang = "sr") Then
            Lang_SetingsDefault = "Подразумевана подешавања."
        ElseIf (ActivLang = "es") Then
            Lang_SetingsDefault = "Configuración predeterminada."
        ElseIf (ActivLang = "tr") Then
            Lang_SetingsDefault = "Varsayılan ayarlar."
        ElseIf (ActivLang = "vi") Then
            Lang_SetingsDefault = "Cài đặt mặc định."
        End If
    End Sub

    ''' <summary>
    ''' An unlisted ActivLang leaves the previous message in place. A save confirmation can then
    ''' appear in an earlier language.
    ''' </summary>
    Private Sub GetSetingsSave()
        ' The same ActivLang value must be in place here as in GetSetingsDefault. Otherwise the
        ' default-settings and saved-settings messages can come out in two languages.
        If (ActivLang = "ru") Then
            Lang_SetingsSave = "Настройки сохранены."
        ElseIf (ActivLang = "en") Then
            Lang_SetingsSave = "Settings have been saved."
        ElseIf (ActivLang = "zh-TW") Then
            Lang_SetingsSave = "設定已儲存。"
        ElseIf (ActivLang = "cs") Then
            Lang_SetingsSave = "Nastavení bylo uloženo."
        ElseIf (ActivLang = "de") Then
            Lang_SetingsSave = "Einstellungen wurden gespeichert."
        ElseIf (ActivLang = "fr") Then
            Lang_SetingsSave = "Les paramètres ont été enregistrés."
        ElseIf (ActivLang = "it") Then
            Lang_SetingsSave = "Impostazioni salvate."
        ElseIf (ActivLang = "hi") Then
            Lang_SetingsSave = "सेटिंग्स सहेजी गईं।"
        ElseIf (ActivLang = "pl") Then
            Lang_SetingsSave = "Ustawienia zostały zapisane."
        ElseIf (ActivLang = "sr") Then
            Lang_SetingsSave = "Подешавања су сачувана."
        ElseIf (ActivLang = "es") Then
            ' The es and fr forms are full passive sentences, several words longer than the it and
            ' tr forms. Any fixed-width area that shows this message has to fit the longest of the
            ' thirteen.
            Lang_SetingsSave = "La configuración ha sido guardada."
        ElseIf (ActivLang = "tr") Then
            Lang_SetingsSave = "Ayarlar kaydedildi."
        ElseIf (ActivLang = "vi") Then
            ' The vi text is the last branch tested, so it is assigned only after twelve failed
            ' comparisons. No Else follows it, so a code past this point leaves Lang_SetingsSave
            ' as it was.
            Lang_SetingsSave = "Đã lưu cài đặt."
        End If
    End Sub

End Module
