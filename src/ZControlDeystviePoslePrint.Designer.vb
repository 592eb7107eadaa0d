<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZControlDeystviePoslePrint
    Inherits System.Windows.Forms.UserControl

    'Пользовательский и неиспользуемый код Control переопределяет метод Dispose, чтобы очистить список компонентов.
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

    'Является обязательной для конструктора форм Control
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Control
    'Для ее изменения используйте конструктор форм Control.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlDeystviePoslePrint))
        Me.Check_PoslePrintViewports = New System.Windows.Forms.CheckBox()
        Me.Radio_PoslePrintViewportsON = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePrintViewportsOFF = New System.Windows.Forms.RadioButton()
        Me.Check_PoslePrintVidelitRamki = New System.Windows.Forms.CheckBox()
        Me.Radio_PoslePrintVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePrintNEVidelitRamki = New System.Windows.Forms.RadioButton()
        Me.Check_PoslePrintCreateNewString = New System.Windows.Forms.CheckBox()
        Me.Check_PoslePrintComStr = New System.Windows.Forms.CheckBox()
        Me.Button_PoslePrintSample = New System.Windows.Forms.Button()
        Me.Text_PoslePrintCommandStartLisp1 = New System.Windows.Forms.TextBox()
        Me.TXT_PoslePrintCommandStartLisp1 = New System.Windows.Forms.Label()
        Me.Text_PoslePrintCommandStartLisp2 = New System.Windows.Forms.TextBox()
        Me.TXT_PoslePrintCommandStartLisp2 = New System.Windows.Forms.Label()
        Me.Check_PoslePrintLisp2 = New System.Windows.Forms.CheckBox()
        Me.Text_PoslePrintPutLispFile2 = New System.Windows.Forms.TextBox()
        Me.Check_PoslePrintLisp1 = New System.Windows.Forms.CheckBox()
        Me.Text_PoslePrintPutLispFile1 = New System.Windows.Forms.TextBox()
        Me.Button_PoslePrintGetFileLisp1 = New System.Windows.Forms.Button()
        Me.Button_PoslePrintGetFileLisp2 = New System.Windows.Forms.Button()
        Me.Check_PoslePrintScript2 = New System.Windows.Forms.CheckBox()
        Me.Text_PoslePrintPutScriptFile2 = New System.Windows.Forms.TextBox()
        Me.Button_PoslePrintGetFileScript2 = New System.Windows.Forms.Button()
        Me.Panel_PoslePrintAll = New System.Windows.Forms.Panel()
        Me.TableLayout_PoslePrint = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_PoslePrintComStr = New System.Windows.Forms.Button()
        Me.Button_PoslePrintScript = New System.Windows.Forms.Button()
        Me.Button_PoslePrintLisp = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePrintSplit3 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePrintSplit1 = New System.Windows.Forms.Panel()
        Me.Panel_PoslePrintSplit2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel_PoslePrintVipolnit = New System.Windows.Forms.Panel()
        Me.Panel_PoslePrintViewports = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel_PoslePrintLisp = New System.Windows.Forms.Panel()
        Me.Panel_PoslePrintScript = New System.Windows.Forms.Panel()
        Me.Check_PoslePrintScript1 = New System.Windows.Forms.CheckBox()
        Me.Button_PoslePrintGetFileScript1 = New System.Windows.Forms.Button()
        Me.Text_PoslePrintPutScriptFile1 = New System.Windows.Forms.TextBox()
        Me.Panel_PoslePrintComStr = New System.Windows.Forms.Panel()
        Me.Text_PoslePrintComStrText = New System.Windows.Forms.TextBox()
        Me.Panel_PoslePrintAll.SuspendLayout()
        Me.TableLayout_PoslePrint.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PoslePrintVipolnit.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_PoslePrintLisp.SuspendLayout()
        Me.Panel_PoslePrintScript.SuspendLayout()
        Me.Panel_PoslePrintComStr.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_PoslePrintViewports
        '
        Me.Check_PoslePrintViewports.AutoSize = True
        Me.Check_PoslePrintViewports.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintViewports.Location = New System.Drawing.Point(4, 50)
        Me.Check_PoslePrintViewports.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PoslePrintViewports.Name = "Check_PoslePrintViewports"
        Me.Check_PoslePrintViewports.Size = New System.Drawing.Size(79, 17)
        Me.Check_PoslePrintViewports.TabIndex = 57
        Me.Check_PoslePrintViewports.Text = "Вьюпорты"
        Me.Check_PoslePrintViewports.UseVisualStyleBackColor = True
        '
        'Radio_PoslePrintViewportsON
        '
        Me.Radio_PoslePrintViewportsON.AutoSize = True
        Me.Radio_PoslePrintViewportsON.Checked = True
        Me.Radio_PoslePrintViewportsON.Enabled = False
        Me.Radio_PoslePrintViewportsON.Location = New System.Drawing.Point(4, 1)
        Me.Radio_PoslePrintViewportsON.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePrintViewportsON.Name = "Radio_PoslePrintViewportsON"
        Me.Radio_PoslePrintViewportsON.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PoslePrintViewportsON.TabIndex = 0
        Me.Radio_PoslePrintViewportsON.TabStop = True
        Me.Radio_PoslePrintViewportsON.Text = "Включить"
        Me.Radio_PoslePrintViewportsON.UseVisualStyleBackColor = True
        '
        'Radio_PoslePrintViewportsOFF
        '
        Me.Radio_PoslePrintViewportsOFF.AutoSize = True
        Me.Radio_PoslePrintViewportsOFF.Enabled = False
        Me.Radio_PoslePrintViewportsOFF.Location = New System.Drawing.Point(94, 1)
        Me.Radio_PoslePrintViewportsOFF.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePrintViewportsOFF.Name = "Radio_PoslePrintViewportsOFF"
        Me.Radio_PoslePrintViewportsOFF.Size = New System.Drawing.Size(84, 17)
        Me.Radio_PoslePrintViewportsOFF.TabIndex = 1
        Me.Radio_PoslePrintViewportsOFF.Text = "Выключить"
        Me.Radio_PoslePrintViewportsOFF.UseVisualStyleBackColor = True
        '
        'Check_PoslePrintVidelitRamki
        '
        Me.Check_PoslePrintVidelitRamki.AutoSize = True
        Me.Check_PoslePrintVidelitRamki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintVidelitRamki.Location = New System.Drawing.Point(4, 31)
        Me.Check_PoslePrintVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Check_PoslePrintVidelitRamki.Name = "Check_PoslePrintVidelitRamki"
        Me.Check_PoslePrintVidelitRamki.Size = New System.Drawing.Size(83, 17)
        Me.Check_PoslePrintVidelitRamki.TabIndex = 57
        Me.Check_PoslePrintVidelitRamki.Text = "Выделение"
        Me.Check_PoslePrintVidelitRamki.UseVisualStyleBackColor = True
        '
        'Radio_PoslePrintVidelitRamki
        '
        Me.Radio_PoslePrintVidelitRamki.AutoSize = True
        Me.Radio_PoslePrintVidelitRamki.Checked = True
        Me.Radio_PoslePrintVidelitRamki.Enabled = False
        Me.Radio_PoslePrintVidelitRamki.Location = New System.Drawing.Point(92, 30)
        Me.Radio_PoslePrintVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePrintVidelitRamki.Name = "Radio_PoslePrintVidelitRamki"
        Me.Radio_PoslePrintVidelitRamki.Size = New System.Drawing.Size(76, 17)
        Me.Radio_PoslePrintVidelitRamki.TabIndex = 0
        Me.Radio_PoslePrintVidelitRamki.TabStop = True
        Me.Radio_PoslePrintVidelitRamki.Text = "Выделить"
        Me.Radio_PoslePrintVidelitRamki.UseVisualStyleBackColor = True
        '
        'Radio_PoslePrintNEVidelitRamki
        '
        Me.Radio_PoslePrintNEVidelitRamki.AutoSize = True
        Me.Radio_PoslePrintNEVidelitRamki.Enabled = False
        Me.Radio_PoslePrintNEVidelitRamki.Location = New System.Drawing.Point(182, 30)
        Me.Radio_PoslePrintNEVidelitRamki.Margin = New System.Windows.Forms.Padding(1)
        Me.Radio_PoslePrintNEVidelitRamki.Name = "Radio_PoslePrintNEVidelitRamki"
        Me.Radio_PoslePrintNEVidelitRamki.Size = New System.Drawing.Size(74, 17)
        Me.Radio_PoslePrintNEVidelitRamki.TabIndex = 1
        Me.Radio_PoslePrintNEVidelitRamki.Text = "Очистить"
        Me.Radio_PoslePrintNEVidelitRamki.UseVisualStyleBackColor = True
        '
        'Check_PoslePrintCreateNewString
        '
        Me.Check_PoslePrintCreateNewString.AutoSize = True
        Me.Check_PoslePrintCreateNewString.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintCreateNewString.Location = New System.Drawing.Point(4, 71)
        Me.Check_PoslePrintCreateNewString.Name = "Check_PoslePrintCreateNewString"
        Me.Check_PoslePrintCreateNewString.Size = New System.Drawing.Size(202, 17)
        Me.Check_PoslePrintCreateNewString.TabIndex = 13
        Me.Check_PoslePrintCreateNewString.Text = "Создать новую текстовую строку"
        Me.Check_PoslePrintCreateNewString.UseVisualStyleBackColor = True
        '
        'Check_PoslePrintComStr
        '
        Me.Check_PoslePrintComStr.AutoSize = True
        Me.Check_PoslePrintComStr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintComStr.Location = New System.Drawing.Point(3, 8)
        Me.Check_PoslePrintComStr.Name = "Check_PoslePrintComStr"
        Me.Check_PoslePrintComStr.Size = New System.Drawing.Size(184, 17)
        Me.Check_PoslePrintComStr.TabIndex = 9
        Me.Check_PoslePrintComStr.Text = "Команды в командную строку:"
        Me.Check_PoslePrintComStr.UseVisualStyleBackColor = True
        '
        'Button_PoslePrintSample
        '
        Me.Button_PoslePrintSample.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePrintSample.Location = New System.Drawing.Point(176, 3)
        Me.Button_PoslePrintSample.Name = "Button_PoslePrintSample"
        Me.Button_PoslePrintSample.Size = New System.Drawing.Size(95, 25)
        Me.Button_PoslePrintSample.TabIndex = 54
        Me.Button_PoslePrintSample.Text = "Примеры"
        Me.Button_PoslePrintSample.UseVisualStyleBackColor = True
        '
        'Text_PoslePrintCommandStartLisp1
        '
        Me.Text_PoslePrintCommandStartLisp1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintCommandStartLisp1.Location = New System.Drawing.Point(128, 31)
        Me.Text_PoslePrintCommandStartLisp1.Name = "Text_PoslePrintCommandStartLisp1"
        Me.Text_PoslePrintCommandStartLisp1.Size = New System.Drawing.Size(144, 21)
        Me.Text_PoslePrintCommandStartLisp1.TabIndex = 1
        '
        'TXT_PoslePrintCommandStartLisp1
        '
        Me.TXT_PoslePrintCommandStartLisp1.AutoSize = True
        Me.TXT_PoslePrintCommandStartLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PoslePrintCommandStartLisp1.Location = New System.Drawing.Point(21, 34)
        Me.TXT_PoslePrintCommandStartLisp1.Name = "TXT_PoslePrintCommandStartLisp1"
        Me.TXT_PoslePrintCommandStartLisp1.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PoslePrintCommandStartLisp1.TabIndex = 0
        Me.TXT_PoslePrintCommandStartLisp1.Text = "Команда запуска:"
        '
        'Text_PoslePrintCommandStartLisp2
        '
        Me.Text_PoslePrintCommandStartLisp2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintCommandStartLisp2.Location = New System.Drawing.Point(128, 86)
        Me.Text_PoslePrintCommandStartLisp2.Name = "Text_PoslePrintCommandStartLisp2"
        Me.Text_PoslePrintCommandStartLisp2.Size = New System.Drawing.Size(144, 21)
        Me.Text_PoslePrintCommandStartLisp2.TabIndex = 1
        '
        'TXT_PoslePrintCommandStartLisp2
        '
        Me.TXT_PoslePrintCommandStartLisp2.AutoSize = True
        Me.TXT_PoslePrintCommandStartLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_PoslePrintCommandStartLisp2.Location = New System.Drawing.Point(21, 89)
        Me.TXT_PoslePrintCommandStartLisp2.Name = "TXT_PoslePrintCommandStartLisp2"
        Me.TXT_PoslePrintCommandStartLisp2.Size = New System.Drawing.Size(98, 13)
        Me.TXT_PoslePrintCommandStartLisp2.TabIndex = 0
        Me.TXT_PoslePrintCommandStartLisp2.Text = "Команда запуска:"
        '
        'Check_PoslePrintLisp2
        '
        Me.Check_PoslePrintLisp2.AutoSize = True
        Me.Check_PoslePrintLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintLisp2.Location = New System.Drawing.Point(3, 62)
        Me.Check_PoslePrintLisp2.Name = "Check_PoslePrintLisp2"
        Me.Check_PoslePrintLisp2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePrintLisp2.TabIndex = 53
        Me.Check_PoslePrintLisp2.UseVisualStyleBackColor = True
        '
        'Text_PoslePrintPutLispFile2
        '
        Me.Text_PoslePrintPutLispFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintPutLispFile2.Location = New System.Drawing.Point(24, 59)
        Me.Text_PoslePrintPutLispFile2.Name = "Text_PoslePrintPutLispFile2"
        Me.Text_PoslePrintPutLispFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PoslePrintPutLispFile2.TabIndex = 0
        Me.Text_PoslePrintPutLispFile2.Text = "C:\test.lsp"
        '
        'Check_PoslePrintLisp1
        '
        Me.Check_PoslePrintLisp1.AutoSize = True
        Me.Check_PoslePrintLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintLisp1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PoslePrintLisp1.Name = "Check_PoslePrintLisp1"
        Me.Check_PoslePrintLisp1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePrintLisp1.TabIndex = 50
        Me.Check_PoslePrintLisp1.UseVisualStyleBackColor = True
        '
        'Text_PoslePrintPutLispFile1
        '
        Me.Text_PoslePrintPutLispFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintPutLispFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PoslePrintPutLispFile1.Name = "Text_PoslePrintPutLispFile1"
        Me.Text_PoslePrintPutLispFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PoslePrintPutLispFile1.TabIndex = 0
        Me.Text_PoslePrintPutLispFile1.Text = "C:\test.lsp"
        '
        'Button_PoslePrintGetFileLisp1
        '
        Me.Button_PoslePrintGetFileLisp1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintGetFileLisp1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePrintGetFileLisp1.Location = New System.Drawing.Point(237, 3)
        Me.Button_PoslePrintGetFileLisp1.Name = "Button_PoslePrintGetFileLisp1"
        Me.Button_PoslePrintGetFileLisp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePrintGetFileLisp1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePrintGetFileLisp1.TabIndex = 51
        Me.Button_PoslePrintGetFileLisp1.Text = "..."
        Me.Button_PoslePrintGetFileLisp1.UseVisualStyleBackColor = True
        '
        'Button_PoslePrintGetFileLisp2
        '
        Me.Button_PoslePrintGetFileLisp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintGetFileLisp2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePrintGetFileLisp2.Location = New System.Drawing.Point(237, 58)
        Me.Button_PoslePrintGetFileLisp2.Name = "Button_PoslePrintGetFileLisp2"
        Me.Button_PoslePrintGetFileLisp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePrintGetFileLisp2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePrintGetFileLisp2.TabIndex = 51
        Me.Button_PoslePrintGetFileLisp2.Text = "..."
        Me.Button_PoslePrintGetFileLisp2.UseVisualStyleBackColor = True
        '
        'Check_PoslePrintScript2
        '
        Me.Check_PoslePrintScript2.AutoSize = True
        Me.Check_PoslePrintScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintScript2.Location = New System.Drawing.Point(3, 34)
        Me.Check_PoslePrintScript2.Name = "Check_PoslePrintScript2"
        Me.Check_PoslePrintScript2.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePrintScript2.TabIndex = 53
        Me.Check_PoslePrintScript2.UseVisualStyleBackColor = True
        '
        'Text_PoslePrintPutScriptFile2
        '
        Me.Text_PoslePrintPutScriptFile2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintPutScriptFile2.Location = New System.Drawing.Point(24, 31)
        Me.Text_PoslePrintPutScriptFile2.Name = "Text_PoslePrintPutScriptFile2"
        Me.Text_PoslePrintPutScriptFile2.Size = New System.Drawing.Size(207, 21)
        Me.Text_PoslePrintPutScriptFile2.TabIndex = 0
        Me.Text_PoslePrintPutScriptFile2.Text = "C:\test.scr"
        '
        'Button_PoslePrintGetFileScript2
        '
        Me.Button_PoslePrintGetFileScript2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintGetFileScript2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePrintGetFileScript2.Location = New System.Drawing.Point(237, 30)
        Me.Button_PoslePrintGetFileScript2.Name = "Button_PoslePrintGetFileScript2"
        Me.Button_PoslePrintGetFileScript2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePrintGetFileScript2.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePrintGetFileScript2.TabIndex = 51
        Me.Button_PoslePrintGetFileScript2.Text = "..."
        Me.Button_PoslePrintGetFileScript2.UseVisualStyleBackColor = True
        '
        'Panel_PoslePrintAll
        '
        Me.Panel_PoslePrintAll.AutoScroll = True
        Me.Panel_PoslePrintAll.Controls.Add(Me.TableLayout_PoslePrint)
        Me.Panel_PoslePrintAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePrintAll.Location = New System.Drawing.Point(0, 0)
        Me.Panel_PoslePrintAll.Name = "Panel_PoslePrintAll"
        Me.Panel_PoslePrintAll.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PoslePrintAll.TabIndex = 58
        '
        'TableLayout_PoslePrint
        '
        Me.TableLayout_PoslePrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayout_PoslePrint.AutoSize = True
        Me.TableLayout_PoslePrint.ColumnCount = 1
        Me.TableLayout_PoslePrint.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_PoslePrint.Controls.Add(Me.Button_PoslePrintComStr, 0, 9)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Button_PoslePrintScript, 0, 6)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Button_PoslePrintLisp, 0, 3)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel1, 0, 11)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintSplit3, 0, 8)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintSplit1, 0, 2)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintSplit2, 0, 5)
        Me.TableLayout_PoslePrint.Controls.Add(Me.PictureBox2, 0, 1)
        Me.TableLayout_PoslePrint.Controls.Add(Me.PictureBox3, 0, 12)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintVipolnit, 0, 0)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintLisp, 0, 4)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintScript, 0, 7)
        Me.TableLayout_PoslePrint.Controls.Add(Me.Panel_PoslePrintComStr, 0, 10)
        Me.TableLayout_PoslePrint.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_PoslePrint.Name = "TableLayout_PoslePrint"
        Me.TableLayout_PoslePrint.RowCount = 13
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_PoslePrint.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_PoslePrint.Size = New System.Drawing.Size(281, 649)
        Me.TableLayout_PoslePrint.TabIndex = 55
        '
        'Button_PoslePrintComStr
        '
        Me.Button_PoslePrintComStr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintComStr.Image = CType(resources.GetObject("Button_PoslePrintComStr.Image"), System.Drawing.Image)
        Me.Button_PoslePrintComStr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePrintComStr.Location = New System.Drawing.Point(3, 432)
        Me.Button_PoslePrintComStr.Name = "Button_PoslePrintComStr"
        Me.Button_PoslePrintComStr.Size = New System.Drawing.Size(275, 25)
        Me.Button_PoslePrintComStr.TabIndex = 97
        Me.Button_PoslePrintComStr.Text = "Команды в командную строку:"
        Me.Button_PoslePrintComStr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePrintComStr.UseVisualStyleBackColor = True
        '
        'Button_PoslePrintScript
        '
        Me.Button_PoslePrintScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintScript.Image = CType(resources.GetObject("Button_PoslePrintScript.Image"), System.Drawing.Image)
        Me.Button_PoslePrintScript.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePrintScript.Location = New System.Drawing.Point(3, 330)
        Me.Button_PoslePrintScript.Name = "Button_PoslePrintScript"
        Me.Button_PoslePrintScript.Size = New System.Drawing.Size(275, 25)
        Me.Button_PoslePrintScript.TabIndex = 96
        Me.Button_PoslePrintScript.Text = "Запустить Скрипт. Путь к файлу скрипта:"
        Me.Button_PoslePrintScript.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePrintScript.UseVisualStyleBackColor = True
        '
        'Button_PoslePrintLisp
        '
        Me.Button_PoslePrintLisp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintLisp.Image = CType(resources.GetObject("Button_PoslePrintLisp.Image"), System.Drawing.Image)
        Me.Button_PoslePrintLisp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button_PoslePrintLisp.Location = New System.Drawing.Point(3, 173)
        Me.Button_PoslePrintLisp.Name = "Button_PoslePrintLisp"
        Me.Button_PoslePrintLisp.Size = New System.Drawing.Size(275, 25)
        Me.Button_PoslePrintLisp.TabIndex = 95
        Me.Button_PoslePrintLisp.Text = "Запустить Лисп. Путь к файлу лиспа:"
        Me.Button_PoslePrintLisp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_PoslePrintLisp.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(3, 606)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 4)
        Me.Panel1.TabIndex = 94
        '
        'Panel_PoslePrintSplit3
        '
        Me.Panel_PoslePrintSplit3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePrintSplit3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePrintSplit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePrintSplit3.Location = New System.Drawing.Point(3, 422)
        Me.Panel_PoslePrintSplit3.Name = "Panel_PoslePrintSplit3"
        Me.Panel_PoslePrintSplit3.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PoslePrintSplit3.TabIndex = 87
        '
        'Panel_PoslePrintSplit1
        '
        Me.Panel_PoslePrintSplit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePrintSplit1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePrintSplit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePrintSplit1.Location = New System.Drawing.Point(3, 163)
        Me.Panel_PoslePrintSplit1.Name = "Panel_PoslePrintSplit1"
        Me.Panel_PoslePrintSplit1.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PoslePrintSplit1.TabIndex = 86
        '
        'Panel_PoslePrintSplit2
        '
        Me.Panel_PoslePrintSplit2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_PoslePrintSplit2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_PoslePrintSplit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_PoslePrintSplit2.Location = New System.Drawing.Point(3, 320)
        Me.Panel_PoslePrintSplit2.Name = "Panel_PoslePrintSplit2"
        Me.Panel_PoslePrintSplit2.Size = New System.Drawing.Size(275, 4)
        Me.Panel_PoslePrintSplit2.TabIndex = 85
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 133)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 92
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox3.Location = New System.Drawing.Point(3, 616)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 93
        Me.PictureBox3.TabStop = False
        '
        'Panel_PoslePrintVipolnit
        '
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Panel_PoslePrintViewports)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Check_PoslePrintCreateNewString)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Check_PoslePrintViewports)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Radio_PoslePrintNEVidelitRamki)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Radio_PoslePrintVidelitRamki)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.Check_PoslePrintVidelitRamki)
        Me.Panel_PoslePrintVipolnit.Controls.Add(Me.PictureBox1)
        Me.Panel_PoslePrintVipolnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePrintVipolnit.Location = New System.Drawing.Point(3, 3)
        Me.Panel_PoslePrintVipolnit.Name = "Panel_PoslePrintVipolnit"
        Me.Panel_PoslePrintVipolnit.Size = New System.Drawing.Size(275, 124)
        Me.Panel_PoslePrintVipolnit.TabIndex = 99
        '
        'Panel_PoslePrintViewports
        '
        Me.Panel_PoslePrintViewports.Controls.Add(Me.Radio_PoslePrintViewportsOFF)
        Me.Panel_PoslePrintViewports.Controls.Add(Me.Radio_PoslePrintViewportsON)
        Me.Panel_PoslePrintViewports.Location = New System.Drawing.Point(88, 48)
        Me.Panel_PoslePrintViewports.Name = "Panel_PoslePrintViewports"
        Me.Panel_PoslePrintViewports.Size = New System.Drawing.Size(185, 20)
        Me.Panel_PoslePrintViewports.TabIndex = 103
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
        'Panel_PoslePrintLisp
        '
        Me.Panel_PoslePrintLisp.AutoSize = True
        Me.Panel_PoslePrintLisp.Controls.Add(Me.TXT_PoslePrintCommandStartLisp2)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Text_PoslePrintCommandStartLisp2)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.TXT_PoslePrintCommandStartLisp1)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Text_PoslePrintCommandStartLisp1)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Check_PoslePrintLisp2)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Button_PoslePrintGetFileLisp1)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Text_PoslePrintPutLispFile2)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Text_PoslePrintPutLispFile1)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Button_PoslePrintGetFileLisp2)
        Me.Panel_PoslePrintLisp.Controls.Add(Me.Check_PoslePrintLisp1)
        Me.Panel_PoslePrintLisp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePrintLisp.Location = New System.Drawing.Point(3, 204)
        Me.Panel_PoslePrintLisp.Name = "Panel_PoslePrintLisp"
        Me.Panel_PoslePrintLisp.Size = New System.Drawing.Size(275, 110)
        Me.Panel_PoslePrintLisp.TabIndex = 100
        Me.Panel_PoslePrintLisp.Visible = False
        '
        'Panel_PoslePrintScript
        '
        Me.Panel_PoslePrintScript.AutoSize = True
        Me.Panel_PoslePrintScript.Controls.Add(Me.Check_PoslePrintScript2)
        Me.Panel_PoslePrintScript.Controls.Add(Me.Check_PoslePrintScript1)
        Me.Panel_PoslePrintScript.Controls.Add(Me.Text_PoslePrintPutScriptFile2)
        Me.Panel_PoslePrintScript.Controls.Add(Me.Button_PoslePrintGetFileScript1)
        Me.Panel_PoslePrintScript.Controls.Add(Me.Button_PoslePrintGetFileScript2)
        Me.Panel_PoslePrintScript.Controls.Add(Me.Text_PoslePrintPutScriptFile1)
        Me.Panel_PoslePrintScript.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePrintScript.Location = New System.Drawing.Point(3, 361)
        Me.Panel_PoslePrintScript.Name = "Panel_PoslePrintScript"
        Me.Panel_PoslePrintScript.Size = New System.Drawing.Size(275, 55)
        Me.Panel_PoslePrintScript.TabIndex = 101
        Me.Panel_PoslePrintScript.Visible = False
        '
        'Check_PoslePrintScript1
        '
        Me.Check_PoslePrintScript1.AutoSize = True
        Me.Check_PoslePrintScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PoslePrintScript1.Location = New System.Drawing.Point(3, 7)
        Me.Check_PoslePrintScript1.Name = "Check_PoslePrintScript1"
        Me.Check_PoslePrintScript1.Size = New System.Drawing.Size(15, 14)
        Me.Check_PoslePrintScript1.TabIndex = 50
        Me.Check_PoslePrintScript1.UseVisualStyleBackColor = True
        '
        'Button_PoslePrintGetFileScript1
        '
        Me.Button_PoslePrintGetFileScript1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_PoslePrintGetFileScript1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PoslePrintGetFileScript1.Location = New System.Drawing.Point(237, 3)
        Me.Button_PoslePrintGetFileScript1.Name = "Button_PoslePrintGetFileScript1"
        Me.Button_PoslePrintGetFileScript1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PoslePrintGetFileScript1.Size = New System.Drawing.Size(35, 21)
        Me.Button_PoslePrintGetFileScript1.TabIndex = 51
        Me.Button_PoslePrintGetFileScript1.Text = "..."
        Me.Button_PoslePrintGetFileScript1.UseVisualStyleBackColor = True
        '
        'Text_PoslePrintPutScriptFile1
        '
        Me.Text_PoslePrintPutScriptFile1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintPutScriptFile1.Location = New System.Drawing.Point(24, 4)
        Me.Text_PoslePrintPutScriptFile1.Name = "Text_PoslePrintPutScriptFile1"
        Me.Text_PoslePrintPutScriptFile1.Size = New System.Drawing.Size(207, 21)
        Me.Text_PoslePrintPutScriptFile1.TabIndex = 0
        Me.Text_PoslePrintPutScriptFile1.Text = "C:\test.scr"
        '
        'Panel_PoslePrintComStr
        '
        Me.Panel_PoslePrintComStr.AutoSize = True
        Me.Panel_PoslePrintComStr.Controls.Add(Me.Text_PoslePrintComStrText)
        Me.Panel_PoslePrintComStr.Controls.Add(Me.Check_PoslePrintComStr)
        Me.Panel_PoslePrintComStr.Controls.Add(Me.Button_PoslePrintSample)
        Me.Panel_PoslePrintComStr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_PoslePrintComStr.Location = New System.Drawing.Point(3, 463)
        Me.Panel_PoslePrintComStr.Name = "Panel_PoslePrintComStr"
        Me.Panel_PoslePrintComStr.Size = New System.Drawing.Size(275, 137)
        Me.Panel_PoslePrintComStr.TabIndex = 102
        Me.Panel_PoslePrintComStr.Visible = False
        '
        'Text_PoslePrintComStrText
        '
        Me.Text_PoslePrintComStrText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PoslePrintComStrText.Location = New System.Drawing.Point(3, 34)
        Me.Text_PoslePrintComStrText.Multiline = True
        Me.Text_PoslePrintComStrText.Name = "Text_PoslePrintComStrText"
        Me.Text_PoslePrintComStrText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Text_PoslePrintComStrText.Size = New System.Drawing.Size(269, 100)
        Me.Text_PoslePrintComStrText.TabIndex = 0
        Me.Text_PoslePrintComStrText.Text = resources.GetString("Text_PoslePrintComStrText.Text")
        Me.Text_PoslePrintComStrText.WordWrap = False
        '
        'ZControlDeystviePoslePrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_PoslePrintAll)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlDeystviePoslePrint"
        Me.Size = New System.Drawing.Size(300, 430)
        Me.Panel_PoslePrintAll.ResumeLayout(False)
        Me.Panel_PoslePrintAll.PerformLayout()
        Me.TableLayout_PoslePrint.ResumeLayout(False)
        Me.TableLayout_PoslePrint.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PoslePrintVipolnit.ResumeLayout(False)
        Me.Panel_PoslePrintVipolnit.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_PoslePrintLisp.ResumeLayout(False)
        Me.Panel_PoslePrintLisp.PerformLayout()
        Me.Panel_PoslePrintScript.ResumeLayout(False)
        Me.Panel_PoslePrintScript.PerformLayout()
        Me.Panel_PoslePrintComStr.ResumeLayout(False)
        Me.Panel_PoslePrintComStr.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Check_PoslePrintCreateNewString As CheckBox
    Friend WithEvents Check_PoslePrintComStr As CheckBox
    Friend WithEvents Button_PoslePrintSample As Button
    Friend WithEvents Text_PoslePrintCommandStartLisp1 As TextBox
    Friend WithEvents TXT_PoslePrintCommandStartLisp1 As Label
    Friend WithEvents Text_PoslePrintCommandStartLisp2 As TextBox
    Friend WithEvents TXT_PoslePrintCommandStartLisp2 As Label
    Friend WithEvents Check_PoslePrintLisp2 As CheckBox
    Friend WithEvents Text_PoslePrintPutLispFile2 As TextBox
    Friend WithEvents Check_PoslePrintLisp1 As CheckBox
    Friend WithEvents Text_PoslePrintPutLispFile1 As TextBox
    Public WithEvents Button_PoslePrintGetFileLisp1 As Button
    Public WithEvents Button_PoslePrintGetFileLisp2 As Button
    Friend WithEvents Check_PoslePrintScript2 As CheckBox
    Friend WithEvents Text_PoslePrintPutScriptFile2 As TextBox
    Public WithEvents Button_PoslePrintGetFileScript2 As Button
    Friend WithEvents Panel_PoslePrintAll As Panel
    Friend WithEvents TableLayout_PoslePrint As TableLayoutPanel
    Friend WithEvents Text_PoslePrintComStrText As TextBox
    Friend WithEvents Panel_PoslePrintSplit3 As Panel
    Friend WithEvents Panel_PoslePrintSplit1 As Panel
    Friend WithEvents Panel_PoslePrintSplit2 As Panel
    Friend WithEvents Check_PoslePrintScript1 As CheckBox
    Friend WithEvents Text_PoslePrintPutScriptFile1 As TextBox
    Public WithEvents Button_PoslePrintGetFileScript1 As Button
    Friend WithEvents Check_PoslePrintVidelitRamki As CheckBox
    Friend WithEvents Radio_PoslePrintVidelitRamki As RadioButton
    Friend WithEvents Radio_PoslePrintNEVidelitRamki As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Check_PoslePrintViewports As CheckBox
    Friend WithEvents Radio_PoslePrintViewportsON As RadioButton
    Friend WithEvents Radio_PoslePrintViewportsOFF As RadioButton
    Friend WithEvents Button_PoslePrintLisp As Button
    Friend WithEvents Button_PoslePrintScript As Button
    Friend WithEvents Button_PoslePrintComStr As Button
    Friend WithEvents Panel_PoslePrintVipolnit As Panel
    Friend WithEvents Panel_PoslePrintViewports As Panel
    Friend WithEvents Panel_PoslePrintLisp As Panel
    Friend WithEvents Panel_PoslePrintScript As Panel
    Friend WithEvents Panel_PoslePrintComStr As Panel
    Friend WithEvents Panel1 As Panel
End Class
