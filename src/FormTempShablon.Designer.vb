<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempShablon
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents Combo_StilPeshati As System.Windows.Forms.ComboBox
    Public WithEvents Combo_FormatLista As System.Windows.Forms.ComboBox
    Public WithEvents Combo_NamePrinter As System.Windows.Forms.ComboBox
    Public WithEvents Button_SozdatStroku As System.Windows.Forms.Button
    Public WithEvents Button_UdalitStroku As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Button_CopyPastExcel As System.Windows.Forms.Button
    Public WithEvents Button_SbrosShabloni As System.Windows.Forms.Button
    Public WithEvents Button_VsePoPerviiStroke As System.Windows.Forms.Button
    Public WithEvents Radio_Inch As System.Windows.Forms.RadioButton
    Public WithEvents Radio_MM As System.Windows.Forms.RadioButton
    Public WithEvents Group_MMInch As System.Windows.Forms.GroupBox
    Public WithEvents Button_ObnovtSpisokPrinterov As System.Windows.Forms.Button
    Public WithEvents Text_DopuskRazmerovRamok As System.Windows.Forms.TextBox
    Public WithEvents TXT_Dopusk As System.Windows.Forms.Label
    Public WithEvents Group_DopZnachenia As System.Windows.Forms.GroupBox
    Public WithEvents Combo_Shabloni As System.Windows.Forms.ComboBox
    Public WithEvents Button_SozdatShablon As System.Windows.Forms.Button
    Public WithEvents Button_UdalitShablon As System.Windows.Forms.Button
    Public WithEvents Group_Shablon As System.Windows.Forms.GroupBox
    'Для редактора форм Windows Forms требуется следующая процедура
    'Она может быть изменена, используя редактор форм Windows Forms 
    'Не изменяйте ее, используя редактор исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempShablon))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Combo_StilPeshati = New System.Windows.Forms.ComboBox()
        Me.Combo_FormatLista = New System.Windows.Forms.ComboBox()
        Me.Combo_NamePrinter = New System.Windows.Forms.ComboBox()
        Me.Text_DopuskRazmerovRamok = New System.Windows.Forms.TextBox()
        Me.TXT_Dopusk = New System.Windows.Forms.Label()
        Me.Button_SozdatShablon = New System.Windows.Forms.Button()
        Me.Button_UdalitShablon = New System.Windows.Forms.Button()
        Me.Button_MoveDown = New System.Windows.Forms.Button()
        Me.Button_MoveUP = New System.Windows.Forms.Button()
        Me.Button_UdalitStroku = New System.Windows.Forms.Button()
        Me.Button_MoveFullDown = New System.Windows.Forms.Button()
        Me.Button_MoveFullUp = New System.Windows.Forms.Button()
        Me.Button_SozdatStroku = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColumnNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnFormat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSirina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnVisota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPrinter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnStyle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnScale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSmechenie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPerevorot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPrirost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ButtonCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonAddRowsVerh = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ButtonAddRowNiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonDeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_ButtonClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_CopyPastExcel = New System.Windows.Forms.Button()
        Me.Button_SbrosShabloni = New System.Windows.Forms.Button()
        Me.Button_VsePoPerviiStroke = New System.Windows.Forms.Button()
        Me.Group_MMInch = New System.Windows.Forms.GroupBox()
        Me.Radio_Inch = New System.Windows.Forms.RadioButton()
        Me.Radio_MM = New System.Windows.Forms.RadioButton()
        Me.Button_ObnovtSpisokPrinterov = New System.Windows.Forms.Button()
        Me.Group_DopZnachenia = New System.Windows.Forms.GroupBox()
        Me.Check_RaznoeNapravlenieFormat = New System.Windows.Forms.CheckBox()
        Me.Group_Shablon = New System.Windows.Forms.GroupBox()
        Me.Combo_Shabloni = New System.Windows.Forms.ComboBox()
        Me.Button_SbrosAutoCAD = New System.Windows.Forms.Button()
        Me.Button_SbrosNanoCAD = New System.Windows.Forms.Button()
        Me.Button_UpdatePrinter = New System.Windows.Forms.Button()
        Me.Check_UpdatePrinter = New System.Windows.Forms.CheckBox()
        Me.Combo_UpdatePrinter = New System.Windows.Forms.ComboBox()
        Me.TXT_Information = New System.Windows.Forms.Label()
        Me.Button_VideoAutoCADYoutube = New System.Windows.Forms.Button()
        Me.Button_VideoNanoCADRutube = New System.Windows.Forms.Button()
        Me.TXT_VideoAutoCAD = New System.Windows.Forms.Label()
        Me.Button_VideoAutoCADRutube = New System.Windows.Forms.Button()
        Me.Button_VideoNanoCADYoutube = New System.Windows.Forms.Button()
        Me.TXT_VideoNanoCAD = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Group_Video = New System.Windows.Forms.GroupBox()
        Me.Group_Table = New System.Windows.Forms.GroupBox()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.Group_MMInch.SuspendLayout()
        Me.Group_DopZnachenia.SuspendLayout()
        Me.Group_Shablon.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Group_Video.SuspendLayout()
        Me.Group_Table.SuspendLayout()
        Me.SuspendLayout()
        '
        'Combo_StilPeshati
        '
        Me.Combo_StilPeshati.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_StilPeshati.Location = New System.Drawing.Point(404, 54)
        Me.Combo_StilPeshati.Name = "Combo_StilPeshati"
        Me.Combo_StilPeshati.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_StilPeshati.Size = New System.Drawing.Size(64, 21)
        Me.Combo_StilPeshati.TabIndex = 17
        Me.Combo_StilPeshati.Visible = False
        '
        'Combo_FormatLista
        '
        Me.Combo_FormatLista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_FormatLista.Location = New System.Drawing.Point(338, 54)
        Me.Combo_FormatLista.Name = "Combo_FormatLista"
        Me.Combo_FormatLista.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_FormatLista.Size = New System.Drawing.Size(60, 21)
        Me.Combo_FormatLista.TabIndex = 16
        Me.Combo_FormatLista.Visible = False
        '
        'Combo_NamePrinter
        '
        Me.Combo_NamePrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_NamePrinter.Location = New System.Drawing.Point(274, 54)
        Me.Combo_NamePrinter.Name = "Combo_NamePrinter"
        Me.Combo_NamePrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo_NamePrinter.Size = New System.Drawing.Size(58, 21)
        Me.Combo_NamePrinter.TabIndex = 15
        Me.Combo_NamePrinter.Visible = False
        '
        'Text_DopuskRazmerovRamok
        '
        Me.Text_DopuskRazmerovRamok.Location = New System.Drawing.Point(6, 20)
        Me.Text_DopuskRazmerovRamok.MaxLength = 0
        Me.Text_DopuskRazmerovRamok.Name = "Text_DopuskRazmerovRamok"
        Me.Text_DopuskRazmerovRamok.Size = New System.Drawing.Size(39, 21)
        Me.Text_DopuskRazmerovRamok.TabIndex = 10
        Me.Text_DopuskRazmerovRamok.Text = "1"
        Me.Text_DopuskRazmerovRamok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Dopusk
        '
        Me.TXT_Dopusk.AutoSize = True
        Me.TXT_Dopusk.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Dopusk.Location = New System.Drawing.Point(51, 23)
        Me.TXT_Dopusk.Name = "TXT_Dopusk"
        Me.TXT_Dopusk.Size = New System.Drawing.Size(197, 13)
        Me.TXT_Dopusk.TabIndex = 11
        Me.TXT_Dopusk.Text = "Допуск размеров (рекомендуется=1)"
        '
        'Button_SozdatShablon
        '
        Me.Button_SozdatShablon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_SozdatShablon.Image = CType(resources.GetObject("Button_SozdatShablon.Image"), System.Drawing.Image)
        Me.Button_SozdatShablon.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_SozdatShablon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SozdatShablon.Location = New System.Drawing.Point(364, 24)
        Me.Button_SozdatShablon.Name = "Button_SozdatShablon"
        Me.Button_SozdatShablon.Size = New System.Drawing.Size(25, 25)
        Me.Button_SozdatShablon.TabIndex = 7
        Me.Button_SozdatShablon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SozdatShablon.UseVisualStyleBackColor = True
        '
        'Button_UdalitShablon
        '
        Me.Button_UdalitShablon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_UdalitShablon.Image = CType(resources.GetObject("Button_UdalitShablon.Image"), System.Drawing.Image)
        Me.Button_UdalitShablon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UdalitShablon.Location = New System.Drawing.Point(395, 24)
        Me.Button_UdalitShablon.Name = "Button_UdalitShablon"
        Me.Button_UdalitShablon.Size = New System.Drawing.Size(25, 25)
        Me.Button_UdalitShablon.TabIndex = 6
        Me.Button_UdalitShablon.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_UdalitShablon.UseVisualStyleBackColor = True
        '
        'Button_MoveDown
        '
        Me.Button_MoveDown.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_MoveDown.Image = CType(resources.GetObject("Button_MoveDown.Image"), System.Drawing.Image)
        Me.Button_MoveDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveDown.Location = New System.Drawing.Point(6, 220)
        Me.Button_MoveDown.Name = "Button_MoveDown"
        Me.Button_MoveDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveDown.TabIndex = 115
        Me.Button_MoveDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveDown.UseVisualStyleBackColor = True
        '
        'Button_MoveUP
        '
        Me.Button_MoveUP.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_MoveUP.Image = CType(resources.GetObject("Button_MoveUP.Image"), System.Drawing.Image)
        Me.Button_MoveUP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveUP.Location = New System.Drawing.Point(6, 188)
        Me.Button_MoveUP.Name = "Button_MoveUP"
        Me.Button_MoveUP.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveUP.TabIndex = 116
        Me.Button_MoveUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveUP.UseVisualStyleBackColor = True
        '
        'Button_UdalitStroku
        '
        Me.Button_UdalitStroku.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_UdalitStroku.Image = CType(resources.GetObject("Button_UdalitStroku.Image"), System.Drawing.Image)
        Me.Button_UdalitStroku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UdalitStroku.Location = New System.Drawing.Point(6, 133)
        Me.Button_UdalitStroku.Name = "Button_UdalitStroku"
        Me.Button_UdalitStroku.Size = New System.Drawing.Size(25, 25)
        Me.Button_UdalitStroku.TabIndex = 3
        Me.Button_UdalitStroku.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_UdalitStroku.UseVisualStyleBackColor = True
        '
        'Button_MoveFullDown
        '
        Me.Button_MoveFullDown.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_MoveFullDown.Image = CType(resources.GetObject("Button_MoveFullDown.Image"), System.Drawing.Image)
        Me.Button_MoveFullDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveFullDown.Location = New System.Drawing.Point(6, 307)
        Me.Button_MoveFullDown.Name = "Button_MoveFullDown"
        Me.Button_MoveFullDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullDown.TabIndex = 118
        Me.Button_MoveFullDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveFullDown.UseVisualStyleBackColor = True
        '
        'Button_MoveFullUp
        '
        Me.Button_MoveFullUp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_MoveFullUp.Image = CType(resources.GetObject("Button_MoveFullUp.Image"), System.Drawing.Image)
        Me.Button_MoveFullUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveFullUp.Location = New System.Drawing.Point(6, 274)
        Me.Button_MoveFullUp.Name = "Button_MoveFullUp"
        Me.Button_MoveFullUp.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullUp.TabIndex = 117
        Me.Button_MoveFullUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveFullUp.UseVisualStyleBackColor = True
        '
        'Button_SozdatStroku
        '
        Me.Button_SozdatStroku.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_SozdatStroku.Image = CType(resources.GetObject("Button_SozdatStroku.Image"), System.Drawing.Image)
        Me.Button_SozdatStroku.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_SozdatStroku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SozdatStroku.Location = New System.Drawing.Point(6, 83)
        Me.Button_SozdatStroku.Name = "Button_SozdatStroku"
        Me.Button_SozdatStroku.Size = New System.Drawing.Size(25, 25)
        Me.Button_SozdatStroku.TabIndex = 4
        Me.Button_SozdatStroku.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_SozdatStroku.UseVisualStyleBackColor = True
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Tablica.ColumnHeadersHeight = 30
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNo, Me.ColumnFormat, Me.ColumnSirina, Me.ColumnVisota, Me.ColumnPrinter, Me.ColumnList, Me.ColumnStyle, Me.ColumnScale, Me.ColumnSmechenie, Me.ColumnPerevorot, Me.ColumnPrirost})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle4
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(37, 12)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersVisible = False
        Me.Tablica.Size = New System.Drawing.Size(1035, 423)
        Me.Tablica.TabIndex = 29
        '
        'ColumnNo
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        Me.ColumnNo.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnNo.HeaderText = "No"
        Me.ColumnNo.Name = "ColumnNo"
        Me.ColumnNo.ReadOnly = True
        Me.ColumnNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnNo.Width = 30
        '
        'ColumnFormat
        '
        Me.ColumnFormat.HeaderText = "Формат"
        Me.ColumnFormat.Name = "ColumnFormat"
        Me.ColumnFormat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnFormat.Width = 70
        '
        'ColumnSirina
        '
        Me.ColumnSirina.HeaderText = "Ширина"
        Me.ColumnSirina.Name = "ColumnSirina"
        Me.ColumnSirina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnSirina.Width = 70
        '
        'ColumnVisota
        '
        Me.ColumnVisota.HeaderText = "Высота"
        Me.ColumnVisota.Name = "ColumnVisota"
        Me.ColumnVisota.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnVisota.Width = 70
        '
        'ColumnPrinter
        '
        Me.ColumnPrinter.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnPrinter.HeaderText = "Принтер"
        Me.ColumnPrinter.Name = "ColumnPrinter"
        Me.ColumnPrinter.ReadOnly = True
        Me.ColumnPrinter.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnList
        '
        Me.ColumnList.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnList.HeaderText = "Лист"
        Me.ColumnList.Name = "ColumnList"
        Me.ColumnList.ReadOnly = True
        Me.ColumnList.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnStyle
        '
        Me.ColumnStyle.HeaderText = "Стиль"
        Me.ColumnStyle.Name = "ColumnStyle"
        Me.ColumnStyle.ReadOnly = True
        Me.ColumnStyle.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnScale
        '
        Me.ColumnScale.HeaderText = "Масштаб"
        Me.ColumnScale.Name = "ColumnScale"
        Me.ColumnScale.ReadOnly = True
        Me.ColumnScale.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnScale.Width = 70
        '
        'ColumnSmechenie
        '
        Me.ColumnSmechenie.HeaderText = "Смещение"
        Me.ColumnSmechenie.Name = "ColumnSmechenie"
        Me.ColumnSmechenie.ReadOnly = True
        Me.ColumnSmechenie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnSmechenie.Width = 70
        '
        'ColumnPerevorot
        '
        Me.ColumnPerevorot.HeaderText = "Переворот"
        Me.ColumnPerevorot.Name = "ColumnPerevorot"
        Me.ColumnPerevorot.ReadOnly = True
        Me.ColumnPerevorot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnPerevorot.Width = 70
        '
        'ColumnPrirost
        '
        Me.ColumnPrirost.HeaderText = "Приращение"
        Me.ColumnPrirost.Name = "ColumnPrirost"
        Me.ColumnPrirost.ReadOnly = True
        Me.ColumnPrirost.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnPrirost.Width = 80
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ButtonCopy, Me.Separator_1, Me.Menu_ButtonPaste, Me.Separator_2, Me.Menu_ButtonAddRowsVerh, Me.Menu_ButtonAddRowNiz, Me.Separator_3, Me.Menu_ButtonDeleteRow, Me.Separator_4, Me.Menu_ButtonClear, Me.Separator_5})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(198, 166)
        '
        'Menu_ButtonCopy
        '
        Me.Menu_ButtonCopy.Image = CType(resources.GetObject("Menu_ButtonCopy.Image"), System.Drawing.Image)
        Me.Menu_ButtonCopy.Name = "Menu_ButtonCopy"
        Me.Menu_ButtonCopy.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonCopy.Text = "Копировать"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(194, 6)
        '
        'Menu_ButtonPaste
        '
        Me.Menu_ButtonPaste.Image = CType(resources.GetObject("Menu_ButtonPaste.Image"), System.Drawing.Image)
        Me.Menu_ButtonPaste.Name = "Menu_ButtonPaste"
        Me.Menu_ButtonPaste.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonPaste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(194, 6)
        '
        'Menu_ButtonAddRowsVerh
        '
        Me.Menu_ButtonAddRowsVerh.Image = CType(resources.GetObject("Menu_ButtonAddRowsVerh.Image"), System.Drawing.Image)
        Me.Menu_ButtonAddRowsVerh.Name = "Menu_ButtonAddRowsVerh"
        Me.Menu_ButtonAddRowsVerh.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonAddRowsVerh.Text = "Вставить строку выше"
        '
        'Menu_ButtonAddRowNiz
        '
        Me.Menu_ButtonAddRowNiz.Image = CType(resources.GetObject("Menu_ButtonAddRowNiz.Image"), System.Drawing.Image)
        Me.Menu_ButtonAddRowNiz.Name = "Menu_ButtonAddRowNiz"
        Me.Menu_ButtonAddRowNiz.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonAddRowNiz.Text = "Вставить строку ниже"
        '
        'Separator_3
        '
        Me.Separator_3.Name = "Separator_3"
        Me.Separator_3.Size = New System.Drawing.Size(194, 6)
        '
        'Menu_ButtonDeleteRow
        '
        Me.Menu_ButtonDeleteRow.Image = CType(resources.GetObject("Menu_ButtonDeleteRow.Image"), System.Drawing.Image)
        Me.Menu_ButtonDeleteRow.Name = "Menu_ButtonDeleteRow"
        Me.Menu_ButtonDeleteRow.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonDeleteRow.Text = "Удалить строку"
        '
        'Separator_4
        '
        Me.Separator_4.Name = "Separator_4"
        Me.Separator_4.Size = New System.Drawing.Size(194, 6)
        '
        'Menu_ButtonClear
        '
        Me.Menu_ButtonClear.Image = CType(resources.GetObject("Menu_ButtonClear.Image"), System.Drawing.Image)
        Me.Menu_ButtonClear.Name = "Menu_ButtonClear"
        Me.Menu_ButtonClear.Size = New System.Drawing.Size(197, 22)
        Me.Menu_ButtonClear.Text = "Очистить ячейки"
        '
        'Separator_5
        '
        Me.Separator_5.Name = "Separator_5"
        Me.Separator_5.Size = New System.Drawing.Size(194, 6)
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.AutoSize = True
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(917, 580)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(163, 29)
        Me.Button_Save.TabIndex = 33
        Me.Button_Save.Text = "Сохранить настройки"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_CopyPastExcel
        '
        Me.Button_CopyPastExcel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_CopyPastExcel.AutoSize = True
        Me.Button_CopyPastExcel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CopyPastExcel.Location = New System.Drawing.Point(722, 580)
        Me.Button_CopyPastExcel.Name = "Button_CopyPastExcel"
        Me.Button_CopyPastExcel.Size = New System.Drawing.Size(143, 29)
        Me.Button_CopyPastExcel.TabIndex = 32
        Me.Button_CopyPastExcel.Text = "Вставить из Excel"
        Me.Button_CopyPastExcel.UseVisualStyleBackColor = True
        '
        'Button_SbrosShabloni
        '
        Me.Button_SbrosShabloni.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SbrosShabloni.AutoSize = True
        Me.Button_SbrosShabloni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SbrosShabloni.Location = New System.Drawing.Point(541, 580)
        Me.Button_SbrosShabloni.Name = "Button_SbrosShabloni"
        Me.Button_SbrosShabloni.Size = New System.Drawing.Size(133, 29)
        Me.Button_SbrosShabloni.TabIndex = 31
        Me.Button_SbrosShabloni.Text = "Сброс на Старт"
        Me.Button_SbrosShabloni.UseVisualStyleBackColor = True
        '
        'Button_VsePoPerviiStroke
        '
        Me.Button_VsePoPerviiStroke.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_VsePoPerviiStroke.AutoSize = True
        Me.Button_VsePoPerviiStroke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VsePoPerviiStroke.Location = New System.Drawing.Point(4, 580)
        Me.Button_VsePoPerviiStroke.Name = "Button_VsePoPerviiStroke"
        Me.Button_VsePoPerviiStroke.Size = New System.Drawing.Size(133, 29)
        Me.Button_VsePoPerviiStroke.TabIndex = 29
        Me.Button_VsePoPerviiStroke.Text = "По первой строке"
        Me.Button_VsePoPerviiStroke.UseVisualStyleBackColor = True
        '
        'Group_MMInch
        '
        Me.Group_MMInch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_MMInch.Controls.Add(Me.Radio_Inch)
        Me.Group_MMInch.Controls.Add(Me.Radio_MM)
        Me.Group_MMInch.Location = New System.Drawing.Point(696, 22)
        Me.Group_MMInch.Name = "Group_MMInch"
        Me.Group_MMInch.Size = New System.Drawing.Size(121, 70)
        Me.Group_MMInch.TabIndex = 35
        Me.Group_MMInch.TabStop = False
        Me.Group_MMInch.Text = "Масштаб печати"
        '
        'Radio_Inch
        '
        Me.Radio_Inch.AutoSize = True
        Me.Radio_Inch.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_Inch.Location = New System.Drawing.Point(6, 43)
        Me.Radio_Inch.Name = "Radio_Inch"
        Me.Radio_Inch.Size = New System.Drawing.Size(62, 17)
        Me.Radio_Inch.TabIndex = 37
        Me.Radio_Inch.Text = "Дюймы"
        Me.Radio_Inch.UseVisualStyleBackColor = True
        '
        'Radio_MM
        '
        Me.Radio_MM.AutoSize = True
        Me.Radio_MM.Checked = True
        Me.Radio_MM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MM.Location = New System.Drawing.Point(6, 20)
        Me.Radio_MM.Name = "Radio_MM"
        Me.Radio_MM.Size = New System.Drawing.Size(41, 17)
        Me.Radio_MM.TabIndex = 36
        Me.Radio_MM.TabStop = True
        Me.Radio_MM.Text = "ММ"
        Me.Radio_MM.UseVisualStyleBackColor = True
        '
        'Button_ObnovtSpisokPrinterov
        '
        Me.Button_ObnovtSpisokPrinterov.AutoSize = True
        Me.Button_ObnovtSpisokPrinterov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ObnovtSpisokPrinterov.Location = New System.Drawing.Point(88, 13)
        Me.Button_ObnovtSpisokPrinterov.Name = "Button_ObnovtSpisokPrinterov"
        Me.Button_ObnovtSpisokPrinterov.Size = New System.Drawing.Size(129, 25)
        Me.Button_ObnovtSpisokPrinterov.TabIndex = 34
        Me.Button_ObnovtSpisokPrinterov.Text = "Обновить принтеры"
        Me.Button_ObnovtSpisokPrinterov.UseVisualStyleBackColor = True
        '
        'Group_DopZnachenia
        '
        Me.Group_DopZnachenia.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_DopZnachenia.Controls.Add(Me.Check_RaznoeNapravlenieFormat)
        Me.Group_DopZnachenia.Controls.Add(Me.TXT_Dopusk)
        Me.Group_DopZnachenia.Controls.Add(Me.Text_DopuskRazmerovRamok)
        Me.Group_DopZnachenia.Location = New System.Drawing.Point(436, 22)
        Me.Group_DopZnachenia.Name = "Group_DopZnachenia"
        Me.Group_DopZnachenia.Size = New System.Drawing.Size(254, 70)
        Me.Group_DopZnachenia.TabIndex = 9
        Me.Group_DopZnachenia.TabStop = False
        Me.Group_DopZnachenia.Text = "Дополнительно"
        '
        'Check_RaznoeNapravlenieFormat
        '
        Me.Check_RaznoeNapravlenieFormat.AutoSize = True
        Me.Check_RaznoeNapravlenieFormat.Location = New System.Drawing.Point(6, 47)
        Me.Check_RaznoeNapravlenieFormat.Name = "Check_RaznoeNapravlenieFormat"
        Me.Check_RaznoeNapravlenieFormat.Size = New System.Drawing.Size(183, 17)
        Me.Check_RaznoeNapravlenieFormat.TabIndex = 12
        Me.Check_RaznoeNapravlenieFormat.Text = "Разное направление форматов"
        Me.Check_RaznoeNapravlenieFormat.UseVisualStyleBackColor = True
        '
        'Group_Shablon
        '
        Me.Group_Shablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Shablon.Controls.Add(Me.Button_UdalitShablon)
        Me.Group_Shablon.Controls.Add(Me.Combo_Shabloni)
        Me.Group_Shablon.Controls.Add(Me.Button_SozdatShablon)
        Me.Group_Shablon.Location = New System.Drawing.Point(4, 22)
        Me.Group_Shablon.Name = "Group_Shablon"
        Me.Group_Shablon.Size = New System.Drawing.Size(426, 70)
        Me.Group_Shablon.TabIndex = 5
        Me.Group_Shablon.TabStop = False
        Me.Group_Shablon.Text = "Шаблон :"
        '
        'Combo_Shabloni
        '
        Me.Combo_Shabloni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Combo_Shabloni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_Shabloni.Items.AddRange(New Object() {"Start"})
        Me.Combo_Shabloni.Location = New System.Drawing.Point(8, 28)
        Me.Combo_Shabloni.Margin = New System.Windows.Forms.Padding(3, 6, 3, 3)
        Me.Combo_Shabloni.Name = "Combo_Shabloni"
        Me.Combo_Shabloni.Size = New System.Drawing.Size(352, 21)
        Me.Combo_Shabloni.TabIndex = 8
        '
        'Button_SbrosAutoCAD
        '
        Me.Button_SbrosAutoCAD.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SbrosAutoCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SbrosAutoCAD.Location = New System.Drawing.Point(185, 580)
        Me.Button_SbrosAutoCAD.Name = "Button_SbrosAutoCAD"
        Me.Button_SbrosAutoCAD.Size = New System.Drawing.Size(130, 29)
        Me.Button_SbrosAutoCAD.TabIndex = 35
        Me.Button_SbrosAutoCAD.Text = "Пример для AutoCAD"
        Me.Button_SbrosAutoCAD.UseVisualStyleBackColor = True
        '
        'Button_SbrosNanoCAD
        '
        Me.Button_SbrosNanoCAD.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_SbrosNanoCAD.Location = New System.Drawing.Point(363, 580)
        Me.Button_SbrosNanoCAD.Name = "Button_SbrosNanoCAD"
        Me.Button_SbrosNanoCAD.Size = New System.Drawing.Size(130, 29)
        Me.Button_SbrosNanoCAD.TabIndex = 34
        Me.Button_SbrosNanoCAD.Text = "Пример для NanoCAD"
        Me.Button_SbrosNanoCAD.UseVisualStyleBackColor = True
        '
        'Button_UpdatePrinter
        '
        Me.Button_UpdatePrinter.Enabled = False
        Me.Button_UpdatePrinter.Image = CType(resources.GetObject("Button_UpdatePrinter.Image"), System.Drawing.Image)
        Me.Button_UpdatePrinter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UpdatePrinter.Location = New System.Drawing.Point(230, 39)
        Me.Button_UpdatePrinter.Name = "Button_UpdatePrinter"
        Me.Button_UpdatePrinter.Size = New System.Drawing.Size(21, 21)
        Me.Button_UpdatePrinter.TabIndex = 35
        Me.Button_UpdatePrinter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_UpdatePrinter.UseVisualStyleBackColor = True
        '
        'Check_UpdatePrinter
        '
        Me.Check_UpdatePrinter.AutoSize = True
        Me.Check_UpdatePrinter.Location = New System.Drawing.Point(6, 41)
        Me.Check_UpdatePrinter.Name = "Check_UpdatePrinter"
        Me.Check_UpdatePrinter.Size = New System.Drawing.Size(62, 17)
        Me.Check_UpdatePrinter.TabIndex = 0
        Me.Check_UpdatePrinter.Text = "Только"
        Me.Check_UpdatePrinter.UseVisualStyleBackColor = True
        '
        'Combo_UpdatePrinter
        '
        Me.Combo_UpdatePrinter.DropDownWidth = 300
        Me.Combo_UpdatePrinter.Enabled = False
        Me.Combo_UpdatePrinter.FormattingEnabled = True
        Me.Combo_UpdatePrinter.Location = New System.Drawing.Point(74, 39)
        Me.Combo_UpdatePrinter.Name = "Combo_UpdatePrinter"
        Me.Combo_UpdatePrinter.Size = New System.Drawing.Size(150, 21)
        Me.Combo_UpdatePrinter.TabIndex = 1
        '
        'TXT_Information
        '
        Me.TXT_Information.AutoSize = True
        Me.TXT_Information.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Information.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Information.Location = New System.Drawing.Point(1, 3)
        Me.TXT_Information.Name = "TXT_Information"
        Me.TXT_Information.Size = New System.Drawing.Size(717, 13)
        Me.TXT_Information.TabIndex = 35
        Me.TXT_Information.Text = "После любых изменений настроек в CAD - принтеров, форматов, стилей - обязательно " & _
    "необходимо нажать кнопку - ""Обновить принтеры"""
        '
        'Button_VideoAutoCADYoutube
        '
        Me.Button_VideoAutoCADYoutube.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VideoAutoCADYoutube.Location = New System.Drawing.Point(395, 16)
        Me.Button_VideoAutoCADYoutube.Name = "Button_VideoAutoCADYoutube"
        Me.Button_VideoAutoCADYoutube.Size = New System.Drawing.Size(70, 21)
        Me.Button_VideoAutoCADYoutube.TabIndex = 5
        Me.Button_VideoAutoCADYoutube.Text = "Youtube"
        Me.Button_VideoAutoCADYoutube.UseVisualStyleBackColor = True
        '
        'Button_VideoNanoCADRutube
        '
        Me.Button_VideoNanoCADRutube.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_VideoNanoCADRutube.Location = New System.Drawing.Point(857, 16)
        Me.Button_VideoNanoCADRutube.Name = "Button_VideoNanoCADRutube"
        Me.Button_VideoNanoCADRutube.Size = New System.Drawing.Size(70, 21)
        Me.Button_VideoNanoCADRutube.TabIndex = 4
        Me.Button_VideoNanoCADRutube.Text = "RUTUBE"
        Me.Button_VideoNanoCADRutube.UseVisualStyleBackColor = True
        '
        'TXT_VideoAutoCAD
        '
        Me.TXT_VideoAutoCAD.AutoSize = True
        Me.TXT_VideoAutoCAD.Location = New System.Drawing.Point(8, 20)
        Me.TXT_VideoAutoCAD.Name = "TXT_VideoAutoCAD"
        Me.TXT_VideoAutoCAD.Size = New System.Drawing.Size(289, 13)
        Me.TXT_VideoAutoCAD.TabIndex = 0
        Me.TXT_VideoAutoCAD.Text = "Как быстро создать шаблон для AutoCAD. Видеоурок -"
        '
        'Button_VideoAutoCADRutube
        '
        Me.Button_VideoAutoCADRutube.Location = New System.Drawing.Point(319, 16)
        Me.Button_VideoAutoCADRutube.Name = "Button_VideoAutoCADRutube"
        Me.Button_VideoAutoCADRutube.Size = New System.Drawing.Size(70, 21)
        Me.Button_VideoAutoCADRutube.TabIndex = 1
        Me.Button_VideoAutoCADRutube.Text = "RUTUBE"
        Me.Button_VideoAutoCADRutube.UseVisualStyleBackColor = True
        '
        'Button_VideoNanoCADYoutube
        '
        Me.Button_VideoNanoCADYoutube.Location = New System.Drawing.Point(936, 16)
        Me.Button_VideoNanoCADYoutube.Name = "Button_VideoNanoCADYoutube"
        Me.Button_VideoNanoCADYoutube.Size = New System.Drawing.Size(70, 21)
        Me.Button_VideoNanoCADYoutube.TabIndex = 2
        Me.Button_VideoNanoCADYoutube.Text = "Youtube"
        Me.Button_VideoNanoCADYoutube.UseVisualStyleBackColor = True
        '
        'TXT_VideoNanoCAD
        '
        Me.TXT_VideoNanoCAD.AutoSize = True
        Me.TXT_VideoNanoCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VideoNanoCAD.Location = New System.Drawing.Point(546, 20)
        Me.TXT_VideoNanoCAD.Name = "TXT_VideoNanoCAD"
        Me.TXT_VideoNanoCAD.Size = New System.Drawing.Size(291, 13)
        Me.TXT_VideoNanoCAD.TabIndex = 3
        Me.TXT_VideoNanoCAD.Text = "Как быстро создать шаблон для NanoCAD. Видеоурок -"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Button_UpdatePrinter)
        Me.GroupBox1.Controls.Add(Me.Button_ObnovtSpisokPrinterov)
        Me.GroupBox1.Controls.Add(Me.Combo_UpdatePrinter)
        Me.GroupBox1.Controls.Add(Me.Check_UpdatePrinter)
        Me.GroupBox1.Location = New System.Drawing.Point(823, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(257, 70)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        '
        'Group_Video
        '
        Me.Group_Video.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Video.Controls.Add(Me.Button_VideoNanoCADYoutube)
        Me.Group_Video.Controls.Add(Me.Button_VideoNanoCADRutube)
        Me.Group_Video.Controls.Add(Me.Button_VideoAutoCADYoutube)
        Me.Group_Video.Controls.Add(Me.TXT_VideoAutoCAD)
        Me.Group_Video.Controls.Add(Me.TXT_VideoNanoCAD)
        Me.Group_Video.Controls.Add(Me.Button_VideoAutoCADRutube)
        Me.Group_Video.Location = New System.Drawing.Point(4, 90)
        Me.Group_Video.Name = "Group_Video"
        Me.Group_Video.Size = New System.Drawing.Size(1076, 45)
        Me.Group_Video.TabIndex = 37
        Me.Group_Video.TabStop = False
        '
        'Group_Table
        '
        Me.Group_Table.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Table.Controls.Add(Me.Button_MoveFullDown)
        Me.Group_Table.Controls.Add(Me.Button_MoveDown)
        Me.Group_Table.Controls.Add(Me.Button_MoveFullUp)
        Me.Group_Table.Controls.Add(Me.Button_MoveUP)
        Me.Group_Table.Controls.Add(Me.Button_UdalitStroku)
        Me.Group_Table.Controls.Add(Me.Button_SozdatStroku)
        Me.Group_Table.Controls.Add(Me.Combo_StilPeshati)
        Me.Group_Table.Controls.Add(Me.Combo_FormatLista)
        Me.Group_Table.Controls.Add(Me.Combo_NamePrinter)
        Me.Group_Table.Controls.Add(Me.Tablica)
        Me.Group_Table.Location = New System.Drawing.Point(4, 133)
        Me.Group_Table.Name = "Group_Table"
        Me.Group_Table.Size = New System.Drawing.Size(1076, 441)
        Me.Group_Table.TabIndex = 38
        Me.Group_Table.TabStop = False
        '
        'FormTempShablon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 612)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_SbrosAutoCAD)
        Me.Controls.Add(Me.Button_CopyPastExcel)
        Me.Controls.Add(Me.Button_SbrosShabloni)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button_SbrosNanoCAD)
        Me.Controls.Add(Me.Button_VsePoPerviiStroke)
        Me.Controls.Add(Me.Group_MMInch)
        Me.Controls.Add(Me.Group_DopZnachenia)
        Me.Controls.Add(Me.Group_Shablon)
        Me.Controls.Add(Me.TXT_Information)
        Me.Controls.Add(Me.Group_Video)
        Me.Controls.Add(Me.Group_Table)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FormTempShablon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Шаблоны"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.Group_MMInch.ResumeLayout(False)
        Me.Group_MMInch.PerformLayout()
        Me.Group_DopZnachenia.ResumeLayout(False)
        Me.Group_DopZnachenia.PerformLayout()
        Me.Group_Shablon.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Group_Video.ResumeLayout(False)
        Me.Group_Video.PerformLayout()
        Me.Group_Table.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Public WithEvents Button_MoveDown As System.Windows.Forms.Button
    Public WithEvents Button_MoveUP As System.Windows.Forms.Button
    Public WithEvents Button_MoveFullUp As System.Windows.Forms.Button
    Public WithEvents Button_MoveFullDown As System.Windows.Forms.Button
    Friend WithEvents TXT_Information As System.Windows.Forms.Label
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Menu_ButtonCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ButtonPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Separator_2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ButtonAddRowsVerh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_ButtonAddRowNiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ButtonDeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_ButtonClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Check_UpdatePrinter As System.Windows.Forms.CheckBox
    Friend WithEvents Combo_UpdatePrinter As System.Windows.Forms.ComboBox
    Public WithEvents Button_UpdatePrinter As System.Windows.Forms.Button
    Friend WithEvents Check_RaznoeNapravlenieFormat As System.Windows.Forms.CheckBox
    Friend WithEvents Button_SbrosNanoCAD As System.Windows.Forms.Button
    Friend WithEvents Button_SbrosAutoCAD As System.Windows.Forms.Button
    Friend WithEvents Button_VideoAutoCADYoutube As System.Windows.Forms.Button
    Friend WithEvents Button_VideoNanoCADRutube As System.Windows.Forms.Button
    Friend WithEvents TXT_VideoAutoCAD As System.Windows.Forms.Label
    Friend WithEvents Button_VideoAutoCADRutube As System.Windows.Forms.Button
    Friend WithEvents Button_VideoNanoCADYoutube As System.Windows.Forms.Button
    Friend WithEvents TXT_VideoNanoCAD As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Group_Video As System.Windows.Forms.GroupBox
    Friend WithEvents Group_Table As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnFormat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSirina As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnVisota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPrinter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnList As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnStyle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnScale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnSmechenie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPerevorot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnPrirost As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
