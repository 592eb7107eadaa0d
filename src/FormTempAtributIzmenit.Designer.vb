<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempAtributIzmenit
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempAtributIzmenit))
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColStarZnach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNovZnach = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameVkladka = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDBlock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNameAtribut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAtribut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDrawingFullPut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group_ZamenaNomerAtributa = New System.Windows.Forms.GroupBox()
        Me.TXT_ZamenaNomerDopusk = New System.Windows.Forms.Label()
        Me.Combo_NomerAtributa = New System.Windows.Forms.ComboBox()
        Me.TXT_ZamenaNomer = New System.Windows.Forms.Label()
        Me.Button_START = New System.Windows.Forms.Button()
        Me.ZProgress = New jalrorio.ZProgressBar()
        Me.Control_ButtonTableAuto = New jalrorio.ZButtonTableAuto()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.TXT_Razdelitel = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.GroupLeft = New System.Windows.Forms.GroupBox()
        Me.Group_Prav = New System.Windows.Forms.GroupBox()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_ZamenaNomerAtributa.SuspendLayout()
        Me.Group_NameFile.SuspendLayout()
        Me.GroupLeft.SuspendLayout()
        Me.Group_Prav.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(40, 619)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 33
        Me.Button_Update.Text = "Обновить"
        Me.Button_Update.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(565, 619)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 31
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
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
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColStarZnach, Me.ColNovZnach, Me.ColNameFile, Me.ColNameVkladka, Me.ColIDBlock, Me.ColNameAtribut, Me.ColAtribut, Me.ColDrawingFullPut})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(40, 20)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.ReadOnly = True
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(645, 574)
        Me.Tablica.TabIndex = 36
        '
        'ColStarZnach
        '
        Me.ColStarZnach.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColStarZnach.HeaderText = "Старое значение"
        Me.ColStarZnach.Name = "ColStarZnach"
        Me.ColStarZnach.ReadOnly = True
        '
        'ColNovZnach
        '
        Me.ColNovZnach.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNovZnach.HeaderText = "Новое значение"
        Me.ColNovZnach.Name = "ColNovZnach"
        Me.ColNovZnach.ReadOnly = True
        '
        'ColNameFile
        '
        Me.ColNameFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameFile.HeaderText = "Имя файла"
        Me.ColNameFile.Name = "ColNameFile"
        Me.ColNameFile.ReadOnly = True
        '
        'ColNameVkladka
        '
        Me.ColNameVkladka.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameVkladka.HeaderText = "Имя вкладки"
        Me.ColNameVkladka.Name = "ColNameVkladka"
        Me.ColNameVkladka.ReadOnly = True
        '
        'ColIDBlock
        '
        Me.ColIDBlock.HeaderText = "IDBlock"
        Me.ColIDBlock.Name = "ColIDBlock"
        Me.ColIDBlock.ReadOnly = True
        Me.ColIDBlock.Visible = False
        Me.ColIDBlock.Width = 50
        '
        'ColNameAtribut
        '
        Me.ColNameAtribut.HeaderText = "NameAtribut"
        Me.ColNameAtribut.Name = "ColNameAtribut"
        Me.ColNameAtribut.ReadOnly = True
        Me.ColNameAtribut.Visible = False
        Me.ColNameAtribut.Width = 50
        '
        'ColAtribut
        '
        Me.ColAtribut.HeaderText = "Atribut"
        Me.ColAtribut.Name = "ColAtribut"
        Me.ColAtribut.ReadOnly = True
        Me.ColAtribut.Visible = False
        Me.ColAtribut.Width = 50
        '
        'ColDrawingFullPut
        '
        Me.ColDrawingFullPut.HeaderText = "DrawingFullPut"
        Me.ColDrawingFullPut.Name = "ColDrawingFullPut"
        Me.ColDrawingFullPut.ReadOnly = True
        Me.ColDrawingFullPut.Visible = False
        Me.ColDrawingFullPut.Width = 50
        '
        'Group_ZamenaNomerAtributa
        '
        Me.Group_ZamenaNomerAtributa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_ZamenaNomerAtributa.Controls.Add(Me.TXT_ZamenaNomerDopusk)
        Me.Group_ZamenaNomerAtributa.Controls.Add(Me.Combo_NomerAtributa)
        Me.Group_ZamenaNomerAtributa.Controls.Add(Me.TXT_ZamenaNomer)
        Me.Group_ZamenaNomerAtributa.Location = New System.Drawing.Point(6, 463)
        Me.Group_ZamenaNomerAtributa.Name = "Group_ZamenaNomerAtributa"
        Me.Group_ZamenaNomerAtributa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Group_ZamenaNomerAtributa.Size = New System.Drawing.Size(368, 70)
        Me.Group_ZamenaNomerAtributa.TabIndex = 25
        Me.Group_ZamenaNomerAtributa.TabStop = False
        Me.Group_ZamenaNomerAtributa.Text = "Заменить значение в атрибуте"
        '
        'TXT_ZamenaNomerDopusk
        '
        Me.TXT_ZamenaNomerDopusk.AutoSize = True
        Me.TXT_ZamenaNomerDopusk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ZamenaNomerDopusk.Location = New System.Drawing.Point(6, 47)
        Me.TXT_ZamenaNomerDopusk.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_ZamenaNomerDopusk.Name = "TXT_ZamenaNomerDopusk"
        Me.TXT_ZamenaNomerDopusk.Size = New System.Drawing.Size(245, 13)
        Me.TXT_ZamenaNomerDopusk.TabIndex = 45
        Me.TXT_ZamenaNomerDopusk.Text = "Допускается только номер из ряда: 1-9, 40-43"
        '
        'Combo_NomerAtributa
        '
        Me.Combo_NomerAtributa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_NomerAtributa.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "40", "41", "42", "43"})
        Me.Combo_NomerAtributa.Location = New System.Drawing.Point(200, 20)
        Me.Combo_NomerAtributa.Name = "Combo_NomerAtributa"
        Me.Combo_NomerAtributa.Size = New System.Drawing.Size(61, 21)
        Me.Combo_NomerAtributa.TabIndex = 46
        '
        'TXT_ZamenaNomer
        '
        Me.TXT_ZamenaNomer.AutoSize = True
        Me.TXT_ZamenaNomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ZamenaNomer.Location = New System.Drawing.Point(6, 23)
        Me.TXT_ZamenaNomer.Name = "TXT_ZamenaNomer"
        Me.TXT_ZamenaNomer.Size = New System.Drawing.Size(160, 13)
        Me.TXT_ZamenaNomer.TabIndex = 44
        Me.TXT_ZamenaNomer.Text = "Заменить значение в номере :"
        '
        'Button_START
        '
        Me.Button_START.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_START.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_START.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_START.Location = New System.Drawing.Point(298, 619)
        Me.Button_START.Name = "Button_START"
        Me.Button_START.Size = New System.Drawing.Size(120, 30)
        Me.Button_START.TabIndex = 0
        Me.Button_START.Text = "СТАРТ"
        Me.Button_START.UseVisualStyleBackColor = True
        '
        'ZProgress
        '
        Me.ZProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZProgress.Location = New System.Drawing.Point(40, 597)
        Me.ZProgress.Margin = New System.Windows.Forms.Padding(0)
        Me.ZProgress.Maximum = 100
        Me.ZProgress.Name = "ZProgress"
        Me.ZProgress.Size = New System.Drawing.Size(645, 17)
        Me.ZProgress.TabIndex = 49
        '
        'Control_ButtonTableAuto
        '
        Me.Control_ButtonTableAuto.AutoSize = True
        Me.Control_ButtonTableAuto.Dock = System.Windows.Forms.DockStyle.Left
        Me.Control_ButtonTableAuto.Location = New System.Drawing.Point(3, 17)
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
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(31, 635)
        Me.Control_ButtonTableAuto.TabIndex = 50
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(202, 619)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 114
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(58, 619)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 116
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.TXT_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 539)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Group_NameFile.Size = New System.Drawing.Size(368, 75)
        Me.Group_NameFile.TabIndex = 117
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Новое значение атрибута"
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
        'TXT_StrokaNameFile
        '
        Me.TXT_StrokaNameFile.AutoSize = True
        Me.TXT_StrokaNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StrokaNameFile.Location = New System.Drawing.Point(6, 23)
        Me.TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        Me.TXT_StrokaNameFile.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaNameFile.TabIndex = 56
        Me.TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        Me.TXT_StrokaNameFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(6, 20)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(368, 437)
        Me.Control_NomerName.TabIndex = 118
        '
        'GroupLeft
        '
        Me.GroupLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupLeft.Controls.Add(Me.Control_NomerName)
        Me.GroupLeft.Controls.Add(Me.Group_ZamenaNomerAtributa)
        Me.GroupLeft.Controls.Add(Me.Group_NameFile)
        Me.GroupLeft.Controls.Add(Me.Button_Save)
        Me.GroupLeft.Controls.Add(Me.Button_Default)
        Me.GroupLeft.Location = New System.Drawing.Point(3, 3)
        Me.GroupLeft.Name = "GroupLeft"
        Me.GroupLeft.Size = New System.Drawing.Size(380, 655)
        Me.GroupLeft.TabIndex = 50
        Me.GroupLeft.TabStop = False
        '
        'Group_Prav
        '
        Me.Group_Prav.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Prav.Controls.Add(Me.ZProgress)
        Me.Group_Prav.Controls.Add(Me.Tablica)
        Me.Group_Prav.Controls.Add(Me.Button_START)
        Me.Group_Prav.Controls.Add(Me.Button_Cancel)
        Me.Group_Prav.Controls.Add(Me.Control_ButtonTableAuto)
        Me.Group_Prav.Controls.Add(Me.Button_Update)
        Me.Group_Prav.Location = New System.Drawing.Point(389, 3)
        Me.Group_Prav.Name = "Group_Prav"
        Me.Group_Prav.Size = New System.Drawing.Size(691, 655)
        Me.Group_Prav.TabIndex = 51
        Me.Group_Prav.TabStop = False
        '
        'FormTempAtributIzmenit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.Group_Prav)
        Me.Controls.Add(Me.GroupLeft)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FormTempAtributIzmenit"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Заменить значения атрибута"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_ZamenaNomerAtributa.ResumeLayout(False)
        Me.Group_ZamenaNomerAtributa.PerformLayout()
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.GroupLeft.ResumeLayout(False)
        Me.Group_Prav.ResumeLayout(False)
        Me.Group_Prav.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
    Public WithEvents Combo_NomerAtributa As System.Windows.Forms.ComboBox
    Public WithEvents TXT_ZamenaNomerDopusk As System.Windows.Forms.Label
    Public WithEvents TXT_ZamenaNomer As System.Windows.Forms.Label
    Public WithEvents Group_ZamenaNomerAtributa As System.Windows.Forms.GroupBox
    Public WithEvents Button_START As System.Windows.Forms.Button
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Group_NameFile As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_Razdelitel As System.Windows.Forms.Label
    Public WithEvents TXT_StrokaNameFile As System.Windows.Forms.Label
    Public WithEvents Text_Razdelitel As System.Windows.Forms.TextBox
    Public WithEvents Text_StrokaNameFile As System.Windows.Forms.TextBox
    Friend WithEvents Control_NomerName As jalrorio.ZNomerName
    Friend WithEvents ZProgress As jalrorio.ZProgressBar
    Friend WithEvents Control_ButtonTableAuto As jalrorio.ZButtonTableAuto
    Friend WithEvents ColStarZnach As DataGridViewTextBoxColumn
    Friend WithEvents ColNovZnach As DataGridViewTextBoxColumn
    Friend WithEvents ColNameFile As DataGridViewTextBoxColumn
    Friend WithEvents ColNameVkladka As DataGridViewTextBoxColumn
    Friend WithEvents ColIDBlock As DataGridViewTextBoxColumn
    Friend WithEvents ColNameAtribut As DataGridViewTextBoxColumn
    Friend WithEvents ColAtribut As DataGridViewTextBoxColumn
    Friend WithEvents ColDrawingFullPut As DataGridViewTextBoxColumn
    Friend WithEvents GroupLeft As GroupBox
    Friend WithEvents Group_Prav As GroupBox
End Class
