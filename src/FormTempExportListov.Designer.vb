<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempExportListov
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupLeft = New System.Windows.Forms.GroupBox()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.Group_Nastroika = New System.Windows.Forms.GroupBox()
        Me.Radio_ExportVseh = New System.Windows.Forms.RadioButton()
        Me.Radio_ExportPoTabl = New System.Windows.Forms.RadioButton()
        Me.Check_VseFaili = New System.Windows.Forms.CheckBox()
        Me.Check_ZamenaNameFaili = New System.Windows.Forms.CheckBox()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.TXT_VstavitMejdu = New System.Windows.Forms.Label()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColNameSaveFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPutSaveFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameVkladka = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTabNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDrawingFullPut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ZProgress = New jalrorio.ZProgressBar()
        Me.Group_SaveFile = New System.Windows.Forms.GroupBox()
        Me.Radio_SaveFileVozle = New System.Windows.Forms.RadioButton()
        Me.Radio_SaveFileToFolder = New System.Windows.Forms.RadioButton()
        Me.Text_PutSaveKuda = New System.Windows.Forms.TextBox()
        Me.Button_ViborSaveKuda = New System.Windows.Forms.Button()
        Me.Radio_SaveFileToSubFolder = New System.Windows.Forms.RadioButton()
        Me.Text_NamePapkaSave = New System.Windows.Forms.TextBox()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.GroupLeft.SuspendLayout()
        Me.Group_Nastroika.SuspendLayout()
        Me.Group_NameFile.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_SaveFile.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupLeft
        '
        Me.GroupLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupLeft.Controls.Add(Me.Control_NomerName)
        Me.GroupLeft.Controls.Add(Me.Group_Nastroika)
        Me.GroupLeft.Controls.Add(Me.Group_NameFile)
        Me.GroupLeft.Controls.Add(Me.Button_Default)
        Me.GroupLeft.Controls.Add(Me.Button_Save)
        Me.GroupLeft.Location = New System.Drawing.Point(3, 3)
        Me.GroupLeft.Name = "GroupLeft"
        Me.GroupLeft.Size = New System.Drawing.Size(380, 655)
        Me.GroupLeft.TabIndex = 58
        Me.GroupLeft.TabStop = False
        Me.GroupLeft.Text = "Параметры"
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(6, 20)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(368, 326)
        Me.Control_NomerName.TabIndex = 71
        '
        'Group_Nastroika
        '
        Me.Group_Nastroika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_Nastroika.Controls.Add(Me.Radio_ExportVseh)
        Me.Group_Nastroika.Controls.Add(Me.Radio_ExportPoTabl)
        Me.Group_Nastroika.Controls.Add(Me.Check_VseFaili)
        Me.Group_Nastroika.Controls.Add(Me.Check_ZamenaNameFaili)
        Me.Group_Nastroika.Location = New System.Drawing.Point(6, 352)
        Me.Group_Nastroika.Name = "Group_Nastroika"
        Me.Group_Nastroika.Size = New System.Drawing.Size(368, 181)
        Me.Group_Nastroika.TabIndex = 25
        Me.Group_Nastroika.TabStop = False
        Me.Group_Nastroika.Text = "Дополнительные настройки"
        '
        'Radio_ExportVseh
        '
        Me.Radio_ExportVseh.AutoSize = True
        Me.Radio_ExportVseh.Checked = True
        Me.Radio_ExportVseh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ExportVseh.Location = New System.Drawing.Point(6, 20)
        Me.Radio_ExportVseh.Name = "Radio_ExportVseh"
        Me.Radio_ExportVseh.Size = New System.Drawing.Size(211, 17)
        Me.Radio_ExportVseh.TabIndex = 28
        Me.Radio_ExportVseh.TabStop = True
        Me.Radio_ExportVseh.Text = "Экспорт всех существующих листов"
        Me.Radio_ExportVseh.UseVisualStyleBackColor = True
        '
        'Radio_ExportPoTabl
        '
        Me.Radio_ExportPoTabl.AutoSize = True
        Me.Radio_ExportPoTabl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ExportPoTabl.Location = New System.Drawing.Point(6, 89)
        Me.Radio_ExportPoTabl.Name = "Radio_ExportPoTabl"
        Me.Radio_ExportPoTabl.Size = New System.Drawing.Size(292, 17)
        Me.Radio_ExportPoTabl.TabIndex = 29
        Me.Radio_ExportPoTabl.Text = "Экспорт только по таблице (после поиска рамок)"
        Me.Radio_ExportPoTabl.UseVisualStyleBackColor = True
        '
        'Check_VseFaili
        '
        Me.Check_VseFaili.AutoSize = True
        Me.Check_VseFaili.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VseFaili.Location = New System.Drawing.Point(31, 43)
        Me.Check_VseFaili.Name = "Check_VseFaili"
        Me.Check_VseFaili.Size = New System.Drawing.Size(164, 17)
        Me.Check_VseFaili.TabIndex = 30
        Me.Check_VseFaili.Text = "Во всех открытых файлах"
        Me.Check_VseFaili.UseVisualStyleBackColor = True
        '
        'Check_ZamenaNameFaili
        '
        Me.Check_ZamenaNameFaili.AutoSize = True
        Me.Check_ZamenaNameFaili.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ZamenaNameFaili.Location = New System.Drawing.Point(31, 66)
        Me.Check_ZamenaNameFaili.Name = "Check_ZamenaNameFaili"
        Me.Check_ZamenaNameFaili.Size = New System.Drawing.Size(290, 17)
        Me.Check_ZamenaNameFaili.TabIndex = 31
        Me.Check_ZamenaNameFaili.Text = "Замена имени файла (только 10,11,20,30,31,32)"
        Me.Check_ZamenaNameFaili.UseVisualStyleBackColor = True
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_VstavitMejdu)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 539)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.Size = New System.Drawing.Size(368, 74)
        Me.Group_NameFile.TabIndex = 116
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Строка имени файла"
        '
        'TXT_StrokaNameFile
        '
        Me.TXT_StrokaNameFile.AutoSize = True
        Me.TXT_StrokaNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StrokaNameFile.Location = New System.Drawing.Point(6, 23)
        Me.TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        Me.TXT_StrokaNameFile.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaNameFile.TabIndex = 56
        Me.TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        '
        'Text_StrokaNameFile
        '
        Me.Text_StrokaNameFile.Location = New System.Drawing.Point(200, 20)
        Me.Text_StrokaNameFile.MaxLength = 0
        Me.Text_StrokaNameFile.Name = "Text_StrokaNameFile"
        Me.Text_StrokaNameFile.Size = New System.Drawing.Size(162, 21)
        Me.Text_StrokaNameFile.TabIndex = 26
        Me.Text_StrokaNameFile.Text = "10-11-1-30-20"
        Me.Text_StrokaNameFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_VstavitMejdu
        '
        Me.TXT_VstavitMejdu.AutoSize = True
        Me.TXT_VstavitMejdu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VstavitMejdu.Location = New System.Drawing.Point(6, 50)
        Me.TXT_VstavitMejdu.Name = "TXT_VstavitMejdu"
        Me.TXT_VstavitMejdu.Size = New System.Drawing.Size(153, 13)
        Me.TXT_VstavitMejdu.TabIndex = 59
        Me.TXT_VstavitMejdu.Text = "Вставить между значеними :"
        '
        'Text_Razdelitel
        '
        Me.Text_Razdelitel.Location = New System.Drawing.Point(200, 47)
        Me.Text_Razdelitel.MaxLength = 0
        Me.Text_Razdelitel.Name = "Text_Razdelitel"
        Me.Text_Razdelitel.Size = New System.Drawing.Size(45, 21)
        Me.Text_Razdelitel.TabIndex = 55
        Me.Text_Razdelitel.Text = "-"
        Me.Text_Razdelitel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(58, 619)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 119
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(202, 619)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 117
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Tablica)
        Me.GroupBox2.Controls.Add(Me.ZProgress)
        Me.GroupBox2.Controls.Add(Me.Group_SaveFile)
        Me.GroupBox2.Controls.Add(Me.Button_Update)
        Me.GroupBox2.Controls.Add(Me.Button_Start)
        Me.GroupBox2.Controls.Add(Me.Button_Cancel)
        Me.GroupBox2.Location = New System.Drawing.Point(389, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(691, 655)
        Me.GroupBox2.TabIndex = 59
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Результат"
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 35
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNameSaveFile, Me.ColPutSaveFile, Me.ColNameFile, Me.ColNameVkladka, Me.ColTabNomer, Me.ColDrawingFullPut})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(6, 20)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(677, 476)
        Me.Tablica.TabIndex = 36
        '
        'ColNameSaveFile
        '
        Me.ColNameSaveFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameSaveFile.HeaderText = "Имя файла сохранения"
        Me.ColNameSaveFile.Name = "ColNameSaveFile"
        '
        'ColPutSaveFile
        '
        Me.ColPutSaveFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColPutSaveFile.HeaderText = "Путь файла сохранения"
        Me.ColPutSaveFile.Name = "ColPutSaveFile"
        '
        'ColNameFile
        '
        Me.ColNameFile.HeaderText = "Имя файла"
        Me.ColNameFile.Name = "ColNameFile"
        Me.ColNameFile.Width = 120
        '
        'ColNameVkladka
        '
        Me.ColNameVkladka.HeaderText = "Имя вкладки"
        Me.ColNameVkladka.Name = "ColNameVkladka"
        Me.ColNameVkladka.Width = 100
        '
        'ColTabNomer
        '
        Me.ColTabNomer.HeaderText = "TabNomer"
        Me.ColTabNomer.Name = "ColTabNomer"
        Me.ColTabNomer.Visible = False
        Me.ColTabNomer.Width = 50
        '
        'ColDrawingFullPut
        '
        Me.ColDrawingFullPut.HeaderText = "DrawingFullPut"
        Me.ColDrawingFullPut.Name = "ColDrawingFullPut"
        Me.ColDrawingFullPut.Visible = False
        Me.ColDrawingFullPut.Width = 50
        '
        'ZProgress
        '
        Me.ZProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZProgress.Location = New System.Drawing.Point(6, 499)
        Me.ZProgress.Margin = New System.Windows.Forms.Padding(0)
        Me.ZProgress.Maximum = 100
        Me.ZProgress.Name = "ZProgress"
        Me.ZProgress.Size = New System.Drawing.Size(677, 20)
        Me.ZProgress.TabIndex = 71
        '
        'Group_SaveFile
        '
        Me.Group_SaveFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileVozle)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileToFolder)
        Me.Group_SaveFile.Controls.Add(Me.Text_PutSaveKuda)
        Me.Group_SaveFile.Controls.Add(Me.Button_ViborSaveKuda)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileToSubFolder)
        Me.Group_SaveFile.Controls.Add(Me.Text_NamePapkaSave)
        Me.Group_SaveFile.Location = New System.Drawing.Point(6, 522)
        Me.Group_SaveFile.Name = "Group_SaveFile"
        Me.Group_SaveFile.Size = New System.Drawing.Size(677, 91)
        Me.Group_SaveFile.TabIndex = 117
        Me.Group_SaveFile.TabStop = False
        Me.Group_SaveFile.Text = "Куда сохранить"
        '
        'Radio_SaveFileVozle
        '
        Me.Radio_SaveFileVozle.AutoSize = True
        Me.Radio_SaveFileVozle.Checked = True
        Me.Radio_SaveFileVozle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SaveFileVozle.Location = New System.Drawing.Point(6, 20)
        Me.Radio_SaveFileVozle.Name = "Radio_SaveFileVozle"
        Me.Radio_SaveFileVozle.Size = New System.Drawing.Size(117, 17)
        Me.Radio_SaveFileVozle.TabIndex = 33
        Me.Radio_SaveFileVozle.TabStop = True
        Me.Radio_SaveFileVozle.Text = "Рядом с исходным"
        Me.Radio_SaveFileVozle.UseVisualStyleBackColor = True
        '
        'Radio_SaveFileToFolder
        '
        Me.Radio_SaveFileToFolder.AutoSize = True
        Me.Radio_SaveFileToFolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SaveFileToFolder.Location = New System.Drawing.Point(6, 43)
        Me.Radio_SaveFileToFolder.Name = "Radio_SaveFileToFolder"
        Me.Radio_SaveFileToFolder.Size = New System.Drawing.Size(79, 17)
        Me.Radio_SaveFileToFolder.TabIndex = 34
        Me.Radio_SaveFileToFolder.Text = "В папку ..."
        Me.Radio_SaveFileToFolder.UseVisualStyleBackColor = True
        '
        'Text_PutSaveKuda
        '
        Me.Text_PutSaveKuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PutSaveKuda.Enabled = False
        Me.Text_PutSaveKuda.Location = New System.Drawing.Point(109, 40)
        Me.Text_PutSaveKuda.MaxLength = 0
        Me.Text_PutSaveKuda.Name = "Text_PutSaveKuda"
        Me.Text_PutSaveKuda.Size = New System.Drawing.Size(516, 21)
        Me.Text_PutSaveKuda.TabIndex = 35
        Me.Text_PutSaveKuda.Text = "C:\"
        '
        'Button_ViborSaveKuda
        '
        Me.Button_ViborSaveKuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ViborSaveKuda.Enabled = False
        Me.Button_ViborSaveKuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ViborSaveKuda.Location = New System.Drawing.Point(631, 40)
        Me.Button_ViborSaveKuda.Name = "Button_ViborSaveKuda"
        Me.Button_ViborSaveKuda.Size = New System.Drawing.Size(40, 21)
        Me.Button_ViborSaveKuda.TabIndex = 36
        Me.Button_ViborSaveKuda.Text = "....."
        Me.Button_ViborSaveKuda.UseVisualStyleBackColor = True
        '
        'Radio_SaveFileToSubFolder
        '
        Me.Radio_SaveFileToSubFolder.AutoSize = True
        Me.Radio_SaveFileToSubFolder.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_SaveFileToSubFolder.Location = New System.Drawing.Point(6, 66)
        Me.Radio_SaveFileToSubFolder.Name = "Radio_SaveFileToSubFolder"
        Me.Radio_SaveFileToSubFolder.Size = New System.Drawing.Size(392, 17)
        Me.Radio_SaveFileToSubFolder.TabIndex = 52
        Me.Radio_SaveFileToSubFolder.Text = "В папку рядом с исходным - создать новую папку. Укажите имя папки:"
        Me.Radio_SaveFileToSubFolder.UseVisualStyleBackColor = True
        '
        'Text_NamePapkaSave
        '
        Me.Text_NamePapkaSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_NamePapkaSave.Enabled = False
        Me.Text_NamePapkaSave.Location = New System.Drawing.Point(416, 65)
        Me.Text_NamePapkaSave.MaxLength = 0
        Me.Text_NamePapkaSave.Name = "Text_NamePapkaSave"
        Me.Text_NamePapkaSave.Size = New System.Drawing.Size(209, 21)
        Me.Text_NamePapkaSave.TabIndex = 53
        Me.Text_NamePapkaSave.Text = "DWG"
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(6, 619)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 32
        Me.Button_Update.Text = "Обновить"
        Me.Button_Update.UseVisualStyleBackColor = True
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Start.Location = New System.Drawing.Point(285, 619)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 0
        Me.Button_Start.Text = "СТАРТ"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(563, 619)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 31
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'FormTempExportListov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.GroupLeft)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FormTempExportListov"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Экспорт вкладок (Листов, Layouts) в Модель"
        Me.GroupLeft.ResumeLayout(False)
        Me.Group_Nastroika.ResumeLayout(False)
        Me.Group_Nastroika.PerformLayout()
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_SaveFile.ResumeLayout(False)
        Me.Group_SaveFile.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupLeft As System.Windows.Forms.GroupBox
    Friend WithEvents Control_NomerName As jalrorio.ZNomerName
    Public WithEvents Group_Nastroika As System.Windows.Forms.GroupBox
    Public WithEvents Radio_ExportVseh As System.Windows.Forms.RadioButton
    Public WithEvents Radio_ExportPoTabl As System.Windows.Forms.RadioButton
    Public WithEvents Check_VseFaili As System.Windows.Forms.CheckBox
    Public WithEvents Check_ZamenaNameFaili As System.Windows.Forms.CheckBox
    Public WithEvents Group_NameFile As System.Windows.Forms.GroupBox
    Public WithEvents TXT_StrokaNameFile As System.Windows.Forms.Label
    Public WithEvents Text_StrokaNameFile As System.Windows.Forms.TextBox
    Public WithEvents TXT_VstavitMejdu As System.Windows.Forms.Label
    Public WithEvents Text_Razdelitel As System.Windows.Forms.TextBox
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents ColNameSaveFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPutSaveFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNameFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNameVkladka As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTabNomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDrawingFullPut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZProgress As jalrorio.ZProgressBar
    Public WithEvents Group_SaveFile As System.Windows.Forms.GroupBox
    Public WithEvents Radio_SaveFileVozle As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SaveFileToFolder As System.Windows.Forms.RadioButton
    Public WithEvents Text_PutSaveKuda As System.Windows.Forms.TextBox
    Public WithEvents Button_ViborSaveKuda As System.Windows.Forms.Button
    Public WithEvents Radio_SaveFileToSubFolder As System.Windows.Forms.RadioButton
    Public WithEvents Text_NamePapkaSave As System.Windows.Forms.TextBox
    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Button_Start As System.Windows.Forms.Button
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
End Class
