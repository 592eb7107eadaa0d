<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempSozdatListi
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.Group_NameFile = New System.Windows.Forms.GroupBox()
        Me.TXT_NameFile = New System.Windows.Forms.Label()
        Me.TXT_StrokaNameFile = New System.Windows.Forms.Label()
        Me.Text_StrokaNameFile = New System.Windows.Forms.TextBox()
        Me.TXT_Razdelitel = New System.Windows.Forms.Label()
        Me.Text_Razdelitel = New System.Windows.Forms.TextBox()
        Me.Group_Parametry1 = New System.Windows.Forms.GroupBox()
        Me.Check_DobavitPrinter = New System.Windows.Forms.CheckBox()
        Me.Check_OblastList = New System.Windows.Forms.CheckBox()
        Me.Check_UdalitListi = New System.Windows.Forms.CheckBox()
        Me.TXT_AutoImportCAD = New System.Windows.Forms.Label()
        Me.Button_OpenAutoViewport = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColNameLayout = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Group_Parametry2 = New System.Windows.Forms.GroupBox()
        Me.Radio_ViewportOne = New System.Windows.Forms.RadioButton()
        Me.Radio_ViewportAll = New System.Windows.Forms.RadioButton()
        Me.TXT_Interval = New System.Windows.Forms.Label()
        Me.Text_IntervalY = New System.Windows.Forms.TextBox()
        Me.TXT_PrirachenieViewport = New System.Windows.Forms.Label()
        Me.Text_RamkaPrirachenie = New System.Windows.Forms.TextBox()
        Me.TXT_Layer = New System.Windows.Forms.Label()
        Me.Text_NameSloiViewport = New System.Windows.Forms.TextBox()
        Me.Check_ZablokirovatVyport = New System.Windows.Forms.CheckBox()
        Me.Group_MasshtabVieport = New System.Windows.Forms.GroupBox()
        Me.Radio_MasshtabPoVieport = New System.Windows.Forms.RadioButton()
        Me.Radio_MasshtabPoFormat = New System.Windows.Forms.RadioButton()
        Me.Text_MashtabBumaga = New System.Windows.Forms.TextBox()
        Me.TXT_Razdelit = New System.Windows.Forms.Label()
        Me.Text_MashtabModel = New System.Windows.Forms.TextBox()
        Me.Group_MashtabAnnot = New System.Windows.Forms.GroupBox()
        Me.Radio_MashtabAnnotNo = New System.Windows.Forms.RadioButton()
        Me.Radio_MashtabAnnotByViewport = New System.Windows.Forms.RadioButton()
        Me.Radio_MashtabAnnotZadano = New System.Windows.Forms.RadioButton()
        Me.Text_MashtabAnnotationBumaga = New System.Windows.Forms.TextBox()
        Me.TXT_AnnotationDvoetochie = New System.Windows.Forms.Label()
        Me.Text_MashtabAnnotationModel = New System.Windows.Forms.TextBox()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Group_NameFile.SuspendLayout()
        Me.Group_Parametry1.SuspendLayout()
        Me.Group_Parametry2.SuspendLayout()
        Me.Group_MasshtabVieport.SuspendLayout()
        Me.Group_MashtabAnnot.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(6, 6)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(368, 326)
        Me.Control_NomerName.TabIndex = 1
        '
        'Group_NameFile
        '
        Me.Group_NameFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_NameFile.Controls.Add(Me.TXT_NameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.Text_StrokaNameFile)
        Me.Group_NameFile.Controls.Add(Me.TXT_Razdelitel)
        Me.Group_NameFile.Controls.Add(Me.Text_Razdelitel)
        Me.Group_NameFile.Location = New System.Drawing.Point(6, 338)
        Me.Group_NameFile.Name = "Group_NameFile"
        Me.Group_NameFile.Size = New System.Drawing.Size(368, 100)
        Me.Group_NameFile.TabIndex = 2
        Me.Group_NameFile.TabStop = False
        Me.Group_NameFile.Text = "Строка имени файла"
        '
        'TXT_NameFile
        '
        Me.TXT_NameFile.AutoSize = True
        Me.TXT_NameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NameFile.Location = New System.Drawing.Point(6, 20)
        Me.TXT_NameFile.Name = "TXT_NameFile"
        Me.TXT_NameFile.Size = New System.Drawing.Size(124, 13)
        Me.TXT_NameFile.TabIndex = 3
        Me.TXT_NameFile.Text = "Имя вкладки ( Layout )"
        Me.TXT_NameFile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'TXT_StrokaNameFile
        '
        Me.TXT_StrokaNameFile.AutoSize = True
        Me.TXT_StrokaNameFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StrokaNameFile.Location = New System.Drawing.Point(6, 46)
        Me.TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        Me.TXT_StrokaNameFile.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaNameFile.TabIndex = 4
        Me.TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        '
        'Text_StrokaNameFile
        '
        Me.Text_StrokaNameFile.Location = New System.Drawing.Point(200, 43)
        Me.Text_StrokaNameFile.MaxLength = 0
        Me.Text_StrokaNameFile.Name = "Text_StrokaNameFile"
        Me.Text_StrokaNameFile.Size = New System.Drawing.Size(162, 21)
        Me.Text_StrokaNameFile.TabIndex = 5
        Me.Text_StrokaNameFile.Text = "10-11-1-30-20"
        Me.Text_StrokaNameFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Razdelitel
        '
        Me.TXT_Razdelitel.AutoSize = True
        Me.TXT_Razdelitel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Razdelitel.Location = New System.Drawing.Point(6, 73)
        Me.TXT_Razdelitel.Name = "TXT_Razdelitel"
        Me.TXT_Razdelitel.Size = New System.Drawing.Size(153, 13)
        Me.TXT_Razdelitel.TabIndex = 6
        Me.TXT_Razdelitel.Text = "Вставить между значеними :"
        '
        'Text_Razdelitel
        '
        Me.Text_Razdelitel.Location = New System.Drawing.Point(200, 70)
        Me.Text_Razdelitel.MaxLength = 0
        Me.Text_Razdelitel.Name = "Text_Razdelitel"
        Me.Text_Razdelitel.Size = New System.Drawing.Size(45, 21)
        Me.Text_Razdelitel.TabIndex = 7
        Me.Text_Razdelitel.Text = "-"
        Me.Text_Razdelitel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_Parametry1
        '
        Me.Group_Parametry1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_Parametry1.Controls.Add(Me.Check_DobavitPrinter)
        Me.Group_Parametry1.Controls.Add(Me.Check_OblastList)
        Me.Group_Parametry1.Controls.Add(Me.Check_UdalitListi)
        Me.Group_Parametry1.Location = New System.Drawing.Point(6, 444)
        Me.Group_Parametry1.Name = "Group_Parametry1"
        Me.Group_Parametry1.Size = New System.Drawing.Size(368, 95)
        Me.Group_Parametry1.TabIndex = 8
        Me.Group_Parametry1.TabStop = False
        Me.Group_Parametry1.Text = "Дополнительно"
        '
        'Check_DobavitPrinter
        '
        Me.Check_DobavitPrinter.AutoSize = True
        Me.Check_DobavitPrinter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_DobavitPrinter.Location = New System.Drawing.Point(6, 20)
        Me.Check_DobavitPrinter.Name = "Check_DobavitPrinter"
        Me.Check_DobavitPrinter.Size = New System.Drawing.Size(256, 17)
        Me.Check_DobavitPrinter.TabIndex = 9
        Me.Check_DobavitPrinter.Text = "Задать параметры печати / Инициализация"
        Me.Check_DobavitPrinter.UseVisualStyleBackColor = True
        '
        'Check_OblastList
        '
        Me.Check_OblastList.AutoSize = True
        Me.Check_OblastList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_OblastList.Location = New System.Drawing.Point(25, 43)
        Me.Check_OblastList.Name = "Check_OblastList"
        Me.Check_OblastList.Size = New System.Drawing.Size(100, 17)
        Me.Check_OblastList.TabIndex = 10
        Me.Check_OblastList.Text = "Область ""Лист"""
        Me.Check_OblastList.UseVisualStyleBackColor = True
        '
        'Check_UdalitListi
        '
        Me.Check_UdalitListi.AutoSize = True
        Me.Check_UdalitListi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UdalitListi.Location = New System.Drawing.Point(6, 66)
        Me.Check_UdalitListi.Name = "Check_UdalitListi"
        Me.Check_UdalitListi.Size = New System.Drawing.Size(196, 17)
        Me.Check_UdalitListi.TabIndex = 11
        Me.Check_UdalitListi.Text = "Удалять ранее созданные листы"
        Me.Check_UdalitListi.UseVisualStyleBackColor = True
        '
        'TXT_AutoImportCAD
        '
        Me.TXT_AutoImportCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AutoImportCAD.Location = New System.Drawing.Point(6, 545)
        Me.TXT_AutoImportCAD.Name = "TXT_AutoImportCAD"
        Me.TXT_AutoImportCAD.Size = New System.Drawing.Size(368, 19)
        Me.TXT_AutoImportCAD.TabIndex = 12
        Me.TXT_AutoImportCAD.Text = "Больше функций в программе АвтоВьюпорт"
        Me.TXT_AutoImportCAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_OpenAutoViewport
        '
        Me.Button_OpenAutoViewport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_OpenAutoViewport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenAutoViewport.Location = New System.Drawing.Point(125, 567)
        Me.Button_OpenAutoViewport.Name = "Button_OpenAutoViewport"
        Me.Button_OpenAutoViewport.Size = New System.Drawing.Size(130, 30)
        Me.Button_OpenAutoViewport.TabIndex = 13
        Me.Button_OpenAutoViewport.Text = "АвтоВьюпорт"
        Me.Button_OpenAutoViewport.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(58, 619)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 14
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(202, 619)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 15
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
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
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNameLayout})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(380, 12)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(698, 396)
        Me.Tablica.TabIndex = 42
        '
        'ColNameLayout
        '
        Me.ColNameLayout.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNameLayout.HeaderText = "Имя вкладки ( Layout )"
        Me.ColNameLayout.Name = "ColNameLayout"
        Me.ColNameLayout.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Group_Parametry2
        '
        Me.Group_Parametry2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Parametry2.Controls.Add(Me.Radio_ViewportOne)
        Me.Group_Parametry2.Controls.Add(Me.Radio_ViewportAll)
        Me.Group_Parametry2.Controls.Add(Me.TXT_Interval)
        Me.Group_Parametry2.Controls.Add(Me.Text_IntervalY)
        Me.Group_Parametry2.Controls.Add(Me.TXT_PrirachenieViewport)
        Me.Group_Parametry2.Controls.Add(Me.Text_RamkaPrirachenie)
        Me.Group_Parametry2.Controls.Add(Me.TXT_Layer)
        Me.Group_Parametry2.Controls.Add(Me.Text_NameSloiViewport)
        Me.Group_Parametry2.Controls.Add(Me.Check_ZablokirovatVyport)
        Me.Group_Parametry2.Controls.Add(Me.Group_MasshtabVieport)
        Me.Group_Parametry2.Controls.Add(Me.Group_MashtabAnnot)
        Me.Group_Parametry2.Location = New System.Drawing.Point(380, 414)
        Me.Group_Parametry2.Name = "Group_Parametry2"
        Me.Group_Parametry2.Size = New System.Drawing.Size(698, 199)
        Me.Group_Parametry2.TabIndex = 16
        Me.Group_Parametry2.TabStop = False
        Me.Group_Parametry2.Text = "Параметры Видового Экрана"
        '
        'Radio_ViewportOne
        '
        Me.Radio_ViewportOne.AutoSize = True
        Me.Radio_ViewportOne.Checked = True
        Me.Radio_ViewportOne.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViewportOne.Location = New System.Drawing.Point(6, 20)
        Me.Radio_ViewportOne.Name = "Radio_ViewportOne"
        Me.Radio_ViewportOne.Size = New System.Drawing.Size(205, 17)
        Me.Radio_ViewportOne.TabIndex = 17
        Me.Radio_ViewportOne.TabStop = True
        Me.Radio_ViewportOne.Text = "Один на каждую вкладку Layout"
        Me.Radio_ViewportOne.UseVisualStyleBackColor = True
        '
        'Radio_ViewportAll
        '
        Me.Radio_ViewportAll.AutoSize = True
        Me.Radio_ViewportAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViewportAll.Location = New System.Drawing.Point(6, 43)
        Me.Radio_ViewportAll.Name = "Radio_ViewportAll"
        Me.Radio_ViewportAll.Size = New System.Drawing.Size(181, 17)
        Me.Radio_ViewportAll.TabIndex = 18
        Me.Radio_ViewportAll.Text = "Все на одну вкладку Layout"
        Me.Radio_ViewportAll.UseVisualStyleBackColor = True
        '
        'TXT_Interval
        '
        Me.TXT_Interval.AutoSize = True
        Me.TXT_Interval.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Interval.Location = New System.Drawing.Point(25, 69)
        Me.TXT_Interval.Name = "TXT_Interval"
        Me.TXT_Interval.Size = New System.Drawing.Size(55, 13)
        Me.TXT_Interval.TabIndex = 19
        Me.TXT_Interval.Text = "Интервал"
        '
        'Text_IntervalY
        '
        Me.Text_IntervalY.Location = New System.Drawing.Point(230, 66)
        Me.Text_IntervalY.MaxLength = 0
        Me.Text_IntervalY.Name = "Text_IntervalY"
        Me.Text_IntervalY.Size = New System.Drawing.Size(60, 21)
        Me.Text_IntervalY.TabIndex = 20
        Me.Text_IntervalY.Text = "30"
        Me.Text_IntervalY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_PrirachenieViewport
        '
        Me.TXT_PrirachenieViewport.AutoSize = True
        Me.TXT_PrirachenieViewport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PrirachenieViewport.Location = New System.Drawing.Point(6, 96)
        Me.TXT_PrirachenieViewport.Name = "TXT_PrirachenieViewport"
        Me.TXT_PrirachenieViewport.Size = New System.Drawing.Size(218, 13)
        Me.TXT_PrirachenieViewport.TabIndex = 21
        Me.TXT_PrirachenieViewport.Text = "Приращение размера видового экрана ( + - )"
        '
        'Text_RamkaPrirachenie
        '
        Me.Text_RamkaPrirachenie.Location = New System.Drawing.Point(230, 93)
        Me.Text_RamkaPrirachenie.MaxLength = 0
        Me.Text_RamkaPrirachenie.Name = "Text_RamkaPrirachenie"
        Me.Text_RamkaPrirachenie.Size = New System.Drawing.Size(60, 21)
        Me.Text_RamkaPrirachenie.TabIndex = 22
        Me.Text_RamkaPrirachenie.Text = "0"
        Me.Text_RamkaPrirachenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Layer
        '
        Me.TXT_Layer.AutoSize = True
        Me.TXT_Layer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Layer.Location = New System.Drawing.Point(6, 123)
        Me.TXT_Layer.Name = "TXT_Layer"
        Me.TXT_Layer.Size = New System.Drawing.Size(32, 13)
        Me.TXT_Layer.TabIndex = 23
        Me.TXT_Layer.Text = "Слой"
        '
        'Text_NameSloiViewport
        '
        Me.Text_NameSloiViewport.Location = New System.Drawing.Point(130, 120)
        Me.Text_NameSloiViewport.MaxLength = 0
        Me.Text_NameSloiViewport.Name = "Text_NameSloiViewport"
        Me.Text_NameSloiViewport.Size = New System.Drawing.Size(160, 21)
        Me.Text_NameSloiViewport.TabIndex = 24
        Me.Text_NameSloiViewport.Text = "Defpoints"
        Me.Text_NameSloiViewport.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ZablokirovatVyport
        '
        Me.Check_ZablokirovatVyport.AutoSize = True
        Me.Check_ZablokirovatVyport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ZablokirovatVyport.Location = New System.Drawing.Point(6, 150)
        Me.Check_ZablokirovatVyport.Name = "Check_ZablokirovatVyport"
        Me.Check_ZablokirovatVyport.Size = New System.Drawing.Size(183, 17)
        Me.Check_ZablokirovatVyport.TabIndex = 25
        Me.Check_ZablokirovatVyport.Text = "Заблокировать видовой экран"
        Me.Check_ZablokirovatVyport.UseVisualStyleBackColor = True
        '
        'Group_MasshtabVieport
        '
        Me.Group_MasshtabVieport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_MasshtabVieport.Controls.Add(Me.Radio_MasshtabPoVieport)
        Me.Group_MasshtabVieport.Controls.Add(Me.Radio_MasshtabPoFormat)
        Me.Group_MasshtabVieport.Controls.Add(Me.Text_MashtabBumaga)
        Me.Group_MasshtabVieport.Controls.Add(Me.TXT_Razdelit)
        Me.Group_MasshtabVieport.Controls.Add(Me.Text_MashtabModel)
        Me.Group_MasshtabVieport.Location = New System.Drawing.Point(340, 14)
        Me.Group_MasshtabVieport.Name = "Group_MasshtabVieport"
        Me.Group_MasshtabVieport.Size = New System.Drawing.Size(350, 80)
        Me.Group_MasshtabVieport.TabIndex = 26
        Me.Group_MasshtabVieport.TabStop = False
        Me.Group_MasshtabVieport.Text = "Масштаб Видового Экрана"
        '
        'Radio_MasshtabPoVieport
        '
        Me.Radio_MasshtabPoVieport.AutoSize = True
        Me.Radio_MasshtabPoVieport.Checked = True
        Me.Radio_MasshtabPoVieport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MasshtabPoVieport.Location = New System.Drawing.Point(6, 20)
        Me.Radio_MasshtabPoVieport.Name = "Radio_MasshtabPoVieport"
        Me.Radio_MasshtabPoVieport.Size = New System.Drawing.Size(66, 17)
        Me.Radio_MasshtabPoVieport.TabIndex = 27
        Me.Radio_MasshtabPoVieport.TabStop = True
        Me.Radio_MasshtabPoVieport.Text = "Вьюпорт"
        Me.Radio_MasshtabPoVieport.UseVisualStyleBackColor = True
        '
        'Radio_MasshtabPoFormat
        '
        Me.Radio_MasshtabPoFormat.AutoSize = True
        Me.Radio_MasshtabPoFormat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MasshtabPoFormat.Location = New System.Drawing.Point(6, 43)
        Me.Radio_MasshtabPoFormat.Name = "Radio_MasshtabPoFormat"
        Me.Radio_MasshtabPoFormat.Size = New System.Drawing.Size(62, 17)
        Me.Radio_MasshtabPoFormat.TabIndex = 28
        Me.Radio_MasshtabPoFormat.Text = "Формат"
        Me.Radio_MasshtabPoFormat.UseVisualStyleBackColor = True
        '
        'Text_MashtabBumaga
        '
        Me.Text_MashtabBumaga.Location = New System.Drawing.Point(180, 31)
        Me.Text_MashtabBumaga.MaxLength = 0
        Me.Text_MashtabBumaga.Name = "Text_MashtabBumaga"
        Me.Text_MashtabBumaga.Size = New System.Drawing.Size(60, 21)
        Me.Text_MashtabBumaga.TabIndex = 29
        Me.Text_MashtabBumaga.Text = "1"
        Me.Text_MashtabBumaga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Razdelit
        '
        Me.TXT_Razdelit.AutoSize = True
        Me.TXT_Razdelit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Razdelit.Location = New System.Drawing.Point(247, 34)
        Me.TXT_Razdelit.Name = "TXT_Razdelit"
        Me.TXT_Razdelit.Size = New System.Drawing.Size(11, 13)
        Me.TXT_Razdelit.TabIndex = 30
        Me.TXT_Razdelit.Text = ":"
        '
        'Text_MashtabModel
        '
        Me.Text_MashtabModel.Location = New System.Drawing.Point(264, 31)
        Me.Text_MashtabModel.MaxLength = 0
        Me.Text_MashtabModel.Name = "Text_MashtabModel"
        Me.Text_MashtabModel.Size = New System.Drawing.Size(60, 21)
        Me.Text_MashtabModel.TabIndex = 31
        Me.Text_MashtabModel.Text = "1"
        Me.Text_MashtabModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_MashtabAnnot
        '
        Me.Group_MashtabAnnot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_MashtabAnnot.Controls.Add(Me.Radio_MashtabAnnotNo)
        Me.Group_MashtabAnnot.Controls.Add(Me.Radio_MashtabAnnotByViewport)
        Me.Group_MashtabAnnot.Controls.Add(Me.Radio_MashtabAnnotZadano)
        Me.Group_MashtabAnnot.Controls.Add(Me.Text_MashtabAnnotationBumaga)
        Me.Group_MashtabAnnot.Controls.Add(Me.TXT_AnnotationDvoetochie)
        Me.Group_MashtabAnnot.Controls.Add(Me.Text_MashtabAnnotationModel)
        Me.Group_MashtabAnnot.Location = New System.Drawing.Point(340, 100)
        Me.Group_MashtabAnnot.Name = "Group_MashtabAnnot"
        Me.Group_MashtabAnnot.Size = New System.Drawing.Size(350, 92)
        Me.Group_MashtabAnnot.TabIndex = 32
        Me.Group_MashtabAnnot.TabStop = False
        Me.Group_MashtabAnnot.Text = "Масштаб аннотаций"
        '
        'Radio_MashtabAnnotNo
        '
        Me.Radio_MashtabAnnotNo.AutoSize = True
        Me.Radio_MashtabAnnotNo.Checked = True
        Me.Radio_MashtabAnnotNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MashtabAnnotNo.Location = New System.Drawing.Point(6, 20)
        Me.Radio_MashtabAnnotNo.Name = "Radio_MashtabAnnotNo"
        Me.Radio_MashtabAnnotNo.Size = New System.Drawing.Size(86, 17)
        Me.Radio_MashtabAnnotNo.TabIndex = 33
        Me.Radio_MashtabAnnotNo.TabStop = True
        Me.Radio_MashtabAnnotNo.Text = "Не изменять"
        Me.Radio_MashtabAnnotNo.UseVisualStyleBackColor = True
        '
        'Radio_MashtabAnnotByViewport
        '
        Me.Radio_MashtabAnnotByViewport.AutoSize = True
        Me.Radio_MashtabAnnotByViewport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MashtabAnnotByViewport.Location = New System.Drawing.Point(6, 43)
        Me.Radio_MashtabAnnotByViewport.Name = "Radio_MashtabAnnotByViewport"
        Me.Radio_MashtabAnnotByViewport.Size = New System.Drawing.Size(183, 17)
        Me.Radio_MashtabAnnotByViewport.TabIndex = 34
        Me.Radio_MashtabAnnotByViewport.Text = "По масштабу Видового Экрана"
        Me.Radio_MashtabAnnotByViewport.UseVisualStyleBackColor = True
        '
        'Radio_MashtabAnnotZadano
        '
        Me.Radio_MashtabAnnotZadano.AutoSize = True
        Me.Radio_MashtabAnnotZadano.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_MashtabAnnotZadano.Location = New System.Drawing.Point(6, 66)
        Me.Radio_MashtabAnnotZadano.Name = "Radio_MashtabAnnotZadano"
        Me.Radio_MashtabAnnotZadano.Size = New System.Drawing.Size(142, 17)
        Me.Radio_MashtabAnnotZadano.TabIndex = 35
        Me.Radio_MashtabAnnotZadano.Text = "Установить заданный"
        Me.Radio_MashtabAnnotZadano.UseVisualStyleBackColor = True
        '
        'Text_MashtabAnnotationBumaga
        '
        Me.Text_MashtabAnnotationBumaga.Location = New System.Drawing.Point(180, 63)
        Me.Text_MashtabAnnotationBumaga.MaxLength = 0
        Me.Text_MashtabAnnotationBumaga.Name = "Text_MashtabAnnotationBumaga"
        Me.Text_MashtabAnnotationBumaga.Size = New System.Drawing.Size(60, 21)
        Me.Text_MashtabAnnotationBumaga.TabIndex = 36
        Me.Text_MashtabAnnotationBumaga.Text = "1"
        Me.Text_MashtabAnnotationBumaga.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_AnnotationDvoetochie
        '
        Me.TXT_AnnotationDvoetochie.AutoSize = True
        Me.TXT_AnnotationDvoetochie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AnnotationDvoetochie.Location = New System.Drawing.Point(247, 66)
        Me.TXT_AnnotationDvoetochie.Name = "TXT_AnnotationDvoetochie"
        Me.TXT_AnnotationDvoetochie.Size = New System.Drawing.Size(11, 13)
        Me.TXT_AnnotationDvoetochie.TabIndex = 37
        Me.TXT_AnnotationDvoetochie.Text = ":"
        '
        'Text_MashtabAnnotationModel
        '
        Me.Text_MashtabAnnotationModel.Location = New System.Drawing.Point(264, 63)
        Me.Text_MashtabAnnotationModel.MaxLength = 0
        Me.Text_MashtabAnnotationModel.Name = "Text_MashtabAnnotationModel"
        Me.Text_MashtabAnnotationModel.Size = New System.Drawing.Size(60, 21)
        Me.Text_MashtabAnnotationModel.TabIndex = 38
        Me.Text_MashtabAnnotationModel.Text = "1"
        Me.Text_MashtabAnnotationModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(380, 619)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 39
        Me.Button_Update.Text = "Обновить"
        Me.Button_Update.UseVisualStyleBackColor = True
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Start.Location = New System.Drawing.Point(669, 619)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 40
        Me.Button_Start.Text = "СТАРТ"
        Me.Button_Start.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(958, 619)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 41
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'FormTempSozdatListi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1084, 661)
        Me.Controls.Add(Me.Control_NomerName)
        Me.Controls.Add(Me.Group_NameFile)
        Me.Controls.Add(Me.Group_Parametry1)
        Me.Controls.Add(Me.TXT_AutoImportCAD)
        Me.Controls.Add(Me.Button_OpenAutoViewport)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Tablica)
        Me.Controls.Add(Me.Group_Parametry2)
        Me.Controls.Add(Me.Button_Update)
        Me.Controls.Add(Me.Button_Start)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FormTempSozdatListi"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Создать вкладки ( Листы, Layouts ) с Видовыми Экранами"
        Me.Group_NameFile.ResumeLayout(False)
        Me.Group_NameFile.PerformLayout()
        Me.Group_Parametry1.ResumeLayout(False)
        Me.Group_Parametry1.PerformLayout()
        Me.Group_Parametry2.ResumeLayout(False)
        Me.Group_Parametry2.PerformLayout()
        Me.Group_MasshtabVieport.ResumeLayout(False)
        Me.Group_MasshtabVieport.PerformLayout()
        Me.Group_MashtabAnnot.ResumeLayout(False)
        Me.Group_MashtabAnnot.PerformLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Control_NomerName As jalrorio.ZNomerName
    Public WithEvents Group_NameFile As System.Windows.Forms.GroupBox
    Public WithEvents TXT_NameFile As System.Windows.Forms.Label
    Public WithEvents TXT_StrokaNameFile As System.Windows.Forms.Label
    Public WithEvents Text_StrokaNameFile As System.Windows.Forms.TextBox
    Public WithEvents TXT_Razdelitel As System.Windows.Forms.Label
    Public WithEvents Text_Razdelitel As System.Windows.Forms.TextBox
    Public WithEvents Group_Parametry1 As System.Windows.Forms.GroupBox
    Public WithEvents Check_DobavitPrinter As System.Windows.Forms.CheckBox
    Public WithEvents Check_OblastList As System.Windows.Forms.CheckBox
    Public WithEvents Check_UdalitListi As System.Windows.Forms.CheckBox
    Public WithEvents TXT_AutoImportCAD As System.Windows.Forms.Label
    Public WithEvents Button_OpenAutoViewport As System.Windows.Forms.Button
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents ColNameLayout As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents Group_Parametry2 As System.Windows.Forms.GroupBox
    Public WithEvents Radio_ViewportOne As System.Windows.Forms.RadioButton
    Public WithEvents Radio_ViewportAll As System.Windows.Forms.RadioButton
    Public WithEvents TXT_Interval As System.Windows.Forms.Label
    Public WithEvents Text_IntervalY As System.Windows.Forms.TextBox
    Public WithEvents TXT_PrirachenieViewport As System.Windows.Forms.Label
    Public WithEvents Text_RamkaPrirachenie As System.Windows.Forms.TextBox
    Public WithEvents TXT_Layer As System.Windows.Forms.Label
    Public WithEvents Text_NameSloiViewport As System.Windows.Forms.TextBox
    Public WithEvents Check_ZablokirovatVyport As System.Windows.Forms.CheckBox
    Public WithEvents Group_MasshtabVieport As System.Windows.Forms.GroupBox
    Public WithEvents Radio_MasshtabPoVieport As System.Windows.Forms.RadioButton
    Public WithEvents Radio_MasshtabPoFormat As System.Windows.Forms.RadioButton
    Public WithEvents Text_MashtabBumaga As System.Windows.Forms.TextBox
    Public WithEvents TXT_Razdelit As System.Windows.Forms.Label
    Public WithEvents Text_MashtabModel As System.Windows.Forms.TextBox
    Public WithEvents Group_MashtabAnnot As System.Windows.Forms.GroupBox
    Public WithEvents Radio_MashtabAnnotNo As System.Windows.Forms.RadioButton
    Public WithEvents Radio_MashtabAnnotByViewport As System.Windows.Forms.RadioButton
    Public WithEvents Radio_MashtabAnnotZadano As System.Windows.Forms.RadioButton
    Public WithEvents Text_MashtabAnnotationBumaga As System.Windows.Forms.TextBox
    Public WithEvents TXT_AnnotationDvoetochie As System.Windows.Forms.Label
    Public WithEvents Text_MashtabAnnotationModel As System.Windows.Forms.TextBox
    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Button_Start As System.Windows.Forms.Button
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
End Class
