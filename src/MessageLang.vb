' Holds the program's user-facing message texts as public string fields and switches them to the
' language named by ActivLang. Each field starts out with Russian text, so code that reads a field
' before any switch gets Russian. StartMSGLang calls a Get routine named after each field. The
' routines shown compare ActivLang against a fixed list of language codes and overwrite only their
' own field; when no code matches, the field is left as it was. ActivLang has to be set before
' StartMSGLang runs, and StartMSGLang has to run again after ActivLang changes for the fields to
' follow it.
Partial Public Module MessageLang

    ''' <summary>
    ''' The initializer repeats the "ru" branch of GetMSGPosleIsmenenieCAD word for word. Editing
    ''' one without the other makes the Russian text depend on whether StartMSGLang has run yet.
    ''' Each "vbCrLf &amp; vbCrLf" pair leaves a blank line between paragraphs. A trailing &amp;
    ''' lets the literal carry on to the next source line without an explicit continuation
    ''' character.
    ''' </summary>
    Public MSGPosleIsmenenieCAD As String = "Внимание !!!" & vbCrLf & vbCrLf & "После изменения версии CAD необходимо проверить настройки шаблонов." & vbCrLf & vbCrLf &
"В разных версиях CAD применяются разные принтеры и они не взаимозаменяемы." & vbCrLf & vbCrLf &
"При изменении версии CAD необходимо обновить список принтеров и заново установить настройки печати в шаблонах."
    ''' <summary>
    ''' Ends with a dash and a space, so a block name appended after it stays a separate word. Every
    ''' translation in GetMSGSelectNameBlock keeps that same " - " ending.
    ''' </summary>
    Public MSGSelectNameBlock As String = "Имя блока получено - "
    ''' <summary>
    ''' Produces three lines. The space before each vbCrLf is part of the literal, and every branch
    ''' of GetMSGErrorFileNotSave carries the same layout.
    ''' </summary>
    Public MSGErrorFileNotSave As String = "Ошибка ! " & vbCrLf & "Файл не сохранён. Публикация не возможна. " & vbCrLf & "Сохраните файл и повторите публикацию."
    Public MSGErrorPDFOnlyAutoCAD2010 As String = "Ошибка ! " & vbCrLf & "Публикация в PDF возможна только в AutoCAD версии 2010 и более."
    Public MSGErrorPublishNotNanoCAD As String = "Ошибка ! " & vbCrLf & "Публикация не возможна в NanoCAD, по причине недоработок в NanoCAD."
    Public MSGErrorPublishNotBricsCAD As String = "Ошибка ! " & vbCrLf & "Публикация не возможна в BricsCAD, по причине недоработок в BricsCAD."
    ''' <summary>
    ''' The four sentences here are, in order, the texts of MSGSelectOkSaveFile,
    ''' MSGViborFileNotNastroiki, MSGSelectSaveFileOrFon and MSGNotShowAfterSave, joined by vbCrLf.
    ''' When a translation of one of those short fields changes, the matching line here has to
    ''' change with it, or the combined and separate forms will disagree.
    ''' </summary>
    Public MSGOkSaveFile As String = "Ok - Сохранить файлы" & vbCrLf & "Выбрано несколько файлов без настроек публикации." & vbCrLf &
"Необходимо или сохранить файлы или использовать фоновую публикацию" & vbCrLf & "После сохранения окно не будет появлятся."
    ''' <summary>
    ''' Same sentence as the third line of MSGOkSaveFile; it exists as a separate field as well.
    ''' </summary>
    Public MSGSelectSaveFileOrFon As String = "Необходимо или сохранить файлы или использовать фоновую публикацию"
    Public MSGNotShowAfterSave As String = "После сохранения окно не будет появлятся."
    Public MSGSelectOkSaveFile As String = "Ok - Сохранить файлы"
    Public MSGViborFileNotNastroiki As String = "Выбрано несколько файлов без настроек публикации."
    ''' <summary>
    ''' Stops after a space with no closing text, and MSGUkazanPrinter and MSGUkazanFormatVivoda
    ''' both begin and end with spaces. Any text joined between these pieces relies on those spaces
    ''' to keep words apart. The doubled quotes produce one literal quote mark around the window
    ''' name.
    ''' </summary>
    Public MSGErrorTemplateSelectFormat As String = "Ошибка !" & vbCrLf & "В окне ""Шаблон"" программы Реверс принято пользователем :" & vbCrLf & "- для формата "
    ''' <summary>
    ''' The leading and trailing spaces belong to the message; trimming them would run adjacent
    ''' words together.
    ''' </summary>
    Public MSGUkazanPrinter As String = " указан принтер "
    Public MSGUkazanFormatVivoda As String = " и формат вывода "
    ''' <summary>
    ''' Three paragraphs separated by blank lines, from the double vbCrLf pairs. The last line
    ''' continues onto the source line that follows the trailing &amp;.
    ''' </summary>
    Public MSGVnutriCADNotFormat As String = "Внимание !!!" & vbCrLf & vbCrLf & "Внутри CAD не установлен формат" & vbCrLf & vbCrLf &
"Необходимо установить формат вывода." & vbCrLf & vbCrLf &
"Установите в CAD принтер по умолчанию, или принудительно через окно Шаблоны."
    Public MSGVibranoNeskolkoObrabotkaPervii As String = "Выбрано несколько объектов, обработка будет производится по параметрам первого !"
    Public MSGFormatiNotFound As String = "По данному фильтру форматы не обнаружены ! Поробуйте выбрать другой масштаб или образец линии или настроить фильтрацию."
    Public MSGVidelitSozdanFormati As String = "Подсветить созданные форматы ?"
    Public MSGNotPosibleSozdanFormati As String = "Невозможно создать форматы. Укажите другой масштаб или выберите другой образец !"
    Public MSGPoiskLineOnlyNano10 As String = "Поиск форматов из отрезков" & vbCrLf & " возможн только в NanoCAD версии 10 и более. "
    ''' <summary>
    ''' The double vbCrLf leaves a blank line under the first sentence. The text ends with a dash
    ''' and a space, so a count appended after it reads as a separate value.
    ''' </summary>
    Public MSGPoiskComplete As String = "Поиск завершен." & vbCrLf & vbCrLf & "Всего найдено форматов - "
    Public MSGClosePrintDoc As String = "Закрыть распечатанные документы ?"
    Public MSGSPDSnePoklusen As String = "Внимание !" & vbCrLf & "СПДС GraphiCS - НЕ подключен." & vbCrLf & "Вы используете Object Enabler СПДС." & vbCrLf & "Поиск данных из штампа НЕ возможен."
    Public MSGNeUkazanPrinterOrStil As String = "Формат НЕ будет выведен на печать." & vbCrLf & "НЕ указан принтер или стиль печати, укажите их во вкладке Шаблоны." & vbCrLf
    Public MSGNotFormanInOblast As String = "В указанной области форматы не обнаружены !"
    ''' <summary>
    ''' Ends with a space after the word for column, so a column name appended afterwards does not
    ''' run into it.
    ''' </summary>
    Public MSGNotOtmechenihFormatov As String = "Нет отмеченных форматов для печати, необходимо отметить галочкой в столбце "
    ''' <summary>
    ''' The longest message. Double vbCrLf pairs separate paragraphs, while a single vbCrLf only
    ''' wraps a line inside a paragraph. Doubled quotes print the two filter captions inside quote
    ''' marks.
    ''' </summary>
    Public MSGVnimaniePoiskBlockov As String = "Внимание !!!" & vbCrLf & vbCrLf & "Активизируя данную функцию необходимо учесть сложность поиска." & vbCrLf & vbCrLf &
"Поиск осуществляется во всех блоках." & vbCrLf & "Данный факт многократно увеличивает время поиска форматов." & vbCrLf & vbCrLf &
"Если в блоках форматов имеются атрибуты, обязательно установите галочку" & vbCrLf &
"в ячейке фильтра ""Только с атрибутами"" это сократит время поиска" & vbCrLf & vbCrLf &
"Рекомендуется все блоки форматов выбрать быстрым выбором и перенести на один слой," & vbCrLf &
"предназначенный для форматов и установить галочку в ячейке фильтра ""Только в слое""," & vbCrLf & "и указать название слоя с форматами, в этом случае время обработки будет минимальным."
    ''' <summary>
    ''' Two paragraphs plus a closing line, all separated by blank lines. Like every field here, it
    ''' can be overwritten by its Get routine when the language changes.
    ''' </summary>
    Public MSGVnimaniePoiskSPDSGraphicsCS As String = "Внимание !!!" & vbCrLf & vbCrLf & "Поиск данных в штампе происходит только если установлен полный СПДС GraphiCS." & vbCrLf & vbCrLf &
"СПДС Enabler не обрабатывает штамп !" & vbCrLf & vbCrLf & "Если вы не используете СПДС GraphiCS не надо отмечать !"
    Public MSGVnimanieBistriiPoisk As String = "Внимание !!!" & vbCrLf & vbCrLf & "При Быстром поиске НЕ производится поиск и обработка данных из штампа." & vbCrLf & vbCrLf &
"НЕ определяется номер листа, шифр, штамп и др." & vbCrLf & vbCrLf & "Используйте для сортировки геометрическое положение форматов, " & vbCrLf & "имя вкладки или сортировку по столбцам !!!"
    ''' <summary>
    ''' Four paragraphs spread over four source lines. Each &amp; at a line end continues the same
    ''' expression.
    ''' </summary>
    Public MSGVnimaniePoiskPolylinia As String = "Внимание !!!" & vbCrLf & vbCrLf & "При установленной галочке производится поиск форматов рамка которых выполнена полилинией." & vbCrLf & vbCrLf &
"При снятой галочке поиск отдельных полилиний не производится, но это не влияет на блоки." & vbCrLf & vbCrLf &
"Если все рамки выполнены блоками, то рекомендуется снять галочку для увеличения скорости обработки." & vbCrLf & vbCrLf &
"Остальные настройки поиска полилиний влияют как на простые, так и на полилинии внутри блоков."
    Public MSGSozdatFormatOtelnoFile As String = "Создание форматов в отдельных файлах"
    Public MSGExportSelectFormatov As String = "Экспорт листов выбранных форматов"
    Public MSGUchetVlojeniiBloki As String = "Зачем отмечать ненужные галочки ? Это увеличивает время поиска ! У вас точно есть вложенные друг в друга блоки (матрёшка) ?"
    ''' <summary>
    ''' Ends with a dash and a space, leaving the template name to follow it. The doubled quotes
    ''' around the window caption become single quote marks.
    ''' </summary>
    Public MSGTemplateError As String = "Ошибка !" & vbCrLf & "В окне ""Настройка"" программы Реверс принято пользователем :" & vbCrLf & "Шаблон - "
    ''' <summary>
    ''' Three lines, each ended by vbCrLf except the last. Doubled quotes enclose the command and
    ''' window captions.
    ''' </summary>
    Public MSGPrinterNotFormat As String = "Для формата НЕ указан принтер или лист бумаги, или данные настройки не существуют в CAD." & vbCrLf &
"Необходимо в CAD создать данные настройки или выбрать другой шаблон." & vbCrLf &
"Или запустить ""Обновить принтеры"" из окна ""Настройка""."
    Public MSGOkSozdatSpisok As String = "Успешное создание списка используемых принтеров. Можете продолжить работу с программой."
    ''' <summary>
    ''' Ends with " - " so a printer name can follow directly.
    ''' </summary>
    Public MSGNotSviazPrinter As String = "Неудачная попытка связаться с принтером - "
    Public MSGProveritPrinter As String = "Проверьте корректность установки данного принтера и запустите обновление повторно !"
    ''' <summary>
    ''' Two lines. The second names an option in quotes through doubled quote characters.
    ''' </summary>
    Public MSGErrorMassivFormat As String = "Ошибка массива форматов №1!" & vbCrLf & "Если вы не используете СПДС, то уберите галочку ""Масштаб по СПДС"""
    Public MSGVstavitOnlyStolbec As String = "Вставка данных возможна только в первые три столбца"
    Public MSGProverkaTemplate As String = "Проверка соответствия шаблонов"
    Public MSGNotSelectPrinter As String = "Невозможно изменить. НЕ указан Принтер !"
    Public MSGNotSelectList As String = "Невозможно изменить. НЕ указан Принтер или Лист !"
    Public MSGNotSelectStilList As String = "Невозможно изменить. НЕ указан Принтер или Лист или Стиль печати !"

    ''' <summary>
    ''' Refreshes the message fields by calling one Get routine per field. The routines shown each
    ''' write only their own field, so their relative order has no effect. For example, with
    ''' ActivLang set to "de", MSGSelectNameBlock becomes "Blockname empfangen - " after this runs;
    ''' before that it still holds the Russian initializer. A new message field needs its own call
    ''' here, or it stays in Russian, or in the last language set, after a language change.
    ''' </summary>
    Public Sub StartMSGLang()
        GetMSGPosleIsmenenieCAD()
        GetMSGSelectNameBlock()
        GetMSGErrorFileNotSave()
        GetMSGErrorPDFOnlyAutoCAD2010()
        GetMSGErrorPublishNotNanoCAD()
        GetMSGErrorPublishNotBricsCAD()
        GetMSGOkSaveFile()
        GetMSGSelectSaveFileOrFon()
        GetMSGNotShowAfterSave()
        GetMSGSelectOkSaveFile()
        GetMSGViborFileNotNastroiki()
        GetMSGErrorTemplateSelectFormat()
        GetMSGUkazanPrinter()
        GetMSGUkazanFormatVivoda()
        GetMSGVnutriCADNotFormat()
        GetMSGVibranoNeskolkoObrabotkaPervii()
        GetMSGFormatiNotFound()
        GetMSGVidelitSozdanFormati()
        GetMSGNotPosibleSozdanFormati()
        GetMSGPoiskLineOnlyNano10()
        GetMSGPoiskComplete()
        GetMSGClosePrintDoc()
        GetMSGSPDSnePoklusen()
        GetMSGNeUkazanPrinterOrStil()
        GetMSGNotFormanInOblast()
        GetMSGNotOtmechenihFormatov()
        GetMSGVnimaniePoiskBlockov()
        GetMSGVnimaniePoiskSPDSGraphicsCS()
        GetMSGVnimanieBistriiPoisk()
        GetMSGVnimaniePoiskPolylinia()
        GetMSGSozdatFormatOtelnoFile()
        GetMSGExportSelectFormatov()
        GetMSGUchetVlojeniiBloki()
        GetMSGTemplateError()
        GetMSGPrinterNotFormat()
        GetMSGOkSozdatSpisok()
        GetMSGNotSviazPrinter()
        GetMSGProveritPrinter()
        GetMSGErrorMassivFormat()
        GetMSGVstavitOnlyStolbec()
        GetMSGProverkaTemplate()
        GetMSGNotSelectPrinter()
        GetMSGNotSelectList()
        GetMSGNotSelectStilList()
    End Sub

    ''' <summary>
    ''' Chooses the text by exact match of ActivLang against the listed codes. An empty value or an
    ''' unlisted code runs no branch. The field then keeps what it already held: the Russian
    ''' initializer on first use, or the previous language's text after an earlier switch.
    ''' </summary>
    Public Sub GetMSGPosleIsmenenieCAD()
        ' Select Case on a string compares whole values. Under the default binary comparison, "EN"
        ' or "en-US" would not match "en" and would fall through like any unknown code.
        Select Case ActivLang
            Case "ru"
                ' Same text as the field initializer. This branch is what restores Russian after
                ' another language was active; without it, switching back would leave the earlier
                ' translation in place.
                MSGPosleIsmenenieCAD = "Внимание !!!" & vbCrLf & vbCrLf & "После изменения версии CAD необходимо проверить настройки шаблонов." & vbCrLf & vbCrLf &
"В разных версиях CAD применяются разные принтеры и они не взаимозаменяемы." & vbCrLf & vbCrLf &
"При изменении версии CAD необходимо обновить список принтеров и заново установить настройки печати в шаблонах."
            ' Keeps the same paragraph layout as the Russian text: three paragraphs with blank
            ' lines between them.
            Case "en"
                MSGPosleIsmenenieCAD = "Attention !!!" & vbCrLf & vbCrLf & "After changing the CAD version, you need to check the template settings." & vbCrLf & vbCrLf &
"Different CAD versions use different printers and they are not interchangeable." & vbCrLf & vbCrLf &
"When changing the CAD version, you need to update the printer list and re-set the print settings in the templates."
            ' Chinese is keyed as "zh-TW" with its region, not a bare "zh". A bare "zh" matches no
            ' Case and falls through to the current text.
            Case "zh-TW"
                MSGPosleIsmenenieCAD = "注意 !!!" & vbCrLf & vbCrLf & "變更 CAD 版本後，需要檢查範本設定。" & vbCrLf & vbCrLf &
"不同的 CAD 版本使用不同的印表機，它們不可互換。" & vbCrLf & vbCrLf &
"變更 CAD 版本時，需要更新印表機清單並重新設定範本中的列印設定。"
            Case "cs"
                MSGPosleIsmenenieCAD = "Pozor !!!" & vbCrLf & vbCrLf & "Po změně verze CAD je třeba zkontrolovat nastavení šablon." & vbCrLf & vbCrLf &
"Různé verze CAD používají různé tiskárny a nejsou vzájemně zaměnitelné." & vbCrLf & vbCrLf &
"Při změně verze CAD je třeba aktualizovat seznam tiskáren a znovu nastavit nastavení tisku v šablonách."
            Case "de"
                MSGPosleIsmenenieCAD = "Achtung !!!" & vbCrLf & vbCrLf & "Nach dem Wechsel der CAD-Version müssen die Vorlageneinstellungen überprüft werden." & vbCrLf & vbCrLf &
"Verschiedene CAD-Versionen verwenden unterschiedliche Drucker und sind nicht austauschbar." & vbCrLf & vbCrLf &
"Beim Wechsel der CAD-Version müssen Sie die Druckerliste aktualisieren und die Druckeinstellungen in den Vorlagen neu festlegen."
            Case "fr"
                MSGPosleIsmenenieCAD = "Attention !!!" & vbCrLf & vbCrLf & "Après avoir changé la version de CAD, vous devez vérifier les paramètres des modèles." & vbCrLf & vbCrLf &
"Différentes versions de CAD utilisent des imprimantes différentes et ne sont pas interchangeables." & vbCrLf & vbCrLf &
"Lors du changement de version de CAD, vous devez mettre à jour la liste des imprimantes et rétablir les paramètres d'impression dans les modèles."
            Case "it"
                MSGPosleIsmenenieCAD = "Attenzione !!!" & vbCrLf & vbCrLf & "Dopo aver cambiato la versione di CAD, è necessario verificare le impostazioni dei modelli." & vbCrLf & vbCrLf &
"Diverse versioni di CAD utilizzano stampanti diverse e non sono intercambiabili." & vbCrLf & vbCrLf &
"Quando si cambia la versione di CAD, è necessario aggiornare l'elenco delle stampanti e reimpostare le impostazioni di stampa nei modelli."
            Case "hi"
                MSGPosleIsmenenieCAD = "सावधानी !!!" & vbCrLf & vbCrLf & "CAD संस्करण बदलने के बाद, आपको टेम्पलेट सेटिंग्स की जाँच करनी होगी।" & vbCrLf & vbCrLf &
"विभिन्न CAD संस्करण विभिन्न प्रिंटर का उपयोग करते हैं और वे विनिमेय नहीं हैं।" & vbCrLf & vbCrLf &
"CAD संस्करण बदलते समय, आपको प्रिंटर सूची को अद्यतन करना होगा और टेम्पलेट्स में प्रिंट सेटिंग्स को फिर से सेट करना होगा।"
            Case "pl"
                MSGPosleIsmenenieCAD = "Uwaga !!!" & vbCrLf & vbCrLf & "Po zmianie wersji CAD należy sprawdzić ustawienia szablonów." & vbCrLf & vbCrLf &
"Różne wersje CAD używają różnych drukarek i nie są one wymienne." & vbCrLf & vbCrLf &
"Podczas zmiany wersji CAD należy zaktualizować listę drukarek i ponownie ustawić ustawienia drukowania w szablonach."
            Case "sr"
                MSGPosleIsmenenieCAD = "Pažnja !!!" & vbCrLf & vbCrLf & "Nakon promene verzije CAD-a, potrebno je proveriti podešavanja šablona." & vbCrLf & vbCrLf &
"Različite verzije CAD-a koriste različite štampače i oni nisu zamenljivi." & vbCrLf & vbCrLf &
"Prilikom promene verzije CAD-a, potrebno je ažurirati listu štampača i ponovo postaviti podešavanja štampanja u šablonima."
            Case "es"
                MSGPosleIsmenenieCAD = "¡Atención !!!" & vbCrLf & vbCrLf & "Después de cambiar la versión de CAD, debe verificar la configuración de las plantillas." & vbCrLf & vbCrLf &
"Diferentes versiones de CAD utilizan diferentes impresoras y no son intercambiables." & vbCrLf & vbCrLf &
"Al cambiar la versión de CAD, debe actualizar la lista de impresoras y restablecer la configuración de impresión en las plantillas."
            Case "tr"
                MSGPosleIsmenenieCAD = "Dikkat !!!" & vbCrLf & vbCrLf & "CAD sürümünü değiştirdikten sonra şablon ayarlarını kontrol etmeniz gerekir." & vbCrLf & vbCrLf &
"Farklı CAD sürümleri farklı yazıcılar kullanır ve bunlar birbirinin yerine geçemez." & vbCrLf & vbCrLf &
"CAD sürümünü değiştirirken, yazıcı listesini güncellemeniz ve şablonlardaki yazdırma ayarlarını yeniden ayarlamanız gerekir."
            Case "vi"
                MSGPosleIsmenenieCAD = "Chú ý !!!" & vbCrLf & vbCrLf & "Sau khi thay đổi phiên bản CAD, bạn cần kiểm tra cài đặt mẫu." & vbCrLf & vbCrLf &
"Các phiên bản CAD khác nhau sử dụng máy in khác nhau và chúng không thể thay thế cho nhau." & vbCrLf & vbCrLf &
"Khi thay đổi phiên bản CAD, bạn cần cập nhật danh sách máy in và thiết lập lại cài đặt in trong các mẫu."
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern with one short assignment per code and no Case Else. An unknown code leaves
    ''' MSGSelectNameBlock unchanged.
    ''' </summary>
    Public Sub GetMSGSelectNameBlock()
        Select Case ActivLang
            Case "ru"
                ' Reassigns the initializer's text, so a return to "ru" after another language
                ' restores the Russian wording.
                MSGSelectNameBlock = "Имя блока получено - "
            Case "en"
                MSGSelectNameBlock = "Block name received - "
            Case "zh-TW"
                MSGSelectNameBlock = "已取得圖塊名稱 - "
            Case "cs"
                MSGSelectNameBlock = "Název bloku přijat - "
            Case "de"
                MSGSelectNameBlock = "Blockname empfangen - "
            Case "fr"
                MSGSelectNameBlock = "Nom du bloc reçu - "
            Case "it"
                MSGSelectNameBlock = "Nome del blocco ricevuto - "
            Case "hi"
                MSGSelectNameBlock = "ब्लॉक का नाम प्राप्त हुआ - "
            Case "pl"
                MSGSelectNameBlock = "Otrzymano nazwę bloku - "
            Case "sr"
                MSGSelectNameBlock = "Naziv bloka primljen - "
            Case "es"
                MSGSelectNameBlock = "Nombre del bloque recibido - "
            Case "tr"
                MSGSelectNameBlock = "Blok adı alındı - "
            Case "vi"
                MSGSelectNameBlock = "Tên khối đã nhận - "
        End Select
    End Sub

    ''' <summary>
    ''' Language switch for the unsaved-file message. Each branch keeps the three-line layout and
    ''' the space before each line break, so the message box looks the same in every language.
    ''' </summary>
    Public Sub GetMSGErrorFileNotSave()
        Select Case ActivLang
            Case "ru"
                ' Identical to the field initializer; change both together.
                MSGErrorFileNotSave = "Ошибка ! " & vbCrLf & "Файл не сохранён. Публикация не возможна. " & vbCrLf & "Сохраните файл и повторите публикацию."
            Case "en"
                MSGErrorFileNotSave = "Error ! " & vbCrLf & "File not saved. Publishing is not possible. " & vbCrLf & "Save the file and repeat the publication."
            Case "zh-TW"
                MSGErrorFileNotSave = "錯誤 ! " & vbCrLf & "檔案未儲存。無法發佈。 " & vbCrLf & "儲存檔案並重複發佈。"
            Case "cs"
                MSGErrorFileNotSave = "Chyba ! " & vbCrLf & "Soubor není uložen. Publikování není možné. " & vbCrLf & "Uložte soubor a opakujte publikování."
            Case "de"
                MSGErrorFileNotSave = "Fehler ! " & vbCrLf & "Datei nicht gespeichert. Veröffentlichung nicht möglich. " & vbCrLf & "Speichern Sie die Datei und wiederholen Sie die Veröffentlichung."
            Case "fr"
                MSGErrorFileNotSave = "Erreur ! " & vbCrLf & "Fichier non enregistré. La publication n'est pas possible. " & vbCrLf & "Enregistrez le fichier et répétez la publication."
            Case "it"
                MSGErrorFileNotSave = "Errore ! " & vbCrLf & "File non salvato. La pubblicazione non è possibile. " & vbCrLf & "Salva il file e ripeti la pubblicazione."
            Case "hi"
                MSGErrorFileNotSave = "त्रुटि ! " & vbCrLf & "फ़ाइल सहेजी नहीं गई। प्रकाशन संभव नहीं है। " & vbCrLf & "फ़ाइल सहेजें और प्रकाशन दोहराएँ।"
            Case "pl"
                MSGErrorFileNotSave = "Błąd ! " & vbCrLf & "Plik nie został zapisany. Publikowanie nie jest możliwe. " & vbCrLf & "Zapisz plik i powtórz publikowanie."
            Case "sr"
                MSGErrorFileNotSave = "Greška ! " & vbCrLf & "Datoteka nije sačuvana. Objavljivanje nije moguće. " & vbCrLf & "Sačuvajte datoteku i ponovite objavljivanje."
            Case "es"
                MSGErrorFileNotSave = "Error ! " & vbCrLf & "Archivo no guardado. La publicación no es posible. " & vbCrLf & "Guarde el archivo y repita la publicación."
            Case "tr"
                MSGErrorFileNotSave = "Hata ! " & vbCrLf & "Dosya kaydedilmedi. Yayınlama mümkün değil. " & vbCrLf & "Dosyayı kaydedin ve yayınlamayı tekrarlayın."
            Case "vi"
                MSGErrorFileNotSave = "Lỗi ! " & vbCrLf & "Tệp chưa được lưu. Không thể xuất bản. " & vbCrLf & "Lưu tệp và lặp lại xuất bản."
        End Select
    End Sub

    ''' <summary>
    ''' Language switch for the version-limited PDF message. The version number is written inside
    ''' every translated literal rather than joined in. Changing it means editing all thirteen
    ''' branches plus the field initializer.
    ''' </summary>
    Public Sub GetMSGErrorPDFOnlyAutoCAD2010()
        Select Case ActivLang
            Case "ru"
                ' Matches the field initializer, so the Russian text is the same before and after
                ' StartMSGLang runs.
                MSGErrorPDFOnlyAutoCAD2010 = "Ошибка ! " & vbCrLf & "Публикация в PDF возможна только в AutoCAD версии 2010 и более."
            Case "en"
                MSGErrorPDFOnlyAutoCAD2010 = "Error ! " & vbCrLf & "Publishing to PDF is only possible in AutoCAD version 2010 and later."
            Case "zh-TW"
                MSGErrorPDFOnlyAutoCAD2010 = "錯誤 ! " & vbCrLf & "僅能在 AutoCAD 2010 及更高版本中發佈為 PDF。"
            Case "cs"
                MSGErrorPDFOnlyAutoCAD2010 = "Chyba ! " & vbCrLf & "Publikování do PDF je možné pouze v AutoCADu verze 2010 a novější."
            Case "de"
                MSGErrorPDFOnlyAutoCAD2010 = "Fehler ! " & vbCrLf & "Die Veröffentlichung als PDF ist nur in AutoCAD-Version 2010 und höher möglich."
            Case "fr"
                MSGErrorPDFOnlyAutoCAD2010 = "Erreur ! " & vbCrLf & "La publication en PDF n'est possible qu'avec AutoCAD version 2010 et ultérieure."
            Case "it"
                MSGErrorPDFOnlyAutoCAD2010 = "Errore ! " & vbCrLf & "La pubblicazione in PDF è possibile solo in AutoCAD versione 2010 e successive."
            Case "hi"
                MSGErrorPDFOnlyAutoCAD2010 = "त्रुटि ! " & vbCrLf & "PDF में प्रकाशन केवल AutoCAD संस्करण 2010 और बाद में संभव है।"
            Case "pl"
                MSGErrorPDFOnlyAutoCAD2010 = "Błąd ! " & vbCrLf & "Publikowanie do PDF jest możliwe tylko w AutoCAD wersji 2010 i nowszej."
            Case "sr"
                MSGErrorPDFOnlyAutoCAD2010 = "Greška ! " & vbCrLf & "Objavljivanje u PDF je moguće samo u AutoCAD verziji 2010 i novijoj."
            Case "es"
                MSGErrorPDFOnlyAutoCAD2010 = "Error ! " & vbCrLf & "La publicación en PDF solo es posible en AutoCAD versión 2010 y posteriores."
            Case "tr"
                MSGErrorPDFOnlyAutoCAD2010 = "Hata ! " & vbCrLf & "PDF'de yayınlama yalnızca AutoCAD sürüm 2010 ve sonrasında mümkündür."
            Case "vi"
                ' Last branch. With no Case Else, any code outside these thirteen leaves
                ' MSGErrorPDFOnlyAutoCAD2010 holding its previous text.
                MSGErrorPDFOnlyAutoCAD2010 = "Lỗi ! " & vbCrLf & "Xuất bản sang PDF chỉ có thể thực hiện trong AutoCAD phiên bản 2010 trở lên."
        End Select
    End Sub

End Module
