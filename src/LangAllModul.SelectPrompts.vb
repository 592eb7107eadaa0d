' Fills module-level caption strings with text in the current interface language, one Private Sub
' per string. Each Sub reads ActivLang, walks an If/ElseIf chain over the same thirteen language
' codes and assigns its own Lang_ field. ActivLang must therefore hold the wanted code before any
' of these Subs runs, and each Sub has to run again after ActivLang changes. No Sub returns a
' value: the result lives in the shared field, which other code in the module reads. A code
' outside the thirteen matches no branch and leaves the field as it was before the call.
Partial Public Module LangAllModul

  ''' <summary>
  ''' Sets Lang_SelectBlock, the short prompt asking for a block. With ActivLang = "cs" the chain
  ''' passes the ru, en and zh-TW tests and stops at the fourth, giving "Vyberte blok"; later
  ''' branches are not evaluated.
  ''' </summary>
  Private Sub GetSelectBlock()

    ' Codes are compared with the = operator against fixed literals, so a value such as "zh-CN" or
    ' "en-US" is not treated as a near match and falls through every branch.
    If ActivLang = "ru" Then
      Lang_SelectBlock = "Выберите блок"
    ElseIf ActivLang = "en" Then
      Lang_SelectBlock = "Select block"
    ElseIf ActivLang = "zh-TW" Then
      ' zh-TW is the only code here with a region part, and its branch holds traditional Chinese
      ' characters.
      Lang_SelectBlock = "選取圖塊"
    ElseIf ActivLang = "cs" Then
      Lang_SelectBlock = "Vyberte blok"
    ElseIf ActivLang = "de" Then
      Lang_SelectBlock = "Block auswählen"
    ElseIf ActivLang = "fr" Then
      Lang_SelectBlock = "Sélectionner un bloc"
    ElseIf ActivLang = "it" Then
      Lang_SelectBlock = "Seleziona blocco"
    ElseIf ActivLang = "hi" Then
      Lang_SelectBlock = "ब्लॉक चुनें"
    ElseIf ActivLang = "pl" Then
      Lang_SelectBlock = "Wybierz blok"
    ElseIf ActivLang = "sr" Then
      Lang_SelectBlock = "Изабери блок"
    ElseIf ActivLang = "es" Then
      Lang_SelectBlock = "Seleccionar bloque"
    ElseIf ActivLang = "tr" Then
      Lang_SelectBlock = "Blok seç"
    ElseIf ActivLang = "vi" Then
      ' vi is the last test, and there is no Else, so for an unknown code Lang_SelectBlock keeps
      ' whatever text it held before.
      Lang_SelectBlock = "Chọn khối"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_SelectBlockGetName, the longer prompt asking for a block so its name can be read. It
  ''' tests the codes in the same order as GetSelectBlock, and each Sub carries its own chain, so a
  ''' new language needs a branch added to every Sub separately.
  ''' </summary>
  Private Sub GetSelectBlockGetName()

    If ActivLang = "ru" Then
      Lang_SelectBlockGetName = "Выберите блок для получения его имени"
    ElseIf ActivLang = "en" Then
      Lang_SelectBlockGetName = "Select a block to get its name"
    ElseIf ActivLang = "zh-TW" Then
      Lang_SelectBlockGetName = "選取圖塊以取得其名稱"
    ElseIf ActivLang = "cs" Then
      Lang_SelectBlockGetName = "Vyberte blok pro získání jeho názvu"
    ElseIf ActivLang = "de" Then
      Lang_SelectBlockGetName = "Block auswählen, um seinen Namen zu erhalten"
    ElseIf ActivLang = "fr" Then
      Lang_SelectBlockGetName = "Sélectionner un bloc pour obtenir son nom"
    ElseIf ActivLang = "it" Then
      Lang_SelectBlockGetName = "Seleziona un blocco per ottenere il nome"
    ElseIf ActivLang = "hi" Then
      Lang_SelectBlockGetName = "नाम प्राप्त करने के लिए ब्लॉक चुनें"
    ElseIf ActivLang = "pl" Then
      Lang_SelectBlockGetName = "Wybierz blok, aby uzyskać jego nazwę"
    ElseIf ActivLang = "sr" Then
      Lang_SelectBlockGetName = "Изаберите блок да бисте добили његов назив"
    ElseIf ActivLang = "es" Then
      Lang_SelectBlockGetName = "Seleccione un bloque para obtener su nombre"
    ElseIf ActivLang = "tr" Then
      Lang_SelectBlockGetName = "Adını almak için bir blok seçin"
    ElseIf ActivLang = "vi" Then
      Lang_SelectBlockGetName = "Chọn khối để lấy tên"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_SelectFirstObjectProcess, a notice that several objects are selected and only the
  ''' first one's parameters will be used. Unlike the prompts above, every branch ends with a
  ''' sentence-ending mark (a full stop, the full-width 。 or the Devanagari ।), so it reads as a
  ''' complete sentence when shown alone.
  ''' </summary>
  Private Sub GetSelectFirstObjectProcess()

    If ActivLang = "ru" Then
      Lang_SelectFirstObjectProcess = "Выбрано несколько объектов, обработка будет производится по параметрам первого."
    ElseIf ActivLang = "en" Then
      Lang_SelectFirstObjectProcess = "Several objects are selected, processing will be performed according to the parameters of the first one."
    ElseIf ActivLang = "zh-TW" Then
      Lang_SelectFirstObjectProcess = "選取多個物件，將根據第一個物件的參數進行處理。"
    ElseIf ActivLang = "cs" Then
      Lang_SelectFirstObjectProcess = "Je vybráno několik objektů, zpracování bude provedeno podle parametrů prvního."
    ElseIf ActivLang = "de" Then
      Lang_SelectFirstObjectProcess = "Mehrere Objekte ausgewählt, Verarbeitung erfolgt nach Parametern des ersten."
    ElseIf ActivLang = "fr" Then
      Lang_SelectFirstObjectProcess = "Plusieurs objets sont sélectionnés, le traitement sera effectué selon les paramètres du premier."
    ElseIf ActivLang = "it" Then
      Lang_SelectFirstObjectProcess = "Sono selezionati più oggetti, l'elaborazione verrà eseguita secondo i parametri del primo."
    ElseIf ActivLang = "hi" Then
      Lang_SelectFirstObjectProcess = "कई ऑब्जेक्ट चुने गए हैं, प्रक्रिया पहले के मापदंडों के अनुसार की जाएगी।"
    ElseIf ActivLang = "pl" Then
      Lang_SelectFirstObjectProcess = "Wybrano kilka obiektów, przetwarzanie zostanie wykonane według parametrów pierwszego."
    ElseIf ActivLang = "sr" Then
      Lang_SelectFirstObjectProcess = "Изабрано је више објеката, обрада ће бити извршена према параметрима првог."
    ElseIf ActivLang = "es" Then
      Lang_SelectFirstObjectProcess = "Hay varios objetos seleccionados, el procesamiento se realizará según los parámetros del primero."
    ElseIf ActivLang = "tr" Then
      Lang_SelectFirstObjectProcess = "Birden fazla nesne seçildi, işlem ilkinin parametrelerine göre yapılacaktır."
    ElseIf ActivLang = "vi" Then
      Lang_SelectFirstObjectProcess = "Đã chọn nhiều đối tượng, việc xử lý sẽ được thực hiện theo thông số của đối tượng đầu tiên."
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_SelectPoint2. It sits before GetSelectPoint1 in the file, but the two Subs are
  ''' independent: neither reads the other's field, so they can be called in either order.
  ''' </summary>
  Private Sub GetSelectPoint2()

    If ActivLang = "ru" Then
      Lang_SelectPoint2 = "Выбрать вторую точку"
    ElseIf ActivLang = "en" Then
      Lang_SelectPoint2 = "Select the second point"
    ElseIf ActivLang = "zh-TW" Then
      Lang_SelectPoint2 = "選取第二點"
    ElseIf ActivLang = "cs" Then
      Lang_SelectPoint2 = "Vyberte druhý bod"
    ElseIf ActivLang = "de" Then
      Lang_SelectPoint2 = "Zweiten Punkt auswählen"
    ElseIf ActivLang = "fr" Then
      Lang_SelectPoint2 = "Sélectionner le deuxième point"
    ElseIf ActivLang = "it" Then
      Lang_SelectPoint2 = "Seleziona il secondo punto"
    ElseIf ActivLang = "hi" Then
      Lang_SelectPoint2 = "दूसरा बिंदु चुनें"
    ElseIf ActivLang = "pl" Then
      Lang_SelectPoint2 = "Wybierz drugi punkt"
    ElseIf ActivLang = "sr" Then
      Lang_SelectPoint2 = "Изаберите другу тачку"
    ElseIf ActivLang = "es" Then
      Lang_SelectPoint2 = "Seleccione el segundo punto"
    ElseIf ActivLang = "tr" Then
      Lang_SelectPoint2 = "İkinci noktayı seç"
    ElseIf ActivLang = "vi" Then
      Lang_SelectPoint2 = "Chọn điểm thứ hai"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_SelectPoint1, the prompt for the first of two points; the prompt for the second
  ''' point comes from GetSelectPoint2 and lands in a separate field.
  ''' </summary>
  Private Sub GetSelectPoint1()

    If ActivLang = "ru" Then
      Lang_SelectPoint1 = "Выбрать первую точку"
    ElseIf ActivLang = "en" Then
      Lang_SelectPoint1 = "Select the first point"
    ElseIf ActivLang = "zh-TW" Then
      Lang_SelectPoint1 = "選取第一點"
    ElseIf ActivLang = "cs" Then
      Lang_SelectPoint1 = "Vyberte první bod"
    ElseIf ActivLang = "de" Then
      Lang_SelectPoint1 = "Ersten Punkt auswählen"
    ElseIf ActivLang = "fr" Then
      Lang_SelectPoint1 = "Sélectionner le premier point"
    ElseIf ActivLang = "it" Then
      Lang_SelectPoint1 = "Seleziona il primo punto"
    ElseIf ActivLang = "hi" Then
      Lang_SelectPoint1 = "पहला बिंदु चुनें"
    ElseIf ActivLang = "pl" Then
      Lang_SelectPoint1 = "Wybierz pierwszy punkt"
    ElseIf ActivLang = "sr" Then
      Lang_SelectPoint1 = "Изаберите прву тачку"
    ElseIf ActivLang = "es" Then
      Lang_SelectPoint1 = "Seleccione el primer punto"
    ElseIf ActivLang = "tr" Then
      Lang_SelectPoint1 = "İlk noktayı seç"
    ElseIf ActivLang = "vi" Then
      Lang_SelectPoint1 = "Chọn điểm thứ nhất"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_VidelitRamkiCreate, the message reporting that the format selection was created. It
  ''' pairs with GetVidelitRamkiDelete, whose message reports removal, and each Sub writes only its
  ''' own field.
  ''' </summary>
  Private Sub GetVidelitRamkiCreate()

    If ActivLang = "ru" Then
      Lang_VidelitRamkiCreate = "Выделение форматов создано."
    ElseIf ActivLang = "en" Then
      Lang_VidelitRamkiCreate = "Format selection created."
    ElseIf ActivLang = "zh-TW" Then
      Lang_VidelitRamkiCreate = "格式選取已建立。"
    ElseIf ActivLang = "cs" Then
      Lang_VidelitRamkiCreate = "Výběr formátů vytvořen."
    ElseIf ActivLang = "de" Then
      Lang_VidelitRamkiCreate = "Formatauswahl erstellt."
    ElseIf ActivLang = "fr" Then
      Lang_VidelitRamkiCreate = "Sélection de format créée."
    ElseIf ActivLang = "it" Then
      Lang_VidelitRamkiCreate = "Selezione formato creata."
    ElseIf ActivLang = "hi" Then
      Lang_VidelitRamkiCreate = "प्रारूप चयन बनाया गया।"
    ElseIf ActivLang = "pl" Then
      Lang_VidelitRamkiCreate = "Wybór formatu utworzony."
    ElseIf ActivLang = "sr" Then
      Lang_VidelitRamkiCreate = "Избор формата креиран."
    ElseIf ActivLang = "es" Then
      Lang_VidelitRamkiCreate = "Selección de formato creada."
    ElseIf ActivLang = "tr" Then
      Lang_VidelitRamkiCreate = "Format seçimi oluşturuldu."
    ElseIf ActivLang = "vi" Then
      Lang_VidelitRamkiCreate = "Đã tạo lựa chọn định dạng."
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_VidelitRamkiDelete. It uses the same thirteen codes in the same order as its create
  ''' counterpart, so one ActivLang gives matching wording for both messages: with "de" they are
  ''' "Formatauswahl erstellt." and "Formatauswahl entfernt.".
  ''' </summary>
  Private Sub GetVidelitRamkiDelete()

    If ActivLang = "ru" Then
      Lang_VidelitRamkiDelete = "Выделение форматов удалено."
    ElseIf ActivLang = "en" Then
      Lang_VidelitRamkiDelete = "Format selection removed."
    ElseIf ActivLang = "zh-TW" Then
      Lang_VidelitRamkiDelete = "格式選取已移除。"
    ElseIf ActivLang = "cs" Then
      Lang_VidelitRamkiDelete = "Výběr formátů odstraněn."
    ElseIf ActivLang = "de" Then
      Lang_VidelitRamkiDelete = "Formatauswahl entfernt."
    ElseIf ActivLang = "fr" Then
      Lang_VidelitRamkiDelete = "Sélection de format supprimée."
    ElseIf ActivLang = "it" Then
      Lang_VidelitRamkiDelete = "Selezione formato rimossa."
    ElseIf ActivLang = "hi" Then
      Lang_VidelitRamkiDelete = "प्रारूप चयन हटा दिया गया।"
    ElseIf ActivLang = "pl" Then
      Lang_VidelitRamkiDelete = "Wybór formatu usunięty."
    ElseIf ActivLang = "sr" Then
      Lang_VidelitRamkiDelete = "Избор формата уклоњен."
    ElseIf ActivLang = "es" Then
      Lang_VidelitRamkiDelete = "Selección de formato eliminada."
    ElseIf ActivLang = "tr" Then
      Lang_VidelitRamkiDelete = "Format seçimi kaldırıldı."
    ElseIf ActivLang = "vi" Then
      Lang_VidelitRamkiDelete = "Đã xóa lựa chọn định dạng."
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_VidelitFormati, a short command label rather than a message, so no branch ends with
  ''' a full stop.
  ''' </summary>
  Private Sub GetVidelitFormati()

    If ActivLang = "ru" Then
      Lang_VidelitFormati = "Выделить форматы"
    ElseIf ActivLang = "en" Then
      Lang_VidelitFormati = "Select formats"
    ElseIf ActivLang = "zh-TW" Then
      Lang_VidelitFormati = "選取格式"
    ElseIf ActivLang = "cs" Then
      Lang_VidelitFormati = "Vybrat formáty"
    ElseIf ActivLang = "de" Then
      Lang_VidelitFormati = "Formate auswählen"
    ElseIf ActivLang = "fr" Then
      Lang_VidelitFormati = "Sélectionner les formats"
    ElseIf ActivLang = "it" Then
      Lang_VidelitFormati = "Seleziona formati"
    ElseIf ActivLang = "hi" Then
      Lang_VidelitFormati = "प्रारूप चुनें"
    ElseIf ActivLang = "pl" Then
      Lang_VidelitFormati = "Wybierz formaty"
    ElseIf ActivLang = "sr" Then
      Lang_VidelitFormati = "Изабери формате"
    ElseIf ActivLang = "es" Then
      Lang_VidelitFormati = "Seleccionar formatos"
    ElseIf ActivLang = "tr" Then
      Lang_VidelitFormati = "Formatları seç"
    ElseIf ActivLang = "vi" Then
      Lang_VidelitFormati = "Chọn định dạng"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_Visota to a single word for height. For example, ActivLang = "vi" fails twelve tests
  ''' before the final branch assigns "Chiều cao".
  ''' </summary>
  Private Sub GetVisota()

    If ActivLang = "ru" Then
      Lang_Visota = "Высота"
    ElseIf ActivLang = "en" Then
      Lang_Visota = "Height"
    ElseIf ActivLang = "zh-TW" Then
      Lang_Visota = "高度"
    ElseIf ActivLang = "cs" Then
      Lang_Visota = "Výška"
    ElseIf ActivLang = "de" Then
      Lang_Visota = "Höhe"
    ElseIf ActivLang = "fr" Then
      Lang_Visota = "Hauteur"
    ElseIf ActivLang = "it" Then
      Lang_Visota = "Altezza"
    ElseIf ActivLang = "hi" Then
      Lang_Visota = "ऊंचाई"
    ElseIf ActivLang = "pl" Then
      Lang_Visota = "Wysokość"
    ElseIf ActivLang = "sr" Then
      Lang_Visota = "Висина"
    ElseIf ActivLang = "es" Then
      Lang_Visota = "Altura"
    ElseIf ActivLang = "tr" Then
      Lang_Visota = "Yükseklik"
    ElseIf ActivLang = "vi" Then
      Lang_Visota = "Chiều cao"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_ProcessGruppirovka, a label for page grouping. Some languages phrase it as a noun
  ''' and some as a gerund, but each text is one short line without punctuation.
  ''' </summary>
  Private Sub GetProcessGruppirovka()

    If ActivLang = "ru" Then
      Lang_ProcessGruppirovka = "Группировка страниц"
    ElseIf ActivLang = "en" Then
      Lang_ProcessGruppirovka = "Grouping pages"
    ElseIf ActivLang = "zh-TW" Then
      Lang_ProcessGruppirovka = "分組頁面"
    ElseIf ActivLang = "cs" Then
      Lang_ProcessGruppirovka = "Seskupování stránek"
    ElseIf ActivLang = "de" Then
      Lang_ProcessGruppirovka = "Seiten gruppieren"
    ElseIf ActivLang = "fr" Then
      Lang_ProcessGruppirovka = "Regroupement des pages"
    ElseIf ActivLang = "it" Then
      Lang_ProcessGruppirovka = "Raggruppamento pagine"
    ElseIf ActivLang = "hi" Then
      Lang_ProcessGruppirovka = "पृष्ठों को समूहीकृत करना"
    ElseIf ActivLang = "pl" Then
      Lang_ProcessGruppirovka = "Grupowanie stron"
    ElseIf ActivLang = "sr" Then
      Lang_ProcessGruppirovka = "Груписање страница"
    ElseIf ActivLang = "es" Then
      Lang_ProcessGruppirovka = "Agrupando páginas"
    ElseIf ActivLang = "tr" Then
      Lang_ProcessGruppirovka = "Sayfaları gruplama"
    ElseIf ActivLang = "vi" Then
      Lang_ProcessGruppirovka = "Nhóm trang"
    End If
  End Sub

  ''' <summary>
  ''' Sets Lang_Yes, the one-word affirmative. It is filled the same way as the other captions, so
  ''' it too stays unchanged when ActivLang matches none of the thirteen codes.
  ''' </summary>
  Private Sub GetLang_Yes()

    If ActivLang = "ru" Then
      Lang_Yes = "Да"
    ElseIf ActivLang = "en" Then
      Lang_Yes = "Yes"
    ElseIf ActivLang = "zh-TW" Then
      Lang_Yes = "是"
    ElseIf ActivLang = "cs" Then
      Lang_Yes = "Ano"
    ElseIf ActivLang = "de" Then
      Lang_Yes = "Ja"
    ElseIf ActivLang = "fr" Then
      Lang_Yes = "Oui"
    ElseIf ActivLang = "it" Then
      ' The it and es texts differ only in the accent on the vowel, Sì against Sí, so the two
      ' branches are not interchangeable.
      Lang_Yes = "Sì"
    ElseIf ActivLang = "hi" Then
      Lang_Yes = "हाँ"
    ElseIf ActivLang = "pl" Then
      Lang_Yes = "Tak"
    ElseIf ActivLang = "sr" Then
      ' The sr branch assigns the same Cyrillic string as the ru branch, so Lang_Yes ends up
      ' identical under either code.
      Lang_Yes = "Да"
    ElseIf ActivLang = "es" Then
      Lang_Yes = "Sí"
    ElseIf ActivLang = "tr" Then
      Lang_Yes = "Evet"
    ElseIf ActivLang = "vi" Then
      Lang_Yes = "Có"
    End If
  End Sub

End Module
