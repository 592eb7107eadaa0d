<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempVsegoA4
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColNameFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDlina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVisota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContMenu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_DeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_ExportExcel = New System.Windows.Forms.Button()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 35
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNameFile, Me.ColFormat, Me.ColDlina, Me.ColVisota, Me.ColCount})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(6, 6)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(622, 400)
        Me.Tablica.TabIndex = 1
        '
        'ColNameFile
        '
        Me.ColNameFile.HeaderText = "Имя файла"
        Me.ColNameFile.Name = "ColNameFile"
        Me.ColNameFile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNameFile.Width = 240
        '
        'ColFormat
        '
        Me.ColFormat.HeaderText = "Формат"
        Me.ColFormat.Name = "ColFormat"
        Me.ColFormat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColDlina
        '
        Me.ColDlina.HeaderText = "Длина"
        Me.ColDlina.Name = "ColDlina"
        Me.ColDlina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDlina.Width = 80
        '
        'ColVisota
        '
        Me.ColVisota.HeaderText = "Высота"
        Me.ColVisota.Name = "ColVisota"
        Me.ColVisota.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColVisota.Width = 80
        '
        'ColCount
        '
        Me.ColCount.HeaderText = "A4"
        Me.ColCount.Name = "ColCount"
        Me.ColCount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColCount.Width = 60
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_DeleteRow, Me.Separator_3, Me.ContMenu_Clear})
        Me.Menu_CopyPast.Name = "Menu_CopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(169, 132)
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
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
        Me.ContMenu_DeleteRow.Name = "ContMenu_DeleteRow"
        Me.ContMenu_DeleteRow.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_DeleteRow.Text = "Удалить строку"
        '
        'Separator_3
        '
        Me.Separator_3.Name = "Separator_3"
        Me.Separator_3.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_Clear
        '
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'Button_ExportExcel
        '
        Me.Button_ExportExcel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_ExportExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_ExportExcel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ExportExcel.Location = New System.Drawing.Point(232, 412)
        Me.Button_ExportExcel.Name = "Button_ExportExcel"
        Me.Button_ExportExcel.Size = New System.Drawing.Size(170, 30)
        Me.Button_ExportExcel.TabIndex = 0
        Me.Button_ExportExcel.Text = "Экспорт в Excel"
        Me.Button_ExportExcel.UseVisualStyleBackColor = True
        '
        'FormTempVsegoA4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 448)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.Button_ExportExcel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.MinimizeBox = False
        Me.Name = "FormTempVsegoA4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Всего листов на A4"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents ColNameFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFormat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDlina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColVisota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContMenu_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMenu_CopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Paste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_DeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Clear As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents Button_ExportExcel As System.Windows.Forms.Button
End Class ' FormTempVsegoA4
