<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrPrintPUBLISH
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    'Является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TXT_TolkoDWGtoPDF = New Label()
        TXT_SkorostPublish = New Label()
        Group_SaveFile = New GroupBox()
        Check_ZamenaFailov = New CheckBox()
        Text_NamePapkaSavePDF = New TextBox()
        Radio_SaveFileToFolder = New RadioButton()
        Radio_SaveFileToSubFolder = New RadioButton()
        Radio_SaveFileVozle = New RadioButton()
        Button_ViborSaveKuda = New Button()
        Text_PutSaveKuda = New TextBox()
        Group_NastrPUBLISH = New GroupBox()
        Check_MultiPageFile = New CheckBox()
        Check_OpenFilePDF = New CheckBox()
        Check_PublDWFx = New CheckBox()
        Check_ProverkaPrinter = New CheckBox()
        Check_PublishFon = New CheckBox()
        Check_AddSHX = New CheckBox()
        Check_AddSloiInfo = New CheckBox()
        Group_NameFile = New GroupBox()
        TXT_PoPerviStr = New Label()
        TXT_StrokaNameFile = New Label()
        Text_StrokaNameFile = New TextBox()
        TXT_VstavitMegdu = New Label()
        Text_Razdelitel = New TextBox()
        Check_DobavitNomerListov = New CheckBox()
        Check_DobavitNomerLineZadanie = New CheckBox()
        Group_Zakladki = New GroupBox()
        TXT_StrokaZakladki = New Label()
        Text_StrokaZakladki = New TextBox()
        TXT_RazdelitelZakladki = New Label()
        Text_RazdelitelZakladki = New TextBox()
        Group_DliaNanoCAD = New GroupBox()
        Radio_NanoPrinterPDF = New RadioButton()
        Radio_NanoVstroeniiPDF = New RadioButton()
        Control_NomerName = New ZNomerName()
        Button_Default = New Button()
        Button_Save = New Button()
        TXT_Name = New Label()
        TXT_Profil = New Label()
        Group_SaveFile.SuspendLayout()
        Group_NastrPUBLISH.SuspendLayout()
        Group_NameFile.SuspendLayout()
        Group_Zakladki.SuspendLayout()
        Group_DliaNanoCAD.SuspendLayout()
        SuspendLayout()
        ' 
        ' TXT_TolkoDWGtoPDF
        ' 
        TXT_TolkoDWGtoPDF.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TXT_TolkoDWGtoPDF.ForeColor = Color.Red
        TXT_TolkoDWGtoPDF.Location = New Point(6, 28)
        TXT_TolkoDWGtoPDF.Name = "TXT_TolkoDWGtoPDF"
        TXT_TolkoDWGtoPDF.Size = New Size(855, 26)
        TXT_TolkoDWGtoPDF.TabIndex = 109
        TXT_TolkoDWGtoPDF.Text = "Публикация в ПДФ производится для AutoCAD <2016 на DWG to PDF.pc3,       >=2016 на AutoCAD PDF (General Documentation).pc3"
        ' 
        ' TXT_SkorostPublish
        ' 
        TXT_SkorostPublish.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TXT_SkorostPublish.ForeColor = Color.Red
        TXT_SkorostPublish.Location = New Point(6, 54)
        TXT_SkorostPublish.Name = "TXT_SkorostPublish"
        TXT_SkorostPublish.Size = New Size(855, 26)
        TXT_SkorostPublish.TabIndex = 110
        TXT_SkorostPublish.Text = "Для ускорения публикации и меньшего веса файла измените руками в параметрах принтера - Качество вектора (600 т/дюйм)!!!"
        ' 
        ' Group_SaveFile
        ' 
        Group_SaveFile.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Group_SaveFile.Controls.Add(Check_ZamenaFailov)
        Group_SaveFile.Controls.Add(Text_NamePapkaSavePDF)
        Group_SaveFile.Controls.Add(Radio_SaveFileToFolder)
        Group_SaveFile.Controls.Add(Radio_SaveFileToSubFolder)
        Group_SaveFile.Controls.Add(Radio_SaveFileVozle)
        Group_SaveFile.Controls.Add(Button_ViborSaveKuda)
        Group_SaveFile.Controls.Add(Text_PutSaveKuda)
        Group_SaveFile.Location = New Point(6, 82)
        Group_SaveFile.Name = "Group_SaveFile"
        Group_SaveFile.Size = New Size(855, 120)
        Group_SaveFile.TabIndex = 1
        Group_SaveFile.TabStop = False
        Group_SaveFile.Text = "Куда сохранить файл PDF"
        ' 
        ' Check_ZamenaFailov
        ' 
        Check_ZamenaFailov.AutoSize = True
        Check_ZamenaFailov.Location = New Point(6, 89)
        Check_ZamenaFailov.Name = "Check_ZamenaFailov"
        Check_ZamenaFailov.Size = New Size(193, 17)
        Check_ZamenaFailov.TabIndex = 7
        Check_ZamenaFailov.Text = "Заменить существующие файлы"
        Check_ZamenaFailov.UseVisualStyleBackColor = True
        ' 
        ' Text_NamePapkaSavePDF
        ' 
        Text_NamePapkaSavePDF.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_NamePapkaSavePDF.Enabled = False
        Text_NamePapkaSavePDF.Location = New Point(620, 65)
        Text_NamePapkaSavePDF.MaxLength = 0
        Text_NamePapkaSavePDF.Name = "Text_NamePapkaSavePDF"
        Text_NamePapkaSavePDF.Size = New Size(183, 21)
        Text_NamePapkaSavePDF.TabIndex = 6
        Text_NamePapkaSavePDF.Text = "PDF"
        ' 
        ' Radio_SaveFileToFolder
        ' 
        Radio_SaveFileToFolder.AutoSize = True
        Radio_SaveFileToFolder.Location = New Point(6, 43)
        Radio_SaveFileToFolder.Name = "Radio_SaveFileToFolder"
        Radio_SaveFileToFolder.Size = New Size(79, 17)
        Radio_SaveFileToFolder.TabIndex = 3
        Radio_SaveFileToFolder.Text = "В папку ..."
        Radio_SaveFileToFolder.UseVisualStyleBackColor = True
        ' 
        ' Radio_SaveFileToSubFolder
        ' 
        Radio_SaveFileToSubFolder.AutoSize = True
        Radio_SaveFileToSubFolder.Location = New Point(6, 66)
        Radio_SaveFileToSubFolder.Name = "Radio_SaveFileToSubFolder"
        Radio_SaveFileToSubFolder.Size = New Size(565, 17)
        Radio_SaveFileToSubFolder.TabIndex = 5
        Radio_SaveFileToSubFolder.Text = "В папку рядом с исходным .dwg  - создать новую папку и сохранить в неё файл PDF." &
    " Укажите имя папки:"
        Radio_SaveFileToSubFolder.UseVisualStyleBackColor = True
        ' 
        ' Radio_SaveFileVozle
        ' 
        Radio_SaveFileVozle.AutoSize = True
        Radio_SaveFileVozle.Checked = True
        Radio_SaveFileVozle.Location = New Point(6, 20)
        Radio_SaveFileVozle.Name = "Radio_SaveFileVozle"
        Radio_SaveFileVozle.Size = New Size(469, 17)
        Radio_SaveFileVozle.TabIndex = 0
        Radio_SaveFileVozle.TabStop = True
        Radio_SaveFileVozle.Text = "Рядом с исходным .dwg  - файл указанный в первой строке таблицы печати (первая рамка)"
        Radio_SaveFileVozle.UseVisualStyleBackColor = True
        ' 
        ' Button_ViborSaveKuda
        ' 
        Button_ViborSaveKuda.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Button_ViborSaveKuda.Enabled = False
        Button_ViborSaveKuda.Location = New Point(809, 41)
        Button_ViborSaveKuda.Name = "Button_ViborSaveKuda"
        Button_ViborSaveKuda.Size = New Size(43, 21)
        Button_ViborSaveKuda.TabIndex = 2
        Button_ViborSaveKuda.Text = "....."
        Button_ViborSaveKuda.UseVisualStyleBackColor = True
        ' 
        ' Text_PutSaveKuda
        ' 
        Text_PutSaveKuda.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_PutSaveKuda.Enabled = False
        Text_PutSaveKuda.Location = New Point(124, 42)
        Text_PutSaveKuda.MaxLength = 0
        Text_PutSaveKuda.Name = "Text_PutSaveKuda"
        Text_PutSaveKuda.Size = New Size(679, 21)
        Text_PutSaveKuda.TabIndex = 4
        Text_PutSaveKuda.Text = "C:\"
        ' 
        ' Group_NastrPUBLISH
        ' 
        Group_NastrPUBLISH.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Group_NastrPUBLISH.Controls.Add(Check_MultiPageFile)
        Group_NastrPUBLISH.Controls.Add(Check_OpenFilePDF)
        Group_NastrPUBLISH.Controls.Add(Check_PublDWFx)
        Group_NastrPUBLISH.Controls.Add(Check_ProverkaPrinter)
        Group_NastrPUBLISH.Controls.Add(Check_PublishFon)
        Group_NastrPUBLISH.Controls.Add(Check_AddSHX)
        Group_NastrPUBLISH.Controls.Add(Check_AddSloiInfo)
        Group_NastrPUBLISH.Controls.Add(Group_NameFile)
        Group_NastrPUBLISH.Controls.Add(Group_Zakladki)
        Group_NastrPUBLISH.Controls.Add(Group_DliaNanoCAD)
        Group_NastrPUBLISH.Controls.Add(Control_NomerName)
        Group_NastrPUBLISH.Location = New Point(6, 205)
        Group_NastrPUBLISH.Name = "Group_NastrPUBLISH"
        Group_NastrPUBLISH.Size = New Size(855, 389)
        Group_NastrPUBLISH.TabIndex = 0
        Group_NastrPUBLISH.TabStop = False
        Group_NastrPUBLISH.Text = "Настройка Публикации в PDF"
        ' 
        ' Check_MultiPageFile
        ' 
        Check_MultiPageFile.AutoSize = True
        Check_MultiPageFile.Checked = True
        Check_MultiPageFile.CheckState = CheckState.Checked
        Check_MultiPageFile.Location = New Point(6, 20)
        Check_MultiPageFile.Name = "Check_MultiPageFile"
        Check_MultiPageFile.Size = New Size(180, 17)
        Check_MultiPageFile.TabIndex = 0
        Check_MultiPageFile.Text = "Один многолистовой файл PDF"
        Check_MultiPageFile.UseVisualStyleBackColor = True
        ' 
        ' Check_OpenFilePDF
        ' 
        Check_OpenFilePDF.AutoSize = True
        Check_OpenFilePDF.Checked = True
        Check_OpenFilePDF.CheckState = CheckState.Checked
        Check_OpenFilePDF.Location = New Point(6, 43)
        Check_OpenFilePDF.Name = "Check_OpenFilePDF"
        Check_OpenFilePDF.Size = New Size(172, 17)
        Check_OpenFilePDF.TabIndex = 1
        Check_OpenFilePDF.Text = "Открыть созданный файл PDF"
        Check_OpenFilePDF.UseVisualStyleBackColor = True
        ' 
        ' Check_PublDWFx
        ' 
        Check_PublDWFx.AutoSize = True
        Check_PublDWFx.Location = New Point(6, 66)
        Check_PublDWFx.Name = "Check_PublDWFx"
        Check_PublDWFx.Size = New Size(221, 17)
        Check_PublDWFx.TabIndex = 2
        Check_PublDWFx.Text = "Публиковать в DWFx по настройкам PDF"
        Check_PublDWFx.UseVisualStyleBackColor = True
        ' 
        ' Check_ProverkaPrinter
        ' 
        Check_ProverkaPrinter.AutoSize = True
        Check_ProverkaPrinter.Checked = True
        Check_ProverkaPrinter.CheckState = CheckState.Checked
        Check_ProverkaPrinter.Location = New Point(6, 89)
        Check_ProverkaPrinter.Name = "Check_ProverkaPrinter"
        Check_ProverkaPrinter.Size = New Size(191, 17)
        Check_ProverkaPrinter.TabIndex = 3
        Check_ProverkaPrinter.Text = "Проверка наличия принтера PDF"
        Check_ProverkaPrinter.UseVisualStyleBackColor = True
        ' 
        ' Check_PublishFon
        ' 
        Check_PublishFon.AutoSize = True
        Check_PublishFon.Location = New Point(240, 20)
        Check_PublishFon.Name = "Check_PublishFon"
        Check_PublishFon.Size = New Size(174, 17)
        Check_PublishFon.TabIndex = 4
        Check_PublishFon.Text = "Публикация в фоновом режиме"
        Check_PublishFon.UseVisualStyleBackColor = True
        ' 
        ' Check_AddSHX
        ' 
        Check_AddSHX.AutoSize = True
        Check_AddSHX.Location = New Point(240, 43)
        Check_AddSHX.Name = "Check_AddSHX"
        Check_AddSHX.Size = New Size(143, 17)
        Check_AddSHX.TabIndex = 5
        Check_AddSHX.Text = "Добавить шрифты SHX"
        Check_AddSHX.UseVisualStyleBackColor = True
        ' 
        ' Check_AddSloiInfo
        ' 
        Check_AddSloiInfo.AutoSize = True
        Check_AddSloiInfo.Checked = True
        Check_AddSloiInfo.CheckState = CheckState.Checked
        Check_AddSloiInfo.Location = New Point(240, 66)
        Check_AddSloiInfo.Name = "Check_AddSloiInfo"
        Check_AddSloiInfo.Size = New Size(178, 17)
        Check_AddSloiInfo.TabIndex = 6
        Check_AddSloiInfo.Text = "Добавить информацию о слоях"
        Check_AddSloiInfo.UseVisualStyleBackColor = True
        ' 
        ' Group_NameFile
        ' 
        Group_NameFile.Controls.Add(TXT_PoPerviStr)
        Group_NameFile.Controls.Add(TXT_StrokaNameFile)
        Group_NameFile.Controls.Add(Text_StrokaNameFile)
        Group_NameFile.Controls.Add(TXT_VstavitMegdu)
        Group_NameFile.Controls.Add(Text_Razdelitel)
        Group_NameFile.Controls.Add(Check_DobavitNomerListov)
        Group_NameFile.Controls.Add(Check_DobavitNomerLineZadanie)
        Group_NameFile.Location = New Point(6, 112)
        Group_NameFile.Name = "Group_NameFile"
        Group_NameFile.Size = New Size(455, 118)
        Group_NameFile.TabIndex = 7
        Group_NameFile.TabStop = False
        Group_NameFile.Text = "Строка имени файла"
        ' 
        ' TXT_PoPerviStr
        ' 
        TXT_PoPerviStr.AutoSize = True
        TXT_PoPerviStr.Location = New Point(6, 17)
        TXT_PoPerviStr.Name = "TXT_PoPerviStr"
        TXT_PoPerviStr.Size = New Size(270, 13)
        TXT_PoPerviStr.TabIndex = 0
        TXT_PoPerviStr.Text = "По первой строке таблицы печати (первая рамка)"
        ' 
        ' TXT_StrokaNameFile
        ' 
        TXT_StrokaNameFile.AutoSize = True
        TXT_StrokaNameFile.ImeMode = ImeMode.NoControl
        TXT_StrokaNameFile.Location = New Point(6, 40)
        TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        TXT_StrokaNameFile.Size = New Size(167, 13)
        TXT_StrokaNameFile.TabIndex = 1
        TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        ' 
        ' Text_StrokaNameFile
        ' 
        Text_StrokaNameFile.Location = New Point(191, 37)
        Text_StrokaNameFile.MaxLength = 0
        Text_StrokaNameFile.Name = "Text_StrokaNameFile"
        Text_StrokaNameFile.Size = New Size(200, 21)
        Text_StrokaNameFile.TabIndex = 2
        Text_StrokaNameFile.Text = "10-11-30-20"
        Text_StrokaNameFile.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_VstavitMegdu
        ' 
        TXT_VstavitMegdu.AutoSize = True
        TXT_VstavitMegdu.Location = New Point(6, 67)
        TXT_VstavitMegdu.Name = "TXT_VstavitMegdu"
        TXT_VstavitMegdu.Size = New Size(153, 13)
        TXT_VstavitMegdu.TabIndex = 3
        TXT_VstavitMegdu.Text = "Вставить между значеними :"
        ' 
        ' Text_Razdelitel
        ' 
        Text_Razdelitel.Location = New Point(191, 64)
        Text_Razdelitel.MaxLength = 0
        Text_Razdelitel.Name = "Text_Razdelitel"
        Text_Razdelitel.Size = New Size(45, 21)
        Text_Razdelitel.TabIndex = 4
        Text_Razdelitel.Text = "-"
        Text_Razdelitel.TextAlign = HorizontalAlignment.Center
        ' 
        ' Check_DobavitNomerListov
        ' 
        Check_DobavitNomerListov.AutoSize = True
        Check_DobavitNomerListov.Location = New Point(6, 93)
        Check_DobavitNomerListov.Name = "Check_DobavitNomerListov"
        Check_DobavitNomerListov.Size = New Size(196, 17)
        Check_DobavitNomerListov.TabIndex = 5
        Check_DobavitNomerListov.Text = "Добавить номера всех листов (40)"
        Check_DobavitNomerListov.UseVisualStyleBackColor = True
        ' 
        ' Check_DobavitNomerLineZadanie
        ' 
        Check_DobavitNomerLineZadanie.AutoSize = True
        Check_DobavitNomerLineZadanie.Checked = True
        Check_DobavitNomerLineZadanie.CheckState = CheckState.Checked
        Check_DobavitNomerLineZadanie.Location = New Point(240, 93)
        Check_DobavitNomerLineZadanie.Name = "Check_DobavitNomerLineZadanie"
        Check_DobavitNomerLineZadanie.Size = New Size(178, 17)
        Check_DobavitNomerLineZadanie.TabIndex = 6
        Check_DobavitNomerLineZadanie.Text = "Добавить номер Линии/Задания"
        Check_DobavitNomerLineZadanie.UseVisualStyleBackColor = True
        ' 
        ' Group_Zakladki
        ' 
        Group_Zakladki.Controls.Add(TXT_StrokaZakladki)
        Group_Zakladki.Controls.Add(Text_StrokaZakladki)
        Group_Zakladki.Controls.Add(TXT_RazdelitelZakladki)
        Group_Zakladki.Controls.Add(Text_RazdelitelZakladki)
        Group_Zakladki.Location = New Point(6, 233)
        Group_Zakladki.Name = "Group_Zakladki"
        Group_Zakladki.Size = New Size(455, 74)
        Group_Zakladki.TabIndex = 8
        Group_Zakladki.TabStop = False
        Group_Zakladki.Text = "Имена закладок листов в PDF"
        ' 
        ' TXT_StrokaZakladki
        ' 
        TXT_StrokaZakladki.AutoSize = True
        TXT_StrokaZakladki.Location = New Point(6, 20)
        TXT_StrokaZakladki.Name = "TXT_StrokaZakladki"
        TXT_StrokaZakladki.Size = New Size(167, 13)
        TXT_StrokaZakladki.TabIndex = 0
        TXT_StrokaZakladki.Text = "Номера через разделитель ""-"" :"
        ' 
        ' Text_StrokaZakladki
        ' 
        Text_StrokaZakladki.Location = New Point(191, 17)
        Text_StrokaZakladki.MaxLength = 0
        Text_StrokaZakladki.Name = "Text_StrokaZakladki"
        Text_StrokaZakladki.Size = New Size(200, 21)
        Text_StrokaZakladki.TabIndex = 1
        Text_StrokaZakladki.Text = "20"
        Text_StrokaZakladki.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_RazdelitelZakladki
        ' 
        TXT_RazdelitelZakladki.AutoSize = True
        TXT_RazdelitelZakladki.Location = New Point(6, 47)
        TXT_RazdelitelZakladki.Name = "TXT_RazdelitelZakladki"
        TXT_RazdelitelZakladki.Size = New Size(153, 13)
        TXT_RazdelitelZakladki.TabIndex = 2
        TXT_RazdelitelZakladki.Text = "Вставить между значеними :"
        ' 
        ' Text_RazdelitelZakladki
        ' 
        Text_RazdelitelZakladki.Location = New Point(191, 44)
        Text_RazdelitelZakladki.MaxLength = 0
        Text_RazdelitelZakladki.Name = "Text_RazdelitelZakladki"
        Text_RazdelitelZakladki.Size = New Size(45, 21)
        Text_RazdelitelZakladki.TabIndex = 3
        Text_RazdelitelZakladki.Text = "-"
        Text_RazdelitelZakladki.TextAlign = HorizontalAlignment.Center
        ' 
        ' Group_DliaNanoCAD
        ' 
        Group_DliaNanoCAD.Controls.Add(Radio_NanoPrinterPDF)
        Group_DliaNanoCAD.Controls.Add(Radio_NanoVstroeniiPDF)
        Group_DliaNanoCAD.Location = New Point(6, 310)
        Group_DliaNanoCAD.Name = "Group_DliaNanoCAD"
        Group_DliaNanoCAD.Size = New Size(455, 70)
        Group_DliaNanoCAD.TabIndex = 9
        Group_DliaNanoCAD.TabStop = False
        Group_DliaNanoCAD.Text = "NanoCAD"
        ' 
        ' Radio_NanoPrinterPDF
        ' 
        Radio_NanoPrinterPDF.AutoSize = True
        Radio_NanoPrinterPDF.Location = New Point(6, 20)
        Radio_NanoPrinterPDF.Name = "Radio_NanoPrinterPDF"
        Radio_NanoPrinterPDF.Size = New Size(136, 17)
        Radio_NanoPrinterPDF.TabIndex = 0
        Radio_NanoPrinterPDF.Text = "Печать в формате PDF"
        Radio_NanoPrinterPDF.UseVisualStyleBackColor = True
        ' 
        ' Radio_NanoVstroeniiPDF
        ' 
        Radio_NanoVstroeniiPDF.AutoSize = True
        Radio_NanoVstroeniiPDF.Checked = True
        Radio_NanoVstroeniiPDF.Location = New Point(6, 43)
        Radio_NanoVstroeniiPDF.Name = "Radio_NanoVstroeniiPDF"
        Radio_NanoVstroeniiPDF.Size = New Size(148, 17)
        Radio_NanoVstroeniiPDF.TabIndex = 1
        Radio_NanoVstroeniiPDF.TabStop = True
        Radio_NanoVstroeniiPDF.Text = "Встроенный PDF-принтер"
        Radio_NanoVstroeniiPDF.UseVisualStyleBackColor = True
        ' 
        ' Control_NomerName
        ' 
        Control_NomerName.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        Control_NomerName.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Control_NomerName.Location = New Point(475, 20)
        Control_NomerName.Margin = New Padding(4, 3, 4, 3)
        Control_NomerName.Name = "Control_NomerName"
        Control_NomerName.Size = New Size(374, 356)
        Control_NomerName.TabIndex = 10
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.Location = New Point(293, 600)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Size(120, 25)
        Button_Default.TabIndex = 35
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.Location = New Point(458, 600)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Size(120, 25)
        Button_Save.TabIndex = 33
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(10, 6)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(215, 16)
        TXT_Name.TabIndex = 122
        TXT_Name.Text = "Настройка Публикации в PDF"
        ' 
        ' TXT_Profil
        ' 
        TXT_Profil.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TXT_Profil.AutoSize = True
        TXT_Profil.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Profil.ImeMode = ImeMode.NoControl
        TXT_Profil.Location = New Point(697, 6)
        TXT_Profil.Name = "TXT_Profil"
        TXT_Profil.Size = New Size(170, 16)
        TXT_Profil.TabIndex = 127
        TXT_Profil.Text = "Для каждого Профиля"
        TXT_Profil.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' FormTempNastrPrintPUBLISH
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(870, 630)
        Controls.Add(TXT_Profil)
        Controls.Add(TXT_Name)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Group_NastrPUBLISH)
        Controls.Add(Group_SaveFile)
        Controls.Add(TXT_SkorostPublish)
        Controls.Add(TXT_TolkoDWGtoPDF)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormTempNastrPrintPUBLISH"
        ShowInTaskbar = False
        Text = "Form1"
        Group_DliaNanoCAD.ResumeLayout(False)
        Group_DliaNanoCAD.PerformLayout()
        Group_Zakladki.ResumeLayout(False)
        Group_Zakladki.PerformLayout()
        Group_NameFile.ResumeLayout(False)
        Group_NameFile.PerformLayout()
        Group_NastrPUBLISH.ResumeLayout(False)
        Group_NastrPUBLISH.PerformLayout()
        Group_SaveFile.ResumeLayout(False)
        Group_SaveFile.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents TXT_TolkoDWGtoPDF As Label
    Friend WithEvents TXT_SkorostPublish As Label
    Public WithEvents Group_SaveFile As GroupBox
    Public WithEvents Check_ZamenaFailov As CheckBox
    Public WithEvents Text_NamePapkaSavePDF As TextBox
    Public WithEvents Radio_SaveFileToFolder As RadioButton
    Public WithEvents Radio_SaveFileToSubFolder As RadioButton
    Public WithEvents Radio_SaveFileVozle As RadioButton
    Public WithEvents Button_ViborSaveKuda As Button
    Public WithEvents Text_PutSaveKuda As TextBox
    Public WithEvents Group_NastrPUBLISH As GroupBox
    Public WithEvents Check_MultiPageFile As CheckBox
    Public WithEvents Check_OpenFilePDF As CheckBox
    Public WithEvents Check_PublDWFx As CheckBox
    Public WithEvents Check_ProverkaPrinter As CheckBox
    Public WithEvents Check_PublishFon As CheckBox
    Public WithEvents Check_AddSHX As CheckBox
    Public WithEvents Check_AddSloiInfo As CheckBox
    Public WithEvents Group_NameFile As GroupBox
    Friend WithEvents TXT_PoPerviStr As Label
    Friend WithEvents TXT_StrokaNameFile As Label
    Public WithEvents Text_StrokaNameFile As TextBox
    Friend WithEvents TXT_VstavitMegdu As Label
    Public WithEvents Text_Razdelitel As TextBox
    Public WithEvents Check_DobavitNomerListov As CheckBox
    Public WithEvents Check_DobavitNomerLineZadanie As CheckBox
    Public WithEvents Group_Zakladki As GroupBox
    Friend WithEvents TXT_StrokaZakladki As Label
    Public WithEvents Text_StrokaZakladki As TextBox
    Friend WithEvents TXT_RazdelitelZakladki As Label
    Public WithEvents Text_RazdelitelZakladki As TextBox
    Public WithEvents Group_DliaNanoCAD As GroupBox
    Public WithEvents Radio_NanoPrinterPDF As RadioButton
    Public WithEvents Radio_NanoVstroeniiPDF As RadioButton
    Friend WithEvents Control_NomerName As ZNomerName
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_Profil As Label
End Class
