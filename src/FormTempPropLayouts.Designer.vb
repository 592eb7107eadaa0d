<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempPropLayouts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempPropLayouts))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button_Sort = New System.Windows.Forms.Button()
        Me.Button_DeleteCheck = New System.Windows.Forms.Button()
        Me.Button_OblastPrintAll = New System.Windows.Forms.Button()
        Me.Button_OrientationAll = New System.Windows.Forms.Button()
        Me.Button_PrintStilAll = New System.Windows.Forms.Button()
        Me.Button_PaperNameAll = New System.Windows.Forms.Button()
        Me.Button_PrinterNameAll = New System.Windows.Forms.Button()
        Me.Button_OblastPrintCheck = New System.Windows.Forms.Button()
        Me.Button_OrientationCheck = New System.Windows.Forms.Button()
        Me.Button_PrintStilCheck = New System.Windows.Forms.Button()
        Me.Button_PaperNameCheck = New System.Windows.Forms.Button()
        Me.Button_PrinterNameCheck = New System.Windows.Forms.Button()
        Me.TXT_Izmenit = New System.Windows.Forms.Label()
        Me.Button_LayoutNewNameCheck = New System.Windows.Forms.Button()
        Me.Button_LayoutNewNameAll = New System.Windows.Forms.Button()
        Me.Check_ColLayoutNewName = New System.Windows.Forms.CheckBox()
        Me.Check_ColPrinterName = New System.Windows.Forms.CheckBox()
        Me.Check_ColPaperName = New System.Windows.Forms.CheckBox()
        Me.Check_ColPrintStil = New System.Windows.Forms.CheckBox()
        Me.Check_ColOrientation = New System.Windows.Forms.CheckBox()
        Me.Check_ColOblastPrint = New System.Windows.Forms.CheckBox()
        Me.TXT_ShowCol = New System.Windows.Forms.Label()
        Me.Button_AllByPerviRow = New System.Windows.Forms.Button()
        Me.TXT_Sort = New System.Windows.Forms.Label()
        Me.Button_GetAllDrawing = New System.Windows.Forms.Button()
        Me.Button_GetActiveDrawing = New System.Windows.Forms.Button()
        Me.Check_GetModel = New System.Windows.Forms.CheckBox()
        Me.Check_GetLayouts = New System.Windows.Forms.CheckBox()
        Me.Radio_GetIzLayouts = New System.Windows.Forms.RadioButton()
        Me.Radio_GetIzPlotConfigurations = New System.Windows.Forms.RadioButton()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColLayoutID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLayoutOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLayoutName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColLayoutNewName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColErrorPrinter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrinterName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPaperName = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPrintStil = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColOblastPrint = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColOrientation = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColPerevorot = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColCentrovka = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColEdinica = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColSmechenieX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSmechenieY = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUchetStilPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColSkritObjList = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColDocName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDocFullPath = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDocNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDocHWND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWidth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_ButtonCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_ButtonPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlButtonTableAuto = New jalrorio.ZButtonTableAuto()
        Me.Progress_Table = New jalrorio.ZProgressBar()
        Me.Group_Left = New System.Windows.Forms.GroupBox()
        Me.Group_Prav = New System.Windows.Forms.GroupBox()
        Me.Check_ColDoc = New System.Windows.Forms.CheckBox()
        Me.Button_SkritObjListCheck = New System.Windows.Forms.Button()
        Me.Button_SkritObjListAll = New System.Windows.Forms.Button()
        Me.Check_ColSmechenieY = New System.Windows.Forms.CheckBox()
        Me.Button_UchetStilPrintAll = New System.Windows.Forms.Button()
        Me.Check_ColUchetStilPrint = New System.Windows.Forms.CheckBox()
        Me.Button_SmechenieYAll = New System.Windows.Forms.Button()
        Me.Button_UchetStilPrintCheck = New System.Windows.Forms.Button()
        Me.Button_SmechenieYCheck = New System.Windows.Forms.Button()
        Me.Button_SmechenieXAll = New System.Windows.Forms.Button()
        Me.Check_ColSmechenieX = New System.Windows.Forms.CheckBox()
        Me.Button_EdinicaAll = New System.Windows.Forms.Button()
        Me.Button_SmechenieXCheck = New System.Windows.Forms.Button()
        Me.Button_CentrovkaAll = New System.Windows.Forms.Button()
        Me.Check_ColEdinica = New System.Windows.Forms.CheckBox()
        Me.Button_PerevorotAll = New System.Windows.Forms.Button()
        Me.Button_EdinicaCheck = New System.Windows.Forms.Button()
        Me.Check_ColCentrovka = New System.Windows.Forms.CheckBox()
        Me.Button_CentrovkaCheck = New System.Windows.Forms.Button()
        Me.Button_PerevorotCheck = New System.Windows.Forms.Button()
        Me.Check_ColPerevorot = New System.Windows.Forms.CheckBox()
        Me.Check_ColSkritObjList = New System.Windows.Forms.CheckBox()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.Group_Left.SuspendLayout()
        Me.Group_Prav.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Sort
        '
        Me.Button_Sort.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Sort.AutoSize = True
        Me.Button_Sort.Image = CType(resources.GetObject("Button_Sort.Image"), System.Drawing.Image)
        Me.Button_Sort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_Sort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Sort.Location = New System.Drawing.Point(23, 542)
        Me.Button_Sort.Name = "Button_Sort"
        Me.Button_Sort.Size = New System.Drawing.Size(257, 25)
        Me.Button_Sort.TabIndex = 70
        Me.Button_Sort.Text = "Применить новый порядок по таблице"
        Me.Button_Sort.UseVisualStyleBackColor = True
        '
        'Button_DeleteCheck
        '
        Me.Button_DeleteCheck.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_DeleteCheck.AutoSize = True
        Me.Button_DeleteCheck.Image = CType(resources.GetObject("Button_DeleteCheck.Image"), System.Drawing.Image)
        Me.Button_DeleteCheck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_DeleteCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_DeleteCheck.Location = New System.Drawing.Point(23, 571)
        Me.Button_DeleteCheck.Name = "Button_DeleteCheck"
        Me.Button_DeleteCheck.Size = New System.Drawing.Size(257, 25)
        Me.Button_DeleteCheck.TabIndex = 72
        Me.Button_DeleteCheck.Text = "Удалить отмеченные из чертежа"
        Me.Button_DeleteCheck.UseVisualStyleBackColor = True
        '
        'Button_OblastPrintAll
        '
        Me.Button_OblastPrintAll.AutoSize = True
        Me.Button_OblastPrintAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OblastPrintAll.Location = New System.Drawing.Point(249, 145)
        Me.Button_OblastPrintAll.Name = "Button_OblastPrintAll"
        Me.Button_OblastPrintAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_OblastPrintAll.TabIndex = 80
        Me.Button_OblastPrintAll.Text = "Все"
        Me.Button_OblastPrintAll.UseVisualStyleBackColor = True
        Me.Button_OblastPrintAll.Visible = False
        '
        'Button_OrientationAll
        '
        Me.Button_OrientationAll.AutoSize = True
        Me.Button_OrientationAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OrientationAll.Location = New System.Drawing.Point(249, 168)
        Me.Button_OrientationAll.Name = "Button_OrientationAll"
        Me.Button_OrientationAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_OrientationAll.TabIndex = 80
        Me.Button_OrientationAll.Text = "Все"
        Me.Button_OrientationAll.UseVisualStyleBackColor = True
        Me.Button_OrientationAll.Visible = False
        '
        'Button_PrintStilAll
        '
        Me.Button_PrintStilAll.AutoSize = True
        Me.Button_PrintStilAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PrintStilAll.Location = New System.Drawing.Point(249, 122)
        Me.Button_PrintStilAll.Name = "Button_PrintStilAll"
        Me.Button_PrintStilAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_PrintStilAll.TabIndex = 80
        Me.Button_PrintStilAll.Text = "Все"
        Me.Button_PrintStilAll.UseVisualStyleBackColor = True
        Me.Button_PrintStilAll.Visible = False
        '
        'Button_PaperNameAll
        '
        Me.Button_PaperNameAll.AutoSize = True
        Me.Button_PaperNameAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PaperNameAll.Location = New System.Drawing.Point(249, 99)
        Me.Button_PaperNameAll.Name = "Button_PaperNameAll"
        Me.Button_PaperNameAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_PaperNameAll.TabIndex = 80
        Me.Button_PaperNameAll.Text = "Все"
        Me.Button_PaperNameAll.UseVisualStyleBackColor = True
        Me.Button_PaperNameAll.Visible = False
        '
        'Button_PrinterNameAll
        '
        Me.Button_PrinterNameAll.AutoSize = True
        Me.Button_PrinterNameAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PrinterNameAll.Location = New System.Drawing.Point(249, 77)
        Me.Button_PrinterNameAll.Name = "Button_PrinterNameAll"
        Me.Button_PrinterNameAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_PrinterNameAll.TabIndex = 80
        Me.Button_PrinterNameAll.Text = "Все"
        Me.Button_PrinterNameAll.UseVisualStyleBackColor = True
        Me.Button_PrinterNameAll.Visible = False
        '
        'Button_OblastPrintCheck
        '
        Me.Button_OblastPrintCheck.AutoSize = True
        Me.Button_OblastPrintCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OblastPrintCheck.Location = New System.Drawing.Point(158, 145)
        Me.Button_OblastPrintCheck.Name = "Button_OblastPrintCheck"
        Me.Button_OblastPrintCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_OblastPrintCheck.TabIndex = 79
        Me.Button_OblastPrintCheck.Text = "Отмеченные"
        Me.Button_OblastPrintCheck.UseVisualStyleBackColor = True
        Me.Button_OblastPrintCheck.Visible = False
        '
        'Button_OrientationCheck
        '
        Me.Button_OrientationCheck.AutoSize = True
        Me.Button_OrientationCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OrientationCheck.Location = New System.Drawing.Point(158, 168)
        Me.Button_OrientationCheck.Name = "Button_OrientationCheck"
        Me.Button_OrientationCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_OrientationCheck.TabIndex = 79
        Me.Button_OrientationCheck.Text = "Отмеченные"
        Me.Button_OrientationCheck.UseVisualStyleBackColor = True
        Me.Button_OrientationCheck.Visible = False
        '
        'Button_PrintStilCheck
        '
        Me.Button_PrintStilCheck.AutoSize = True
        Me.Button_PrintStilCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PrintStilCheck.Location = New System.Drawing.Point(158, 122)
        Me.Button_PrintStilCheck.Name = "Button_PrintStilCheck"
        Me.Button_PrintStilCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_PrintStilCheck.TabIndex = 79
        Me.Button_PrintStilCheck.Text = "Отмеченные"
        Me.Button_PrintStilCheck.UseVisualStyleBackColor = True
        Me.Button_PrintStilCheck.Visible = False
        '
        'Button_PaperNameCheck
        '
        Me.Button_PaperNameCheck.AutoSize = True
        Me.Button_PaperNameCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PaperNameCheck.Location = New System.Drawing.Point(158, 99)
        Me.Button_PaperNameCheck.Name = "Button_PaperNameCheck"
        Me.Button_PaperNameCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_PaperNameCheck.TabIndex = 79
        Me.Button_PaperNameCheck.Text = "Отмеченные"
        Me.Button_PaperNameCheck.UseVisualStyleBackColor = True
        Me.Button_PaperNameCheck.Visible = False
        '
        'Button_PrinterNameCheck
        '
        Me.Button_PrinterNameCheck.AutoSize = True
        Me.Button_PrinterNameCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PrinterNameCheck.Location = New System.Drawing.Point(158, 77)
        Me.Button_PrinterNameCheck.Name = "Button_PrinterNameCheck"
        Me.Button_PrinterNameCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_PrinterNameCheck.TabIndex = 79
        Me.Button_PrinterNameCheck.Text = "Отмеченные"
        Me.Button_PrinterNameCheck.UseVisualStyleBackColor = True
        Me.Button_PrinterNameCheck.Visible = False
        '
        'TXT_Izmenit
        '
        Me.TXT_Izmenit.AutoSize = True
        Me.TXT_Izmenit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Izmenit.Location = New System.Drawing.Point(191, 38)
        Me.TXT_Izmenit.Margin = New System.Windows.Forms.Padding(2)
        Me.TXT_Izmenit.Name = "TXT_Izmenit"
        Me.TXT_Izmenit.Size = New System.Drawing.Size(60, 13)
        Me.TXT_Izmenit.TabIndex = 78
        Me.TXT_Izmenit.Text = "ИЗМЕНИТЬ"
        Me.TXT_Izmenit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_LayoutNewNameCheck
        '
        Me.Button_LayoutNewNameCheck.AutoSize = True
        Me.Button_LayoutNewNameCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_LayoutNewNameCheck.Location = New System.Drawing.Point(158, 54)
        Me.Button_LayoutNewNameCheck.Name = "Button_LayoutNewNameCheck"
        Me.Button_LayoutNewNameCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_LayoutNewNameCheck.TabIndex = 78
        Me.Button_LayoutNewNameCheck.Text = "Отмеченные"
        Me.Button_LayoutNewNameCheck.UseVisualStyleBackColor = True
        '
        'Button_LayoutNewNameAll
        '
        Me.Button_LayoutNewNameAll.AutoSize = True
        Me.Button_LayoutNewNameAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_LayoutNewNameAll.Location = New System.Drawing.Point(249, 54)
        Me.Button_LayoutNewNameAll.Name = "Button_LayoutNewNameAll"
        Me.Button_LayoutNewNameAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_LayoutNewNameAll.TabIndex = 79
        Me.Button_LayoutNewNameAll.Text = "Все"
        Me.Button_LayoutNewNameAll.UseVisualStyleBackColor = True
        '
        'Check_ColLayoutNewName
        '
        Me.Check_ColLayoutNewName.AutoSize = True
        Me.Check_ColLayoutNewName.Checked = True
        Me.Check_ColLayoutNewName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ColLayoutNewName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColLayoutNewName.Location = New System.Drawing.Point(8, 57)
        Me.Check_ColLayoutNewName.Name = "Check_ColLayoutNewName"
        Me.Check_ColLayoutNewName.Size = New System.Drawing.Size(124, 17)
        Me.Check_ColLayoutNewName.TabIndex = 0
        Me.Check_ColLayoutNewName.Text = "Новое имя вкладки"
        Me.Check_ColLayoutNewName.UseVisualStyleBackColor = True
        '
        'Check_ColPrinterName
        '
        Me.Check_ColPrinterName.AutoSize = True
        Me.Check_ColPrinterName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColPrinterName.Location = New System.Drawing.Point(8, 80)
        Me.Check_ColPrinterName.Name = "Check_ColPrinterName"
        Me.Check_ColPrinterName.Size = New System.Drawing.Size(69, 17)
        Me.Check_ColPrinterName.TabIndex = 1
        Me.Check_ColPrinterName.Text = "Принтер"
        Me.Check_ColPrinterName.UseVisualStyleBackColor = True
        '
        'Check_ColPaperName
        '
        Me.Check_ColPaperName.AutoSize = True
        Me.Check_ColPaperName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColPaperName.Location = New System.Drawing.Point(8, 103)
        Me.Check_ColPaperName.Name = "Check_ColPaperName"
        Me.Check_ColPaperName.Size = New System.Drawing.Size(61, 17)
        Me.Check_ColPaperName.TabIndex = 2
        Me.Check_ColPaperName.Text = "Бумага"
        Me.Check_ColPaperName.UseVisualStyleBackColor = True
        '
        'Check_ColPrintStil
        '
        Me.Check_ColPrintStil.AutoSize = True
        Me.Check_ColPrintStil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColPrintStil.Location = New System.Drawing.Point(8, 125)
        Me.Check_ColPrintStil.Name = "Check_ColPrintStil"
        Me.Check_ColPrintStil.Size = New System.Drawing.Size(96, 17)
        Me.Check_ColPrintStil.TabIndex = 4
        Me.Check_ColPrintStil.Text = "Стиль печати"
        Me.Check_ColPrintStil.UseVisualStyleBackColor = True
        '
        'Check_ColOrientation
        '
        Me.Check_ColOrientation.AutoSize = True
        Me.Check_ColOrientation.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColOrientation.Location = New System.Drawing.Point(8, 171)
        Me.Check_ColOrientation.Name = "Check_ColOrientation"
        Me.Check_ColOrientation.Size = New System.Drawing.Size(88, 17)
        Me.Check_ColOrientation.TabIndex = 8
        Me.Check_ColOrientation.Text = "Ориентация"
        Me.Check_ColOrientation.UseVisualStyleBackColor = True
        '
        'Check_ColOblastPrint
        '
        Me.Check_ColOblastPrint.AutoSize = True
        Me.Check_ColOblastPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColOblastPrint.Location = New System.Drawing.Point(8, 148)
        Me.Check_ColOblastPrint.Name = "Check_ColOblastPrint"
        Me.Check_ColOblastPrint.Size = New System.Drawing.Size(108, 17)
        Me.Check_ColOblastPrint.TabIndex = 10
        Me.Check_ColOblastPrint.Text = "Область печати"
        Me.Check_ColOblastPrint.UseVisualStyleBackColor = True
        '
        'TXT_ShowCol
        '
        Me.TXT_ShowCol.AutoSize = True
        Me.TXT_ShowCol.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ShowCol.Location = New System.Drawing.Point(29, 38)
        Me.TXT_ShowCol.Margin = New System.Windows.Forms.Padding(2)
        Me.TXT_ShowCol.Name = "TXT_ShowCol"
        Me.TXT_ShowCol.Size = New System.Drawing.Size(101, 13)
        Me.TXT_ShowCol.TabIndex = 18
        Me.TXT_ShowCol.Text = "Показать столбцы"
        '
        'Button_AllByPerviRow
        '
        Me.Button_AllByPerviRow.AutoSize = True
        Me.Button_AllByPerviRow.Image = CType(resources.GetObject("Button_AllByPerviRow.Image"), System.Drawing.Image)
        Me.Button_AllByPerviRow.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_AllByPerviRow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_AllByPerviRow.Location = New System.Drawing.Point(8, 11)
        Me.Button_AllByPerviRow.Name = "Button_AllByPerviRow"
        Me.Button_AllByPerviRow.Size = New System.Drawing.Size(293, 25)
        Me.Button_AllByPerviRow.TabIndex = 79
        Me.Button_AllByPerviRow.Text = "Все строки по первой, в активном столбце"
        Me.Button_AllByPerviRow.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_AllByPerviRow.UseVisualStyleBackColor = True
        '
        'TXT_Sort
        '
        Me.TXT_Sort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TXT_Sort.AutoSize = True
        Me.TXT_Sort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Sort.Location = New System.Drawing.Point(9, 571)
        Me.TXT_Sort.Name = "TXT_Sort"
        Me.TXT_Sort.Size = New System.Drawing.Size(509, 26)
        Me.TXT_Sort.TabIndex = 80
        Me.TXT_Sort.Text = "Сортируется по щелчку по шапке (как в Excel). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Значения в ячейках - копир" &
    "ование/вставка, правая кнопка мыши. Редактировать - двойной клик"
        '
        'Button_GetAllDrawing
        '
        Me.Button_GetAllDrawing.AutoSize = True
        Me.Button_GetAllDrawing.Image = CType(resources.GetObject("Button_GetAllDrawing.Image"), System.Drawing.Image)
        Me.Button_GetAllDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_GetAllDrawing.Location = New System.Drawing.Point(251, 32)
        Me.Button_GetAllDrawing.Name = "Button_GetAllDrawing"
        Me.Button_GetAllDrawing.Size = New System.Drawing.Size(186, 25)
        Me.Button_GetAllDrawing.TabIndex = 77
        Me.Button_GetAllDrawing.Text = "Получить из всех открытых"
        Me.Button_GetAllDrawing.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_GetAllDrawing.UseVisualStyleBackColor = True
        '
        'Button_GetActiveDrawing
        '
        Me.Button_GetActiveDrawing.AutoSize = True
        Me.Button_GetActiveDrawing.Image = CType(resources.GetObject("Button_GetActiveDrawing.Image"), System.Drawing.Image)
        Me.Button_GetActiveDrawing.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_GetActiveDrawing.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_GetActiveDrawing.Location = New System.Drawing.Point(40, 32)
        Me.Button_GetActiveDrawing.Name = "Button_GetActiveDrawing"
        Me.Button_GetActiveDrawing.Size = New System.Drawing.Size(210, 25)
        Me.Button_GetActiveDrawing.TabIndex = 70
        Me.Button_GetActiveDrawing.Text = "Получить из активного чертежа"
        Me.Button_GetActiveDrawing.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_GetActiveDrawing.UseVisualStyleBackColor = True
        '
        'Check_GetModel
        '
        Me.Check_GetModel.AutoSize = True
        Me.Check_GetModel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_GetModel.Location = New System.Drawing.Point(465, 37)
        Me.Check_GetModel.Name = "Check_GetModel"
        Me.Check_GetModel.Size = New System.Drawing.Size(65, 17)
        Me.Check_GetModel.TabIndex = 78
        Me.Check_GetModel.Text = "Модель"
        Me.Check_GetModel.UseVisualStyleBackColor = True
        '
        'Check_GetLayouts
        '
        Me.Check_GetLayouts.AutoSize = True
        Me.Check_GetLayouts.Checked = True
        Me.Check_GetLayouts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_GetLayouts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_GetLayouts.Location = New System.Drawing.Point(543, 37)
        Me.Check_GetLayouts.Name = "Check_GetLayouts"
        Me.Check_GetLayouts.Size = New System.Drawing.Size(58, 17)
        Me.Check_GetLayouts.TabIndex = 79
        Me.Check_GetLayouts.Text = "Листы"
        Me.Check_GetLayouts.UseVisualStyleBackColor = True
        '
        'Radio_GetIzLayouts
        '
        Me.Radio_GetIzLayouts.AutoSize = True
        Me.Radio_GetIzLayouts.Checked = True
        Me.Radio_GetIzLayouts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_GetIzLayouts.Location = New System.Drawing.Point(40, 11)
        Me.Radio_GetIzLayouts.Name = "Radio_GetIzLayouts"
        Me.Radio_GetIzLayouts.Size = New System.Drawing.Size(109, 17)
        Me.Radio_GetIzLayouts.TabIndex = 80
        Me.Radio_GetIzLayouts.TabStop = True
        Me.Radio_GetIzLayouts.Text = "Вкладки Layouts"
        Me.Radio_GetIzLayouts.UseVisualStyleBackColor = True
        '
        'Radio_GetIzPlotConfigurations
        '
        Me.Radio_GetIzPlotConfigurations.AutoSize = True
        Me.Radio_GetIzPlotConfigurations.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_GetIzPlotConfigurations.Location = New System.Drawing.Point(251, 11)
        Me.Radio_GetIzPlotConfigurations.Name = "Radio_GetIzPlotConfigurations"
        Me.Radio_GetIzPlotConfigurations.Size = New System.Drawing.Size(238, 17)
        Me.Radio_GetIzPlotConfigurations.TabIndex = 81
        Me.Radio_GetIzPlotConfigurations.Text = "Коллекции параметров настройки печати"
        Me.Radio_GetIzPlotConfigurations.UseVisualStyleBackColor = True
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
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheck, Me.ColLayoutID, Me.ColLayoutOrder, Me.ColLayoutName, Me.ColLayoutNewName, Me.ColErrorPrinter, Me.ColPrinterName, Me.ColPaperName, Me.ColPrintStil, Me.ColOblastPrint, Me.ColOrientation, Me.ColPerevorot, Me.ColCentrovka, Me.ColEdinica, Me.ColSmechenieX, Me.ColSmechenieY, Me.ColUchetStilPrint, Me.ColSkritObjList, Me.ColDocName, Me.ColDocFullPath, Me.ColDocNomer, Me.ColDocHWND, Me.ColWidth, Me.ColHeight})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(40, 61)
        Me.Tablica.Margin = New System.Windows.Forms.Padding(2)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(723, 489)
        Me.Tablica.TabIndex = 64
        '
        'ColCheck
        '
        Me.ColCheck.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColCheck.HeaderText = "Изменить"
        Me.ColCheck.Name = "ColCheck"
        Me.ColCheck.Width = 64
        '
        'ColLayoutID
        '
        Me.ColLayoutID.HeaderText = "LayoutID"
        Me.ColLayoutID.Name = "ColLayoutID"
        Me.ColLayoutID.Visible = False
        '
        'ColLayoutOrder
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColLayoutOrder.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColLayoutOrder.HeaderText = "Порядок вкладок"
        Me.ColLayoutOrder.Name = "ColLayoutOrder"
        Me.ColLayoutOrder.ReadOnly = True
        '
        'ColLayoutName
        '
        Me.ColLayoutName.FillWeight = 200.0!
        Me.ColLayoutName.HeaderText = "Имя вкладки"
        Me.ColLayoutName.Name = "ColLayoutName"
        Me.ColLayoutName.ReadOnly = True
        Me.ColLayoutName.Width = 200
        '
        'ColLayoutNewName
        '
        Me.ColLayoutNewName.FillWeight = 200.0!
        Me.ColLayoutNewName.HeaderText = "Новое имя вкладки"
        Me.ColLayoutNewName.Name = "ColLayoutNewName"
        Me.ColLayoutNewName.Width = 200
        '
        'ColErrorPrinter
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Red
        Me.ColErrorPrinter.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColErrorPrinter.HeaderText = "Ошибка"
        Me.ColErrorPrinter.Name = "ColErrorPrinter"
        Me.ColErrorPrinter.Visible = False
        '
        'ColPrinterName
        '
        Me.ColPrinterName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColPrinterName.FillWeight = 200.0!
        Me.ColPrinterName.HeaderText = "Принтер"
        Me.ColPrinterName.Name = "ColPrinterName"
        Me.ColPrinterName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPrinterName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPrinterName.Visible = False
        Me.ColPrinterName.Width = 200
        '
        'ColPaperName
        '
        Me.ColPaperName.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColPaperName.FillWeight = 200.0!
        Me.ColPaperName.HeaderText = "Бумага"
        Me.ColPaperName.Name = "ColPaperName"
        Me.ColPaperName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPaperName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPaperName.Visible = False
        Me.ColPaperName.Width = 200
        '
        'ColPrintStil
        '
        Me.ColPrintStil.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColPrintStil.FillWeight = 200.0!
        Me.ColPrintStil.HeaderText = "Стиль печати"
        Me.ColPrintStil.Name = "ColPrintStil"
        Me.ColPrintStil.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPrintStil.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPrintStil.Visible = False
        Me.ColPrintStil.Width = 200
        '
        'ColOblastPrint
        '
        Me.ColOblastPrint.HeaderText = "Область печати"
        Me.ColOblastPrint.Items.AddRange(New Object() {"Display", "Extents", "Limits", "View", "Window", "Layout"})
        Me.ColOblastPrint.Name = "ColOblastPrint"
        Me.ColOblastPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColOblastPrint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColOblastPrint.Visible = False
        '
        'ColOrientation
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColOrientation.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColOrientation.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColOrientation.HeaderText = "Ориентация"
        Me.ColOrientation.Items.AddRange(New Object() {"Album", "Portrait"})
        Me.ColOrientation.Name = "ColOrientation"
        Me.ColOrientation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColOrientation.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColOrientation.Visible = False
        '
        'ColPerevorot
        '
        Me.ColPerevorot.HeaderText = "Переворот"
        Me.ColPerevorot.Name = "ColPerevorot"
        Me.ColPerevorot.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPerevorot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPerevorot.Visible = False
        '
        'ColCentrovka
        '
        Me.ColCentrovka.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColCentrovka.HeaderText = "Центрировать"
        Me.ColCentrovka.Name = "ColCentrovka"
        Me.ColCentrovka.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColCentrovka.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColCentrovka.Visible = False
        '
        'ColEdinica
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColEdinica.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColEdinica.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.ColEdinica.HeaderText = "Единицы мм/дюйм"
        Me.ColEdinica.Items.AddRange(New Object() {"inch", "mm"})
        Me.ColEdinica.Name = "ColEdinica"
        Me.ColEdinica.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColEdinica.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColEdinica.Visible = False
        '
        'ColSmechenieX
        '
        Me.ColSmechenieX.HeaderText = "Смещение по X"
        Me.ColSmechenieX.Name = "ColSmechenieX"
        Me.ColSmechenieX.Visible = False
        '
        'ColSmechenieY
        '
        Me.ColSmechenieY.HeaderText = "Смещение по Y"
        Me.ColSmechenieY.Name = "ColSmechenieY"
        Me.ColSmechenieY.Visible = False
        '
        'ColUchetStilPrint
        '
        Me.ColUchetStilPrint.HeaderText = "Учитывать стили печати"
        Me.ColUchetStilPrint.Name = "ColUchetStilPrint"
        Me.ColUchetStilPrint.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUchetStilPrint.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColUchetStilPrint.Visible = False
        '
        'ColSkritObjList
        '
        Me.ColSkritObjList.HeaderText = "Скрывать объекты листа"
        Me.ColSkritObjList.Name = "ColSkritObjList"
        Me.ColSkritObjList.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSkritObjList.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColSkritObjList.Visible = False
        '
        'ColDocName
        '
        Me.ColDocName.HeaderText = "Документ"
        Me.ColDocName.Name = "ColDocName"
        Me.ColDocName.Visible = False
        '
        'ColDocFullPath
        '
        Me.ColDocFullPath.HeaderText = "Документ Путь"
        Me.ColDocFullPath.Name = "ColDocFullPath"
        Me.ColDocFullPath.Visible = False
        '
        'ColDocNomer
        '
        Me.ColDocNomer.HeaderText = "Документ Номер"
        Me.ColDocNomer.Name = "ColDocNomer"
        Me.ColDocNomer.Visible = False
        '
        'ColDocHWND
        '
        Me.ColDocHWND.HeaderText = "DocHWND"
        Me.ColDocHWND.Name = "ColDocHWND"
        Me.ColDocHWND.Visible = False
        '
        'ColWidth
        '
        Me.ColWidth.HeaderText = "Width"
        Me.ColWidth.Name = "ColWidth"
        Me.ColWidth.Visible = False
        '
        'ColHeight
        '
        Me.ColHeight.HeaderText = "Height"
        Me.ColHeight.Name = "ColHeight"
        Me.ColHeight.Visible = False
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_ButtonCopy, Me.Menu_ButtonPaste})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(140, 48)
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
        'ControlButtonTableAuto
        '
        Me.ControlButtonTableAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ControlButtonTableAuto.AutoSize = True
        Me.ControlButtonTableAuto.Location = New System.Drawing.Point(4, 61)
        Me.ControlButtonTableAuto.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.ControlButtonTableAuto.MeAdd = False
        Me.ControlButtonTableAuto.MeButtonSpacing = 10
        Me.ControlButtonTableAuto.MeDelete = True
        Me.ControlButtonTableAuto.MeMoveDown = True
        Me.ControlButtonTableAuto.MeMoveFullDown = True
        Me.ControlButtonTableAuto.MeMoveFullUp = True
        Me.ControlButtonTableAuto.MeMoveUP = True
        Me.ControlButtonTableAuto.MeTextZaprosDeleteRow = Nothing
        Me.ControlButtonTableAuto.MeZaprosDeleteRow = False
        Me.ControlButtonTableAuto.Name = "ControlButtonTableAuto"
        Me.ControlButtonTableAuto.Size = New System.Drawing.Size(37, 505)
        Me.ControlButtonTableAuto.TabIndex = 65
        Me.ControlButtonTableAuto.Table = Nothing
        '
        'Progress_Table
        '
        Me.Progress_Table.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress_Table.Location = New System.Drawing.Point(40, 552)
        Me.Progress_Table.Margin = New System.Windows.Forms.Padding(0)
        Me.Progress_Table.Maximum = 100
        Me.Progress_Table.Name = "Progress_Table"
        Me.Progress_Table.Size = New System.Drawing.Size(723, 16)
        Me.Progress_Table.TabIndex = 66
        '
        'Group_Left
        '
        Me.Group_Left.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Left.Controls.Add(Me.TXT_Sort)
        Me.Group_Left.Controls.Add(Me.Progress_Table)
        Me.Group_Left.Controls.Add(Me.Tablica)
        Me.Group_Left.Controls.Add(Me.Check_GetLayouts)
        Me.Group_Left.Controls.Add(Me.ControlButtonTableAuto)
        Me.Group_Left.Controls.Add(Me.Check_GetModel)
        Me.Group_Left.Controls.Add(Me.Button_GetAllDrawing)
        Me.Group_Left.Controls.Add(Me.Radio_GetIzLayouts)
        Me.Group_Left.Controls.Add(Me.Button_GetActiveDrawing)
        Me.Group_Left.Controls.Add(Me.Radio_GetIzPlotConfigurations)
        Me.Group_Left.Location = New System.Drawing.Point(2, 2)
        Me.Group_Left.Name = "Group_Left"
        Me.Group_Left.Size = New System.Drawing.Size(769, 607)
        Me.Group_Left.TabIndex = 1
        Me.Group_Left.TabStop = False
        '
        'Group_Prav
        '
        Me.Group_Prav.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Prav.Controls.Add(Me.Check_ColDoc)
        Me.Group_Prav.Controls.Add(Me.Button_SkritObjListCheck)
        Me.Group_Prav.Controls.Add(Me.Button_SkritObjListAll)
        Me.Group_Prav.Controls.Add(Me.Check_ColSmechenieY)
        Me.Group_Prav.Controls.Add(Me.Button_UchetStilPrintAll)
        Me.Group_Prav.Controls.Add(Me.Check_ColUchetStilPrint)
        Me.Group_Prav.Controls.Add(Me.Button_SmechenieYAll)
        Me.Group_Prav.Controls.Add(Me.Button_Sort)
        Me.Group_Prav.Controls.Add(Me.Button_UchetStilPrintCheck)
        Me.Group_Prav.Controls.Add(Me.Button_SmechenieYCheck)
        Me.Group_Prav.Controls.Add(Me.Button_AllByPerviRow)
        Me.Group_Prav.Controls.Add(Me.Button_DeleteCheck)
        Me.Group_Prav.Controls.Add(Me.TXT_ShowCol)
        Me.Group_Prav.Controls.Add(Me.TXT_Izmenit)
        Me.Group_Prav.Controls.Add(Me.Button_OblastPrintAll)
        Me.Group_Prav.Controls.Add(Me.Check_ColLayoutNewName)
        Me.Group_Prav.Controls.Add(Me.Button_SmechenieXAll)
        Me.Group_Prav.Controls.Add(Me.Button_LayoutNewNameCheck)
        Me.Group_Prav.Controls.Add(Me.Check_ColSmechenieX)
        Me.Group_Prav.Controls.Add(Me.Button_EdinicaAll)
        Me.Group_Prav.Controls.Add(Me.Button_LayoutNewNameAll)
        Me.Group_Prav.Controls.Add(Me.Button_SmechenieXCheck)
        Me.Group_Prav.Controls.Add(Me.Button_CentrovkaAll)
        Me.Group_Prav.Controls.Add(Me.Button_PrinterNameCheck)
        Me.Group_Prav.Controls.Add(Me.Check_ColEdinica)
        Me.Group_Prav.Controls.Add(Me.Button_PerevorotAll)
        Me.Group_Prav.Controls.Add(Me.Button_EdinicaCheck)
        Me.Group_Prav.Controls.Add(Me.Button_PrinterNameAll)
        Me.Group_Prav.Controls.Add(Me.Button_OrientationAll)
        Me.Group_Prav.Controls.Add(Me.Button_PaperNameCheck)
        Me.Group_Prav.Controls.Add(Me.Check_ColCentrovka)
        Me.Group_Prav.Controls.Add(Me.Button_CentrovkaCheck)
        Me.Group_Prav.Controls.Add(Me.Button_PaperNameAll)
        Me.Group_Prav.Controls.Add(Me.Button_PrintStilCheck)
        Me.Group_Prav.Controls.Add(Me.Button_OblastPrintCheck)
        Me.Group_Prav.Controls.Add(Me.Button_PerevorotCheck)
        Me.Group_Prav.Controls.Add(Me.Check_ColPerevorot)
        Me.Group_Prav.Controls.Add(Me.Button_PrintStilAll)
        Me.Group_Prav.Controls.Add(Me.Check_ColOrientation)
        Me.Group_Prav.Controls.Add(Me.Check_ColPrintStil)
        Me.Group_Prav.Controls.Add(Me.Check_ColPaperName)
        Me.Group_Prav.Controls.Add(Me.Check_ColPrinterName)
        Me.Group_Prav.Controls.Add(Me.Button_OrientationCheck)
        Me.Group_Prav.Controls.Add(Me.Check_ColOblastPrint)
        Me.Group_Prav.Controls.Add(Me.Check_ColSkritObjList)
        Me.Group_Prav.Location = New System.Drawing.Point(777, 2)
        Me.Group_Prav.Name = "Group_Prav"
        Me.Group_Prav.Size = New System.Drawing.Size(304, 607)
        Me.Group_Prav.TabIndex = 2
        Me.Group_Prav.TabStop = False
        '
        'Check_ColDoc
        '
        Me.Check_ColDoc.AutoSize = True
        Me.Check_ColDoc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColDoc.Location = New System.Drawing.Point(8, 351)
        Me.Check_ColDoc.Name = "Check_ColDoc"
        Me.Check_ColDoc.Size = New System.Drawing.Size(98, 17)
        Me.Check_ColDoc.TabIndex = 77
        Me.Check_ColDoc.Text = "Документ Имя"
        Me.Check_ColDoc.UseVisualStyleBackColor = True
        '
        'Button_SkritObjListCheck
        '
        Me.Button_SkritObjListCheck.AutoSize = True
        Me.Button_SkritObjListCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SkritObjListCheck.Location = New System.Drawing.Point(158, 327)
        Me.Button_SkritObjListCheck.Name = "Button_SkritObjListCheck"
        Me.Button_SkritObjListCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_SkritObjListCheck.TabIndex = 79
        Me.Button_SkritObjListCheck.Text = "Отмеченные"
        Me.Button_SkritObjListCheck.UseVisualStyleBackColor = True
        Me.Button_SkritObjListCheck.Visible = False
        '
        'Button_SkritObjListAll
        '
        Me.Button_SkritObjListAll.AutoSize = True
        Me.Button_SkritObjListAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SkritObjListAll.Location = New System.Drawing.Point(249, 327)
        Me.Button_SkritObjListAll.Name = "Button_SkritObjListAll"
        Me.Button_SkritObjListAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_SkritObjListAll.TabIndex = 80
        Me.Button_SkritObjListAll.Text = "Все"
        Me.Button_SkritObjListAll.UseVisualStyleBackColor = True
        Me.Button_SkritObjListAll.Visible = False
        '
        'Check_ColSmechenieY
        '
        Me.Check_ColSmechenieY.AutoSize = True
        Me.Check_ColSmechenieY.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColSmechenieY.Location = New System.Drawing.Point(8, 285)
        Me.Check_ColSmechenieY.Name = "Check_ColSmechenieY"
        Me.Check_ColSmechenieY.Size = New System.Drawing.Size(102, 17)
        Me.Check_ColSmechenieY.TabIndex = 79
        Me.Check_ColSmechenieY.Text = "Смещение по Y"
        Me.Check_ColSmechenieY.UseVisualStyleBackColor = True
        '
        'Button_UchetStilPrintAll
        '
        Me.Button_UchetStilPrintAll.AutoSize = True
        Me.Button_UchetStilPrintAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UchetStilPrintAll.Location = New System.Drawing.Point(249, 304)
        Me.Button_UchetStilPrintAll.Name = "Button_UchetStilPrintAll"
        Me.Button_UchetStilPrintAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_UchetStilPrintAll.TabIndex = 80
        Me.Button_UchetStilPrintAll.Text = "Все"
        Me.Button_UchetStilPrintAll.UseVisualStyleBackColor = True
        Me.Button_UchetStilPrintAll.Visible = False
        '
        'Check_ColUchetStilPrint
        '
        Me.Check_ColUchetStilPrint.AutoSize = True
        Me.Check_ColUchetStilPrint.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColUchetStilPrint.Location = New System.Drawing.Point(8, 307)
        Me.Check_ColUchetStilPrint.Name = "Check_ColUchetStilPrint"
        Me.Check_ColUchetStilPrint.Size = New System.Drawing.Size(154, 17)
        Me.Check_ColUchetStilPrint.TabIndex = 11
        Me.Check_ColUchetStilPrint.Text = "Учитывать стили печати"
        Me.Check_ColUchetStilPrint.UseVisualStyleBackColor = True
        '
        'Button_SmechenieYAll
        '
        Me.Button_SmechenieYAll.AutoSize = True
        Me.Button_SmechenieYAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SmechenieYAll.Location = New System.Drawing.Point(249, 281)
        Me.Button_SmechenieYAll.Name = "Button_SmechenieYAll"
        Me.Button_SmechenieYAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_SmechenieYAll.TabIndex = 81
        Me.Button_SmechenieYAll.Text = "Все"
        Me.Button_SmechenieYAll.UseVisualStyleBackColor = True
        Me.Button_SmechenieYAll.Visible = False
        '
        'Button_UchetStilPrintCheck
        '
        Me.Button_UchetStilPrintCheck.AutoSize = True
        Me.Button_UchetStilPrintCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UchetStilPrintCheck.Location = New System.Drawing.Point(158, 304)
        Me.Button_UchetStilPrintCheck.Name = "Button_UchetStilPrintCheck"
        Me.Button_UchetStilPrintCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_UchetStilPrintCheck.TabIndex = 79
        Me.Button_UchetStilPrintCheck.Text = "Отмеченные"
        Me.Button_UchetStilPrintCheck.UseVisualStyleBackColor = True
        Me.Button_UchetStilPrintCheck.Visible = False
        '
        'Button_SmechenieYCheck
        '
        Me.Button_SmechenieYCheck.AutoSize = True
        Me.Button_SmechenieYCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SmechenieYCheck.Location = New System.Drawing.Point(158, 281)
        Me.Button_SmechenieYCheck.Name = "Button_SmechenieYCheck"
        Me.Button_SmechenieYCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_SmechenieYCheck.TabIndex = 80
        Me.Button_SmechenieYCheck.Text = "Отмеченные"
        Me.Button_SmechenieYCheck.UseVisualStyleBackColor = True
        Me.Button_SmechenieYCheck.Visible = False
        '
        'Button_SmechenieXAll
        '
        Me.Button_SmechenieXAll.AutoSize = True
        Me.Button_SmechenieXAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SmechenieXAll.Location = New System.Drawing.Point(249, 259)
        Me.Button_SmechenieXAll.Name = "Button_SmechenieXAll"
        Me.Button_SmechenieXAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_SmechenieXAll.TabIndex = 80
        Me.Button_SmechenieXAll.Text = "Все"
        Me.Button_SmechenieXAll.UseVisualStyleBackColor = True
        Me.Button_SmechenieXAll.Visible = False
        '
        'Check_ColSmechenieX
        '
        Me.Check_ColSmechenieX.AutoSize = True
        Me.Check_ColSmechenieX.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColSmechenieX.Location = New System.Drawing.Point(8, 262)
        Me.Check_ColSmechenieX.Name = "Check_ColSmechenieX"
        Me.Check_ColSmechenieX.Size = New System.Drawing.Size(102, 17)
        Me.Check_ColSmechenieX.TabIndex = 7
        Me.Check_ColSmechenieX.Text = "Смещение по X"
        Me.Check_ColSmechenieX.UseVisualStyleBackColor = True
        '
        'Button_EdinicaAll
        '
        Me.Button_EdinicaAll.AutoSize = True
        Me.Button_EdinicaAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_EdinicaAll.Location = New System.Drawing.Point(249, 236)
        Me.Button_EdinicaAll.Name = "Button_EdinicaAll"
        Me.Button_EdinicaAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_EdinicaAll.TabIndex = 80
        Me.Button_EdinicaAll.Text = "Все"
        Me.Button_EdinicaAll.UseVisualStyleBackColor = True
        Me.Button_EdinicaAll.Visible = False
        '
        'Button_SmechenieXCheck
        '
        Me.Button_SmechenieXCheck.AutoSize = True
        Me.Button_SmechenieXCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_SmechenieXCheck.Location = New System.Drawing.Point(158, 259)
        Me.Button_SmechenieXCheck.Name = "Button_SmechenieXCheck"
        Me.Button_SmechenieXCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_SmechenieXCheck.TabIndex = 79
        Me.Button_SmechenieXCheck.Text = "Отмеченные"
        Me.Button_SmechenieXCheck.UseVisualStyleBackColor = True
        Me.Button_SmechenieXCheck.Visible = False
        '
        'Button_CentrovkaAll
        '
        Me.Button_CentrovkaAll.AutoSize = True
        Me.Button_CentrovkaAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CentrovkaAll.Location = New System.Drawing.Point(249, 213)
        Me.Button_CentrovkaAll.Name = "Button_CentrovkaAll"
        Me.Button_CentrovkaAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_CentrovkaAll.TabIndex = 80
        Me.Button_CentrovkaAll.Text = "Все"
        Me.Button_CentrovkaAll.UseVisualStyleBackColor = True
        Me.Button_CentrovkaAll.Visible = False
        '
        'Check_ColEdinica
        '
        Me.Check_ColEdinica.AutoSize = True
        Me.Check_ColEdinica.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColEdinica.Location = New System.Drawing.Point(8, 239)
        Me.Check_ColEdinica.Name = "Check_ColEdinica"
        Me.Check_ColEdinica.Size = New System.Drawing.Size(118, 17)
        Me.Check_ColEdinica.TabIndex = 5
        Me.Check_ColEdinica.Text = "Единицы мм/дюйм"
        Me.Check_ColEdinica.UseVisualStyleBackColor = True
        '
        'Button_PerevorotAll
        '
        Me.Button_PerevorotAll.AutoSize = True
        Me.Button_PerevorotAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PerevorotAll.Location = New System.Drawing.Point(249, 190)
        Me.Button_PerevorotAll.Name = "Button_PerevorotAll"
        Me.Button_PerevorotAll.Size = New System.Drawing.Size(52, 25)
        Me.Button_PerevorotAll.TabIndex = 80
        Me.Button_PerevorotAll.Text = "Все"
        Me.Button_PerevorotAll.UseVisualStyleBackColor = True
        Me.Button_PerevorotAll.Visible = False
        '
        'Button_EdinicaCheck
        '
        Me.Button_EdinicaCheck.AutoSize = True
        Me.Button_EdinicaCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_EdinicaCheck.Location = New System.Drawing.Point(158, 236)
        Me.Button_EdinicaCheck.Name = "Button_EdinicaCheck"
        Me.Button_EdinicaCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_EdinicaCheck.TabIndex = 79
        Me.Button_EdinicaCheck.Text = "Отмеченные"
        Me.Button_EdinicaCheck.UseVisualStyleBackColor = True
        Me.Button_EdinicaCheck.Visible = False
        '
        'Check_ColCentrovka
        '
        Me.Check_ColCentrovka.AutoSize = True
        Me.Check_ColCentrovka.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColCentrovka.Location = New System.Drawing.Point(8, 216)
        Me.Check_ColCentrovka.Name = "Check_ColCentrovka"
        Me.Check_ColCentrovka.Size = New System.Drawing.Size(100, 17)
        Me.Check_ColCentrovka.TabIndex = 3
        Me.Check_ColCentrovka.Text = "Центрировать"
        Me.Check_ColCentrovka.UseVisualStyleBackColor = True
        '
        'Button_CentrovkaCheck
        '
        Me.Button_CentrovkaCheck.AutoSize = True
        Me.Button_CentrovkaCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_CentrovkaCheck.Location = New System.Drawing.Point(158, 213)
        Me.Button_CentrovkaCheck.Name = "Button_CentrovkaCheck"
        Me.Button_CentrovkaCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_CentrovkaCheck.TabIndex = 79
        Me.Button_CentrovkaCheck.Text = "Отмеченные"
        Me.Button_CentrovkaCheck.UseVisualStyleBackColor = True
        Me.Button_CentrovkaCheck.Visible = False
        '
        'Button_PerevorotCheck
        '
        Me.Button_PerevorotCheck.AutoSize = True
        Me.Button_PerevorotCheck.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PerevorotCheck.Location = New System.Drawing.Point(158, 190)
        Me.Button_PerevorotCheck.Name = "Button_PerevorotCheck"
        Me.Button_PerevorotCheck.Size = New System.Drawing.Size(88, 25)
        Me.Button_PerevorotCheck.TabIndex = 79
        Me.Button_PerevorotCheck.Text = "Отмеченные"
        Me.Button_PerevorotCheck.UseVisualStyleBackColor = True
        Me.Button_PerevorotCheck.Visible = False
        '
        'Check_ColPerevorot
        '
        Me.Check_ColPerevorot.AutoSize = True
        Me.Check_ColPerevorot.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColPerevorot.Location = New System.Drawing.Point(8, 194)
        Me.Check_ColPerevorot.Name = "Check_ColPerevorot"
        Me.Check_ColPerevorot.Size = New System.Drawing.Size(81, 17)
        Me.Check_ColPerevorot.TabIndex = 9
        Me.Check_ColPerevorot.Text = "Переворот"
        Me.Check_ColPerevorot.UseVisualStyleBackColor = True
        '
        'Check_ColSkritObjList
        '
        Me.Check_ColSkritObjList.AutoSize = True
        Me.Check_ColSkritObjList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColSkritObjList.Location = New System.Drawing.Point(8, 330)
        Me.Check_ColSkritObjList.Name = "Check_ColSkritObjList"
        Me.Check_ColSkritObjList.Size = New System.Drawing.Size(157, 17)
        Me.Check_ColSkritObjList.TabIndex = 6
        Me.Check_ColSkritObjList.Text = "Скрывать объекты листа"
        Me.Check_ColSkritObjList.UseVisualStyleBackColor = True
        '
        'FormTempPropLayouts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 611)
        Me.Controls.Add(Me.Group_Prav)
        Me.Controls.Add(Me.Group_Left)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Name = "FormTempPropLayouts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактировать параметры вкладок Layouts"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.Group_Left.ResumeLayout(False)
        Me.Group_Left.PerformLayout()
        Me.Group_Prav.ResumeLayout(False)
        Me.Group_Prav.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Sort As Button
    Friend WithEvents Button_DeleteCheck As Button
    Friend WithEvents Button_OblastPrintAll As Button
    Friend WithEvents Button_OrientationAll As Button
    Friend WithEvents Button_PrintStilAll As Button
    Friend WithEvents Button_PaperNameAll As Button
    Friend WithEvents Button_PrinterNameAll As Button
    Friend WithEvents Button_OblastPrintCheck As Button
    Friend WithEvents Button_OrientationCheck As Button
    Friend WithEvents Button_PrintStilCheck As Button
    Friend WithEvents Button_PaperNameCheck As Button
    Friend WithEvents Button_PrinterNameCheck As Button
    Friend WithEvents TXT_Izmenit As Label
    Friend WithEvents Button_LayoutNewNameCheck As Button
    Friend WithEvents Button_LayoutNewNameAll As Button
    Friend WithEvents Check_ColLayoutNewName As CheckBox
    Friend WithEvents Check_ColPrinterName As CheckBox
    Friend WithEvents Check_ColPaperName As CheckBox
    Friend WithEvents Check_ColPrintStil As CheckBox
    Friend WithEvents Check_ColOrientation As CheckBox
    Friend WithEvents Check_ColOblastPrint As CheckBox
    Friend WithEvents TXT_ShowCol As Label
    Friend WithEvents Tablica As DataGridView
    Friend WithEvents Button_GetActiveDrawing As Button
    Friend WithEvents Button_GetAllDrawing As Button
    Friend WithEvents Button_AllByPerviRow As Button
    Friend WithEvents TXT_Sort As Label
    Friend WithEvents Menu_CopyPast As ContextMenuStrip
    Friend WithEvents Menu_ButtonCopy As ToolStripMenuItem
    Friend WithEvents Menu_ButtonPaste As ToolStripMenuItem
    Friend WithEvents ControlButtonTableAuto As ZButtonTableAuto
    Friend WithEvents Progress_Table As ZProgressBar
    Friend WithEvents Check_GetModel As CheckBox
    Friend WithEvents Check_GetLayouts As CheckBox
    Friend WithEvents Radio_GetIzLayouts As RadioButton
    Friend WithEvents Radio_GetIzPlotConfigurations As RadioButton
    Friend WithEvents ColCheck As DataGridViewCheckBoxColumn
    Friend WithEvents ColLayoutID As DataGridViewTextBoxColumn
    Friend WithEvents ColLayoutOrder As DataGridViewTextBoxColumn
    Friend WithEvents ColLayoutName As DataGridViewTextBoxColumn
    Friend WithEvents ColLayoutNewName As DataGridViewTextBoxColumn
    Friend WithEvents ColErrorPrinter As DataGridViewTextBoxColumn
    Friend WithEvents ColPrinterName As DataGridViewComboBoxColumn
    Friend WithEvents ColPaperName As DataGridViewComboBoxColumn
    Friend WithEvents ColPrintStil As DataGridViewComboBoxColumn
    Friend WithEvents ColOblastPrint As DataGridViewComboBoxColumn
    Friend WithEvents ColOrientation As DataGridViewComboBoxColumn
    Friend WithEvents ColPerevorot As DataGridViewCheckBoxColumn
    Friend WithEvents ColCentrovka As DataGridViewCheckBoxColumn
    Friend WithEvents ColEdinica As DataGridViewComboBoxColumn
    Friend WithEvents ColSmechenieX As DataGridViewTextBoxColumn
    Friend WithEvents ColSmechenieY As DataGridViewTextBoxColumn
    Friend WithEvents ColUchetStilPrint As DataGridViewCheckBoxColumn
    Friend WithEvents ColSkritObjList As DataGridViewCheckBoxColumn
    Friend WithEvents ColDocName As DataGridViewTextBoxColumn
    Friend WithEvents ColDocFullPath As DataGridViewTextBoxColumn
    Friend WithEvents ColDocNomer As DataGridViewTextBoxColumn
    Friend WithEvents ColDocHWND As DataGridViewTextBoxColumn
    Friend WithEvents ColWidth As DataGridViewTextBoxColumn
    Friend WithEvents ColHeight As DataGridViewTextBoxColumn
    Friend WithEvents Group_Left As GroupBox
    Friend WithEvents Group_Prav As GroupBox
    Friend WithEvents Check_ColDoc As CheckBox
    Friend WithEvents Check_ColSkritObjList As CheckBox
    Friend WithEvents Button_SkritObjListCheck As Button
    Friend WithEvents Button_SkritObjListAll As Button
    Friend WithEvents Check_ColSmechenieY As CheckBox
    Friend WithEvents Button_UchetStilPrintAll As Button
    Friend WithEvents Check_ColUchetStilPrint As CheckBox
    Friend WithEvents Button_SmechenieYAll As Button
    Friend WithEvents Button_UchetStilPrintCheck As Button
    Friend WithEvents Button_SmechenieYCheck As Button
    Friend WithEvents Button_SmechenieXAll As Button
    Friend WithEvents Check_ColSmechenieX As CheckBox
    Friend WithEvents Button_EdinicaAll As Button
    Friend WithEvents Button_SmechenieXCheck As Button
    Friend WithEvents Button_CentrovkaAll As Button
    Friend WithEvents Check_ColEdinica As CheckBox
    Friend WithEvents Button_PerevorotAll As Button
    Friend WithEvents Button_EdinicaCheck As Button
    Friend WithEvents Check_ColCentrovka As CheckBox
    Friend WithEvents Button_CentrovkaCheck As Button
    Friend WithEvents Button_PerevorotCheck As Button
    Friend WithEvents Check_ColPerevorot As CheckBox
End Class
