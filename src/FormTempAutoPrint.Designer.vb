Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempAutoPrint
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

    Public WithEvents Button_PublishPrinter As System.Windows.Forms.Button
    Public WithEvents Button_DeleteAll As System.Windows.Forms.Button
    Public WithEvents Button_Print As System.Windows.Forms.Button
    Public WithEvents Button_PUBLISH As System.Windows.Forms.Button
    Public WithEvents Button_VibratFaili As System.Windows.Forms.Button
    Public WithEvents Button_DobavitPapku As System.Windows.Forms.Button

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempAutoPrint))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button_PublishPrinter = New System.Windows.Forms.Button()
        Me.Button_PUBLISH = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Print = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColNameFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPutFile = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ButtonDeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_DobavitPapku = New System.Windows.Forms.Button()
        Me.Button_VibratFaili = New System.Windows.Forms.Button()
        Me.Check_VlozeniiPapki = New System.Windows.Forms.CheckBox()
        Me.Button_DeleteAll = New System.Windows.Forms.Button()
        Me.Check_GetDXFfile = New System.Windows.Forms.CheckBox()
        Me.Check_IgnorDublicatNameFile = New System.Windows.Forms.CheckBox()
        Me.Button_SaveSpisokFile = New System.Windows.Forms.Button()
        Me.Button_OpenSpisokFile = New System.Windows.Forms.Button()
        Me.Control_ButtonTableAuto = New ZButtonTableAuto()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_PublishPrinter
        '
        Me.Button_PublishPrinter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PublishPrinter.AutoSize = True
        Me.Button_PublishPrinter.Image = CType(resources.GetObject("Button_PublishPrinter.Image"), System.Drawing.Image)
        Me.Button_PublishPrinter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PublishPrinter.Location = New System.Drawing.Point(506, 527)
        Me.Button_PublishPrinter.Name = "Button_PublishPrinter"
        Me.Button_PublishPrinter.Size = New System.Drawing.Size(160, 30)
        Me.Button_PublishPrinter.TabIndex = 17
        Me.Button_PublishPrinter.Text = "Публикация на принтер"
        Me.Button_PublishPrinter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PublishPrinter.UseVisualStyleBackColor = True
        '
        'Button_PUBLISH
        '
        Me.Button_PUBLISH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PUBLISH.AutoSize = True
        Me.Button_PUBLISH.Image = CType(resources.GetObject("Button_PUBLISH.Image"), System.Drawing.Image)
        Me.Button_PUBLISH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PUBLISH.Location = New System.Drawing.Point(720, 527)
        Me.Button_PUBLISH.Name = "Button_PUBLISH"
        Me.Button_PUBLISH.Size = New System.Drawing.Size(160, 30)
        Me.Button_PUBLISH.TabIndex = 12
        Me.Button_PUBLISH.Text = "Публикация в PDF"
        Me.Button_PUBLISH.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PUBLISH.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.AutoSize = True
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(40, 527)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.Button_Cancel.TabIndex = 16
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Print
        '
        Me.Button_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Print.AutoSize = True
        Me.Button_Print.Image = CType(resources.GetObject("Button_Print.Image"), System.Drawing.Image)
        Me.Button_Print.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Print.Location = New System.Drawing.Point(352, 527)
        Me.Button_Print.Name = "Button_Print"
        Me.Button_Print.Size = New System.Drawing.Size(100, 30)
        Me.Button_Print.TabIndex = 13
        Me.Button_Print.Text = "Печать"
        Me.Button_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Print.UseVisualStyleBackColor = True
        '
        'Tablica
        '
        Me.Tablica.AllowDrop = True
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.Tablica.ColumnHeadersHeight = 35
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNameFile, Me.ColPutFile})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle5
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(40, 39)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.ReadOnly = True
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(840, 482)
        Me.Tablica.TabIndex = 15
        '
        'ColNameFile
        '
        Me.ColNameFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameFile.HeaderText = "Имя файла"
        Me.ColNameFile.Name = "ColNameFile"
        Me.ColNameFile.ReadOnly = True
        '
        'ColPutFile
        '
        Me.ColPutFile.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColPutFile.HeaderText = "Путь файла"
        Me.ColPutFile.Name = "ColPutFile"
        Me.ColPutFile.ReadOnly = True
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ButtonDeleteRow})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(159, 26)
        '
        'Menu_ButtonDeleteRow
        '
        Me.Menu_ButtonDeleteRow.Image = CType(resources.GetObject("Menu_ButtonDeleteRow.Image"), System.Drawing.Image)
        Me.Menu_ButtonDeleteRow.Name = "Menu_ButtonDeleteRow"
        Me.Menu_ButtonDeleteRow.Size = New System.Drawing.Size(158, 22)
        Me.Menu_ButtonDeleteRow.Text = "Удалить строку"
        '
        'Button_DobavitPapku
        '
        Me.Button_DobavitPapku.AutoSize = True
        Me.Button_DobavitPapku.Image = CType(resources.GetObject("Button_DobavitPapku.Image"), System.Drawing.Image)
        Me.Button_DobavitPapku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DobavitPapku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_DobavitPapku.Location = New System.Drawing.Point(129, 3)
        Me.Button_DobavitPapku.Name = "Button_DobavitPapku"
        Me.Button_DobavitPapku.Size = New System.Drawing.Size(120, 30)
        Me.Button_DobavitPapku.TabIndex = 10
        Me.Button_DobavitPapku.Text = "Выбрать папку"
        Me.Button_DobavitPapku.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DobavitPapku.UseVisualStyleBackColor = True
        '
        'Button_VibratFaili
        '
        Me.Button_VibratFaili.AutoSize = True
        Me.Button_VibratFaili.Image = CType(resources.GetObject("Button_VibratFaili.Image"), System.Drawing.Image)
        Me.Button_VibratFaili.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_VibratFaili.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VibratFaili.Location = New System.Drawing.Point(3, 3)
        Me.Button_VibratFaili.Name = "Button_VibratFaili"
        Me.Button_VibratFaili.Size = New System.Drawing.Size(120, 30)
        Me.Button_VibratFaili.TabIndex = 11
        Me.Button_VibratFaili.Text = "Выбрать файлы"
        Me.Button_VibratFaili.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_VibratFaili.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_VibratFaili.UseVisualStyleBackColor = True
        '
        'Check_VlozeniiPapki
        '
        Me.Check_VlozeniiPapki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_VlozeniiPapki.AutoSize = True
        Me.Check_VlozeniiPapki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VlozeniiPapki.Location = New System.Drawing.Point(361, 4)
        Me.Check_VlozeniiPapki.Name = "Check_VlozeniiPapki"
        Me.Check_VlozeniiPapki.Size = New System.Drawing.Size(84, 30)
        Me.Check_VlozeniiPapki.TabIndex = 16
        Me.Check_VlozeniiPapki.Text = "Вложенные" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " папки"
        Me.Check_VlozeniiPapki.UseVisualStyleBackColor = True
        '
        'Button_DeleteAll
        '
        Me.Button_DeleteAll.AutoSize = True
        Me.Button_DeleteAll.Image = CType(resources.GetObject("Button_DeleteAll.Image"), System.Drawing.Image)
        Me.Button_DeleteAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DeleteAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_DeleteAll.Location = New System.Drawing.Point(255, 3)
        Me.Button_DeleteAll.Name = "Button_DeleteAll"
        Me.Button_DeleteAll.Size = New System.Drawing.Size(100, 30)
        Me.Button_DeleteAll.TabIndex = 15
        Me.Button_DeleteAll.Text = "Очистить"
        Me.Button_DeleteAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_DeleteAll.UseVisualStyleBackColor = True
        '
        'Check_GetDXFfile
        '
        Me.Check_GetDXFfile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_GetDXFfile.AutoSize = True
        Me.Check_GetDXFfile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_GetDXFfile.Location = New System.Drawing.Point(465, 12)
        Me.Check_GetDXFfile.Name = "Check_GetDXFfile"
        Me.Check_GetDXFfile.Size = New System.Drawing.Size(48, 17)
        Me.Check_GetDXFfile.TabIndex = 17
        Me.Check_GetDXFfile.Text = " DXF"
        Me.Check_GetDXFfile.UseVisualStyleBackColor = True
        '
        'Check_IgnorDublicatNameFile
        '
        Me.Check_IgnorDublicatNameFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_IgnorDublicatNameFile.AutoSize = True
        Me.Check_IgnorDublicatNameFile.Checked = True
        Me.Check_IgnorDublicatNameFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_IgnorDublicatNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IgnorDublicatNameFile.Location = New System.Drawing.Point(550, 3)
        Me.Check_IgnorDublicatNameFile.Name = "Check_IgnorDublicatNameFile"
        Me.Check_IgnorDublicatNameFile.Size = New System.Drawing.Size(98, 30)
        Me.Check_IgnorDublicatNameFile.TabIndex = 18
        Me.Check_IgnorDublicatNameFile.Text = "Игнорировать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " дубликаты"
        Me.Check_IgnorDublicatNameFile.UseVisualStyleBackColor = True
        '
        'Button_SaveSpisokFile
        '
        Me.Button_SaveSpisokFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_SaveSpisokFile.AutoSize = True
        Me.Button_SaveSpisokFile.Image = CType(resources.GetObject("Button_SaveSpisokFile.Image"), System.Drawing.Image)
        Me.Button_SaveSpisokFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_SaveSpisokFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SaveSpisokFile.Location = New System.Drawing.Point(780, 3)
        Me.Button_SaveSpisokFile.Name = "Button_SaveSpisokFile"
        Me.Button_SaveSpisokFile.Size = New System.Drawing.Size(100, 30)
        Me.Button_SaveSpisokFile.TabIndex = 137
        Me.Button_SaveSpisokFile.Text = "Список"
        Me.Button_SaveSpisokFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_SaveSpisokFile.UseVisualStyleBackColor = True
        '
        'Button_OpenSpisokFile
        '
        Me.Button_OpenSpisokFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_OpenSpisokFile.AutoSize = True
        Me.Button_OpenSpisokFile.Image = CType(resources.GetObject("Button_OpenSpisokFile.Image"), System.Drawing.Image)
        Me.Button_OpenSpisokFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_OpenSpisokFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenSpisokFile.Location = New System.Drawing.Point(674, 3)
        Me.Button_OpenSpisokFile.Name = "Button_OpenSpisokFile"
        Me.Button_OpenSpisokFile.Size = New System.Drawing.Size(100, 30)
        Me.Button_OpenSpisokFile.TabIndex = 136
        Me.Button_OpenSpisokFile.Text = "Список"
        Me.Button_OpenSpisokFile.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_OpenSpisokFile.UseVisualStyleBackColor = True
        '
        'Control_ButtonTableAuto
        '
        Me.Control_ButtonTableAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_ButtonTableAuto.AutoSize = True
        Me.Control_ButtonTableAuto.Location = New System.Drawing.Point(3, 39)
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
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(32, 482)
        Me.Control_ButtonTableAuto.TabIndex = 17
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'FormTempAutoPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.Button_OpenSpisokFile)
        Me.Controls.Add(Me.Button_SaveSpisokFile)
        Me.Controls.Add(Me.Check_IgnorDublicatNameFile)
        Me.Controls.Add(Me.Check_GetDXFfile)
        Me.Controls.Add(Me.Check_VlozeniiPapki)
        Me.Controls.Add(Me.Button_DobavitPapku)
        Me.Controls.Add(Me.Button_DeleteAll)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.Button_VibratFaili)
        Me.Controls.Add(Me.Button_Print)
        Me.Controls.Add(Me.Control_ButtonTableAuto)
        Me.Controls.Add(Me.Button_PublishPrinter)
        Me.Controls.Add(Me.Button_PUBLISH)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(650, 450)
        Me.Name = "FormTempAutoPrint"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Автоматическая печать выбранных файлов"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Check_VlozeniiPapki As System.Windows.Forms.CheckBox
    Friend WithEvents Check_GetDXFfile As System.Windows.Forms.CheckBox
    Friend WithEvents Check_IgnorDublicatNameFile As System.Windows.Forms.CheckBox
    Public WithEvents Button_OpenSpisokFile As System.Windows.Forms.Button
    Public WithEvents Button_SaveSpisokFile As System.Windows.Forms.Button
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_ButtonDeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Control_ButtonTableAuto As jalrorio.ZButtonTableAuto
    Friend WithEvents ColNameFile As DataGridViewTextBoxColumn
    Friend WithEvents ColPutFile As DataGridViewTextBoxColumn
End Class
