' Turns the language code held in ModulLang.ActivLang into display text for eleven interface
' labels, one private Sub per label. Every Sub tests the code against the same thirteen values in
' the same order (ru, en, zh-TW, cs, de, fr, it, hi, pl, sr, es, tr, vi). It writes the matching
' literal into its own Lang_ field and returns at the first hit. The Subs read ActivLang without
' writing it and each writes a different field, so they may run in any order relative to one
' another. Each must still run after ActivLang is set, and again after it changes, or its field
' keeps the previous language's text.
Partial Public Module LangAllModul


#Region "Языки"

    ''' <summary>
    ''' Fills Lang_Image with the word for a picture in the active language. For example, with
    ''' ActivLang = "de" the ru, en, zh-TW and cs tests fail, the fifth test matches, and Lang_Image
    ''' becomes "Bild". Being Private, it can only be called from inside LangAllModul.
    ''' </summary>
    Private Sub GetPicture()
        ' Each test is plain VB string equality, under which Nothing equals an empty string.
        ' Neither of those equals any of the thirteen codes, so an unset or empty ActivLang falls
        ' through every branch and leaves Lang_Image unchanged.
        If ModulLang.ActivLang = "ru" Then
            Lang_Image = "Картинка"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Image = "Picture"
            Return
        End If
        ' zh-TW is the only code here with a region part, and it must match in full. A value of
        ' "zh" or "zh-CN" reaches none of these branches.
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Image = "圖片"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Image = "Obrázek"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Image = "Bild"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Image = "Image"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_Image = "Immagine"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_Image = "चित्र"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_Image = "Obraz"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_Image = "Слика"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Image = "Imagen"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_Image = "Resim"
            Return
        End If
        ' This is the last branch, and the Sub has no Else or default assignment. Any code not
        ' listed above, such as "pt", therefore leaves Lang_Image as it was: either empty or still
        ' in the previously active language.
        If ModulLang.ActivLang = "vi" Then
            Lang_Image = "Hình ảnh"
            Return
        End If
    End Sub


    ''' <summary>
    ''' Sets Lang_IshodnieDannie, the heading for initial or source data, using the same first-match
    ''' chain as GetPicture. An unknown code again leaves the field unchanged.
    ''' </summary>
    Private Sub GetIshodnieDannie()
        If ModulLang.ActivLang = "ru" Then
            Lang_IshodnieDannie = "Исходные данные"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_IshodnieDannie = "Initial data"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_IshodnieDannie = "初始資料"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_IshodnieDannie = "Počáteční data"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_IshodnieDannie = "Ausgangsdaten"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_IshodnieDannie = "Données initiales"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_IshodnieDannie = "Dati iniziali"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_IshodnieDannie = "प्रारंभिक डेटा"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_IshodnieDannie = "Dane początkowe"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_IshodnieDannie = "Почетни подаци"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_IshodnieDannie = "Datos iniciales"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_IshodnieDannie = "Başlangıç verileri"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_IshodnieDannie = "Dữ liệu ban đầu"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Itogo to the word for a total. The en, fr and es branches all assign the same text
    ''' "Total", but they stay separate tests. Merging them would need an Or of the three codes to
    ''' keep the same results.
    ''' </summary>
    Private Sub GetItogo()
        If ModulLang.ActivLang = "ru" Then
            Lang_Itogo = "Итого"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Itogo = "Total"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Itogo = "總計"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Itogo = "Celkem"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Itogo = "Insgesamt"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Itogo = "Total"
            Return
        End If
        ' Under the sequential chain, "it" is the seventh comparison, so six string tests fail
        ' first. A "vi" code costs twelve failed tests before it matches, and the work grows
        ' linearly with a code's position in the list.
        If ModulLang.ActivLang = "it" Then
            Lang_Itogo = "Totale"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_Itogo = "कुल"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_Itogo = "Razem"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_Itogo = "Укупно"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Itogo = "Total"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_Itogo = "Toplam"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_Itogo = "Tổng"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ConvertTIFtoPDF, the caption for converting TIF to PDF. Every branch keeps the
    ''' literal tokens TIF and PDF untranslated and only translates the words around them. In the tr
    ''' text those tokens carry attached suffixes.
    ''' </summary>
    Private Sub GetConvertTIFtoPDF()
        If ModulLang.ActivLang = "ru" Then
            Lang_ConvertTIFtoPDF = "Конвертировать TIF в PDF"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ConvertTIFtoPDF = "Convert TIF to PDF"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_ConvertTIFtoPDF = "將TIF轉換為PDF"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ConvertTIFtoPDF = "Konvertovat TIF do PDF"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_ConvertTIFtoPDF = "TIF in PDF konvertieren"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ConvertTIFtoPDF = "Convertir TIF en PDF"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ConvertTIFtoPDF = "Converti TIF in PDF"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ConvertTIFtoPDF = "TIF को PDF में बदलें"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ConvertTIFtoPDF = "Konwertuj TIF do PDF"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ConvertTIFtoPDF = "Конвертуј TIF у PDF"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ConvertTIFtoPDF = "Convertir TIF a PDF"
            Return
        End If
        ' In the Turkish text the apostrophes sit inside a VB double-quoted literal, where a
        ' single quote is an ordinary character and does not start a comment.
        If ModulLang.ActivLang = "tr" Then
            Lang_ConvertTIFtoPDF = "TIF'i PDF'ye dönüştür"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ConvertTIFtoPDF = "Chuyển đổi TIF sang PDF"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_KolVo to the full word for a quantity. GetKol_Vo below fills a separate field with
    ''' a short form, and each text is assigned only to its own field.
    ''' </summary>
    Private Sub GetKolVo()
        If ModulLang.ActivLang = "ru" Then
            Lang_KolVo = "Количество"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_KolVo = "Quantity"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_KolVo = "數量"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_KolVo = "Množství"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_KolVo = "Anzahl"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_KolVo = "Quantité"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_KolVo = "Quantità"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_KolVo = "मात्रा"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_KolVo = "Ilość"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_KolVo = "Количина"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_KolVo = "Cantidad"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_KolVo = "Miktar"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_KolVo = "Số lượng"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Kol_Vo to an abbreviated quantity label. Some codes give the same text as GetKolVo
    ''' (zh-TW, hi, pl), while others give a shortened one; for example, en yields "Qty" here and
    ''' "Quantity" there.
    ''' </summary>
    Private Sub GetKol_Vo()
        If ModulLang.ActivLang = "ru" Then
            Lang_Kol_Vo = "Кол-во"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Kol_Vo = "Qty"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Kol_Vo = "數量"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Kol_Vo = "Množ"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Kol_Vo = "Menge"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Kol_Vo = "Qté"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_Kol_Vo = "Qtà"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_Kol_Vo = "मात्रा"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_Kol_Vo = "Ilość"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_Kol_Vo = "Кол"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Kol_Vo = "Cant"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_Kol_Vo = "Adet"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_Kol_Vo = "SL"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_KomplektCountNotOdin to a yes/no question saying the number of sets is not 1 and
    ''' asking whether to start printing. Only the text is chosen here; the digit 1 is part of each
    ''' literal and no count is compared.
    ''' </summary>
    Private Sub GetKomplektCountNotOdin()
        If ModulLang.ActivLang = "ru" Then
            Lang_KomplektCountNotOdin = "Количество комплектов не равно 1, начать печать ?"
            Return
        End If
        ' Every translation keeps the number as the digit 1 inside the literal rather than a
        ' placeholder. A caller therefore cannot put a different count into this text without
        ' editing every branch.
        If ModulLang.ActivLang = "en" Then
            Lang_KomplektCountNotOdin = "Number of sets is not 1, start printing?"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_KomplektCountNotOdin = "套數不是1，開始列印？"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_KomplektCountNotOdin = "Počet sad není 1, spustit tisk?"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_KomplektCountNotOdin = "Anzahl der Sätze ist nicht 1, Druck starten?"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_KomplektCountNotOdin = "Le nombre de jeux n'est pas 1, lancer l'impression?"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_KomplektCountNotOdin = "Il numero di set non è 1, avviare la stampa?"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_KomplektCountNotOdin = "सेट की संख्या 1 नहीं है, मुद्रण प्रारंभ करें?"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_KomplektCountNotOdin = "Liczba kompletów nie wynosi 1, rozpocząć drukowanie?"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_KomplektCountNotOdin = "Број комплета није 1, покренути штампу?"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_KomplektCountNotOdin = "El número de conjuntos no es 1, ¿iniciar impresión?"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_KomplektCountNotOdin = "Set sayısı 1 değil, yazdırma başlatılsın mı?"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_KomplektCountNotOdin = "Số bộ không phải là 1, bắt đầu in?"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_List to the singular label for a sheet. In the ru and sr branches the assigned
    ''' texts are identical ("Лист"), even though the language codes differ.
    ''' </summary>
    Private Sub GetList()
        If ModulLang.ActivLang = "ru" Then
            Lang_List = "Лист"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_List = "Sheet"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_List = "圖紙"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_List = "Výkres"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_List = "Blatt"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_List = "Feuille"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_List = "Foglio"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_List = "शीट"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_List = "Arkusz"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_List = "Лист"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_List = "Hoja"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_List = "Sayfa"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_List = "Tờ"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_ListaOv to the plural or counted form of the sheet word. In most branches it is
    ''' written as singular with the plural ending in parentheses, for example en "sheet(s)" or ru
    ''' "листа(ов)". The hi, tr and vi branches assign a single form without parentheses.
    ''' </summary>
    Private Sub GetListaOv()
        If ModulLang.ActivLang = "ru" Then
            Lang_ListaOv = "листа(ов)"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_ListaOv = "sheet(s)"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_ListaOv = "個圖紙"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_ListaOv = "výkres(ů)"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            ' The de text puts the plural ending in parentheses the same way as the other
            ' branches: "Blatt" followed by "(ätter)".
            Lang_ListaOv = "Blatt(ätter)"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_ListaOv = "feuille(s)"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_ListaOv = "foglio(i)"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_ListaOv = "शीट"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_ListaOv = "arkusz(e)"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_ListaOv = "лист(ова)"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_ListaOv = "hoja(s)"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_ListaOv = "sayfa"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_ListaOv = "tờ"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_Mashtab to the single word for scale. GetMashtabByVisotaOkna below fills a
    ''' separate field with a longer phrase, and in each branch that phrase starts from this same
    ''' word.
    ''' </summary>
    Private Sub GetMashtab()
        If ModulLang.ActivLang = "ru" Then
            Lang_Mashtab = "Масштаб"
            Return
        End If
        If ModulLang.ActivLang = "en" Then
            Lang_Mashtab = "Scale"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_Mashtab = "比例"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_Mashtab = "Měřítko"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_Mashtab = "Maßstab"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_Mashtab = "Échelle"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_Mashtab = "Scala"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_Mashtab = "स्केल"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_Mashtab = "Skala"
            Return
        End If
        ' The sr branch uses "Размера" for scale here and in GetMashtabByVisotaOkna, so changing
        ' the wording for one language means editing both Subs.
        If ModulLang.ActivLang = "sr" Then
            Lang_Mashtab = "Размера"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_Mashtab = "Escala"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_Mashtab = "Ölçek"
            Return
        End If
        If ModulLang.ActivLang = "vi" Then
            Lang_Mashtab = "Tỷ lệ"
            Return
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_MashtabByVisotaOkna, the label for scaling to the window height. It uses the same
    ''' ordered first-match chain as the other ten Subs, so an unknown or empty ActivLang leaves the
    ''' field unchanged.
    ''' </summary>
    Private Sub GetMashtabByVisotaOkna()
        If ModulLang.ActivLang = "ru" Then
            Lang_MashtabByVisotaOkna = "Масштаб по высоте окна"
            Return
        End If
        ' The en text repeats the word assigned by GetMashtab for the same code ("Scale"), so the
        ' two labels read consistently when shown side by side.
        If ModulLang.ActivLang = "en" Then
            Lang_MashtabByVisotaOkna = "Scale by window height"
            Return
        End If
        If ModulLang.ActivLang = "zh-TW" Then
            Lang_MashtabByVisotaOkna = "按視窗高度比例"
            Return
        End If
        If ModulLang.ActivLang = "cs" Then
            Lang_MashtabByVisotaOkna = "Měřítko podle výšky okna"
            Return
        End If
        If ModulLang.ActivLang = "de" Then
            Lang_MashtabByVisotaOkna = "Maßstab nach Fensterhöhe"
            Return
        End If
        If ModulLang.ActivLang = "fr" Then
            Lang_MashtabByVisotaOkna = "Échelle par hauteur de fenêtre"
            Return
        End If
        If ModulLang.ActivLang = "it" Then
            Lang_MashtabByVisotaOkna = "Scala per altezza finestra"
            Return
        End If
        If ModulLang.ActivLang = "hi" Then
            Lang_MashtabByVisotaOkna = "विंडो ऊंचाई द्वारा स्केल"
            Return
        End If
        If ModulLang.ActivLang = "pl" Then
            Lang_MashtabByVisotaOkna = "Skala według wysokości okna"
            Return
        End If
        If ModulLang.ActivLang = "sr" Then
            Lang_MashtabByVisotaOkna = "Размера по висини прозора"
            Return
        End If
        If ModulLang.ActivLang = "es" Then
            Lang_MashtabByVisotaOkna = "Escala por altura de ventana"
            Return
        End If
        If ModulLang.ActivLang = "tr" Then
            Lang_MashtabByVisotaOkna = "Pencere yüksekliğine göre ölçekle"
            Return
        End If
        ' This is the final branch of the last Sub. As in every Sub in the module, there is no
        ' fallback afterwards, so adding a fourteenth language means adding a matching If block to
        ' all eleven Subs. Any Sub that is missed keeps its earlier text for that language.
        If ModulLang.ActivLang = "vi" Then
            Lang_MashtabByVisotaOkna = "Tỷ lệ theo chiều cao cửa sổ"
            Return
        End If
    End Sub

#End Region

End Module
