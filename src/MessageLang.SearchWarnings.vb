' Fills three shared message variables with warning and prompt text in the interface language held
' in ActivLang. Each Sub stands alone: it reads ActivLang once, picks the matching translation
' through a Select Case over thirteen language codes, and stores the text in its own variable
' rather than returning it. The required order is to set ActivLang, call the Sub, then read the
' variable. Calling the Sub again after a language switch overwrites the old text. A code that
' matches no Case leaves the variable unchanged, because none of the Subs has a Case Else.
Partial Public Module MessageLang
    ''' <summary>
    ''' Sets the prompt shown when no print format has been ticked. Every translation stops before
    ''' naming the column and ends with a space. Whatever text is concatenated after it completes
    ''' the sentence, and the trailing space keeps that text from running into the last word.
    ''' </summary>
    Public Sub GetMSGNotOtmechenihFormatov()
        ' ActivLang is tested against each Case label in order, and the first exact match wins.
        ' The labels are lower-case two-letter tags except the regional zh-TW. A value such as zh
        ' or zh-CN matches nothing, and neither does a differently cased tag unless the project
        ' compares text case-insensitively. In those cases the variable keeps its previous
        ' contents.
        Select Case ActivLang
            ' Example: with ActivLang = "ru", this branch assigns the Russian text and control
            ' then leaves the Select Case without testing the other twelve labels. Visual Basic
            ' Case blocks never fall through to the next one.
            Case "ru"
                MSGNotOtmechenihFormatov = "Нет отмеченных форматов для печати, необходимо отметить галочкой в столбце "
            Case "en"
                MSGNotOtmechenihFormatov = "No formats selected for printing, you need to check the box in the column "
            Case "zh-TW" '繁体
                ' Chinese, Hindi and Vietnamese text is written directly as Unicode literals. The
                ' source file must therefore stay in an encoding that holds these characters, such
                ' as UTF-8; saving it in a single-byte code page would corrupt these strings.
                MSGNotOtmechenihFormatov = "沒有選擇列印的格式，您需要在欄位中勾選方框 "
            Case "cs"
                MSGNotOtmechenihFormatov = "Nejsou vybrány žádné formáty pro tisk, musíte zaškrtnout políčko ve sloupci "
            Case "de"
                ' The German wording puts the verb "aktivieren" after the word for column. So
                ' unlike the other languages, this text does not end on the column word, and
                ' anything appended after it lands after the verb.
                MSGNotOtmechenihFormatov = "Keine Formate zum Drucken ausgewählt, Sie müssen das Kontrollkästchen in der Spalte aktivieren "
            Case "fr"
                MSGNotOtmechenihFormatov = "Aucun format sélectionné pour l'impression, vous devez cocher la case dans la colonne "
            Case "it"
                MSGNotOtmechenihFormatov = "Nessun formato selezionato per la stampa, è necessario selezionare la casella nella colonna "
            Case "hi"
                MSGNotOtmechenihFormatov = "प्रिंटिंग के लिए कोई प्रारूप चयनित नहीं है, आपको कॉलम में बॉक्स चेक करना होगा "
            Case "pl"
                MSGNotOtmechenihFormatov = "Nie wybrano żadnych formatów do drukowania, należy zaznaczyć pole w kolumnie "
            Case "sr"
                MSGNotOtmechenihFormatov = "Nema odabranih formata za štampanje, potrebno je označiti polje u koloni "
            Case "es"
                MSGNotOtmechenihFormatov = "No hay formatos seleccionados para imprimir, debe marcar la casilla en la columna "
            Case "tr"
                MSGNotOtmechenihFormatov = "Yazdırma için seçili format yok, sütundaki kutuyu işaretlemeniz gerekir "
            Case "vi"
                ' Vietnamese is the last Case here. Adding a language means adding a Case to this
                ' Sub and to both other Subs, since each keeps its own list and nothing checks
                ' that the three lists agree.
                MSGNotOtmechenihFormatov = "Không có định dạng nào được chọn để in, bạn cần đánh dấu vào ô trong cột "
        End Select
    End Sub

    ''' <summary>
    ''' Sets a multi-paragraph warning that searching runs through every block, and recommends the
    ''' attribute-only and single-layer filters to shorten the search. The text is built by &amp;
    ''' concatenation with vbCrLf separators. A doubled vbCrLf leaves an empty line between
    ''' paragraphs; a single one only starts a new line.
    ''' </summary>
    Public Sub GetMSGVnimaniePoiskBlockov()
        Select Case ActivLang
            Case "ru"
                ' Each continued line ends in &, which lets Visual Basic carry the expression onto
                ' the next line without an underscore. Dropping an & between fragments ends the
                ' statement early and breaks compilation. A doubled quote inside a literal
                ' produces one quote character, which is how the filter labels appear in quotes.
                ' These labels are plain text, and nothing here ties them to any control.
                MSGVnimaniePoiskBlockov = "Внимание !!!" & vbCrLf & vbCrLf &
                "Активизируя данную функцию необходимо учесть сложность поиска." & vbCrLf & vbCrLf &
                "Поиск осуществляется во всех блоках." & vbCrLf &
                "Данный факт многократно увеличивает время поиска форматов." & vbCrLf & vbCrLf &
                "Если в блоках форматов имеются атрибуты, обязательно установите галочку" & vbCrLf &
                "в ячейке фильтра ""Только с атрибутами"" это сократит время поиска" & vbCrLf & vbCrLf &
                "Рекомендуется все блоки форматов выбрать быстрым выбором и перенести на один слой," & vbCrLf &
                "предназначенный для форматов и установить галочку в ячейке фильтра ""Только в слое""," & vbCrLf &
                "и указать название слоя с форматами, в этом случае время обработки будет минимальным."
            ' The English text keeps the Russian layout: a heading, a sentence on search cost, two
            ' lines on searching all blocks, two lines on the attribute filter, and three lines on
            ' the layer recommendation. Each group is separated from the next by a blank line.
            Case "en"
                MSGVnimaniePoiskBlockov = "Attention !!!" & vbCrLf & vbCrLf &
                "When activating this function, you must take into account the complexity of the search." & vbCrLf & vbCrLf &
                "The search is performed in all blocks." & vbCrLf &
                "This fact greatly increases the time of searching for formats." & vbCrLf & vbCrLf &
                "If the format blocks have attributes, be sure to check the box" & vbCrLf &
                "in the filter cell ""With attributes only"" this will reduce the search time" & vbCrLf & vbCrLf &
                "It is recommended to select all format blocks with a quick selection and move them to one layer," & vbCrLf &
                "intended for formats and check the box in the filter cell ""Only in layer""," & vbCrLf &
                "and specify the name of the layer with formats, in this case the processing time will be minimal."
            Case "zh-TW" '繁体
                MSGVnimaniePoiskBlockov = "注意 !!!" & vbCrLf & vbCrLf &
                "啟用此功能時，必須考慮搜尋的複雜性。" & vbCrLf & vbCrLf &
                "搜尋在所有圖塊中執行。" & vbCrLf &
                "這會大幅增加搜尋格式的時間。" & vbCrLf & vbCrLf &
                "如果格式圖塊具有屬性，請務必勾選" & vbCrLf &
                "過濾器儲存格中的 ""僅有屬性的"" 這將減少搜尋時間" & vbCrLf & vbCrLf &
                "建議使用快速選擇選取所有格式圖塊，並將它們移動到一個圖層，" & vbCrLf &
                "用於格式並勾選過濾器儲存格中的 ""僅在圖層中""," & vbCrLf &
                "並指定具有格式的圖層名稱，在這種情況下處理時間將是最小的。"
            Case "cs"
                MSGVnimaniePoiskBlockov = "Pozor !!!" & vbCrLf & vbCrLf &
                "Při aktivaci této funkce musíte vzít v úvahu složitost vyhledávání." & vbCrLf & vbCrLf &
                "Vyhledávání se provádí ve všech blocích." & vbCrLf &
                "Tato skutečnost výrazně zvyšuje dobu vyhledávání formátů." & vbCrLf & vbCrLf &
                "Pokud mají bloky formátů atributy, nezapomeňte zaškrtnout políčko" & vbCrLf &
                "v buňce filtru ""Pouze s atributy"" to zkrátí dobu vyhledávání" & vbCrLf & vbCrLf &
                "Doporučuje se vybrat všechny bloky formátů rychlým výběrem a přesunout je na jednu vrstvu," & vbCrLf &
                "určenou pro formáty a zaškrtnout políčko v buňce filtru ""Pouze ve vrstvě""," & vbCrLf &
                "a zadat název vrstvy s formáty, v tomto případě bude doba zpracování minimální."
            Case "de"
                MSGVnimaniePoiskBlockov = "Achtung !!!" & vbCrLf & vbCrLf &
                "Bei der Aktivierung dieser Funktion müssen Sie die Komplexität der Suche berücksichtigen." & vbCrLf & vbCrLf &
                "Die Suche wird in allen Blöcken durchgeführt." & vbCrLf &
                "Diese Tatsache erhöht die Zeit für die Suche nach Formaten erheblich." & vbCrLf & vbCrLf &
                "Wenn die Formatblöcke Attribute haben, aktivieren Sie unbedingt das Kontrollkästchen" & vbCrLf &
                "in der Filterzelle ""Nur mit Attributen"" dies verkürzt die Suchzeit" & vbCrLf & vbCrLf &
                "Es wird empfohlen, alle Formatblöcke mit einer Schnellauswahl auszuwählen und auf eine Ebene zu verschieben," & vbCrLf &
                "die für Formate vorgesehen ist, und das Kontrollkästchen in der Filterzelle ""Nur in Ebene"" zu aktivieren," & vbCrLf &
                "und den Namen der Ebene mit Formaten anzugeben, in diesem Fall wird die Verarbeitungszeit minimal sein."
            Case "fr"
                MSGVnimaniePoiskBlockov = "Attention !!!" & vbCrLf & vbCrLf &
                "Lors de l'activation de cette fonction, vous devez tenir compte de la complexité de la recherche." & vbCrLf & vbCrLf &
                "La recherche est effectuée dans tous les blocs." & vbCrLf &
                "Ce fait augmente considérablement le temps de recherche des formats." & vbCrLf & vbCrLf &
                "Si les blocs de format ont des attributs, assurez-vous de cocher la case" & vbCrLf &
                "dans la cellule de filtre ""Avec attributs uniquement"" cela réduira le temps de recherche" & vbCrLf & vbCrLf &
                "Il est recommandé de sélectionner tous les blocs de format par sélection rapide et de les déplacer vers un seul calque," & vbCrLf &
                "destiné aux formats et de cocher la case dans la cellule de filtre ""Uniquement dans le calque""," & vbCrLf &
                "et de spécifier le nom du calque avec les formats, dans ce cas le temps de traitement sera minimal."
            Case "it"
                MSGVnimaniePoiskBlockov = "Attenzione !!!" & vbCrLf & vbCrLf &
                "Quando si attiva questa funzione, è necessario tenere conto della complessità della ricerca." & vbCrLf & vbCrLf &
                "La ricerca viene eseguita in tutti i blocchi." & vbCrLf &
                "Questo fatto aumenta notevolmente il tempo di ricerca dei formati." & vbCrLf & vbCrLf &
                "Se i blocchi di formato hanno attributi, assicurati di selezionare la casella" & vbCrLf &
                "nella cella del filtro ""Solo con attributi"" questo ridurrà il tempo di ricerca" & vbCrLf & vbCrLf &
                "Si consiglia di selezionare tutti i blocchi di formato con una selezione rapida e spostarli su un unico livello," & vbCrLf &
                "destinato ai formati e selezionare la casella nella cella del filtro ""Solo nel layer""," & vbCrLf &
                "e specificare il nome del layer con i formati, in questo caso il tempo di elaborazione sarà minimo."
            ' The Hindi text puts the quoted attribute-filter label on the first line of that
            ' paragraph and the time-saving clause on the next. Its line breaks therefore differ
            ' from most other languages, although the number of paragraphs is the same.
            Case "hi"
                MSGVnimaniePoiskBlockov = "सावधानी !!!" & vbCrLf & vbCrLf &
                "इस फ़ंक्शन को सक्रिय करते समय, आपको खोज की जटिलता को ध्यान में रखना होगा।" & vbCrLf & vbCrLf &
                "खोज सभी ब्लॉकों में की जाती है।" & vbCrLf &
                "यह तथ्य प्रारूपों की खोज के समय को काफी बढ़ा देता है।" & vbCrLf & vbCrLf &
                "यदि प्रारूप ब्लॉकों में विशेषताएँ हैं, तो फ़िल्टर सेल में ""केवल विशेषताओं वाले"" बॉक्स को चेक करना सुनिश्चित करें" & vbCrLf &
                "इससे खोज का समय कम हो जाएगा" & vbCrLf & vbCrLf &
                "सभी प्रारूप ब्लॉकों को त्वरित चयन के साथ चुनने और उन्हें एक लेयर पर ले जाने की सलाह दी जाती है," & vbCrLf &
                "जो प्रारूपों के लिए है और फ़िल्टर सेल में ""केवल लेयर में"" बॉक्स को चेक करें," & vbCrLf &
                "और प्रारूपों वाली लेयर का नाम निर्दिष्ट करें, इस स्थिति में प्रसंस्करण समय न्यूनतम होगा।"
            Case "pl"
                MSGVnimaniePoiskBlockov = "Uwaga !!!" & vbCrLf & vbCrLf &
                "Podczas aktywacji tej funkcji należy wziąć pod uwagę złożoność wyszukiwania." & vbCrLf & vbCrLf &
                "Wyszukiwanie jest wykonywane we wszystkich blokach." & vbCrLf &
                "Fakt ten znacznie wydłuża czas wyszukiwania formatów." & vbCrLf & vbCrLf &
                "Jeśli bloki formatów mają atrybuty, pamiętaj o zaznaczeniu pola" & vbCrLf &
                "w komórce filtra ""Tylko z atrybutami"" skróci to czas wyszukiwania" & vbCrLf & vbCrLf &
                "Zaleca się wybranie wszystkich bloków formatów za pomocą szybkiego wyboru i przeniesienie ich na jedną warstwę," & vbCrLf &
                "przeznaczoną dla formatów i zaznaczenie pola w komórce filtra ""Tylko w warstwie""," & vbCrLf &
                "i podanie nazwy warstwy z formatami, w tym przypadku czas przetwarzania będzie minimalny."
            Case "sr"
                MSGVnimaniePoiskBlockov = "Pažnja !!!" & vbCrLf & vbCrLf &
                "Prilikom aktiviranja ove funkcije morate uzeti u obzir složenost pretrage." & vbCrLf & vbCrLf &
                "Pretraga se vrši u svim blokovima." & vbCrLf &
                "Ova činjenica višestruko povećava vreme pretrage formata." & vbCrLf & vbCrLf &
                "Ako blokovi formata imaju atribute, obavezno označite polje" & vbCrLf &
                "u ćeliji filtera ""Samo sa atributima"" ovo će skratiti vreme pretrage" & vbCrLf & vbCrLf &
                "Preporučuje se da odaberete sve blokove formata brzim odabirom i prenesete ih na jedan sloj," & vbCrLf &
                "namenjen za formate i označite polje u ćeliji filtera ""Samo u sloju""," & vbCrLf &
                "i navedete naziv sloja sa formatima, u ovom slučaju vreme obrade će biti minimalno."
            Case "es"
                MSGVnimaniePoiskBlockov = "¡Atención !!!" & vbCrLf & vbCrLf &
                "Al activar esta función, debe tener en cuenta la complejidad de la búsqueda." & vbCrLf & vbCrLf &
                "La búsqueda se realiza en todos los bloques." & vbCrLf &
                "Este hecho aumenta considerablemente el tiempo de búsqueda de formatos." & vbCrLf & vbCrLf &
                "Si los bloques de formato tienen atributos, asegúrese de marcar la casilla" & vbCrLf &
                "en la celda de filtro ""Solo con atributos"" esto reducirá el tiempo de búsqueda" & vbCrLf & vbCrLf &
                "Se recomienda seleccionar todos los bloques de formato con una selección rápida y moverlos a una sola capa," & vbCrLf &
                "destinada a formatos y marcar la casilla en la celda de filtro ""Solo en capa""," & vbCrLf &
                "y especificar el nombre de la capa con formatos, en este caso el tiempo de procesamiento será mínimo."
            ' Turkish splits the attribute paragraph the same way as Hindi: the quoted filter
            ' label sits on the first line and the clause about shorter search time sits on the
            ' second.
            Case "tr"
                MSGVnimaniePoiskBlockov = "Dikkat !!!" & vbCrLf & vbCrLf &
                "Bu işlevi etkinleştirirken, aramanın karmaşıklığını dikkate almalısınız." & vbCrLf & vbCrLf &
                "Arama tüm bloklarda yapılır." & vbCrLf &
                "Bu durum, formatları arama süresini önemli ölçüde artırır." & vbCrLf & vbCrLf &
                "Format bloklarında öznitelikler varsa, filtre hücresindeki ""Yalnızca öznitelikli"" kutucuğunu işaretlediğinizden emin olun" & vbCrLf &
                "bu arama süresini kısaltacaktır" & vbCrLf & vbCrLf &
                "Tüm format bloklarını hızlı seçimle seçmeniz ve bunları tek bir katmana taşımanız önerilir," & vbCrLf &
                "formatlar için ayrılmış olan ve filtre hücresindeki ""Yalnızca katmanda"" kutucuğunu işaretleyin," & vbCrLf &
                "ve formatları içeren katmanın adını belirtin, bu durumda işlem süresi minimum olacaktır."
            Case "vi"
                MSGVnimaniePoiskBlockov = "Chú ý !!!" & vbCrLf & vbCrLf &
                "Khi kích hoạt chức năng này, bạn phải tính đến độ phức tạp của việc tìm kiếm." & vbCrLf & vbCrLf &
                "Tìm kiếm được thực hiện trong tất cả các khối." & vbCrLf &
                "Điều này làm tăng đáng kể thời gian tìm kiếm định dạng." & vbCrLf & vbCrLf &
                "Nếu các khối định dạng có thuộc tính, hãy đảm bảo đánh dấu vào ô" & vbCrLf &
                "trong ô bộ lọc ""Chỉ có thuộc tính"" điều này sẽ giảm thời gian tìm kiếm" & vbCrLf & vbCrLf &
                "Nên chọn tất cả các khối định dạng bằng lựa chọn nhanh và di chuyển chúng đến một lớp duy nhất," & vbCrLf &
                "dành cho định dạng và đánh dấu vào ô bộ lọc ""Chỉ trong lớp""," & vbCrLf &
                "và chỉ định tên lớp có định dạng, trong trường hợp này thời gian xử lý sẽ tối thiểu."
        End Select
    End Sub

    ''' <summary>
    ''' Sets the notice shown for the stamp data search option. It warns that the search works only
    ''' with the full installation of the add-in named in the text, not with its reduced variant,
    ''' and that users without the add-in should leave the option unticked. This message has four
    ''' short paragraphs, each separated by a doubled vbCrLf.
    ''' </summary>
    Public Sub GetMSGVnimaniePoiskSPDSGraphicsCS()
        ' The same selection rule applies as in the other two Subs. The match uses ActivLang's
        ' value at the moment of the call, so a later change to ActivLang has no effect until this
        ' Sub runs again.
        Select Case ActivLang
            Case "ru"
                ' The product name is left untranslated in every language. Here in Russian,
                ' though, the abbreviation before it is written in Cyrillic, while the other
                ' branches use Latin letters. A text search across translations for the Latin form
                ' will therefore miss this branch.
                MSGVnimaniePoiskSPDSGraphicsCS = "Внимание !!!" & vbCrLf & vbCrLf &
                "Поиск данных в штампе происходит только если установлен полный СПДС GraphiCS." & vbCrLf & vbCrLf &
                "СПДС Enabler не обрабатывает штамп !" & vbCrLf & vbCrLf &
                "Если вы не используете СПДС GraphiCS не надо отмечать !"
            Case "en"
                MSGVnimaniePoiskSPDSGraphicsCS = "Attention !!!" & vbCrLf & vbCrLf &
                "Search for data in the stamp only occurs if the full SPDS GraphiCS is installed." & vbCrLf & vbCrLf &
                "SPDS Enabler does not process the stamp !" & vbCrLf & vbCrLf &
                "If you do not use SPDS GraphiCS, do not check it !"
            Case "zh-TW" '繁体
                MSGVnimaniePoiskSPDSGraphicsCS = "注意 !!!" & vbCrLf & vbCrLf &
                "僅當安裝了完整的 SPDS GraphiCS 時，才會在圖章中搜尋資料。" & vbCrLf & vbCrLf &
                "SPDS Enabler 不會處理圖章 !" & vbCrLf & vbCrLf &
                "如果您不使用 SPDS GraphiCS，請不要勾選它 !"
            Case "cs"
                MSGVnimaniePoiskSPDSGraphicsCS = "Pozor !!!" & vbCrLf & vbCrLf &
                "Vyhledávání dat v razítku probíhá pouze v případě, že je nainstalován plný SPDS GraphiCS." & vbCrLf & vbCrLf &
                "SPDS Enabler nezpracovává razítko !" & vbCrLf & vbCrLf &
                "Pokud nepoužíváte SPDS GraphiCS, neoznačujte to !"
            Case "de"
                MSGVnimaniePoiskSPDSGraphicsCS = "Achtung !!!" & vbCrLf & vbCrLf &
                "Die Suche nach Daten im Stempel erfolgt nur, wenn die vollständige SPDS GraphiCS installiert ist." & vbCrLf & vbCrLf &
                "SPDS Enabler verarbeitet den Stempel nicht !" & vbCrLf & vbCrLf &
                "Wenn Sie SPDS GraphiCS nicht verwenden, markieren Sie es nicht !"
            Case "fr"
                MSGVnimaniePoiskSPDSGraphicsCS = "Attention !!!" & vbCrLf & vbCrLf &
                "La recherche de données dans le tampon n'a lieu que si SPDS GraphiCS complet est installé." & vbCrLf & vbCrLf &
                "SPDS Enabler ne traite pas le tampon !" & vbCrLf & vbCrLf &
                "Si vous n'utilisez pas SPDS GraphiCS, ne le cochez pas !"
            Case "it"
                MSGVnimaniePoiskSPDSGraphicsCS = "Attenzione !!!" & vbCrLf & vbCrLf &
                "La ricerca di dati nel timbro avviene solo se è installato il SPDS GraphiCS completo." & vbCrLf & vbCrLf &
                "SPDS Enabler non elabora il timbro !" & vbCrLf & vbCrLf &
                "Se non utilizzi SPDS GraphiCS, non selezionarlo !"
            Case "hi"
                MSGVnimaniePoiskSPDSGraphicsCS = "सावधानी !!!" & vbCrLf & vbCrLf &
                "स्टैंप में डेटा की खोज तभी होती है जब पूर्ण SPDS GraphiCS स्थापित हो।" & vbCrLf & vbCrLf &
                "SPDS Enabler स्टैंप को संसाधित नहीं करता है !" & vbCrLf & vbCrLf &
                "यदि आप SPDS GraphiCS का उपयोग नहीं करते हैं, तो इसे चेक न करें !"
            Case "pl"
                MSGVnimaniePoiskSPDSGraphicsCS = "Uwaga !!!" & vbCrLf & vbCrLf &
                "Wyszukiwanie danych w pieczątce odbywa się tylko wtedy, gdy zainstalowany jest pełny SPDS GraphiCS." & vbCrLf & vbCrLf &
                "SPDS Enabler nie przetwarza pieczątki !" & vbCrLf & vbCrLf &
                "Jeśli nie używasz SPDS GraphiCS, nie zaznaczaj go !"
            Case "sr"
                MSGVnimaniePoiskSPDSGraphicsCS = "Pažnja !!!" & vbCrLf & vbCrLf &
                "Pretraga podataka u pečatu se vrši samo ako je instaliran puni SPDS GraphiCS." & vbCrLf & vbCrLf &
                "SPDS Enabler ne obrađuje pečat !" & vbCrLf & vbCrLf &
                "Ako ne koristite SPDS GraphiCS, nemojte ga označavati !"
            Case "es"
                MSGVnimaniePoiskSPDSGraphicsCS = "¡Atención !!!" & vbCrLf & vbCrLf &
                "La búsqueda de datos en el sello solo ocurre si está instalado el SPDS GraphiCS completo." & vbCrLf & vbCrLf &
                "SPDS Enabler no procesa el sello !" & vbCrLf & vbCrLf &
                "Si no utiliza SPDS GraphiCS, no lo marque !"
            Case "tr"
                MSGVnimaniePoiskSPDSGraphicsCS = "Dikkat !!!" & vbCrLf & vbCrLf &
                "Damgada veri araması yalnızca tam SPDS GraphiCS yüklüyse gerçekleşir." & vbCrLf & vbCrLf &
                "SPDS Enabler damgayı işlemez !" & vbCrLf & vbCrLf &
                "SPDS GraphiCS kullanmıyorsanız, işaretlemeyin !"
            Case "vi"
                ' This is the last Case. When ActivLang is none of the thirteen codes, execution
                ' passes End Select without any assignment. MSGVnimaniePoiskSPDSGraphicsCS then
                ' keeps whatever an earlier call or initialisation left in it.
                MSGVnimaniePoiskSPDSGraphicsCS = "Chú ý !!!" & vbCrLf & vbCrLf &
                "Tìm kiếm dữ liệu trong tem chỉ xảy ra nếu SPDS GraphiCS đầy đủ được cài đặt." & vbCrLf & vbCrLf &
                "SPDS Enabler không xử lý tem !" & vbCrLf & vbCrLf &
                "Nếu bạn không sử dụng SPDS GraphiCS, đừng đánh dấu nó !"
        End Select
    End Sub

End Module
