<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlDeystviePoslePoisk
    Inherits System.Windows.Forms.UserControl

    'UserControl переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlDeystviePoslePoisk))
        Me.Panel_PoslePoiskAll = New System.Windows.Forms.Panel()
        Me.TableLayout_PoslePoisk = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_PoslePoiskComStr = New System.Windows.Forms.Button()
        Me.Button_PoslePoiskScript = New System.Windows.Forms.Button()
        Me.Button_PoslePoiskLisp = New System.Windows.Forms.Button()
        Me.Panel_PoslePoiskSplit4 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePoiskSplit3 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePoiskSplit1 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePoiskSplit2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel_PoslePoiskVipolnit = New System.Windows.Forms.Panel()
        Me.Panel_PoslePoiskViewports = New System.Windows.Forms.Panel()
        Me.Radio_PoslePoiskViewportsOFF = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePoiskViewportsON = New System.Windows.Forms.RadioButton()
        Me.Check_PoslePoiskCreateNewString = New System.Windows.Forms.CheckBox()
        Me.Check_PoslePoiskViewports = New System.Windows.Forms.CheckBox()
        Me.Radio_PoslePoiskNEVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePoiskVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Check_PoslePoiskVidelitRamki = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_PoslePoiskLisp = New System.Windows.Forms.Panel()
        Me.TXT_PoslePoiskCommandStartLisp2 = New System.Windows.Forms.Label()
        Me.Text_PoslePoiskCommandStartLisp2 = New System.Windows.Forms.TextBox()
        Me.TXT_PoslePoiskCommandStartLisp1 = New System.Windows.Forms.Label()
        Me.Text_PoslePoiskCommandStartLisp1 = New System.Windows.Forms.TextBox()
        Me.Check_PoslePoiskLisp2 = New System.Windows.Forms.CheckBox()
        Me.Button_PoslePoiskGetFileLisp1 = New System.Windows.Forms.Button()
        Me.Text_PoslePoiskPutLispFile2 = New System.Windows.Forms.TextBox()
        Me.Text_PoslePoiskPutLispFile1 = New System.Windows.Forms.TextBox()
        Me.Button_PoslePoiskGetFileLisp2 = New System.Windows.Forms.Button()
        Me.Check_PoslePoiskLisp1 = New System.Windows.Forms.CheckBox()
        Me.Panel_PoslePoiskScript = New System.Windows.Forms.Panel()
        Me.Check_PoslePoiskScript2 = New System.Windows.Forms.CheckBox()
        Me.Check_PoslePoiskScript1 = New System.Windows.Forms.CheckBox()
        Me.Text_PoslePoiskPutScriptFile2 = New System.Windows.Forms.TextBox()
        Me.Button_PoslePoiskGetFileScript1 = New System.Windows.Forms.Button()
        Me.Button_PoslePoiskGetFileScript2 = New System.Windows.Forms.Button()
        Me.Text_PoslePoiskPutScriptFile1 = New System.Windows.Forms.TextBox()
        Me.Panel_PoslePoiskComStr = New System.Windows.Forms.Panel()
        Me.Text_PoslePoiskComStrText = New System.Windows.Forms.TextBox()
        Me.Check_PoslePoiskComStr = New System.Windows.Forms.CheckBox()
        Me.Button_PoslePoiskSample = New System.Windows.Forms.Button()
        Me.Panel_PoslePoiskStart = New System.Windows.Forms.Panel()
        Me.Radio_PoslePoiskStartPublish = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePoiskStartPrint = New System.Windows.Forms.RadioButton()
        Me.Check_PoslePoiskStartPrintPublish = New System.Windows.Forms.CheckBox()
        Me.Check_PoslePoiskZadanieByFormat = New System.Windows.Forms.CheckBox()
        Me.Panel_PoslePoiskAll.SuspendLayout()
        Me.TableLayout_PoslePoisk.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PoslePoiskVipolnit.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PoslePoiskLisp.SuspendLayout()
        Me.Panel_PoslePoiskScript.SuspendLayout()
        Me.Panel_PoslePoiskComStr.SuspendLayout()
        Me.Panel_PoslePoiskStart.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_PoslePoiskAll
        '
        Me.Panel_PoslePoiskAll.AutoScroll = True
        Me.Panel_PoslePoiskAll.Controls.Add(Me.TableLayout_PoslePoisk)
        Me.Panel_PoslePoiskAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskAll.Location = New System.Drawing.Point(0, 0)
        Me.Panel_PoslePoiskAll.Name = "Panel_PoslePoiskAll"
        Me.Panel_PoslePoiskAll.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PoslePoiskAll.TabIndex = 57
        '
        'TableLayout_PoslePoisk
        '
        Me.TableLayout_PoslePoisk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayout_PoslePoisk.AutoSize = True
        Me.TableLayout_PoslePoisk.ColumnCount = 1
        Me.TableLayout_PoslePoisk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Button_PoslePoiskComStr, 0, 9)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Button_PoslePoiskScript, 0, 6)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Button_PoslePoiskLisp, 0, 3)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskSplit4, 0, 11)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskSplit3, 0, 8)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskSplit1, 0, 2)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskSplit2, 0, 5)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.PictureBox2, 0, 1)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.PictureBox3, 0, 12)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskVipolnit, 0, 0)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskLisp, 0, 4)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskScript, 0, 7)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskComStr, 0, 10)
        Me.TableLayout_PoslePoisk.Controls.Add(Me.Panel_PoslePoiskStart, 0, 13)
        Me.TableLayout_PoslePoisk.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_PoslePoisk.Name = "TableLayout_PoslePoisk"
        Me.TableLayout_PoslePoisk.RowCount = 14
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_PoslePoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_PoslePoisk.Size = New System.Drawing.Size(285, 704)
        Me.TableLayout_PoslePoisk.TabIndex = 55
        '
        'Button_PoslePoiskComStr
        '
        Me.Button_PoslePoiskComStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskComStr.Image = CType(resources.GetObject("Button_PoslePoiskComStr.Image"), System.Drawing.Image)
        Me.Button_PoslePoiskComStr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePoiskComStr.Location = New System.Drawing.Point(3, 436)
        Me.Button_PoslePoiskComStr.Name = "Button_PoslePoiskComStr"
        Me.Button_PoslePoiskComStr.Size = New System.Drawing.Size(279, 25)
        Me.Button_PoslePoiskComStr.TabIndex = 98
        Me.Button_PoslePoiskComStr.Text = "Команды в командную строку:"
        Me.Button_PoslePoiskComStr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePoiskComStr.UseVisualStyleBackColor = True
        '
        'Button_PoslePoiskScript
        '
        Me.Button_PoslePoiskScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskScript.Image = CType(resources.GetObject("Button_PoslePoiskScript.Image"), System.Drawing.Image)
        Me.Button_PoslePoiskScript.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePoiskScript.Location = New System.Drawing.Point(3, 335)
        Me.Button_PoslePoiskScript.Name = "Button_PoslePoiskScript"
        Me.Button_PoslePoiskScript.Size = New System.Drawing.Size(279, 25)
        Me.Button_PoslePoiskScript.TabIndex = 97
        Me.Button_PoslePoiskScript.Text = "Запустить Скрипт. Путь к файлу скрипта:"
        Me.Button_PoslePoiskScript.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePoiskScript.UseVisualStyleBackColor = True
        '
        'Button_PoslePoiskLisp
        '
        Me.Button_PoslePoiskLisp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskLisp.Image = CType(resources.GetObject("Button_PoslePoiskLisp.Image"), System.Drawing.Image)
        Me.Button_PoslePoiskLisp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePoiskLisp.Location = New System.Drawing.Point(3, 179)
        Me.Button_PoslePoiskLisp.Name = "Button_PoslePoiskLisp"
        Me.Button_PoslePoiskLisp.Size = New System.Drawing.Size(279, 25)
        Me.Button_PoslePoiskLisp.TabIndex = 96
        Me.Button_PoslePoiskLisp.Text = "Запустить Лисп. Путь к файлу лиспа:"
        Me.Button_PoslePoiskLisp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePoiskLisp.UseVisualStyleBackColor = True
        '
        'Panel_PoslePoiskSplit4
        '
        Me.Panel_PoslePoiskSplit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePoiskSplit4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePoiskSplit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePoiskSplit4.Location = New System.Drawing.Point(3, 610)
        Me.Panel_PoslePoiskSplit4.Name = "Panel_PoslePoiskSplit4"
        Me.Panel_PoslePoiskSplit4.Size = New System.Drawing.Size(279, 4)
        Me.Panel_PoslePoiskSplit4.TabIndex = 91
        '
        'Panel_PoslePoiskSplit3
        '
        Me.Panel_PoslePoiskSplit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePoiskSplit3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePoiskSplit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePoiskSplit3.Location = New System.Drawing.Point(3, 426)
        Me.Panel_PoslePoiskSplit3.Name = "Panel_PoslePoiskSplit3"
        Me.Panel_PoslePoiskSplit3.Size = New System.Drawing.Size(279, 4)
        Me.Panel_PoslePoiskSplit3.TabIndex = 87
        '
        'Panel_PoslePoiskSplit1
        '
        Me.Panel_PoslePoiskSplit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePoiskSplit1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePoiskSplit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePoiskSplit1.Location = New System.Drawing.Point(3, 169)
        Me.Panel_PoslePoiskSplit1.Name = "Panel_PoslePoiskSplit1"
        Me.Panel_PoslePoiskSplit1.Size = New System.Drawing.Size(279, 4)
        Me.Panel_PoslePoiskSplit1.TabIndex = 86
        '
        'Panel_PoslePoiskSplit2
        '
        Me.Panel_PoslePoiskSplit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePoiskSplit2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePoiskSplit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePoiskSplit2.Location = New System.Drawing.Point(3, 325)
        Me.Panel_PoslePoiskSplit2.Name = "Panel_PoslePoiskSplit2"
        Me.Panel_PoslePoiskSplit2.Size = New System.Drawing.Size(279, 4)
        Me.Panel_PoslePoiskSplit2.TabIndex = 85
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 139)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 94
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 620)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 95
        Me.PictureBox3.TabStop = False
        '
        'Panel_PoslePoiskVipolnit
        '
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Panel_PoslePoiskViewports)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Check_PoslePoiskCreateNewString)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Check_PoslePoiskViewports)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Radio_PoslePoiskNEVidelitRamki)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Radio_PoslePoiskVidelitRamki)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.Check_PoslePoiskVidelitRamki)
        Me.Panel_PoslePoiskVipolnit.Controls.Add(Me.PictureBox1)
        Me.Panel_PoslePoiskVipolnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskVipolnit.Location = New System.Drawing.Point(3, 3)
        Me.Panel_PoslePoiskVipolnit.Name = "Panel_PoslePoiskVipolnit"
        Me.Panel_PoslePoiskVipolnit.Size = New System.Drawing.Size(279, 130)
        Me.Panel_PoslePoiskVipolnit.TabIndex = 101
        '
        'Panel_PoslePoiskViewports
        '
        Me.Panel_PoslePoiskViewports.Controls.Add(Me.Radio_PoslePoiskViewportsOFF)
        Me.Panel_PoslePoiskViewports.Controls.Add(Me.Radio_PoslePoiskViewportsON)
        Me.Panel_PoslePoiskViewports.Location = New System.Drawing.Point(93, 48)
        Me.Panel_PoslePoiskViewports.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_PoslePoiskViewports.Name = "Panel_PoslePoiskViewports"
        Me.Panel_PoslePoiskViewports.Size = New System.Drawing.Size(180, 19)
        Me.Panel_PoslePoiskViewports.TabIndex = 58
        '
        'Radio_PoslePoiskViewportsOFF
        '
        Me.Radio_PoslePoiskViewportsOFF.AutoSize = True
        Me.Radio_PoslePoiskViewportsOFF.Enabled = False
        Me.Radio_PoslePoiskViewportsOFF.Location = New System.Drawing.Point(91, 1)
        Me.Radio_PoslePoiskViewportsOFF.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskViewportsOFF.Name = "Radio_PoslePoiskViewportsOFF"
        Me.Radio_PoslePoiskViewportsOFF.Size = New System.Drawing.Size(84, 17)
        Me.Radio_PoslePoiskViewportsOFF.TabIndex = 1
        Me.Radio_PoslePoiskViewportsOFF.Text = "Выключить"
        Me.Radio_PoslePoiskViewportsOFF.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskViewportsON
        '
        Me.Radio_PoslePoiskViewportsON.AutoSize = True
        Me.Radio_PoslePoiskViewportsON.Checked = True
        Me.Radio_PoslePoiskViewportsON.Enabled = False
        Me.Radio_PoslePoiskViewportsON.Location = New System.Drawing.Point(1, 1)
        Me.Radio_PoslePoiskViewportsON.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskViewportsON.Name = "Radio_PoslePoiskViewportsON"
        Me.Radio_PoslePoiskViewportsON.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PoslePoiskViewportsON.TabIndex = 0
        Me.Radio_PoslePoiskViewportsON.TabStop = True
        Me.Radio_PoslePoiskViewportsON.Text = "Включить"
        Me.Radio_PoslePoiskViewportsON.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskCreateNewString
        '
        Me.Check_PoslePoiskCreateNewString.AutoSize = True
        Me.Check_PoslePoiskCreateNewString.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskCreateNewString.Location = New System.Drawing.Point(4, 71)
        Me.Check_PoslePoiskCreateNewString.Name = "Check_PoslePoiskCreateNewString"
        Me.Check_PoslePoiskCreateNewString.Size = New System.Drawing.Size(202, 17)
        Me.Check_PoslePoiskCreateNewString.TabIndex = 13
        Me.Check_PoslePoiskCreateNewString.Text = "Создать новую текстовую строку"
        Me.Check_PoslePoiskCreateNewString.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskViewports
        '
        Me.Check_PoslePoiskViewports.AutoSize = True
        Me.Check_PoslePoiskViewports.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskViewports.Location = New System.Drawing.Point(4, 50)
        Me.Check_PoslePoiskViewports.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PoslePoiskViewports.Name = "Check_PoslePoiskViewports"
        Me.Check_PoslePoiskViewports.Size = New System.Drawing.Size(79, 17)
        Me.Check_PoslePoiskViewports.TabIndex = 57
        Me.Check_PoslePoiskViewports.Text = "Вьюпорты"
        Me.Check_PoslePoiskViewports.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskNEVidelitRamki
        '
        Me.Radio_PoslePoiskNEVidelitRamki.AutoSize = True
        Me.Radio_PoslePoiskNEVidelitRamki.Enabled = False
        Me.Radio_PoslePoiskNEVidelitRamki.Location = New System.Drawing.Point(184, 30)
        Me.Radio_PoslePoiskNEVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskNEVidelitRamki.Name = "Radio_PoslePoiskNEVidelitRamki"
        Me.Radio_PoslePoiskNEVidelitRamki.Size = New System.Drawing.Size(74, 17)
        Me.Radio_PoslePoiskNEVidelitRamki.TabIndex = 1
        Me.Radio_PoslePoiskNEVidelitRamki.Text = "Очистить"
        Me.Radio_PoslePoiskNEVidelitRamki.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskVidelitRamki
        '
        Me.Radio_PoslePoiskVidelitRamki.AutoSize = True
        Me.Radio_PoslePoiskVidelitRamki.Checked = True
        Me.Radio_PoslePoiskVidelitRamki.Enabled = False
        Me.Radio_PoslePoiskVidelitRamki.Location = New System.Drawing.Point(94, 30)
        Me.Radio_PoslePoiskVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskVidelitRamki.Name = "Radio_PoslePoiskVidelitRamki"
        Me.Radio_PoslePoiskVidelitRamki.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PoslePoiskVidelitRamki.TabIndex = 0
        Me.Radio_PoslePoiskVidelitRamki.TabStop = True
        Me.Radio_PoslePoiskVidelitRamki.Text = "Выделить"
        Me.Radio_PoslePoiskVidelitRamki.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskVidelitRamki
        '
        Me.Check_PoslePoiskVidelitRamki.AutoSize = True
        Me.Check_PoslePoiskVidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskVidelitRamki.Location = New System.Drawing.Point(4, 31)
        Me.Check_PoslePoiskVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PoslePoiskVidelitRamki.Name = "Check_PoslePoiskVidelitRamki"
        Me.Check_PoslePoiskVidelitRamki.Size = New System.Drawing.Size(83, 17)
        Me.Check_PoslePoiskVidelitRamki.TabIndex = 57
        Me.Check_PoslePoiskVidelitRamki.Text = "Выделение"
        Me.Check_PoslePoiskVidelitRamki.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 93
        Me.PictureBox1.TabStop = False
        '
        'Panel_PoslePoiskLisp
        '
        Me.Panel_PoslePoiskLisp.AutoSize = True
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.TXT_PoslePoiskCommandStartLisp2)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Text_PoslePoiskCommandStartLisp2)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.TXT_PoslePoiskCommandStartLisp1)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Text_PoslePoiskCommandStartLisp1)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Check_PoslePoiskLisp2)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Button_PoslePoiskGetFileLisp1)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Text_PoslePoiskPutLispFile2)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Text_PoslePoiskPutLispFile1)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Button_PoslePoiskGetFileLisp2)
        Me.Panel_PoslePoiskLisp.Controls.Add(Me.Check_PoslePoiskLisp1)
        Me.Panel_PoslePoiskLisp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskLisp.Location = New System.Drawing.Point(3, 210)
        Me.Panel_PoslePoiskLisp.Name = "Panel_PoslePoiskLisp"
        Me.Panel_PoslePoiskLisp.Size = New System.Drawing.Size(279, 109)
        Me.Panel_PoslePoiskLisp.TabIndex = 102
        Me.Panel_PoslePoiskLisp.Visible = False
        '
        'TXT_PoslePoiskCommandStartLisp2
        '
        Me.TXT_PoslePoiskCommandStartLisp2.AutoSize = True
        Me.TXT_PoslePoiskCommandStartLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PoslePoiskCommandStartLisp2.Location = New System.Drawing.Point(21, 88)
        Me.TXT_PoslePoiskCommandStartLisp2.Name = "TXT_PoslePoiskCommandStartLisp2"
        Me.TXT_PoslePoiskCommandStartLisp2.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PoslePoiskCommandStartLisp2.TabIndex = 0
        Me.TXT_PoslePoiskCommandStartLisp2.Text = "Команда запуска:"
        '
        'Text_PoslePoiskCommandStartLisp2
        '
        Me.Text_PoslePoiskCommandStartLisp2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskCommandStartLisp2.Location = New System.Drawing.Point(128, 85)
        Me.Text_PoslePoiskCommandStartLisp2.Name = "Text_PoslePoiskCommandStartLisp2"
        Me.Text_PoslePoiskCommandStartLisp2.Size = New System.Drawing.Size(148, 21)
        Me.Text_PoslePoiskCommandStartLisp2.TabIndex = 1
        '
        'TXT_PoslePoiskCommandStartLisp1
        '
        Me.TXT_PoslePoiskCommandStartLisp1.AutoSize = True
        Me.TXT_PoslePoiskCommandStartLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PoslePoiskCommandStartLisp1.Location = New System.Drawing.Point(21, 34)
        Me.TXT_PoslePoiskCommandStartLisp1.Name = "TXT_PoslePoiskCommandStartLisp1"
        Me.TXT_PoslePoiskCommandStartLisp1.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PoslePoiskCommandStartLisp1.TabIndex = 0
        Me.TXT_PoslePoiskCommandStartLisp1.Text = "Команда запуска:"
        '
        'Text_PoslePoiskCommandStartLisp1
        '
        Me.Text_PoslePoiskCommandStartLisp1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskCommandStartLisp1.Location = New System.Drawing.Point(128, 31)
        Me.Text_PoslePoiskCommandStartLisp1.Name = "Text_PoslePoiskCommandStartLisp1"
        Me.Text_PoslePoiskCommandStartLisp1.Size = New System.Drawing.Size(148, 21)
        Me.Text_PoslePoiskCommandStartLisp1.TabIndex = 1
        '
        'Check_PoslePoiskLisp2
        '
        Me.Check_PoslePoiskLisp2.AutoSize = True
        Me.Check_PoslePoiskLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskLisp2.Location = New System.Drawing.Point(3, 62)
        Me.Check_PoslePoiskLisp2.Name = "Check_PoslePoiskLisp2"
        Me.Check_PoslePoiskLisp2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePoiskLisp2.TabIndex = 53
        Me.Check_PoslePoiskLisp2.UseVisualStyleBackColor = True
        '
        'Button_PoslePoiskGetFileLisp1
        '
        Me.Button_PoslePoiskGetFileLisp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskGetFileLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePoiskGetFileLisp1.Location = New System.Drawing.Point(241, 3)
        Me.Button_PoslePoiskGetFileLisp1.Name = "Button_PoslePoiskGetFileLisp1"
        Me.Button_PoslePoiskGetFileLisp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePoiskGetFileLisp1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePoiskGetFileLisp1.TabIndex = 51
        Me.Button_PoslePoiskGetFileLisp1.Text = "..."
        Me.Button_PoslePoiskGetFileLisp1.UseVisualStyleBackColor = True
        '
        'Text_PoslePoiskPutLispFile2
        '
        Me.Text_PoslePoiskPutLispFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskPutLispFile2.Location = New System.Drawing.Point(24, 58)
        Me.Text_PoslePoiskPutLispFile2.Name = "Text_PoslePoiskPutLispFile2"
        Me.Text_PoslePoiskPutLispFile2.Size = New System.Drawing.Size(211, 21)
        Me.Text_PoslePoiskPutLispFile2.TabIndex = 0
        Me.Text_PoslePoiskPutLispFile2.Text = "C:\test.lsp"
        '
        'Text_PoslePoiskPutLispFile1
        '
        Me.Text_PoslePoiskPutLispFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskPutLispFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PoslePoiskPutLispFile1.Name = "Text_PoslePoiskPutLispFile1"
        Me.Text_PoslePoiskPutLispFile1.Size = New System.Drawing.Size(211, 21)
        Me.Text_PoslePoiskPutLispFile1.TabIndex = 0
        Me.Text_PoslePoiskPutLispFile1.Text = "C:\test.lsp"
        '
        'Button_PoslePoiskGetFileLisp2
        '
        Me.Button_PoslePoiskGetFileLisp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskGetFileLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePoiskGetFileLisp2.Location = New System.Drawing.Point(241, 58)
        Me.Button_PoslePoiskGetFileLisp2.Name = "Button_PoslePoiskGetFileLisp2"
        Me.Button_PoslePoiskGetFileLisp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePoiskGetFileLisp2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePoiskGetFileLisp2.TabIndex = 51
        Me.Button_PoslePoiskGetFileLisp2.Text = "..."
        Me.Button_PoslePoiskGetFileLisp2.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskLisp1
        '
        Me.Check_PoslePoiskLisp1.AutoSize = True
        Me.Check_PoslePoiskLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskLisp1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PoslePoiskLisp1.Name = "Check_PoslePoiskLisp1"
        Me.Check_PoslePoiskLisp1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePoiskLisp1.TabIndex = 50
        Me.Check_PoslePoiskLisp1.UseVisualStyleBackColor = True
        '
        'Panel_PoslePoiskScript
        '
        Me.Panel_PoslePoiskScript.AutoSize = True
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Check_PoslePoiskScript2)
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Check_PoslePoiskScript1)
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Text_PoslePoiskPutScriptFile2)
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Button_PoslePoiskGetFileScript1)
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Button_PoslePoiskGetFileScript2)
        Me.Panel_PoslePoiskScript.Controls.Add(Me.Text_PoslePoiskPutScriptFile1)
        Me.Panel_PoslePoiskScript.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskScript.Location = New System.Drawing.Point(3, 366)
        Me.Panel_PoslePoiskScript.Name = "Panel_PoslePoiskScript"
        Me.Panel_PoslePoiskScript.Size = New System.Drawing.Size(279, 54)
        Me.Panel_PoslePoiskScript.TabIndex = 103
        Me.Panel_PoslePoiskScript.Visible = False
        '
        'Check_PoslePoiskScript2
        '
        Me.Check_PoslePoiskScript2.AutoSize = True
        Me.Check_PoslePoiskScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskScript2.Location = New System.Drawing.Point(3, 34)
        Me.Check_PoslePoiskScript2.Name = "Check_PoslePoiskScript2"
        Me.Check_PoslePoiskScript2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePoiskScript2.TabIndex = 53
        Me.Check_PoslePoiskScript2.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskScript1
        '
        Me.Check_PoslePoiskScript1.AutoSize = True
        Me.Check_PoslePoiskScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskScript1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PoslePoiskScript1.Name = "Check_PoslePoiskScript1"
        Me.Check_PoslePoiskScript1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePoiskScript1.TabIndex = 50
        Me.Check_PoslePoiskScript1.UseVisualStyleBackColor = True
        '
        'Text_PoslePoiskPutScriptFile2
        '
        Me.Text_PoslePoiskPutScriptFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskPutScriptFile2.Location = New System.Drawing.Point(24, 30)
        Me.Text_PoslePoiskPutScriptFile2.Name = "Text_PoslePoiskPutScriptFile2"
        Me.Text_PoslePoiskPutScriptFile2.Size = New System.Drawing.Size(211, 21)
        Me.Text_PoslePoiskPutScriptFile2.TabIndex = 0
        Me.Text_PoslePoiskPutScriptFile2.Text = "C:\test.scr"
        '
        'Button_PoslePoiskGetFileScript1
        '
        Me.Button_PoslePoiskGetFileScript1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskGetFileScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePoiskGetFileScript1.Location = New System.Drawing.Point(241, 3)
        Me.Button_PoslePoiskGetFileScript1.Name = "Button_PoslePoiskGetFileScript1"
        Me.Button_PoslePoiskGetFileScript1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePoiskGetFileScript1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePoiskGetFileScript1.TabIndex = 51
        Me.Button_PoslePoiskGetFileScript1.Text = "..."
        Me.Button_PoslePoiskGetFileScript1.UseVisualStyleBackColor = True
        '
        'Button_PoslePoiskGetFileScript2
        '
        Me.Button_PoslePoiskGetFileScript2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskGetFileScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePoiskGetFileScript2.Location = New System.Drawing.Point(241, 30)
        Me.Button_PoslePoiskGetFileScript2.Name = "Button_PoslePoiskGetFileScript2"
        Me.Button_PoslePoiskGetFileScript2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePoiskGetFileScript2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePoiskGetFileScript2.TabIndex = 51
        Me.Button_PoslePoiskGetFileScript2.Text = "..."
        Me.Button_PoslePoiskGetFileScript2.UseVisualStyleBackColor = True
        '
        'Text_PoslePoiskPutScriptFile1
        '
        Me.Text_PoslePoiskPutScriptFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskPutScriptFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PoslePoiskPutScriptFile1.Name = "Text_PoslePoiskPutScriptFile1"
        Me.Text_PoslePoiskPutScriptFile1.Size = New System.Drawing.Size(211, 21)
        Me.Text_PoslePoiskPutScriptFile1.TabIndex = 0
        Me.Text_PoslePoiskPutScriptFile1.Text = "C:\test.scr"
        '
        'Panel_PoslePoiskComStr
        '
        Me.Panel_PoslePoiskComStr.AutoSize = True
        Me.Panel_PoslePoiskComStr.Controls.Add(Me.Text_PoslePoiskComStrText)
        Me.Panel_PoslePoiskComStr.Controls.Add(Me.Check_PoslePoiskComStr)
        Me.Panel_PoslePoiskComStr.Controls.Add(Me.Button_PoslePoiskSample)
        Me.Panel_PoslePoiskComStr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskComStr.Location = New System.Drawing.Point(3, 467)
        Me.Panel_PoslePoiskComStr.Name = "Panel_PoslePoiskComStr"
        Me.Panel_PoslePoiskComStr.Size = New System.Drawing.Size(279, 137)
        Me.Panel_PoslePoiskComStr.TabIndex = 104
        Me.Panel_PoslePoiskComStr.Visible = False
        '
        'Text_PoslePoiskComStrText
        '
        Me.Text_PoslePoiskComStrText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePoiskComStrText.Location = New System.Drawing.Point(4, 34)
        Me.Text_PoslePoiskComStrText.Multiline = True
        Me.Text_PoslePoiskComStrText.Name = "Text_PoslePoiskComStrText"
        Me.Text_PoslePoiskComStrText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_PoslePoiskComStrText.Size = New System.Drawing.Size(271, 100)
        Me.Text_PoslePoiskComStrText.TabIndex = 0
        Me.Text_PoslePoiskComStrText.Text = resources.GetString("Text_PoslePoiskComStrText.Text")
        Me.Text_PoslePoiskComStrText.WordWrap = False
        '
        'Check_PoslePoiskComStr
        '
        Me.Check_PoslePoiskComStr.AutoSize = True
        Me.Check_PoslePoiskComStr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskComStr.Location = New System.Drawing.Point(4, 8)
        Me.Check_PoslePoiskComStr.Name = "Check_PoslePoiskComStr"
        Me.Check_PoslePoiskComStr.Size = New System.Drawing.Size(184, 17)
        Me.Check_PoslePoiskComStr.TabIndex = 9
        Me.Check_PoslePoiskComStr.Text = "Команды в командную строку:"
        Me.Check_PoslePoiskComStr.UseVisualStyleBackColor = True
        '
        'Button_PoslePoiskSample
        '
        Me.Button_PoslePoiskSample.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePoiskSample.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePoiskSample.Location = New System.Drawing.Point(181, 3)
        Me.Button_PoslePoiskSample.Name = "Button_PoslePoiskSample"
        Me.Button_PoslePoiskSample.Size = New System.Drawing.Size(95, 25)
        Me.Button_PoslePoiskSample.TabIndex = 54
        Me.Button_PoslePoiskSample.Text = "Примеры"
        Me.Button_PoslePoiskSample.UseVisualStyleBackColor = True
        '
        'Panel_PoslePoiskStart
        '
        Me.Panel_PoslePoiskStart.AutoSize = True
        Me.Panel_PoslePoiskStart.Controls.Add(Me.Radio_PoslePoiskStartPublish)
        Me.Panel_PoslePoiskStart.Controls.Add(Me.Radio_PoslePoiskStartPrint)
        Me.Panel_PoslePoiskStart.Controls.Add(Me.Check_PoslePoiskStartPrintPublish)
        Me.Panel_PoslePoiskStart.Controls.Add(Me.Check_PoslePoiskZadanieByFormat)
        Me.Panel_PoslePoiskStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePoiskStart.Location = New System.Drawing.Point(3, 650)
        Me.Panel_PoslePoiskStart.Name = "Panel_PoslePoiskStart"
        Me.Panel_PoslePoiskStart.Size = New System.Drawing.Size(279, 51)
        Me.Panel_PoslePoiskStart.TabIndex = 105
        '
        'Radio_PoslePoiskStartPublish
        '
        Me.Radio_PoslePoiskStartPublish.AutoSize = True
        Me.Radio_PoslePoiskStartPublish.Enabled = False
        Me.Radio_PoslePoiskStartPublish.Location = New System.Drawing.Point(184, 26)
        Me.Radio_PoslePoiskStartPublish.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskStartPublish.Name = "Radio_PoslePoiskStartPublish"
        Me.Radio_PoslePoiskStartPublish.Size = New System.Drawing.Size(86, 17)
        Me.Radio_PoslePoiskStartPublish.TabIndex = 13
        Me.Radio_PoslePoiskStartPublish.Text = "Публикация"
        Me.Radio_PoslePoiskStartPublish.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskStartPrint
        '
        Me.Radio_PoslePoiskStartPrint.AutoSize = True
        Me.Radio_PoslePoiskStartPrint.Checked = True
        Me.Radio_PoslePoiskStartPrint.Enabled = False
        Me.Radio_PoslePoiskStartPrint.Location = New System.Drawing.Point(96, 26)
        Me.Radio_PoslePoiskStartPrint.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePoiskStartPrint.Name = "Radio_PoslePoiskStartPrint"
        Me.Radio_PoslePoiskStartPrint.Size = New System.Drawing.Size(74, 17)
        Me.Radio_PoslePoiskStartPrint.TabIndex = 12
        Me.Radio_PoslePoiskStartPrint.TabStop = True
        Me.Radio_PoslePoiskStartPrint.Text = "Печатать"
        Me.Radio_PoslePoiskStartPrint.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskStartPrintPublish
        '
        Me.Check_PoslePoiskStartPrintPublish.AutoSize = True
        Me.Check_PoslePoiskStartPrintPublish.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePoiskStartPrintPublish.Location = New System.Drawing.Point(4, 27)
        Me.Check_PoslePoiskStartPrintPublish.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PoslePoiskStartPrintPublish.Name = "Check_PoslePoiskStartPrintPublish"
        Me.Check_PoslePoiskStartPrintPublish.Size = New System.Drawing.Size(79, 17)
        Me.Check_PoslePoiskStartPrintPublish.TabIndex = 11
        Me.Check_PoslePoiskStartPrintPublish.Text = "Запустить"
        Me.Check_PoslePoiskStartPrintPublish.UseVisualStyleBackColor = True
        '
        'Check_PoslePoiskZadanieByFormat
        '
        Me.Check_PoslePoiskZadanieByFormat.AutoSize = True
        Me.Check_PoslePoiskZadanieByFormat.Location = New System.Drawing.Point(4, 6)
        Me.Check_PoslePoiskZadanieByFormat.Name = "Check_PoslePoiskZadanieByFormat"
        Me.Check_PoslePoiskZadanieByFormat.Size = New System.Drawing.Size(189, 17)
        Me.Check_PoslePoiskZadanieByFormat.TabIndex = 100
        Me.Check_PoslePoiskZadanieByFormat.Text = "Задание - Разделить по Формат"
        Me.Check_PoslePoiskZadanieByFormat.UseVisualStyleBackColor = True
        '
        'ZControlDeystviePoslePoisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_PoslePoiskAll)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlDeystviePoslePoisk"
        Me.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PoslePoiskAll.ResumeLayout(False)
        Me.Panel_PoslePoiskAll.PerformLayout()
        Me.TableLayout_PoslePoisk.ResumeLayout(False)
        Me.TableLayout_PoslePoisk.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PoslePoiskVipolnit.ResumeLayout(False)
        Me.Panel_PoslePoiskVipolnit.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PoslePoiskLisp.ResumeLayout(False)
        Me.Panel_PoslePoiskLisp.PerformLayout()
        Me.Panel_PoslePoiskScript.ResumeLayout(False)
        Me.Panel_PoslePoiskScript.PerformLayout()
        Me.Panel_PoslePoiskComStr.ResumeLayout(False)
        Me.Panel_PoslePoiskComStr.PerformLayout()
        Me.Panel_PoslePoiskStart.ResumeLayout(False)
        Me.Panel_PoslePoiskStart.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_PoslePoiskAll As Panel

    Friend WithEvents TableLayout_PoslePoisk As TableLayoutPanel
    Friend WithEvents Text_PoslePoiskComStrText As TextBox
    Friend WithEvents Panel_PoslePoiskSplit3 As Panel
    Friend WithEvents Panel_PoslePoiskSplit1 As Panel
    Friend WithEvents Panel_PoslePoiskSplit2 As Panel
    Friend WithEvents Check_PoslePoiskScript1 As CheckBox
    Friend WithEvents Text_PoslePoiskPutScriptFile1 As TextBox
    Public WithEvents Button_PoslePoiskGetFileScript1 As Button
    Friend WithEvents Check_PoslePoiskScript2 As CheckBox
    Friend WithEvents Text_PoslePoiskPutScriptFile2 As TextBox
    Public WithEvents Button_PoslePoiskGetFileScript2 As Button
    Friend WithEvents Text_PoslePoiskCommandStartLisp1 As TextBox
    Friend WithEvents TXT_PoslePoiskCommandStartLisp1 As Label
    Friend WithEvents Text_PoslePoiskCommandStartLisp2 As TextBox
    Friend WithEvents TXT_PoslePoiskCommandStartLisp2 As Label
    Friend WithEvents Check_PoslePoiskLisp2 As CheckBox
    Friend WithEvents Text_PoslePoiskPutLispFile2 As TextBox
    Friend WithEvents Check_PoslePoiskLisp1 As CheckBox
    Friend WithEvents Text_PoslePoiskPutLispFile1 As TextBox
    Public WithEvents Button_PoslePoiskGetFileLisp1 As Button
    Public WithEvents Button_PoslePoiskGetFileLisp2 As Button
    Friend WithEvents Button_PoslePoiskSample As Button
    Friend WithEvents Check_PoslePoiskComStr As CheckBox
    Friend WithEvents Check_PoslePoiskCreateNewString As CheckBox
    Friend WithEvents Check_PoslePoiskVidelitRamki As CheckBox
    Friend WithEvents Radio_PoslePoiskVidelitRamki As RadioButton
    Friend WithEvents Radio_PoslePoiskNEVidelitRamki As RadioButton
    Friend WithEvents Check_PoslePoiskStartPrintPublish As CheckBox
    Friend WithEvents Radio_PoslePoiskStartPrint As RadioButton
    Friend WithEvents Radio_PoslePoiskStartPublish As RadioButton
    Friend WithEvents Panel_PoslePoiskSplit4 As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Check_PoslePoiskViewports As CheckBox
    Friend WithEvents Radio_PoslePoiskViewportsON As RadioButton
    Friend WithEvents Radio_PoslePoiskViewportsOFF As RadioButton
    Friend WithEvents Button_PoslePoiskLisp As Button
    Friend WithEvents Button_PoslePoiskScript As Button
    Friend WithEvents Button_PoslePoiskComStr As Button
    Friend WithEvents Check_PoslePoiskZadanieByFormat As CheckBox
    Friend WithEvents Panel_PoslePoiskVipolnit As Panel
    Friend WithEvents Panel_PoslePoiskLisp As Panel
    Friend WithEvents Panel_PoslePoiskScript As Panel
    Friend WithEvents Panel_PoslePoiskComStr As Panel
    Friend WithEvents Panel_PoslePoiskStart As Panel
    Friend WithEvents Panel_PoslePoiskViewports As Panel
End Class
