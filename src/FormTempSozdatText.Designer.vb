<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempSozdatText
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormTempSozdatText))
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.TXT_Razdelitel = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.Group_VstavitBlock = New System.Windows.Forms.GroupBox()
        Me.Text_PutFileVstavitBlock = New System.Windows.Forms.TextBox()
        Me.Check_VstavitBlock = New System.Windows.Forms.CheckBox()
        Me.Text_NameBlock = New System.Windows.Forms.TextBox()
        Me.TXT_NameBlock = New System.Windows.Forms.Label()
        Me.Radio_VstavitBlockIzFile = New System.Windows.Forms.RadioButton()
        Me.Radio_VstavitBlockIzCollection = New System.Windows.Forms.RadioButton()
        Me.Group_Sloi = New System.Windows.Forms.GroupBox()
        Me.Text_NameSloi = New System.Windows.Forms.TextBox()
        Me.Radio_SloiPoRamke = New System.Windows.Forms.RadioButton()
        Me.Radio_SloiPolzovatel = New System.Windows.Forms.RadioButton()
        Me.Group_TextFormat = New System.Windows.Forms.GroupBox()
        Me.TXT_CoordY = New System.Windows.Forms.Label()
        Me.TXT_CoordX = New System.Windows.Forms.Label()
        Me.Text_CoordY = New System.Windows.Forms.TextBox()
        Me.Text_CoordX = New System.Windows.Forms.TextBox()
        Me.TXT_Viravnivanie = New System.Windows.Forms.Label()
        Me.Panel_Viravnivanie = New System.Windows.Forms.Panel()
        Me.Radio_ViravnivanieTextPravo = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravnivanieTextLeft = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravnivanieTextCentr = New System.Windows.Forms.RadioButton()
        Me.Text_StilImia = New System.Windows.Forms.TextBox()
        Me.TXT_TextVisota = New System.Windows.Forms.Label()
        Me.Text_TextVisota = New System.Windows.Forms.TextBox()
        Me.TXT_NameShrift = New System.Windows.Forms.Label()
        Me.Text_StilSrift = New System.Windows.Forms.TextBox()
        Me.TXT_TextStil = New System.Windows.Forms.Label()
        Me.Check_TextVertical = New System.Windows.Forms.CheckBox()
        Me.TXT_ViborUgol = New System.Windows.Forms.Label()
        Me.Panel_InsUgol = New System.Windows.Forms.Panel()
        Me.Radio_InsUgolPN = New System.Windows.Forms.RadioButton()
        Me.Radio_InsUgolLN = New System.Windows.Forms.RadioButton()
        Me.Radio_InsUgolPV = New System.Windows.Forms.RadioButton()
        Me.Radio_InsUgolLV = New System.Windows.Forms.RadioButton()
        Me.Group_NameFile.SuspendLayout()
        Me.Group_VstavitBlock.SuspendLayout()
        Me.Group_Sloi.SuspendLayout()
        Me.Group_TextFormat.SuspendLayout()
        Me.Panel_Viravnivanie.SuspendLayout()
        Me.Panel_InsUgol.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Start.Location = New System.Drawing.Point(168, 628)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 0
        Me.Button_Start.Text = "СТАРТ"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(7, 371)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(445, 215)
        Me.Control_NomerName.TabIndex = 71
        '
        'Button_Default
        '
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(84, 592)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 119
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(260, 592)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 117
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 6)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.Size = New System.Drawing.Size(446, 67)
        Me.Group_NameFile.TabIndex = 116
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Строка текста"
        '
        'Text_Razdelitel
        '
        Me.Text_Razdelitel.Location = New System.Drawing.Point(194, 41)
        Me.Text_Razdelitel.MaxLength = 0
        Me.Text_Razdelitel.Name = "Text_Razdelitel"
        Me.Text_Razdelitel.Size = New System.Drawing.Size(45, 21)
        Me.Text_Razdelitel.TabIndex = 55
        Me.Text_Razdelitel.Text = "-"
        Me.Text_Razdelitel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_StrokaNameFile
        '
        Me.TXT_StrokaNameFile.AutoSize = True
        Me.TXT_StrokaNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StrokaNameFile.Location = New System.Drawing.Point(3, 17)
        Me.TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        Me.TXT_StrokaNameFile.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaNameFile.TabIndex = 56
        Me.TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        '
        'TXT_Razdelitel
        '
        Me.TXT_Razdelitel.AutoSize = True
        Me.TXT_Razdelitel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Razdelitel.Location = New System.Drawing.Point(3, 44)
        Me.TXT_Razdelitel.Name = "TXT_Razdelitel"
        Me.TXT_Razdelitel.Size = New System.Drawing.Size(153, 13)
        Me.TXT_Razdelitel.TabIndex = 59
        Me.TXT_Razdelitel.Text = "Вставить между значеними :"
        '
        'Text_StrokaNameFile
        '
        Me.Text_StrokaNameFile.Location = New System.Drawing.Point(194, 14)
        Me.Text_StrokaNameFile.MaxLength = 0
        Me.Text_StrokaNameFile.Name = "Text_StrokaNameFile"
        Me.Text_StrokaNameFile.Size = New System.Drawing.Size(246, 21)
        Me.Text_StrokaNameFile.TabIndex = 26
        Me.Text_StrokaNameFile.Text = "30-20-31"
        Me.Text_StrokaNameFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_VstavitBlock
        '
        Me.Group_VstavitBlock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_VstavitBlock.Controls.Add(Me.Text_PutFileVstavitBlock)
        Me.Group_VstavitBlock.Controls.Add(Me.Check_VstavitBlock)
        Me.Group_VstavitBlock.Controls.Add(Me.Text_NameBlock)
        Me.Group_VstavitBlock.Controls.Add(Me.TXT_NameBlock)
        Me.Group_VstavitBlock.Controls.Add(Me.Radio_VstavitBlockIzFile)
        Me.Group_VstavitBlock.Controls.Add(Me.Radio_VstavitBlockIzCollection)
        Me.Group_VstavitBlock.Location = New System.Drawing.Point(7, 268)
        Me.Group_VstavitBlock.Name = "Group_VstavitBlock"
        Me.Group_VstavitBlock.Size = New System.Drawing.Size(445, 97)
        Me.Group_VstavitBlock.TabIndex = 120
        Me.Group_VstavitBlock.TabStop = False
        '
        'Text_PutFileVstavitBlock
        '
        Me.Text_PutFileVstavitBlock.Location = New System.Drawing.Point(152, 69)
        Me.Text_PutFileVstavitBlock.MaxLength = 0
        Me.Text_PutFileVstavitBlock.Name = "Text_PutFileVstavitBlock"
        Me.Text_PutFileVstavitBlock.Size = New System.Drawing.Size(287, 21)
        Me.Text_PutFileVstavitBlock.TabIndex = 63
        Me.Text_PutFileVstavitBlock.Text = "C:\NameFile.dwg"
        '
        'Check_VstavitBlock
        '
        Me.Check_VstavitBlock.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Check_VstavitBlock.AutoSize = True
        Me.Check_VstavitBlock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VstavitBlock.Location = New System.Drawing.Point(5, 20)
        Me.Check_VstavitBlock.Name = "Check_VstavitBlock"
        Me.Check_VstavitBlock.Size = New System.Drawing.Size(176, 17)
        Me.Check_VstavitBlock.TabIndex = 55
        Me.Check_VstavitBlock.Text = "Вставить Блок вместо текста"
        Me.Check_VstavitBlock.UseVisualStyleBackColor = True
        '
        'Text_NameBlock
        '
        Me.Text_NameBlock.Location = New System.Drawing.Point(234, 42)
        Me.Text_NameBlock.MaxLength = 0
        Me.Text_NameBlock.Name = "Text_NameBlock"
        Me.Text_NameBlock.Size = New System.Drawing.Size(205, 21)
        Me.Text_NameBlock.TabIndex = 62
        Me.Text_NameBlock.Text = "Name Block"
        '
        'TXT_NameBlock
        '
        Me.TXT_NameBlock.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_NameBlock.AutoSize = True
        Me.TXT_NameBlock.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NameBlock.Location = New System.Drawing.Point(149, 45)
        Me.TXT_NameBlock.Name = "TXT_NameBlock"
        Me.TXT_NameBlock.Size = New System.Drawing.Size(59, 13)
        Me.TXT_NameBlock.TabIndex = 60
        Me.TXT_NameBlock.Text = "Имя блока"
        '
        'Radio_VstavitBlockIzFile
        '
        Me.Radio_VstavitBlockIzFile.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Radio_VstavitBlockIzFile.AutoSize = True
        Me.Radio_VstavitBlockIzFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_VstavitBlockIzFile.Location = New System.Drawing.Point(5, 70)
        Me.Radio_VstavitBlockIzFile.Name = "Radio_VstavitBlockIzFile"
        Me.Radio_VstavitBlockIzFile.Size = New System.Drawing.Size(126, 17)
        Me.Radio_VstavitBlockIzFile.TabIndex = 64
        Me.Radio_VstavitBlockIzFile.Text = "Из другого файла  :"
        Me.Radio_VstavitBlockIzFile.UseVisualStyleBackColor = True
        '
        'Radio_VstavitBlockIzCollection
        '
        Me.Radio_VstavitBlockIzCollection.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Radio_VstavitBlockIzCollection.AutoSize = True
        Me.Radio_VstavitBlockIzCollection.Checked = True
        Me.Radio_VstavitBlockIzCollection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_VstavitBlockIzCollection.Location = New System.Drawing.Point(5, 43)
        Me.Radio_VstavitBlockIzCollection.Name = "Radio_VstavitBlockIzCollection"
        Me.Radio_VstavitBlockIzCollection.Size = New System.Drawing.Size(94, 17)
        Me.Radio_VstavitBlockIzCollection.TabIndex = 61
        Me.Radio_VstavitBlockIzCollection.TabStop = True
        Me.Radio_VstavitBlockIzCollection.Text = "Из коллекции"
        Me.Radio_VstavitBlockIzCollection.UseVisualStyleBackColor = True
        '
        'Group_Sloi
        '
        Me.Group_Sloi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Sloi.Controls.Add(Me.Text_NameSloi)
        Me.Group_Sloi.Controls.Add(Me.Radio_SloiPoRamke)
        Me.Group_Sloi.Controls.Add(Me.Radio_SloiPolzovatel)
        Me.Group_Sloi.Location = New System.Drawing.Point(6, 215)
        Me.Group_Sloi.Name = "Group_Sloi"
        Me.Group_Sloi.Size = New System.Drawing.Size(446, 47)
        Me.Group_Sloi.TabIndex = 119
        Me.Group_Sloi.TabStop = False
        Me.Group_Sloi.Text = "Слой"
        '
        'Text_NameSloi
        '
        Me.Text_NameSloi.Location = New System.Drawing.Point(235, 19)
        Me.Text_NameSloi.MaxLength = 0
        Me.Text_NameSloi.Name = "Text_NameSloi"
        Me.Text_NameSloi.Size = New System.Drawing.Size(205, 21)
        Me.Text_NameSloi.TabIndex = 57
        Me.Text_NameSloi.Text = "0"
        '
        'Radio_SloiPoRamke
        '
        Me.Radio_SloiPoRamke.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Radio_SloiPoRamke.AutoSize = True
        Me.Radio_SloiPoRamke.Checked = True
        Me.Radio_SloiPoRamke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SloiPoRamke.Location = New System.Drawing.Point(6, 20)
        Me.Radio_SloiPoRamke.Name = "Radio_SloiPoRamke"
        Me.Radio_SloiPoRamke.Size = New System.Drawing.Size(71, 17)
        Me.Radio_SloiPoRamke.TabIndex = 58
        Me.Radio_SloiPoRamke.TabStop = True
        Me.Radio_SloiPoRamke.Text = "По рамке"
        Me.Radio_SloiPoRamke.UseVisualStyleBackColor = True
        '
        'Radio_SloiPolzovatel
        '
        Me.Radio_SloiPolzovatel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Radio_SloiPolzovatel.AutoSize = True
        Me.Radio_SloiPolzovatel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SloiPolzovatel.Location = New System.Drawing.Point(94, 20)
        Me.Radio_SloiPolzovatel.Name = "Radio_SloiPolzovatel"
        Me.Radio_SloiPolzovatel.Size = New System.Drawing.Size(104, 17)
        Me.Radio_SloiPolzovatel.TabIndex = 59
        Me.Radio_SloiPolzovatel.Text = "Пользователь :"
        Me.Radio_SloiPolzovatel.UseVisualStyleBackColor = True
        '
        'Group_TextFormat
        '
        Me.Group_TextFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_TextFormat.Controls.Add(Me.TXT_CoordY)
        Me.Group_TextFormat.Controls.Add(Me.TXT_CoordX)
        Me.Group_TextFormat.Controls.Add(Me.Text_CoordY)
        Me.Group_TextFormat.Controls.Add(Me.Text_CoordX)
        Me.Group_TextFormat.Controls.Add(Me.TXT_Viravnivanie)
        Me.Group_TextFormat.Controls.Add(Me.Panel_Viravnivanie)
        Me.Group_TextFormat.Controls.Add(Me.Text_StilImia)
        Me.Group_TextFormat.Controls.Add(Me.TXT_TextVisota)
        Me.Group_TextFormat.Controls.Add(Me.Text_TextVisota)
        Me.Group_TextFormat.Controls.Add(Me.TXT_NameShrift)
        Me.Group_TextFormat.Controls.Add(Me.Text_StilSrift)
        Me.Group_TextFormat.Controls.Add(Me.TXT_TextStil)
        Me.Group_TextFormat.Controls.Add(Me.Check_TextVertical)
        Me.Group_TextFormat.Controls.Add(Me.TXT_ViborUgol)
        Me.Group_TextFormat.Controls.Add(Me.Panel_InsUgol)
        Me.Group_TextFormat.Location = New System.Drawing.Point(6, 79)
        Me.Group_TextFormat.Name = "Group_TextFormat"
        Me.Group_TextFormat.Size = New System.Drawing.Size(446, 130)
        Me.Group_TextFormat.TabIndex = 118
        Me.Group_TextFormat.TabStop = False
        Me.Group_TextFormat.Text = "Настройки создания текста"
        '
        'TXT_CoordY
        '
        Me.TXT_CoordY.AutoSize = True
        Me.TXT_CoordY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_CoordY.Location = New System.Drawing.Point(353, 104)
        Me.TXT_CoordY.Name = "TXT_CoordY"
        Me.TXT_CoordY.Size = New System.Drawing.Size(21, 13)
        Me.TXT_CoordY.TabIndex = 46
        Me.TXT_CoordY.Text = "Y="
        '
        'TXT_CoordX
        '
        Me.TXT_CoordX.AutoSize = True
        Me.TXT_CoordX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_CoordX.Location = New System.Drawing.Point(353, 77)
        Me.TXT_CoordX.Name = "TXT_CoordX"
        Me.TXT_CoordX.Size = New System.Drawing.Size(21, 13)
        Me.TXT_CoordX.TabIndex = 47
        Me.TXT_CoordX.Text = "X="
        '
        'Text_CoordY
        '
        Me.Text_CoordY.Location = New System.Drawing.Point(380, 101)
        Me.Text_CoordY.MaxLength = 0
        Me.Text_CoordY.Name = "Text_CoordY"
        Me.Text_CoordY.Size = New System.Drawing.Size(47, 21)
        Me.Text_CoordY.TabIndex = 38
        Me.Text_CoordY.Text = "65"
        Me.Text_CoordY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_CoordX
        '
        Me.Text_CoordX.Location = New System.Drawing.Point(380, 74)
        Me.Text_CoordX.MaxLength = 0
        Me.Text_CoordX.Name = "Text_CoordX"
        Me.Text_CoordX.Size = New System.Drawing.Size(47, 21)
        Me.Text_CoordX.TabIndex = 37
        Me.Text_CoordX.Text = "-190"
        Me.Text_CoordX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Viravnivanie
        '
        Me.TXT_Viravnivanie.AutoSize = True
        Me.TXT_Viravnivanie.Location = New System.Drawing.Point(292, 50)
        Me.TXT_Viravnivanie.Name = "TXT_Viravnivanie"
        Me.TXT_Viravnivanie.Size = New System.Drawing.Size(81, 13)
        Me.TXT_Viravnivanie.TabIndex = 122
        Me.TXT_Viravnivanie.Text = "Выравнивание"
        '
        'Panel_Viravnivanie
        '
        Me.Panel_Viravnivanie.AutoSize = True
        Me.Panel_Viravnivanie.Controls.Add(Me.Radio_ViravnivanieTextPravo)
        Me.Panel_Viravnivanie.Controls.Add(Me.Radio_ViravnivanieTextLeft)
        Me.Panel_Viravnivanie.Controls.Add(Me.Radio_ViravnivanieTextCentr)
        Me.Panel_Viravnivanie.Location = New System.Drawing.Point(379, 47)
        Me.Panel_Viravnivanie.Name = "Panel_Viravnivanie"
        Me.Panel_Viravnivanie.Size = New System.Drawing.Size(57, 19)
        Me.Panel_Viravnivanie.TabIndex = 121
        '
        'Radio_ViravnivanieTextPravo
        '
        Me.Radio_ViravnivanieTextPravo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravnivanieTextPravo.Location = New System.Drawing.Point(41, 3)
        Me.Radio_ViravnivanieTextPravo.Name = "Radio_ViravnivanieTextPravo"
        Me.Radio_ViravnivanieTextPravo.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravnivanieTextPravo.TabIndex = 45
        Me.Radio_ViravnivanieTextPravo.UseVisualStyleBackColor = True
        '
        'Radio_ViravnivanieTextLeft
        '
        Me.Radio_ViravnivanieTextLeft.Checked = True
        Me.Radio_ViravnivanieTextLeft.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravnivanieTextLeft.Location = New System.Drawing.Point(3, 3)
        Me.Radio_ViravnivanieTextLeft.Name = "Radio_ViravnivanieTextLeft"
        Me.Radio_ViravnivanieTextLeft.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravnivanieTextLeft.TabIndex = 43
        Me.Radio_ViravnivanieTextLeft.TabStop = True
        Me.Radio_ViravnivanieTextLeft.UseVisualStyleBackColor = True
        '
        'Radio_ViravnivanieTextCentr
        '
        Me.Radio_ViravnivanieTextCentr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravnivanieTextCentr.Location = New System.Drawing.Point(22, 3)
        Me.Radio_ViravnivanieTextCentr.Name = "Radio_ViravnivanieTextCentr"
        Me.Radio_ViravnivanieTextCentr.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravnivanieTextCentr.TabIndex = 44
        Me.Radio_ViravnivanieTextCentr.UseVisualStyleBackColor = True
        '
        'Text_StilImia
        '
        Me.Text_StilImia.Location = New System.Drawing.Point(72, 20)
        Me.Text_StilImia.MaxLength = 0
        Me.Text_StilImia.Name = "Text_StilImia"
        Me.Text_StilImia.Size = New System.Drawing.Size(167, 21)
        Me.Text_StilImia.TabIndex = 41
        Me.Text_StilImia.Text = "RAMKA"
        '
        'TXT_TextVisota
        '
        Me.TXT_TextVisota.AutoSize = True
        Me.TXT_TextVisota.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextVisota.Location = New System.Drawing.Point(293, 23)
        Me.TXT_TextVisota.Name = "TXT_TextVisota"
        Me.TXT_TextVisota.Size = New System.Drawing.Size(44, 13)
        Me.TXT_TextVisota.TabIndex = 48
        Me.TXT_TextVisota.Text = "Высота"
        '
        'Text_TextVisota
        '
        Me.Text_TextVisota.Location = New System.Drawing.Point(380, 20)
        Me.Text_TextVisota.MaxLength = 0
        Me.Text_TextVisota.Name = "Text_TextVisota"
        Me.Text_TextVisota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_TextVisota.Size = New System.Drawing.Size(47, 21)
        Me.Text_TextVisota.TabIndex = 39
        Me.Text_TextVisota.Text = "2,5"
        Me.Text_TextVisota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NameShrift
        '
        Me.TXT_NameShrift.AutoSize = True
        Me.TXT_NameShrift.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NameShrift.Location = New System.Drawing.Point(3, 50)
        Me.TXT_NameShrift.Name = "TXT_NameShrift"
        Me.TXT_NameShrift.Size = New System.Drawing.Size(43, 13)
        Me.TXT_NameShrift.TabIndex = 49
        Me.TXT_NameShrift.Text = "Шрифт"
        '
        'Text_StilSrift
        '
        Me.Text_StilSrift.Location = New System.Drawing.Point(72, 47)
        Me.Text_StilSrift.MaxLength = 0
        Me.Text_StilSrift.Name = "Text_StilSrift"
        Me.Text_StilSrift.Size = New System.Drawing.Size(167, 21)
        Me.Text_StilSrift.TabIndex = 40
        Me.Text_StilSrift.Text = "ISOCPEUR"
        '
        'TXT_TextStil
        '
        Me.TXT_TextStil.AutoSize = True
        Me.TXT_TextStil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextStil.Location = New System.Drawing.Point(3, 23)
        Me.TXT_TextStil.Name = "TXT_TextStil"
        Me.TXT_TextStil.Size = New System.Drawing.Size(38, 13)
        Me.TXT_TextStil.TabIndex = 50
        Me.TXT_TextStil.Text = "Стиль"
        '
        'Check_TextVertical
        '
        Me.Check_TextVertical.AutoSize = True
        Me.Check_TextVertical.Location = New System.Drawing.Point(72, 74)
        Me.Check_TextVertical.Name = "Check_TextVertical"
        Me.Check_TextVertical.Size = New System.Drawing.Size(92, 17)
        Me.Check_TextVertical.TabIndex = 123
        Me.Check_TextVertical.Text = "Вертикально"
        Me.Check_TextVertical.UseVisualStyleBackColor = True
        '
        'TXT_ViborUgol
        '
        Me.TXT_ViborUgol.AutoSize = True
        Me.TXT_ViborUgol.Location = New System.Drawing.Point(69, 94)
        Me.TXT_ViborUgol.Name = "TXT_ViborUgol"
        Me.TXT_ViborUgol.Size = New System.Drawing.Size(156, 13)
        Me.TXT_ViborUgol.TabIndex = 125
        Me.TXT_ViborUgol.Text = "От какого угла рамки отсчёт"
        '
        'Panel_InsUgol
        '
        Me.Panel_InsUgol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_InsUgol.Controls.Add(Me.Radio_InsUgolPN)
        Me.Panel_InsUgol.Controls.Add(Me.Radio_InsUgolLN)
        Me.Panel_InsUgol.Controls.Add(Me.Radio_InsUgolPV)
        Me.Panel_InsUgol.Controls.Add(Me.Radio_InsUgolLV)
        Me.Panel_InsUgol.Location = New System.Drawing.Point(6, 67)
        Me.Panel_InsUgol.Name = "Panel_InsUgol"
        Me.Panel_InsUgol.Size = New System.Drawing.Size(40, 40)
        Me.Panel_InsUgol.TabIndex = 124
        '
        'Radio_InsUgolPN
        '
        Me.Radio_InsUgolPN.AutoSize = True
        Me.Radio_InsUgolPN.Checked = True
        Me.Radio_InsUgolPN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_InsUgolPN.Location = New System.Drawing.Point(23, 22)
        Me.Radio_InsUgolPN.Name = "Radio_InsUgolPN"
        Me.Radio_InsUgolPN.Size = New System.Drawing.Size(14, 13)
        Me.Radio_InsUgolPN.TabIndex = 3
        Me.Radio_InsUgolPN.TabStop = True
        Me.Radio_InsUgolPN.UseVisualStyleBackColor = True
        '
        'Radio_InsUgolLN
        '
        Me.Radio_InsUgolLN.AutoSize = True
        Me.Radio_InsUgolLN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_InsUgolLN.Location = New System.Drawing.Point(3, 22)
        Me.Radio_InsUgolLN.Name = "Radio_InsUgolLN"
        Me.Radio_InsUgolLN.Size = New System.Drawing.Size(14, 13)
        Me.Radio_InsUgolLN.TabIndex = 2
        Me.Radio_InsUgolLN.UseVisualStyleBackColor = True
        '
        'Radio_InsUgolPV
        '
        Me.Radio_InsUgolPV.AutoSize = True
        Me.Radio_InsUgolPV.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_InsUgolPV.Location = New System.Drawing.Point(23, 3)
        Me.Radio_InsUgolPV.Name = "Radio_InsUgolPV"
        Me.Radio_InsUgolPV.Size = New System.Drawing.Size(14, 13)
        Me.Radio_InsUgolPV.TabIndex = 1
        Me.Radio_InsUgolPV.UseVisualStyleBackColor = True
        '
        'Radio_InsUgolLV
        '
        Me.Radio_InsUgolLV.AutoSize = True
        Me.Radio_InsUgolLV.Location = New System.Drawing.Point(3, 3)
        Me.Radio_InsUgolLV.Name = "Radio_InsUgolLV"
        Me.Radio_InsUgolLV.Size = New System.Drawing.Size(14, 13)
        Me.Radio_InsUgolLV.TabIndex = 0
        Me.Radio_InsUgolLV.UseVisualStyleBackColor = True
        '
        'FormTempSozdatText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 670)
        Me.Controls.Add(Me.Button_Start)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Control_NomerName)
        Me.Controls.Add(Me.Group_NameFile)
        Me.Controls.Add(Me.Group_VstavitBlock)
        Me.Controls.Add(Me.Group_TextFormat)
        Me.Controls.Add(Me.Group_Sloi)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempSozdatText"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Создать новую текстовую строку"
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.Group_VstavitBlock.ResumeLayout(False)
        Me.Group_VstavitBlock.PerformLayout()
        Me.Group_Sloi.ResumeLayout(False)
        Me.Group_Sloi.PerformLayout()
        Me.Group_TextFormat.ResumeLayout(False)
        Me.Group_TextFormat.PerformLayout()
        Me.Panel_Viravnivanie.ResumeLayout(False)
        Me.Panel_InsUgol.ResumeLayout(False)
        Me.Panel_InsUgol.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Group_NameFile As GroupBox
    Public WithEvents Text_Razdelitel As TextBox
    Public WithEvents TXT_StrokaNameFile As Label
    Friend WithEvents TXT_Razdelitel As Label
    Public WithEvents Text_StrokaNameFile As TextBox
    Friend WithEvents Control_NomerName As ZNomerName
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Public WithEvents Button_Start As Button
    Public WithEvents Group_TextFormat As GroupBox
    Public WithEvents Text_StilImia As TextBox
    Public WithEvents Text_StilSrift As TextBox
    Public WithEvents Text_TextVisota As TextBox
    Public WithEvents Text_CoordY As TextBox
    Public WithEvents Text_CoordX As TextBox
    Public WithEvents Radio_ViravnivanieTextPravo As RadioButton
    Public WithEvents Radio_ViravnivanieTextCentr As RadioButton
    Public WithEvents Radio_ViravnivanieTextLeft As RadioButton
    Public WithEvents TXT_TextStil As Label
    Public WithEvents TXT_NameShrift As Label
    Public WithEvents TXT_TextVisota As Label
    Public WithEvents TXT_CoordX As Label
    Public WithEvents TXT_CoordY As Label
    Public WithEvents Group_Sloi As GroupBox
    Public WithEvents Radio_SloiPolzovatel As RadioButton
    Public WithEvents Radio_SloiPoRamke As RadioButton
    Public WithEvents Text_NameSloi As TextBox
    Public WithEvents Group_VstavitBlock As GroupBox
    Public WithEvents Radio_VstavitBlockIzFile As RadioButton
    Public WithEvents Text_PutFileVstavitBlock As TextBox
    Public WithEvents Text_NameBlock As TextBox
    Public WithEvents Radio_VstavitBlockIzCollection As RadioButton
    Public WithEvents Check_VstavitBlock As CheckBox
    Public WithEvents TXT_NameBlock As Label
    Friend WithEvents Panel_Viravnivanie As Panel
    Friend WithEvents TXT_Viravnivanie As Label
    Friend WithEvents Check_TextVertical As CheckBox
    Friend WithEvents Panel_InsUgol As Panel
    Friend WithEvents Radio_InsUgolPN As RadioButton
    Friend WithEvents Radio_InsUgolLN As RadioButton
    Friend WithEvents Radio_InsUgolPV As RadioButton
    Friend WithEvents Radio_InsUgolLV As RadioButton
    Friend WithEvents TXT_ViborUgol As Label
End Class
