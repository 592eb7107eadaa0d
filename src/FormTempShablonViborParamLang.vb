''' <summary>
''' Localizes the captions of an existing FormTempShablonViborParam dialog, covering its title,
''' buttons, group boxes, check boxes and static labels. Each caption has its own shared table that
''' maps a lowercase language code to text. ApplyLanguage lowercases the requested code once and
''' routes every control through GetTranslation. GetTranslation falls back from the exact code to
''' Russian, then to any entry, then to an empty string. There is no per-instance state, so the form
''' must already exist and own the named controls when ApplyLanguage is called.
''' </summary>
Public Class FormTempShablonViborParamLang
    ''' <summary>
    ''' Window caption table. Every table here is built once for the class and holds the same 13
    ''' lowercase keys, including "zh-tw", so a lookup by a lowercased code finds its entry.
    ''' </summary>
    Private Shared ReadOnly FormTitle As New Dictionary(Of String, String) From {
        {"ru", "Задать параметры печати"},
        {"en", "Set print parameters"},
        {"zh-tw", "設定列印參數"},
        {"cs", "Nastavit parametry tisku"},
        {"de", "Druckparameter festlegen"},
        {"fr", "Définir les paramètres d'impression"},
        {"it", "Imposta parametri di stampa"},
        {"hi", "प्रिंट पैरामीटर सेट करें"},
        {"pl", "Ustaw parametry drukowania"},
        {"sr", "Postavi parametre štampanja"},
        {"es", "Establecer parámetros de impresión"},
        {"tr", "Yazdırma parametrelerini ayarla"},
        {"vi", "Đặt tham số in"}
    }

    ''' <summary>
    ''' Text for Button_Ok. Several languages keep "OK", so an unchanged caption does not mean the
    ''' lookup failed.
    ''' </summary>
    Private Shared ReadOnly ButtonOk As New Dictionary(Of String, String) From {
        {"ru", "OK"},
        {"en", "OK"},
        {"zh-tw", "確定"},
        {"cs", "OK"},
        {"de", "OK"},
        {"fr", "OK"},
        {"it", "OK"},
        {"hi", "ठीक"},
        {"pl", "OK"},
        {"sr", "OK"},
        {"es", "Aceptar"},
        {"tr", "Tamam"},
        {"vi", "OK"}
    }

    ''' <summary>
    ''' Text for Button_Cansel; the field name keeps the control's spelling so the pairing in
    ''' ApplyLanguage is easy to follow.
    ''' </summary>
    Private Shared ReadOnly ButtonCansel As New Dictionary(Of String, String) From {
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
    ''' Caption for the Group_Mashtab group box, the print scale settings.
    ''' </summary>
    Private Shared ReadOnly GroupMashtab As New Dictionary(Of String, String) From {
        {"ru", "Масштаб печати"},
        {"en", "Print scale"},
        {"zh-tw", "列印比例"},
        {"cs", "Měřítko tisku"},
        {"de", "Druckmaßstab"},
        {"fr", "Échelle d'impression"},
        {"it", "Scala di stampa"},
        {"hi", "प्रिंट स्केल"},
        {"pl", "Skala drukowania"},
        {"sr", "Razmer štampanja"},
        {"es", "Escala de impresión"},
        {"tr", "Yazdırma ölçeği"},
        {"vi", "Tỷ lệ in"}
    }

    ''' <summary>
    ''' Caption for the Group_Smechenie group box, the offset-from-origin settings.
    ''' </summary>
    Private Shared ReadOnly GroupSmechenie As New Dictionary(Of String, String) From {
        {"ru", "Смещение от начала"},
        {"en", "Offset from origin"},
        {"zh-tw", "從原點偏移"},
        {"cs", "Posun od začátku"},
        {"de", "Versatz vom Ursprung"},
        {"fr", "Décalage depuis l'origine"},
        {"it", "Offset dall'origine"},
        {"hi", "मूल से ऑफ़सेट"},
        {"pl", "Przesunięcie od początku"},
        {"sr", "Pomeraj od početka"},
        {"es", "Desplazamiento desde el origen"},
        {"tr", "Başlangıçtan ofset"},
        {"vi", "Độ lệch từ gốc"}
    }

    ''' <summary>
    ''' Caption for Group_Povorot, which holds the 180-degree rotation option.
    ''' </summary>
    Private Shared ReadOnly GroupPovorot As New Dictionary(Of String, String) From {
        {"ru", "Переворот чертежа на 180 градусов"},
        {"en", "Rotate drawing 180 degrees"},
        {"zh-tw", "將圖面旋轉 180 度"},
        {"cs", "Otočit výkres o 180 stupňů"},
        {"de", "Zeichnung um 180 Grad drehen"},
        {"fr", "Faire pivoter le dessin de 180 degrés"},
        {"it", "Ruota il disegno di 180 gradi"},
        {"hi", "ड्राइंग को 180 डिग्री घुमाएँ"},
        {"pl", "Obróć rysunek o 180 stopni"},
        {"sr", "Okreni crtež za 180 stepeni"},
        {"es", "Girar el dibujo 180 grados"},
        {"tr", "Çizimi 180 derece döndür"},
        {"vi", "Xoay bản vẽ 180 độ"}
    }

    ''' <summary>
    ''' Caption for Group_Prirasenie, the print area increment settings.
    ''' </summary>
    Private Shared ReadOnly GroupPrirasenie As New Dictionary(Of String, String) From {
        {"ru", "Приращение области печати"},
        {"en", "Print area increment"},
        {"zh-tw", "列印區域增量"},
        {"cs", "Přírůstek oblasti tisku"},
        {"de", "Inkrement des Druckbereichs"},
        {"fr", "Incrément de la zone d'impression"},
        {"it", "Incremento area di stampa"},
        {"hi", "प्रिंट क्षेत्र वृद्धि"},
        {"pl", "Przyrost obszaru drukowania"},
        {"sr", "Povećanje oblasti štampanja"},
        {"es", "Incremento del área de impresión"},
        {"tr", "Yazdırma alanı artışı"},
        {"vi", "Tăng vùng in"}
    }

    ''' <summary>
    ''' Label for the Check_Vpisat check box.
    ''' </summary>
    Private Shared ReadOnly CheckVpisat As New Dictionary(Of String, String) From {
        {"ru", "Вписать"},
        {"en", "Fit"},
        {"zh-tw", "適合"},
        {"cs", "Vepsat"},
        {"de", "Einpassen"},
        {"fr", "Ajuster"},
        {"it", "Adatta"},
        {"hi", "फिट करें"},
        {"pl", "Dopasuj"},
        {"sr", "Uklopi"},
        {"es", "Ajustar"},
        {"tr", "Sığdır"},
        {"vi", "Vừa khít"}
    }

    ''' <summary>
    ''' Label for the Check_Centrirovat check box.
    ''' </summary>
    Private Shared ReadOnly CheckCentrirovat As New Dictionary(Of String, String) From {
        {"ru", "Центрировать"},
        {"en", "Center"},
        {"zh-tw", "置中"},
        {"cs", "Vycentrovat"},
        {"de", "Zentrieren"},
        {"fr", "Centrer"},
        {"it", "Centra"},
        {"hi", "केंद्रित करें"},
        {"pl", "Wyśrodkuj"},
        {"sr", "Centrirati"},
        {"es", "Centrar"},
        {"tr", "Ortala"},
        {"vi", "Căn giữa"}
    }

    ''' <summary>
    ''' Label for Check_Perevorot, the flip option shown inside the rotation group.
    ''' </summary>
    Private Shared ReadOnly CheckPerevorot As New Dictionary(Of String, String) From {
        {"ru", "Перевернуть"},
        {"en", "Flip"},
        {"zh-tw", "翻轉"},
        {"cs", "Převrátit"},
        {"de", "Drehen"},
        {"fr", "Retourner"},
        {"it", "Capovolgi"},
        {"hi", "पलटें"},
        {"pl", "Odwróć"},
        {"sr", "Okreni"},
        {"es", "Voltear"},
        {"tr", "Çevir"},
        {"vi", "Lật"}
    }

    ''' <summary>
    ''' Caption for TXT_EdList, the sheet-units side of the scale settings.
    ''' </summary>
    Private Shared ReadOnly TxtEdList As New Dictionary(Of String, String) From {
        {"ru", "Единицы листа"},
        {"en", "Sheet units"},
        {"zh-tw", "圖紙單位"},
        {"cs", "Jednotky listu"},
        {"de", "Blatteinheiten"},
        {"fr", "Unités de feuille"},
        {"it", "Unità foglio"},
        {"hi", "शीट इकाइयाँ"},
        {"pl", "Jednostki arkusza"},
        {"sr", "Jedinice lista"},
        {"es", "Unidades de hoja"},
        {"tr", "Sayfa birimleri"},
        {"vi", "Đơn vị trang"}
    }

    ''' <summary>
    ''' Caption for TXT_EdShertej, the drawing-units side of the scale settings.
    ''' </summary>
    Private Shared ReadOnly TxtEdShertej As New Dictionary(Of String, String) From {
        {"ru", "Единицы чертежа"},
        {"en", "Drawing units"},
        {"zh-tw", "圖面單位"},
        {"cs", "Jednotky výkresu"},
        {"de", "Zeichnungseinheiten"},
        {"fr", "Unités de dessin"},
        {"it", "Unità di disegno"},
        {"hi", "ड्राइंग इकाइयाँ"},
        {"pl", "Jednostki rysunku"},
        {"sr", "Jedinice crteža"},
        {"es", "Unidades de dibujo"},
        {"tr", "Çizim birimleri"},
        {"vi", "Đơn vị bản vẽ"}
    }

    ''' <summary>
    ''' Gives ":" for every language, yet it still goes through GetTranslation like the other tables
    ''' so all captions are set the same way.
    ''' </summary>
    Private Shared ReadOnly TxtDvoetochie As New Dictionary(Of String, String) From {
        {"ru", ":"},
        {"en", ":"},
        {"zh-tw", ":"},
        {"cs", ":"},
        {"de", ":"},
        {"fr", ":"},
        {"it", ":"},
        {"hi", ":"},
        {"pl", ":"},
        {"sr", ":"},
        {"es", ":"},
        {"tr", ":"},
        {"vi", ":"}
    }

    ''' <summary>
    ''' X axis label. The text is the same in every language, so only the lookup path matters here.
    ''' </summary>
    Private Shared ReadOnly TxtCentrirovatX As New Dictionary(Of String, String) From {
        {"ru", "X :"},
        {"en", "X :"},
        {"zh-tw", "X :"},
        {"cs", "X :"},
        {"de", "X :"},
        {"fr", "X :"},
        {"it", "X :"},
        {"hi", "X :"},
        {"pl", "X :"},
        {"sr", "X :"},
        {"es", "X :"},
        {"tr", "X :"},
        {"vi", "X :"}
    }

    ''' <summary>
    ''' Y axis label, identical in every language, like the X table.
    ''' </summary>
    Private Shared ReadOnly TxtCentrirovatY As New Dictionary(Of String, String) From {
        {"ru", "Y :"},
        {"en", "Y :"},
        {"zh-tw", "Y :"},
        {"cs", "Y :"},
        {"de", "Y :"},
        {"fr", "Y :"},
        {"it", "Y :"},
        {"hi", "Y :"},
        {"pl", "Y :"},
        {"sr", "Y :"},
        {"es", "Y :"},
        {"tr", "Y :"},
        {"vi", "Y :"}
    }

    ''' <summary>
    ''' Unit suffix beside the X offset. Only "zh-tw" and "hi" use a localized unit word.
    ''' </summary>
    Private Shared ReadOnly TxtCentrirovatXmm As New Dictionary(Of String, String) From {
        {"ru", "мм"},
        {"en", "mm"},
        {"zh-tw", "毫米"},
        {"cs", "mm"},
        {"de", "mm"},
        {"fr", "mm"},
        {"it", "mm"},
        {"hi", "मिमी"},
        {"pl", "mm"},
        {"sr", "mm"},
        {"es", "mm"},
        {"tr", "mm"},
        {"vi", "mm"}
    }

    ''' <summary>
    ''' Unit suffix beside the Y offset, with the same content as the X suffix table.
    ''' </summary>
    Private Shared ReadOnly TxtCentrirovatYmm As New Dictionary(Of String, String) From {
        {"ru", "мм"},
        {"en", "mm"},
        {"zh-tw", "毫米"},
        {"cs", "mm"},
        {"de", "mm"},
        {"fr", "mm"},
        {"it", "mm"},
        {"hi", "मिमी"},
        {"pl", "mm"},
        {"sr", "mm"},
        {"es", "mm"},
        {"tr", "mm"},
        {"vi", "mm"}
    }

    ''' <summary>
    ''' Label in front of the increment value field. Each entry ends in " :" and includes its own
    ''' colon.
    ''' </summary>
    Private Shared ReadOnly TxtZnacheniePrirachenie As New Dictionary(Of String, String) From {
        {"ru", "Значение приращения :"},
        {"en", "Increment value :"},
        {"zh-tw", "增量值 :"},
        {"cs", "Hodnota přírůstku :"},
        {"de", "Inkrementwert :"},
        {"fr", "Valeur d'incrément :"},
        {"it", "Valore incremento :"},
        {"hi", "वृद्धि मान :"},
        {"pl", "Wartość przyrostu :"},
        {"sr", "Vrednost povećanja :"},
        {"es", "Valor de incremento :"},
        {"tr", "Artış değeri :"},
        {"vi", "Giá trị tăng :"}
    }

    ''' <summary>
    ''' Unit suffix beside the increment value, with the same content as the offset suffix tables.
    ''' </summary>
    Private Shared ReadOnly TxtPriracheniemm As New Dictionary(Of String, String) From {
        {"ru", "мм"},
        {"en", "mm"},
        {"zh-tw", "毫米"},
        {"cs", "mm"},
        {"de", "mm"},
        {"fr", "mm"},
        {"it", "mm"},
        {"hi", "मिमी"},
        {"pl", "mm"},
        {"sr", "mm"},
        {"es", "mm"},
        {"tr", "mm"},
        {"vi", "mm"}
    }

    ''' <summary>
    ''' Sets the text of 19 controls on the given form. It returns early if the form is Nothing and
    ''' makes no other change to the form.
    ''' </summary>
    Public Shared Sub ApplyLanguage(ActiveForm As FormTempShablonViborParam, LangCode As String)
        ' With this in force, a failing assignment, such as a missing control, is skipped and the
        ' remaining captions are still applied.
        On Error Resume Next
        ' Checked before anything else so that a Nothing form ends the call instead of running
        ' every line as a skipped error.
        If ActiveForm Is Nothing Then Return
        ' Lowercasing lets "EN" or "zh-TW" match the keys. Region codes are not trimmed, so
        ' "en-US" finds no key and the captions come out in Russian. If LangCode is Nothing, the
        ' error is skipped, the key stays Nothing, and each lookup ends in the Russian fallback.
        Dim languageKey = LangCode.ToLowerInvariant()

        ' The window title and the two buttons are set first. Each line does its own lookup, so
        ' every control gets a result even if an earlier line failed.
        ActiveForm.Text = GetTranslation(FormTitle, languageKey)
        ActiveForm.Button_Ok.Text = GetTranslation(ButtonOk, languageKey)
        ActiveForm.Button_Cansel.Text = GetTranslation(ButtonCansel, languageKey)

        ' The four group box captions.
        ActiveForm.Group_Mashtab.Text = GetTranslation(GroupMashtab, languageKey)
        ActiveForm.Group_Smechenie.Text = GetTranslation(GroupSmechenie, languageKey)
        ActiveForm.Group_Povorot.Text = GetTranslation(GroupPovorot, languageKey)
        ActiveForm.Group_Prirasenie.Text = GetTranslation(GroupPrirasenie, languageKey)

        ' The three check box labels.
        ActiveForm.Check_Vpisat.Text = GetTranslation(CheckVpisat, languageKey)
        ActiveForm.Check_Centrirovat.Text = GetTranslation(CheckCentrirovat, languageKey)
        ActiveForm.Check_Perevorot.Text = GetTranslation(CheckPerevorot, languageKey)

        ' The static labels, including the colon, the axis labels and the unit suffixes. Each one
        ' comes from its own table even where the text is identical.
        ActiveForm.TXT_EdList.Text = GetTranslation(TxtEdList, languageKey)
        ActiveForm.TXT_EdShertej.Text = GetTranslation(TxtEdShertej, languageKey)
        ActiveForm.TXT_Dvoetochie.Text = GetTranslation(TxtDvoetochie, languageKey)
        ActiveForm.TXT_CentrirovatX.Text = GetTranslation(TxtCentrirovatX, languageKey)
        ActiveForm.TXT_CentrirovatY.Text = GetTranslation(TxtCentrirovatY, languageKey)
        ActiveForm.TXT_CentrirovatXmm.Text = GetTranslation(TxtCentrirovatXmm, languageKey)
        ActiveForm.TXT_CentrirovatYmm.Text = GetTranslation(TxtCentrirovatYmm, languageKey)
        ActiveForm.TXT_ZnacheniePrirachenie.Text = GetTranslation(TxtZnacheniePrirachenie, languageKey)
        ActiveForm.TXT_Priracheniemm.Text = GetTranslation(TxtPriracheniemm, languageKey)
    End Sub

    ''' <summary>
    ''' Resolves one caption from one table. It returns the exact match, otherwise Russian,
    ''' otherwise any entry, and finally an empty string, so a caller never receives Nothing from a
    ''' table that exists.
    ''' </summary>
    Private Shared Function GetTranslation(Dictionary As Dictionary(Of String, String), LangCode As String) As String
        ' ContainsKey throws on a Nothing key. With this statement the error skips to the next
        ' check, which produces the Russian fallback described at the call site.
        On Error Resume Next
        ' An empty string keeps the control's Text assignment valid when no table is given.
        If Dictionary Is Nothing Then Return String.Empty
        ' Exact match only. Lowercasing already happened in ApplyLanguage, so "de" matches and
        ' "De" would not match if passed here directly.
        If Dictionary.ContainsKey(LangCode) Then Return Dictionary(LangCode)
        ' Russian is the fallback for unknown codes. For example, "ja" is not a key in any table,
        ' so every caption becomes the "ru" entry, such as "Отмена" for the cancel button.
        If Dictionary.ContainsKey("ru") Then Return Dictionary("ru")
        ' This step is reached only for a table that lacks "ru", and every table shown has that
        ' key. When it is reached, the result is whichever value the dictionary enumerates first.
        If Dictionary.Count > 0 Then Return Dictionary.Values.First()
        ' An empty table ends here and leaves the control with blank text.
        Return String.Empty
    End Function
End Class
