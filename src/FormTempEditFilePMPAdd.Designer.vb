<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempEditFilePMPAdd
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempEditFilePMPAdd))
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPole = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBlockSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBlockDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNameDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContMenu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_AddRowsVerh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_AddRowNiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_DeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Control_ButtonTableAuto = New jalrorio.ZButtonTableAuto()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.TXT_OdinakoviePole = New System.Windows.Forms.Label()
        Me.Radio_MM = New System.Windows.Forms.RadioButton()
        Me.Radio_Inch = New System.Windows.Forms.RadioButton()
        Me.TXT_Razmernost = New System.Windows.Forms.Label()
        Me.TXT_RazmerMM = New System.Windows.Forms.Label()
        Me.TXT_RazmerInch = New System.Windows.Forms.Label()
        Me.TXT_RazniePole = New System.Windows.Forms.Label()
        Me.TXT_Locale = New System.Windows.Forms.Label()
        Me.Combo_Locale = New System.Windows.Forms.ComboBox()
        Me.Button_AddRow = New System.Windows.Forms.Button()
        Me.Button_InsertClipboard = New System.Windows.Forms.Button()
        Me.Button_InsertGOST = New System.Windows.Forms.Button()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToDeleteRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 30
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnName, Me.ColumnWidth, Me.ColumnHeight, Me.ColumnPole, Me.ColumnBlockSize, Me.ColumnBlockDescription, Me.ColumnNameDescription})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(40, 116)
        Me.Tablica.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 60
        Me.Tablica.Size = New System.Drawing.Size(740, 462)
        Me.Tablica.TabIndex = 5
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnName.HeaderText = "Наименование"
        Me.ColumnName.Name = "ColumnName"
        '
        'ColumnWidth
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnWidth.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnWidth.HeaderText = "Ширина"
        Me.ColumnWidth.Name = "ColumnWidth"
        '
        'ColumnHeight
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnHeight.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnHeight.HeaderText = "Высота"
        Me.ColumnHeight.Name = "ColumnHeight"
        '
        'ColumnPole
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnPole.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnPole.HeaderText = "Поля"
        Me.ColumnPole.Name = "ColumnPole"
        '
        'ColumnBlockSize
        '
        Me.ColumnBlockSize.HeaderText = "BlockSize"
        Me.ColumnBlockSize.Name = "ColumnBlockSize"
        Me.ColumnBlockSize.Visible = False
        '
        'ColumnBlockDescription
        '
        Me.ColumnBlockDescription.HeaderText = "BlockDescription"
        Me.ColumnBlockDescription.Name = "ColumnBlockDescription"
        Me.ColumnBlockDescription.Visible = False
        '
        'ColumnNameDescription
        '
        Me.ColumnNameDescription.HeaderText = "NameDescription"
        Me.ColumnNameDescription.Name = "ColumnNameDescription"
        Me.ColumnNameDescription.Visible = False
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_AddRowsVerh, Me.ContMenu_AddRowNiz, Me.Separator_3, Me.ContMenu_DeleteRow, Me.Separator_4, Me.ContMenu_Clear, Me.Separator_5})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(198, 188)
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Image = CType(resources.GetObject("ContMenu_Copy.Image"), System.Drawing.Image)
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
        Me.ContMenu_CopyAll.Image = CType(resources.GetObject("ContMenu_CopyAll.Image"), System.Drawing.Image)
        Me.ContMenu_CopyAll.Name = "ContMenu_CopyAll"
        Me.ContMenu_CopyAll.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_CopyAll.Text = "Копировать все"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(194, 6)
        '
        'ContMenu_Paste
        '
        Me.ContMenu_Paste.Image = CType(resources.GetObject("ContMenu_Paste.Image"), System.Drawing.Image)
        Me.ContMenu_Paste.Name = "ContMenu_Paste"
        Me.ContMenu_Paste.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_Paste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(194, 6)
        '
        'ContMenu_AddRowsVerh
        '
        Me.ContMenu_AddRowsVerh.Image = CType(resources.GetObject("ContMenu_AddRowsVerh.Image"), System.Drawing.Image)
        Me.ContMenu_AddRowsVerh.Name = "ContMenu_AddRowsVerh"
        Me.ContMenu_AddRowsVerh.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_AddRowsVerh.Text = "Вставить строку выше"
        '
        'ContMenu_AddRowNiz
        '
        Me.ContMenu_AddRowNiz.Image = CType(resources.GetObject("ContMenu_AddRowNiz.Image"), System.Drawing.Image)
        Me.ContMenu_AddRowNiz.Name = "ContMenu_AddRowNiz"
        Me.ContMenu_AddRowNiz.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_AddRowNiz.Text = "Вставить строку ниже"
        '
        'Separator_3
        '
        Me.Separator_3.Name = "Separator_3"
        Me.Separator_3.Size = New System.Drawing.Size(194, 6)
        '
        'ContMenu_DeleteRow
        '
        Me.ContMenu_DeleteRow.Image = CType(resources.GetObject("ContMenu_DeleteRow.Image"), System.Drawing.Image)
        Me.ContMenu_DeleteRow.Name = "ContMenu_DeleteRow"
        Me.ContMenu_DeleteRow.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_DeleteRow.Text = "Удалить строку"
        '
        'Separator_4
        '
        Me.Separator_4.Name = "Separator_4"
        Me.Separator_4.Size = New System.Drawing.Size(194, 6)
        '
        'ContMenu_Clear
        '
        Me.ContMenu_Clear.Image = CType(resources.GetObject("ContMenu_Clear.Image"), System.Drawing.Image)
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'Separator_5
        '
        Me.Separator_5.Name = "Separator_5"
        Me.Separator_5.Size = New System.Drawing.Size(194, 6)
        '
        'Control_ButtonTableAuto
        '
        Me.Control_ButtonTableAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_ButtonTableAuto.AutoSize = True
        Me.Control_ButtonTableAuto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Control_ButtonTableAuto.Location = New System.Drawing.Point(3, 116)
        Me.Control_ButtonTableAuto.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_ButtonTableAuto.MeAdd = True
        Me.Control_ButtonTableAuto.MeButtonSpacing = 10
        Me.Control_ButtonTableAuto.MeDelete = True
        Me.Control_ButtonTableAuto.MeMoveDown = True
        Me.Control_ButtonTableAuto.MeMoveFullDown = True
        Me.Control_ButtonTableAuto.MeMoveFullUp = True
        Me.Control_ButtonTableAuto.MeMoveUP = True
        Me.Control_ButtonTableAuto.MeTextZaprosDeleteRow = Nothing
        Me.Control_ButtonTableAuto.MeZaprosDeleteRow = False
        Me.Control_ButtonTableAuto.Name = "Control_ButtonTableAuto"
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(32, 462)
        Me.Control_ButtonTableAuto.TabIndex = 37
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Start.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button_Start.Location = New System.Drawing.Point(336, 584)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(111, 24)
        Me.Button_Start.TabIndex = 2
        Me.Button_Start.Text = "Создать"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'TXT_OdinakoviePole
        '
        Me.TXT_OdinakoviePole.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_OdinakoviePole.AutoSize = True
        Me.TXT_OdinakoviePole.Location = New System.Drawing.Point(494, 7)
        Me.TXT_OdinakoviePole.Name = "TXT_OdinakoviePole"
        Me.TXT_OdinakoviePole.Size = New System.Drawing.Size(286, 13)
        Me.TXT_OdinakoviePole.TabIndex = 7
        Me.TXT_OdinakoviePole.Text = "Одинаковые поля - вписать один размер, например 10"
        '
        'Radio_MM
        '
        Me.Radio_MM.AutoSize = True
        Me.Radio_MM.Checked = True
        Me.Radio_MM.Location = New System.Drawing.Point(131, 29)
        Me.Radio_MM.Name = "Radio_MM"
        Me.Radio_MM.Size = New System.Drawing.Size(41, 17)
        Me.Radio_MM.TabIndex = 0
        Me.Radio_MM.TabStop = True
        Me.Radio_MM.Text = "ММ"
        Me.Radio_MM.UseVisualStyleBackColor = True
        '
        'Radio_Inch
        '
        Me.Radio_Inch.AutoSize = True
        Me.Radio_Inch.Location = New System.Drawing.Point(131, 50)
        Me.Radio_Inch.Name = "Radio_Inch"
        Me.Radio_Inch.Size = New System.Drawing.Size(61, 17)
        Me.Radio_Inch.TabIndex = 1
        Me.Radio_Inch.Text = "дюймы"
        Me.Radio_Inch.UseVisualStyleBackColor = True
        '
        'TXT_Razmernost
        '
        Me.TXT_Razmernost.AutoSize = True
        Me.TXT_Razmernost.Location = New System.Drawing.Point(10, 31)
        Me.TXT_Razmernost.Name = "TXT_Razmernost"
        Me.TXT_Razmernost.Size = New System.Drawing.Size(109, 13)
        Me.TXT_Razmernost.TabIndex = 2
        Me.TXT_Razmernost.Text = "Размеры указаны в:"
        '
        'TXT_RazmerMM
        '
        Me.TXT_RazmerMM.AutoSize = True
        Me.TXT_RazmerMM.Location = New System.Drawing.Point(213, 31)
        Me.TXT_RazmerMM.Name = "TXT_RazmerMM"
        Me.TXT_RazmerMM.Size = New System.Drawing.Size(55, 13)
        Me.TXT_RazmerMM.TabIndex = 3
        Me.TXT_RazmerMM.Text = "210 х 297"
        '
        'TXT_RazmerInch
        '
        Me.TXT_RazmerInch.AutoSize = True
        Me.TXT_RazmerInch.Location = New System.Drawing.Point(211, 52)
        Me.TXT_RazmerInch.Name = "TXT_RazmerInch"
        Me.TXT_RazmerInch.Size = New System.Drawing.Size(69, 13)
        Me.TXT_RazmerInch.TabIndex = 4
        Me.TXT_RazmerInch.Text = "8.30 х 11.70"
        '
        'TXT_RazniePole
        '
        Me.TXT_RazniePole.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_RazniePole.AutoSize = True
        Me.TXT_RazniePole.Location = New System.Drawing.Point(494, 29)
        Me.TXT_RazniePole.Name = "TXT_RazniePole"
        Me.TXT_RazniePole.Size = New System.Drawing.Size(282, 13)
        Me.TXT_RazniePole.TabIndex = 5
        Me.TXT_RazniePole.Text = "Разные поля - вписать В:Н:Л:П, например 10:10:15:15"
        '
        'TXT_Locale
        '
        Me.TXT_Locale.AutoSize = True
        Me.TXT_Locale.Location = New System.Drawing.Point(10, 7)
        Me.TXT_Locale.Name = "TXT_Locale"
        Me.TXT_Locale.Size = New System.Drawing.Size(73, 13)
        Me.TXT_Locale.TabIndex = 8
        Me.TXT_Locale.Text = "Локализация"
        '
        'Combo_Locale
        '
        Me.Combo_Locale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Locale.FormattingEnabled = True
        Me.Combo_Locale.Items.AddRange(New Object() {"Cyrillic", "", "Latin"})
        Me.Combo_Locale.Location = New System.Drawing.Point(131, 5)
        Me.Combo_Locale.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Combo_Locale.Name = "Combo_Locale"
        Me.Combo_Locale.Size = New System.Drawing.Size(148, 21)
        Me.Combo_Locale.TabIndex = 9
        '
        'Button_AddRow
        '
        Me.Button_AddRow.AutoSize = True
        Me.Button_AddRow.Image = CType(resources.GetObject("Button_AddRow.Image"), System.Drawing.Image)
        Me.Button_AddRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_AddRow.Location = New System.Drawing.Point(40, 72)
        Me.Button_AddRow.Name = "Button_AddRow"
        Me.Button_AddRow.Size = New System.Drawing.Size(154, 30)
        Me.Button_AddRow.TabIndex = 6
        Me.Button_AddRow.Text = "Добавить строку"
        Me.Button_AddRow.UseVisualStyleBackColor = True
        '
        'Button_InsertClipboard
        '
        Me.Button_InsertClipboard.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button_InsertClipboard.Image = CType(resources.GetObject("Button_InsertClipboard.Image"), System.Drawing.Image)
        Me.Button_InsertClipboard.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_InsertClipboard.Location = New System.Drawing.Point(314, 72)
        Me.Button_InsertClipboard.Name = "Button_InsertClipboard"
        Me.Button_InsertClipboard.Size = New System.Drawing.Size(154, 30)
        Me.Button_InsertClipboard.TabIndex = 3
        Me.Button_InsertClipboard.Text = "Вставить из буфера"
        Me.Button_InsertClipboard.UseVisualStyleBackColor = True
        '
        'Button_InsertGOST
        '
        Me.Button_InsertGOST.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_InsertGOST.Image = CType(resources.GetObject("Button_InsertGOST.Image"), System.Drawing.Image)
        Me.Button_InsertGOST.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_InsertGOST.Location = New System.Drawing.Point(626, 72)
        Me.Button_InsertGOST.Name = "Button_InsertGOST"
        Me.Button_InsertGOST.Size = New System.Drawing.Size(154, 30)
        Me.Button_InsertGOST.TabIndex = 4
        Me.Button_InsertGOST.Text = "Создать по ГОСТ"
        Me.Button_InsertGOST.UseVisualStyleBackColor = True
        '
        'FormTempEditFilePMPAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 611)
        Me.Controls.Add(Me.Button_InsertGOST)
        Me.Controls.Add(Me.Button_InsertClipboard)
        Me.Controls.Add(Me.Button_AddRow)
        Me.Controls.Add(Me.TXT_RazniePole)
        Me.Controls.Add(Me.TXT_OdinakoviePole)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.TXT_RazmerInch)
        Me.Controls.Add(Me.Radio_Inch)
        Me.Controls.Add(Me.Radio_MM)
        Me.Controls.Add(Me.TXT_Razmernost)
        Me.Controls.Add(Me.Button_Start)
        Me.Controls.Add(Me.TXT_RazmerMM)
        Me.Controls.Add(Me.Control_ButtonTableAuto)
        Me.Controls.Add(Me.TXT_Locale)
        Me.Controls.Add(Me.Combo_Locale)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTempEditFilePMPAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Добавить форматы в файл PMP"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Start As System.Windows.Forms.Button
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents Radio_MM As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_Inch As System.Windows.Forms.RadioButton
    Friend WithEvents TXT_Razmernost As System.Windows.Forms.Label
    Friend WithEvents TXT_RazmerMM As System.Windows.Forms.Label
    Friend WithEvents TXT_RazmerInch As System.Windows.Forms.Label
    Friend WithEvents TXT_OdinakoviePole As System.Windows.Forms.Label
    Friend WithEvents TXT_RazniePole As System.Windows.Forms.Label
    Friend WithEvents TXT_Locale As System.Windows.Forms.Label
    Friend WithEvents Combo_Locale As System.Windows.Forms.ComboBox
    Friend WithEvents Button_InsertClipboard As System.Windows.Forms.Button
    Friend WithEvents Button_InsertGOST As System.Windows.Forms.Button
    Friend WithEvents Control_ButtonTableAuto As jalrorio.ZButtonTableAuto
    Friend WithEvents Button_AddRow As System.Windows.Forms.Button
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContMenu_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMenu_CopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Paste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_AddRowsVerh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMenu_AddRowNiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_DeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Clear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPole As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBlockSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnBlockDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnNameDescription As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
