<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempPereimenovatLeyout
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

    Public WithEvents TXT_Pereimenovat As System.Windows.Forms.Label

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempPereimenovatLeyout))
        Me.TXT_Pereimenovat = New System.Windows.Forms.Label()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColOldName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNewName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNomerTab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ButtonCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonDeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Control_ButtonTableAuto = New jalrorio.ZButtonTableAuto()
        Me.ZProgress = New jalrorio.ZProgressBar()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.TXT_Razdelitel = New System.Windows.Forms.Label()
        Me.Group_Nastroika = New System.Windows.Forms.GroupBox()
        Me.Radio_PoTabl = New System.Windows.Forms.RadioButton()
        Me.Radio_Vseh = New System.Windows.Forms.RadioButton()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.Group_NameFile.SuspendLayout()
        Me.Group_Nastroika.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TXT_Pereimenovat
        '
        Me.TXT_Pereimenovat.AutoSize = True
        Me.TXT_Pereimenovat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Pereimenovat.Location = New System.Drawing.Point(3, 15)
        Me.TXT_Pereimenovat.Name = "TXT_Pereimenovat"
        Me.TXT_Pereimenovat.Size = New System.Drawing.Size(323, 13)
        Me.TXT_Pereimenovat.TabIndex = 15
        Me.TXT_Pereimenovat.Text = "Переименование производится только в активном документе"
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Tablica.ColumnHeadersHeight = 35
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOldName, Me.ColNewName, Me.ColNomerTab})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle8
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(40, 20)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(645, 473)
        Me.Tablica.TabIndex = 36
        '
        'ColOldName
        '
        Me.ColOldName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColOldName.HeaderText = "Старое название"
        Me.ColOldName.Name = "ColOldName"
        Me.ColOldName.ReadOnly = True
        '
        'ColNewName
        '
        Me.ColNewName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNewName.HeaderText = "Новое название"
        Me.ColNewName.Name = "ColNewName"
        '
        'ColNomerTab
        '
        Me.ColNomerTab.HeaderText = "Номер Вкладки"
        Me.ColNomerTab.Name = "ColNomerTab"
        Me.ColNomerTab.Visible = False
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ButtonCopy, Me.Separator_1, Me.Menu_ButtonPaste, Me.Separator_2, Me.Menu_ButtonDeleteRow})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(159, 82)
        '
        'Menu_ButtonCopy
        '
        Me.Menu_ButtonCopy.Image = CType(resources.GetObject("Menu_ButtonCopy.Image"), System.Drawing.Image)
        Me.Menu_ButtonCopy.Name = "Menu_ButtonCopy"
        Me.Menu_ButtonCopy.Size = New System.Drawing.Size(158, 22)
        Me.Menu_ButtonCopy.Text = "Копировать"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(155, 6)
        '
        'Menu_ButtonPaste
        '
        Me.Menu_ButtonPaste.Image = CType(resources.GetObject("Menu_ButtonPaste.Image"), System.Drawing.Image)
        Me.Menu_ButtonPaste.Name = "Menu_ButtonPaste"
        Me.Menu_ButtonPaste.Size = New System.Drawing.Size(158, 22)
        Me.Menu_ButtonPaste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(155, 6)
        '
        'Menu_ButtonDeleteRow
        '
        Me.Menu_ButtonDeleteRow.Image = CType(resources.GetObject("Menu_ButtonDeleteRow.Image"), System.Drawing.Image)
        Me.Menu_ButtonDeleteRow.Name = "Menu_ButtonDeleteRow"
        Me.Menu_ButtonDeleteRow.Size = New System.Drawing.Size(158, 22)
        Me.Menu_ButtonDeleteRow.Text = "Удалить строку"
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
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(31, 535)
        Me.Control_ButtonTableAuto.TabIndex = 37
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'ZProgress
        '
        Me.ZProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZProgress.Location = New System.Drawing.Point(40, 496)
        Me.ZProgress.Maximum = 100
        Me.ZProgress.Name = "ZProgress"
        Me.ZProgress.Size = New System.Drawing.Size(645, 20)
        Me.ZProgress.TabIndex = 71
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(565, 519)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 31
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(40, 519)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 33
        Me.Button_Update.Text = "Обновить"
        Me.Button_Update.UseVisualStyleBackColor = True
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Start.Location = New System.Drawing.Point(293, 519)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 0
        Me.Button_Start.Text = "СТАРТ"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(202, 519)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 117
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(58, 519)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 119
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_Razdelitel)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 439)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.Size = New System.Drawing.Size(368, 75)
        Me.Group_NameFile.TabIndex = 40
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Новое Имя вкладки ( Layout )"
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
        Me.Text_StrokaNameFile.Text = "11-20"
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
        'Group_Nastroika
        '
        Me.Group_Nastroika.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_Nastroika.Controls.Add(Me.Radio_PoTabl)
        Me.Group_Nastroika.Controls.Add(Me.Radio_Vseh)
        Me.Group_Nastroika.Location = New System.Drawing.Point(6, 367)
        Me.Group_Nastroika.Name = "Group_Nastroika"
        Me.Group_Nastroika.Size = New System.Drawing.Size(368, 66)
        Me.Group_Nastroika.TabIndex = 40
        Me.Group_Nastroika.TabStop = False
        '
        'Radio_PoTabl
        '
        Me.Radio_PoTabl.AutoSize = True
        Me.Radio_PoTabl.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_PoTabl.Location = New System.Drawing.Point(6, 43)
        Me.Radio_PoTabl.Name = "Radio_PoTabl"
        Me.Radio_PoTabl.Size = New System.Drawing.Size(250, 17)
        Me.Radio_PoTabl.TabIndex = 29
        Me.Radio_PoTabl.Text = "Изменить только по таблице (после поиска)"
        Me.Radio_PoTabl.UseVisualStyleBackColor = True
        '
        'Radio_Vseh
        '
        Me.Radio_Vseh.AutoSize = True
        Me.Radio_Vseh.Checked = True
        Me.Radio_Vseh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_Vseh.Location = New System.Drawing.Point(6, 20)
        Me.Radio_Vseh.Name = "Radio_Vseh"
        Me.Radio_Vseh.Size = New System.Drawing.Size(139, 17)
        Me.Radio_Vseh.TabIndex = 28
        Me.Radio_Vseh.TabStop = True
        Me.Radio_Vseh.Text = "Изменить все вкладки"
        Me.Radio_Vseh.UseVisualStyleBackColor = True
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(6, 39)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(368, 322)
        Me.Control_NomerName.TabIndex = 41
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TXT_Pereimenovat)
        Me.GroupBox1.Controls.Add(Me.Group_NameFile)
        Me.GroupBox1.Controls.Add(Me.Control_NomerName)
        Me.GroupBox1.Controls.Add(Me.Group_Nastroika)
        Me.GroupBox1.Controls.Add(Me.Button_Save)
        Me.GroupBox1.Controls.Add(Me.Button_Default)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 555)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Tablica)
        Me.GroupBox2.Controls.Add(Me.Control_ButtonTableAuto)
        Me.GroupBox2.Controls.Add(Me.Button_Cancel)
        Me.GroupBox2.Controls.Add(Me.Button_Update)
        Me.GroupBox2.Controls.Add(Me.ZProgress)
        Me.GroupBox2.Controls.Add(Me.Button_Start)
        Me.GroupBox2.Location = New System.Drawing.Point(389, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(691, 555)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        '
        'FormTempPereimenovatLeyout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 561)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FormTempPereimenovatLeyout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Переименовать вкладки ( Layout )"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.Group_Nastroika.ResumeLayout(False)
        Me.Group_Nastroika.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Group_NameFile As System.Windows.Forms.GroupBox
    Public WithEvents Text_Razdelitel As System.Windows.Forms.TextBox
    Public WithEvents TXT_StrokaNameFile As System.Windows.Forms.Label
    Friend WithEvents TXT_Razdelitel As System.Windows.Forms.Label
    Public WithEvents Text_StrokaNameFile As System.Windows.Forms.TextBox
    Public WithEvents Group_Nastroika As System.Windows.Forms.GroupBox
    Public WithEvents Radio_PoTabl As System.Windows.Forms.RadioButton
    Public WithEvents Radio_Vseh As System.Windows.Forms.RadioButton
    Friend WithEvents Control_NomerName As ZNomerName
    Friend WithEvents ZProgress As ZProgressBar
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Button_Start As System.Windows.Forms.Button
    Friend WithEvents Control_ButtonTableAuto As ZButtonTableAuto
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_ButtonCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ButtonPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ButtonDeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColOldName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNewName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNomerTab As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class ' FormTempPereimenovatLeyout
