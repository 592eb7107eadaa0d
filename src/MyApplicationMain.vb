' Starts the program, exiting unless ProvStartPDF passes. It sets number formatting, starts a
' background NaitiLinii task, then shows a splash window whose bar advances as settings, language
' strings, forms, profiles and printer data load. Once FormPrint is shown it registers the OLE
' message filter and may open the update, news and start-help windows. On Error Resume Next lets a
' failing step be skipped so startup continues.
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports jalrorio.torvolio.API
Imports jalrorio.torvolio.INI

Module MyApplicationMain
     
    Public Sub Main()
        On Error Resume Next
        GetLib()
        If Not ProvStartPDF Then
            Environment.Exit(0)
        End If
        If TypeProgStart <> "EXE" Then
            ' Разделитель координат, округление
            Dim CultureInf As New CultureInfo(CultureInfo.CurrentCulture.Name, True)
            Dim decimalField As String = CultureInf.NumberFormat.NumberDecimalSeparator
            Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = decimalField
        End If
        GetUstanovitRazdelitel()
        
        ' Runs on a thread-pool thread without being awaited, so startup continues while it works.
        Task.Run(Sub() NaitiLinii(0, Nothing, Nothing, True, True))


        ' Форма стартового окна
        StartProgClass = New TempStartProgClass
        StartProgFormText = "Revers Load..."
        StartProgFormIcon = My.Resources.Revers
        ' Seven steps: the bar starts at 1 and is raised six times below, reaching 7 just before
        ' StartProgStop.
        StartProgMaximum = 7
        StartProgItemProgressBar = 1
        StartProgFormShow = True
        Application.DoEvents()

        ' Загрузка библиотек
        If LoadFileHelp = False Then GetFileHelp()

        Dim exePath As String = Assembly.GetExecutingAssembly().Location
        Dim exeFolder As String = Path.GetDirectoryName(exePath)
        MeFolderPath = exeFolder

        NamePapkaINISaveOpen = "ReversV9 Settings"
        PutPapkaSaveOpenINI = IniCreateFolderAPPDATAIniProgramm(NamePapkaINISaveOpen)

        ' Язык
        GetActivLang()
        ' Only "ru" selects the Russian name and contacts; every other language gets the
        ' multilingual ones.
        If ActivLang = "ru" Then
            LangPrograma = "Rus"
            NamePrograma = "Реверс"
            EmailPrograma = "support@vendor-ru.example"
            SaitPrograma = "www.vendor-ru.example"
        Else
            LangPrograma = "Multi"
            NamePrograma = "Revers"
            EmailPrograma = "support@vendor.example"
            SaitPrograma = "www.vendor.example"
        End If

        NomerVersionPrograma = "8.1"
        VersionPrograma = "Version " & NomerVersionPrograma
        PutFileVersionSite = "/revers/download/version.txt"
        PutFileNewsSite = "/news/news.txt"
        PutVideourokiSite = "revers/videouroki.html"

        SetLang()
        StartMSGLang()

        ' Форма для форматов листов
        FormShablon = New FormTempShablon
        StartProgItemProgressBar = StartProgItemProgressBar + 1

        ' Форма печати
        FormPrint = New FormTempPrint

        StartProgItemProgressBar = StartProgItemProgressBar + 1

        ' Стартовая форма программы
        StartMainForm = FormPrint

        ' Форма карточки
        ZagruzkaClass = New TempZagruzkaClass
        ZagruzkaUpdatePrinterClass = New TempZagruzkaUpdatePrinterClass

        StartProgItemProgressBar = StartProgItemProgressBar + 1

        ' Профили
        GetNastrOldVersion()
        GetSpisokShablonovIni()
        With FormPrint
            GetAllProfilCombo(.Mnu_ProfilCombo)
        End With
        ' MoznoIzmenitProfil is False while the combo text is set, and it is restored before
        ' GetProfil loads the active profile explicitly.
        MoznoIzmenitProfil = False
        GetActivProfilName()
        FormPrint.Mnu_ProfilCombo.Text = ActivProfilName
        MoznoIzmenitProfil = True
        GetProfil(ActivProfilName)

        GetFormSize()

        ' Меняем заголовок
        FormPrint.Mnu_Bit.Text = "v-" & NomerVersionPrograma & ".93 " & If(IntPtr.Size = 4, "32bit", "64bit")

        StartProgItemProgressBar = StartProgItemProgressBar + 1

        ' Получить все Listbox принтеров
        GetAllParamPrinterPerviZapusk()
        GetParamSPDSFormatTable()
        ' Запуск
        ZapuskProgrammi = True
        MoznoIzmenitShablon = True

        StartProgItemProgressBar = StartProgItemProgressBar + 1

        If ParamFormNastrLicense.Settings.Check_ShowDayToForm.Value Then
            GetParamLicense()
            ' An empty end day blanks the label; otherwise the day is appended to the label's
            ' existing text.
            If LicenseEndDay = "" Then
                FormPrint.Mnu_Day.Text = ""
            Else
                With FormPrint.Mnu_Day
                    .Text &= " " & LicenseEndDay
                End With
            End If
        End If

        StartProgItemProgressBar = StartProgItemProgressBar + 1
        StartProgStop = True

        FormPrint.Show()

        OleMessageFilter.Register()

        If ParamFormNastrProgramm.Settings.Check_ProverkaObnovlenia.Value Then ShowUpdate(True)
        ShowNews(True)
        ' must be after update and news
        If ParamFormStartHelp.Settings.Check_ShowStart.Value Then
            ' A start-help window is created only when none exists or the old one was disposed,
            ' and FormPrint owns it.
            If FormStartHelp Is Nothing OrElse FormStartHelp.IsDisposed Then
                FormStartHelp = New FormTempStartHelp
                FormStartHelp.Show(FormPrint)
            End If
        End If
    End Sub

End Module
