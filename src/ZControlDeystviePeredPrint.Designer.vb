<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlDeystviePeredPrint
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlDeystviePeredPrint))
        Me.Panel_PeredPrintAll = New System.Windows.Forms.Panel()
        Me.TableLayout_PeredPrint = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_PeredPrintComStr = New System.Windows.Forms.Button()
        Me.Button_PeredPrintScript = New System.Windows.Forms.Button()
        Me.Button_PeredPrintLisp = New System.Windows.Forms.Button()
        Me.Panel_PeredPrintSplit4 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPrintSplit3 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPrintSplit1 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPrintSplit2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel_PeredPrintVipolnit = New System.Windows.Forms.Panel()
        Me.Panel_PeredPrintViewportsGroup = New System.Windows.Forms.Panel()
        Me.Radio_PeredPrintViewportsOFF = New System.Windows.Forms.RadioButton()
        Me.Radio_PeredPrintViewportsON = New System.Windows.Forms.RadioButton()
        Me.Check_PeredPrintCreateNewString = New System.Windows.Forms.CheckBox()
        Me.Check_PeredPrintViewports = New System.Windows.Forms.CheckBox()
        Me.Radio_PeredPrintNEVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Radio_PeredPrintVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Check_PeredPrintVidelitRamki = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_PeredPrintLisp = New System.Windows.Forms.Panel()
        Me.TXT_PeredPrintCommandStartLisp2 = New System.Windows.Forms.Label()
        Me.Text_PeredPrintCommandStartLisp2 = New System.Windows.Forms.TextBox()
        Me.TXT_PeredPrintCommandStartLisp1 = New System.Windows.Forms.Label()
        Me.Text_PeredPrintCommandStartLisp1 = New System.Windows.Forms.TextBox()
        Me.Check_PeredPrintLisp2 = New System.Windows.Forms.CheckBox()
        Me.Button_PeredPrintGetFileLisp1 = New System.Windows.Forms.Button()
        Me.Text_PeredPrintPutLispFile2 = New System.Windows.Forms.TextBox()
        Me.Text_PeredPrintPutLispFile1 = New System.Windows.Forms.TextBox()
        Me.Button_PeredPrintGetFileLisp2 = New System.Windows.Forms.Button()
        Me.Check_PeredPrintLisp1 = New System.Windows.Forms.CheckBox()
        Me.Panel_PeredPrintScript = New System.Windows.Forms.Panel()
        Me.Check_PeredPrintScript2 = New System.Windows.Forms.CheckBox()
        Me.Check_PeredPrintScript1 = New System.Windows.Forms.CheckBox()
        Me.Text_PeredPrintPutScriptFile2 = New System.Windows.Forms.TextBox()
        Me.Button_PeredPrintGetFileScript1 = New System.Windows.Forms.Button()
        Me.Button_PeredPrintGetFileScript2 = New System.Windows.Forms.Button()
        Me.Text_PeredPrintPutScriptFile1 = New System.Windows.Forms.TextBox()
        Me.Panel_PeredPrintComStr = New System.Windows.Forms.Panel()
        Me.Text_PeredPrintComStrText = New System.Windows.Forms.TextBox()
        Me.Check_PeredPrintComStr = New System.Windows.Forms.CheckBox()
        Me.Button_PeredPrintSample = New System.Windows.Forms.Button()
        Me.Panel_PeredPrintAll.SuspendLayout()
        Me.TableLayout_PeredPrint.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PeredPrintVipolnit.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PeredPrintLisp.SuspendLayout()
        Me.Panel_PeredPrintScript.SuspendLayout()
        Me.Panel_PeredPrintComStr.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_PeredPrintAll
        '
        Me.Panel_PeredPrintAll.AutoScroll = True
        Me.Panel_PeredPrintAll.Controls.Add(Me.TableLayout_PeredPrint)
        Me.Panel_PeredPrintAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintAll.Location = New System.Drawing.Point(0, 0)
        Me.Panel_PeredPrintAll.Name = "Panel_PeredPrintAll"
        Me.Panel_PeredPrintAll.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PeredPrintAll.TabIndex = 57
        '
        'TableLayout_PeredPrint
        '
        Me.TableLayout_PeredPrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayout_PeredPrint.AutoSize = True
        Me.TableLayout_PeredPrint.ColumnCount = 1
        Me.TableLayout_PeredPrint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_PeredPrint.Controls.Add(Me.Button_PeredPrintComStr, 0, 9)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Button_PeredPrintScript, 0, 6)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Button_PeredPrintLisp, 0, 3)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintSplit4, 0, 11)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintSplit3, 0, 8)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintSplit1, 0, 2)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintSplit2, 0, 5)
        Me.TableLayout_PeredPrint.Controls.Add(Me.PictureBox2, 0, 1)
        Me.TableLayout_PeredPrint.Controls.Add(Me.PictureBox3, 0, 12)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintVipolnit, 0, 0)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintLisp, 0, 4)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintScript, 0, 7)
        Me.TableLayout_PeredPrint.Controls.Add(Me.Panel_PeredPrintComStr, 0, 10)
        Me.TableLayout_PeredPrint.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_PeredPrint.Name = "TableLayout_PeredPrint"
        Me.TableLayout_PeredPrint.RowCount = 13
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayout_PeredPrint.Size = New System.Drawing.Size(281, 654)
        Me.TableLayout_PeredPrint.TabIndex = 55
        '
        'Button_PeredPrintComStr
        '
        Me.Button_PeredPrintComStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintComStr.Image = CType(resources.GetObject("Button_PeredPrintComStr.Image"), System.Drawing.Image)
        Me.Button_PeredPrintComStr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPrintComStr.Location = New System.Drawing.Point(3, 438)
        Me.Button_PeredPrintComStr.Name = "Button_PeredPrintComStr"
        Me.Button_PeredPrintComStr.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPrintComStr.TabIndex = 97
        Me.Button_PeredPrintComStr.Text = "Команды в командную строку:"
        Me.Button_PeredPrintComStr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPrintComStr.UseVisualStyleBackColor = True
        '
        'Button_PeredPrintScript
        '
        Me.Button_PeredPrintScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintScript.Image = CType(resources.GetObject("Button_PeredPrintScript.Image"), System.Drawing.Image)
        Me.Button_PeredPrintScript.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPrintScript.Location = New System.Drawing.Point(3, 336)
        Me.Button_PeredPrintScript.Name = "Button_PeredPrintScript"
        Me.Button_PeredPrintScript.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPrintScript.TabIndex = 96
        Me.Button_PeredPrintScript.Text = "Запустить Скрипт. Путь к файлу скрипта:"
        Me.Button_PeredPrintScript.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPrintScript.UseVisualStyleBackColor = True
        '
        'Button_PeredPrintLisp
        '
        Me.Button_PeredPrintLisp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintLisp.Image = CType(resources.GetObject("Button_PeredPrintLisp.Image"), System.Drawing.Image)
        Me.Button_PeredPrintLisp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPrintLisp.Location = New System.Drawing.Point(3, 179)
        Me.Button_PeredPrintLisp.Name = "Button_PeredPrintLisp"
        Me.Button_PeredPrintLisp.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPrintLisp.TabIndex = 95
        Me.Button_PeredPrintLisp.Text = "Запустить Лисп. Путь к файлу лиспа:"
        Me.Button_PeredPrintLisp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPrintLisp.UseVisualStyleBackColor = True
        '
        'Panel_PeredPrintSplit4
        '
        Me.Panel_PeredPrintSplit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPrintSplit4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPrintSplit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPrintSplit4.Location = New System.Drawing.Point(3, 612)
        Me.Panel_PeredPrintSplit4.Name = "Panel_PeredPrintSplit4"
        Me.Panel_PeredPrintSplit4.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPrintSplit4.TabIndex = 94
        '
        'Panel_PeredPrintSplit3
        '
        Me.Panel_PeredPrintSplit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPrintSplit3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPrintSplit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPrintSplit3.Location = New System.Drawing.Point(3, 428)
        Me.Panel_PeredPrintSplit3.Name = "Panel_PeredPrintSplit3"
        Me.Panel_PeredPrintSplit3.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPrintSplit3.TabIndex = 87
        '
        'Panel_PeredPrintSplit1
        '
        Me.Panel_PeredPrintSplit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPrintSplit1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPrintSplit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPrintSplit1.Location = New System.Drawing.Point(3, 169)
        Me.Panel_PeredPrintSplit1.Name = "Panel_PeredPrintSplit1"
        Me.Panel_PeredPrintSplit1.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPrintSplit1.TabIndex = 86
        '
        'Panel_PeredPrintSplit2
        '
        Me.Panel_PeredPrintSplit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPrintSplit2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPrintSplit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPrintSplit2.Location = New System.Drawing.Point(3, 326)
        Me.Panel_PeredPrintSplit2.Name = "Panel_PeredPrintSplit2"
        Me.Panel_PeredPrintSplit2.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPrintSplit2.TabIndex = 85
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 139)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 92
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 622)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 93
        Me.PictureBox3.TabStop = False
        '
        'Panel_PeredPrintVipolnit
        '
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Panel_PeredPrintViewportsGroup)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Check_PeredPrintCreateNewString)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Check_PeredPrintViewports)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Radio_PeredPrintNEVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Radio_PeredPrintVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Check_PeredPrintVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.PictureBox1)
        Me.Panel_PeredPrintVipolnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintVipolnit.Location = New System.Drawing.Point(3, 3)
        Me.Panel_PeredPrintVipolnit.Name = "Panel_PeredPrintVipolnit"
        Me.Panel_PeredPrintVipolnit.Size = New System.Drawing.Size(275, 130)
        Me.Panel_PeredPrintVipolnit.TabIndex = 99
        '
        'Panel_PeredPrintViewportsGroup
        '
        Me.Panel_PeredPrintViewportsGroup.Controls.Add(Me.Radio_PeredPrintViewportsOFF)
        Me.Panel_PeredPrintViewportsGroup.Controls.Add(Me.Radio_PeredPrintViewportsON)
        Me.Panel_PeredPrintViewportsGroup.Location = New System.Drawing.Point(92, 49)
        Me.Panel_PeredPrintViewportsGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_PeredPrintViewportsGroup.Name = "Panel_PeredPrintViewportsGroup"
        Me.Panel_PeredPrintViewportsGroup.Size = New System.Drawing.Size(174, 17)
        Me.Panel_PeredPrintViewportsGroup.TabIndex = 58
        '
        'Radio_PeredPrintViewportsOFF
        '
        Me.Radio_PeredPrintViewportsOFF.AutoSize = True
        Me.Radio_PeredPrintViewportsOFF.Enabled = False
        Me.Radio_PeredPrintViewportsOFF.Location = New System.Drawing.Point(90, 0)
        Me.Radio_PeredPrintViewportsOFF.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPrintViewportsOFF.Name = "Radio_PeredPrintViewportsOFF"
        Me.Radio_PeredPrintViewportsOFF.Size = New System.Drawing.Size(84, 17)
        Me.Radio_PeredPrintViewportsOFF.TabIndex = 1
        Me.Radio_PeredPrintViewportsOFF.Text = "Выключить"
        Me.Radio_PeredPrintViewportsOFF.UseVisualStyleBackColor = True
        '
        'Radio_PeredPrintViewportsON
        '
        Me.Radio_PeredPrintViewportsON.AutoSize = True
        Me.Radio_PeredPrintViewportsON.Checked = True
        Me.Radio_PeredPrintViewportsON.Enabled = False
        Me.Radio_PeredPrintViewportsON.Location = New System.Drawing.Point(0, 0)
        Me.Radio_PeredPrintViewportsON.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPrintViewportsON.Name = "Radio_PeredPrintViewportsON"
        Me.Radio_PeredPrintViewportsON.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PeredPrintViewportsON.TabIndex = 0
        Me.Radio_PeredPrintViewportsON.TabStop = True
        Me.Radio_PeredPrintViewportsON.Text = "Включить"
        Me.Radio_PeredPrintViewportsON.UseVisualStyleBackColor = True
        '
        'Check_PeredPrintCreateNewString
        '
        Me.Check_PeredPrintCreateNewString.AutoSize = True
        Me.Check_PeredPrintCreateNewString.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintCreateNewString.Location = New System.Drawing.Point(4, 71)
        Me.Check_PeredPrintCreateNewString.Name = "Check_PeredPrintCreateNewString"
        Me.Check_PeredPrintCreateNewString.Size = New System.Drawing.Size(202, 17)
        Me.Check_PeredPrintCreateNewString.TabIndex = 13
        Me.Check_PeredPrintCreateNewString.Text = "Создать новую текстовую строку"
        Me.Check_PeredPrintCreateNewString.UseVisualStyleBackColor = True
        '
        'Check_PeredPrintViewports
        '
        Me.Check_PeredPrintViewports.AutoSize = True
        Me.Check_PeredPrintViewports.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintViewports.Location = New System.Drawing.Point(4, 50)
        Me.Check_PeredPrintViewports.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PeredPrintViewports.Name = "Check_PeredPrintViewports"
        Me.Check_PeredPrintViewports.Size = New System.Drawing.Size(79, 17)
        Me.Check_PeredPrintViewports.TabIndex = 57
        Me.Check_PeredPrintViewports.Text = "Вьюпорты"
        Me.Check_PeredPrintViewports.UseVisualStyleBackColor = True
        '
        'Radio_PeredPrintNEVidelitRamki
        '
        Me.Radio_PeredPrintNEVidelitRamki.AutoSize = True
        Me.Radio_PeredPrintNEVidelitRamki.Enabled = False
        Me.Radio_PeredPrintNEVidelitRamki.Location = New System.Drawing.Point(182, 30)
        Me.Radio_PeredPrintNEVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPrintNEVidelitRamki.Name = "Radio_PeredPrintNEVidelitRamki"
        Me.Radio_PeredPrintNEVidelitRamki.Size = New System.Drawing.Size(74, 17)
        Me.Radio_PeredPrintNEVidelitRamki.TabIndex = 1
        Me.Radio_PeredPrintNEVidelitRamki.Text = "Очистить"
        Me.Radio_PeredPrintNEVidelitRamki.UseVisualStyleBackColor = True
        '
        'Radio_PeredPrintVidelitRamki
        '
        Me.Radio_PeredPrintVidelitRamki.AutoSize = True
        Me.Radio_PeredPrintVidelitRamki.Checked = True
        Me.Radio_PeredPrintVidelitRamki.Enabled = False
        Me.Radio_PeredPrintVidelitRamki.Location = New System.Drawing.Point(92, 30)
        Me.Radio_PeredPrintVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPrintVidelitRamki.Name = "Radio_PeredPrintVidelitRamki"
        Me.Radio_PeredPrintVidelitRamki.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PeredPrintVidelitRamki.TabIndex = 0
        Me.Radio_PeredPrintVidelitRamki.TabStop = True
        Me.Radio_PeredPrintVidelitRamki.Text = "Выделить"
        Me.Radio_PeredPrintVidelitRamki.UseVisualStyleBackColor = True
        '
        'Check_PeredPrintVidelitRamki
        '
        Me.Check_PeredPrintVidelitRamki.AutoSize = True
        Me.Check_PeredPrintVidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintVidelitRamki.Location = New System.Drawing.Point(4, 31)
        Me.Check_PeredPrintVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PeredPrintVidelitRamki.Name = "Check_PeredPrintVidelitRamki"
        Me.Check_PeredPrintVidelitRamki.Size = New System.Drawing.Size(83, 17)
        Me.Check_PeredPrintVidelitRamki.TabIndex = 57
        Me.Check_PeredPrintVidelitRamki.Text = "Выделение"
        Me.Check_PeredPrintVidelitRamki.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 91
        Me.PictureBox1.TabStop = False
        '
        'Panel_PeredPrintLisp
        '
        Me.Panel_PeredPrintLisp.AutoSize = True
        Me.Panel_PeredPrintLisp.Controls.Add(Me.TXT_PeredPrintCommandStartLisp2)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Text_PeredPrintCommandStartLisp2)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.TXT_PeredPrintCommandStartLisp1)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Text_PeredPrintCommandStartLisp1)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Check_PeredPrintLisp2)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Button_PeredPrintGetFileLisp1)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Text_PeredPrintPutLispFile2)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Text_PeredPrintPutLispFile1)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Button_PeredPrintGetFileLisp2)
        Me.Panel_PeredPrintLisp.Controls.Add(Me.Check_PeredPrintLisp1)
        Me.Panel_PeredPrintLisp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintLisp.Location = New System.Drawing.Point(3, 210)
        Me.Panel_PeredPrintLisp.Name = "Panel_PeredPrintLisp"
        Me.Panel_PeredPrintLisp.Size = New System.Drawing.Size(275, 110)
        Me.Panel_PeredPrintLisp.TabIndex = 100
        Me.Panel_PeredPrintLisp.Visible = False
        '
        'TXT_PeredPrintCommandStartLisp2
        '
        Me.TXT_PeredPrintCommandStartLisp2.AutoSize = True
        Me.TXT_PeredPrintCommandStartLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PeredPrintCommandStartLisp2.Location = New System.Drawing.Point(21, 89)
        Me.TXT_PeredPrintCommandStartLisp2.Name = "TXT_PeredPrintCommandStartLisp2"
        Me.TXT_PeredPrintCommandStartLisp2.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PeredPrintCommandStartLisp2.TabIndex = 0
        Me.TXT_PeredPrintCommandStartLisp2.Text = "Команда запуска:"
        '
        'Text_PeredPrintCommandStartLisp2
        '
        Me.Text_PeredPrintCommandStartLisp2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintCommandStartLisp2.Location = New System.Drawing.Point(128, 86)
        Me.Text_PeredPrintCommandStartLisp2.Name = "Text_PeredPrintCommandStartLisp2"
        Me.Text_PeredPrintCommandStartLisp2.Size = New System.Drawing.Size(144, 21)
        Me.Text_PeredPrintCommandStartLisp2.TabIndex = 1
        '
        'TXT_PeredPrintCommandStartLisp1
        '
        Me.TXT_PeredPrintCommandStartLisp1.AutoSize = True
        Me.TXT_PeredPrintCommandStartLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PeredPrintCommandStartLisp1.Location = New System.Drawing.Point(21, 34)
        Me.TXT_PeredPrintCommandStartLisp1.Name = "TXT_PeredPrintCommandStartLisp1"
        Me.TXT_PeredPrintCommandStartLisp1.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PeredPrintCommandStartLisp1.TabIndex = 0
        Me.TXT_PeredPrintCommandStartLisp1.Text = "Команда запуска:"
        '
        'Text_PeredPrintCommandStartLisp1
        '
        Me.Text_PeredPrintCommandStartLisp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintCommandStartLisp1.Location = New System.Drawing.Point(129, 31)
        Me.Text_PeredPrintCommandStartLisp1.Name = "Text_PeredPrintCommandStartLisp1"
        Me.Text_PeredPrintCommandStartLisp1.Size = New System.Drawing.Size(143, 21)
        Me.Text_PeredPrintCommandStartLisp1.TabIndex = 1
        '
        'Check_PeredPrintLisp2
        '
        Me.Check_PeredPrintLisp2.AutoSize = True
        Me.Check_PeredPrintLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintLisp2.Location = New System.Drawing.Point(3, 62)
        Me.Check_PeredPrintLisp2.Name = "Check_PeredPrintLisp2"
        Me.Check_PeredPrintLisp2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPrintLisp2.TabIndex = 53
        Me.Check_PeredPrintLisp2.UseVisualStyleBackColor = True
        '
        'Button_PeredPrintGetFileLisp1
        '
        Me.Button_PeredPrintGetFileLisp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintGetFileLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPrintGetFileLisp1.Location = New System.Drawing.Point(237, 3)
        Me.Button_PeredPrintGetFileLisp1.Name = "Button_PeredPrintGetFileLisp1"
        Me.Button_PeredPrintGetFileLisp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPrintGetFileLisp1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPrintGetFileLisp1.TabIndex = 51
        Me.Button_PeredPrintGetFileLisp1.Text = "..."
        Me.Button_PeredPrintGetFileLisp1.UseVisualStyleBackColor = True
        '
        'Text_PeredPrintPutLispFile2
        '
        Me.Text_PeredPrintPutLispFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintPutLispFile2.Location = New System.Drawing.Point(24, 59)
        Me.Text_PeredPrintPutLispFile2.Name = "Text_PeredPrintPutLispFile2"
        Me.Text_PeredPrintPutLispFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPrintPutLispFile2.TabIndex = 0
        Me.Text_PeredPrintPutLispFile2.Text = "C:\test.lsp"
        '
        'Text_PeredPrintPutLispFile1
        '
        Me.Text_PeredPrintPutLispFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintPutLispFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PeredPrintPutLispFile1.Name = "Text_PeredPrintPutLispFile1"
        Me.Text_PeredPrintPutLispFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPrintPutLispFile1.TabIndex = 0
        Me.Text_PeredPrintPutLispFile1.Text = "C:\test.lsp"
        '
        'Button_PeredPrintGetFileLisp2
        '
        Me.Button_PeredPrintGetFileLisp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintGetFileLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPrintGetFileLisp2.Location = New System.Drawing.Point(237, 58)
        Me.Button_PeredPrintGetFileLisp2.Name = "Button_PeredPrintGetFileLisp2"
        Me.Button_PeredPrintGetFileLisp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPrintGetFileLisp2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPrintGetFileLisp2.TabIndex = 51
        Me.Button_PeredPrintGetFileLisp2.Text = "..."
        Me.Button_PeredPrintGetFileLisp2.UseVisualStyleBackColor = True
        '
        'Check_PeredPrintLisp1
        '
        Me.Check_PeredPrintLisp1.AutoSize = True
        Me.Check_PeredPrintLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintLisp1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PeredPrintLisp1.Name = "Check_PeredPrintLisp1"
        Me.Check_PeredPrintLisp1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPrintLisp1.TabIndex = 50
        Me.Check_PeredPrintLisp1.UseVisualStyleBackColor = True
        '
        'Panel_PeredPrintScript
        '
        Me.Panel_PeredPrintScript.AutoSize = True
        Me.Panel_PeredPrintScript.Controls.Add(Me.Check_PeredPrintScript2)
        Me.Panel_PeredPrintScript.Controls.Add(Me.Check_PeredPrintScript1)
        Me.Panel_PeredPrintScript.Controls.Add(Me.Text_PeredPrintPutScriptFile2)
        Me.Panel_PeredPrintScript.Controls.Add(Me.Button_PeredPrintGetFileScript1)
        Me.Panel_PeredPrintScript.Controls.Add(Me.Button_PeredPrintGetFileScript2)
        Me.Panel_PeredPrintScript.Controls.Add(Me.Text_PeredPrintPutScriptFile1)
        Me.Panel_PeredPrintScript.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintScript.Location = New System.Drawing.Point(3, 367)
        Me.Panel_PeredPrintScript.Name = "Panel_PeredPrintScript"
        Me.Panel_PeredPrintScript.Size = New System.Drawing.Size(275, 55)
        Me.Panel_PeredPrintScript.TabIndex = 101
        Me.Panel_PeredPrintScript.Visible = False
        '
        'Check_PeredPrintScript2
        '
        Me.Check_PeredPrintScript2.AutoSize = True
        Me.Check_PeredPrintScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintScript2.Location = New System.Drawing.Point(3, 34)
        Me.Check_PeredPrintScript2.Name = "Check_PeredPrintScript2"
        Me.Check_PeredPrintScript2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPrintScript2.TabIndex = 53
        Me.Check_PeredPrintScript2.UseVisualStyleBackColor = True
        '
        'Check_PeredPrintScript1
        '
        Me.Check_PeredPrintScript1.AutoSize = True
        Me.Check_PeredPrintScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintScript1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PeredPrintScript1.Name = "Check_PeredPrintScript1"
        Me.Check_PeredPrintScript1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPrintScript1.TabIndex = 50
        Me.Check_PeredPrintScript1.UseVisualStyleBackColor = True
        '
        'Text_PeredPrintPutScriptFile2
        '
        Me.Text_PeredPrintPutScriptFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintPutScriptFile2.Location = New System.Drawing.Point(24, 31)
        Me.Text_PeredPrintPutScriptFile2.Name = "Text_PeredPrintPutScriptFile2"
        Me.Text_PeredPrintPutScriptFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPrintPutScriptFile2.TabIndex = 0
        Me.Text_PeredPrintPutScriptFile2.Text = "C:\test.scr"
        '
        'Button_PeredPrintGetFileScript1
        '
        Me.Button_PeredPrintGetFileScript1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintGetFileScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPrintGetFileScript1.Location = New System.Drawing.Point(237, 3)
        Me.Button_PeredPrintGetFileScript1.Name = "Button_PeredPrintGetFileScript1"
        Me.Button_PeredPrintGetFileScript1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPrintGetFileScript1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPrintGetFileScript1.TabIndex = 51
        Me.Button_PeredPrintGetFileScript1.Text = "..."
        Me.Button_PeredPrintGetFileScript1.UseVisualStyleBackColor = True
        '
        'Button_PeredPrintGetFileScript2
        '
        Me.Button_PeredPrintGetFileScript2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintGetFileScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPrintGetFileScript2.Location = New System.Drawing.Point(237, 30)
        Me.Button_PeredPrintGetFileScript2.Name = "Button_PeredPrintGetFileScript2"
        Me.Button_PeredPrintGetFileScript2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPrintGetFileScript2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPrintGetFileScript2.TabIndex = 51
        Me.Button_PeredPrintGetFileScript2.Text = "..."
        Me.Button_PeredPrintGetFileScript2.UseVisualStyleBackColor = True
        '
        'Text_PeredPrintPutScriptFile1
        '
        Me.Text_PeredPrintPutScriptFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintPutScriptFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PeredPrintPutScriptFile1.Name = "Text_PeredPrintPutScriptFile1"
        Me.Text_PeredPrintPutScriptFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPrintPutScriptFile1.TabIndex = 0
        Me.Text_PeredPrintPutScriptFile1.Text = "C:\test.scr"
        '
        'Panel_PeredPrintComStr
        '
        Me.Panel_PeredPrintComStr.AutoSize = True
        Me.Panel_PeredPrintComStr.Controls.Add(Me.Text_PeredPrintComStrText)
        Me.Panel_PeredPrintComStr.Controls.Add(Me.Check_PeredPrintComStr)
        Me.Panel_PeredPrintComStr.Controls.Add(Me.Button_PeredPrintSample)
        Me.Panel_PeredPrintComStr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintComStr.Location = New System.Drawing.Point(3, 469)
        Me.Panel_PeredPrintComStr.Name = "Panel_PeredPrintComStr"
        Me.Panel_PeredPrintComStr.Size = New System.Drawing.Size(275, 137)
        Me.Panel_PeredPrintComStr.TabIndex = 102
        Me.Panel_PeredPrintComStr.Visible = False
        '
        'Text_PeredPrintComStrText
        '
        Me.Text_PeredPrintComStrText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPrintComStrText.Location = New System.Drawing.Point(3, 34)
        Me.Text_PeredPrintComStrText.Multiline = True
        Me.Text_PeredPrintComStrText.Name = "Text_PeredPrintComStrText"
        Me.Text_PeredPrintComStrText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_PeredPrintComStrText.Size = New System.Drawing.Size(269, 100)
        Me.Text_PeredPrintComStrText.TabIndex = 0
        Me.Text_PeredPrintComStrText.Text = resources.GetString("Text_PeredPrintComStrText.Text")
        Me.Text_PeredPrintComStrText.WordWrap = False
        '
        'Check_PeredPrintComStr
        '
        Me.Check_PeredPrintComStr.AutoSize = True
        Me.Check_PeredPrintComStr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPrintComStr.Location = New System.Drawing.Point(3, 8)
        Me.Check_PeredPrintComStr.Name = "Check_PeredPrintComStr"
        Me.Check_PeredPrintComStr.Size = New System.Drawing.Size(184, 17)
        Me.Check_PeredPrintComStr.TabIndex = 9
        Me.Check_PeredPrintComStr.Text = "Команды в командную строку:"
        Me.Check_PeredPrintComStr.UseVisualStyleBackColor = True
        '
        'Button_PeredPrintSample
        '
        Me.Button_PeredPrintSample.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPrintSample.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPrintSample.Location = New System.Drawing.Point(177, 3)
        Me.Button_PeredPrintSample.Name = "Button_PeredPrintSample"
        Me.Button_PeredPrintSample.Size = New System.Drawing.Size(95, 25)
        Me.Button_PeredPrintSample.TabIndex = 54
        Me.Button_PeredPrintSample.Text = "Примеры"
        Me.Button_PeredPrintSample.UseVisualStyleBackColor = True
        '
        'ZControlDeystviePeredPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_PeredPrintAll)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlDeystviePeredPrint"
        Me.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PeredPrintAll.ResumeLayout(False)
        Me.Panel_PeredPrintAll.PerformLayout()
        Me.TableLayout_PeredPrint.ResumeLayout(False)
        Me.TableLayout_PeredPrint.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PeredPrintVipolnit.ResumeLayout(False)
        Me.Panel_PeredPrintVipolnit.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PeredPrintLisp.ResumeLayout(False)
        Me.Panel_PeredPrintLisp.PerformLayout()
        Me.Panel_PeredPrintScript.ResumeLayout(False)
        Me.Panel_PeredPrintScript.PerformLayout()
        Me.Panel_PeredPrintComStr.ResumeLayout(False)
        Me.Panel_PeredPrintComStr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel_PeredPrintAll As Panel
    Friend WithEvents TableLayout_PeredPrint As TableLayoutPanel
    Friend WithEvents Text_PeredPrintComStrText As TextBox
    Friend WithEvents Panel_PeredPrintSplit3 As Panel
    Friend WithEvents Panel_PeredPrintSplit1 As Panel
    Friend WithEvents Panel_PeredPrintSplit2 As Panel
    Friend WithEvents Check_PeredPrintScript1 As CheckBox
    Friend WithEvents Text_PeredPrintPutScriptFile1 As TextBox
    Public WithEvents Button_PeredPrintGetFileScript1 As Button
    Friend WithEvents Check_PeredPrintScript2 As CheckBox
    Friend WithEvents Text_PeredPrintPutScriptFile2 As TextBox
    Public WithEvents Button_PeredPrintGetFileScript2 As Button
    Friend WithEvents Text_PeredPrintCommandStartLisp1 As TextBox
    Friend WithEvents TXT_PeredPrintCommandStartLisp1 As Label
    Friend WithEvents Text_PeredPrintCommandStartLisp2 As TextBox
    Friend WithEvents TXT_PeredPrintCommandStartLisp2 As Label
    Friend WithEvents Check_PeredPrintLisp2 As CheckBox
    Friend WithEvents Text_PeredPrintPutLispFile2 As TextBox
    Friend WithEvents Check_PeredPrintLisp1 As CheckBox
    Friend WithEvents Text_PeredPrintPutLispFile1 As TextBox
    Public WithEvents Button_PeredPrintGetFileLisp1 As Button
    Public WithEvents Button_PeredPrintGetFileLisp2 As Button
    Friend WithEvents Button_PeredPrintSample As Button
    Friend WithEvents Check_PeredPrintComStr As CheckBox
    Friend WithEvents Check_PeredPrintCreateNewString As CheckBox
    Friend WithEvents Check_PeredPrintVidelitRamki As CheckBox
    Friend WithEvents Radio_PeredPrintVidelitRamki As RadioButton
    Friend WithEvents Radio_PeredPrintNEVidelitRamki As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel_PeredPrintSplit4 As Panel
    Friend WithEvents Check_PeredPrintViewports As CheckBox
    Friend WithEvents Radio_PeredPrintViewportsON As RadioButton
    Friend WithEvents Radio_PeredPrintViewportsOFF As RadioButton
    Friend WithEvents Panel_PeredPrintViewportsGroup As Panel
    Friend WithEvents Button_PeredPrintLisp As Button
    Friend WithEvents Button_PeredPrintScript As Button
    Friend WithEvents Button_PeredPrintComStr As Button
    Friend WithEvents Panel_PeredPrintVipolnit As Panel
    Friend WithEvents Panel_PeredPrintLisp As Panel
    Friend WithEvents Panel_PeredPrintScript As Panel
    Friend WithEvents Panel_PeredPrintComStr As Panel
End Class
