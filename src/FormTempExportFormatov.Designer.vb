<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempExportFormatov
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
    Public WithEvents Check_PeremestitCentrVNoli As System.Windows.Forms.CheckBox
    Public WithEvents Check_PeremestitVNoli As System.Windows.Forms.CheckBox
    Public WithEvents Check_TextPerPlan As System.Windows.Forms.CheckBox
    Public WithEvents Radio_TextPerPlanVersia0 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_TextPerPlanVersia1 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_TextPerPlanVersia2 As System.Windows.Forms.RadioButton
    Public WithEvents Group_Nastroika As System.Windows.Forms.GroupBox
    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempExportFormatov))
        Me.Check_PeremestitVNoli = New System.Windows.Forms.CheckBox()
        Me.Group_Nastroika = New System.Windows.Forms.GroupBox()
        Me.Check_PeremestitCentrVNoli = New System.Windows.Forms.CheckBox()
        Me.Radio_TextPerPlanVersia0 = New System.Windows.Forms.RadioButton()
        Me.Check_CopyPropToFile = New System.Windows.Forms.CheckBox()
        Me.Radio_TextPerPlanVersia2 = New System.Windows.Forms.RadioButton()
        Me.Radio_TextPerPlanVersia1 = New System.Windows.Forms.RadioButton()
        Me.Check_TextPerPlan = New System.Windows.Forms.CheckBox()
        Me.Group_SaveFile = New System.Windows.Forms.GroupBox()
        Me.Text_NamePapkaSave = New System.Windows.Forms.TextBox()
        Me.Button_ViborSaveKuda = New System.Windows.Forms.Button()
        Me.Radio_SaveFileToSubFolder = New System.Windows.Forms.RadioButton()
        Me.Radio_SaveFileVozle = New System.Windows.Forms.RadioButton()
        Me.Radio_SaveFileToFolder = New System.Windows.Forms.RadioButton()
        Me.Text_PutSaveKuda = New System.Windows.Forms.TextBox()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColNameFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFullPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameDrawing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFolderSave = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMinX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMinY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMaxX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMaxY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDrawingFullPut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.TXT_Razdelitel = New System.Windows.Forms.Label()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.GroupLeft = New System.Windows.Forms.GroupBox()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.Group_Prav = New System.Windows.Forms.GroupBox()
        Me.Control_ButtonTableAuto = New jalrorio.ZButtonTableAuto()
        Me.ZProgress = New jalrorio.ZProgressBar()
        Me.Group_Nastroika.SuspendLayout()
        Me.Group_SaveFile.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_NameFile.SuspendLayout()
        Me.GroupLeft.SuspendLayout()
        Me.Group_Prav.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_PeremestitVNoli
        '
        Me.Check_PeremestitVNoli.AutoSize = True
        Me.Check_PeremestitVNoli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeremestitVNoli.Location = New System.Drawing.Point(6, 135)
        Me.Check_PeremestitVNoli.Name = "Check_PeremestitVNoli"
        Me.Check_PeremestitVNoli.Size = New System.Drawing.Size(309, 17)
        Me.Check_PeremestitVNoli.TabIndex = 45
        Me.Check_PeremestitVNoli.Text = "Перемещать новый формат (рамку) в координату 0,0,0"
        Me.Check_PeremestitVNoli.UseVisualStyleBackColor = True
        '
        'Group_Nastroika
        '
        Me.Group_Nastroika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_Nastroika.Controls.Add(Me.Check_PeremestitCentrVNoli)
        Me.Group_Nastroika.Controls.Add(Me.Check_PeremestitVNoli)
        Me.Group_Nastroika.Controls.Add(Me.Radio_TextPerPlanVersia0)
        Me.Group_Nastroika.Controls.Add(Me.Check_CopyPropToFile)
        Me.Group_Nastroika.Controls.Add(Me.Radio_TextPerPlanVersia2)
        Me.Group_Nastroika.Controls.Add(Me.Radio_TextPerPlanVersia1)
        Me.Group_Nastroika.Controls.Add(Me.Check_TextPerPlan)
        Me.Group_Nastroika.Location = New System.Drawing.Point(6, 352)
        Me.Group_Nastroika.Name = "Group_Nastroika"
        Me.Group_Nastroika.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Group_Nastroika.Size = New System.Drawing.Size(368, 181)
        Me.Group_Nastroika.TabIndex = 25
        Me.Group_Nastroika.TabStop = False
        Me.Group_Nastroika.Text = "Дополнительные настройки"
        '
        'Check_PeremestitCentrVNoli
        '
        Me.Check_PeremestitCentrVNoli.AutoSize = True
        Me.Check_PeremestitCentrVNoli.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeremestitCentrVNoli.Location = New System.Drawing.Point(31, 158)
        Me.Check_PeremestitCentrVNoli.Name = "Check_PeremestitCentrVNoli"
        Me.Check_PeremestitCentrVNoli.Size = New System.Drawing.Size(248, 17)
        Me.Check_PeremestitCentrVNoli.TabIndex = 46
        Me.Check_PeremestitCentrVNoli.Text = "Центр формата (рамки) в координату 0,0,0"
        Me.Check_PeremestitCentrVNoli.UseVisualStyleBackColor = True
        '
        'Radio_TextPerPlanVersia0
        '
        Me.Radio_TextPerPlanVersia0.AutoSize = True
        Me.Radio_TextPerPlanVersia0.Checked = True
        Me.Radio_TextPerPlanVersia0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_TextPerPlanVersia0.Location = New System.Drawing.Point(31, 66)
        Me.Radio_TextPerPlanVersia0.Name = "Radio_TextPerPlanVersia0"
        Me.Radio_TextPerPlanVersia0.Size = New System.Drawing.Size(93, 17)
        Me.Radio_TextPerPlanVersia0.TabIndex = 28
        Me.Radio_TextPerPlanVersia0.TabStop = True
        Me.Radio_TextPerPlanVersia0.Text = "Только текст"
        Me.Radio_TextPerPlanVersia0.UseVisualStyleBackColor = True
        '
        'Check_CopyPropToFile
        '
        Me.Check_CopyPropToFile.AutoSize = True
        Me.Check_CopyPropToFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_CopyPropToFile.Location = New System.Drawing.Point(6, 20)
        Me.Check_CopyPropToFile.Name = "Check_CopyPropToFile"
        Me.Check_CopyPropToFile.Size = New System.Drawing.Size(314, 17)
        Me.Check_CopyPropToFile.TabIndex = 47
        Me.Check_CopyPropToFile.Text = "Копировать пользовательские свойства в новые файлы"
        Me.Check_CopyPropToFile.UseVisualStyleBackColor = True
        '
        'Radio_TextPerPlanVersia2
        '
        Me.Radio_TextPerPlanVersia2.AutoSize = True
        Me.Radio_TextPerPlanVersia2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_TextPerPlanVersia2.Location = New System.Drawing.Point(31, 112)
        Me.Radio_TextPerPlanVersia2.Name = "Radio_TextPerPlanVersia2"
        Me.Radio_TextPerPlanVersia2.Size = New System.Drawing.Size(274, 17)
        Me.Radio_TextPerPlanVersia2.TabIndex = 26
        Me.Radio_TextPerPlanVersia2.Text = "Все текстосодержащие (CAD версии после 2013)"
        Me.Radio_TextPerPlanVersia2.UseVisualStyleBackColor = False
        '
        'Radio_TextPerPlanVersia1
        '
        Me.Radio_TextPerPlanVersia1.AutoSize = True
        Me.Radio_TextPerPlanVersia1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_TextPerPlanVersia1.Location = New System.Drawing.Point(31, 89)
        Me.Radio_TextPerPlanVersia1.Name = "Radio_TextPerPlanVersia1"
        Me.Radio_TextPerPlanVersia1.Size = New System.Drawing.Size(222, 17)
        Me.Radio_TextPerPlanVersia1.TabIndex = 27
        Me.Radio_TextPerPlanVersia1.Text = "Текст и размеры (CAD версии до 2013)"
        Me.Radio_TextPerPlanVersia1.UseVisualStyleBackColor = True
        '
        'Check_TextPerPlan
        '
        Me.Check_TextPerPlan.AutoSize = True
        Me.Check_TextPerPlan.Checked = True
        Me.Check_TextPerPlan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_TextPerPlan.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_TextPerPlan.Location = New System.Drawing.Point(6, 43)
        Me.Check_TextPerPlan.Name = "Check_TextPerPlan"
        Me.Check_TextPerPlan.Size = New System.Drawing.Size(301, 17)
        Me.Check_TextPerPlan.TabIndex = 29
        Me.Check_TextPerPlan.Text = "Переносить текст на передний план (рекомендуется)"
        Me.Check_TextPerPlan.UseVisualStyleBackColor = True
        '
        'Group_SaveFile
        '
        Me.Group_SaveFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_SaveFile.Controls.Add(Me.Text_NamePapkaSave)
        Me.Group_SaveFile.Controls.Add(Me.Button_ViborSaveKuda)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileToSubFolder)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileVozle)
        Me.Group_SaveFile.Controls.Add(Me.Radio_SaveFileToFolder)
        Me.Group_SaveFile.Controls.Add(Me.Text_PutSaveKuda)
        Me.Group_SaveFile.Location = New System.Drawing.Point(43, 522)
        Me.Group_SaveFile.Name = "Group_SaveFile"
        Me.Group_SaveFile.Size = New System.Drawing.Size(640, 91)
        Me.Group_SaveFile.TabIndex = 117
        Me.Group_SaveFile.TabStop = False
        Me.Group_SaveFile.Text = "Куда сохранить"
        '
        'Text_NamePapkaSave
        '
        Me.Text_NamePapkaSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_NamePapkaSave.Enabled = False
        Me.Text_NamePapkaSave.Location = New System.Drawing.Point(416, 65)
        Me.Text_NamePapkaSave.MaxLength = 0
        Me.Text_NamePapkaSave.Name = "Text_NamePapkaSave"
        Me.Text_NamePapkaSave.Size = New System.Drawing.Size(172, 21)
        Me.Text_NamePapkaSave.TabIndex = 53
        Me.Text_NamePapkaSave.Text = "DWG"
        '
        'Button_ViborSaveKuda
        '
        Me.Button_ViborSaveKuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ViborSaveKuda.Enabled = False
        Me.Button_ViborSaveKuda.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ViborSaveKuda.Location = New System.Drawing.Point(594, 41)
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
        Me.Radio_SaveFileToSubFolder.Text = "В папку рядом с исходным  - создать новую папку. Укажите имя папки:"
        Me.Radio_SaveFileToSubFolder.UseVisualStyleBackColor = True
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
        Me.Radio_SaveFileToFolder.UseVisualStyleBackColor = False
        '
        'Text_PutSaveKuda
        '
        Me.Text_PutSaveKuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PutSaveKuda.Enabled = False
        Me.Text_PutSaveKuda.Location = New System.Drawing.Point(109, 40)
        Me.Text_PutSaveKuda.MaxLength = 0
        Me.Text_PutSaveKuda.Name = "Text_PutSaveKuda"
        Me.Text_PutSaveKuda.Size = New System.Drawing.Size(479, 21)
        Me.Text_PutSaveKuda.TabIndex = 35
        Me.Text_PutSaveKuda.Text = "C:\"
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
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNameFile, Me.ColFullPath, Me.ColNameDrawing, Me.ColFolderSave, Me.ColMinX, Me.ColMinY, Me.ColMaxX, Me.ColMaxY, Me.ColDrawingFullPut})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(43, 20)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(640, 476)
        Me.Tablica.TabIndex = 36
        '
        'ColNameFile
        '
        Me.ColNameFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameFile.HeaderText = "Имя файла"
        Me.ColNameFile.Name = "ColNameFile"
        '
        'ColFullPath
        '
        Me.ColFullPath.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColFullPath.HeaderText = "Полный путь файла"
        Me.ColFullPath.Name = "ColFullPath"
        '
        'ColNameDrawing
        '
        Me.ColNameDrawing.HeaderText = "NameDrawing"
        Me.ColNameDrawing.Name = "ColNameDrawing"
        Me.ColNameDrawing.Visible = False
        Me.ColNameDrawing.Width = 50
        '
        'ColFolderSave
        '
        Me.ColFolderSave.HeaderText = "FolderSave"
        Me.ColFolderSave.Name = "ColFolderSave"
        Me.ColFolderSave.Visible = False
        Me.ColFolderSave.Width = 50
        '
        'ColMinX
        '
        Me.ColMinX.HeaderText = "MinX"
        Me.ColMinX.Name = "ColMinX"
        Me.ColMinX.Visible = False
        Me.ColMinX.Width = 50
        '
        'ColMinY
        '
        Me.ColMinY.HeaderText = "MinY"
        Me.ColMinY.Name = "ColMinY"
        Me.ColMinY.Visible = False
        Me.ColMinY.Width = 50
        '
        'ColMaxX
        '
        Me.ColMaxX.HeaderText = "MaxX"
        Me.ColMaxX.Name = "ColMaxX"
        Me.ColMaxX.Visible = False
        Me.ColMaxX.Width = 50
        '
        'ColMaxY
        '
        Me.ColMaxY.HeaderText = "MaxY"
        Me.ColMaxY.Name = "ColMaxY"
        Me.ColMaxY.Visible = False
        Me.ColMaxY.Width = 50
        '
        'ColDrawingFullPut
        '
        Me.ColDrawingFullPut.HeaderText = "DrawingFullPut"
        Me.ColDrawingFullPut.Name = "ColDrawingFullPut"
        Me.ColDrawingFullPut.Visible = False
        Me.ColDrawingFullPut.Width = 50
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_Razdelitel)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 539)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.Size = New System.Drawing.Size(368, 74)
        Me.Group_NameFile.TabIndex = 116
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Строка имени файла"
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
        'TXT_Razdelitel
        '
        Me.TXT_Razdelitel.AutoSize = True
        Me.TXT_Razdelitel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Razdelitel.Location = New System.Drawing.Point(6, 50)
        Me.TXT_Razdelitel.Name = "TXT_Razdelitel"
        Me.TXT_Razdelitel.Size = New System.Drawing.Size(153, 13)
        Me.TXT_Razdelitel.TabIndex = 59
        Me.TXT_Razdelitel.Text = "Вставить между значеними :"
        '
        'Button_Default
        '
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
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(202, 619)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 117
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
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
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(43, 619)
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
        Me.Button_Start.Location = New System.Drawing.Point(291, 619)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 0
        Me.Button_Start.Text = "СТАРТ"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'GroupLeft
        '
        Me.GroupLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupLeft.Controls.Add(Me.Control_NomerName)
        Me.GroupLeft.Controls.Add(Me.Group_NameFile)
        Me.GroupLeft.Controls.Add(Me.Group_Nastroika)
        Me.GroupLeft.Controls.Add(Me.Button_Save)
        Me.GroupLeft.Controls.Add(Me.Button_Default)
        Me.GroupLeft.Location = New System.Drawing.Point(3, 3)
        Me.GroupLeft.Name = "GroupLeft"
        Me.GroupLeft.Size = New System.Drawing.Size(380, 655)
        Me.GroupLeft.TabIndex = 58
        Me.GroupLeft.TabStop = False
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
        'Group_Prav
        '
        Me.Group_Prav.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Prav.Controls.Add(Me.Tablica)
        Me.Group_Prav.Controls.Add(Me.Control_ButtonTableAuto)
        Me.Group_Prav.Controls.Add(Me.ZProgress)
        Me.Group_Prav.Controls.Add(Me.Group_SaveFile)
        Me.Group_Prav.Controls.Add(Me.Button_Cancel)
        Me.Group_Prav.Controls.Add(Me.Button_Update)
        Me.Group_Prav.Controls.Add(Me.Button_Start)
        Me.Group_Prav.Location = New System.Drawing.Point(389, 3)
        Me.Group_Prav.Name = "Group_Prav"
        Me.Group_Prav.Size = New System.Drawing.Size(691, 655)
        Me.Group_Prav.TabIndex = 59
        Me.Group_Prav.TabStop = False
        '
        'Control_ButtonTableAuto
        '
        Me.Control_ButtonTableAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_ButtonTableAuto.AutoSize = True
        Me.Control_ButtonTableAuto.Location = New System.Drawing.Point(6, 20)
        Me.Control_ButtonTableAuto.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_ButtonTableAuto.MeAdd = False
        Me.Control_ButtonTableAuto.MeButtonSpacing = 10
        Me.Control_ButtonTableAuto.MeDelete = True
        Me.Control_ButtonTableAuto.MeMoveDown = True
        Me.Control_ButtonTableAuto.MeMoveFullDown = True
        Me.Control_ButtonTableAuto.MeMoveFullUp = True
        Me.Control_ButtonTableAuto.MeMoveUP = True
        Me.Control_ButtonTableAuto.MeTextZaprosDeleteRow = Nothing
        Me.Control_ButtonTableAuto.MeZaprosDeleteRow = False
        Me.Control_ButtonTableAuto.Name = "Control_ButtonTableAuto"
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(37, 476)
        Me.Control_ButtonTableAuto.TabIndex = 37
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'ZProgress
        '
        Me.ZProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZProgress.Location = New System.Drawing.Point(43, 499)
        Me.ZProgress.Margin = New System.Windows.Forms.Padding(0)
        Me.ZProgress.Maximum = 100
        Me.ZProgress.Name = "ZProgress"
        Me.ZProgress.Size = New System.Drawing.Size(640, 20)
        Me.ZProgress.TabIndex = 71
        '
        'FormTempExportFormatov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.GroupLeft)
        Me.Controls.Add(Me.Group_Prav)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FormTempExportFormatov"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Экспорт Форматов из Модель в отдельные файлы"
        Me.Group_Nastroika.ResumeLayout(False)
        Me.Group_Nastroika.PerformLayout()
        Me.Group_SaveFile.ResumeLayout(False)
        Me.Group_SaveFile.PerformLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.GroupLeft.ResumeLayout(False)
        Me.Group_Prav.ResumeLayout(False)
        Me.Group_Prav.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Group_NameFile As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_Razdelitel As System.Windows.Forms.Label
    Public WithEvents TXT_StrokaNameFile As System.Windows.Forms.Label
    Public WithEvents Text_Razdelitel As System.Windows.Forms.TextBox
    Public WithEvents Text_StrokaNameFile As System.Windows.Forms.TextBox
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Button_Start As System.Windows.Forms.Button
    Public WithEvents Group_SaveFile As System.Windows.Forms.GroupBox
    Public WithEvents Radio_SaveFileToSubFolder As System.Windows.Forms.RadioButton
    Public WithEvents Text_NamePapkaSave As System.Windows.Forms.TextBox
    Public WithEvents Button_ViborSaveKuda As System.Windows.Forms.Button
    Public WithEvents Text_PutSaveKuda As System.Windows.Forms.TextBox
    Public WithEvents Radio_SaveFileToFolder As System.Windows.Forms.RadioButton
    Public WithEvents Radio_SaveFileVozle As System.Windows.Forms.RadioButton
    Friend WithEvents Control_NomerName As jalrorio.ZNomerName
    Friend WithEvents ZProgress As jalrorio.ZProgressBar
    Friend WithEvents Control_ButtonTableAuto As jalrorio.ZButtonTableAuto
    Friend WithEvents ColNameFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFullPath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNameDrawing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFolderSave As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMinX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMinY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMaxX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMaxY As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDrawingFullPut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Check_CopyPropToFile As System.Windows.Forms.CheckBox
    Friend WithEvents GroupLeft As System.Windows.Forms.GroupBox
    Friend WithEvents Group_Prav As System.Windows.Forms.GroupBox
End Class
