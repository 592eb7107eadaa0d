<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempEditFilePMP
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
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.Button_OpenFile = New System.Windows.Forms.Button()
        Me.Group_Param = New System.Windows.Forms.GroupBox()
        Me.TXT_FileVersion = New System.Windows.Forms.Label()
        Me.TXT_VersionFile = New System.Windows.Forms.Label()
        Me.TXT_FileName = New System.Windows.Forms.Label()
        Me.TXT_NameFile = New System.Windows.Forms.Label()
        Me.TXT_DriverName = New System.Windows.Forms.Label()
        Me.TXT_NameDriver = New System.Windows.Forms.Label()
        Me.Group_Sort = New System.Windows.Forms.GroupBox()
        Me.Panel_SortBy = New System.Windows.Forms.Panel()
        Me.Radio_SortByName = New System.Windows.Forms.RadioButton()
        Me.Radio_SortByWidth = New System.Windows.Forms.RadioButton()
        Me.Radio_SortByHeight = New System.Windows.Forms.RadioButton()
        Me.Panel_SortNapravlenie = New System.Windows.Forms.Panel()
        Me.Radio_SortByVerh = New System.Windows.Forms.RadioButton()
        Me.Radio_SortByNiz = New System.Windows.Forms.RadioButton()
        Me.Button_SortStart = New System.Windows.Forms.Button()
        Me.Button_AddFormat = New System.Windows.Forms.Button()
        Me.Button_RenameFormat = New System.Windows.Forms.Button()
        Me.Button_SaveFile = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColFormatName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFormatWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColFormatHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColMediaDescriptionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColBlockSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColBlockDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableDescription = New System.Windows.Forms.DataGridView()
        Me.ColDescriptionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescriptionItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Group_Param.SuspendLayout()
        Me.Group_Sort.SuspendLayout()
        Me.Panel_SortBy.SuspendLayout()
        Me.Panel_SortNapravlenie.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TXT_Name.Location = New System.Drawing.Point(12, 9)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(60, 13)
        Me.TXT_Name.TabIndex = 0
        Me.TXT_Name.Text = "Редактирование файлов нестандартных размеров листов PMP"
        '
        'Button_OpenFile
        '
        Me.Button_OpenFile.Location = New System.Drawing.Point(12, 40)
        Me.Button_OpenFile.Name = "Button_OpenFile"
        Me.Button_OpenFile.Size = New System.Drawing.Size(160, 27)
        Me.Button_OpenFile.TabIndex = 1
        Me.Button_OpenFile.Text = "Открыть файл PMP"
        Me.Button_OpenFile.UseVisualStyleBackColor = True
        '
        'Group_Param
        '
        Me.Group_Param.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Param.Location = New System.Drawing.Point(180, 32)
        Me.Group_Param.Name = "Group_Param"
        Me.Group_Param.Size = New System.Drawing.Size(522, 80)
        Me.Group_Param.TabIndex = 2
        Me.Group_Param.TabStop = False
        Me.Group_Param.Text = "Параметры"
        Me.Group_Param.Controls.Add(Me.TXT_FileVersion)
        Me.Group_Param.Controls.Add(Me.TXT_VersionFile)
        Me.Group_Param.Controls.Add(Me.TXT_FileName)
        Me.Group_Param.Controls.Add(Me.TXT_NameFile)
        Me.Group_Param.Controls.Add(Me.TXT_DriverName)
        Me.Group_Param.Controls.Add(Me.TXT_NameDriver)
        '
        'TXT_FileVersion
        '
        Me.TXT_FileVersion.AutoSize = True
        Me.TXT_FileVersion.Location = New System.Drawing.Point(8, 18)
        Me.TXT_FileVersion.Name = "TXT_FileVersion"
        Me.TXT_FileVersion.Size = New System.Drawing.Size(60, 13)
        Me.TXT_FileVersion.TabIndex = 3
        Me.TXT_FileVersion.Text = "Версия:"
        '
        'TXT_VersionFile
        '
        Me.TXT_VersionFile.AutoSize = True
        Me.TXT_VersionFile.Location = New System.Drawing.Point(100, 18)
        Me.TXT_VersionFile.Name = "TXT_VersionFile"
        Me.TXT_VersionFile.Size = New System.Drawing.Size(60, 13)
        Me.TXT_VersionFile.TabIndex = 4
        Me.TXT_VersionFile.Text = ""
        '
        'TXT_FileName
        '
        Me.TXT_FileName.AutoSize = True
        Me.TXT_FileName.Location = New System.Drawing.Point(8, 38)
        Me.TXT_FileName.Name = "TXT_FileName"
        Me.TXT_FileName.Size = New System.Drawing.Size(60, 13)
        Me.TXT_FileName.TabIndex = 5
        Me.TXT_FileName.Text = "Имя файла:"
        '
        'TXT_NameFile
        '
        Me.TXT_NameFile.AutoSize = True
        Me.TXT_NameFile.Location = New System.Drawing.Point(100, 38)
        Me.TXT_NameFile.Name = "TXT_NameFile"
        Me.TXT_NameFile.Size = New System.Drawing.Size(60, 13)
        Me.TXT_NameFile.TabIndex = 6
        Me.TXT_NameFile.Text = ""
        '
        'TXT_DriverName
        '
        Me.TXT_DriverName.AutoSize = True
        Me.TXT_DriverName.Location = New System.Drawing.Point(8, 58)
        Me.TXT_DriverName.Name = "TXT_DriverName"
        Me.TXT_DriverName.Size = New System.Drawing.Size(60, 13)
        Me.TXT_DriverName.TabIndex = 7
        Me.TXT_DriverName.Text = "Драйвер:"
        '
        'TXT_NameDriver
        '
        Me.TXT_NameDriver.AutoSize = True
        Me.TXT_NameDriver.Location = New System.Drawing.Point(100, 58)
        Me.TXT_NameDriver.Name = "TXT_NameDriver"
        Me.TXT_NameDriver.Size = New System.Drawing.Size(60, 13)
        Me.TXT_NameDriver.TabIndex = 8
        Me.TXT_NameDriver.Text = ""
        '
        'Group_Sort
        '
        Me.Group_Sort.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Sort.Location = New System.Drawing.Point(710, 32)
        Me.Group_Sort.Name = "Group_Sort"
        Me.Group_Sort.Size = New System.Drawing.Size(180, 162)
        Me.Group_Sort.TabIndex = 9
        Me.Group_Sort.TabStop = False
        Me.Group_Sort.Text = "Сортировка"
        Me.Group_Sort.Controls.Add(Me.Panel_SortBy)
        Me.Group_Sort.Controls.Add(Me.Panel_SortNapravlenie)
        Me.Group_Sort.Controls.Add(Me.Button_SortStart)
        '
        'Panel_SortBy
        '
        Me.Panel_SortBy.Location = New System.Drawing.Point(3, 16)
        Me.Panel_SortBy.Name = "Panel_SortBy"
        Me.Panel_SortBy.Size = New System.Drawing.Size(174, 64)
        Me.Panel_SortBy.TabIndex = 10
        Me.Panel_SortBy.Controls.Add(Me.Radio_SortByName)
        Me.Panel_SortBy.Controls.Add(Me.Radio_SortByWidth)
        Me.Panel_SortBy.Controls.Add(Me.Radio_SortByHeight)
        '
        'Radio_SortByName
        '
        Me.Radio_SortByName.AutoSize = True
        Me.Radio_SortByName.Checked = True
        Me.Radio_SortByName.Location = New System.Drawing.Point(5, 2)
        Me.Radio_SortByName.Name = "Radio_SortByName"
        Me.Radio_SortByName.Size = New System.Drawing.Size(120, 17)
        Me.Radio_SortByName.TabIndex = 11
        Me.Radio_SortByName.TabStop = True
        Me.Radio_SortByName.Text = "По - Наименование"
        Me.Radio_SortByName.UseVisualStyleBackColor = True
        '
        'Radio_SortByWidth
        '
        Me.Radio_SortByWidth.AutoSize = True
        Me.Radio_SortByWidth.Location = New System.Drawing.Point(5, 22)
        Me.Radio_SortByWidth.Name = "Radio_SortByWidth"
        Me.Radio_SortByWidth.Size = New System.Drawing.Size(120, 17)
        Me.Radio_SortByWidth.TabIndex = 12
        Me.Radio_SortByWidth.Text = "По - Ширина"
        Me.Radio_SortByWidth.UseVisualStyleBackColor = True
        '
        'Radio_SortByHeight
        '
        Me.Radio_SortByHeight.AutoSize = True
        Me.Radio_SortByHeight.Location = New System.Drawing.Point(5, 42)
        Me.Radio_SortByHeight.Name = "Radio_SortByHeight"
        Me.Radio_SortByHeight.Size = New System.Drawing.Size(120, 17)
        Me.Radio_SortByHeight.TabIndex = 13
        Me.Radio_SortByHeight.Text = "По - Высота"
        Me.Radio_SortByHeight.UseVisualStyleBackColor = True
        '
        'Panel_SortNapravlenie
        '
        Me.Panel_SortNapravlenie.Location = New System.Drawing.Point(3, 82)
        Me.Panel_SortNapravlenie.Name = "Panel_SortNapravlenie"
        Me.Panel_SortNapravlenie.Size = New System.Drawing.Size(174, 44)
        Me.Panel_SortNapravlenie.TabIndex = 14
        Me.Panel_SortNapravlenie.Controls.Add(Me.Radio_SortByVerh)
        Me.Panel_SortNapravlenie.Controls.Add(Me.Radio_SortByNiz)
        '
        'Radio_SortByVerh
        '
        Me.Radio_SortByVerh.AutoSize = True
        Me.Radio_SortByVerh.Checked = True
        Me.Radio_SortByVerh.Location = New System.Drawing.Point(5, 2)
        Me.Radio_SortByVerh.Name = "Radio_SortByVerh"
        Me.Radio_SortByVerh.Size = New System.Drawing.Size(120, 17)
        Me.Radio_SortByVerh.TabIndex = 15
        Me.Radio_SortByVerh.TabStop = True
        Me.Radio_SortByVerh.Text = "По возрастанию"
        Me.Radio_SortByVerh.UseVisualStyleBackColor = True
        '
        'Radio_SortByNiz
        '
        Me.Radio_SortByNiz.AutoSize = True
        Me.Radio_SortByNiz.Location = New System.Drawing.Point(5, 22)
        Me.Radio_SortByNiz.Name = "Radio_SortByNiz"
        Me.Radio_SortByNiz.Size = New System.Drawing.Size(120, 17)
        Me.Radio_SortByNiz.TabIndex = 16
        Me.Radio_SortByNiz.Text = "По убыванию"
        Me.Radio_SortByNiz.UseVisualStyleBackColor = True
        '
        'Button_SortStart
        '
        Me.Button_SortStart.Location = New System.Drawing.Point(8, 130)
        Me.Button_SortStart.Name = "Button_SortStart"
        Me.Button_SortStart.Size = New System.Drawing.Size(164, 25)
        Me.Button_SortStart.TabIndex = 17
        Me.Button_SortStart.Text = "Сортировать"
        Me.Button_SortStart.UseVisualStyleBackColor = True
        '
        'Button_AddFormat
        '
        Me.Button_AddFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_AddFormat.Location = New System.Drawing.Point(710, 202)
        Me.Button_AddFormat.Name = "Button_AddFormat"
        Me.Button_AddFormat.Size = New System.Drawing.Size(180, 27)
        Me.Button_AddFormat.TabIndex = 18
        Me.Button_AddFormat.Text = "Добавить форматы"
        Me.Button_AddFormat.UseVisualStyleBackColor = True
        '
        'Button_RenameFormat
        '
        Me.Button_RenameFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_RenameFormat.Location = New System.Drawing.Point(710, 235)
        Me.Button_RenameFormat.Name = "Button_RenameFormat"
        Me.Button_RenameFormat.Size = New System.Drawing.Size(180, 40)
        Me.Button_RenameFormat.TabIndex = 19
        Me.Button_RenameFormat.Text = "Переименовать выбранный формат"
        Me.Button_RenameFormat.UseVisualStyleBackColor = True
        '
        'Button_SaveFile
        '
        Me.Button_SaveFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_SaveFile.Location = New System.Drawing.Point(710, 548)
        Me.Button_SaveFile.Name = "Button_SaveFile"
        Me.Button_SaveFile.Size = New System.Drawing.Size(180, 27)
        Me.Button_SaveFile.TabIndex = 20
        Me.Button_SaveFile.Text = "Сохранить файл как..."
        Me.Button_SaveFile.UseVisualStyleBackColor = True
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToDeleteRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tablica.ColumnHeadersHeight = 30
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(12, 120)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.ReadOnly = True
        Me.Tablica.RowHeadersWidth = 60
        Me.Tablica.Size = New System.Drawing.Size(690, 330)
        Me.Tablica.TabIndex = 21
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColFormatName, Me.ColFormatWidth, Me.ColFormatHeight, Me.ColMediaDescriptionName, Me.ColBlockSize, Me.ColBlockDescription})
        '
        'ColFormatName
        '
        Me.ColFormatName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColFormatName.HeaderText = "Наименование"
        Me.ColFormatName.Name = "ColFormatName"
        '
        'ColFormatWidth
        '
        Me.ColFormatWidth.HeaderText = "Ширина"
        Me.ColFormatWidth.Name = "ColFormatWidth"
        Me.ColFormatWidth.Width = 100
        '
        'ColFormatHeight
        '
        Me.ColFormatHeight.HeaderText = "Высота"
        Me.ColFormatHeight.Name = "ColFormatHeight"
        Me.ColFormatHeight.Width = 100
        '
        'ColMediaDescriptionName
        '
        Me.ColMediaDescriptionName.HeaderText = "MediaDescriptionName"
        Me.ColMediaDescriptionName.Name = "ColMediaDescriptionName"
        Me.ColMediaDescriptionName.Visible = False
        '
        'ColBlockSize
        '
        Me.ColBlockSize.HeaderText = "BlockSize"
        Me.ColBlockSize.Name = "ColBlockSize"
        Me.ColBlockSize.Visible = False
        '
        'ColBlockDescription
        '
        Me.ColBlockDescription.HeaderText = "BlockDescription"
        Me.ColBlockDescription.Name = "ColBlockDescription"
        Me.ColBlockDescription.Visible = False
        '
        'TableDescription
        '
        Me.TableDescription.AllowUserToAddRows = False
        Me.TableDescription.AllowUserToDeleteRows = False
        Me.TableDescription.AllowUserToResizeRows = False
        Me.TableDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableDescription.ColumnHeadersHeight = 30
        Me.TableDescription.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TableDescription.ContextMenuStrip = Me.Menu_CopyPast
        Me.TableDescription.EnableHeadersVisualStyles = False
        Me.TableDescription.Location = New System.Drawing.Point(12, 458)
        Me.TableDescription.Name = "TableDescription"
        Me.TableDescription.ReadOnly = True
        Me.TableDescription.RowHeadersWidth = 60
        Me.TableDescription.Size = New System.Drawing.Size(690, 117)
        Me.TableDescription.TabIndex = 28
        Me.TableDescription.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDescriptionName, Me.ColDescriptionItem})
        '
        'ColDescriptionName
        '
        Me.ColDescriptionName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColDescriptionName.HeaderText = "Description"
        Me.ColDescriptionName.Name = "ColDescriptionName"
        '
        'ColDescriptionItem
        '
        Me.ColDescriptionItem.HeaderText = "DescriptionItem"
        Me.ColDescriptionItem.Name = "ColDescriptionItem"
        Me.ColDescriptionItem.Visible = False
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Name = "Menu_CopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(198, 188)
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_AddRowsVerh, Me.ContMenu_AddRowNiz, Me.Separator_3, Me.ContMenu_DeleteRow, Me.Separator_4, Me.ContMenu_Clear})
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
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
        Me.ContMenu_AddRowsVerh.Name = "ContMenu_AddRowsVerh"
        Me.ContMenu_AddRowsVerh.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_AddRowsVerh.Text = "Вставить строку выше"
        '
        'ContMenu_AddRowNiz
        '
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
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(197, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'FormTempEditFilePMP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(902, 587)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Button_OpenFile)
        Me.Controls.Add(Me.Group_Param)
        Me.Controls.Add(Me.Group_Sort)
        Me.Controls.Add(Me.Button_AddFormat)
        Me.Controls.Add(Me.Button_RenameFormat)
        Me.Controls.Add(Me.Button_SaveFile)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.TableDescription)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MinimumSize = New System.Drawing.Size(800, 500)
        Me.Name = "FormTempEditFilePMP"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактировать файл PMP"
        Me.Group_Param.ResumeLayout(False)
        Me.Group_Param.PerformLayout()
        Me.Group_Sort.ResumeLayout(False)
        Me.Group_Sort.PerformLayout()
        Me.Panel_SortBy.ResumeLayout(False)
        Me.Panel_SortBy.PerformLayout()
        Me.Panel_SortNapravlenie.ResumeLayout(False)
        Me.Panel_SortNapravlenie.PerformLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TXT_Name As System.Windows.Forms.Label
    Friend WithEvents Button_OpenFile As System.Windows.Forms.Button
    Friend WithEvents Group_Param As System.Windows.Forms.GroupBox
    Friend WithEvents TXT_FileVersion As System.Windows.Forms.Label
    Friend WithEvents TXT_VersionFile As System.Windows.Forms.Label
    Friend WithEvents TXT_FileName As System.Windows.Forms.Label
    Friend WithEvents TXT_NameFile As System.Windows.Forms.Label
    Friend WithEvents TXT_DriverName As System.Windows.Forms.Label
    Friend WithEvents TXT_NameDriver As System.Windows.Forms.Label
    Friend WithEvents Group_Sort As System.Windows.Forms.GroupBox
    Friend WithEvents Panel_SortBy As System.Windows.Forms.Panel
    Friend WithEvents Radio_SortByName As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_SortByWidth As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_SortByHeight As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_SortNapravlenie As System.Windows.Forms.Panel
    Friend WithEvents Radio_SortByVerh As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_SortByNiz As System.Windows.Forms.RadioButton
    Friend WithEvents Button_SortStart As System.Windows.Forms.Button
    Friend WithEvents Button_AddFormat As System.Windows.Forms.Button
    Friend WithEvents Button_RenameFormat As System.Windows.Forms.Button
    Friend WithEvents Button_SaveFile As System.Windows.Forms.Button
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents ColFormatName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFormatWidth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFormatHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColMediaDescriptionName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBlockSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColBlockDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableDescription As System.Windows.Forms.DataGridView
    Friend WithEvents ColDescriptionName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescriptionItem As System.Windows.Forms.DataGridViewTextBoxColumn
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
End Class
