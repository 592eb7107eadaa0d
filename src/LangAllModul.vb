' Holds the program's user-facing text as public String fields and fills them for the language
' named by ActivLang. SetLang is the entry point: it calls a private getter for each string, and
' each shown getter tests ActivLang against thirteen language codes and assigns the matching
' translation. The fields are plain values and are not recomputed when read, so SetLang has to run
' after ActivLang is set and before any Lang_ field is read, and again whenever ActivLang changes.
' Because this is a Public Module, the fields are shared program-wide and can be used without the
' module name.
Partial Public Module LangAllModul

    ''' <summary>
    ''' Declared apart from the main list and filled by the tail group of calls at the end of
    ''' SetLang, not by the run that follows declaration order. Like the other fields here, it
    ''' starts as Nothing, the default for a String field, until its getter finds a matching
    ''' ActivLang.
    ''' </summary>
    Public Lang_NotAcrobatPrint As String
    Public Lang_CadNotOpen As String


    ''' <summary>
    ''' The main list starts here. The getter calls in SetLang largely follow this declaration
    ''' order, so a new string is easiest to track with its field added here, its getter added below
    ''' and its call placed at the matching position in SetLang. A field whose getter is never
    ''' called stays Nothing unless something else assigns it.
    ''' </summary>
    Public Lang_Author As String
    Public Lang_Atribut As String
    Public Lang_BezLayer As String
    Public Lang_BuferPusto As String
    Public Lang_InputChislo As String
    Public Lang_InterNameProfil As String
    Public Lang_SelectNameTemplate As String
    Public Lang_Vkladka As String
    Public Lang_VkluchitViewports As String
    Public Lang_EstNewVersion As String
    Public Lang_UncraunPage As String
    Public Lang_Vpisat As String
    Public Lang_VpisatShrift As String
    Public Lang_VremiaPoisk As String
    Public Lang_PageAddFromFile As String
    Public Lang_VsegoOtpravlenoNaPrinter As String
    Public Lang_VsegoListov As String
    Public Lang_VsegoPages As String
    Public Lang_VsegoFormatov As String
    Public Lang_CountObjectProcess As String
    Public Lang_SelectDocument As String
    Public Lang_FolderSelect As String
    Public Lang_SelectBlock As String
    Public Lang_SelectBlockGetName As String
    Public Lang_SelectFirstObjectProcess As String
    Public Lang_SelectPoint2 As String
    Public Lang_SelectPoint1 As String
    Public Lang_VidelitRamkiCreate As String
    Public Lang_VidelitRamkiDelete As String
    Public Lang_VidelitFormati As String
    Public Lang_Visota As String
    ''' <summary>
    ''' Although declared in the main list, this field's getter is called in the tail group of
    ''' SetLang, not at this position in the main run.
    ''' </summary>
    Public Lang_NeUnicalName As String
    Public Lang_ProcessGruppirovka As String
    ''' <summary>
    ''' Filled by GetLang_Yes, the one getter in the main run whose name keeps the Lang_ prefix, so
    ''' searching for GetYes will not find it.
    ''' </summary>
    Public Lang_Yes As String
    Public Lang_NoDeleteProfil As String
    Public Lang_TemplateZapretDelete As String
    Public Lang_TwoSidebySide As String
    Public Lang_DlinaFileBolsheSaveDesktop As String
    Public Lang_DlinaFileBolsheSaveStop As String
    Public Lang_AddTablicaFormati As String
    Public Lang_DublicatNotFound As String
    Public Lang_CloseDocument As String
    Public Lang_CloseProgramm As String
    Public Lang_Loading As String
    Public Lang_LoadInteface As String
    Public Lang_Zalivka As String
    Public Lang_ReplaceZnachenieAtribut As String
    Public Lang_ZamenitProfil As String
    Public Lang_IgnorirovanoDublicati As String
    Public Lang_Izm As String
    Public Lang_Image As String
    Public Lang_ImportCompleted As String
    ''' <summary>
    ''' These seven fields are filled by consecutive calls in SetLang, in the same order as they are
    ''' declared here.
    ''' </summary>
    Public Lang_ImportNotBricsCAD As String
    Public Lang_ImportNotGstarCAD As String
    Public Lang_ImportNotIntelliCAD As String
    Public Lang_ImportNotNanoCAD As String
    Public Lang_ImportNotProgeCAD As String
    Public Lang_ImportNotAutoCAD16 As String
    Public Lang_ImportNotNanoCAD5 As String
    Public Lang_BlockName As String
    Public Lang_PDFFileName As String
    Public Lang_DrawingName As String
    Public Lang_InfoHeader As String
    Public Lang_IsklusitCopyFile As String
    Public Lang_IshodnieDannie As String
    Public Lang_Itogo As String
    Public Lang_KolVo As String
    Public Lang_KomplektCountNotOdin As String
    Public Lang_Kol_Vo As String
    Public Lang_ConvertTIFtoPDF As String
    Public Lang_List As String
    Public Lang_ListaOv As String
    Public Lang_Mashtab As String
    Public Lang_MashtabByVisotaOkna As String
    Public Lang_MashtabByZnachenie As String
    Public Lang_MashtabByRazmerStranici As String
    Public Lang_MashtabByShirinaOkna As String
    Public Lang_MashtabPoluchen As String
    Public Lang_MashtabPrint As String
    Public Lang_MashtabFormat As String
    Public Lang_MashtabUvelichit As String
    Public Lang_MashtabUmenshit As String
    Public Lang_Naimenovanie As String
    Public Lang_SetingsDefault As String
    Public Lang_SetingsSave As String
    Public Lang_NotValidPass As String
    Public Lang_NotSelectObject As String
    Public Lang_NotSelectFileImport As String
    Public Lang_NotSelectObjectFind As String
    Public Lang_NotZadanPrinter As String
    Public Lang_NotOpenAcrobatDoc As String
    Public Lang_NeRekomenduetcaOff As String
    Public Lang_NotSelectActiveFile As String
    Public Lang_NotSelectShablonLayout As String
    Public Lang_NotSelectPrintArea As String
    Public Lang_CADNotConnect As String
    Public Lang_Unknown As String
    Public Lang_ContinuousVertical As String
    Public Lang_ContinuousHorizontal As String
    Public Lang_ContinuousSpread As String
    Public Lang_No As String
    Public Lang_NotSelectPages As String
    Public Lang_NetDannih As String
    Public Lang_NoObjectsToProcess As String
    Public Lang_CadNotOpenDrawing As String
    Public Lang_NetParametr As String
    Public Lang_NotFileProcess As String
    Public Lang_NomerPagePredelDiapazon As String
    Public Lang_ObrazecPust As String
    Public Lang_Obiekt As String
    Public Lang_ObiektInsideBlock As String
    Public Lang_ObiektOpisanieBlock As String
    Public Lang_ObjectFormat As String
    Public Lang_Process As String
    Public Lang_ProcessCompleted As String
    Public Lang_ProcessCompletedOpenFile As String
    Public Lang_ProcessParamPage As String
    Public Lang_ProcessPrervan As String
    Public Lang_ProcessEndPage As String
    Public Lang_OnePage As String
    Public Lang_Orientacia As String
    Public Lang_ProcessStop As String
    Public Lang_StopAfterClose As String
    Public Lang_Open As String
    Public Lang_CADOpen As String
    Public Lang_OpenFolderVopros As String
    Public Lang_OpenFolderNewFile As String
    Public Lang_OpenSite As String
    Public Lang_OpenFile As String
    Public Lang_OpenFileVopros As String
    Public Lang_PrintOtpravleno As String
    Public Lang_OtpravlenoNaPrinter As String
    Public Lang_OtpravlenoNaPublish As String
    Public Lang_ErrorText As String
    Public Lang_ErrorData As String
    Public Lang_ErrorCreate As String
    Public Lang_ErrorClipboardEmpty As String
    Public Lang_ProfilNotFound As String
    Public Lang_NeNaidenPrinter As String
    Public Lang_NeNaidenFormat As String
    Public Lang_NenaidenSchrift As String
    Public Lang_NenaidenLibDPLR As String
    Public Lang_FolderLOGNotFound As String
    Public Lang_FolderNotFound As String
    Public Lang_Perevorot As String
    Public Lang_MovePagesUp As String
    Public Lang_MovePagesUpFull As String
    Public Lang_MovePagesDown As String
    Public Lang_MovePagesDownFull As String
    Public Lang_PrintComplete As String
    Public Lang_PrintNa As String
    Public Lang_PrintSelectFormatov As String
    Public Lang_Printing As String
    Public Lang_ByHeight As String
    ''' <summary>
    ''' In SetLang the getters for this field and the next one are called in the reverse of their
    ''' declaration order. This is one case where the call order only loosely tracks the list.
    ''' </summary>
    Public Lang_BudetISOCPER As String
    Public Lang_PoPerviiSroka As String
    Public Lang_FitToPage As String
    Public Lang_ByWidth As String
    Public Lang_RotatePagesLevo As String
    Public Lang_RotatePagesPravo As String
    Public Lang_RotatePage As String
    Public Lang_PodgotovkaNPL As String
    Public Lang_PodgotovkaMassiv As String
    Public Lang_Connect As String
    Public Lang_Pokazat As String
    Public Lang_PokazatRamku As String
    Public Lang_Pozition As String
    Public Lang_PozitionX As String
    Public Lang_PozitionY As String
    Public Lang_PoiskBlizkoSizeFormat As String
    Public Lang_PoiskInShtamp As String
    Public Lang_PoiskDublikatovInBlock As String
    Public Lang_PoiskDublikatov As String
    Public Lang_PoiskOtrezki As String
    Public Lang_PoiskOtrezkiPoiskDublikatov As String
    Public Lang_PoiskOtrezkiCreateMassiv As String
    Public Lang_PoiskOtrezkiCreatePolyline As String
    Public Lang_PoiskOtrezkiByShablon As String
    Public Lang_PoiskFormatov As String
    Public Lang_PoiskFormatovInBlock As String
    Public Lang_PoiskFormatovInBlockInBlock As String
    Public Lang_PoiskVSsilkachFormatov As String
    Public Lang_GetDataCAD As String
    Public Lang_GetParam As String
    Public Lang_GetParamColorTonerPage As String
    Public Lang_GetParamPage As String
    Public Lang_GetProfil As String
    Public Lang_GetInsertPoint As String
    Public Lang_PreviousPage As String
    Public Lang_Printer As String
    Public Lang_Prirashenie As String
    Public Lang_Prozrachnost As String
    Public Lang_Prochitano As String
    Public Lang_ProverkaNewVersion As String
    Public Lang_NoSaveStartProfil As String
    Public Lang_PublishComplete As String
    Public Lang_PathFile As String
    Public Lang_Razmer As String
    Public Lang_Razlichnie As String
    Public Lang_Rashet As String
    Public Lang_RaschetCompleted As String
    Public Lang_ProcessSkidka As String
    Public Lang_ProcessStoimost As String
    Public Lang_RealSize As String
    Public Lang_Revizia As String
    Public Lang_NextPage As String
    Public Lang_Layer As String
    Public Lang_LayerFormat As String
    Public Lang_SmecheniePrint As String
    Public Lang_Soderjimoe As String
    Public Lang_CreateMassiv As String
    Public Lang_CreateParamPublish As String
    Public Lang_CreatePolyline As String
    Public Lang_SozdatProfil As String
    Public Lang_CreateTemplate As String
    Public Lang_SozdatListiComplete As String
    Public Lang_SozdatListiSelectFormatov As String
    Public Lang_SozdanoFormatov As String
    Public Lang_Sortirovka As String
    Public Lang_Save As String
    Public Lang_SaveProfil As String
    Public Lang_SaveFileProcess As String
    Public Lang_SpisokOpen As String
    Public Lang_SpisokSave As String
    Public Lang_Help As String
    Public Lang_Stranic As String
    Public Lang_Stranica As String
    Public Lang_StranicaCelikom As String
    Public Lang_Stolbec As String
    Public Lang_StilPrint As String
    Public Lang_TextStr As String
    Public Lang_TypeObject As String
    Public Lang_Delete As String
    Public Lang_DeleteLayouts As String
    Public Lang_DeleteProfil As String
    Public Lang_DeletePages As String
    Public Lang_DeleteRowsTabl As String
    Public Lang_DeleteTemplate As String
    Public Lang_DeleteVopros As String
    Public Lang_SelectInsertPoint As String
    Public Lang_CADOpenOk As String
    Public Lang_ItemMatchCase As String
    Public Lang_File As String
    Public Lang_FileNotFound As String
    Public Lang_FileNotOpenRead As String
    Public Lang_FileNotRaschetStop As String
    Public Lang_FailaOv As String
    Public Lang_Figura As String
    Public Lang_FormatStr As String
    Public Lang_Forma As String
    Public Lang_FormataOv As String
    Public Lang_Colorise As String
    Public Lang_CountColorPage As String
    Public Lang_Centr As String
    Public Lang_ItemMatchWholeWord As String
    Public Lang_CountBWPage As String
    Public Lang_Shablon As String
    Public Lang_ShablonPoluchen As String
    Public Lang_TemplateSushestvuet As String
    Public Lang_Shirina As String
    Public Lang_Shifr As String
    Public Lang_FontStr As String
    Public Lang_ShtampForma As String
    Public Lang_ExportComplete As String
    Public Lang_Exportirovano As String

    ''' <summary>
    ''' Fills the localized string fields for the current ActivLang by calling the getters one after
    ''' another. The shown getters read nothing but ActivLang. For example, with ActivLang = "de",
    ''' GetAuthor leaves Lang_Author = "Autor". Switching to "fr" and calling SetLang again gives
    ''' "Auteur". Switching to a code that no getter tests, such as "pt", leaves "Auteur" in place,
    ''' because no assignment runs.
    ''' </summary>
    Sub SetLang()

        ' The shown getters, for Lang_Author, Lang_Atribut and Lang_NotAcrobatPrint, each write
        ' only their own field and read only ActivLang. Among getters of that form, the order of
        ' the calls does not change the result.
        GetAuthor()
        GetAtribut()
        GetBezLayer()
        GetBuferPusto()
        GetInputChislo()
        GetInterNameProfil()
        GetSelectNameTemplate()
        GetVkladka()
        GetVkluchitViewports()
        GetEstNewVersion()
        GetUncraunPage()
        GetVpisat()
        GetVpisatShrift()
        GetVremiaPoisk()
        GetPageAddFromFile()
        GetVsegoOtpravlenoNaPrinter()
        GetVsegoListov()
        GetVsegoPages()
        GetVsegoFormatov()
        GetCountObjectProcess()
        GetSelectDocument()
        GetFolderSelect()
        GetSelectBlock()
        GetSelectBlockGetName()
        GetSelectFirstObjectProcess()
        GetSelectPoint2()
        GetSelectPoint1()
        GetVidelitRamkiCreate()
        GetVidelitRamkiDelete()
        GetVidelitFormati()
        GetVisota()
        GetProcessGruppirovka()
        GetLang_Yes()
        GetNoDeleteProfil()
        GetTemplateZapretDelete()
        GetTwoSidebySide()
        GetDlinaFileBolsheSaveDesktop()
        GetDlinaFileBolsheSaveStop()
        GetAddTablicaFormati()
        GetDublicatNotFound()
        GetCloseDocument()
        GetCloseProgramm()
        GetLoading()
        GetLoadInteface()
        GetZalivka()
        GetReplaceZnachenieAtribut()
        GetZamenitProfil()
        GetIgnorirovanoDublicati()
        GetIzm()
        GetImage()
        GetImportCompleted()
        GetImportNotBricsCAD()
        GetImportNotGstarCAD()
        GetImportNotIntelliCAD()
        GetImportNotNanoCAD()
        GetImportNotProgeCAD()
        GetImportNotAutoCAD16()
        GetImportNotNanoCAD5()
        GetBlockName()
        GetPDFFileName()
        GetDrawingName()
        GetInfoHeader()
        GetIsklusitCopyFile()
        GetIshodnieDannie()
        GetItogo()
        GetPicture()
        GetKolVo()
        GetKomplektCountNotOdin()
        GetKol_Vo()
        GetConvertTIFtoPDF()
        GetList()
        GetListaOv()
        GetMashtab()
        GetMashtabByVisotaOkna()
        GetMashtabByZnachenie()
        GetMashtabByRazmerStranici()
        GetMashtabByShirinaOkna()
        GetMashtabPoluchen()
        GetMashtabPrint()
        GetMashtabFormat()
        GetMashtabUvelichit()
        GetMashtabUmenshit()
        GetNaimenovanie()
        GetSetingsDefault()
        GetSetingsSave()
        GetNotValidPass()
        GetNotSelectObject()
        GetNotSelectFileImport()
        GetNotSelectObjectFind()
        GetNotZadanPrinter()
        GetNotOpenAcrobatDoc()
        GetNeRekomenduetcaOff()
        GetNotSelectActiveFile()
        GetNotSelectShablonLayout()
        GetNotSelectPrintArea()
        GetCADNotConnect()
        GetUnknown()
        GetContinuousVertical()
        GetContinuousHorizontal()
        GetContinuousSpread()
        GetNo()
        GetNotSelectPages()
        GetNetDannih()
        GetNoObjectsToProcess()
        GetCadNotOpenDrawing()
        GetNetParametr()
        GetNomerPagePredelDiapazon()
        GetNotFileProcess()
        GetObrazecPust()
        GetObiekt()
        GetObiektInsideBlock()
        GetObiektOpisanieBlock()
        GetObjectFormat()
        GetProcess()
        GetProcessCompleted()
        GetProcessCompletedOpenFile()
        GetProcessParamPage()
        GetProcessPrervan()
        GetProcessEndPage()
        GetOnePage()
        GetOrientacia()
        GetProcessStop()
        GetStopAfterClose()
        GetOpen()
        GetCADOpen()
        GetOpenFolderVopros()
        GetOpenFolderNewFile()
        GetOpenSite()
        GetOpenFile()
        GetOpenFileVopros()
        GetPrintOtpravleno()
        GetOtpravlenoNaPrinter()
        GetOtpravlenoNaPublish()
        GetErrorText()
        GetErrorData()
        GetErrorCreate()
        GetErrorClipboardEmpty()
        GetProfilNotFound()
        GetNeNaidenPrinter()
        GetNeNaidenFormat()
        GetNenaidenSchrift()
        GetNenaidenLibDPLR()
        GetFolderLOGNotFound()
        GetFolderNotFound()
        GetPerevorot()
        GetMovePagesUp()
        GetMovePagesUpFull()
        GetMovePagesDown()
        GetMovePagesDownFull()
        GetPrintComplete()
        GetPrintNa()
        GetPrintSelectFormatov()
        GetPrinting()
        GetByHeight()
        GetPoPerviiSroka()
        GetBudetISOCPER()
        GetFitToPage()
        GetByWidth()
        GetRotatePagesLevo()
        GetRotatePagesPravo()
        GetRotatePage()
        GetPodgotovkaNPL()
        GetPodgotovkaMassiv()
        GetConnect()
        GetPokazat()
        GetPokazatRamku()
        GetPozition()
        GetPozitionX()
        GetPozitionY()
        GetPoiskBlizkoSizeFormat()
        GetPoiskInShtamp()
        GetPoiskDublikatovInBlock()
        GetPoiskDublikatov()
        GetPoiskOtrezki()
        GetPoiskOtrezkiPoiskDublikatov()
        GetPoiskOtrezkiCreateMassiv()
        GetPoiskOtrezkiCreatePolyline()
        GetPoiskOtrezkiByShablon()
        GetPoiskFormatov()
        GetPoiskFormatovInBlock()
        GetPoiskFormatovInBlockInBlock()
        GetPoiskVSsilkachFormatov()
        GetGetDataCAD()
        GetGetParam()
        GetGetParamColorTonerPage()
        GetGetParamPage()
        GetGetProfil()
        GetGetInsertPoint()
        GetPreviousPage()
        GetPrinter()
        GetPrirashenie()
        GetProzrachnost()
        GetProchitano()
        GetProverkaNewVersion()
        GetNoSaveStartProfil()
        GetProfilsuchestvuetZamenit()
        GetPublishComplete()
        GetPathFile()
        GetRazmer()
        GetRazlichnie()
        GetRashet()
        GetRaschetCompleted()
        GetProcessSkidka()
        GetProcessStoimost()
        GetRealSize()
        GetRevizia()
        GetNextPage()
        GetLayer()
        GetLayerFormat()
        GetSmecheniePrint()
        GetSoderjimoe()
        GetCreateMassiv()
        GetCreateParamPublish()
        GetCreatePolyline()
        GetSozdatProfil()
        GetCreateTemplate()
        GetSozdatListiComplete()
        GetSozdatListiSelectFormatov()
        GetSozdanoFormatov()
        GetSortirovka()
        GetSave()
        GetSaveProfil()
        GetSetingsSave()
        GetSaveFileProcess()
        GetSpisokOpen()
        GetSpisokSave()
        GetHelp()
        GetStranic()
        GetStranica()
        GetStranicaCelikom()
        GetStolbec()
        GetStilPrint()
        GetTextStr()
        GetTypeObject()
        GetDelete()
        GetDeleteLayouts()
        GetDeleteProfil()
        GetDeletePages()
        GetDeleteRowsTabl()
        GetDeleteTemplate()
        GetDeleteVopros()
        GetSelectInsertPoint()
        GetCADOpenOk()
        GetItemMatchCase()
        GetFile()
        GetFileNotFound()
        GetFileNotOpenRead()
        GetFileNotRaschetStop()
        GetFailaOv()
        GetFigura()
        GetFormatStr()
        GetForma()
        GetFormataOv()
        GetColorise()
        GetCountColorPage()
        GetCentr()
        GetItemMatchWholeWord()
        GetCountBWPage()
        GetShablon()
        GetShablonPoluchen()
        GetTemplateSushestvuet()
        GetShirina()
        GetShifr()
        GetFontStr()
        GetShtampForma()
        GetExportComplete()
        GetExportirovano()

        ' The tail group runs after the main run. Among other fields it fills the two declared
        ' apart at the top and Lang_NeUnicalName. For the getters shown here, nothing depends on
        ' these calls coming last.
        GetNotAcrobatPrint()
        GetNeUnicalName()
        GetCadNotOpen()
        GetCadZaniatComanda()
        GetSegodniaOtpravlenoNaPrinter()
        GetViewportON()
        GetViewportOFF()
        GetNotTextReplace()

    End Sub

    ''' <summary>
    ''' Assigns Lang_NotAcrobatPrint the text saying Adobe Acrobat Pro is not installed and that
    ''' printing will go through a built-in handler. This text only reports that; nothing in this
    ''' method detects Acrobat or chooses how printing is done.
    ''' </summary>
    Private Sub GetNotAcrobatPrint()

        ' Each language is its own If statement rather than part of an ElseIf chain, so all
        ' thirteen tests run on every call. Because the codes are all different, at most one
        ' assignment happens. For example, ActivLang = "en" passes only the second test and leaves
        ' the English sentence in the field.
        If ActivLang = "ru" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro не установлен на данной машине. Просмотр и печать файлов в формате PDF невозможны. Печать будет производится через встроенный обработчик!"
        If ActivLang = "en" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro is not installed on this machine. Viewing and printing of PDF files is not possible. Printing will be done via the built-in processor!"
        ' zh-TW is the only code here with a region suffix. The test compares the whole string, so
        ' "zh" or "zh-CN" matches none of these lines, and the field keeps whatever it held
        ' before.
        If ActivLang = "zh-TW" Then Lang_NotAcrobatPrint = "此機器未安裝Adobe Acrobat Pro。無法檢視和列印PDF檔案。將透過內建處理器進行列印！"
        If ActivLang = "cs" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro není nainstalován na tomto počítači. Prohlížení a tisk PDF souborů není možné. Tisk bude proveden přes vestavěný procesor!"
        If ActivLang = "de" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro ist nicht auf diesem Computer installiert. Anzeige und Druck von PDF-Dateien nicht möglich. Druck erfolgt über den integrierten Prozessor!"
        ' The French text contains apostrophes inside the literal. Visual Basic string literals
        ' are delimited by double quotes, so apostrophes need no escaping, while an embedded
        ' double quote would have to be written twice.
        If ActivLang = "fr" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro n'est pas installé sur cet ordinateur. La visualisation et l'impression de fichiers PDF ne sont pas possibles. L'impression se fera via le processeur intégré!"
        If ActivLang = "it" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro non è installato su questo computer. La visualizzazione e la stampa di file PDF non sono possibili. La stampa verrà eseguita tramite il processore integrato!"
        ' Hindi, Chinese, Cyrillic and Vietnamese text is stored directly in the literals. The
        ' source file has to keep an encoding that preserves these characters, or the assigned
        ' strings will arrive garbled.
        If ActivLang = "hi" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro इस मशीन पर स्थापित नहीं है। PDF फाइलों का दृश्य और मुद्रण संभव नहीं है। मुद्रण अंतर्निहित प्रोसेसर के माध्यम से किया जाएगा!"
        If ActivLang = "pl" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro nie jest zainstalowany na tym komputerze. Podgląd i drukowanie plików PDF nie jest możliwe. Drukowanie zostanie wykonane przez wbudowany procesor!"
        ' The sr translations in the shown getters are written in Cyrillic script.
        If ActivLang = "sr" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro није инсталиран на овом рачунару. Преглед и штампање PDF датотека није могуће. Штампање ће бити обављено преко уграђеног процесора!"
        If ActivLang = "es" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro no está instalado en esta máquina. La visualización e impresión de archivos PDF no es posible. ¡La impresión se realizará a través del procesador integrado!"
        If ActivLang = "tr" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro bu makinede yüklü değil. PDF dosyalarının görüntülenmesi ve yazdırılması mümkün değil. Yazdırma yerleşik işlemci üzerinden yapılacaktır!"
        ' This is the last test. When ActivLang matches none of the codes, no line assigns, so the
        ' field keeps its earlier value. That value is Nothing on the first SetLang and the
        ' previous language's text on any later call.
        If ActivLang = "vi" Then Lang_NotAcrobatPrint = "Adobe Acrobat Pro không được cài đặt trên máy này. Không thể xem và in file PDF. In sẽ được thực hiện qua bộ xử lý tích hợp!"

    End Sub

    ''' <summary>
    ''' Fills Lang_Author with the same thirteen-code pattern as GetNotAcrobatPrint. Several codes
    ''' (cs, de, pl and es) share the identical word, yet each still needs its own line because
    ''' every test checks a single code.
    ''' </summary>
    Private Sub GetAuthor()
        If ActivLang = "ru" Then Lang_Author = "Автор"
        If ActivLang = "en" Then Lang_Author = "Author"
        If ActivLang = "zh-TW" Then Lang_Author = "作者"
        If ActivLang = "cs" Then Lang_Author = "Autor"
        If ActivLang = "de" Then Lang_Author = "Autor"
        If ActivLang = "fr" Then Lang_Author = "Auteur"
        If ActivLang = "it" Then Lang_Author = "Autore"
        If ActivLang = "hi" Then Lang_Author = "लेखक"
        If ActivLang = "pl" Then Lang_Author = "Autor"
        If ActivLang = "sr" Then Lang_Author = "Аутор"
        If ActivLang = "es" Then Lang_Author = "Autor"
        If ActivLang = "tr" Then Lang_Author = "Yazar"
        If ActivLang = "vi" Then Lang_Author = "Tác giả"
    End Sub

    ''' <summary>
    ''' Fills Lang_Atribut with the same thirteen-code test. Adding a language means adding one such
    ''' line to every getter. Any getter left without it keeps its field's earlier value for that
    ''' code, so the interface would show a mix of languages.
    ''' </summary>
    Private Sub GetAtribut()
        If ActivLang = "ru" Then Lang_Atribut = "Атрибут"
        If ActivLang = "en" Then Lang_Atribut = "Attribute"
        If ActivLang = "zh-TW" Then Lang_Atribut = "屬性"
        If ActivLang = "cs" Then Lang_Atribut = "Atribut"
        If ActivLang = "de" Then Lang_Atribut = "Attribut"
        ' de and fr share the same spelling here. Each still needs its own line because each test
        ' matches one code.
        If ActivLang = "fr" Then Lang_Atribut = "Attribut"
        If ActivLang = "it" Then Lang_Atribut = "Attributo"
        If ActivLang = "hi" Then Lang_Atribut = "विशेषता"
        If ActivLang = "pl" Then Lang_Atribut = "Atrybut"
        If ActivLang = "sr" Then Lang_Atribut = "Атрибут"
        If ActivLang = "es" Then Lang_Atribut = "Atributo"
        If ActivLang = "tr" Then Lang_Atribut = "Öznitelik"
        ' Like the other getters, this one ends without a default branch. An unlisted ActivLang
        ' therefore leaves Lang_Atribut unchanged rather than falling back to English.
        If ActivLang = "vi" Then Lang_Atribut = "Thuộc tính"
    End Sub

End Module
