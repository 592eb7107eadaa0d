<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlDeystviePeredPoisk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlDeystviePeredPoisk))
        Me.TableLayout_PeredPoisk = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel_PeredPoiskSplit4 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPoiskSplit3 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPoiskSplit1 = New System.Windows.Forms.Panel()
        Me.Panel_PeredPoiskSplit2 = New System.Windows.Forms.Panel()
        Me.Button_PeredPoiskLisp = New System.Windows.Forms.Button()
        Me.Button_PeredPoiskScript = New System.Windows.Forms.Button()
        Me.Button_PeredPoiskComStr = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel_PeredPrintVipolnit = New System.Windows.Forms.Panel()
        Me.Panel_PeredPoiskViewportsGroup = New System.Windows.Forms.Panel()
        Me.Radio_PeredPoiskViewportsOFF = New System.Windows.Forms.RadioButton()
        Me.Radio_PeredPoiskViewportsON = New System.Windows.Forms.RadioButton()
        Me.Check_PeredPoiskViewports = New System.Windows.Forms.CheckBox()
        Me.Radio_PeredPoiskNEVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Radio_PeredPoiskVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Check_PeredPoiskVidelitRamki = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_PeredPoiskLisp = New System.Windows.Forms.Panel()
        Me.TXT_PeredPoiskCommandStartLisp2 = New System.Windows.Forms.Label()
        Me.Text_PeredPoiskCommandStartLisp2 = New System.Windows.Forms.TextBox()
        Me.TXT_PeredPoiskCommandStartLisp1 = New System.Windows.Forms.Label()
        Me.Text_PeredPoiskCommandStartLisp1 = New System.Windows.Forms.TextBox()
        Me.Check_PeredPoiskLisp2 = New System.Windows.Forms.CheckBox()
        Me.Check_PeredPoiskLisp1 = New System.Windows.Forms.CheckBox()
        Me.Text_PeredPoiskPutLispFile2 = New System.Windows.Forms.TextBox()
        Me.Text_PeredPoiskPutLispFile1 = New System.Windows.Forms.TextBox()
        Me.Button_PeredPoiskGetFileLisp2 = New System.Windows.Forms.Button()
        Me.Button_PeredPoiskGetFileLisp1 = New System.Windows.Forms.Button()
        Me.Panel_PeredPoiskScript = New System.Windows.Forms.Panel()
        Me.Check_PeredPoiskScript2 = New System.Windows.Forms.CheckBox()
        Me.Check_PeredPoiskScript1 = New System.Windows.Forms.CheckBox()
        Me.Text_PeredPoiskPutScriptFile2 = New System.Windows.Forms.TextBox()
        Me.Button_PeredPoiskGetFileScript1 = New System.Windows.Forms.Button()
        Me.Button_PeredPoiskGetFileScript2 = New System.Windows.Forms.Button()
        Me.Text_PeredPoiskPutScriptFile1 = New System.Windows.Forms.TextBox()
        Me.Panel_PeredPoiskComStr = New System.Windows.Forms.Panel()
        Me.Text_PeredPoiskComStrText = New System.Windows.Forms.TextBox()
        Me.Check_PeredPoiskComStr = New System.Windows.Forms.CheckBox()
        Me.Button_PeredPoiskSample = New System.Windows.Forms.Button()
        Me.Panel_PeredPoiskAll = New System.Windows.Forms.Panel()
        Me.TableLayout_PeredPoisk.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PeredPrintVipolnit.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PeredPoiskLisp.SuspendLayout()
        Me.Panel_PeredPoiskScript.SuspendLayout()
        Me.Panel_PeredPoiskComStr.SuspendLayout()
        Me.Panel_PeredPoiskAll.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayout_PeredPoisk
        '
        Me.TableLayout_PeredPoisk.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayout_PeredPoisk.AutoSize = True
        Me.TableLayout_PeredPoisk.ColumnCount = 1
        Me.TableLayout_PeredPoisk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskSplit4, 0, 11)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskSplit3, 0, 8)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskSplit1, 0, 2)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskSplit2, 0, 5)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Button_PeredPoiskLisp, 0, 3)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Button_PeredPoiskScript, 0, 6)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Button_PeredPoiskComStr, 0, 9)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.PictureBox2, 0, 1)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.PictureBox3, 0, 12)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPrintVipolnit, 0, 0)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskLisp, 0, 4)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskScript, 0, 7)
        Me.TableLayout_PeredPoisk.Controls.Add(Me.Panel_PeredPoiskComStr, 0, 10)
        Me.TableLayout_PeredPoisk.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_PeredPoisk.Name = "TableLayout_PeredPoisk"
        Me.TableLayout_PeredPoisk.RowCount = 13
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayout_PeredPoisk.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PeredPoisk.Size = New System.Drawing.Size(281, 653)
        Me.TableLayout_PeredPoisk.TabIndex = 55
        '
        'Panel_PeredPoiskSplit4
        '
        Me.Panel_PeredPoiskSplit4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPoiskSplit4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPoiskSplit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPoiskSplit4.Location = New System.Drawing.Point(3, 612)
        Me.Panel_PeredPoiskSplit4.Name = "Panel_PeredPoiskSplit4"
        Me.Panel_PeredPoiskSplit4.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPoiskSplit4.TabIndex = 95
        '
        'Panel_PeredPoiskSplit3
        '
        Me.Panel_PeredPoiskSplit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPoiskSplit3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPoiskSplit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPoiskSplit3.Location = New System.Drawing.Point(3, 428)
        Me.Panel_PeredPoiskSplit3.Name = "Panel_PeredPoiskSplit3"
        Me.Panel_PeredPoiskSplit3.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPoiskSplit3.TabIndex = 87
        '
        'Panel_PeredPoiskSplit1
        '
        Me.Panel_PeredPoiskSplit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPoiskSplit1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPoiskSplit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPoiskSplit1.Location = New System.Drawing.Point(3, 169)
        Me.Panel_PeredPoiskSplit1.Name = "Panel_PeredPoiskSplit1"
        Me.Panel_PeredPoiskSplit1.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPoiskSplit1.TabIndex = 86
        '
        'Panel_PeredPoiskSplit2
        '
        Me.Panel_PeredPoiskSplit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PeredPoiskSplit2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PeredPoiskSplit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PeredPoiskSplit2.Location = New System.Drawing.Point(3, 326)
        Me.Panel_PeredPoiskSplit2.Name = "Panel_PeredPoiskSplit2"
        Me.Panel_PeredPoiskSplit2.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PeredPoiskSplit2.TabIndex = 85
        '
        'Button_PeredPoiskLisp
        '
        Me.Button_PeredPoiskLisp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskLisp.Image = CType(resources.GetObject("Button_PeredPoiskLisp.Image"), System.Drawing.Image)
        Me.Button_PeredPoiskLisp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPoiskLisp.Location = New System.Drawing.Point(3, 179)
        Me.Button_PeredPoiskLisp.Name = "Button_PeredPoiskLisp"
        Me.Button_PeredPoiskLisp.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPoiskLisp.TabIndex = 91
        Me.Button_PeredPoiskLisp.Text = "Запустить Лисп. Путь к файлу лиспа:"
        Me.Button_PeredPoiskLisp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPoiskLisp.UseVisualStyleBackColor = True
        '
        'Button_PeredPoiskScript
        '
        Me.Button_PeredPoiskScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskScript.Image = CType(resources.GetObject("Button_PeredPoiskScript.Image"), System.Drawing.Image)
        Me.Button_PeredPoiskScript.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPoiskScript.Location = New System.Drawing.Point(3, 336)
        Me.Button_PeredPoiskScript.Name = "Button_PeredPoiskScript"
        Me.Button_PeredPoiskScript.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPoiskScript.TabIndex = 92
        Me.Button_PeredPoiskScript.Text = "Запустить Скрипт. Путь к файлу скрипта:"
        Me.Button_PeredPoiskScript.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPoiskScript.UseVisualStyleBackColor = True
        '
        'Button_PeredPoiskComStr
        '
        Me.Button_PeredPoiskComStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskComStr.Image = CType(resources.GetObject("Button_PeredPoiskComStr.Image"), System.Drawing.Image)
        Me.Button_PeredPoiskComStr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PeredPoiskComStr.Location = New System.Drawing.Point(3, 438)
        Me.Button_PeredPoiskComStr.Name = "Button_PeredPoiskComStr"
        Me.Button_PeredPoiskComStr.Size = New System.Drawing.Size(275, 25)
        Me.Button_PeredPoiskComStr.TabIndex = 93
        Me.Button_PeredPoiskComStr.Text = "Команды в командную строку:"
        Me.Button_PeredPoiskComStr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PeredPoiskComStr.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 139)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 97
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 622)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 98
        Me.PictureBox3.TabStop = False
        '
        'Panel_PeredPrintVipolnit
        '
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Panel_PeredPoiskViewportsGroup)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Check_PeredPoiskViewports)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Radio_PeredPoiskNEVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Radio_PeredPoiskVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.Check_PeredPoiskVidelitRamki)
        Me.Panel_PeredPrintVipolnit.Controls.Add(Me.PictureBox1)
        Me.Panel_PeredPrintVipolnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPrintVipolnit.Location = New System.Drawing.Point(3, 3)
        Me.Panel_PeredPrintVipolnit.Name = "Panel_PeredPrintVipolnit"
        Me.Panel_PeredPrintVipolnit.Size = New System.Drawing.Size(275, 130)
        Me.Panel_PeredPrintVipolnit.TabIndex = 99
        '
        'Panel_PeredPoiskViewportsGroup
        '
        Me.Panel_PeredPoiskViewportsGroup.Controls.Add(Me.Radio_PeredPoiskViewportsOFF)
        Me.Panel_PeredPoiskViewportsGroup.Controls.Add(Me.Radio_PeredPoiskViewportsON)
        Me.Panel_PeredPoiskViewportsGroup.Location = New System.Drawing.Point(92, 50)
        Me.Panel_PeredPoiskViewportsGroup.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_PeredPoiskViewportsGroup.Name = "Panel_PeredPoiskViewportsGroup"
        Me.Panel_PeredPoiskViewportsGroup.Size = New System.Drawing.Size(180, 17)
        Me.Panel_PeredPoiskViewportsGroup.TabIndex = 58
        '
        'Radio_PeredPoiskViewportsOFF
        '
        Me.Radio_PeredPoiskViewportsOFF.AutoSize = True
        Me.Radio_PeredPoiskViewportsOFF.Enabled = False
        Me.Radio_PeredPoiskViewportsOFF.Location = New System.Drawing.Point(90, 0)
        Me.Radio_PeredPoiskViewportsOFF.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPoiskViewportsOFF.Name = "Radio_PeredPoiskViewportsOFF"
        Me.Radio_PeredPoiskViewportsOFF.Size = New System.Drawing.Size(84, 17)
        Me.Radio_PeredPoiskViewportsOFF.TabIndex = 1
        Me.Radio_PeredPoiskViewportsOFF.Text = "Выключить"
        Me.Radio_PeredPoiskViewportsOFF.UseVisualStyleBackColor = True
        '
        'Radio_PeredPoiskViewportsON
        '
        Me.Radio_PeredPoiskViewportsON.AutoSize = True
        Me.Radio_PeredPoiskViewportsON.Checked = True
        Me.Radio_PeredPoiskViewportsON.Enabled = False
        Me.Radio_PeredPoiskViewportsON.Location = New System.Drawing.Point(0, 0)
        Me.Radio_PeredPoiskViewportsON.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPoiskViewportsON.Name = "Radio_PeredPoiskViewportsON"
        Me.Radio_PeredPoiskViewportsON.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PeredPoiskViewportsON.TabIndex = 0
        Me.Radio_PeredPoiskViewportsON.TabStop = True
        Me.Radio_PeredPoiskViewportsON.Text = "Включить"
        Me.Radio_PeredPoiskViewportsON.UseVisualStyleBackColor = True
        '
        'Check_PeredPoiskViewports
        '
        Me.Check_PeredPoiskViewports.AutoSize = True
        Me.Check_PeredPoiskViewports.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskViewports.Location = New System.Drawing.Point(6, 50)
        Me.Check_PeredPoiskViewports.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PeredPoiskViewports.Name = "Check_PeredPoiskViewports"
        Me.Check_PeredPoiskViewports.Size = New System.Drawing.Size(79, 17)
        Me.Check_PeredPoiskViewports.TabIndex = 57
        Me.Check_PeredPoiskViewports.Text = "Вьюпорты"
        Me.Check_PeredPoiskViewports.UseVisualStyleBackColor = True
        '
        'Radio_PeredPoiskNEVidelitRamki
        '
        Me.Radio_PeredPoiskNEVidelitRamki.AutoSize = True
        Me.Radio_PeredPoiskNEVidelitRamki.Enabled = False
        Me.Radio_PeredPoiskNEVidelitRamki.Location = New System.Drawing.Point(182, 31)
        Me.Radio_PeredPoiskNEVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPoiskNEVidelitRamki.Name = "Radio_PeredPoiskNEVidelitRamki"
        Me.Radio_PeredPoiskNEVidelitRamki.Size = New System.Drawing.Size(74, 17)
        Me.Radio_PeredPoiskNEVidelitRamki.TabIndex = 1
        Me.Radio_PeredPoiskNEVidelitRamki.Text = "Очистить"
        Me.Radio_PeredPoiskNEVidelitRamki.UseVisualStyleBackColor = True
        '
        'Radio_PeredPoiskVidelitRamki
        '
        Me.Radio_PeredPoiskVidelitRamki.AutoSize = True
        Me.Radio_PeredPoiskVidelitRamki.Checked = True
        Me.Radio_PeredPoiskVidelitRamki.Enabled = False
        Me.Radio_PeredPoiskVidelitRamki.Location = New System.Drawing.Point(92, 31)
        Me.Radio_PeredPoiskVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PeredPoiskVidelitRamki.Name = "Radio_PeredPoiskVidelitRamki"
        Me.Radio_PeredPoiskVidelitRamki.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PeredPoiskVidelitRamki.TabIndex = 0
        Me.Radio_PeredPoiskVidelitRamki.TabStop = True
        Me.Radio_PeredPoiskVidelitRamki.Text = "Выделить"
        Me.Radio_PeredPoiskVidelitRamki.UseVisualStyleBackColor = True
        '
        'Check_PeredPoiskVidelitRamki
        '
        Me.Check_PeredPoiskVidelitRamki.AutoSize = True
        Me.Check_PeredPoiskVidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskVidelitRamki.Location = New System.Drawing.Point(6, 31)
        Me.Check_PeredPoiskVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PeredPoiskVidelitRamki.Name = "Check_PeredPoiskVidelitRamki"
        Me.Check_PeredPoiskVidelitRamki.Size = New System.Drawing.Size(83, 17)
        Me.Check_PeredPoiskVidelitRamki.TabIndex = 57
        Me.Check_PeredPoiskVidelitRamki.Text = "Выделение"
        Me.Check_PeredPoiskVidelitRamki.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 96
        Me.PictureBox1.TabStop = False
        '
        'Panel_PeredPoiskLisp
        '
        Me.Panel_PeredPoiskLisp.AutoSize = True
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.TXT_PeredPoiskCommandStartLisp2)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Text_PeredPoiskCommandStartLisp2)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.TXT_PeredPoiskCommandStartLisp1)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Text_PeredPoiskCommandStartLisp1)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Check_PeredPoiskLisp2)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Check_PeredPoiskLisp1)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Text_PeredPoiskPutLispFile2)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Text_PeredPoiskPutLispFile1)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Button_PeredPoiskGetFileLisp2)
        Me.Panel_PeredPoiskLisp.Controls.Add(Me.Button_PeredPoiskGetFileLisp1)
        Me.Panel_PeredPoiskLisp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPoiskLisp.Location = New System.Drawing.Point(3, 210)
        Me.Panel_PeredPoiskLisp.Name = "Panel_PeredPoiskLisp"
        Me.Panel_PeredPoiskLisp.Size = New System.Drawing.Size(275, 110)
        Me.Panel_PeredPoiskLisp.TabIndex = 100
        Me.Panel_PeredPoiskLisp.Visible = False
        '
        'TXT_PeredPoiskCommandStartLisp2
        '
        Me.TXT_PeredPoiskCommandStartLisp2.AutoSize = True
        Me.TXT_PeredPoiskCommandStartLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PeredPoiskCommandStartLisp2.Location = New System.Drawing.Point(21, 89)
        Me.TXT_PeredPoiskCommandStartLisp2.Name = "TXT_PeredPoiskCommandStartLisp2"
        Me.TXT_PeredPoiskCommandStartLisp2.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PeredPoiskCommandStartLisp2.TabIndex = 0
        Me.TXT_PeredPoiskCommandStartLisp2.Text = "Команда запуска:"
        '
        'Text_PeredPoiskCommandStartLisp2
        '
        Me.Text_PeredPoiskCommandStartLisp2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskCommandStartLisp2.Location = New System.Drawing.Point(128, 86)
        Me.Text_PeredPoiskCommandStartLisp2.Name = "Text_PeredPoiskCommandStartLisp2"
        Me.Text_PeredPoiskCommandStartLisp2.Size = New System.Drawing.Size(144, 21)
        Me.Text_PeredPoiskCommandStartLisp2.TabIndex = 1
        '
        'TXT_PeredPoiskCommandStartLisp1
        '
        Me.TXT_PeredPoiskCommandStartLisp1.AutoSize = True
        Me.TXT_PeredPoiskCommandStartLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PeredPoiskCommandStartLisp1.Location = New System.Drawing.Point(21, 35)
        Me.TXT_PeredPoiskCommandStartLisp1.Name = "TXT_PeredPoiskCommandStartLisp1"
        Me.TXT_PeredPoiskCommandStartLisp1.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PeredPoiskCommandStartLisp1.TabIndex = 0
        Me.TXT_PeredPoiskCommandStartLisp1.Text = "Команда запуска:"
        '
        'Text_PeredPoiskCommandStartLisp1
        '
        Me.Text_PeredPoiskCommandStartLisp1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskCommandStartLisp1.Location = New System.Drawing.Point(128, 32)
        Me.Text_PeredPoiskCommandStartLisp1.Name = "Text_PeredPoiskCommandStartLisp1"
        Me.Text_PeredPoiskCommandStartLisp1.Size = New System.Drawing.Size(144, 21)
        Me.Text_PeredPoiskCommandStartLisp1.TabIndex = 1
        '
        'Check_PeredPoiskLisp2
        '
        Me.Check_PeredPoiskLisp2.AutoSize = True
        Me.Check_PeredPoiskLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskLisp2.Location = New System.Drawing.Point(3, 63)
        Me.Check_PeredPoiskLisp2.Name = "Check_PeredPoiskLisp2"
        Me.Check_PeredPoiskLisp2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPoiskLisp2.TabIndex = 53
        Me.Check_PeredPoiskLisp2.UseVisualStyleBackColor = True
        '
        'Check_PeredPoiskLisp1
        '
        Me.Check_PeredPoiskLisp1.AutoSize = True
        Me.Check_PeredPoiskLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskLisp1.Location = New System.Drawing.Point(3, 8)
        Me.Check_PeredPoiskLisp1.Name = "Check_PeredPoiskLisp1"
        Me.Check_PeredPoiskLisp1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPoiskLisp1.TabIndex = 50
        Me.Check_PeredPoiskLisp1.UseVisualStyleBackColor = True
        '
        'Text_PeredPoiskPutLispFile2
        '
        Me.Text_PeredPoiskPutLispFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskPutLispFile2.Location = New System.Drawing.Point(24, 60)
        Me.Text_PeredPoiskPutLispFile2.Name = "Text_PeredPoiskPutLispFile2"
        Me.Text_PeredPoiskPutLispFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPoiskPutLispFile2.TabIndex = 0
        Me.Text_PeredPoiskPutLispFile2.Text = "C:\test.lsp"
        '
        'Text_PeredPoiskPutLispFile1
        '
        Me.Text_PeredPoiskPutLispFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskPutLispFile1.Location = New System.Drawing.Point(24, 5)
        Me.Text_PeredPoiskPutLispFile1.Name = "Text_PeredPoiskPutLispFile1"
        Me.Text_PeredPoiskPutLispFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPoiskPutLispFile1.TabIndex = 0
        Me.Text_PeredPoiskPutLispFile1.Text = "C:\test.lsp"
        '
        'Button_PeredPoiskGetFileLisp2
        '
        Me.Button_PeredPoiskGetFileLisp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskGetFileLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPoiskGetFileLisp2.Location = New System.Drawing.Point(237, 59)
        Me.Button_PeredPoiskGetFileLisp2.Name = "Button_PeredPoiskGetFileLisp2"
        Me.Button_PeredPoiskGetFileLisp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPoiskGetFileLisp2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPoiskGetFileLisp2.TabIndex = 51
        Me.Button_PeredPoiskGetFileLisp2.Text = "..."
        Me.Button_PeredPoiskGetFileLisp2.UseVisualStyleBackColor = True
        '
        'Button_PeredPoiskGetFileLisp1
        '
        Me.Button_PeredPoiskGetFileLisp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskGetFileLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPoiskGetFileLisp1.Location = New System.Drawing.Point(237, 5)
        Me.Button_PeredPoiskGetFileLisp1.Name = "Button_PeredPoiskGetFileLisp1"
        Me.Button_PeredPoiskGetFileLisp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPoiskGetFileLisp1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPoiskGetFileLisp1.TabIndex = 51
        Me.Button_PeredPoiskGetFileLisp1.Text = "..."
        Me.Button_PeredPoiskGetFileLisp1.UseVisualStyleBackColor = True
        '
        'Panel_PeredPoiskScript
        '
        Me.Panel_PeredPoiskScript.AutoSize = True
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Check_PeredPoiskScript2)
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Check_PeredPoiskScript1)
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Text_PeredPoiskPutScriptFile2)
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Button_PeredPoiskGetFileScript1)
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Button_PeredPoiskGetFileScript2)
        Me.Panel_PeredPoiskScript.Controls.Add(Me.Text_PeredPoiskPutScriptFile1)
        Me.Panel_PeredPoiskScript.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPoiskScript.Location = New System.Drawing.Point(3, 367)
        Me.Panel_PeredPoiskScript.Name = "Panel_PeredPoiskScript"
        Me.Panel_PeredPoiskScript.Size = New System.Drawing.Size(275, 55)
        Me.Panel_PeredPoiskScript.TabIndex = 101
        Me.Panel_PeredPoiskScript.Visible = False
        '
        'Check_PeredPoiskScript2
        '
        Me.Check_PeredPoiskScript2.AutoSize = True
        Me.Check_PeredPoiskScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskScript2.Location = New System.Drawing.Point(3, 7)
        Me.Check_PeredPoiskScript2.Name = "Check_PeredPoiskScript2"
        Me.Check_PeredPoiskScript2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPoiskScript2.TabIndex = 53
        Me.Check_PeredPoiskScript2.UseVisualStyleBackColor = True
        '
        'Check_PeredPoiskScript1
        '
        Me.Check_PeredPoiskScript1.AutoSize = True
        Me.Check_PeredPoiskScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskScript1.Location = New System.Drawing.Point(3, 34)
        Me.Check_PeredPoiskScript1.Name = "Check_PeredPoiskScript1"
        Me.Check_PeredPoiskScript1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PeredPoiskScript1.TabIndex = 50
        Me.Check_PeredPoiskScript1.UseVisualStyleBackColor = True
        '
        'Text_PeredPoiskPutScriptFile2
        '
        Me.Text_PeredPoiskPutScriptFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskPutScriptFile2.Location = New System.Drawing.Point(24, 31)
        Me.Text_PeredPoiskPutScriptFile2.Name = "Text_PeredPoiskPutScriptFile2"
        Me.Text_PeredPoiskPutScriptFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPoiskPutScriptFile2.TabIndex = 0
        Me.Text_PeredPoiskPutScriptFile2.Text = "C:\test.scr"
        '
        'Button_PeredPoiskGetFileScript1
        '
        Me.Button_PeredPoiskGetFileScript1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskGetFileScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPoiskGetFileScript1.Location = New System.Drawing.Point(237, 3)
        Me.Button_PeredPoiskGetFileScript1.Name = "Button_PeredPoiskGetFileScript1"
        Me.Button_PeredPoiskGetFileScript1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPoiskGetFileScript1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPoiskGetFileScript1.TabIndex = 51
        Me.Button_PeredPoiskGetFileScript1.Text = "..."
        Me.Button_PeredPoiskGetFileScript1.UseVisualStyleBackColor = True
        '
        'Button_PeredPoiskGetFileScript2
        '
        Me.Button_PeredPoiskGetFileScript2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskGetFileScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPoiskGetFileScript2.Location = New System.Drawing.Point(237, 30)
        Me.Button_PeredPoiskGetFileScript2.Name = "Button_PeredPoiskGetFileScript2"
        Me.Button_PeredPoiskGetFileScript2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeredPoiskGetFileScript2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PeredPoiskGetFileScript2.TabIndex = 51
        Me.Button_PeredPoiskGetFileScript2.Text = "..."
        Me.Button_PeredPoiskGetFileScript2.UseVisualStyleBackColor = True
        '
        'Text_PeredPoiskPutScriptFile1
        '
        Me.Text_PeredPoiskPutScriptFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskPutScriptFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PeredPoiskPutScriptFile1.Name = "Text_PeredPoiskPutScriptFile1"
        Me.Text_PeredPoiskPutScriptFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PeredPoiskPutScriptFile1.TabIndex = 0
        Me.Text_PeredPoiskPutScriptFile1.Text = "C:\test.scr"
        '
        'Panel_PeredPoiskComStr
        '
        Me.Panel_PeredPoiskComStr.AutoSize = True
        Me.Panel_PeredPoiskComStr.Controls.Add(Me.Text_PeredPoiskComStrText)
        Me.Panel_PeredPoiskComStr.Controls.Add(Me.Check_PeredPoiskComStr)
        Me.Panel_PeredPoiskComStr.Controls.Add(Me.Button_PeredPoiskSample)
        Me.Panel_PeredPoiskComStr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPoiskComStr.Location = New System.Drawing.Point(3, 469)
        Me.Panel_PeredPoiskComStr.Name = "Panel_PeredPoiskComStr"
        Me.Panel_PeredPoiskComStr.Size = New System.Drawing.Size(275, 137)
        Me.Panel_PeredPoiskComStr.TabIndex = 102
        Me.Panel_PeredPoiskComStr.Visible = False
        '
        'Text_PeredPoiskComStrText
        '
        Me.Text_PeredPoiskComStrText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PeredPoiskComStrText.Location = New System.Drawing.Point(3, 34)
        Me.Text_PeredPoiskComStrText.Multiline = True
        Me.Text_PeredPoiskComStrText.Name = "Text_PeredPoiskComStrText"
        Me.Text_PeredPoiskComStrText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_PeredPoiskComStrText.Size = New System.Drawing.Size(269, 100)
        Me.Text_PeredPoiskComStrText.TabIndex = 0
        Me.Text_PeredPoiskComStrText.Text = resources.GetString("Text_PeredPoiskComStrText.Text")
        Me.Text_PeredPoiskComStrText.WordWrap = False
        '
        'Check_PeredPoiskComStr
        '
        Me.Check_PeredPoiskComStr.AutoSize = True
        Me.Check_PeredPoiskComStr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PeredPoiskComStr.Location = New System.Drawing.Point(3, 8)
        Me.Check_PeredPoiskComStr.Name = "Check_PeredPoiskComStr"
        Me.Check_PeredPoiskComStr.Size = New System.Drawing.Size(184, 17)
        Me.Check_PeredPoiskComStr.TabIndex = 9
        Me.Check_PeredPoiskComStr.Text = "Команды в командную строку:"
        Me.Check_PeredPoiskComStr.UseVisualStyleBackColor = True
        '
        'Button_PeredPoiskSample
        '
        Me.Button_PeredPoiskSample.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PeredPoiskSample.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeredPoiskSample.Location = New System.Drawing.Point(177, 3)
        Me.Button_PeredPoiskSample.Name = "Button_PeredPoiskSample"
        Me.Button_PeredPoiskSample.Size = New System.Drawing.Size(95, 25)
        Me.Button_PeredPoiskSample.TabIndex = 54
        Me.Button_PeredPoiskSample.Text = "Примеры"
        Me.Button_PeredPoiskSample.UseVisualStyleBackColor = True
        '
        'Panel_PeredPoiskAll
        '
        Me.Panel_PeredPoiskAll.AutoScroll = True
        Me.Panel_PeredPoiskAll.Controls.Add(Me.TableLayout_PeredPoisk)
        Me.Panel_PeredPoiskAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PeredPoiskAll.Location = New System.Drawing.Point(0, 0)
        Me.Panel_PeredPoiskAll.Name = "Panel_PeredPoiskAll"
        Me.Panel_PeredPoiskAll.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PeredPoiskAll.TabIndex = 56
        '
        'ZControlDeystviePeredPoisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_PeredPoiskAll)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlDeystviePeredPoisk"
        Me.Size = New System.Drawing.Size(300, 430)
        Me.TableLayout_PeredPoisk.ResumeLayout(False)
        Me.TableLayout_PeredPoisk.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PeredPrintVipolnit.ResumeLayout(False)
        Me.Panel_PeredPrintVipolnit.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PeredPoiskLisp.ResumeLayout(False)
        Me.Panel_PeredPoiskLisp.PerformLayout()
        Me.Panel_PeredPoiskScript.ResumeLayout(False)
        Me.Panel_PeredPoiskScript.PerformLayout()
        Me.Panel_PeredPoiskComStr.ResumeLayout(False)
        Me.Panel_PeredPoiskComStr.PerformLayout()
        Me.Panel_PeredPoiskAll.ResumeLayout(False)
        Me.Panel_PeredPoiskAll.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayout_PeredPoisk As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Check_PeredPoiskScript1 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_PeredPoiskPutScriptFile1 As System.Windows.Forms.TextBox
    Public WithEvents Button_PeredPoiskGetFileScript1 As System.Windows.Forms.Button
    Friend WithEvents Check_PeredPoiskScript2 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_PeredPoiskPutScriptFile2 As System.Windows.Forms.TextBox
    Public WithEvents Button_PeredPoiskGetFileScript2 As System.Windows.Forms.Button
    Friend WithEvents Text_PeredPoiskCommandStartLisp2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_PeredPoiskCommandStartLisp2 As System.Windows.Forms.Label
    Friend WithEvents Check_PeredPoiskLisp2 As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_PeredPoiskCommandStartLisp1 As System.Windows.Forms.Label
    Friend WithEvents Text_PeredPoiskCommandStartLisp1 As System.Windows.Forms.TextBox
    Friend WithEvents Text_PeredPoiskPutLispFile2 As System.Windows.Forms.TextBox
    Public WithEvents Button_PeredPoiskGetFileLisp2 As System.Windows.Forms.Button
    Friend WithEvents Check_PeredPoiskLisp1 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_PeredPoiskPutLispFile1 As System.Windows.Forms.TextBox
    Public WithEvents Button_PeredPoiskGetFileLisp1 As System.Windows.Forms.Button
    Friend WithEvents Check_PeredPoiskComStr As System.Windows.Forms.CheckBox
    Friend WithEvents Text_PeredPoiskComStrText As System.Windows.Forms.TextBox
    Friend WithEvents Button_PeredPoiskSample As System.Windows.Forms.Button
    Friend WithEvents Panel_PeredPoiskSplit2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_PeredPoiskSplit1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_PeredPoiskSplit3 As System.Windows.Forms.Panel
    Friend WithEvents Check_PeredPoiskVidelitRamki As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_PeredPoiskAll As System.Windows.Forms.Panel
    Friend WithEvents Radio_PeredPoiskVidelitRamki As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_PeredPoiskNEVidelitRamki As System.Windows.Forms.RadioButton
    Friend WithEvents Button_PeredPoiskLisp As System.Windows.Forms.Button
    Friend WithEvents Button_PeredPoiskScript As System.Windows.Forms.Button
    Friend WithEvents Button_PeredPoiskComStr As System.Windows.Forms.Button
    Friend WithEvents Panel_PeredPoiskSplit4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Check_PeredPoiskViewports As System.Windows.Forms.CheckBox
    Friend WithEvents Radio_PeredPoiskViewportsON As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_PeredPoiskViewportsOFF As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_PeredPrintVipolnit As System.Windows.Forms.Panel
    Friend WithEvents Panel_PeredPoiskViewportsGroup As System.Windows.Forms.Panel
    Friend WithEvents Panel_PeredPoiskLisp As Panel
    Friend WithEvents Panel_PeredPoiskScript As Panel
    Friend WithEvents Panel_PeredPoiskComStr As Panel
End Class
