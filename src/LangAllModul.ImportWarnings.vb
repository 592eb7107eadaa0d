Partial Public Module LangAllModul


    ''' <summary>
    ''' Fills Lang_ImportNotIntelliCAD for the current ActivLang. It is Private, so only code inside
    ''' this module can run it. It must run after ActivLang is set and again whenever ActivLang
    ''' changes, or the field keeps text in the old language.
    ''' </summary>
    Private Sub GetImportNotIntelliCAD()
        ' If ActivLang is not one of the thirteen codes below, no branch runs and the field is
        ' left untouched rather than cleared, so the previous language's text (or Nothing)
        ' remains.
        If ActivLang = "ru" Then
            ' ActivLang is compared against whole codes, so a regional form such as "ru-RU" or
            ' "en-US" reaches no branch. Only zh-TW carries a region part, which means "zh" or
            ' "zh-CN" on its own also matches nothing.
            Lang_ImportNotIntelliCAD = "Импорт векторных PDF не возможен в IntelliCAD !"
        ElseIf ActivLang = "en" Then
            ' Each code appears once in the chain, so at most one branch assigns the field per
            ' call. Reordering the branches changes only how many comparisons run before a match,
            ' not which text is chosen.
            Lang_ImportNotIntelliCAD = "Vector PDF import is not possible in IntelliCAD!"
        ElseIf ActivLang = "zh-TW" Then
            ' The zh-TW text ends with the full-width mark "！" rather than the ASCII "!". Code
            ' that trims or tests the last character of these warnings cannot assume the same mark
            ' in every language.
            Lang_ImportNotIntelliCAD = "IntelliCAD中無法匯入向量PDF！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotIntelliCAD = "Import vektorového PDF není v IntelliCAD možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotIntelliCAD = "Vektor-PDF-Import in IntelliCAD nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotIntelliCAD = "L'importation PDF vectoriel n'est pas possible dans IntelliCAD!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotIntelliCAD = "Importazione PDF vettoriale non possibile in IntelliCAD!"
        ElseIf ActivLang = "hi" Then
            ' The product name comes first in the hi, zh-TW and tr sentences and later in most
            ' others. A single template that puts the name in one fixed place would not fit every
            ' language.
            Lang_ImportNotIntelliCAD = "IntelliCAD में वेक्टर PDF आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotIntelliCAD = "Import wektorowego PDF nie jest możliwy w IntelliCAD!"
        ElseIf ActivLang = "sr" Then
            ' The sr text attaches a Cyrillic case ending to the Latin product name with a hyphen
            ' ("IntelliCAD-у"), and the tr text adds a suffix after an apostrophe. Swapping in a
            ' different name therefore means checking the words around it as well.
            Lang_ImportNotIntelliCAD = "Увоз векторског PDF-а није могућ у IntelliCAD-у!"
        ElseIf ActivLang = "es" Then
            ' The es sentence opens with the inverted mark "¡" as well as closing with "!", so
            ' this message has punctuation at both ends.
            Lang_ImportNotIntelliCAD = "¡No es posible importar PDF vectorial en IntelliCAD!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotIntelliCAD = "IntelliCAD'de vektör PDF içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotIntelliCAD = "Không thể nhập PDF vector trong IntelliCAD!"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for NanoCAD. Its code list and order match GetImportNotIntelliCAD, so a
    ''' language added there needs a branch here as well.
    ''' </summary>
    Private Sub GetImportNotNanoCAD()
        ' ActivLang is read again by each test, so the field gets the text for whatever value
        ' ActivLang holds during this call. If ActivLang is Nothing, VB compares it as an empty
        ' string, no branch matches and nothing is thrown.
        If ActivLang = "ru" Then
            ' The ru text keeps a space before the final "!", which the other languages omit.
            ' Endings and lengths therefore differ between languages even where the wording is
            ' parallel.
            Lang_ImportNotNanoCAD = "Импорт векторных PDF не возможен в NanoCAD !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotNanoCAD = "Vector PDF import is not possible in NanoCAD!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotNanoCAD = "NanoCAD中無法匯入向量PDF！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotNanoCAD = "Import vektorového PDF není v NanoCAD možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotNanoCAD = "Vektor-PDF-Import in NanoCAD nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotNanoCAD = "L'importation PDF vectoriel n'est pas possible dans NanoCAD!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotNanoCAD = "Importazione PDF vettoriale non possibile in NanoCAD!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotNanoCAD = "NanoCAD में वेक्टर PDF आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotNanoCAD = "Import wektorowego PDF nie jest możliwy w NanoCAD!"
        ElseIf ActivLang = "sr" Then
            Lang_ImportNotNanoCAD = "Увоз векторског PDF-а није могућ у NanoCAD-у!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotNanoCAD = "¡No es posible importar PDF vectorial en NanoCAD!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotNanoCAD = "NanoCAD'de vektör PDF içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotNanoCAD = "Không thể nhập PDF vector trong NanoCAD!"
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for ProgeCAD. The product name is written into every translation rather than
    ''' inserted at run time, so renaming it means editing all thirteen strings.
    ''' </summary>
    Private Sub GetImportNotProgeCAD()
        If ActivLang = "ru" Then
            ' These sentences match the IntelliCAD and NanoCAD ones word for word except for the
            ' product name. A wording change in one language should be repeated in all three Subs
            ' to keep the three warnings parallel.
            Lang_ImportNotProgeCAD = "Импорт векторных PDF не возможен в ProgeCAD !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotProgeCAD = "Vector PDF import is not possible in ProgeCAD!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotProgeCAD = "ProgeCAD中無法匯入向量PDF！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotProgeCAD = "Import vektorového PDF není v ProgeCAD možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotProgeCAD = "Vektor-PDF-Import in ProgeCAD nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotProgeCAD = "L'importation PDF vectoriel n'est pas possible dans ProgeCAD!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotProgeCAD = "Importazione PDF vettoriale non possibile in ProgeCAD!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotProgeCAD = "ProgeCAD में वेक्टर PDF आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotProgeCAD = "Import wektorowego PDF nie jest możliwy w ProgeCAD!"
        ElseIf ActivLang = "sr" Then
            Lang_ImportNotProgeCAD = "Увоз векторског PDF-а није могућ у ProgeCAD-у!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotProgeCAD = "¡No es posible importar PDF vectorial en ProgeCAD!"
        ElseIf ActivLang = "tr" Then
            ' In tr the suffix after the apostrophe is chosen to fit the word it follows. A
            ' different product name may need a different suffix here, not just a new name.
            Lang_ImportNotProgeCAD = "ProgeCAD'de vektör PDF içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotProgeCAD = "Không thể nhập PDF vector trong ProgeCAD!"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the three warnings above, this one names a minimum AutoCAD release instead of an
    ''' unsupported program. The year is part of each translation and must be changed in all
    ''' thirteen branches together.
    ''' </summary>
    Private Sub GetImportNotAutoCAD16()
        If ActivLang = "ru" Then
            ' Every translation writes the year as the four digits "2016" next to "AutoCAD".
            ' Searching for "2016" therefore finds each place that has to change together.
            Lang_ImportNotAutoCAD16 = "Импорт векторных PDF только для AutoCAD 2016 и более !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotAutoCAD16 = "Vector PDF import only for AutoCAD 2016 and later!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotAutoCAD16 = "向量PDF匯入僅適用於AutoCAD 2016及更高版本！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotAutoCAD16 = "Import vektorového PDF pouze pro AutoCAD 2016 a novější!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotAutoCAD16 = "Vektor-PDF-Import nur für AutoCAD 2016 und höher!"
        ElseIf ActivLang = "fr" Then
            ' The fr and es texts in this Sub run past 70 characters, far longer than the en one.
            ' Any box or label showing this warning needs room for the longest language, not just
            ' en.
            Lang_ImportNotAutoCAD16 = "L'importation PDF vectoriel est uniquement pour AutoCAD 2016 et versions ultérieures!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotAutoCAD16 = "Importazione PDF vettoriale solo per AutoCAD 2016 e versioni successive!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotAutoCAD16 = "वेक्टर PDF आयात केवल AutoCAD 2016 और उसके बाद के संस्करणों के लिए!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotAutoCAD16 = "Import wektorowego PDF tylko dla AutoCAD 2016 i nowszych!"
        ElseIf ActivLang = "sr" Then
            Lang_ImportNotAutoCAD16 = "Увоз векторског PDF-а само за AutoCAD 2016 и новије!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotAutoCAD16 = "¡Importación de PDF vectorial solo para AutoCAD 2016 y versiones posteriores!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotAutoCAD16 = "Vektör PDF içe aktarma yalnızca AutoCAD 2016 ve sonrası için!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotAutoCAD16 = "Nhập PDF vector chỉ dành cho AutoCAD 2016 trở lên!"
        End If
    End Sub

    ''' <summary>
    ''' This warning concerns DWG import, not vector PDF, and applies to NanoCAD 5.1 only. The
    ''' version number is written into each string.
    ''' </summary>
    Private Sub GetImportNotNanoCAD5()
        ' Lang_ImportNotNanoCAD and this field both name NanoCAD but hold different sentences.
        ' Filling one never fills the other, so each needs its own Sub to run after ActivLang is
        ' set.
        If ActivLang = "ru" Then
            Lang_ImportNotNanoCAD5 = "Импорт DWG не возможен в NanoCAD 5.1 !"
        ElseIf ActivLang = "en" Then
            Lang_ImportNotNanoCAD5 = "DWG import is not possible in NanoCAD 5.1!"
        ElseIf ActivLang = "zh-TW" Then
            Lang_ImportNotNanoCAD5 = "NanoCAD 5.1中無法匯入DWG！"
        ElseIf ActivLang = "cs" Then
            Lang_ImportNotNanoCAD5 = "Import DWG není v NanoCAD 5.1 možný!"
        ElseIf ActivLang = "de" Then
            Lang_ImportNotNanoCAD5 = "DWG-Import in NanoCAD 5.1 nicht möglich!"
        ElseIf ActivLang = "fr" Then
            Lang_ImportNotNanoCAD5 = "L'importation DWG n'est pas possible dans NanoCAD 5.1!"
        ElseIf ActivLang = "it" Then
            Lang_ImportNotNanoCAD5 = "Importazione DWG non possibile in NanoCAD 5.1!"
        ElseIf ActivLang = "hi" Then
            Lang_ImportNotNanoCAD5 = "NanoCAD 5.1 में DWG आयात संभव नहीं है!"
        ElseIf ActivLang = "pl" Then
            Lang_ImportNotNanoCAD5 = "Import DWG nie jest możliwy w NanoCAD 5.1!"
        ElseIf ActivLang = "sr" Then
            Lang_ImportNotNanoCAD5 = "Увоз DWG-а није могућ у NanoCAD 5.1!"
        ElseIf ActivLang = "es" Then
            Lang_ImportNotNanoCAD5 = "¡No es posible importar DWG en NanoCAD 5.1!"
        ElseIf ActivLang = "tr" Then
            Lang_ImportNotNanoCAD5 = "NanoCAD 5.1'de DWG içe aktarma mümkün değil!"
        ElseIf ActivLang = "vi" Then
            Lang_ImportNotNanoCAD5 = "Không thể nhập DWG trong NanoCAD 5.1!"
        End If
    End Sub


    ''' <summary>
    ''' The label fillers follow the same rule as the warnings: an unrecognised code leaves the
    ''' previous value in place.
    ''' </summary>
    Private Sub GetBlockName()
        ' These label values carry no ending punctuation, unlike the warnings above. If a colon or
        ' other separator is wanted after a caption, it is not part of these strings.
        If ActivLang = "ru" Then
            ' No Sub in this module calls another, and each writes only its own field. Refreshing
            ' all texts after a language change means calling every filler, in any order, since
            ' none depends on another's result.
            Lang_BlockName = "Имя блока"
        ElseIf ActivLang = "en" Then
            Lang_BlockName = "Block name"
        ElseIf ActivLang = "zh-TW" Then
            Lang_BlockName = "圖塊名稱"
        ElseIf ActivLang = "cs" Then
            Lang_BlockName = "Název bloku"
        ElseIf ActivLang = "de" Then
            Lang_BlockName = "Blockname"
        ElseIf ActivLang = "fr" Then
            Lang_BlockName = "Nom du bloc"
        ElseIf ActivLang = "it" Then
            Lang_BlockName = "Nome del blocco"
        ElseIf ActivLang = "hi" Then
            Lang_BlockName = "ब्लॉक का नाम"
        ElseIf ActivLang = "pl" Then
            Lang_BlockName = "Nazwa bloku"
        ElseIf ActivLang = "sr" Then
            Lang_BlockName = "Назив блока"
        ElseIf ActivLang = "es" Then
            Lang_BlockName = "Nombre del bloque"
        ElseIf ActivLang = "tr" Then
            Lang_BlockName = "Blok adı"
        ElseIf ActivLang = "vi" Then
            Lang_BlockName = "Tên khối"
        End If
    End Sub

    ''' <summary>
    ''' Sets Lang_PDFFileName from ActivLang through the same thirteen-way chain. Its only effect is
    ''' that one assignment, and it returns nothing to the caller.
    ''' </summary>
    Private Sub GetPDFFileName()
        If ActivLang = "ru" Then
            Lang_PDFFileName = "Имя PDF файла"
        ElseIf ActivLang = "en" Then
            Lang_PDFFileName = "PDF file name"
        ElseIf ActivLang = "zh-TW" Then
            Lang_PDFFileName = "PDF檔案名稱"
        ElseIf ActivLang = "cs" Then
            Lang_PDFFileName = "Název PDF souboru"
        ElseIf ActivLang = "de" Then
            Lang_PDFFileName = "PDF-Dateiname"
        ElseIf ActivLang = "fr" Then
            Lang_PDFFileName = "Nom du fichier PDF"
        ElseIf ActivLang = "it" Then
            Lang_PDFFileName = "Nome del file PDF"
        ElseIf ActivLang = "hi" Then
            Lang_PDFFileName = "PDF फ़ाइल का नाम"
        ElseIf ActivLang = "pl" Then
            Lang_PDFFileName = "Nazwa pliku PDF"
        ElseIf ActivLang = "sr" Then
            Lang_PDFFileName = "Назив PDF датотеке"
        ElseIf ActivLang = "es" Then
            Lang_PDFFileName = "Nombre del archivo PDF"
        ElseIf ActivLang = "tr" Then
            Lang_PDFFileName = "PDF dosya adı"
        ElseIf ActivLang = "vi" Then
            Lang_PDFFileName = "Tên tệp PDF"
        End If
    End Sub

    ''' <summary>
    ''' The list of codes here matches the other fillers. A language added elsewhere needs a branch
    ''' in GetDrawingName too, or this label stays in the previous language while the rest change.
    ''' </summary>
    Private Sub GetDrawingName()
        If ActivLang = "ru" Then
            Lang_DrawingName = "Имя чертежа"
        ElseIf ActivLang = "en" Then
            Lang_DrawingName = "Drawing name"
        ElseIf ActivLang = "zh-TW" Then
            Lang_DrawingName = "圖紙名稱"
        ElseIf ActivLang = "cs" Then
            Lang_DrawingName = "Název výkresu"
        ElseIf ActivLang = "de" Then
            Lang_DrawingName = "Zeichnungsname"
        ElseIf ActivLang = "fr" Then
            Lang_DrawingName = "Nom du dessin"
        ElseIf ActivLang = "it" Then
            Lang_DrawingName = "Nome del disegno"
        ElseIf ActivLang = "hi" Then
            Lang_DrawingName = "ड्राइंग का नाम"
        ElseIf ActivLang = "pl" Then
            Lang_DrawingName = "Nazwa rysunku"
        ElseIf ActivLang = "sr" Then
            Lang_DrawingName = "Назив цртежа"
        ElseIf ActivLang = "es" Then
            Lang_DrawingName = "Nombre del dibujo"
        ElseIf ActivLang = "tr" Then
            Lang_DrawingName = "Çizim adı"
        ElseIf ActivLang = "vi" Then
            Lang_DrawingName = "Tên bản vẽ"
        End If
    End Sub


    ''' <summary>
    ''' The de and fr texts are spelled the same as en. Each still needs its own branch, because a
    ''' missing branch leaves the field unchanged instead of falling back to English.
    ''' </summary>
    Private Sub GetInfoHeader()
        ' The equal en, de and fr values are three separate literals. Editing the en text alone
        ' leaves de and fr with the old wording.
        If ActivLang = "ru" Then
            Lang_InfoHeader = "Информация"
        ElseIf ActivLang = "en" Then
            Lang_InfoHeader = "Information"
        ElseIf ActivLang = "zh-TW" Then
            Lang_InfoHeader = "資訊"
        ElseIf ActivLang = "cs" Then
            Lang_InfoHeader = "Informace"
        ElseIf ActivLang = "de" Then
            Lang_InfoHeader = "Information"
        ElseIf ActivLang = "fr" Then
            Lang_InfoHeader = "Information"
        ElseIf ActivLang = "it" Then
            Lang_InfoHeader = "Informazione"
        ElseIf ActivLang = "hi" Then
            Lang_InfoHeader = "जानकारी"
        ElseIf ActivLang = "pl" Then
            Lang_InfoHeader = "Informacja"
        ElseIf ActivLang = "sr" Then
            Lang_InfoHeader = "Информација"
        ElseIf ActivLang = "es" Then
            Lang_InfoHeader = "Información"
        ElseIf ActivLang = "tr" Then
            Lang_InfoHeader = "Bilgi"
        ElseIf ActivLang = "vi" Then
            Lang_InfoHeader = "Thông tin"
        End If
    End Sub


    ''' <summary>
    ''' Every translation ends with a colon, so the label reads as a lead-in to whatever text is
    ''' placed after it.
    ''' </summary>
    Private Sub GetIsklusitCopyFile()
        ' Twelve of the thirteen values end with the ASCII ":", but zh-TW ends with the full-width
        ' "：". A check such as EndsWith(":") fails for zh-TW only.
        If ActivLang = "ru" Then
            ' Because the ru text has a space before its colon, removing just the colon from this
            ' value leaves a trailing space that the other languages do not have.
            Lang_IsklusitCopyFile = "Исключены копии файлов :"
        ElseIf ActivLang = "en" Then
            Lang_IsklusitCopyFile = "File copies excluded:"
        ElseIf ActivLang = "zh-TW" Then
            Lang_IsklusitCopyFile = "排除的檔案副本："
        ElseIf ActivLang = "cs" Then
            Lang_IsklusitCopyFile = "Vyloučené kopie souborů:"
        ElseIf ActivLang = "de" Then
            Lang_IsklusitCopyFile = "Ausgeschlossene Dateikopien:"
        ElseIf ActivLang = "fr" Then
            Lang_IsklusitCopyFile = "Copies de fichiers exclues:"
        ElseIf ActivLang = "it" Then
            Lang_IsklusitCopyFile = "Copie file escluse:"
        ElseIf ActivLang = "hi" Then
            Lang_IsklusitCopyFile = "बहिष्कृत फाइल प्रतियां:"
        ElseIf ActivLang = "pl" Then
            Lang_IsklusitCopyFile = "Wykluczone kopie plików:"
        ElseIf ActivLang = "sr" Then
            Lang_IsklusitCopyFile = "Искључене копије датотека:"
        ElseIf ActivLang = "es" Then
            Lang_IsklusitCopyFile = "Copias de archivos excluidas:"
        ElseIf ActivLang = "tr" Then
            Lang_IsklusitCopyFile = "Hariç tutulan dosya kopyaları:"
        ElseIf ActivLang = "vi" Then
            ' vi is the last test, so a code matching none of the thirteen goes through every
            ' comparison. The Sub then returns with Lang_IsklusitCopyFile unchanged.
            Lang_IsklusitCopyFile = "Bản sao file bị loại trừ:"
        End If
    End Sub

End Module
