<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempProverkaNomer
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempProverkaNomer))
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNomerLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnStranica = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCopyNomerLista = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCopyNomerStranici = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnX1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnY1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnX2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnY2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFullPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnLayout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Check_ProverkaUchetNameFile = New System.Windows.Forms.CheckBox()
        Me.Check_ProverkaPustoiStranica = New System.Windows.Forms.CheckBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Check_ProverkaPustoiList = New System.Windows.Forms.CheckBox()
        Me.Check_ProverkaStranica = New System.Windows.Forms.CheckBox()
        Me.Check_ProverkaList = New System.Windows.Forms.CheckBox()
        Me.TXT_AutoStart = New System.Windows.Forms.Label()
        Me.TXT_RukaStart = New System.Windows.Forms.Label()
        Me.Button_PokazatRamku = New System.Windows.Forms.Button()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.Tablica.ColumnHeadersHeight = 30
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnName, Me.ColumnNomerLista, Me.ColumnStranica, Me.ColumnCopyNomerLista, Me.ColumnCopyNomerStranici, Me.ColumnX1, Me.ColumnY1, Me.ColumnX2, Me.ColumnY2, Me.ColumnFullPath, Me.ColumnLayout})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.Location = New System.Drawing.Point(3, 3)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.Size = New System.Drawing.Size(761, 261)
        Me.Tablica.TabIndex = 2
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnName.HeaderText = "Имя чертежа"
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnNomerLista
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnNomerLista.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColumnNomerLista.HeaderText = "Лист"
        Me.ColumnNomerLista.Name = "ColumnNomerLista"
        Me.ColumnNomerLista.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnNomerLista.Width = 130
        '
        'ColumnStranica
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnStranica.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnStranica.HeaderText = "Страница"
        Me.ColumnStranica.Name = "ColumnStranica"
        Me.ColumnStranica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnStranica.Width = 130
        '
        'ColumnCopyNomerLista
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnCopyNomerLista.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnCopyNomerLista.HeaderText = "Copy Лист"
        Me.ColumnCopyNomerLista.Name = "ColumnCopyNomerLista"
        Me.ColumnCopyNomerLista.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCopyNomerLista.Visible = False
        Me.ColumnCopyNomerLista.Width = 130
        '
        'ColumnCopyNomerStranici
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnCopyNomerStranici.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnCopyNomerStranici.HeaderText = "Copy Страница"
        Me.ColumnCopyNomerStranici.Name = "ColumnCopyNomerStranici"
        Me.ColumnCopyNomerStranici.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnCopyNomerStranici.Visible = False
        Me.ColumnCopyNomerStranici.Width = 130
        '
        'ColumnX1
        '
        Me.ColumnX1.HeaderText = "X1"
        Me.ColumnX1.Name = "ColumnX1"
        Me.ColumnX1.Visible = False
        '
        'ColumnY1
        '
        Me.ColumnY1.HeaderText = "Y1"
        Me.ColumnY1.Name = "ColumnY1"
        Me.ColumnY1.Visible = False
        '
        'ColumnX2
        '
        Me.ColumnX2.HeaderText = "X2"
        Me.ColumnX2.Name = "ColumnX2"
        Me.ColumnX2.Visible = False
        '
        'ColumnY2
        '
        Me.ColumnY2.HeaderText = "Y2"
        Me.ColumnY2.Name = "ColumnY2"
        Me.ColumnY2.Visible = False
        '
        'ColumnFullPath
        '
        Me.ColumnFullPath.HeaderText = "FullPath"
        Me.ColumnFullPath.Name = "ColumnFullPath"
        Me.ColumnFullPath.Visible = False
        '
        'ColumnLayout
        '
        Me.ColumnLayout.HeaderText = "Layout"
        Me.ColumnLayout.Name = "ColumnLayout"
        Me.ColumnLayout.Visible = False
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(6, 492)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 43
        Me.Button_Update.Text = "Обновить"
        Me.Button_Update.UseVisualStyleBackColor = True
        '
        'Check_ProverkaUchetNameFile
        '
        Me.Check_ProverkaUchetNameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaUchetNameFile.AutoSize = True
        Me.Check_ProverkaUchetNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaUchetNameFile.Location = New System.Drawing.Point(6, 469)
        Me.Check_ProverkaUchetNameFile.Name = "Check_ProverkaUchetNameFile"
        Me.Check_ProverkaUchetNameFile.Size = New System.Drawing.Size(139, 17)
        Me.Check_ProverkaUchetNameFile.TabIndex = 12
        Me.Check_ProverkaUchetNameFile.Text = "Учитывать имя файла"
        Me.Check_ProverkaUchetNameFile.UseVisualStyleBackColor = True
        '
        'Check_ProverkaPustoiStranica
        '
        Me.Check_ProverkaPustoiStranica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaPustoiStranica.AutoSize = True
        Me.Check_ProverkaPustoiStranica.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaPustoiStranica.Location = New System.Drawing.Point(6, 437)
        Me.Check_ProverkaPustoiStranica.Name = "Check_ProverkaPustoiStranica"
        Me.Check_ProverkaPustoiStranica.Size = New System.Drawing.Size(235, 17)
        Me.Check_ProverkaPustoiStranica.TabIndex = 14
        Me.Check_ProverkaPustoiStranica.Text = "Проверка отсутствия номера ""Страница"""
        Me.Check_ProverkaPustoiStranica.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(644, 526)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 117
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(500, 526)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 119
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Check_ProverkaPustoiList
        '
        Me.Check_ProverkaPustoiList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaPustoiList.AutoSize = True
        Me.Check_ProverkaPustoiList.Checked = True
        Me.Check_ProverkaPustoiList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ProverkaPustoiList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaPustoiList.Location = New System.Drawing.Point(6, 414)
        Me.Check_ProverkaPustoiList.Name = "Check_ProverkaPustoiList"
        Me.Check_ProverkaPustoiList.Size = New System.Drawing.Size(210, 17)
        Me.Check_ProverkaPustoiList.TabIndex = 13
        Me.Check_ProverkaPustoiList.Text = "Проверка отсутствия номера ""Лист"""
        Me.Check_ProverkaPustoiList.UseVisualStyleBackColor = True
        '
        'Check_ProverkaStranica
        '
        Me.Check_ProverkaStranica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaStranica.AutoSize = True
        Me.Check_ProverkaStranica.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaStranica.Location = New System.Drawing.Point(6, 376)
        Me.Check_ProverkaStranica.Name = "Check_ProverkaStranica"
        Me.Check_ProverkaStranica.Size = New System.Drawing.Size(243, 17)
        Me.Check_ProverkaStranica.TabIndex = 11
        Me.Check_ProverkaStranica.Text = "Проверка одинакового номера ""Страница"""
        Me.Check_ProverkaStranica.UseVisualStyleBackColor = True
        '
        'Check_ProverkaList
        '
        Me.Check_ProverkaList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaList.AutoSize = True
        Me.Check_ProverkaList.Checked = True
        Me.Check_ProverkaList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ProverkaList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaList.Location = New System.Drawing.Point(6, 353)
        Me.Check_ProverkaList.Name = "Check_ProverkaList"
        Me.Check_ProverkaList.Size = New System.Drawing.Size(218, 17)
        Me.Check_ProverkaList.TabIndex = 10
        Me.Check_ProverkaList.Text = "Проверка одинакового номера ""Лист"""
        Me.Check_ProverkaList.UseVisualStyleBackColor = True
        '
        'TXT_AutoStart
        '
        Me.TXT_AutoStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXT_AutoStart.AutoSize = True
        Me.TXT_AutoStart.Location = New System.Drawing.Point(3, 298)
        Me.TXT_AutoStart.Name = "TXT_AutoStart"
        Me.TXT_AutoStart.Size = New System.Drawing.Size(530, 13)
        Me.TXT_AutoStart.TabIndex = 44
        Me.TXT_AutoStart.Text = "Автоматический запуск после поиска - отключается в окне настроек программы, вкла" &
    "дка ""Основное"""
        '
        'TXT_RukaStart
        '
        Me.TXT_RukaStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXT_RukaStart.AutoSize = True
        Me.TXT_RukaStart.Location = New System.Drawing.Point(3, 320)
        Me.TXT_RukaStart.Name = "TXT_RukaStart"
        Me.TXT_RukaStart.Size = New System.Drawing.Size(212, 13)
        Me.TXT_RukaStart.TabIndex = 45
        Me.TXT_RukaStart.Text = "Ручной запуск - кнопка на главном окне"
        '
        'Button_PokazatRamku
        '
        Me.Button_PokazatRamku.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_PokazatRamku.Location = New System.Drawing.Point(318, 270)
        Me.Button_PokazatRamku.Name = "Button_PokazatRamku"
        Me.Button_PokazatRamku.Size = New System.Drawing.Size(130, 25)
        Me.Button_PokazatRamku.TabIndex = 46
        Me.Button_PokazatRamku.Text = "Показать формат"
        Me.Button_PokazatRamku.UseVisualStyleBackColor = True
        '
        'FormTempProverkaNomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(767, 558)
        Me.Controls.Add(Me.Check_ProverkaPustoiStranica)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.Check_ProverkaPustoiList)
        Me.Controls.Add(Me.Button_PokazatRamku)
        Me.Controls.Add(Me.TXT_AutoStart)
        Me.Controls.Add(Me.Check_ProverkaList)
        Me.Controls.Add(Me.TXT_RukaStart)
        Me.Controls.Add(Me.Check_ProverkaStranica)
        Me.Controls.Add(Me.Check_ProverkaUchetNameFile)
        Me.Controls.Add(Me.Button_Update)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Button_Save)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FormTempProverkaNomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Проверка пустых и одинаковых номеров"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tablica As DataGridView
    Public WithEvents Button_Save As Button
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Update As Button
    Public WithEvents Check_ProverkaUchetNameFile As CheckBox
    Public WithEvents Check_ProverkaPustoiStranica As CheckBox
    Public WithEvents Check_ProverkaPustoiList As CheckBox
    Public WithEvents Check_ProverkaStranica As CheckBox
    Public WithEvents Check_ProverkaList As CheckBox
    Friend WithEvents TXT_AutoStart As Label
    Friend WithEvents TXT_RukaStart As Label
    Friend WithEvents Button_PokazatRamku As Button
    Friend WithEvents ColumnName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnNomerLista As DataGridViewTextBoxColumn
    Friend WithEvents ColumnStranica As DataGridViewTextBoxColumn
    Friend WithEvents ColumnCopyNomerLista As DataGridViewTextBoxColumn
    Friend WithEvents ColumnCopyNomerStranici As DataGridViewTextBoxColumn
    Friend WithEvents ColumnX1 As DataGridViewTextBoxColumn
    Friend WithEvents ColumnY1 As DataGridViewTextBoxColumn
    Friend WithEvents ColumnX2 As DataGridViewTextBoxColumn
    Friend WithEvents ColumnY2 As DataGridViewTextBoxColumn
    Friend WithEvents ColumnFullPath As DataGridViewTextBoxColumn
    Friend WithEvents ColumnLayout As DataGridViewTextBoxColumn
End Class
