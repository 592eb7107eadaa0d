<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempPropDocs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempPropDocs))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TablicaDrawing = New System.Windows.Forms.DataGridView()
        Me.ColumnDrawingParam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDrawingTextTabl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_DrawingCopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ButtonCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ButtonPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.TXT_NameDrawing = New System.Windows.Forms.Label()
        Me.ControlButtonTableAuto_Drawing = New jalrorio.ZButtonTableAuto()
        Me.Button_ToShablon = New System.Windows.Forms.Button()
        Me.Button_SaveDrawing = New System.Windows.Forms.Button()
        Me.Button_SaveWordExcel = New System.Windows.Forms.Button()
        Me.Button_GetPropDrawing = New System.Windows.Forms.Button()
        Me.Button_GetPropWordExcel = New System.Windows.Forms.Button()
        Me.TablicaShablon = New System.Windows.Forms.DataGridView()
        Me.ColumnParam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTextTabl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFormulaShablon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_ShablonCopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ShablonButtonCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ShablonButtonPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_AddToWordExcel = New System.Windows.Forms.Button()
        Me.ControlButtonTableAuto_Shablon = New jalrorio.ZButtonTableAuto()
        Me.Button_AddToAllOpen = New System.Windows.Forms.Button()
        Me.Button_AddToActive = New System.Windows.Forms.Button()
        Me.Check_FormulaShablon = New System.Windows.Forms.CheckBox()
        Me.TXT_Primenit = New System.Windows.Forms.Label()
        Me.TXT_NameShablon = New System.Windows.Forms.Label()
        Me.Group_Shablon = New System.Windows.Forms.GroupBox()
        Me.Button_ShablonSave = New System.Windows.Forms.Button()
        Me.Combo_UserPropShablon = New System.Windows.Forms.ComboBox()
        Me.Button_ShablonUdalit = New System.Windows.Forms.Button()
        Me.Button_ShablonSozdat = New System.Windows.Forms.Button()
        Me.Menu_CopyPaste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_CopyPasteCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_CopyPastePaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.ImageList_TabControl = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.TablicaDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_DrawingCopyPast.SuspendLayout()
        CType(Me.TablicaShablon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_ShablonCopyPast.SuspendLayout()
        Me.Group_Shablon.SuspendLayout()
        Me.Menu_CopyPaste.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.SplitContainer1.Location = New System.Drawing.Point(2, 31)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.TablicaDrawing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TXT_NameDrawing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ControlButtonTableAuto_Drawing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button_ToShablon)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button_SaveDrawing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button_SaveWordExcel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button_GetPropDrawing)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button_GetPropWordExcel)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.TablicaShablon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button_AddToWordExcel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ControlButtonTableAuto_Shablon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button_AddToAllOpen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button_AddToActive)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Check_FormulaShablon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TXT_Primenit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TXT_NameShablon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Group_Shablon)
        Me.SplitContainer1.Size = New System.Drawing.Size(1177, 577)
        Me.SplitContainer1.SplitterDistance = 572
        Me.SplitContainer1.TabIndex = 2
        '
        'TablicaDrawing
        '
        Me.TablicaDrawing.AllowUserToAddRows = False
        Me.TablicaDrawing.AllowUserToDeleteRows = False
        Me.TablicaDrawing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TablicaDrawing.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.TablicaDrawing.BackgroundColor = System.Drawing.Color.White
        Me.TablicaDrawing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablicaDrawing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.TablicaDrawing.ColumnHeadersHeight = 40
        Me.TablicaDrawing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablicaDrawing.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnDrawingParam, Me.ColumnDrawingTextTabl})
        Me.TablicaDrawing.ContextMenuStrip = Me.Menu_DrawingCopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablicaDrawing.DefaultCellStyle = DataGridViewCellStyle2
        Me.TablicaDrawing.EnableHeadersVisualStyles = False
        Me.TablicaDrawing.Location = New System.Drawing.Point(41, 28)
        Me.TablicaDrawing.Name = "TablicaDrawing"
        Me.TablicaDrawing.RowHeadersWidth = 50
        Me.TablicaDrawing.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablicaDrawing.Size = New System.Drawing.Size(518, 488)
        Me.TablicaDrawing.TabIndex = 29
        '
        'ColumnDrawingParam
        '
        Me.ColumnDrawingParam.HeaderText = "Имя"
        Me.ColumnDrawingParam.Name = "ColumnDrawingParam"
        Me.ColumnDrawingParam.Width = 200
        '
        'ColumnDrawingTextTabl
        '
        Me.ColumnDrawingTextTabl.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnDrawingTextTabl.HeaderText = "Значение"
        Me.ColumnDrawingTextTabl.Name = "ColumnDrawingTextTabl"
        '
        'Menu_DrawingCopyPast
        '
        Me.Menu_DrawingCopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ButtonCopy, Me.Menu_ButtonPaste})
        Me.Menu_DrawingCopyPast.Name = "MenuCopyPast"
        Me.Menu_DrawingCopyPast.Size = New System.Drawing.Size(140, 48)
        '
        'Menu_ButtonCopy
        '
        Me.Menu_ButtonCopy.Image = CType(resources.GetObject("Menu_ButtonCopy.Image"), System.Drawing.Image)
        Me.Menu_ButtonCopy.Name = "Menu_ButtonCopy"
        Me.Menu_ButtonCopy.Size = New System.Drawing.Size(139, 22)
        Me.Menu_ButtonCopy.Text = "Копировать"
        '
        'Menu_ButtonPaste
        '
        Me.Menu_ButtonPaste.Image = CType(resources.GetObject("Menu_ButtonPaste.Image"), System.Drawing.Image)
        Me.Menu_ButtonPaste.Name = "Menu_ButtonPaste"
        Me.Menu_ButtonPaste.Size = New System.Drawing.Size(139, 22)
        Me.Menu_ButtonPaste.Text = "Вставить"
        '
        'TXT_NameDrawing
        '
        Me.TXT_NameDrawing.AutoSize = True
        Me.TXT_NameDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NameDrawing.Location = New System.Drawing.Point(108, 6)
        Me.TXT_NameDrawing.Name = "TXT_NameDrawing"
        Me.TXT_NameDrawing.Size = New System.Drawing.Size(277, 13)
        Me.TXT_NameDrawing.TabIndex = 133
        Me.TXT_NameDrawing.Text = "Существующие Прочие свойства текущего чертежа"
        '
        'ControlButtonTableAuto_Drawing
        '
        Me.ControlButtonTableAuto_Drawing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ControlButtonTableAuto_Drawing.AutoSize = True
        Me.ControlButtonTableAuto_Drawing.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ControlButtonTableAuto_Drawing.Location = New System.Drawing.Point(5, 28)
        Me.ControlButtonTableAuto_Drawing.Margin = New System.Windows.Forms.Padding(2)
        Me.ControlButtonTableAuto_Drawing.MeAdd = True
        Me.ControlButtonTableAuto_Drawing.MeButtonSpacing = 10
        Me.ControlButtonTableAuto_Drawing.MeDelete = True
        Me.ControlButtonTableAuto_Drawing.MeMoveDown = True
        Me.ControlButtonTableAuto_Drawing.MeMoveFullDown = True
        Me.ControlButtonTableAuto_Drawing.MeMoveFullUp = True
        Me.ControlButtonTableAuto_Drawing.MeMoveUP = True
        Me.ControlButtonTableAuto_Drawing.MeTextZaprosDeleteRow = Nothing
        Me.ControlButtonTableAuto_Drawing.MeZaprosDeleteRow = False
        Me.ControlButtonTableAuto_Drawing.Name = "ControlButtonTableAuto_Drawing"
        Me.ControlButtonTableAuto_Drawing.Size = New System.Drawing.Size(37, 494)
        Me.ControlButtonTableAuto_Drawing.TabIndex = 13
        Me.ControlButtonTableAuto_Drawing.Table = Nothing
        '
        'Button_ToShablon
        '
        Me.Button_ToShablon.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_ToShablon.AutoSize = True
        Me.Button_ToShablon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ToShablon.Location = New System.Drawing.Point(404, 533)
        Me.Button_ToShablon.Name = "Button_ToShablon"
        Me.Button_ToShablon.Size = New System.Drawing.Size(88, 25)
        Me.Button_ToShablon.TabIndex = 1
        Me.Button_ToShablon.Text = "В шаблон ->"
        Me.Button_ToShablon.UseVisualStyleBackColor = True
        '
        'Button_SaveDrawing
        '
        Me.Button_SaveDrawing.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SaveDrawing.AutoSize = True
        Me.Button_SaveDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SaveDrawing.Location = New System.Drawing.Point(245, 520)
        Me.Button_SaveDrawing.Name = "Button_SaveDrawing"
        Me.Button_SaveDrawing.Size = New System.Drawing.Size(151, 25)
        Me.Button_SaveDrawing.TabIndex = 35
        Me.Button_SaveDrawing.Text = "Применить к чертежу"
        Me.Button_SaveDrawing.UseVisualStyleBackColor = True
        '
        'Button_SaveWordExcel
        '
        Me.Button_SaveWordExcel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SaveWordExcel.AutoSize = True
        Me.Button_SaveWordExcel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SaveWordExcel.Location = New System.Drawing.Point(245, 548)
        Me.Button_SaveWordExcel.Name = "Button_SaveWordExcel"
        Me.Button_SaveWordExcel.Size = New System.Drawing.Size(151, 25)
        Me.Button_SaveWordExcel.TabIndex = 36
        Me.Button_SaveWordExcel.Text = "Применить к Word Excel"
        Me.Button_SaveWordExcel.UseVisualStyleBackColor = True
        '
        'Button_GetPropDrawing
        '
        Me.Button_GetPropDrawing.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_GetPropDrawing.AutoSize = True
        Me.Button_GetPropDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_GetPropDrawing.Location = New System.Drawing.Point(73, 520)
        Me.Button_GetPropDrawing.Name = "Button_GetPropDrawing"
        Me.Button_GetPropDrawing.Size = New System.Drawing.Size(148, 25)
        Me.Button_GetPropDrawing.TabIndex = 0
        Me.Button_GetPropDrawing.Text = "Получить из чертежа"
        Me.Button_GetPropDrawing.UseVisualStyleBackColor = True
        '
        'Button_GetPropWordExcel
        '
        Me.Button_GetPropWordExcel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_GetPropWordExcel.AutoSize = True
        Me.Button_GetPropWordExcel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_GetPropWordExcel.Location = New System.Drawing.Point(73, 548)
        Me.Button_GetPropWordExcel.Name = "Button_GetPropWordExcel"
        Me.Button_GetPropWordExcel.Size = New System.Drawing.Size(148, 25)
        Me.Button_GetPropWordExcel.TabIndex = 30
        Me.Button_GetPropWordExcel.Text = "Получить из Word Excel"
        Me.Button_GetPropWordExcel.UseVisualStyleBackColor = True
        '
        'TablicaShablon
        '
        Me.TablicaShablon.AllowUserToAddRows = False
        Me.TablicaShablon.AllowUserToDeleteRows = False
        Me.TablicaShablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TablicaShablon.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.TablicaShablon.BackgroundColor = System.Drawing.Color.White
        Me.TablicaShablon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablicaShablon.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.TablicaShablon.ColumnHeadersHeight = 40
        Me.TablicaShablon.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablicaShablon.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnParam, Me.ColumnTextTabl, Me.ColumnFormulaShablon, Me.ColumnID})
        Me.TablicaShablon.ContextMenuStrip = Me.Menu_ShablonCopyPast
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablicaShablon.DefaultCellStyle = DataGridViewCellStyle4
        Me.TablicaShablon.EnableHeadersVisualStyles = False
        Me.TablicaShablon.Location = New System.Drawing.Point(40, 85)
        Me.TablicaShablon.Name = "TablicaShablon"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TablicaShablon.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.TablicaShablon.RowHeadersWidth = 70
        Me.TablicaShablon.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TablicaShablon.Size = New System.Drawing.Size(556, 463)
        Me.TablicaShablon.TabIndex = 29
        '
        'ColumnParam
        '
        Me.ColumnParam.HeaderText = "Имя"
        Me.ColumnParam.Name = "ColumnParam"
        Me.ColumnParam.Width = 200
        '
        'ColumnTextTabl
        '
        Me.ColumnTextTabl.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnTextTabl.HeaderText = "Значение"
        Me.ColumnTextTabl.Name = "ColumnTextTabl"
        '
        'ColumnFormulaShablon
        '
        Me.ColumnFormulaShablon.HeaderText = "Формула"
        Me.ColumnFormulaShablon.Name = "ColumnFormulaShablon"
        Me.ColumnFormulaShablon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnID
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColumnID.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnID.FillWeight = 50.0!
        Me.ColumnID.HeaderText = "ID"
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnID.Width = 50
        '
        'Menu_ShablonCopyPast
        '
        Me.Menu_ShablonCopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ShablonButtonCopy, Me.Menu_ShablonButtonPaste})
        Me.Menu_ShablonCopyPast.Name = "MenuCopyPast"
        Me.Menu_ShablonCopyPast.Size = New System.Drawing.Size(140, 48)
        '
        'Menu_ShablonButtonCopy
        '
        Me.Menu_ShablonButtonCopy.Image = CType(resources.GetObject("Menu_ShablonButtonCopy.Image"), System.Drawing.Image)
        Me.Menu_ShablonButtonCopy.Name = "Menu_ShablonButtonCopy"
        Me.Menu_ShablonButtonCopy.Size = New System.Drawing.Size(139, 22)
        Me.Menu_ShablonButtonCopy.Text = "Копировать"
        '
        'Menu_ShablonButtonPaste
        '
        Me.Menu_ShablonButtonPaste.Image = CType(resources.GetObject("Menu_ShablonButtonPaste.Image"), System.Drawing.Image)
        Me.Menu_ShablonButtonPaste.Name = "Menu_ShablonButtonPaste"
        Me.Menu_ShablonButtonPaste.Size = New System.Drawing.Size(139, 22)
        Me.Menu_ShablonButtonPaste.Text = "Вставить"
        '
        'Button_AddToWordExcel
        '
        Me.Button_AddToWordExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_AddToWordExcel.AutoSize = True
        Me.Button_AddToWordExcel.Location = New System.Drawing.Point(493, 550)
        Me.Button_AddToWordExcel.Name = "Button_AddToWordExcel"
        Me.Button_AddToWordExcel.Size = New System.Drawing.Size(103, 25)
        Me.Button_AddToWordExcel.TabIndex = 3
        Me.Button_AddToWordExcel.Text = "Word Excel"
        Me.Button_AddToWordExcel.UseVisualStyleBackColor = True
        '
        'ControlButtonTableAuto_Shablon
        '
        Me.ControlButtonTableAuto_Shablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ControlButtonTableAuto_Shablon.AutoSize = True
        Me.ControlButtonTableAuto_Shablon.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ControlButtonTableAuto_Shablon.Location = New System.Drawing.Point(3, 85)
        Me.ControlButtonTableAuto_Shablon.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ControlButtonTableAuto_Shablon.MeAdd = True
        Me.ControlButtonTableAuto_Shablon.MeButtonSpacing = 10
        Me.ControlButtonTableAuto_Shablon.MeDelete = True
        Me.ControlButtonTableAuto_Shablon.MeMoveDown = True
        Me.ControlButtonTableAuto_Shablon.MeMoveFullDown = False
        Me.ControlButtonTableAuto_Shablon.MeMoveFullUp = False
        Me.ControlButtonTableAuto_Shablon.MeMoveUP = True
        Me.ControlButtonTableAuto_Shablon.MeTextZaprosDeleteRow = Nothing
        Me.ControlButtonTableAuto_Shablon.MeZaprosDeleteRow = False
        Me.ControlButtonTableAuto_Shablon.Name = "ControlButtonTableAuto_Shablon"
        Me.ControlButtonTableAuto_Shablon.Size = New System.Drawing.Size(37, 463)
        Me.ControlButtonTableAuto_Shablon.TabIndex = 13
        Me.ControlButtonTableAuto_Shablon.Table = Nothing
        '
        'Button_AddToAllOpen
        '
        Me.Button_AddToAllOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_AddToAllOpen.AutoSize = True
        Me.Button_AddToAllOpen.Location = New System.Drawing.Point(236, 550)
        Me.Button_AddToAllOpen.Name = "Button_AddToAllOpen"
        Me.Button_AddToAllOpen.Size = New System.Drawing.Size(103, 25)
        Me.Button_AddToAllOpen.TabIndex = 1
        Me.Button_AddToAllOpen.Text = "все открытые"
        Me.Button_AddToAllOpen.UseVisualStyleBackColor = True
        '
        'Button_AddToActive
        '
        Me.Button_AddToActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_AddToActive.AutoSize = True
        Me.Button_AddToActive.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_AddToActive.Location = New System.Drawing.Point(128, 550)
        Me.Button_AddToActive.Name = "Button_AddToActive"
        Me.Button_AddToActive.Size = New System.Drawing.Size(103, 25)
        Me.Button_AddToActive.TabIndex = 0
        Me.Button_AddToActive.Text = "активный"
        Me.Button_AddToActive.UseVisualStyleBackColor = True
        '
        'Check_FormulaShablon
        '
        Me.Check_FormulaShablon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_FormulaShablon.AutoSize = True
        Me.Check_FormulaShablon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_FormulaShablon.Location = New System.Drawing.Point(473, 67)
        Me.Check_FormulaShablon.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_FormulaShablon.Name = "Check_FormulaShablon"
        Me.Check_FormulaShablon.Size = New System.Drawing.Size(70, 17)
        Me.Check_FormulaShablon.TabIndex = 0
        Me.Check_FormulaShablon.Text = "Формула"
        Me.Check_FormulaShablon.UseVisualStyleBackColor = True
        '
        'TXT_Primenit
        '
        Me.TXT_Primenit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXT_Primenit.AutoSize = True
        Me.TXT_Primenit.Location = New System.Drawing.Point(28, 558)
        Me.TXT_Primenit.Name = "TXT_Primenit"
        Me.TXT_Primenit.Size = New System.Drawing.Size(74, 13)
        Me.TXT_Primenit.TabIndex = 2
        Me.TXT_Primenit.Text = "Применить к "
        '
        'TXT_NameShablon
        '
        Me.TXT_NameShablon.AutoSize = True
        Me.TXT_NameShablon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NameShablon.Location = New System.Drawing.Point(146, 6)
        Me.TXT_NameShablon.Name = "TXT_NameShablon"
        Me.TXT_NameShablon.Size = New System.Drawing.Size(226, 13)
        Me.TXT_NameShablon.TabIndex = 134
        Me.TXT_NameShablon.Text = "Принять свойства по выбранному шаблону"
        '
        'Group_Shablon
        '
        Me.Group_Shablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Shablon.Controls.Add(Me.Button_ShablonSave)
        Me.Group_Shablon.Controls.Add(Me.Combo_UserPropShablon)
        Me.Group_Shablon.Controls.Add(Me.Button_ShablonUdalit)
        Me.Group_Shablon.Controls.Add(Me.Button_ShablonSozdat)
        Me.Group_Shablon.Location = New System.Drawing.Point(6, 20)
        Me.Group_Shablon.Name = "Group_Shablon"
        Me.Group_Shablon.Size = New System.Drawing.Size(589, 45)
        Me.Group_Shablon.TabIndex = 124
        Me.Group_Shablon.TabStop = False
        Me.Group_Shablon.Text = "Шаблон :"
        '
        'Button_ShablonSave
        '
        Me.Button_ShablonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ShablonSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ShablonSave.Location = New System.Drawing.Point(467, 17)
        Me.Button_ShablonSave.Name = "Button_ShablonSave"
        Me.Button_ShablonSave.Size = New System.Drawing.Size(118, 21)
        Me.Button_ShablonSave.TabIndex = 5
        Me.Button_ShablonSave.Text = "Сохранить"
        Me.Button_ShablonSave.UseVisualStyleBackColor = True
        '
        'Combo_UserPropShablon
        '
        Me.Combo_UserPropShablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Combo_UserPropShablon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_UserPropShablon.FormattingEnabled = True
        Me.Combo_UserPropShablon.Items.AddRange(New Object() {"Start"})
        Me.Combo_UserPropShablon.Location = New System.Drawing.Point(5, 17)
        Me.Combo_UserPropShablon.Name = "Combo_UserPropShablon"
        Me.Combo_UserPropShablon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_UserPropShablon.Size = New System.Drawing.Size(396, 21)
        Me.Combo_UserPropShablon.TabIndex = 8
        '
        'Button_ShablonUdalit
        '
        Me.Button_ShablonUdalit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ShablonUdalit.AutoSize = True
        Me.Button_ShablonUdalit.Image = CType(resources.GetObject("Button_ShablonUdalit.Image"), System.Drawing.Image)
        Me.Button_ShablonUdalit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ShablonUdalit.Location = New System.Drawing.Point(437, 15)
        Me.Button_ShablonUdalit.Name = "Button_ShablonUdalit"
        Me.Button_ShablonUdalit.Size = New System.Drawing.Size(24, 24)
        Me.Button_ShablonUdalit.TabIndex = 6
        Me.Button_ShablonUdalit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShablonUdalit.UseVisualStyleBackColor = True
        '
        'Button_ShablonSozdat
        '
        Me.Button_ShablonSozdat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ShablonSozdat.AutoSize = True
        Me.Button_ShablonSozdat.Image = CType(resources.GetObject("Button_ShablonSozdat.Image"), System.Drawing.Image)
        Me.Button_ShablonSozdat.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_ShablonSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ShablonSozdat.Location = New System.Drawing.Point(407, 15)
        Me.Button_ShablonSozdat.Name = "Button_ShablonSozdat"
        Me.Button_ShablonSozdat.Size = New System.Drawing.Size(24, 24)
        Me.Button_ShablonSozdat.TabIndex = 7
        Me.Button_ShablonSozdat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_ShablonSozdat.UseVisualStyleBackColor = True
        '
        'Menu_CopyPaste
        '
        Me.Menu_CopyPaste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_CopyPasteCopy, Me.Menu_CopyPastePaste})
        Me.Menu_CopyPaste.Name = "ContextMenuStrip1"
        Me.Menu_CopyPaste.Size = New System.Drawing.Size(103, 48)
        '
        'Menu_CopyPasteCopy
        '
        Me.Menu_CopyPasteCopy.Image = CType(resources.GetObject("Menu_CopyPasteCopy.Image"), System.Drawing.Image)
        Me.Menu_CopyPasteCopy.Name = "Menu_CopyPasteCopy"
        Me.Menu_CopyPasteCopy.Size = New System.Drawing.Size(102, 22)
        Me.Menu_CopyPasteCopy.Text = "Copy"
        '
        'Menu_CopyPastePaste
        '
        Me.Menu_CopyPastePaste.Image = CType(resources.GetObject("Menu_CopyPastePaste.Image"), System.Drawing.Image)
        Me.Menu_CopyPastePaste.Name = "Menu_CopyPastePaste"
        Me.Menu_CopyPastePaste.Size = New System.Drawing.Size(102, 22)
        Me.Menu_CopyPastePaste.Text = "Paste"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.AutoSize = True
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(1052, 5)
        Me.Button_Save.Margin = New System.Windows.Forms.Padding(2)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_Save.Size = New System.Drawing.Size(128, 23)
        Me.Button_Save.TabIndex = 140
        Me.Button_Save.Text = "Сохранить настройки"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'ImageList_TabControl
        '
        Me.ImageList_TabControl.ImageStream = CType(resources.GetObject("ImageList_TabControl.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_TabControl.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_TabControl.Images.SetKeyName(0, "Prop16.png")
        Me.ImageList_TabControl.Images.SetKeyName(1, "Layouts16.png")
        '
        'FormTempPropDocs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1184, 611)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Button_Save)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "FormTempPropDocs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактировать пользовательские свойства документа"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.TablicaDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_DrawingCopyPast.ResumeLayout(False)
        CType(Me.TablicaShablon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_ShablonCopyPast.ResumeLayout(False)
        Me.Group_Shablon.ResumeLayout(False)
        Me.Group_Shablon.PerformLayout()
        Me.Menu_CopyPaste.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Menu_CopyPaste As ContextMenuStrip
    Friend WithEvents Menu_CopyPasteCopy As ToolStripMenuItem
    Friend WithEvents Menu_CopyPastePaste As ToolStripMenuItem
    Public WithEvents Button_Save As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents TablicaDrawing As DataGridView
    Friend WithEvents TXT_NameDrawing As Label
    Friend WithEvents Button_SaveDrawing As Button
    Friend WithEvents Button_GetPropDrawing As Button
    Friend WithEvents Button_ToShablon As Button
    Friend WithEvents TablicaShablon As DataGridView
    Friend WithEvents TXT_NameShablon As Label
    Friend WithEvents Button_AddToActive As Button
    Public WithEvents Group_Shablon As GroupBox
    Public WithEvents Button_ShablonSave As Button
    Public WithEvents Button_ShablonUdalit As Button
    Public WithEvents Button_ShablonSozdat As Button
    Friend WithEvents Check_FormulaShablon As CheckBox
    Friend WithEvents Menu_ShablonCopyPast As ContextMenuStrip
    Friend WithEvents Menu_ShablonButtonCopy As ToolStripMenuItem
    Friend WithEvents Menu_ShablonButtonPaste As ToolStripMenuItem
    Friend WithEvents Menu_DrawingCopyPast As ContextMenuStrip
    Friend WithEvents Menu_ButtonCopy As ToolStripMenuItem
    Friend WithEvents Menu_ButtonPaste As ToolStripMenuItem
    Friend WithEvents Button_AddToAllOpen As Button
    Friend WithEvents TXT_Primenit As Label
    Friend WithEvents Combo_UserPropShablon As ComboBox
    Friend WithEvents ImageList_TabControl As ImageList
    Friend WithEvents ControlButtonTableAuto_Drawing As ZButtonTableAuto
    Friend WithEvents ControlButtonTableAuto_Shablon As ZButtonTableAuto
    Friend WithEvents Button_AddToWordExcel As Button
    Friend WithEvents Button_GetPropWordExcel As Button
    Friend WithEvents Button_SaveWordExcel As Button
    Friend WithEvents ColumnDrawingParam As DataGridViewTextBoxColumn
    Friend WithEvents ColumnDrawingTextTabl As DataGridViewTextBoxColumn
    Friend WithEvents ColumnParam As DataGridViewTextBoxColumn
    Friend WithEvents ColumnTextTabl As DataGridViewTextBoxColumn
    Friend WithEvents ColumnFormulaShablon As DataGridViewTextBoxColumn
    Friend WithEvents ColumnID As DataGridViewTextBoxColumn
End Class
