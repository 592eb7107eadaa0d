' Fills module-level message fields with user-facing text about print templates, printer settings,
' printer contact and format arrays, in the language chosen by ActivLang. Each Get method is a
' Select Case on ActivLang that gives one field a literal for thirteen language codes and does
' nothing for any other value. The methods share no state beyond ActivLang and their own target
' field, and none calls another, so they can run in any order. A field only matches the current
' ActivLang after its method has run since ActivLang last changed. The Partial keyword lets other
' files add further members to the same module.
Partial Public Module MessageLang
    ''' <summary>
    ''' Sets MSGTemplateError to a three-line text: an error title, a sentence about what the user
    ''' accepted in the Settings window, and a "Template - " label. The label ends in a dash and a
    ''' trailing space, so any text concatenated onto the string appears directly after it.
    ''' </summary>
    Public Sub GetMSGTemplateError()
        ' ActivLang is compared against exact literals. With VB's default Option Compare Binary
        ' the match is case-sensitive, so "EN" or "zh-tw" matches no branch. There is no Case
        ' Else, so an unlisted code leaves MSGTemplateError holding whatever value it had before
        ' the call.
        Select Case ActivLang
            Case "ru"
                ' Each language's text is joined with & and vbCrLf, which puts a carriage-return
                ' line-feed break between the three parts. The doubled quotes inside a literal
                ' produce one quote character around the window name. The " _" continuation joins
                ' the physical lines into a single assignment.
                MSGTemplateError = "Ошибка !" & vbCrLf & _
                                    "В окне ""Настройка"" программы Реверс принято пользователем :" & vbCrLf & _
                                    "Шаблон - "
            Case "en"
                MSGTemplateError = "Error !" & vbCrLf & _
                                    "In the ""Settings"" window of the Revers program, the user has accepted :" & vbCrLf & _
                                    "Template - "
            ' This key is "zh-TW" with an upper-case region part, unlike the other lower-case
            ' codes, so ActivLang must hold exactly that spelling to select the Traditional
            ' Chinese text.
            Case "zh-TW"
                MSGTemplateError = "錯誤 !" & vbCrLf & _
                                    "在 Revers 程式的 ""設定"" 視窗中，使用者已接受 :" & vbCrLf & _
                                    "範本 - "
            Case "cs"
                MSGTemplateError = "Chyba !" & vbCrLf & _
                                    "V okně ""Nastavení"" programu Revers uživatel přijal :" & vbCrLf & _
                                    "Šablona - "
            Case "de"
                MSGTemplateError = "Fehler !" & vbCrLf & _
                                    "Im Fenster ""Einstellungen"" des Revers-Programms hat der Benutzer akzeptiert :" & vbCrLf & _
                                    "Vorlage - "
            Case "fr"
                MSGTemplateError = "Erreur !" & vbCrLf & _
                                    "Dans la fenêtre ""Paramètres"" du programme Revers, l'utilisateur a accepté :" & vbCrLf & _
                                    "Modèle - "
            Case "it"
                MSGTemplateError = "Errore !" & vbCrLf & _
                                    "Nella finestra ""Impostazioni"" del programma Revers, l'utente ha accettato :" & vbCrLf & _
                                    "Modello - "
            Case "hi"
                MSGTemplateError = "त्रुटि !" & vbCrLf & _
                                    "Revers प्रोग्राम की ""सेटिंग्स"" विंडो में, उपयोगकर्ता ने स्वीकार किया है :" & vbCrLf & _
                                    "टेम्पलेट - "
            Case "pl"
                MSGTemplateError = "Błąd !" & vbCrLf & _
                                    "W oknie ""Ustawienia"" programu Revers użytkownik zaakceptował :" & vbCrLf & _
                                    "Szablon - "
            Case "sr"
                MSGTemplateError = "Greška !" & vbCrLf & _
                                    "U prozoru ""Podešavanja"" programa Revers, korisnik je prihvatio :" & vbCrLf & _
                                    "Šablon - "
            Case "es"
                MSGTemplateError = "Error !" & vbCrLf & _
                                    "En la ventana ""Configuración"" del programa Revers, el usuario ha aceptado :" & vbCrLf & _
                                    "Plantilla - "
            Case "tr"
                MSGTemplateError = "Hata !" & vbCrLf & _
                                    "Revers programının ""Ayarlar"" penceresinde, kullanıcı kabul etti :" & vbCrLf & _
                                    "Şablon - "
            Case "vi"
                MSGTemplateError = "Lỗi !" & vbCrLf & _
                                    "Trong cửa sổ ""Cài đặt"" của chương trình Revers, người dùng đã chấp nhận :" & vbCrLf & _
                                    "Mẫu - "
        End Select
    End Sub
    ''' <summary>
    ''' Sets MSGPrinterNotFormat to three sentences separated by vbCrLf. They say the format has no
    ''' printer or paper size, or that these settings are absent in CAD, then offer two remedies and
    ''' the option of running Update Printers. Unlike the template and printer-contact texts, this
    ''' one ends in punctuation rather than a trailing separator.
    ''' </summary>
    Public Sub GetMSGPrinterNotFormat()
        ' Same dispatch as in GetMSGTemplateError: an exact match on thirteen codes and no default
        ' branch, so any other value leaves the previous text in place.
        Select Case ActivLang
            Case "ru"
                ' The button and window names use doubled quotes. In each language the Settings
                ' window name matches the wording in MSGTemplateError, so both messages name the
                ' same window.
                MSGPrinterNotFormat = "Для формата НЕ указан принтер или лист бумаги, или данные настройки не существуют в CAD." & vbCrLf & _
                                      "Необходимо в CAD создать данные настройки или выбрать другой шаблон." & vbCrLf & _
                                      "Или запустить ""Обновить принтеры"" из окна ""Настройка""."
            Case "en"
                MSGPrinterNotFormat = "For the format, the printer or paper size is NOT specified, or these settings do not exist in CAD." & vbCrLf & _
                                      "You need to create these settings in CAD or select a different template." & vbCrLf & _
                                      "Or run ""Update Printers"" from the ""Settings"" window."
            Case "zh-TW"
                MSGPrinterNotFormat = "對於該格式，未指定印表機或紙張尺寸，或者這些設定在 CAD 中不存在。" & vbCrLf & _
                                      "您需要在 CAD 中建立這些設定或選擇不同的範本。" & vbCrLf & _
                                      "或從 ""設定"" 視窗執行 ""更新印表機""。"
            Case "cs"
                MSGPrinterNotFormat = "Pro formát NENÍ zadána tiskárna nebo velikost papíru, nebo tato nastavení neexistují v CAD." & vbCrLf & _
                                      "Musíte vytvořit tato nastavení v CAD nebo vybrat jinou šablonu." & vbCrLf & _
                                      "Nebo spustit ""Aktualizovat tiskárny"" z okna ""Nastavení""."
            Case "de"
                MSGPrinterNotFormat = "Für das Format ist der Drucker oder das Papierformat NICHT angegeben, oder diese Einstellungen sind in CAD nicht vorhanden." & vbCrLf & _
                                      "Sie müssen diese Einstellungen in CAD erstellen oder eine andere Vorlage auswählen." & vbCrLf & _
                                      "Oder führen Sie ""Drucker aktualisieren"" aus dem Fenster ""Einstellungen"" aus."
            Case "fr"
                MSGPrinterNotFormat = "Pour le format, l'imprimante ou le format de papier N'EST PAS spécifié, ou ces paramètres n'existent pas dans CAD." & vbCrLf & _
                                      "Vous devez créer ces paramètres dans CAD ou sélectionner un autre modèle." & vbCrLf & _
                                      "Ou exécutez ""Mettre à jour les imprimantes"" depuis la fenêtre ""Paramètres""."
            Case "it"
                MSGPrinterNotFormat = "Per il formato, la stampante o il formato della carta NON è specificato, oppure queste impostazioni non esistono in CAD." & vbCrLf & _
                                      "È necessario creare queste impostazioni in CAD o selezionare un modello diverso." & vbCrLf & _
                                      "Oppure esegui ""Aggiorna stampanti"" dalla finestra ""Impostazioni""."
            Case "hi"
                MSGPrinterNotFormat = "प्रारूप के लिए, प्रिंटर या पेपर आकार निर्दिष्ट नहीं है, या ये सेटिंग्स CAD में मौजूद नहीं हैं।" & vbCrLf & _
                                      "आपको CAD में ये सेटिंग्स बनानी होंगी या एक अलग टेम्पलेट चुनना होगा।" & vbCrLf & _
                                      "या ""सेटिंग्स"" विंडो से ""प्रिंटर अपडेट करें"" चलाएँ।"
            Case "pl"
                MSGPrinterNotFormat = "Dla formatu NIE określono drukarki lub rozmiaru papieru, lub te ustawienia nie istnieją w CAD." & vbCrLf & _
                                      "Musisz utworzyć te ustawienia w CAD lub wybrać inny szablon." & vbCrLf & _
                                      "Lub uruchom ""Aktualizuj drukarki"" z okna ""Ustawienia""."
            Case "sr"
                MSGPrinterNotFormat = "Za format NIJE naveden štampač ili veličina papira, ili ova podešavanja ne postoje u CAD-u." & vbCrLf & _
                                      "Morate kreirati ova podešavanja u CAD-u ili izabrati drugi šablon." & vbCrLf & _
                                      "Ili pokrenite ""Ažuriraj štampače"" iz prozora ""Podešavanja""."
            Case "es"
                MSGPrinterNotFormat = "Para el formato, NO se especifica la impresora o el tamaño del papel, o esta configuración no existe en CAD." & vbCrLf & _
                                      "Debe crear esta configuración en CAD o seleccionar una plantilla diferente." & vbCrLf & _
                                      "O ejecute ""Actualizar impresoras"" desde la ventana ""Configuración""."
            Case "tr"
                MSGPrinterNotFormat = "Format için yazıcı veya kağıt boyutu BELİRTİLMEMİŞTİR veya bu ayarlar CAD'de mevcut değildir." & vbCrLf & _
                                      "Bu ayarları CAD'de oluşturmanız veya farklı bir şablon seçmeniz gerekir." & vbCrLf & _
                                      "Veya ""Ayarlar"" penceresinden ""Yazıcıları Güncelle"" seçeneğini çalıştırın."
            Case "vi"
                MSGPrinterNotFormat = "Đối với định dạng, máy in hoặc kích thước giấy KHÔNG được chỉ định hoặc các cài đặt này không tồn tại trong CAD." & vbCrLf & _
                                      "Bạn cần tạo các cài đặt này trong CAD hoặc chọn một mẫu khác." & vbCrLf & _
                                      "Hoặc chạy ""Cập nhật máy in"" từ cửa sổ ""Cài đặt""."
        End Select
    End Sub
    ''' <summary>
    ''' Sets MSGOkSozdatSpisok to a one-line text reporting that the list of used printers was
    ''' created and that work can continue. It is the only message in this file that reports success
    ''' rather than a problem.
    ''' </summary>
    Public Sub GetMSGOkSozdatSpisok()
        Select Case ActivLang
            Case "ru"
                ' One-line literals need no vbCrLf or continuation. An unrecognised ActivLang
                ' again leaves the field unchanged.
                MSGOkSozdatSpisok = "Успешное создание списка используемых принтеров. Можете продолжить работу с программой."
            Case "en"
                MSGOkSozdatSpisok = "Successfully created the list of used printers. You can continue working with the program."
            Case "zh-TW"
                MSGOkSozdatSpisok = "成功建立使用的印表機清單。您可以繼續使用程式。"
            Case "cs"
                MSGOkSozdatSpisok = "Úspěšné vytvoření seznamu používaných tiskáren. Můžete pokračovat v práci s programem."
            Case "de"
                MSGOkSozdatSpisok = "Die Liste der verwendeten Drucker wurde erfolgreich erstellt. Sie können mit dem Programm fortfahren."
            Case "fr"
                MSGOkSozdatSpisok = "Création réussie de la liste des imprimantes utilisées. Vous pouvez continuer à travailler avec le programme."
            Case "it"
                MSGOkSozdatSpisok = "Creazione riuscita dell'elenco delle stampanti utilizzate. Puoi continuare a lavorare con il programma."
            Case "hi"
                MSGOkSozdatSpisok = "उपयोग किए गए प्रिंटरों की सूची सफलतापूर्वक बनाई गई। आप प्रोग्राम के साथ काम करना जारी रख सकते हैं।"
            Case "pl"
                MSGOkSozdatSpisok = "Pomyślnie utworzono listę używanych drukarek. Możesz kontynuować pracę z programem."
            Case "sr"
                MSGOkSozdatSpisok = "Uspešno kreiranje liste korišćenih štampača. Možete nastaviti sa radom sa programom."
            Case "es"
                MSGOkSozdatSpisok = "Creación exitosa de la lista de impresoras utilizadas. Puede continuar trabajando con el programa."
            Case "tr"
                MSGOkSozdatSpisok = "Kullanılan yazıcıların listesi başarıyla oluşturuldu. Programla çalışmaya devam edebilirsiniz."
            Case "vi"
                MSGOkSozdatSpisok = "Tạo danh sách máy in đã sử dụng thành công. Bạn có thể tiếp tục làm việc với chương trình."
        End Select
    End Sub
    ''' <summary>
    ''' Sets MSGNotSviazPrinter to a one-line failure prefix about contacting a printer. Every
    ''' variant ends in " - " with a trailing space, so a printer name concatenated onto it follows
    ''' the dash after one space. The text by itself names no printer.
    ''' </summary>
    Public Sub GetMSGNotSviazPrinter()
        Select Case ActivLang
            Case "ru"
                ' For example, the "en" branch gives "Failed attempt to contact printer - ".
                ' Appending "Printer1" yields "Failed attempt to contact printer - Printer1", with
                ' the separator already supplied by the literal.
                MSGNotSviazPrinter = "Неудачная попытка связаться с принтером - "
            Case "en"
                MSGNotSviazPrinter = "Failed attempt to contact printer - "
            Case "zh-TW"
                MSGNotSviazPrinter = "嘗試連線印表機失敗 - "
            Case "cs"
                MSGNotSviazPrinter = "Neúspěšný pokus o kontakt s tiskárnou - "
            Case "de"
                MSGNotSviazPrinter = "Erfolgloser Versuch, Drucker zu kontaktieren - "
            Case "fr"
                MSGNotSviazPrinter = "Tentative infructueuse de contacter l'imprimante - "
            Case "it"
                MSGNotSviazPrinter = "Tentativo fallito di contattare la stampante - "
            Case "hi"
                MSGNotSviazPrinter = "प्रिंटर से संपर्क करने का असफल प्रयास - "
            Case "pl"
                MSGNotSviazPrinter = "Nieudana próba kontaktu z drukarką - "
            Case "sr"
                MSGNotSviazPrinter = "Neuspešan pokušaj kontakta sa štampačem - "
            Case "es"
                MSGNotSviazPrinter = "Intento fallido de contactar con la impresora - "
            Case "tr"
                MSGNotSviazPrinter = "Yazıcıyla iletişim kurma girişimi başarısız - "
            Case "vi"
                MSGNotSviazPrinter = "Nỗ lực liên hệ với máy in không thành công - "
        End Select
    End Sub
    ''' <summary>
    ''' Sets MSGProveritPrinter to a one-line instruction to check the printer's installation and
    ''' run the update again. Its text says "this printer" without naming one, so it carries no
    ''' printer name of its own.
    ''' </summary>
    Public Sub GetMSGProveritPrinter()
        Select Case ActivLang
            Case "ru"
                ' Every language keeps a space before the closing "!", in the same style as the
                ' "Error !" title in MSGTemplateError.
                MSGProveritPrinter = "Проверьте корректность установки данного принтера и запустите обновление повторно !"
            Case "en"
                MSGProveritPrinter = "Check the correctness of the installation of this printer and run the update again !"
            Case "zh-TW"
                MSGProveritPrinter = "檢查此印表機的安裝是否正確，然後再次執行更新 !"
            Case "cs"
                MSGProveritPrinter = "Zkontrolujte správnost instalace této tiskárny a spusťte aktualizaci znovu !"
            Case "de"
                MSGProveritPrinter = "Überprüfen Sie die Korrektheit der Installation dieses Druckers und führen Sie das Update erneut durch !"
            Case "fr"
                MSGProveritPrinter = "Vérifiez la correction de l'installation de cette imprimante et exécutez à nouveau la mise à jour !"
            Case "it"
                MSGProveritPrinter = "Verifica la correttezza dell'installazione di questa stampante ed esegui di nuovo l'aggiornamento !"
            Case "hi"
                MSGProveritPrinter = "इस प्रिंटर की स्थापना की शुद्धता की जाँच करें और अपडेट फिर से चलाएँ !"
            Case "pl"
                MSGProveritPrinter = "Sprawdź poprawność instalacji tej drukarki i uruchom aktualizację ponownie !"
            Case "sr"
                MSGProveritPrinter = "Proverite ispravnost instalacije ovog štampača i ponovo pokrenite ažuriranje !"
            Case "es"
                MSGProveritPrinter = "Verifique la corrección de la instalación de esta impresora y ejecute la actualización nuevamente !"
            Case "tr"
                MSGProveritPrinter = "Bu yazıcının kurulumunun doğruluğunu kontrol edin ve güncellemeyi yeniden çalıştırın !"
            Case "vi"
                MSGProveritPrinter = "Kiểm tra tính đúng đắn của cài đặt máy in này và chạy lại cập nhật !"
        End Select
    End Sub
    ''' <summary>
    ''' Sets MSGErrorMassivFormat to a two-line text: a numbered format-array error, number 1 in
    ''' every language, and advice to clear the "Scale by SPDS" checkbox when SPDS is not used.
    ''' </summary>
    Public Sub GetMSGErrorMassivFormat()
        Select Case ActivLang
            Case "ru"
                ' The number marker differs by language ("№1", "#1", "č. 1", "Nr. 1", "n°1" and
                ' others), but every branch gives the number 1. Adding a numbered error therefore
                ' means updating all thirteen branches to keep the numbers equal.
                MSGErrorMassivFormat = "Ошибка массива форматов №1!" & vbCrLf & _
                                       "Если вы не используете СПДС, то уберите галочку ""Масштаб по СПДС"""
            Case "en"
                MSGErrorMassivFormat = "Format array error #1!" & vbCrLf & _
                                       "If you do not use SPDS, uncheck the ""Scale by SPDS"" checkbox"
            Case "zh-TW"
                ' The acronym is written in Latin letters as SPDS in every branch except ru, which
                ' uses the Cyrillic form. The checkbox name is wrapped in doubled quotes, as in
                ' the other messages.
                MSGErrorMassivFormat = "格式陣列錯誤 #1!" & vbCrLf & _
                                       "如果您不使用 SPDS，請取消勾選 ""依 SPDS 比例"" 核取方塊"
            Case "cs"
                MSGErrorMassivFormat = "Chyba pole formátů č. 1!" & vbCrLf & _
                                       "Pokud nepoužíváte SPDS, zrušte zaškrtnutí políčka ""Měřítko podle SPDS"""
            Case "de"
                MSGErrorMassivFormat = "Format-Array-Fehler Nr. 1!" & vbCrLf & _
                                       "Wenn Sie SPDS nicht verwenden, deaktivieren Sie das Kontrollkästchen ""Maßstab nach SPDS"""
            Case "fr"
                MSGErrorMassivFormat = "Erreur de tableau de formats n°1!" & vbCrLf & _
                                       "Si vous n'utilisez pas SPDS, décochez la case ""Échelle par SPDS"""
            Case "it"
                MSGErrorMassivFormat = "Errore dell'array dei formati n. 1!" & vbCrLf & _
                                       "Se non utilizzi SPDS, deseleziona la casella ""Scala per SPDS"""
            Case "hi"
                MSGErrorMassivFormat = "प्रारूप सरणी त्रुटि #1!" & vbCrLf & _
                                       "यदि आप SPDS का उपयोग नहीं करते हैं, तो ""SPDS द्वारा स्केल"" चेकबॉक्स को अनचेक करें"
            Case "pl"
                MSGErrorMassivFormat = "Błąd tablicy formatów nr 1!" & vbCrLf & _
                                       "Jeśli nie używasz SPDS, odznacz pole ""Skala według SPDS"""
            Case "sr"
                MSGErrorMassivFormat = "Greška niza formata br. 1!" & vbCrLf & _
                                       "Ako ne koristite SPDS, poništite izbor polja ""Razmer po SPDS"""
            Case "es"
                MSGErrorMassivFormat = "Error de matriz de formatos n.º 1!" & vbCrLf & _
                                       "Si no utiliza SPDS, desmarque la casilla ""Escala por SPDS"""
            Case "tr"
                MSGErrorMassivFormat = "Format dizisi hatası #1!" & vbCrLf & _
                                       "SPDS kullanmıyorsanız, ""SPDS'ye göre ölçek"" onay kutusunun işaretini kaldırın"
            ' This vi branch is the last one. After it End Select ends the method with no default
            ' assignment, so the thirteen listed codes are the only values that change
            ' MSGErrorMassivFormat.
            Case "vi"
                MSGErrorMassivFormat = "Lỗi mảng định dạng #1!" & vbCrLf & _
                                       "Nếu bạn không sử dụng SPDS, hãy bỏ chọn hộp kiểm ""Tỷ lệ theo SPDS"""
        End Select
    End Sub
End Module
