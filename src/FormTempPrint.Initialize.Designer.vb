Partial Class FormTempPrint
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempPrint))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button_CountA4 = New System.Windows.Forms.Button()
        Me.Radio_SortirovkaСolumns = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaYX = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaXY = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaFormat = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaList = New System.Windows.Forms.RadioButton()
        Me.Check_UchetImeniSort = New System.Windows.Forms.CheckBox()
        Me.Radio_SortirovkaYX2 = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaXY2 = New System.Windows.Forms.RadioButton()
        Me.Combo_Dopusk = New System.Windows.Forms.ComboBox()
        Me.Check_SortirovkaPoVerhu = New System.Windows.Forms.CheckBox()
        Me.Check_SortirovkaPoNizu = New System.Windows.Forms.CheckBox()
        Me.Check_UchetShifrSort = New System.Windows.Forms.CheckBox()
        Me.Radio_SortirovkaStranica = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaVkladka = New System.Windows.Forms.RadioButton()
        Me.TXT_Dopusk = New System.Windows.Forms.Label()
        Me.Radio_DokumentAll = New System.Windows.Forms.RadioButton()
        Me.Check_VModeli = New System.Windows.Forms.CheckBox()
        Me.Check_VListe = New System.Windows.Forms.CheckBox()
        Me.Radio_DokumentActiv = New System.Windows.Forms.RadioButton()
        Me.Check_VAktivnoiVkladke = New System.Windows.Forms.CheckBox()
        Me.Radio_PoiskVPapke = New System.Windows.Forms.RadioButton()
        Me.Text_ActivMashtab = New System.Windows.Forms.TextBox()
        Me.Check_TolkoSAtributami = New System.Windows.Forms.CheckBox()
        Me.Check_UchetDinamicBloki = New System.Windows.Forms.CheckBox()
        Me.Check_UchetVlojeniiBloki = New System.Windows.Forms.CheckBox()
        Me.Check_TolkoSNameBlock = New System.Windows.Forms.CheckBox()
        Me.Check_MashtabPoBlock = New System.Windows.Forms.CheckBox()
        Me.Check_BlockPoGabaritu = New System.Windows.Forms.CheckBox()
        Me.Check_TolkoZamknutai = New System.Windows.Forms.CheckBox()
        Me.Check_PoiskPoliLinii = New System.Windows.Forms.CheckBox()
        Me.Check_PoiskVIEWPORT = New System.Windows.Forms.CheckBox()
        Me.Check_PoiskOtrezkiVramki = New System.Windows.Forms.CheckBox()
        Me.Check_UchetBloki = New System.Windows.Forms.CheckBox()
        Me.Check_UchetSPDS = New System.Windows.Forms.CheckBox()
        Me.Check_DeystvieStart = New System.Windows.Forms.CheckBox()
        Me.Check_AutoFolderPrint = New System.Windows.Forms.CheckBox()
        Me.Text_PrintCopy = New System.Windows.Forms.TextBox()
        Me.Button_PublishPrinter = New System.Windows.Forms.Button()
        Me.Check_UshotProzrachnost = New System.Windows.Forms.CheckBox()
        Me.Button_PUBLISH = New System.Windows.Forms.Button()
        Me.Check_DobavitVtablicu = New System.Windows.Forms.CheckBox()
        Me.Combo_NamePrinter = New System.Windows.Forms.ComboBox()
        Me.Combo_FormatLista = New System.Windows.Forms.ComboBox()
        Me.Combo_StilPeshati = New System.Windows.Forms.ComboBox()
        Me.Button_VieportON = New System.Windows.Forms.Button()
        Me.Button_VieportOFF = New System.Windows.Forms.Button()
        Me.Button_ExportExcel = New System.Windows.Forms.Button()
        Me.Button_CheckNomer = New System.Windows.Forms.Button()
        Me.Button_NeVidelitRamki = New System.Windows.Forms.Button()
        Me.Button_VidelitRamki = New System.Windows.Forms.Button()
        Me.Button_RenameTab = New System.Windows.Forms.Button()
        Me.Button_Vedomost = New System.Windows.Forms.Button()
        Me.Button_Numeration = New System.Windows.Forms.Button()
        Me.Button_Atribut = New System.Windows.Forms.Button()
        Me.Button_PasteText = New System.Windows.Forms.Button()
        Me.Button_ViborNameBlock = New System.Windows.Forms.Button()
        Me.Button_GetSloiObject = New System.Windows.Forms.Button()
        Me.Button_ViborSpisokSloev = New System.Windows.Forms.Button()
        Me.Button_ObnovinSpisokSloev = New System.Windows.Forms.Button()
        Me.Button_MiniNastrPublishPDF = New System.Windows.Forms.Button()
        Me.Button_NaitiFormatiVnutriPolyline = New System.Windows.Forms.Button()
        Me.Button_UdalitStroku = New System.Windows.Forms.Button()
        Me.Button_MoveDown = New System.Windows.Forms.Button()
        Me.Button_MoveUP = New System.Windows.Forms.Button()
        Me.Button_MoveFullUp = New System.Windows.Forms.Button()
        Me.Button_MoveFullDown = New System.Windows.Forms.Button()
        Me.Button_PokazatRamku = New System.Windows.Forms.Button()
        Me.Button_BlockPoGabaritu = New System.Windows.Forms.Button()
        Me.Button_MashtabPoShtampu = New System.Windows.Forms.Button()
        Me.Check_VSloe = New System.Windows.Forms.CheckBox()
        Me.Button_SaveSpisokFile = New System.Windows.Forms.Button()
        Me.Button_OpenSpisokFile = New System.Windows.Forms.Button()
        Me.Menu_All = New System.Windows.Forms.MenuStrip()
        Me.Mnu_Template = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Option = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Instruments = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Vedomost = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Numeration = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Atribut = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_PasteText = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_LineToFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_RenameTab = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_CheckNomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Commands = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_OpenListFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_SaveListFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_SelWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_SelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_PublishPrinter = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_PublishPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_ExportExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_VidelitRamki = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_NeVidelitRamki = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_VieportOFF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_VieportON = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ComSep7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Mnu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Lang = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_LangCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.Mnu_Bit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Day = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ProfilCombo = New System.Windows.Forms.ToolStripComboBox()
        Me.Mnu_Profil = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ProfilAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_ProfilDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ListBox_Sloi = New System.Windows.Forms.CheckedListBox()
        Me.Panel_Knopki = New System.Windows.Forms.Panel()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Menu_DopFunction = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_SozdatListi = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_ExportListov = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_ExportFormatov = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_SobratVfail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_EditPMPFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_EditPropLayouts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_EditPropDocs = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_Verh = New System.Windows.Forms.Panel()
        Me.Group_Poliline = New System.Windows.Forms.GroupBox()
        Me.Check_PoiskTable = New System.Windows.Forms.CheckBox()
        Me.Button_HelpSPDS = New System.Windows.Forms.Button()
        Me.Check_PoiskReversObject = New System.Windows.Forms.CheckBox()
        Me.Check_PoiskProxy = New System.Windows.Forms.CheckBox()
        Me.Button_ProvSPDS = New System.Windows.Forms.Button()
        Me.Button_ReversObject = New System.Windows.Forms.Button()
        Me.Group_Sort = New System.Windows.Forms.GroupBox()
        Me.Panel_ByLineNaprav = New System.Windows.Forms.Panel()
        Me.Radio_SortirovkaByLineVertVniz = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaByLineGorVprav = New System.Windows.Forms.RadioButton()
        Me.Group_SortirovkaLayout = New System.Windows.Forms.GroupBox()
        Me.Radio_SortirovkaLayoutByName = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaLayoutByOrder = New System.Windows.Forms.RadioButton()
        Me.Radio_SortirovkaByLine = New System.Windows.Forms.RadioButton()
        Me.Picture_SortirovkaXY = New System.Windows.Forms.PictureBox()
        Me.Picture_SortirovkaXY2 = New System.Windows.Forms.PictureBox()
        Me.Picture_SortirovkaYX = New System.Windows.Forms.PictureBox()
        Me.Picture_SortirovkaYX2 = New System.Windows.Forms.PictureBox()
        Me.Picture_Dopusk = New System.Windows.Forms.PictureBox()
        Me.Group_TolkoVSloe = New System.Windows.Forms.GroupBox()
        Me.Combo_ImiaSloyRamka = New System.Windows.Forms.ComboBox()
        Me.Group_Block = New System.Windows.Forms.GroupBox()
        Me.Text_NameBlock = New System.Windows.Forms.TextBox()
        Me.Group_PolniiPoisk = New System.Windows.Forms.GroupBox()
        Me.Radio_BistriiPoisk = New System.Windows.Forms.RadioButton()
        Me.Radio_PolniiPoisk = New System.Windows.Forms.RadioButton()
        Me.Group_Osnovnoe = New System.Windows.Forms.GroupBox()
        Me.Group_VersiaCAD = New System.Windows.Forms.GroupBox()
        Me.TXT_VersiaCAD = New System.Windows.Forms.Label()
        Me.Combo_VersiaCAD = New System.Windows.Forms.ComboBox()
        Me.Combo_NomerAutoCAD = New System.Windows.Forms.ComboBox()
        Me.Group_Poisk = New System.Windows.Forms.GroupBox()
        Me.Button_Mashtab5 = New System.Windows.Forms.Button()
        Me.Button_Mashtab4 = New System.Windows.Forms.Button()
        Me.Button_Mashtab3 = New System.Windows.Forms.Button()
        Me.Button_Mashtab2 = New System.Windows.Forms.Button()
        Me.Button_Mashtab1 = New System.Windows.Forms.Button()
        Me.Check_Mashtab5 = New System.Windows.Forms.CheckBox()
        Me.Check_Mashtab4 = New System.Windows.Forms.CheckBox()
        Me.Check_Mashtab3 = New System.Windows.Forms.CheckBox()
        Me.Check_Mashtab2 = New System.Windows.Forms.CheckBox()
        Me.Check_Mashtab1 = New System.Windows.Forms.CheckBox()
        Me.Text_Mashtab1 = New System.Windows.Forms.TextBox()
        Me.Text_Mashtab2 = New System.Windows.Forms.TextBox()
        Me.Text_Mashtab3 = New System.Windows.Forms.TextBox()
        Me.Text_Mashtab4 = New System.Windows.Forms.TextBox()
        Me.Text_Mashtab5 = New System.Windows.Forms.TextBox()
        Me.Panel_Centr = New System.Windows.Forms.Panel()
        Me.Button_VernutInDrawing = New System.Windows.Forms.Button()
        Me.Button_PokazatStolbci = New System.Windows.Forms.Button()
        Me.TXT_Shabloni = New System.Windows.Forms.Label()
        Me.Button_Deystvie = New System.Windows.Forms.Button()
        Me.Combo_Shabloni = New System.Windows.Forms.ComboBox()
        Me.Panel_Niz = New System.Windows.Forms.Panel()
        Me.Check_PublishByFile = New System.Windows.Forms.CheckBox()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Check_PublishByLine = New System.Windows.Forms.CheckBox()
        Me.Check_PublishByZadanie = New System.Windows.Forms.CheckBox()
        Me.TXT_Text_PrintCopy = New System.Windows.Forms.Label()
        Me.Check_Zadanie = New System.Windows.Forms.CheckBox()
        Me.Button_NaitiFormati = New System.Windows.Forms.Button()
        Me.TXT_VremiaObrabotki = New System.Windows.Forms.Label()
        Me.TXT_NaidenoVsego = New System.Windows.Forms.Label()
        Me.Button_VibratNaitiFormati = New System.Windows.Forms.Button()
        Me.Panel_Tablica = New System.Windows.Forms.Panel()
        Me.NewProgressBar = New jalrorio.ZProgressBar()
        Me.Picture_PokazatRamku = New System.Windows.Forms.PictureBox()
        Me.Combo_PerevorotLista = New System.Windows.Forms.ComboBox()
        Me.Print1Tablica = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContMenu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_DeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_ZRazdelit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_AllByActive = New System.Windows.Forms.ToolStripMenuItem()
        Me.Group_PoiskReversObject = New System.Windows.Forms.GroupBox()
        Me.Timer_AutoFolderPrint = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Menu_All.SuspendLayout()
        Me.Panel_Knopki.SuspendLayout()
        Me.Menu_DopFunction.SuspendLayout()
        Me.Panel_Verh.SuspendLayout()
        Me.Group_Poliline.SuspendLayout()
        Me.Group_Sort.SuspendLayout()
        Me.Panel_ByLineNaprav.SuspendLayout()
        Me.Group_SortirovkaLayout.SuspendLayout()
        CType(Me.Picture_SortirovkaXY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture_SortirovkaXY2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture_SortirovkaYX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture_SortirovkaYX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture_Dopusk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_TolkoVSloe.SuspendLayout()
        Me.Group_Block.SuspendLayout()
        Me.Group_PolniiPoisk.SuspendLayout()
        Me.Group_Osnovnoe.SuspendLayout()
        Me.Group_VersiaCAD.SuspendLayout()
        Me.Group_Poisk.SuspendLayout()
        Me.Panel_Centr.SuspendLayout()
        Me.Panel_Niz.SuspendLayout()
        Me.Panel_Tablica.SuspendLayout()
        CType(Me.Picture_PokazatRamku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Print1Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_CountA4
        '
        Me.Button_CountA4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CountA4.Location = New System.Drawing.Point(422, 1)
        Me.Button_CountA4.Name = "Button_CountA4"
        Me.Button_CountA4.Size = New System.Drawing.Size(32, 24)
        Me.Button_CountA4.TabIndex = 130
        Me.Button_CountA4.Text = "A4"
        Me.ToolTip1.SetToolTip(Me.Button_CountA4, "Всего листов при делении на форматы A4")
        Me.Button_CountA4.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaСolumns
        '
        Me.Radio_SortirovkaСolumns.AutoSize = True
        Me.Radio_SortirovkaСolumns.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaСolumns.Location = New System.Drawing.Point(8, 142)
        Me.Radio_SortirovkaСolumns.Name = "Radio_SortirovkaСolumns"
        Me.Radio_SortirovkaСolumns.Size = New System.Drawing.Size(88, 17)
        Me.Radio_SortirovkaСolumns.TabIndex = 58
        Me.Radio_SortirovkaСolumns.Text = "По столбцам"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaСolumns, "Сортировка таблицы по щелчку на столбце")
        Me.Radio_SortirovkaСolumns.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaYX
        '
        Me.Radio_SortirovkaYX.AutoSize = True
        Me.Radio_SortirovkaYX.Checked = True
        Me.Radio_SortirovkaYX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaYX.Location = New System.Drawing.Point(8, 16)
        Me.Radio_SortirovkaYX.Name = "Radio_SortirovkaYX"
        Me.Radio_SortirovkaYX.Size = New System.Drawing.Size(41, 17)
        Me.Radio_SortirovkaYX.TabIndex = 57
        Me.Radio_SortirovkaYX.TabStop = True
        Me.Radio_SortirovkaYX.Text = "Y-X"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaYX, "Сортировка форматов по расположению на чертеже - сверху вниз - слева на право")
        Me.Radio_SortirovkaYX.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaXY
        '
        Me.Radio_SortirovkaXY.AutoSize = True
        Me.Radio_SortirovkaXY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaXY.Location = New System.Drawing.Point(8, 40)
        Me.Radio_SortirovkaXY.Name = "Radio_SortirovkaXY"
        Me.Radio_SortirovkaXY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Radio_SortirovkaXY.Size = New System.Drawing.Size(41, 17)
        Me.Radio_SortirovkaXY.TabIndex = 56
        Me.Radio_SortirovkaXY.Text = "X-Y"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaXY, "Сортировка форматов по расположению на чертеже - слева на право - сверху вниз")
        Me.Radio_SortirovkaXY.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaFormat
        '
        Me.Radio_SortirovkaFormat.AutoSize = True
        Me.Radio_SortirovkaFormat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaFormat.Location = New System.Drawing.Point(8, 123)
        Me.Radio_SortirovkaFormat.Name = "Radio_SortirovkaFormat"
        Me.Radio_SortirovkaFormat.Size = New System.Drawing.Size(85, 17)
        Me.Radio_SortirovkaFormat.TabIndex = 55
        Me.Radio_SortirovkaFormat.Text = "По формату"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaFormat, "Сортировка форматов по наименованию формата")
        Me.Radio_SortirovkaFormat.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaList
        '
        Me.Radio_SortirovkaList.AutoSize = True
        Me.Radio_SortirovkaList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaList.Location = New System.Drawing.Point(8, 83)
        Me.Radio_SortirovkaList.Name = "Radio_SortirovkaList"
        Me.Radio_SortirovkaList.Size = New System.Drawing.Size(86, 17)
        Me.Radio_SortirovkaList.TabIndex = 54
        Me.Radio_SortirovkaList.Text = "По № листа"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaList, "Сортировка форматов по номеру листа чертежа или значению атрибута в блоке")
        Me.Radio_SortirovkaList.UseVisualStyleBackColor = True
        '
        'Check_UchetImeniSort
        '
        Me.Check_UchetImeniSort.AutoSize = True
        Me.Check_UchetImeniSort.Enabled = False
        Me.Check_UchetImeniSort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetImeniSort.Location = New System.Drawing.Point(136, 83)
        Me.Check_UchetImeniSort.Name = "Check_UchetImeniSort"
        Me.Check_UchetImeniSort.Size = New System.Drawing.Size(84, 17)
        Me.Check_UchetImeniSort.TabIndex = 53
        Me.Check_UchetImeniSort.Text = "Учет имени"
        Me.ToolTip1.SetToolTip(Me.Check_UchetImeniSort, "При сортировке по номеру листа учитывать имена файлов и вкладки.")
        Me.Check_UchetImeniSort.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaYX2
        '
        Me.Radio_SortirovkaYX2.AutoSize = True
        Me.Radio_SortirovkaYX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaYX2.Location = New System.Drawing.Point(80, 16)
        Me.Radio_SortirovkaYX2.Name = "Radio_SortirovkaYX2"
        Me.Radio_SortirovkaYX2.Size = New System.Drawing.Size(41, 17)
        Me.Radio_SortirovkaYX2.TabIndex = 52
        Me.Radio_SortirovkaYX2.Text = "Y-X"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaYX2, "Сортировка форматов по расположению на чертеже - снизу вверх - слева на право")
        Me.Radio_SortirovkaYX2.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaXY2
        '
        Me.Radio_SortirovkaXY2.AutoSize = True
        Me.Radio_SortirovkaXY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaXY2.Location = New System.Drawing.Point(80, 40)
        Me.Radio_SortirovkaXY2.Name = "Radio_SortirovkaXY2"
        Me.Radio_SortirovkaXY2.Size = New System.Drawing.Size(41, 17)
        Me.Radio_SortirovkaXY2.TabIndex = 51
        Me.Radio_SortirovkaXY2.Text = "X-Y"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaXY2, "Сортировка форматов по расположению на чертеже - слева на право - снизу вверх")
        Me.Radio_SortirovkaXY2.UseVisualStyleBackColor = True
        '
        'Combo_Dopusk
        '
        Me.Combo_Dopusk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Dopusk.Items.AddRange(New Object() {"0", "10", "100"})
        Me.Combo_Dopusk.Location = New System.Drawing.Point(158, 32)
        Me.Combo_Dopusk.Name = "Combo_Dopusk"
        Me.Combo_Dopusk.Size = New System.Drawing.Size(51, 21)
        Me.Combo_Dopusk.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.Combo_Dopusk, "Если рамки находятся не точно на одной линии то установить более 0")
        '
        'Check_SortirovkaPoVerhu
        '
        Me.Check_SortirovkaPoVerhu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_SortirovkaPoVerhu.Location = New System.Drawing.Point(235, 25)
        Me.Check_SortirovkaPoVerhu.Name = "Check_SortirovkaPoVerhu"
        Me.Check_SortirovkaPoVerhu.Size = New System.Drawing.Size(13, 13)
        Me.Check_SortirovkaPoVerhu.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Check_SortirovkaPoVerhu, "Точка отсчета для сортировки по координатам - правый верх")
        Me.Check_SortirovkaPoVerhu.UseVisualStyleBackColor = True
        '
        'Check_SortirovkaPoNizu
        '
        Me.Check_SortirovkaPoNizu.Checked = True
        Me.Check_SortirovkaPoNizu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_SortirovkaPoNizu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_SortirovkaPoNizu.Location = New System.Drawing.Point(215, 40)
        Me.Check_SortirovkaPoNizu.Name = "Check_SortirovkaPoNizu"
        Me.Check_SortirovkaPoNizu.Size = New System.Drawing.Size(13, 13)
        Me.Check_SortirovkaPoNizu.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.Check_SortirovkaPoNizu, "Точка отсчета для сортировки по координатам - левый низ")
        Me.Check_SortirovkaPoNizu.UseVisualStyleBackColor = True
        '
        'Check_UchetShifrSort
        '
        Me.Check_UchetShifrSort.AutoSize = True
        Me.Check_UchetShifrSort.Enabled = False
        Me.Check_UchetShifrSort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetShifrSort.Location = New System.Drawing.Point(136, 102)
        Me.Check_UchetShifrSort.Name = "Check_UchetShifrSort"
        Me.Check_UchetShifrSort.Size = New System.Drawing.Size(88, 17)
        Me.Check_UchetShifrSort.TabIndex = 43
        Me.Check_UchetShifrSort.Text = "Учет шифра"
        Me.ToolTip1.SetToolTip(Me.Check_UchetShifrSort, "При сортировке по номеру листа учитывать шифр чертежей.")
        Me.Check_UchetShifrSort.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaStranica
        '
        Me.Radio_SortirovkaStranica.AutoSize = True
        Me.Radio_SortirovkaStranica.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaStranica.Location = New System.Drawing.Point(8, 102)
        Me.Radio_SortirovkaStranica.Name = "Radio_SortirovkaStranica"
        Me.Radio_SortirovkaStranica.Size = New System.Drawing.Size(106, 17)
        Me.Radio_SortirovkaStranica.TabIndex = 42
        Me.Radio_SortirovkaStranica.Text = "По № страницы"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaStranica, "Сортировка форматов по номеру страницы")
        Me.Radio_SortirovkaStranica.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaVkladka
        '
        Me.Radio_SortirovkaVkladka.AutoSize = True
        Me.Radio_SortirovkaVkladka.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaVkladka.Location = New System.Drawing.Point(8, 162)
        Me.Radio_SortirovkaVkladka.Name = "Radio_SortirovkaVkladka"
        Me.Radio_SortirovkaVkladka.Size = New System.Drawing.Size(90, 17)
        Me.Radio_SortirovkaVkladka.TabIndex = 41
        Me.Radio_SortirovkaVkladka.Text = "По вкладкам"
        Me.ToolTip1.SetToolTip(Me.Radio_SortirovkaVkladka, "Сортировка таблицы по порядку вкладок как в файле")
        Me.Radio_SortirovkaVkladka.UseVisualStyleBackColor = True
        '
        'TXT_Dopusk
        '
        Me.TXT_Dopusk.AutoSize = True
        Me.TXT_Dopusk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Dopusk.Location = New System.Drawing.Point(154, 14)
        Me.TXT_Dopusk.Name = "TXT_Dopusk"
        Me.TXT_Dopusk.Size = New System.Drawing.Size(51, 13)
        Me.TXT_Dopusk.TabIndex = 59
        Me.TXT_Dopusk.Text = "Допуск :"
        Me.ToolTip1.SetToolTip(Me.TXT_Dopusk, "Если рамки находятся не точно на одной линии то установить более 0")
        '
        'Radio_DokumentAll
        '
        Me.Radio_DokumentAll.AutoSize = True
        Me.Radio_DokumentAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_DokumentAll.Location = New System.Drawing.Point(6, 37)
        Me.Radio_DokumentAll.Name = "Radio_DokumentAll"
        Me.Radio_DokumentAll.Size = New System.Drawing.Size(182, 17)
        Me.Radio_DokumentAll.TabIndex = 39
        Me.Radio_DokumentAll.Text = "Во всех открытых документах"
        Me.ToolTip1.SetToolTip(Me.Radio_DokumentAll, "Учитывать форматы во всех открытых документах (файлах)")
        Me.Radio_DokumentAll.UseVisualStyleBackColor = True
        '
        'Check_VModeli
        '
        Me.Check_VModeli.AutoSize = True
        Me.Check_VModeli.Checked = True
        Me.Check_VModeli.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VModeli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VModeli.Location = New System.Drawing.Point(29, 75)
        Me.Check_VModeli.Name = "Check_VModeli"
        Me.Check_VModeli.Size = New System.Drawing.Size(107, 17)
        Me.Check_VModeli.TabIndex = 38
        Me.Check_VModeli.Text = "Поиск в Модель"
        Me.ToolTip1.SetToolTip(Me.Check_VModeli, "Учитывать форматы которые находятся во вкладке Модель")
        Me.Check_VModeli.UseVisualStyleBackColor = True
        '
        'Check_VListe
        '
        Me.Check_VListe.AutoSize = True
        Me.Check_VListe.Checked = True
        Me.Check_VListe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VListe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VListe.Location = New System.Drawing.Point(29, 96)
        Me.Check_VListe.Name = "Check_VListe"
        Me.Check_VListe.Size = New System.Drawing.Size(104, 17)
        Me.Check_VListe.TabIndex = 37
        Me.Check_VListe.Text = "Поиск в Листах"
        Me.ToolTip1.SetToolTip(Me.Check_VListe, "Учитывать форматы которые находятся во вкладке Лист (листы)")
        Me.Check_VListe.UseVisualStyleBackColor = True
        '
        'Radio_DokumentActiv
        '
        Me.Radio_DokumentActiv.AutoSize = True
        Me.Radio_DokumentActiv.Checked = True
        Me.Radio_DokumentActiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_DokumentActiv.Location = New System.Drawing.Point(6, 20)
        Me.Radio_DokumentActiv.Name = "Radio_DokumentActiv"
        Me.Radio_DokumentActiv.Size = New System.Drawing.Size(140, 17)
        Me.Radio_DokumentActiv.TabIndex = 36
        Me.Radio_DokumentActiv.TabStop = True
        Me.Radio_DokumentActiv.Text = "В активном документе"
        Me.ToolTip1.SetToolTip(Me.Radio_DokumentActiv, "Учитывать форматы только в активном документе  (файле)")
        Me.Radio_DokumentActiv.UseVisualStyleBackColor = True
        '
        'Check_VAktivnoiVkladke
        '
        Me.Check_VAktivnoiVkladke.AutoSize = True
        Me.Check_VAktivnoiVkladke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VAktivnoiVkladke.Location = New System.Drawing.Point(29, 115)
        Me.Check_VAktivnoiVkladke.Name = "Check_VAktivnoiVkladke"
        Me.Check_VAktivnoiVkladke.Size = New System.Drawing.Size(168, 17)
        Me.Check_VAktivnoiVkladke.TabIndex = 35
        Me.Check_VAktivnoiVkladke.Text = "Только в активной вкладке"
        Me.ToolTip1.SetToolTip(Me.Check_VAktivnoiVkladke, "Учитывать форматы которые находятся только в активной вкладке Лист или Модель")
        Me.Check_VAktivnoiVkladke.UseVisualStyleBackColor = True
        '
        'Radio_PoiskVPapke
        '
        Me.Radio_PoiskVPapke.AutoSize = True
        Me.Radio_PoiskVPapke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_PoiskVPapke.Location = New System.Drawing.Point(6, 54)
        Me.Radio_PoiskVPapke.Name = "Radio_PoiskVPapke"
        Me.Radio_PoiskVPapke.Size = New System.Drawing.Size(64, 17)
        Me.Radio_PoiskVPapke.TabIndex = 34
        Me.Radio_PoiskVPapke.Text = "В папке"
        Me.ToolTip1.SetToolTip(Me.Radio_PoiskVPapke, "Автоматическая печать выбранных файлов или из выбранной папки")
        Me.Radio_PoiskVPapke.UseVisualStyleBackColor = True
        '
        'Text_ActivMashtab
        '
        Me.Text_ActivMashtab.Location = New System.Drawing.Point(34, 16)
        Me.Text_ActivMashtab.MaxLength = 0
        Me.Text_ActivMashtab.Name = "Text_ActivMashtab"
        Me.Text_ActivMashtab.Size = New System.Drawing.Size(65, 21)
        Me.Text_ActivMashtab.TabIndex = 31
        Me.Text_ActivMashtab.Text = "1"
        Me.Text_ActivMashtab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Text_ActivMashtab, "Если рамки увеличены, то указать во сколько раз.")
        '
        'Check_TolkoSAtributami
        '
        Me.Check_TolkoSAtributami.AutoSize = True
        Me.Check_TolkoSAtributami.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_TolkoSAtributami.Location = New System.Drawing.Point(6, 107)
        Me.Check_TolkoSAtributami.Name = "Check_TolkoSAtributami"
        Me.Check_TolkoSAtributami.Size = New System.Drawing.Size(133, 17)
        Me.Check_TolkoSAtributami.TabIndex = 29
        Me.Check_TolkoSAtributami.Text = "Только с атрибутами"
        Me.ToolTip1.SetToolTip(Me.Check_TolkoSAtributami, "Учитывать только форматы в которых имеются атрибуты")
        Me.Check_TolkoSAtributami.UseVisualStyleBackColor = True
        '
        'Check_UchetDinamicBloki
        '
        Me.Check_UchetDinamicBloki.AutoSize = True
        Me.Check_UchetDinamicBloki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetDinamicBloki.Location = New System.Drawing.Point(6, 84)
        Me.Check_UchetDinamicBloki.Name = "Check_UchetDinamicBloki"
        Me.Check_UchetDinamicBloki.Size = New System.Drawing.Size(137, 17)
        Me.Check_UchetDinamicBloki.TabIndex = 28
        Me.Check_UchetDinamicBloki.Text = "Только динамические"
        Me.ToolTip1.SetToolTip(Me.Check_UchetDinamicBloki, "Учитывать только форматы созданные с помощью динамических блоков.")
        Me.Check_UchetDinamicBloki.UseVisualStyleBackColor = True
        '
        'Check_UchetVlojeniiBloki
        '
        Me.Check_UchetVlojeniiBloki.AutoSize = True
        Me.Check_UchetVlojeniiBloki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetVlojeniiBloki.Location = New System.Drawing.Point(6, 60)
        Me.Check_UchetVlojeniiBloki.Name = "Check_UchetVlojeniiBloki"
        Me.Check_UchetVlojeniiBloki.Size = New System.Drawing.Size(117, 17)
        Me.Check_UchetVlojeniiBloki.TabIndex = 27
        Me.Check_UchetVlojeniiBloki.Text = "Вложенные блоки"
        Me.ToolTip1.SetToolTip(Me.Check_UchetVlojeniiBloki, "Производить поиск форматов во вложенных блоках (блок в блоке, матрёшка).")
        Me.Check_UchetVlojeniiBloki.UseVisualStyleBackColor = True
        '
        'Check_TolkoSNameBlock
        '
        Me.Check_TolkoSNameBlock.AutoSize = True
        Me.Check_TolkoSNameBlock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_TolkoSNameBlock.Location = New System.Drawing.Point(6, 130)
        Me.Check_TolkoSNameBlock.Name = "Check_TolkoSNameBlock"
        Me.Check_TolkoSNameBlock.Size = New System.Drawing.Size(109, 17)
        Me.Check_TolkoSNameBlock.TabIndex = 26
        Me.Check_TolkoSNameBlock.Text = "Только с именем"
        Me.ToolTip1.SetToolTip(Me.Check_TolkoSNameBlock, "Учитывать только форматы с указаными именами блоков, указать через запятую.")
        Me.Check_TolkoSNameBlock.UseVisualStyleBackColor = True
        '
        'Check_MashtabPoBlock
        '
        Me.Check_MashtabPoBlock.AutoSize = True
        Me.Check_MashtabPoBlock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_MashtabPoBlock.Location = New System.Drawing.Point(6, 19)
        Me.Check_MashtabPoBlock.Name = "Check_MashtabPoBlock"
        Me.Check_MashtabPoBlock.Size = New System.Drawing.Size(119, 17)
        Me.Check_MashtabPoBlock.TabIndex = 22
        Me.Check_MashtabPoBlock.Text = "Масштаб по блоку"
        Me.ToolTip1.SetToolTip(Me.Check_MashtabPoBlock, "Принудительно установить масштаб по масштабу блока. Применять при разных масштаба" &
        "х в одной модели.")
        Me.Check_MashtabPoBlock.UseVisualStyleBackColor = True
        '
        'Check_BlockPoGabaritu
        '
        Me.Check_BlockPoGabaritu.AutoSize = True
        Me.Check_BlockPoGabaritu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_BlockPoGabaritu.Location = New System.Drawing.Point(6, 38)
        Me.Check_BlockPoGabaritu.Name = "Check_BlockPoGabaritu"
        Me.Check_BlockPoGabaritu.Size = New System.Drawing.Size(89, 17)
        Me.Check_BlockPoGabaritu.TabIndex = 21
        Me.Check_BlockPoGabaritu.Text = "По габариту"
        Me.ToolTip1.SetToolTip(Me.Check_BlockPoGabaritu, "Поиск по внешним размерам блока. Иначе поиск по полилинии внутри блока.")
        Me.Check_BlockPoGabaritu.UseVisualStyleBackColor = True
        '
        'Check_TolkoZamknutai
        '
        Me.Check_TolkoZamknutai.AutoSize = True
        Me.Check_TolkoZamknutai.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_TolkoZamknutai.Location = New System.Drawing.Point(6, 136)
        Me.Check_TolkoZamknutai.Name = "Check_TolkoZamknutai"
        Me.Check_TolkoZamknutai.Size = New System.Drawing.Size(175, 17)
        Me.Check_TolkoZamknutai.TabIndex = 19
        Me.Check_TolkoZamknutai.Text = "Только замкнутая полилиния"
        Me.ToolTip1.SetToolTip(Me.Check_TolkoZamknutai, "Учитывать форматы образованные только замкнутой полилинией (внешняя рамка)")
        Me.Check_TolkoZamknutai.UseVisualStyleBackColor = True
        '
        'Check_PoiskPoliLinii
        '
        Me.Check_PoiskPoliLinii.AutoSize = True
        Me.Check_PoiskPoliLinii.Checked = True
        Me.Check_PoiskPoliLinii.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_PoiskPoliLinii.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskPoliLinii.Location = New System.Drawing.Point(6, 19)
        Me.Check_PoiskPoliLinii.Name = "Check_PoiskPoliLinii"
        Me.Check_PoiskPoliLinii.Size = New System.Drawing.Size(87, 17)
        Me.Check_PoiskPoliLinii.TabIndex = 18
        Me.Check_PoiskPoliLinii.Text = "Полилинией"
        Me.ToolTip1.SetToolTip(Me.Check_PoiskPoliLinii, "Убрать галочку если только все форматы созданы блоками или СПДС")
        Me.Check_PoiskPoliLinii.UseVisualStyleBackColor = True
        '
        'Check_PoiskVIEWPORT
        '
        Me.Check_PoiskVIEWPORT.AutoSize = True
        Me.Check_PoiskVIEWPORT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskVIEWPORT.Location = New System.Drawing.Point(6, 58)
        Me.Check_PoiskVIEWPORT.Name = "Check_PoiskVIEWPORT"
        Me.Check_PoiskVIEWPORT.Size = New System.Drawing.Size(161, 17)
        Me.Check_PoiskVIEWPORT.TabIndex = 17
        Me.Check_PoiskVIEWPORT.Text = "Вьюпортом (вид. экраном)"
        Me.ToolTip1.SetToolTip(Me.Check_PoiskVIEWPORT, "Искать и обрабатывать видовые экраны как полилинии.")
        Me.Check_PoiskVIEWPORT.UseVisualStyleBackColor = True
        '
        'Check_PoiskOtrezkiVramki
        '
        Me.Check_PoiskOtrezkiVramki.AutoSize = True
        Me.Check_PoiskOtrezkiVramki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskOtrezkiVramki.Location = New System.Drawing.Point(6, 37)
        Me.Check_PoiskOtrezkiVramki.Name = "Check_PoiskOtrezkiVramki"
        Me.Check_PoiskOtrezkiVramki.Size = New System.Drawing.Size(81, 17)
        Me.Check_PoiskOtrezkiVramki.TabIndex = 16
        Me.Check_PoiskOtrezkiVramki.Text = "Отрезками"
        Me.ToolTip1.SetToolTip(Me.Check_PoiskOtrezkiVramki, "Перед поиском полилиний автоматически запускать поиск рамок выполненных отрезками" &
        " и преобразовывать в полилинии.")
        Me.Check_PoiskOtrezkiVramki.UseVisualStyleBackColor = True
        '
        'Check_UchetBloki
        '
        Me.Check_UchetBloki.AutoSize = True
        Me.Check_UchetBloki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetBloki.Location = New System.Drawing.Point(153, 19)
        Me.Check_UchetBloki.Name = "Check_UchetBloki"
        Me.Check_UchetBloki.Size = New System.Drawing.Size(62, 17)
        Me.Check_UchetBloki.TabIndex = 15
        Me.Check_UchetBloki.Text = "Блоком"
        Me.ToolTip1.SetToolTip(Me.Check_UchetBloki, "Учитывать форматы созданные с помощью блоков.")
        Me.Check_UchetBloki.UseVisualStyleBackColor = True
        '
        'Check_UchetSPDS
        '
        Me.Check_UchetSPDS.AutoSize = True
        Me.Check_UchetSPDS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetSPDS.Location = New System.Drawing.Point(30, 110)
        Me.Check_UchetSPDS.Name = "Check_UchetSPDS"
        Me.Check_UchetSPDS.Size = New System.Drawing.Size(102, 17)
        Me.Check_UchetSPDS.TabIndex = 13
        Me.Check_UchetSPDS.Text = "СПДС GraphiCS"
        Me.ToolTip1.SetToolTip(Me.Check_UchetSPDS, "Учитывать форматы созданные с помощью СПДС")
        Me.Check_UchetSPDS.UseVisualStyleBackColor = True
        '
        'Check_DeystvieStart
        '
        Me.Check_DeystvieStart.AutoSize = True
        Me.Check_DeystvieStart.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_DeystvieStart.Location = New System.Drawing.Point(597, 7)
        Me.Check_DeystvieStart.Name = "Check_DeystvieStart"
        Me.Check_DeystvieStart.Size = New System.Drawing.Size(75, 17)
        Me.Check_DeystvieStart.TabIndex = 66
        Me.Check_DeystvieStart.Text = "Действие"
        Me.ToolTip1.SetToolTip(Me.Check_DeystvieStart, "Выполнить определённое действие перед/после основной команды. Выбор действия во в" &
        "кладке Настройка.")
        Me.Check_DeystvieStart.UseVisualStyleBackColor = True
        '
        'Check_AutoFolderPrint
        '
        Me.Check_AutoFolderPrint.AutoSize = True
        Me.Check_AutoFolderPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_AutoFolderPrint.Location = New System.Drawing.Point(470, 7)
        Me.Check_AutoFolderPrint.Name = "Check_AutoFolderPrint"
        Me.Check_AutoFolderPrint.Size = New System.Drawing.Size(88, 17)
        Me.Check_AutoFolderPrint.TabIndex = 65
        Me.Check_AutoFolderPrint.Text = "АвтоПечать"
        Me.ToolTip1.SetToolTip(Me.Check_AutoFolderPrint, "Автоматическая печать файлов из указанной папки. Смотри Настройки.")
        Me.Check_AutoFolderPrint.UseVisualStyleBackColor = True
        '
        'Text_PrintCopy
        '
        Me.Text_PrintCopy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Text_PrintCopy.Location = New System.Drawing.Point(1175, 15)
        Me.Text_PrintCopy.MaxLength = 0
        Me.Text_PrintCopy.Name = "Text_PrintCopy"
        Me.Text_PrintCopy.Size = New System.Drawing.Size(51, 21)
        Me.Text_PrintCopy.TabIndex = 127
        Me.Text_PrintCopy.Text = "1"
        Me.Text_PrintCopy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Text_PrintCopy, """Разобрать по копиям"" - печать повторяется автоматически указанное количество раз для вс" &
        "ей таблицы.")
        '
        'Button_PublishPrinter
        '
        Me.Button_PublishPrinter.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_PublishPrinter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PublishPrinter.Location = New System.Drawing.Point(625, 10)
        Me.Button_PublishPrinter.Name = "Button_PublishPrinter"
        Me.Button_PublishPrinter.Size = New System.Drawing.Size(90, 40)
        Me.Button_PublishPrinter.TabIndex = 124
        Me.Button_PublishPrinter.Text = "Публикация на принтер"
        Me.ToolTip1.SetToolTip(Me.Button_PublishPrinter, "Публикация с параметрами заданными в настройках.")
        Me.Button_PublishPrinter.UseVisualStyleBackColor = True
        Me.Button_PublishPrinter.Visible = False
        '
        'Check_UshotProzrachnost
        '
        Me.Check_UshotProzrachnost.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_UshotProzrachnost.AutoSize = True
        Me.Check_UshotProzrachnost.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UshotProzrachnost.Location = New System.Drawing.Point(1123, 38)
        Me.Check_UshotProzrachnost.Name = "Check_UshotProzrachnost"
        Me.Check_UshotProzrachnost.Size = New System.Drawing.Size(97, 17)
        Me.Check_UshotProzrachnost.TabIndex = 122
        Me.Check_UshotProzrachnost.Text = "Прозрачность"
        Me.ToolTip1.SetToolTip(Me.Check_UshotProzrachnost, "Внимание !!! Тормоз печати ! При отправке на печать включается обработка элементов" &
        " с прозрачностью.")
        Me.Check_UshotProzrachnost.UseVisualStyleBackColor = True
        '
        'Button_PUBLISH
        '
        Me.Button_PUBLISH.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_PUBLISH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PUBLISH.Location = New System.Drawing.Point(820, 10)
        Me.Button_PUBLISH.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Button_PUBLISH.Name = "Button_PUBLISH"
        Me.Button_PUBLISH.Size = New System.Drawing.Size(95, 40)
        Me.Button_PUBLISH.TabIndex = 125
        Me.Button_PUBLISH.Text = "Публикация в PDF"
        Me.ToolTip1.SetToolTip(Me.Button_PUBLISH, "Прямая печать в многостраничный PDF файл с автоматическим разворотом листов. Прин" &
        "тер по умолчанию DWG to PDF.")
        Me.Button_PUBLISH.UseVisualStyleBackColor = True
        '
        'Check_DobavitVtablicu
        '
        Me.Check_DobavitVtablicu.AutoSize = True
        Me.Check_DobavitVtablicu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_DobavitVtablicu.Location = New System.Drawing.Point(220, 12)
        Me.Check_DobavitVtablicu.Name = "Check_DobavitVtablicu"
        Me.Check_DobavitVtablicu.Size = New System.Drawing.Size(124, 17)
        Me.Check_DobavitVtablicu.TabIndex = 96
        Me.Check_DobavitVtablicu.Text = "Добавить к набору"
        Me.ToolTip1.SetToolTip(Me.Check_DobavitVtablicu, "Если галочка отмечена, то при новом поиске рамки добавляются к существующим в таб" &
        "лице.")
        Me.Check_DobavitVtablicu.UseVisualStyleBackColor = True
        '
        'Combo_NamePrinter
        '
        Me.Combo_NamePrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_NamePrinter.Location = New System.Drawing.Point(128, 75)
        Me.Combo_NamePrinter.Name = "Combo_NamePrinter"
        Me.Combo_NamePrinter.Size = New System.Drawing.Size(100, 21)
        Me.Combo_NamePrinter.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.Combo_NamePrinter, "Укажите необходимый принтер")
        Me.Combo_NamePrinter.Visible = False
        '
        'Combo_FormatLista
        '
        Me.Combo_FormatLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_FormatLista.Location = New System.Drawing.Point(128, 106)
        Me.Combo_FormatLista.Name = "Combo_FormatLista"
        Me.Combo_FormatLista.Size = New System.Drawing.Size(96, 21)
        Me.Combo_FormatLista.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.Combo_FormatLista, "Укажите формат листа бумаги для печати")
        Me.Combo_FormatLista.Visible = False
        '
        'Combo_StilPeshati
        '
        Me.Combo_StilPeshati.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_StilPeshati.Location = New System.Drawing.Point(128, 145)
        Me.Combo_StilPeshati.Name = "Combo_StilPeshati"
        Me.Combo_StilPeshati.Size = New System.Drawing.Size(98, 21)
        Me.Combo_StilPeshati.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.Combo_StilPeshati, "Укажите стиль печати")
        Me.Combo_StilPeshati.Visible = False
        '
        'Button_VieportON
        '
        Me.Button_VieportON.Image = CType(resources.GetObject("Button_VieportON.Image"), System.Drawing.Image)
        Me.Button_VieportON.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VieportON.Location = New System.Drawing.Point(538, 1)
        Me.Button_VieportON.Name = "Button_VieportON"
        Me.Button_VieportON.Size = New System.Drawing.Size(30, 24)
        Me.Button_VieportON.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.Button_VieportON, "Включение вьюпортов на всех листах.")
        Me.Button_VieportON.UseVisualStyleBackColor = True
        '
        'Button_VieportOFF
        '
        Me.Button_VieportOFF.Image = CType(resources.GetObject("Button_VieportOFF.Image"), System.Drawing.Image)
        Me.Button_VieportOFF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VieportOFF.Location = New System.Drawing.Point(502, 1)
        Me.Button_VieportOFF.Name = "Button_VieportOFF"
        Me.Button_VieportOFF.Size = New System.Drawing.Size(30, 24)
        Me.Button_VieportOFF.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.Button_VieportOFF, "Отключение вьюпортов на всех листах. Увеличение скорости поиска в листах.")
        Me.Button_VieportOFF.UseVisualStyleBackColor = True
        '
        'Button_ExportExcel
        '
        Me.Button_ExportExcel.Image = CType(resources.GetObject("Button_ExportExcel.Image"), System.Drawing.Image)
        Me.Button_ExportExcel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ExportExcel.Location = New System.Drawing.Point(396, 1)
        Me.Button_ExportExcel.Name = "Button_ExportExcel"
        Me.Button_ExportExcel.Size = New System.Drawing.Size(24, 24)
        Me.Button_ExportExcel.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.Button_ExportExcel, "Экспорт таблицы печати в Excel")
        Me.Button_ExportExcel.UseVisualStyleBackColor = True
        '
        'Button_CheckNomer
        '
        Me.Button_CheckNomer.Image = CType(resources.GetObject("Button_CheckNomer.Image"), System.Drawing.Image)
        Me.Button_CheckNomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CheckNomer.Location = New System.Drawing.Point(234, 1)
        Me.Button_CheckNomer.Name = "Button_CheckNomer"
        Me.Button_CheckNomer.Size = New System.Drawing.Size(30, 24)
        Me.Button_CheckNomer.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.Button_CheckNomer, "Проверка одинаковых номеров листа и номера страницы")
        Me.Button_CheckNomer.UseVisualStyleBackColor = True
        '
        'Button_NeVidelitRamki
        '
        Me.Button_NeVidelitRamki.Image = CType(resources.GetObject("Button_NeVidelitRamki.Image"), System.Drawing.Image)
        Me.Button_NeVidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_NeVidelitRamki.Location = New System.Drawing.Point(336, 1)
        Me.Button_NeVidelitRamki.Name = "Button_NeVidelitRamki"
        Me.Button_NeVidelitRamki.Size = New System.Drawing.Size(30, 24)
        Me.Button_NeVidelitRamki.TabIndex = 109
        Me.ToolTip1.SetToolTip(Me.Button_NeVidelitRamki, "Снять выделение найденных форматов")
        Me.Button_NeVidelitRamki.UseVisualStyleBackColor = True
        '
        'Button_VidelitRamki
        '
        Me.Button_VidelitRamki.Image = CType(resources.GetObject("Button_VidelitRamki.Image"), System.Drawing.Image)
        Me.Button_VidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VidelitRamki.Location = New System.Drawing.Point(300, 1)
        Me.Button_VidelitRamki.Name = "Button_VidelitRamki"
        Me.Button_VidelitRamki.Size = New System.Drawing.Size(30, 24)
        Me.Button_VidelitRamki.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.Button_VidelitRamki, "Выделить найденные форматы линиями на отдельном не печатаемом слое")
        Me.Button_VidelitRamki.UseVisualStyleBackColor = True
        '
        'Button_RenameTab
        '
        Me.Button_RenameTab.Image = CType(resources.GetObject("Button_RenameTab.Image"), System.Drawing.Image)
        Me.Button_RenameTab.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_RenameTab.Location = New System.Drawing.Point(198, 1)
        Me.Button_RenameTab.Name = "Button_RenameTab"
        Me.Button_RenameTab.Size = New System.Drawing.Size(30, 24)
        Me.Button_RenameTab.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.Button_RenameTab, "Переименовать вкладки")
        Me.Button_RenameTab.UseVisualStyleBackColor = True
        '
        'Button_Vedomost
        '
        Me.Button_Vedomost.Image = CType(resources.GetObject("Button_Vedomost.Image"), System.Drawing.Image)
        Me.Button_Vedomost.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Vedomost.Location = New System.Drawing.Point(78, 1)
        Me.Button_Vedomost.Name = "Button_Vedomost"
        Me.Button_Vedomost.Size = New System.Drawing.Size(24, 24)
        Me.Button_Vedomost.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.Button_Vedomost, "Ведомость")
        Me.Button_Vedomost.UseVisualStyleBackColor = True
        '
        'Button_Numeration
        '
        Me.Button_Numeration.Image = CType(resources.GetObject("Button_Numeration.Image"), System.Drawing.Image)
        Me.Button_Numeration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Numeration.Location = New System.Drawing.Point(108, 1)
        Me.Button_Numeration.Name = "Button_Numeration"
        Me.Button_Numeration.Size = New System.Drawing.Size(24, 24)
        Me.Button_Numeration.TabIndex = 99
        Me.ToolTip1.SetToolTip(Me.Button_Numeration, "Изменение нумерации номеров листов, страниц")
        Me.Button_Numeration.UseVisualStyleBackColor = True
        '
        'Button_Atribut
        '
        Me.Button_Atribut.Image = CType(resources.GetObject("Button_Atribut.Image"), System.Drawing.Image)
        Me.Button_Atribut.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Atribut.Location = New System.Drawing.Point(138, 1)
        Me.Button_Atribut.Name = "Button_Atribut"
        Me.Button_Atribut.Size = New System.Drawing.Size(24, 24)
        Me.Button_Atribut.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.Button_Atribut, "Изменить Атрибуты")
        Me.Button_Atribut.UseVisualStyleBackColor = True
        '
        'Button_PasteText
        '
        Me.Button_PasteText.Image = CType(resources.GetObject("Button_PasteText.Image"), System.Drawing.Image)
        Me.Button_PasteText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PasteText.Location = New System.Drawing.Point(168, 1)
        Me.Button_PasteText.Name = "Button_PasteText"
        Me.Button_PasteText.Size = New System.Drawing.Size(24, 24)
        Me.Button_PasteText.TabIndex = 102
        Me.ToolTip1.SetToolTip(Me.Button_PasteText, "Вставить тексты")
        Me.Button_PasteText.UseVisualStyleBackColor = True
        '
        'Button_ViborNameBlock
        '
        Me.Button_ViborNameBlock.AutoSize = True
        Me.Button_ViborNameBlock.Enabled = False
        Me.Button_ViborNameBlock.Image = CType(resources.GetObject("Button_ViborNameBlock.Image"), System.Drawing.Image)
        Me.Button_ViborNameBlock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ViborNameBlock.Location = New System.Drawing.Point(142, 150)
        Me.Button_ViborNameBlock.Name = "Button_ViborNameBlock"
        Me.Button_ViborNameBlock.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_ViborNameBlock.Size = New System.Drawing.Size(24, 24)
        Me.Button_ViborNameBlock.TabIndex = 24
        Me.Button_ViborNameBlock.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button_ViborNameBlock, "Получить имя блока указанием. Необходимо выбрать блок и нажать Интер.")
        Me.Button_ViborNameBlock.UseVisualStyleBackColor = False
        '
        'Button_GetSloiObject
        '
        Me.Button_GetSloiObject.Enabled = False
        Me.Button_GetSloiObject.Image = CType(resources.GetObject("Button_GetSloiObject.Image"), System.Drawing.Image)
        Me.Button_GetSloiObject.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_GetSloiObject.Location = New System.Drawing.Point(6, 36)
        Me.Button_GetSloiObject.Name = "Button_GetSloiObject"
        Me.Button_GetSloiObject.Size = New System.Drawing.Size(21, 21)
        Me.Button_GetSloiObject.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.Button_GetSloiObject, "Получить слой объекта")
        Me.Button_GetSloiObject.UseVisualStyleBackColor = True
        '
        'Button_ViborSpisokSloev
        '
        Me.Button_ViborSpisokSloev.Enabled = False
        Me.Button_ViborSpisokSloev.Image = CType(resources.GetObject("Button_ViborSpisokSloev.Image"), System.Drawing.Image)
        Me.Button_ViborSpisokSloev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ViborSpisokSloev.Location = New System.Drawing.Point(77, 36)
        Me.Button_ViborSpisokSloev.Name = "Button_ViborSpisokSloev"
        Me.Button_ViborSpisokSloev.Size = New System.Drawing.Size(21, 21)
        Me.Button_ViborSpisokSloev.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.Button_ViborSpisokSloev, "Множественный выбор слоёв")
        Me.Button_ViborSpisokSloev.UseVisualStyleBackColor = True
        '
        'Button_ObnovinSpisokSloev
        '
        Me.Button_ObnovinSpisokSloev.Enabled = False
        Me.Button_ObnovinSpisokSloev.Image = CType(resources.GetObject("Button_ObnovinSpisokSloev.Image"), System.Drawing.Image)
        Me.Button_ObnovinSpisokSloev.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ObnovinSpisokSloev.Location = New System.Drawing.Point(43, 36)
        Me.Button_ObnovinSpisokSloev.Name = "Button_ObnovinSpisokSloev"
        Me.Button_ObnovinSpisokSloev.Size = New System.Drawing.Size(21, 21)
        Me.Button_ObnovinSpisokSloev.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Button_ObnovinSpisokSloev, "Обновить список слоёв.")
        Me.Button_ObnovinSpisokSloev.UseVisualStyleBackColor = True
        '
        'Button_MiniNastrPublishPDF
        '
        Me.Button_MiniNastrPublishPDF.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_MiniNastrPublishPDF.Image = CType(resources.GetObject("Button_MiniNastrPublishPDF.Image"), System.Drawing.Image)
        Me.Button_MiniNastrPublishPDF.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MiniNastrPublishPDF.Location = New System.Drawing.Point(920, 30)
        Me.Button_MiniNastrPublishPDF.Name = "Button_MiniNastrPublishPDF"
        Me.Button_MiniNastrPublishPDF.Size = New System.Drawing.Size(20, 20)
        Me.Button_MiniNastrPublishPDF.TabIndex = 123
        Me.Button_MiniNastrPublishPDF.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button_MiniNastrPublishPDF, "Быстрые настройки")
        Me.Button_MiniNastrPublishPDF.UseVisualStyleBackColor = True
        '
        'Button_NaitiFormatiVnutriPolyline
        '
        Me.Button_NaitiFormatiVnutriPolyline.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_NaitiFormatiVnutriPolyline.Image = CType(resources.GetObject("Button_NaitiFormatiVnutriPolyline.Image"), System.Drawing.Image)
        Me.Button_NaitiFormatiVnutriPolyline.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_NaitiFormatiVnutriPolyline.Location = New System.Drawing.Point(480, 10)
        Me.Button_NaitiFormatiVnutriPolyline.Name = "Button_NaitiFormatiVnutriPolyline"
        Me.Button_NaitiFormatiVnutriPolyline.Size = New System.Drawing.Size(30, 40)
        Me.Button_NaitiFormatiVnutriPolyline.TabIndex = 129
        Me.ToolTip1.SetToolTip(Me.Button_NaitiFormatiVnutriPolyline, "Выбрать внутри полилиний")
        Me.Button_NaitiFormatiVnutriPolyline.UseVisualStyleBackColor = True
        '
        'Button_UdalitStroku
        '
        Me.Button_UdalitStroku.AutoSize = True
        Me.Button_UdalitStroku.Image = CType(resources.GetObject("Button_UdalitStroku.Image"), System.Drawing.Image)
        Me.Button_UdalitStroku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UdalitStroku.Location = New System.Drawing.Point(1, 12)
        Me.Button_UdalitStroku.Name = "Button_UdalitStroku"
        Me.Button_UdalitStroku.Size = New System.Drawing.Size(25, 25)
        Me.Button_UdalitStroku.TabIndex = 113
        Me.ToolTip1.SetToolTip(Me.Button_UdalitStroku, "Удалить строку")
        Me.Button_UdalitStroku.UseVisualStyleBackColor = False
        '
        'Button_MoveDown
        '
        Me.Button_MoveDown.AutoSize = True
        Me.Button_MoveDown.Image = CType(resources.GetObject("Button_MoveDown.Image"), System.Drawing.Image)
        Me.Button_MoveDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveDown.Location = New System.Drawing.Point(32, 12)
        Me.Button_MoveDown.Name = "Button_MoveDown"
        Me.Button_MoveDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveDown.TabIndex = 114
        Me.ToolTip1.SetToolTip(Me.Button_MoveDown, "Переместить строку вниз")
        Me.Button_MoveDown.UseVisualStyleBackColor = True
        '
        'Button_MoveUP
        '
        Me.Button_MoveUP.AutoSize = True
        Me.Button_MoveUP.Image = CType(resources.GetObject("Button_MoveUP.Image"), System.Drawing.Image)
        Me.Button_MoveUP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveUP.Location = New System.Drawing.Point(63, 12)
        Me.Button_MoveUP.Name = "Button_MoveUP"
        Me.Button_MoveUP.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveUP.TabIndex = 115
        Me.ToolTip1.SetToolTip(Me.Button_MoveUP, "Переместить строку вверх")
        Me.Button_MoveUP.UseVisualStyleBackColor = True
        '
        'Button_MoveFullUp
        '
        Me.Button_MoveFullUp.AutoSize = True
        Me.Button_MoveFullUp.Image = CType(resources.GetObject("Button_MoveFullUp.Image"), System.Drawing.Image)
        Me.Button_MoveFullUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveFullUp.Location = New System.Drawing.Point(94, 12)
        Me.Button_MoveFullUp.Name = "Button_MoveFullUp"
        Me.Button_MoveFullUp.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullUp.TabIndex = 116
        Me.ToolTip1.SetToolTip(Me.Button_MoveFullUp, "Переместить на первую строку")
        Me.Button_MoveFullUp.UseVisualStyleBackColor = True
        '
        'Button_MoveFullDown
        '
        Me.Button_MoveFullDown.AutoSize = True
        Me.Button_MoveFullDown.Image = CType(resources.GetObject("Button_MoveFullDown.Image"), System.Drawing.Image)
        Me.Button_MoveFullDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveFullDown.Location = New System.Drawing.Point(125, 12)
        Me.Button_MoveFullDown.Name = "Button_MoveFullDown"
        Me.Button_MoveFullDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullDown.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.Button_MoveFullDown, "Переместить на последнюю строку")
        Me.Button_MoveFullDown.UseVisualStyleBackColor = True
        '
        'Button_PokazatRamku
        '
        Me.Button_PokazatRamku.AutoSize = True
        Me.Button_PokazatRamku.Image = CType(resources.GetObject("Button_PokazatRamku.Image"), System.Drawing.Image)
        Me.Button_PokazatRamku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PokazatRamku.Location = New System.Drawing.Point(170, 22)
        Me.Button_PokazatRamku.Name = "Button_PokazatRamku"
        Me.Button_PokazatRamku.Size = New System.Drawing.Size(28, 22)
        Me.Button_PokazatRamku.TabIndex = 118
        Me.Button_PokazatRamku.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button_PokazatRamku, "Показать формат в чертеже по выбору в таблице")
        Me.Button_PokazatRamku.UseVisualStyleBackColor = True
        '
        'Button_BlockPoGabaritu
        '
        Me.Button_BlockPoGabaritu.AutoSize = True
        Me.Button_BlockPoGabaritu.Image = CType(resources.GetObject("Button_BlockPoGabaritu.Image"), System.Drawing.Image)
        Me.Button_BlockPoGabaritu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_BlockPoGabaritu.Location = New System.Drawing.Point(142, 36)
        Me.Button_BlockPoGabaritu.Name = "Button_BlockPoGabaritu"
        Me.Button_BlockPoGabaritu.Size = New System.Drawing.Size(19, 20)
        Me.Button_BlockPoGabaritu.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.Button_BlockPoGabaritu, "Показать реальные габариты выбранного блока")
        Me.Button_BlockPoGabaritu.UseVisualStyleBackColor = True
        '
        'Button_MashtabPoShtampu
        '
        Me.Button_MashtabPoShtampu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MashtabPoShtampu.Location = New System.Drawing.Point(6, 40)
        Me.Button_MashtabPoShtampu.Name = "Button_MashtabPoShtampu"
        Me.Button_MashtabPoShtampu.Size = New System.Drawing.Size(126, 23)
        Me.Button_MashtabPoShtampu.TabIndex = 1
        Me.Button_MashtabPoShtampu.Text = "По размеру штампа"
        Me.ToolTip1.SetToolTip(Me.Button_MashtabPoShtampu, "Scale calculated automatically on a stamp. Specify punch length = 185 mm.")
        '
        'Check_VSloe
        '
        Me.Check_VSloe.AutoSize = True
        Me.Check_VSloe.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VSloe.Location = New System.Drawing.Point(8, 18)
        Me.Check_VSloe.Name = "Check_VSloe"
        Me.Check_VSloe.Size = New System.Drawing.Size(137, 17)
        Me.Check_VSloe.TabIndex = 11
        Me.Check_VSloe.Text = "Только в слое/слоях :"
        Me.ToolTip1.SetToolTip(Me.Check_VSloe, "Formats consider only the specified layer / layers (Enter layer names separated " &
        "by commas without spaces)")
        '
        'Button_SaveSpisokFile
        '
        Me.Button_SaveSpisokFile.Image = CType(resources.GetObject("Button_SaveSpisokFile.Image"), System.Drawing.Image)
        Me.Button_SaveSpisokFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SaveSpisokFile.Location = New System.Drawing.Point(31, 1)
        Me.Button_SaveSpisokFile.Name = "Button_SaveSpisokFile"
        Me.Button_SaveSpisokFile.Size = New System.Drawing.Size(24, 24)
        Me.Button_SaveSpisokFile.TabIndex = 136
        Me.ToolTip1.SetToolTip(Me.Button_SaveSpisokFile, "Сохранить список форматов")
        Me.Button_SaveSpisokFile.UseVisualStyleBackColor = True
        '
        'Button_OpenSpisokFile
        '
        Me.Button_OpenSpisokFile.Image = CType(resources.GetObject("Button_OpenSpisokFile.Image"), System.Drawing.Image)
        Me.Button_OpenSpisokFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenSpisokFile.Location = New System.Drawing.Point(1, 1)
        Me.Button_OpenSpisokFile.Name = "Button_OpenSpisokFile"
        Me.Button_OpenSpisokFile.Size = New System.Drawing.Size(24, 24)
        Me.Button_OpenSpisokFile.TabIndex = 135
        Me.ToolTip1.SetToolTip(Me.Button_OpenSpisokFile, "Открыть список форматов")
        Me.Button_OpenSpisokFile.UseVisualStyleBackColor = True
        '
        'Menu_All
        '
        Me.Menu_All.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Template, Me.Mnu_Option, Me.Mnu_Instruments, Me.Mnu_Commands, Me.Mnu_Help, Me.Mnu_About, Me.Mnu_Lang, Me.Mnu_LangCombo, Me.Mnu_Bit, Me.Mnu_Day, Me.Mnu_Exit, Me.Mnu_ProfilCombo, Me.Mnu_Profil})
        Me.Menu_All.Location = New System.Drawing.Point(0, 0)
        Me.Menu_All.Name = "Menu_All"
        Me.Menu_All.Size = New System.Drawing.Size(1234, 27)
        Me.Menu_All.TabIndex = 98
        '
        'Mnu_Template
        '
        Me.Mnu_Template.Image = CType(resources.GetObject("Mnu_Template.Image"), System.Drawing.Image)
        Me.Mnu_Template.Name = "Mnu_Template"
        Me.Mnu_Template.Size = New System.Drawing.Size(89, 23)
        Me.Mnu_Template.Text = "Шаблоны"
        '
        'Mnu_Option
        '
        Me.Mnu_Option.Image = CType(resources.GetObject("Mnu_Option.Image"), System.Drawing.Image)
        Me.Mnu_Option.Name = "Mnu_Option"
        Me.Mnu_Option.Size = New System.Drawing.Size(95, 23)
        Me.Mnu_Option.Text = "Настройки"
        '
        'Mnu_Instruments
        '
        Me.Mnu_Instruments.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_Vedomost, Me.Mnu_Numeration, Me.Mnu_Atribut, Me.Mnu_PasteText, Me.Mnu_LineToFormat, Me.Mnu_RenameTab, Me.Mnu_CheckNomer})
        Me.Mnu_Instruments.Name = "Mnu_Instruments"
        Me.Mnu_Instruments.Size = New System.Drawing.Size(95, 23)
        Me.Mnu_Instruments.Text = "Инструменты"
        '
        'Mnu_Vedomost
        '
        Me.Mnu_Vedomost.Name = "Mnu_Vedomost"
        Me.Mnu_Vedomost.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.Mnu_Vedomost.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_Vedomost.Text = "Ведомость"
        '
        'Mnu_Numeration
        '
        Me.Mnu_Numeration.Name = "Mnu_Numeration"
        Me.Mnu_Numeration.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.Mnu_Numeration.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_Numeration.Text = "Нумерация"
        '
        'Mnu_Atribut
        '
        Me.Mnu_Atribut.Name = "Mnu_Atribut"
        Me.Mnu_Atribut.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.Mnu_Atribut.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_Atribut.Text = "Атрибут"
        '
        'Mnu_PasteText
        '
        Me.Mnu_PasteText.Name = "Mnu_PasteText"
        Me.Mnu_PasteText.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.Mnu_PasteText.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_PasteText.Text = "Вставить текст"
        '
        'Mnu_LineToFormat
        '
        Me.Mnu_LineToFormat.Name = "Mnu_LineToFormat"
        Me.Mnu_LineToFormat.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.Mnu_LineToFormat.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_LineToFormat.Text = "Отрезки в рамки"
        '
        'Mnu_RenameTab
        '
        Me.Mnu_RenameTab.Name = "Mnu_RenameTab"
        Me.Mnu_RenameTab.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.Mnu_RenameTab.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_RenameTab.Text = "Переименовать вкладки"
        '
        'Mnu_CheckNomer
        '
        Me.Mnu_CheckNomer.Name = "Mnu_CheckNomer"
        Me.Mnu_CheckNomer.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.Mnu_CheckNomer.Size = New System.Drawing.Size(227, 22)
        Me.Mnu_CheckNomer.Text = "Проверка №"
        '
        'Mnu_Commands
        '
        Me.Mnu_Commands.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_ComSep1, Me.Mnu_OpenListFormat, Me.Mnu_SaveListFormat, Me.Mnu_ComSep2, Me.Mnu_SelWindow, Me.Mnu_SelAll, Me.Mnu_ComSep3, Me.Mnu_Print, Me.Mnu_PublishPrinter, Me.Mnu_PublishPDF, Me.Mnu_ComSep4, Me.Mnu_ExportExcel, Me.Mnu_ComSep5, Me.Mnu_VidelitRamki, Me.Mnu_NeVidelitRamki, Me.Mnu_ComSep6, Me.Mnu_VieportOFF, Me.Mnu_VieportON, Me.Mnu_ComSep7})
        Me.Mnu_Commands.Name = "Mnu_Commands"
        Me.Mnu_Commands.Size = New System.Drawing.Size(70, 23)
        Me.Mnu_Commands.Text = "Команды"
        '
        'Mnu_ComSep1
        '
        Me.Mnu_ComSep1.Name = "Mnu_ComSep1"
        Me.Mnu_ComSep1.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_OpenListFormat
        '
        Me.Mnu_OpenListFormat.Name = "Mnu_OpenListFormat"
        Me.Mnu_OpenListFormat.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.Mnu_OpenListFormat.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_OpenListFormat.Text = "Открыть список форматов"
        '
        'Mnu_SaveListFormat
        '
        Me.Mnu_SaveListFormat.Name = "Mnu_SaveListFormat"
        Me.Mnu_SaveListFormat.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Mnu_SaveListFormat.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_SaveListFormat.Text = "Сохранить список форматов"
        '
        'Mnu_ComSep2
        '
        Me.Mnu_ComSep2.Name = "Mnu_ComSep2"
        Me.Mnu_ComSep2.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_SelWindow
        '
        Me.Mnu_SelWindow.Name = "Mnu_SelWindow"
        Me.Mnu_SelWindow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.Mnu_SelWindow.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_SelWindow.Text = "Выбрать рамкой"
        '
        'Mnu_SelAll
        '
        Me.Mnu_SelAll.Name = "Mnu_SelAll"
        Me.Mnu_SelAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.Mnu_SelAll.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_SelAll.Text = "Найти все форматы"
        '
        'Mnu_ComSep3
        '
        Me.Mnu_ComSep3.Name = "Mnu_ComSep3"
        Me.Mnu_ComSep3.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_Print
        '
        Me.Mnu_Print.Name = "Mnu_Print"
        Me.Mnu_Print.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.Mnu_Print.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_Print.Text = "Печать"
        '
        'Mnu_PublishPrinter
        '
        Me.Mnu_PublishPrinter.Name = "Mnu_PublishPrinter"
        Me.Mnu_PublishPrinter.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.Mnu_PublishPrinter.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_PublishPrinter.Text = "Публикация на принтер"
        '
        'Mnu_PublishPDF
        '
        Me.Mnu_PublishPDF.Name = "Mnu_PublishPDF"
        Me.Mnu_PublishPDF.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Mnu_PublishPDF.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_PublishPDF.Text = "Публикация в PDF"
        '
        'Mnu_ComSep4
        '
        Me.Mnu_ComSep4.Name = "Mnu_ComSep4"
        Me.Mnu_ComSep4.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_ExportExcel
        '
        Me.Mnu_ExportExcel.Name = "Mnu_ExportExcel"
        Me.Mnu_ExportExcel.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.Mnu_ExportExcel.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_ExportExcel.Text = "Экспорт в Excel"
        '
        'Mnu_ComSep5
        '
        Me.Mnu_ComSep5.Name = "Mnu_ComSep5"
        Me.Mnu_ComSep5.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_VidelitRamki
        '
        Me.Mnu_VidelitRamki.Name = "Mnu_VidelitRamki"
        Me.Mnu_VidelitRamki.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.Mnu_VidelitRamki.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_VidelitRamki.Text = "Выделить форматы на чертеже"
        '
        'Mnu_NeVidelitRamki
        '
        Me.Mnu_NeVidelitRamki.Name = "Mnu_NeVidelitRamki"
        Me.Mnu_NeVidelitRamki.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.Mnu_NeVidelitRamki.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_NeVidelitRamki.Text = "Убрать выделение"
        '
        'Mnu_ComSep6
        '
        Me.Mnu_ComSep6.Name = "Mnu_ComSep6"
        Me.Mnu_ComSep6.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_VieportOFF
        '
        Me.Mnu_VieportOFF.Name = "Mnu_VieportOFF"
        Me.Mnu_VieportOFF.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.Mnu_VieportOFF.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_VieportOFF.Text = "Вьюпорт Выкл"
        '
        'Mnu_VieportON
        '
        Me.Mnu_VieportON.Name = "Mnu_VieportON"
        Me.Mnu_VieportON.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.Mnu_VieportON.Size = New System.Drawing.Size(290, 22)
        Me.Mnu_VieportON.Text = "Вьюпорт Вкл"
        '
        'Mnu_ComSep7
        '
        Me.Mnu_ComSep7.Name = "Mnu_ComSep7"
        Me.Mnu_ComSep7.Size = New System.Drawing.Size(287, 6)
        '
        'Mnu_Help
        '
        Me.Mnu_Help.Name = "Mnu_Help"
        Me.Mnu_Help.Size = New System.Drawing.Size(65, 23)
        Me.Mnu_Help.Text = "Справка"
        '
        'Mnu_About
        '
        Me.Mnu_About.Name = "Mnu_About"
        Me.Mnu_About.Size = New System.Drawing.Size(96, 23)
        Me.Mnu_About.Text = "О Программе"
        '
        'Mnu_Lang
        '
        Me.Mnu_Lang.Name = "Mnu_Lang"
        Me.Mnu_Lang.Size = New System.Drawing.Size(74, 23)
        Me.Mnu_Lang.Text = "Language:"
        '
        'Mnu_LangCombo
        '
        Me.Mnu_LangCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mnu_LangCombo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.Mnu_LangCombo.Items.AddRange(New Object() {"Russian", "English", "Chinese", "Czech", "Deutsche", "French", "Italian", "Hindi", "Polish", "Serbian", "Spanish", "Turkish", "Vietnamese"})
        Me.Mnu_LangCombo.Name = "Mnu_LangCombo"
        Me.Mnu_LangCombo.Size = New System.Drawing.Size(121, 23)
        '
        'Mnu_Bit
        '
        Me.Mnu_Bit.Name = "Mnu_Bit"
        Me.Mnu_Bit.Size = New System.Drawing.Size(33, 23)
        Me.Mnu_Bit.Text = "Bit"
        '
        'Mnu_Day
        '
        Me.Mnu_Day.Name = "Mnu_Day"
        Me.Mnu_Day.Size = New System.Drawing.Size(45, 23)
        Me.Mnu_Day.Text = "дней"
        '
        'Mnu_Exit
        '
        Me.Mnu_Exit.Image = CType(resources.GetObject("Mnu_Exit.Image"), System.Drawing.Image)
        Me.Mnu_Exit.Name = "Mnu_Exit"
        Me.Mnu_Exit.Size = New System.Drawing.Size(70, 23)
        Me.Mnu_Exit.Text = "Выход"
        '
        'Mnu_ProfilCombo
        '
        Me.Mnu_ProfilCombo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Mnu_ProfilCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Mnu_ProfilCombo.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.Mnu_ProfilCombo.Items.AddRange(New Object() {"Start"})
        Me.Mnu_ProfilCombo.Name = "Mnu_ProfilCombo"
        Me.Mnu_ProfilCombo.Size = New System.Drawing.Size(121, 23)
        Me.Mnu_ProfilCombo.Sorted = True
        '
        'Mnu_Profil
        '
        Me.Mnu_Profil.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Mnu_Profil.BackgroundImage = CType(resources.GetObject("Mnu_Profil.BackgroundImage"), System.Drawing.Image)
        Me.Mnu_Profil.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Mnu_Profil.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mnu_ProfilAdd, Me.Mnu_ProfilDelete, Me.ToolStripSeparator1})
        Me.Mnu_Profil.Image = CType(resources.GetObject("Mnu_Profil.Image"), System.Drawing.Image)
        Me.Mnu_Profil.Name = "Mnu_Profil"
        Me.Mnu_Profil.Size = New System.Drawing.Size(93, 23)
        Me.Mnu_Profil.Text = "Профиль :"
        '
        'Mnu_ProfilAdd
        '
        Me.Mnu_ProfilAdd.Image = CType(resources.GetObject("Mnu_ProfilAdd.Image"), System.Drawing.Image)
        Me.Mnu_ProfilAdd.Name = "Mnu_ProfilAdd"
        Me.Mnu_ProfilAdd.Size = New System.Drawing.Size(181, 22)
        Me.Mnu_ProfilAdd.Text = "Добавить Профиль"
        '
        'Mnu_ProfilDelete
        '
        Me.Mnu_ProfilDelete.Image = CType(resources.GetObject("Mnu_ProfilDelete.Image"), System.Drawing.Image)
        Me.Mnu_ProfilDelete.Name = "Mnu_ProfilDelete"
        Me.Mnu_ProfilDelete.Size = New System.Drawing.Size(181, 22)
        Me.Mnu_ProfilDelete.Text = "Удалить Профиль"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'ListBox_Sloi
        '
        Me.ListBox_Sloi.Location = New System.Drawing.Point(364, 220)
        Me.ListBox_Sloi.Name = "ListBox_Sloi"
        Me.ListBox_Sloi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListBox_Sloi.Size = New System.Drawing.Size(203, 4)
        Me.ListBox_Sloi.Sorted = True
        Me.ListBox_Sloi.TabIndex = 92
        Me.ListBox_Sloi.Visible = False
        '
        'Panel_Knopki
        '
        Me.Panel_Knopki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Knopki.Controls.Add(Me.Button_Save)
        Me.Panel_Knopki.Controls.Add(Me.Menu_DopFunction)
        Me.Panel_Knopki.Controls.Add(Me.Button_VieportON)
        Me.Panel_Knopki.Controls.Add(Me.Button_OpenSpisokFile)
        Me.Panel_Knopki.Controls.Add(Me.Button_VieportOFF)
        Me.Panel_Knopki.Controls.Add(Me.Button_SaveSpisokFile)
        Me.Panel_Knopki.Controls.Add(Me.Button_CountA4)
        Me.Panel_Knopki.Controls.Add(Me.Button_ExportExcel)
        Me.Panel_Knopki.Controls.Add(Me.Button_Vedomost)
        Me.Panel_Knopki.Controls.Add(Me.Button_NeVidelitRamki)
        Me.Panel_Knopki.Controls.Add(Me.Button_CheckNomer)
        Me.Panel_Knopki.Controls.Add(Me.Button_VidelitRamki)
        Me.Panel_Knopki.Controls.Add(Me.Button_Numeration)
        Me.Panel_Knopki.Controls.Add(Me.Button_Atribut)
        Me.Panel_Knopki.Controls.Add(Me.Button_PasteText)
        Me.Panel_Knopki.Controls.Add(Me.Button_RenameTab)
        Me.Panel_Knopki.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Knopki.Location = New System.Drawing.Point(0, 27)
        Me.Panel_Knopki.Name = "Panel_Knopki"
        Me.Panel_Knopki.Size = New System.Drawing.Size(1234, 28)
        Me.Panel_Knopki.TabIndex = 99
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.AutoSize = True
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(875, 1)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(155, 23)
        Me.Button_Save.TabIndex = 138
        Me.Button_Save.Text = "Сохранить настройки"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Menu_DopFunction
        '
        Me.Menu_DopFunction.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_DopFunction.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Menu_DopFunction.Dock = System.Windows.Forms.DockStyle.None
        Me.Menu_DopFunction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.Menu_DopFunction.Location = New System.Drawing.Point(1045, 1)
        Me.Menu_DopFunction.Name = "Menu_DopFunction"
        Me.Menu_DopFunction.Padding = New System.Windows.Forms.Padding(0)
        Me.Menu_DopFunction.Size = New System.Drawing.Size(185, 24)
        Me.Menu_DopFunction.TabIndex = 138
        Me.Menu_DopFunction.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.Button_SozdatListi, Me.ToolStripSeparator3, Me.Button_ExportListov, Me.ToolStripSeparator4, Me.Button_ExportFormatov, Me.ToolStripSeparator5, Me.Button_SobratVfail, Me.ToolStripSeparator6, Me.Button_EditPMPFile, Me.ToolStripSeparator8, Me.Button_EditPropLayouts, Me.ToolStripSeparator9, Me.Button_EditPropDocs})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(183, 24)
        Me.ToolStripMenuItem1.Text = "Дополнительные Функции"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(436, 6)
        '
        'Button_SozdatListi
        '
        Me.Button_SozdatListi.Image = CType(resources.GetObject("Button_SozdatListi.Image"), System.Drawing.Image)
        Me.Button_SozdatListi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_SozdatListi.Name = "Button_SozdatListi"
        Me.Button_SozdatListi.Size = New System.Drawing.Size(439, 38)
        Me.Button_SozdatListi.Text = "Создать вкладки ( Листы, Layouts ) с Видовыми Экранами"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(436, 6)
        '
        'Button_ExportListov
        '
        Me.Button_ExportListov.Image = CType(resources.GetObject("Button_ExportListov.Image"), System.Drawing.Image)
        Me.Button_ExportListov.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_ExportListov.Name = "Button_ExportListov"
        Me.Button_ExportListov.Size = New System.Drawing.Size(439, 38)
        Me.Button_ExportListov.Text = "Экспорт вкладок ( Листов, Layouts ) в Модель"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(436, 6)
        '
        'Button_ExportFormatov
        '
        Me.Button_ExportFormatov.Image = CType(resources.GetObject("Button_ExportFormatov.Image"), System.Drawing.Image)
        Me.Button_ExportFormatov.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_ExportFormatov.Name = "Button_ExportFormatov"
        Me.Button_ExportFormatov.Size = New System.Drawing.Size(439, 38)
        Me.Button_ExportFormatov.Text = "Экспорт Форматов из Модель в отдельные файлы "
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(436, 6)
        '
        'Button_SobratVfail
        '
        Me.Button_SobratVfail.Image = CType(resources.GetObject("Button_SobratVfail.Image"), System.Drawing.Image)
        Me.Button_SobratVfail.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_SobratVfail.Name = "Button_SobratVfail"
        Me.Button_SobratVfail.Size = New System.Drawing.Size(439, 38)
        Me.Button_SobratVfail.Text = "Импорт из отдельных файлов в одну Модель"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(436, 6)
        '
        'Button_EditPMPFile
        '
        Me.Button_EditPMPFile.Image = CType(resources.GetObject("Button_EditPMPFile.Image"), System.Drawing.Image)
        Me.Button_EditPMPFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_EditPMPFile.Name = "Button_EditPMPFile"
        Me.Button_EditPMPFile.Size = New System.Drawing.Size(439, 38)
        Me.Button_EditPMPFile.Text = "Редактировать файл PMP"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(436, 6)
        '
        'Button_EditPropLayouts
        '
        Me.Button_EditPropLayouts.Image = CType(resources.GetObject("Button_EditPropLayouts.Image"), System.Drawing.Image)
        Me.Button_EditPropLayouts.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_EditPropLayouts.Name = "Button_EditPropLayouts"
        Me.Button_EditPropLayouts.Size = New System.Drawing.Size(439, 38)
        Me.Button_EditPropLayouts.Text = "Редактировать параметры вкладок Layouts"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(436, 6)
        '
        'Button_EditPropDocs
        '
        Me.Button_EditPropDocs.Image = CType(resources.GetObject("Button_EditPropDocs.Image"), System.Drawing.Image)
        Me.Button_EditPropDocs.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_EditPropDocs.Name = "Button_EditPropDocs"
        Me.Button_EditPropDocs.Size = New System.Drawing.Size(439, 38)
        Me.Button_EditPropDocs.Text = "Редактировать пользовательские свойства документа"
        '
        'Panel_Verh
        '
        Me.Panel_Verh.AutoSize = True
        Me.Panel_Verh.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Verh.Controls.Add(Me.Group_Poliline)
        Me.Panel_Verh.Controls.Add(Me.Group_Sort)
        Me.Panel_Verh.Controls.Add(Me.Group_TolkoVSloe)
        Me.Panel_Verh.Controls.Add(Me.Group_Block)
        Me.Panel_Verh.Controls.Add(Me.Group_PolniiPoisk)
        Me.Panel_Verh.Controls.Add(Me.Group_Osnovnoe)
        Me.Panel_Verh.Controls.Add(Me.Group_VersiaCAD)
        Me.Panel_Verh.Controls.Add(Me.Group_Poisk)
        Me.Panel_Verh.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Verh.Location = New System.Drawing.Point(0, 55)
        Me.Panel_Verh.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_Verh.Name = "Panel_Verh"
        Me.Panel_Verh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel_Verh.Size = New System.Drawing.Size(1234, 197)
        Me.Panel_Verh.TabIndex = 100
        '
        'Group_Poliline
        '
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskTable)
        Me.Group_Poliline.Controls.Add(Me.Button_HelpSPDS)
        Me.Group_Poliline.Controls.Add(Me.Check_UchetSPDS)
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskReversObject)
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskProxy)
        Me.Group_Poliline.Controls.Add(Me.Button_ProvSPDS)
        Me.Group_Poliline.Controls.Add(Me.Button_ReversObject)
        Me.Group_Poliline.Controls.Add(Me.Check_TolkoZamknutai)
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskPoliLinii)
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskVIEWPORT)
        Me.Group_Poliline.Controls.Add(Me.Check_PoiskOtrezkiVramki)
        Me.Group_Poliline.Controls.Add(Me.Check_UchetBloki)
        Me.Group_Poliline.Location = New System.Drawing.Point(530, 5)
        Me.Group_Poliline.Name = "Group_Poliline"
        Me.Group_Poliline.Size = New System.Drawing.Size(230, 185)
        Me.Group_Poliline.TabIndex = 14
        Me.Group_Poliline.TabStop = False
        Me.Group_Poliline.Text = "Внешняя рамка создана :"
        '
        'Check_PoiskTable
        '
        Me.Check_PoiskTable.AutoSize = True
        Me.Check_PoiskTable.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskTable.Location = New System.Drawing.Point(153, 37)
        Me.Check_PoiskTable.Name = "Check_PoiskTable"
        Me.Check_PoiskTable.Size = New System.Drawing.Size(74, 17)
        Me.Check_PoiskTable.TabIndex = 137
        Me.Check_PoiskTable.Text = "Таблицей"
        Me.Check_PoiskTable.UseVisualStyleBackColor = True
        '
        'Button_HelpSPDS
        '
        Me.Button_HelpSPDS.AutoSize = True
        Me.Button_HelpSPDS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_HelpSPDS.Location = New System.Drawing.Point(158, 106)
        Me.Button_HelpSPDS.Name = "Button_HelpSPDS"
        Me.Button_HelpSPDS.Size = New System.Drawing.Size(63, 25)
        Me.Button_HelpSPDS.TabIndex = 136
        Me.Button_HelpSPDS.Text = "Справка"
        Me.Button_HelpSPDS.UseVisualStyleBackColor = True
        '
        'Check_PoiskReversObject
        '
        Me.Check_PoiskReversObject.AutoSize = True
        Me.Check_PoiskReversObject.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskReversObject.Location = New System.Drawing.Point(6, 161)
        Me.Check_PoiskReversObject.Name = "Check_PoiskReversObject"
        Me.Check_PoiskReversObject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_PoiskReversObject.Size = New System.Drawing.Size(143, 17)
        Me.Check_PoiskReversObject.TabIndex = 132
        Me.Check_PoiskReversObject.Text = "Только Реверс-Объект"
        Me.Check_PoiskReversObject.UseVisualStyleBackColor = True
        '
        'Check_PoiskProxy
        '
        Me.Check_PoiskProxy.AutoSize = True
        Me.Check_PoiskProxy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoiskProxy.Location = New System.Drawing.Point(6, 81)
        Me.Check_PoiskProxy.Name = "Check_PoiskProxy"
        Me.Check_PoiskProxy.Size = New System.Drawing.Size(54, 17)
        Me.Check_PoiskProxy.TabIndex = 20
        Me.Check_PoiskProxy.Text = "Proxy"
        Me.Check_PoiskProxy.UseVisualStyleBackColor = True
        '
        'Button_ProvSPDS
        '
        Me.Button_ProvSPDS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ProvSPDS.Location = New System.Drawing.Point(6, 110)
        Me.Button_ProvSPDS.Name = "Button_ProvSPDS"
        Me.Button_ProvSPDS.Size = New System.Drawing.Size(15, 15)
        Me.Button_ProvSPDS.TabIndex = 134
        Me.Button_ProvSPDS.UseVisualStyleBackColor = True
        '
        'Button_ReversObject
        '
        Me.Button_ReversObject.Image = CType(resources.GetObject("Button_ReversObject.Image"), System.Drawing.Image)
        Me.Button_ReversObject.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ReversObject.Location = New System.Drawing.Point(157, 155)
        Me.Button_ReversObject.Name = "Button_ReversObject"
        Me.Button_ReversObject.Size = New System.Drawing.Size(70, 24)
        Me.Button_ReversObject.TabIndex = 134
        Me.Button_ReversObject.Text = "Выбор"
        Me.Button_ReversObject.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_ReversObject.UseVisualStyleBackColor = True
        '
        'Group_Sort
        '
        Me.Group_Sort.Controls.Add(Me.Panel_ByLineNaprav)
        Me.Group_Sort.Controls.Add(Me.Group_SortirovkaLayout)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaByLine)
        Me.Group_Sort.Controls.Add(Me.Check_UchetImeniSort)
        Me.Group_Sort.Controls.Add(Me.Picture_SortirovkaXY)
        Me.Group_Sort.Controls.Add(Me.Picture_SortirovkaXY2)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaСolumns)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaYX)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaXY)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaFormat)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaList)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaYX2)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaXY2)
        Me.Group_Sort.Controls.Add(Me.Combo_Dopusk)
        Me.Group_Sort.Controls.Add(Me.Picture_SortirovkaYX)
        Me.Group_Sort.Controls.Add(Me.Picture_SortirovkaYX2)
        Me.Group_Sort.Controls.Add(Me.Check_SortirovkaPoVerhu)
        Me.Group_Sort.Controls.Add(Me.Check_SortirovkaPoNizu)
        Me.Group_Sort.Controls.Add(Me.Check_UchetShifrSort)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaStranica)
        Me.Group_Sort.Controls.Add(Me.Radio_SortirovkaVkladka)
        Me.Group_Sort.Controls.Add(Me.TXT_Dopusk)
        Me.Group_Sort.Controls.Add(Me.Picture_Dopusk)
        Me.Group_Sort.Location = New System.Drawing.Point(944, 5)
        Me.Group_Sort.Name = "Group_Sort"
        Me.Group_Sort.Size = New System.Drawing.Size(260, 185)
        Me.Group_Sort.TabIndex = 40
        Me.Group_Sort.TabStop = False
        Me.Group_Sort.Text = "Сортировка"
        '
        'Panel_ByLineNaprav
        '
        Me.Panel_ByLineNaprav.Controls.Add(Me.Radio_SortirovkaByLineVertVniz)
        Me.Panel_ByLineNaprav.Controls.Add(Me.Radio_SortirovkaByLineGorVprav)
        Me.Panel_ByLineNaprav.Enabled = False
        Me.Panel_ByLineNaprav.Location = New System.Drawing.Point(95, 59)
        Me.Panel_ByLineNaprav.Name = "Panel_ByLineNaprav"
        Me.Panel_ByLineNaprav.Size = New System.Drawing.Size(72, 20)
        Me.Panel_ByLineNaprav.TabIndex = 61
        '
        'Radio_SortirovkaByLineVertVniz
        '
        Me.Radio_SortirovkaByLineVertVniz.Image = CType(resources.GetObject("Radio_SortirovkaByLineVertVniz.Image"), System.Drawing.Image)
        Me.Radio_SortirovkaByLineVertVniz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaByLineVertVniz.Location = New System.Drawing.Point(35, 1)
        Me.Radio_SortirovkaByLineVertVniz.Name = "Radio_SortirovkaByLineVertVniz"
        Me.Radio_SortirovkaByLineVertVniz.Size = New System.Drawing.Size(33, 20)
        Me.Radio_SortirovkaByLineVertVniz.TabIndex = 1
        Me.Radio_SortirovkaByLineVertVniz.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaByLineGorVprav
        '
        Me.Radio_SortirovkaByLineGorVprav.Checked = True
        Me.Radio_SortirovkaByLineGorVprav.Image = CType(resources.GetObject("Radio_SortirovkaByLineGorVprav.Image"), System.Drawing.Image)
        Me.Radio_SortirovkaByLineGorVprav.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaByLineGorVprav.Location = New System.Drawing.Point(1, 5)
        Me.Radio_SortirovkaByLineGorVprav.Name = "Radio_SortirovkaByLineGorVprav"
        Me.Radio_SortirovkaByLineGorVprav.Size = New System.Drawing.Size(33, 13)
        Me.Radio_SortirovkaByLineGorVprav.TabIndex = 0
        Me.Radio_SortirovkaByLineGorVprav.TabStop = True
        Me.Radio_SortirovkaByLineGorVprav.UseVisualStyleBackColor = True
        '
        'Group_SortirovkaLayout
        '
        Me.Group_SortirovkaLayout.Controls.Add(Me.Radio_SortirovkaLayoutByName)
        Me.Group_SortirovkaLayout.Controls.Add(Me.Radio_SortirovkaLayoutByOrder)
        Me.Group_SortirovkaLayout.Location = New System.Drawing.Point(120, 125)
        Me.Group_SortirovkaLayout.Name = "Group_SortirovkaLayout"
        Me.Group_SortirovkaLayout.Size = New System.Drawing.Size(137, 57)
        Me.Group_SortirovkaLayout.TabIndex = 97
        Me.Group_SortirovkaLayout.TabStop = False
        Me.Group_SortirovkaLayout.Text = "Имя Вкладки Layout"
        '
        'Radio_SortirovkaLayoutByName
        '
        Me.Radio_SortirovkaLayoutByName.AutoSize = True
        Me.Radio_SortirovkaLayoutByName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaLayoutByName.Location = New System.Drawing.Point(5, 33)
        Me.Radio_SortirovkaLayoutByName.Name = "Radio_SortirovkaLayoutByName"
        Me.Radio_SortirovkaLayoutByName.Size = New System.Drawing.Size(91, 17)
        Me.Radio_SortirovkaLayoutByName.TabIndex = 0
        Me.Radio_SortirovkaLayoutByName.Text = "По алфавиту"
        Me.Radio_SortirovkaLayoutByName.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaLayoutByOrder
        '
        Me.Radio_SortirovkaLayoutByOrder.AutoSize = True
        Me.Radio_SortirovkaLayoutByOrder.Checked = True
        Me.Radio_SortirovkaLayoutByOrder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaLayoutByOrder.Location = New System.Drawing.Point(5, 15)
        Me.Radio_SortirovkaLayoutByOrder.Name = "Radio_SortirovkaLayoutByOrder"
        Me.Radio_SortirovkaLayoutByOrder.Size = New System.Drawing.Size(117, 17)
        Me.Radio_SortirovkaLayoutByOrder.TabIndex = 1
        Me.Radio_SortirovkaLayoutByOrder.TabStop = True
        Me.Radio_SortirovkaLayoutByOrder.Text = "По расположению"
        Me.Radio_SortirovkaLayoutByOrder.UseVisualStyleBackColor = True
        '
        'Radio_SortirovkaByLine
        '
        Me.Radio_SortirovkaByLine.AutoSize = True
        Me.Radio_SortirovkaByLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SortirovkaByLine.Location = New System.Drawing.Point(8, 62)
        Me.Radio_SortirovkaByLine.Name = "Radio_SortirovkaByLine"
        Me.Radio_SortirovkaByLine.Size = New System.Drawing.Size(78, 17)
        Me.Radio_SortirovkaByLine.TabIndex = 61
        Me.Radio_SortirovkaByLine.TabStop = True
        Me.Radio_SortirovkaByLine.Text = "По Линиям"
        Me.Radio_SortirovkaByLine.UseVisualStyleBackColor = True
        '
        'Picture_SortirovkaXY
        '
        Me.Picture_SortirovkaXY.Image = CType(resources.GetObject("Picture_SortirovkaXY.Image"), System.Drawing.Image)
        Me.Picture_SortirovkaXY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_SortirovkaXY.Location = New System.Drawing.Point(50, 42)
        Me.Picture_SortirovkaXY.Name = "Picture_SortirovkaXY"
        Me.Picture_SortirovkaXY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_SortirovkaXY.Size = New System.Drawing.Size(21, 15)
        Me.Picture_SortirovkaXY.TabIndex = 48
        Me.Picture_SortirovkaXY.TabStop = False
        '
        'Picture_SortirovkaXY2
        '
        Me.Picture_SortirovkaXY2.Image = CType(resources.GetObject("Picture_SortirovkaXY2.Image"), System.Drawing.Image)
        Me.Picture_SortirovkaXY2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_SortirovkaXY2.Location = New System.Drawing.Point(126, 42)
        Me.Picture_SortirovkaXY2.Name = "Picture_SortirovkaXY2"
        Me.Picture_SortirovkaXY2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_SortirovkaXY2.Size = New System.Drawing.Size(21, 15)
        Me.Picture_SortirovkaXY2.TabIndex = 47
        Me.Picture_SortirovkaXY2.TabStop = False
        '
        'Picture_SortirovkaYX
        '
        Me.Picture_SortirovkaYX.Image = CType(resources.GetObject("Picture_SortirovkaYX.Image"), System.Drawing.Image)
        Me.Picture_SortirovkaYX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_SortirovkaYX.Location = New System.Drawing.Point(55, 18)
        Me.Picture_SortirovkaYX.Name = "Picture_SortirovkaYX"
        Me.Picture_SortirovkaYX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_SortirovkaYX.Size = New System.Drawing.Size(11, 19)
        Me.Picture_SortirovkaYX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture_SortirovkaYX.TabIndex = 49
        Me.Picture_SortirovkaYX.TabStop = False
        '
        'Picture_SortirovkaYX2
        '
        Me.Picture_SortirovkaYX2.Image = CType(resources.GetObject("Picture_SortirovkaYX2.Image"), System.Drawing.Image)
        Me.Picture_SortirovkaYX2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_SortirovkaYX2.Location = New System.Drawing.Point(126, 12)
        Me.Picture_SortirovkaYX2.Name = "Picture_SortirovkaYX2"
        Me.Picture_SortirovkaYX2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_SortirovkaYX2.Size = New System.Drawing.Size(17, 25)
        Me.Picture_SortirovkaYX2.TabIndex = 46
        Me.Picture_SortirovkaYX2.TabStop = False
        '
        'Picture_Dopusk
        '
        Me.Picture_Dopusk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture_Dopusk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_Dopusk.Location = New System.Drawing.Point(215, 25)
        Me.Picture_Dopusk.Name = "Picture_Dopusk"
        Me.Picture_Dopusk.Size = New System.Drawing.Size(33, 28)
        Me.Picture_Dopusk.TabIndex = 60
        Me.Picture_Dopusk.TabStop = False
        '
        'Group_TolkoVSloe
        '
        Me.Group_TolkoVSloe.Controls.Add(Me.Combo_ImiaSloyRamka)
        Me.Group_TolkoVSloe.Controls.Add(Me.Button_GetSloiObject)
        Me.Group_TolkoVSloe.Controls.Add(Me.Button_ViborSpisokSloev)
        Me.Group_TolkoVSloe.Controls.Add(Me.Button_ObnovinSpisokSloev)
        Me.Group_TolkoVSloe.Controls.Add(Me.Check_VSloe)
        Me.Group_TolkoVSloe.Location = New System.Drawing.Point(356, 75)
        Me.Group_TolkoVSloe.Name = "Group_TolkoVSloe"
        Me.Group_TolkoVSloe.Size = New System.Drawing.Size(168, 114)
        Me.Group_TolkoVSloe.TabIndex = 5
        Me.Group_TolkoVSloe.TabStop = False
        Me.Group_TolkoVSloe.Text = "Поиск форматов в слоях"
        '
        'Combo_ImiaSloyRamka
        '
        Me.Combo_ImiaSloyRamka.Enabled = False
        Me.Combo_ImiaSloyRamka.Location = New System.Drawing.Point(6, 62)
        Me.Combo_ImiaSloyRamka.Name = "Combo_ImiaSloyRamka"
        Me.Combo_ImiaSloyRamka.Size = New System.Drawing.Size(156, 21)
        Me.Combo_ImiaSloyRamka.Sorted = True
        Me.Combo_ImiaSloyRamka.TabIndex = 7
        Me.Combo_ImiaSloyRamka.Text = "RAMKA"
        '
        'Group_Block
        '
        Me.Group_Block.Controls.Add(Me.Button_BlockPoGabaritu)
        Me.Group_Block.Controls.Add(Me.Button_ViborNameBlock)
        Me.Group_Block.Controls.Add(Me.Text_NameBlock)
        Me.Group_Block.Controls.Add(Me.Check_TolkoSNameBlock)
        Me.Group_Block.Controls.Add(Me.Check_MashtabPoBlock)
        Me.Group_Block.Controls.Add(Me.Check_TolkoSAtributami)
        Me.Group_Block.Controls.Add(Me.Check_BlockPoGabaritu)
        Me.Group_Block.Controls.Add(Me.Check_UchetDinamicBloki)
        Me.Group_Block.Controls.Add(Me.Check_UchetVlojeniiBloki)
        Me.Group_Block.Location = New System.Drawing.Point(766, 5)
        Me.Group_Block.Name = "Group_Block"
        Me.Group_Block.Size = New System.Drawing.Size(172, 185)
        Me.Group_Block.TabIndex = 20
        Me.Group_Block.TabStop = False
        Me.Group_Block.Text = "Поиск форматов - в блоках :"
        '
        'Text_NameBlock
        '
        Me.Text_NameBlock.Enabled = False
        Me.Text_NameBlock.Location = New System.Drawing.Point(6, 153)
        Me.Text_NameBlock.MaxLength = 0
        Me.Text_NameBlock.Name = "Text_NameBlock"
        Me.Text_NameBlock.ReadOnly = True
        Me.Text_NameBlock.Size = New System.Drawing.Size(130, 21)
        Me.Text_NameBlock.TabIndex = 25
        Me.Text_NameBlock.Text = "Ramka"
        '
        'Group_PolniiPoisk
        '
        Me.Group_PolniiPoisk.Controls.Add(Me.Radio_BistriiPoisk)
        Me.Group_PolniiPoisk.Controls.Add(Me.Radio_PolniiPoisk)
        Me.Group_PolniiPoisk.Location = New System.Drawing.Point(356, 5)
        Me.Group_PolniiPoisk.Name = "Group_PolniiPoisk"
        Me.Group_PolniiPoisk.Size = New System.Drawing.Size(168, 65)
        Me.Group_PolniiPoisk.TabIndex = 60
        Me.Group_PolniiPoisk.TabStop = False
        '
        'Radio_BistriiPoisk
        '
        Me.Radio_BistriiPoisk.AutoSize = True
        Me.Radio_BistriiPoisk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_BistriiPoisk.Location = New System.Drawing.Point(10, 38)
        Me.Radio_BistriiPoisk.Name = "Radio_BistriiPoisk"
        Me.Radio_BistriiPoisk.Size = New System.Drawing.Size(102, 17)
        Me.Radio_BistriiPoisk.TabIndex = 61
        Me.Radio_BistriiPoisk.Text = "Быстрый поиск"
        Me.Radio_BistriiPoisk.UseVisualStyleBackColor = True
        '
        'Radio_PolniiPoisk
        '
        Me.Radio_PolniiPoisk.AutoSize = True
        Me.Radio_PolniiPoisk.Checked = True
        Me.Radio_PolniiPoisk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_PolniiPoisk.Location = New System.Drawing.Point(10, 15)
        Me.Radio_PolniiPoisk.Name = "Radio_PolniiPoisk"
        Me.Radio_PolniiPoisk.Size = New System.Drawing.Size(96, 17)
        Me.Radio_PolniiPoisk.TabIndex = 62
        Me.Radio_PolniiPoisk.TabStop = True
        Me.Radio_PolniiPoisk.Text = "Полный поиск"
        Me.Radio_PolniiPoisk.UseVisualStyleBackColor = True
        '
        'Group_Osnovnoe
        '
        Me.Group_Osnovnoe.Controls.Add(Me.Radio_DokumentAll)
        Me.Group_Osnovnoe.Controls.Add(Me.Check_VModeli)
        Me.Group_Osnovnoe.Controls.Add(Me.Check_VListe)
        Me.Group_Osnovnoe.Controls.Add(Me.Radio_DokumentActiv)
        Me.Group_Osnovnoe.Controls.Add(Me.Check_VAktivnoiVkladke)
        Me.Group_Osnovnoe.Controls.Add(Me.Radio_PoiskVPapke)
        Me.Group_Osnovnoe.Location = New System.Drawing.Point(5, 49)
        Me.Group_Osnovnoe.Name = "Group_Osnovnoe"
        Me.Group_Osnovnoe.Size = New System.Drawing.Size(201, 140)
        Me.Group_Osnovnoe.TabIndex = 33
        Me.Group_Osnovnoe.TabStop = False
        Me.Group_Osnovnoe.Text = "Где производить поиск"
        '
        'Group_VersiaCAD
        '
        Me.Group_VersiaCAD.Controls.Add(Me.TXT_VersiaCAD)
        Me.Group_VersiaCAD.Controls.Add(Me.Combo_VersiaCAD)
        Me.Group_VersiaCAD.Controls.Add(Me.Combo_NomerAutoCAD)
        Me.Group_VersiaCAD.Location = New System.Drawing.Point(3, 5)
        Me.Group_VersiaCAD.Name = "Group_VersiaCAD"
        Me.Group_VersiaCAD.Size = New System.Drawing.Size(203, 39)
        Me.Group_VersiaCAD.TabIndex = 1
        Me.Group_VersiaCAD.TabStop = False
        Me.Group_VersiaCAD.Text = "Подключаться к "
        '
        'TXT_VersiaCAD
        '
        Me.TXT_VersiaCAD.AutoSize = True
        Me.TXT_VersiaCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VersiaCAD.Location = New System.Drawing.Point(2, 19)
        Me.TXT_VersiaCAD.Name = "TXT_VersiaCAD"
        Me.TXT_VersiaCAD.Size = New System.Drawing.Size(56, 13)
        Me.TXT_VersiaCAD.TabIndex = 4
        Me.TXT_VersiaCAD.Text = "Тип CAD :"
        '
        'Combo_VersiaCAD
        '
        Me.Combo_VersiaCAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_VersiaCAD.Items.AddRange(New Object() {"AutoCAD", "NanoCAD", "ZWCAD", "BricsCAD", "GstarCAD"})
        Me.Combo_VersiaCAD.Location = New System.Drawing.Point(70, 14)
        Me.Combo_VersiaCAD.Name = "Combo_VersiaCAD"
        Me.Combo_VersiaCAD.Size = New System.Drawing.Size(74, 21)
        Me.Combo_VersiaCAD.TabIndex = 3
        '
        'Combo_NomerAutoCAD
        '
        Me.Combo_NomerAutoCAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_NomerAutoCAD.Enabled = False
        Me.Combo_NomerAutoCAD.Items.AddRange(New Object() {"Auto", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030", "2031", "2032", "2033", "2034", "2035", "2036", "2037", "2038", "2039", "2040", "2041", "2042", "2043", "2044", "2045", "2046", "2047", "2048", "2049", "2050"})
        Me.Combo_NomerAutoCAD.Location = New System.Drawing.Point(150, 14)
        Me.Combo_NomerAutoCAD.Name = "Combo_NomerAutoCAD"
        Me.Combo_NomerAutoCAD.Size = New System.Drawing.Size(51, 21)
        Me.Combo_NomerAutoCAD.TabIndex = 2
        '
        'Group_Poisk
        '
        Me.Group_Poisk.Controls.Add(Me.Button_Mashtab5)
        Me.Group_Poisk.Controls.Add(Me.Button_Mashtab4)
        Me.Group_Poisk.Controls.Add(Me.Button_Mashtab3)
        Me.Group_Poisk.Controls.Add(Me.Button_Mashtab2)
        Me.Group_Poisk.Controls.Add(Me.Button_Mashtab1)
        Me.Group_Poisk.Controls.Add(Me.Check_Mashtab5)
        Me.Group_Poisk.Controls.Add(Me.Check_Mashtab4)
        Me.Group_Poisk.Controls.Add(Me.Check_Mashtab3)
        Me.Group_Poisk.Controls.Add(Me.Check_Mashtab2)
        Me.Group_Poisk.Controls.Add(Me.Check_Mashtab1)
        Me.Group_Poisk.Controls.Add(Me.Button_MashtabPoShtampu)
        Me.Group_Poisk.Controls.Add(Me.Text_ActivMashtab)
        Me.Group_Poisk.Controls.Add(Me.Text_Mashtab1)
        Me.Group_Poisk.Controls.Add(Me.Text_Mashtab2)
        Me.Group_Poisk.Controls.Add(Me.Text_Mashtab3)
        Me.Group_Poisk.Controls.Add(Me.Text_Mashtab4)
        Me.Group_Poisk.Controls.Add(Me.Text_Mashtab5)
        Me.Group_Poisk.Location = New System.Drawing.Point(212, 5)
        Me.Group_Poisk.Name = "Group_Poisk"
        Me.Group_Poisk.Size = New System.Drawing.Size(138, 185)
        Me.Group_Poisk.TabIndex = 30
        Me.Group_Poisk.TabStop = False
        Me.Group_Poisk.Text = "Масштаб форматов"
        '
        'Button_Mashtab5
        '
        Me.Button_Mashtab5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Mashtab5.Location = New System.Drawing.Point(100, 154)
        Me.Button_Mashtab5.Name = "Button_Mashtab5"
        Me.Button_Mashtab5.Size = New System.Drawing.Size(21, 20)
        Me.Button_Mashtab5.TabIndex = 10
        Me.Button_Mashtab5.Text = "?"
        Me.Button_Mashtab5.UseVisualStyleBackColor = True
        '
        'Button_Mashtab4
        '
        Me.Button_Mashtab4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Mashtab4.Location = New System.Drawing.Point(100, 133)
        Me.Button_Mashtab4.Name = "Button_Mashtab4"
        Me.Button_Mashtab4.Size = New System.Drawing.Size(21, 20)
        Me.Button_Mashtab4.TabIndex = 9
        Me.Button_Mashtab4.Text = "?"
        Me.Button_Mashtab4.UseVisualStyleBackColor = True
        '
        'Button_Mashtab3
        '
        Me.Button_Mashtab3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Mashtab3.Location = New System.Drawing.Point(100, 111)
        Me.Button_Mashtab3.Name = "Button_Mashtab3"
        Me.Button_Mashtab3.Size = New System.Drawing.Size(21, 20)
        Me.Button_Mashtab3.TabIndex = 8
        Me.Button_Mashtab3.Text = "?"
        Me.Button_Mashtab3.UseVisualStyleBackColor = True
        '
        'Button_Mashtab2
        '
        Me.Button_Mashtab2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Mashtab2.Location = New System.Drawing.Point(100, 91)
        Me.Button_Mashtab2.Name = "Button_Mashtab2"
        Me.Button_Mashtab2.Size = New System.Drawing.Size(21, 20)
        Me.Button_Mashtab2.TabIndex = 7
        Me.Button_Mashtab2.Text = "?"
        Me.Button_Mashtab2.UseVisualStyleBackColor = True
        '
        'Button_Mashtab1
        '
        Me.Button_Mashtab1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Mashtab1.Location = New System.Drawing.Point(100, 71)
        Me.Button_Mashtab1.Name = "Button_Mashtab1"
        Me.Button_Mashtab1.Size = New System.Drawing.Size(21, 20)
        Me.Button_Mashtab1.TabIndex = 6
        Me.Button_Mashtab1.Text = "?"
        Me.Button_Mashtab1.UseVisualStyleBackColor = True
        '
        'Check_Mashtab5
        '
        Me.Check_Mashtab5.AutoSize = True
        Me.Check_Mashtab5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Mashtab5.Location = New System.Drawing.Point(16, 158)
        Me.Check_Mashtab5.Name = "Check_Mashtab5"
        Me.Check_Mashtab5.Size = New System.Drawing.Size(15, 14)
        Me.Check_Mashtab5.TabIndex = 4
        Me.Check_Mashtab5.UseVisualStyleBackColor = True
        '
        'Check_Mashtab4
        '
        Me.Check_Mashtab4.AutoSize = True
        Me.Check_Mashtab4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Mashtab4.Location = New System.Drawing.Point(16, 136)
        Me.Check_Mashtab4.Name = "Check_Mashtab4"
        Me.Check_Mashtab4.Size = New System.Drawing.Size(15, 14)
        Me.Check_Mashtab4.TabIndex = 3
        Me.Check_Mashtab4.UseVisualStyleBackColor = True
        '
        'Check_Mashtab3
        '
        Me.Check_Mashtab3.AutoSize = True
        Me.Check_Mashtab3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Mashtab3.Location = New System.Drawing.Point(16, 116)
        Me.Check_Mashtab3.Name = "Check_Mashtab3"
        Me.Check_Mashtab3.Size = New System.Drawing.Size(15, 14)
        Me.Check_Mashtab3.TabIndex = 2
        Me.Check_Mashtab3.UseVisualStyleBackColor = True
        '
        'Check_Mashtab2
        '
        Me.Check_Mashtab2.AutoSize = True
        Me.Check_Mashtab2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Mashtab2.Location = New System.Drawing.Point(16, 96)
        Me.Check_Mashtab2.Name = "Check_Mashtab2"
        Me.Check_Mashtab2.Size = New System.Drawing.Size(15, 14)
        Me.Check_Mashtab2.TabIndex = 1
        Me.Check_Mashtab2.UseVisualStyleBackColor = True
        '
        'Check_Mashtab1
        '
        Me.Check_Mashtab1.AutoSize = True
        Me.Check_Mashtab1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Mashtab1.Location = New System.Drawing.Point(16, 73)
        Me.Check_Mashtab1.Name = "Check_Mashtab1"
        Me.Check_Mashtab1.Size = New System.Drawing.Size(15, 14)
        Me.Check_Mashtab1.TabIndex = 0
        Me.Check_Mashtab1.UseVisualStyleBackColor = True
        '
        'Text_Mashtab1
        '
        Me.Text_Mashtab1.Enabled = False
        Me.Text_Mashtab1.Location = New System.Drawing.Point(34, 71)
        Me.Text_Mashtab1.Name = "Text_Mashtab1"
        Me.Text_Mashtab1.Size = New System.Drawing.Size(65, 21)
        Me.Text_Mashtab1.TabIndex = 5
        Me.Text_Mashtab1.Text = "5"
        Me.Text_Mashtab1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Mashtab2
        '
        Me.Text_Mashtab2.Enabled = False
        Me.Text_Mashtab2.Location = New System.Drawing.Point(34, 91)
        Me.Text_Mashtab2.Name = "Text_Mashtab2"
        Me.Text_Mashtab2.Size = New System.Drawing.Size(65, 21)
        Me.Text_Mashtab2.TabIndex = 11
        Me.Text_Mashtab2.Text = "10"
        Me.Text_Mashtab2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Mashtab3
        '
        Me.Text_Mashtab3.Enabled = False
        Me.Text_Mashtab3.Location = New System.Drawing.Point(34, 111)
        Me.Text_Mashtab3.Name = "Text_Mashtab3"
        Me.Text_Mashtab3.Size = New System.Drawing.Size(65, 21)
        Me.Text_Mashtab3.TabIndex = 12
        Me.Text_Mashtab3.Text = "20"
        Me.Text_Mashtab3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Mashtab4
        '
        Me.Text_Mashtab4.Enabled = False
        Me.Text_Mashtab4.Location = New System.Drawing.Point(34, 133)
        Me.Text_Mashtab4.Name = "Text_Mashtab4"
        Me.Text_Mashtab4.Size = New System.Drawing.Size(65, 21)
        Me.Text_Mashtab4.TabIndex = 13
        Me.Text_Mashtab4.Text = "50"
        Me.Text_Mashtab4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_Mashtab5
        '
        Me.Text_Mashtab5.Enabled = False
        Me.Text_Mashtab5.Location = New System.Drawing.Point(34, 154)
        Me.Text_Mashtab5.Name = "Text_Mashtab5"
        Me.Text_Mashtab5.Size = New System.Drawing.Size(65, 21)
        Me.Text_Mashtab5.TabIndex = 14
        Me.Text_Mashtab5.Text = "100"
        Me.Text_Mashtab5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel_Centr
        '
        Me.Panel_Centr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Centr.Controls.Add(Me.Button_VernutInDrawing)
        Me.Panel_Centr.Controls.Add(Me.Button_PokazatStolbci)
        Me.Panel_Centr.Controls.Add(Me.Check_AutoFolderPrint)
        Me.Panel_Centr.Controls.Add(Me.TXT_Shabloni)
        Me.Panel_Centr.Controls.Add(Me.Button_Deystvie)
        Me.Panel_Centr.Controls.Add(Me.Check_DeystvieStart)
        Me.Panel_Centr.Controls.Add(Me.Combo_Shabloni)
        Me.Panel_Centr.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Centr.Location = New System.Drawing.Point(0, 252)
        Me.Panel_Centr.Name = "Panel_Centr"
        Me.Panel_Centr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel_Centr.Size = New System.Drawing.Size(1234, 33)
        Me.Panel_Centr.TabIndex = 101
        '
        'Button_VernutInDrawing
        '
        Me.Button_VernutInDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_VernutInDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VernutInDrawing.Location = New System.Drawing.Point(944, 3)
        Me.Button_VernutInDrawing.Name = "Button_VernutInDrawing"
        Me.Button_VernutInDrawing.Size = New System.Drawing.Size(144, 24)
        Me.Button_VernutInDrawing.TabIndex = 74
        Me.Button_VernutInDrawing.Text = "Вернуть в чертёж"
        Me.Button_VernutInDrawing.UseVisualStyleBackColor = True
        '
        'Button_PokazatStolbci
        '
        Me.Button_PokazatStolbci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PokazatStolbci.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PokazatStolbci.Location = New System.Drawing.Point(1124, 3)
        Me.Button_PokazatStolbci.Name = "Button_PokazatStolbci"
        Me.Button_PokazatStolbci.Size = New System.Drawing.Size(102, 24)
        Me.Button_PokazatStolbci.TabIndex = 73
        Me.Button_PokazatStolbci.Text = "Столбцы..."
        Me.Button_PokazatStolbci.UseVisualStyleBackColor = True
        '
        'TXT_Shabloni
        '
        Me.TXT_Shabloni.AutoSize = True
        Me.TXT_Shabloni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Shabloni.Location = New System.Drawing.Point(3, 10)
        Me.TXT_Shabloni.Name = "TXT_Shabloni"
        Me.TXT_Shabloni.Size = New System.Drawing.Size(74, 13)
        Me.TXT_Shabloni.TabIndex = 72
        Me.TXT_Shabloni.Text = "По шаблону :"
        '
        'Button_Deystvie
        '
        Me.Button_Deystvie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Deystvie.Location = New System.Drawing.Point(698, 3)
        Me.Button_Deystvie.Name = "Button_Deystvie"
        Me.Button_Deystvie.Size = New System.Drawing.Size(163, 24)
        Me.Button_Deystvie.TabIndex = 75
        Me.Button_Deystvie.Text = "Параметры Действие"
        Me.Button_Deystvie.UseVisualStyleBackColor = True
        '
        'Combo_Shabloni
        '
        Me.Combo_Shabloni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Shabloni.Items.AddRange(New Object() {"Start"})
        Me.Combo_Shabloni.Location = New System.Drawing.Point(94, 6)
        Me.Combo_Shabloni.Name = "Combo_Shabloni"
        Me.Combo_Shabloni.Size = New System.Drawing.Size(344, 21)
        Me.Combo_Shabloni.TabIndex = 71
        '
        'Panel_Niz
        '
        Me.Panel_Niz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Niz.Controls.Add(Me.Check_PublishByFile)
        Me.Panel_Niz.Controls.Add(Me.Button_MiniNastrPublishPDF)
        Me.Panel_Niz.Controls.Add(Me.Button_Print)
        Me.Panel_Niz.Controls.Add(Me.Button_PublishPrinter)
        Me.Panel_Niz.Controls.Add(Me.Check_PublishByLine)
        Me.Panel_Niz.Controls.Add(Me.Button_PUBLISH)
        Me.Panel_Niz.Controls.Add(Me.Check_PublishByZadanie)
        Me.Panel_Niz.Controls.Add(Me.Check_UshotProzrachnost)
        Me.Panel_Niz.Controls.Add(Me.TXT_Text_PrintCopy)
        Me.Panel_Niz.Controls.Add(Me.Text_PrintCopy)
        Me.Panel_Niz.Controls.Add(Me.Check_Zadanie)
        Me.Panel_Niz.Controls.Add(Me.Check_DobavitVtablicu)
        Me.Panel_Niz.Controls.Add(Me.Button_NaitiFormati)
        Me.Panel_Niz.Controls.Add(Me.TXT_VremiaObrabotki)
        Me.Panel_Niz.Controls.Add(Me.Button_NaitiFormatiVnutriPolyline)
        Me.Panel_Niz.Controls.Add(Me.TXT_NaidenoVsego)
        Me.Panel_Niz.Controls.Add(Me.Button_MoveFullDown)
        Me.Panel_Niz.Controls.Add(Me.Button_MoveFullUp)
        Me.Panel_Niz.Controls.Add(Me.Button_MoveUP)
        Me.Panel_Niz.Controls.Add(Me.Button_VibratNaitiFormati)
        Me.Panel_Niz.Controls.Add(Me.Button_MoveDown)
        Me.Panel_Niz.Controls.Add(Me.Button_UdalitStroku)
        Me.Panel_Niz.Controls.Add(Me.Button_PokazatRamku)
        Me.Panel_Niz.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Niz.Location = New System.Drawing.Point(0, 627)
        Me.Panel_Niz.Name = "Panel_Niz"
        Me.Panel_Niz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel_Niz.Size = New System.Drawing.Size(1234, 60)
        Me.Panel_Niz.TabIndex = 102
        '
        'Check_PublishByFile
        '
        Me.Check_PublishByFile.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_PublishByFile.AutoSize = True
        Me.Check_PublishByFile.Location = New System.Drawing.Point(950, 2)
        Me.Check_PublishByFile.Name = "Check_PublishByFile"
        Me.Check_PublishByFile.Size = New System.Drawing.Size(195, 17)
        Me.Check_PublishByFile.TabIndex = 130
        Me.Check_PublishByFile.Text = "Каждый файл - в отдельный PDF"
        Me.Check_PublishByFile.UseVisualStyleBackColor = True
        '
        'Button_Print
        '
        Me.Button_Print.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Print.AutoSize = True
        Me.Button_Print.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Print.Location = New System.Drawing.Point(720, 10)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(90, 40)
        Me.Button_Print.TabIndex = 126
        Me.Button_Print.Text = "Печать"
        Me.Button_Print.UseVisualStyleBackColor = True
        '
        'Check_PublishByLine
        '
        Me.Check_PublishByLine.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_PublishByLine.AutoSize = True
        Me.Check_PublishByLine.Enabled = False
        Me.Check_PublishByLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PublishByLine.Location = New System.Drawing.Point(950, 38)
        Me.Check_PublishByLine.Name = "Check_PublishByLine"
        Me.Check_PublishByLine.Size = New System.Drawing.Size(115, 17)
        Me.Check_PublishByLine.TabIndex = 0
        Me.Check_PublishByLine.Text = "Файлы по Линиям"
        Me.Check_PublishByLine.UseVisualStyleBackColor = True
        '
        'Check_PublishByZadanie
        '
        Me.Check_PublishByZadanie.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_PublishByZadanie.AutoSize = True
        Me.Check_PublishByZadanie.Enabled = False
        Me.Check_PublishByZadanie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PublishByZadanie.Location = New System.Drawing.Point(950, 20)
        Me.Check_PublishByZadanie.Name = "Check_PublishByZadanie"
        Me.Check_PublishByZadanie.Size = New System.Drawing.Size(127, 17)
        Me.Check_PublishByZadanie.TabIndex = 97
        Me.Check_PublishByZadanie.Text = "Файлы по Заданиям"
        Me.Check_PublishByZadanie.UseVisualStyleBackColor = True
        '
        'TXT_Text_PrintCopy
        '
        Me.TXT_Text_PrintCopy.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TXT_Text_PrintCopy.AutoSize = True
        Me.TXT_Text_PrintCopy.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Text_PrintCopy.Location = New System.Drawing.Point(1120, 22)
        Me.TXT_Text_PrintCopy.Name = "TXT_Text_PrintCopy"
        Me.TXT_Text_PrintCopy.Size = New System.Drawing.Size(42, 13)
        Me.TXT_Text_PrintCopy.TabIndex = 128
        Me.TXT_Text_PrintCopy.Text = "Копий:"
        '
        'Check_Zadanie
        '
        Me.Check_Zadanie.AutoSize = True
        Me.Check_Zadanie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Zadanie.Location = New System.Drawing.Point(220, 35)
        Me.Check_Zadanie.Name = "Check_Zadanie"
        Me.Check_Zadanie.Size = New System.Drawing.Size(124, 17)
        Me.Check_Zadanie.TabIndex = 120
        Me.Check_Zadanie.Text = "Делить на задания"
        Me.Check_Zadanie.UseVisualStyleBackColor = True
        '
        'Button_NaitiFormati
        '
        Me.Button_NaitiFormati.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_NaitiFormati.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_NaitiFormati.Location = New System.Drawing.Point(520, 10)
        Me.Button_NaitiFormati.Name = "Button_NaitiFormati"
        Me.Button_NaitiFormati.Size = New System.Drawing.Size(100, 40)
        Me.Button_NaitiFormati.TabIndex = 0
        Me.Button_NaitiFormati.Text = "Найти все форматы"
        Me.Button_NaitiFormati.UseVisualStyleBackColor = True
        '
        'TXT_VremiaObrabotki
        '
        Me.TXT_VremiaObrabotki.AutoSize = True
        Me.TXT_VremiaObrabotki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VremiaObrabotki.Location = New System.Drawing.Point(73, 39)
        Me.TXT_VremiaObrabotki.Name = "TXT_VremiaObrabotki"
        Me.TXT_VremiaObrabotki.Size = New System.Drawing.Size(51, 13)
        Me.TXT_VremiaObrabotki.TabIndex = 75
        Me.TXT_VremiaObrabotki.Text = "00:00:00"
        '
        'TXT_NaidenoVsego
        '
        Me.TXT_NaidenoVsego.AutoSize = True
        Me.TXT_NaidenoVsego.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NaidenoVsego.Location = New System.Drawing.Point(9, 39)
        Me.TXT_NaidenoVsego.Name = "TXT_NaidenoVsego"
        Me.TXT_NaidenoVsego.Size = New System.Drawing.Size(31, 13)
        Me.TXT_NaidenoVsego.TabIndex = 76
        Me.TXT_NaidenoVsego.Text = "0000"
        '
        'Button_VibratNaitiFormati
        '
        Me.Button_VibratNaitiFormati.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_VibratNaitiFormati.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VibratNaitiFormati.Location = New System.Drawing.Point(370, 10)
        Me.Button_VibratNaitiFormati.Name = "Button_VibratNaitiFormati"
        Me.Button_VibratNaitiFormati.Size = New System.Drawing.Size(100, 40)
        Me.Button_VibratNaitiFormati.TabIndex = 94
        Me.Button_VibratNaitiFormati.Text = "Выбрать рамкой"
        Me.Button_VibratNaitiFormati.UseVisualStyleBackColor = True
        '
        'Panel_Tablica
        '
        Me.Panel_Tablica.AutoSize = True
        Me.Panel_Tablica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_Tablica.Controls.Add(Me.NewProgressBar)
        Me.Panel_Tablica.Controls.Add(Me.Picture_PokazatRamku)
        Me.Panel_Tablica.Controls.Add(Me.Combo_NamePrinter)
        Me.Panel_Tablica.Controls.Add(Me.Combo_FormatLista)
        Me.Panel_Tablica.Controls.Add(Me.Combo_StilPeshati)
        Me.Panel_Tablica.Controls.Add(Me.Combo_PerevorotLista)
        Me.Panel_Tablica.Controls.Add(Me.Print1Tablica)
        Me.Panel_Tablica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Tablica.Location = New System.Drawing.Point(0, 285)
        Me.Panel_Tablica.Name = "Panel_Tablica"
        Me.Panel_Tablica.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel_Tablica.Size = New System.Drawing.Size(1234, 342)
        Me.Panel_Tablica.TabIndex = 103
        '
        'NewProgressBar
        '
        Me.NewProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NewProgressBar.Location = New System.Drawing.Point(0, 318)
        Me.NewProgressBar.Maximum = 100
        Me.NewProgressBar.Name = "NewProgressBar"
        Me.NewProgressBar.Size = New System.Drawing.Size(1230, 20)
        Me.NewProgressBar.TabIndex = 96
        Me.NewProgressBar.Visible = False
        '
        'Picture_PokazatRamku
        '
        Me.Picture_PokazatRamku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture_PokazatRamku.Image = CType(resources.GetObject("Picture_PokazatRamku.Image"), System.Drawing.Image)
        Me.Picture_PokazatRamku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_PokazatRamku.Location = New System.Drawing.Point(275, 107)
        Me.Picture_PokazatRamku.Name = "Picture_PokazatRamku"
        Me.Picture_PokazatRamku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_PokazatRamku.Size = New System.Drawing.Size(26, 20)
        Me.Picture_PokazatRamku.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture_PokazatRamku.TabIndex = 82
        Me.Picture_PokazatRamku.TabStop = False
        Me.Picture_PokazatRamku.Visible = False
        '
        'Combo_PerevorotLista
        '
        Me.Combo_PerevorotLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_PerevorotLista.Items.AddRange(New Object() {"0", "180"})
        Me.Combo_PerevorotLista.Location = New System.Drawing.Point(128, 187)
        Me.Combo_PerevorotLista.Name = "Combo_PerevorotLista"
        Me.Combo_PerevorotLista.Size = New System.Drawing.Size(98, 21)
        Me.Combo_PerevorotLista.TabIndex = 78
        Me.Combo_PerevorotLista.Visible = False
        '
        'Print1Tablica
        '
        Me.Print1Tablica.AllowDrop = True
        Me.Print1Tablica.AllowUserToAddRows = False
        Me.Print1Tablica.AllowUserToResizeRows = False
        Me.Print1Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        Me.Print1Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Print1Tablica.ColumnHeadersHeight = 30
        Me.Print1Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Print1Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.Print1Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.False
        Me.Print1Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Print1Tablica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Print1Tablica.Location = New System.Drawing.Point(0, 0)
        Me.Print1Tablica.Name = "Print1Tablica"
        Me.Print1Tablica.RowHeadersVisible = False
        Me.Print1Tablica.Size = New System.Drawing.Size(1230, 338)
        Me.Print1Tablica.TabIndex = 94
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_DeleteRow, Me.Separator_4, Me.ContMenu_Clear, Me.ContMenu_ZRazdelit, Me.ContMenu_AllByActive})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(169, 176)
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Image = CType(resources.GetObject("ContMenu_Copy.Image"), System.Drawing.Image)
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
        Me.ContMenu_CopyAll.Image = CType(resources.GetObject("ContMenu_CopyAll.Image"), System.Drawing.Image)
        Me.ContMenu_CopyAll.Name = "ContMenu_CopyAll"
        Me.ContMenu_CopyAll.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_CopyAll.Text = "Копировать все"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_Paste
        '
        Me.ContMenu_Paste.Image = CType(resources.GetObject("ContMenu_Paste.Image"), System.Drawing.Image)
        Me.ContMenu_Paste.Name = "ContMenu_Paste"
        Me.ContMenu_Paste.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Paste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_DeleteRow
        '
        Me.ContMenu_DeleteRow.Image = CType(resources.GetObject("ContMenu_DeleteRow.Image"), System.Drawing.Image)
        Me.ContMenu_DeleteRow.Name = "ContMenu_DeleteRow"
        Me.ContMenu_DeleteRow.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_DeleteRow.Text = "Удалить строку"
        '
        'Separator_4
        '
        Me.Separator_4.Name = "Separator_4"
        Me.Separator_4.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_Clear
        '
        Me.ContMenu_Clear.Image = CType(resources.GetObject("ContMenu_Clear.Image"), System.Drawing.Image)
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'ContMenu_ZRazdelit
        '
        Me.ContMenu_ZRazdelit.Image = CType(resources.GetObject("ContMenu_ZRazdelit.Image"), System.Drawing.Image)
        Me.ContMenu_ZRazdelit.Name = "ContMenu_ZRazdelit"
        Me.ContMenu_ZRazdelit.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_ZRazdelit.Text = "Разделить"
        '
        'ContMenu_AllByActive
        '
        Me.ContMenu_AllByActive.Image = CType(resources.GetObject("ContMenu_AllByActive.Image"), System.Drawing.Image)
        Me.ContMenu_AllByActive.Name = "ContMenu_AllByActive"
        Me.ContMenu_AllByActive.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_AllByActive.Text = "Все по активной"
        '
        'Group_PoiskReversObject
        '
        Me.Group_PoiskReversObject.AutoSize = True
        Me.Group_PoiskReversObject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Group_PoiskReversObject.Location = New System.Drawing.Point(3, 96)
        Me.Group_PoiskReversObject.Name = "Group_PoiskReversObject"
        Me.Group_PoiskReversObject.Padding = New System.Windows.Forms.Padding(0)
        Me.Group_PoiskReversObject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Group_PoiskReversObject.Size = New System.Drawing.Size(243, 90)
        Me.Group_PoiskReversObject.TabIndex = 131
        Me.Group_PoiskReversObject.TabStop = False
        '
        'Timer_AutoFolderPrint
        '
        Me.Timer_AutoFolderPrint.Interval = 1
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Revers"
        '
        'FormTempPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1234, 687)
        Me.Controls.Add(Me.ListBox_Sloi)
        Me.Controls.Add(Me.Panel_Tablica)
        Me.Controls.Add(Me.Panel_Niz)
        Me.Controls.Add(Me.Panel_Centr)
        Me.Controls.Add(Me.Panel_Verh)
        Me.Controls.Add(Me.Panel_Knopki)
        Me.Controls.Add(Me.Menu_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.Menu_All
        Me.MinimumSize = New System.Drawing.Size(1145, 725)
        Me.Name = "FormTempPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Revers"
        Me.Menu_All.ResumeLayout(False)
        Me.Menu_All.PerformLayout()
        Me.Panel_Knopki.ResumeLayout(False)
        Me.Panel_Knopki.PerformLayout()
        Me.Menu_DopFunction.ResumeLayout(False)
        Me.Menu_DopFunction.PerformLayout()
        Me.Panel_Verh.ResumeLayout(False)
        Me.Group_Poliline.ResumeLayout(False)
        Me.Group_Poliline.PerformLayout()
        Me.Group_Sort.ResumeLayout(False)
        Me.Group_Sort.PerformLayout()
        Me.Panel_ByLineNaprav.ResumeLayout(False)
        Me.Group_SortirovkaLayout.ResumeLayout(False)
        Me.Group_SortirovkaLayout.PerformLayout()
        CType(Me.Picture_SortirovkaXY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture_SortirovkaXY2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture_SortirovkaYX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture_SortirovkaYX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture_Dopusk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_TolkoVSloe.ResumeLayout(False)
        Me.Group_TolkoVSloe.PerformLayout()
        Me.Group_Block.ResumeLayout(False)
        Me.Group_Block.PerformLayout()
        Me.Group_PolniiPoisk.ResumeLayout(False)
        Me.Group_PolniiPoisk.PerformLayout()
        Me.Group_Osnovnoe.ResumeLayout(False)
        Me.Group_Osnovnoe.PerformLayout()
        Me.Group_VersiaCAD.ResumeLayout(False)
        Me.Group_VersiaCAD.PerformLayout()
        Me.Group_Poisk.ResumeLayout(False)
        Me.Group_Poisk.PerformLayout()
        Me.Panel_Centr.ResumeLayout(False)
        Me.Panel_Centr.PerformLayout()
        Me.Panel_Niz.ResumeLayout(False)
        Me.Panel_Niz.PerformLayout()
        Me.Panel_Tablica.ResumeLayout(False)
        Me.Panel_Tablica.PerformLayout()
        CType(Me.Picture_PokazatRamku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Print1Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
