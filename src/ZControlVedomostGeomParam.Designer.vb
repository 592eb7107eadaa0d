<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlVedomostGeomParam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlVedomostGeomParam))
        Me.Menu_Verh = New System.Windows.Forms.ToolStrip()
        Me.Menu_VerhSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Collaps = New System.Windows.Forms.ToolStripButton()
        Me.Menu_VerhSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Activ = New System.Windows.Forms.ToolStripButton()
        Me.Button_Image = New System.Windows.Forms.ToolStripButton()
        Me.Text_OtstupVertical = New System.Windows.Forms.TextBox()
        Me.Check_OtstupVertical = New System.Windows.Forms.CheckBox()
        Me.Text_OtstupGorizont = New System.Windows.Forms.TextBox()
        Me.Check_OtstupGorizont = New System.Windows.Forms.CheckBox()
        Me.Check_Razriv = New System.Windows.Forms.CheckBox()
        Me.TXT_OtstupText = New System.Windows.Forms.Label()
        Me.TXT_RazrivVisota = New System.Windows.Forms.Label()
        Me.Text_RazrivVisota = New System.Windows.Forms.TextBox()
        Me.TXT_RazrivInterval = New System.Windows.Forms.Label()
        Me.Text_RazrivInterval = New System.Windows.Forms.TextBox()
        Me.TXT_RazrivNapravlenie = New System.Windows.Forms.Label()
        Me.TableLayout_RazrivNapravlenie = New System.Windows.Forms.TableLayoutPanel()
        Me.Radio_RazrivVpravo = New System.Windows.Forms.RadioButton()
        Me.Radio_RazrivCentr = New System.Windows.Forms.RadioButton()
        Me.Radio_RazrivVlevo = New System.Windows.Forms.RadioButton()
        Me.Check_PovtorVerh = New System.Windows.Forms.CheckBox()
        Me.Combo_GraniciVnutr = New System.Windows.Forms.ComboBox()
        Me.Check_Granici = New System.Windows.Forms.CheckBox()
        Me.Combo_GraniciVneshnie = New System.Windows.Forms.ComboBox()
        Me.TXT_Vneshnie = New System.Windows.Forms.Label()
        Me.TXT_Vnutrenie = New System.Windows.Forms.Label()
        Me.Text_ShirinaStolbecList = New System.Windows.Forms.TextBox()
        Me.Group_ViravList = New System.Windows.Forms.Panel()
        Me.Radio_ViravListPrav = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravListCentr = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravListLevo = New System.Windows.Forms.RadioButton()
        Me.Check_ViravnivanieCol = New System.Windows.Forms.CheckBox()
        Me.Text_ShirinaStolbecName = New System.Windows.Forms.TextBox()
        Me.ShirinaStolbecList = New System.Windows.Forms.Label()
        Me.Text_ShirinaStolbecPrim = New System.Windows.Forms.TextBox()
        Me.Group_ViravPrim = New System.Windows.Forms.Panel()
        Me.Radio_ViravPrimPrav = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravPrimCentr = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravPrimLevo = New System.Windows.Forms.RadioButton()
        Me.Group_ViravName = New System.Windows.Forms.Panel()
        Me.Radio_ViravNamePrav = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravNameCentr = New System.Windows.Forms.RadioButton()
        Me.Radio_ViravNameLevo = New System.Windows.Forms.RadioButton()
        Me.Panel_All = New System.Windows.Forms.Panel()
        Me.TableLayout_All = New System.Windows.Forms.TableLayoutPanel()
        Me.Menu_Verh.SuspendLayout()
        Me.TableLayout_RazrivNapravlenie.SuspendLayout()
        Me.Group_ViravList.SuspendLayout()
        Me.Group_ViravPrim.SuspendLayout()
        Me.Group_ViravName.SuspendLayout()
        Me.Panel_All.SuspendLayout()
        Me.TableLayout_All.SuspendLayout()
        Me.SuspendLayout()
        '
        'Menu_Verh
        '
        Me.Menu_Verh.BackColor = System.Drawing.SystemColors.Window
        Me.Menu_Verh.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Menu_Verh.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Menu_Verh.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_VerhSeparator1, Me.Menu_Collaps, Me.Menu_VerhSeparator2, Me.Menu_Activ, Me.Button_Image})
        Me.Menu_Verh.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.Menu_Verh.Location = New System.Drawing.Point(0, 0)
        Me.Menu_Verh.Name = "Menu_Verh"
        Me.Menu_Verh.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Menu_Verh.Size = New System.Drawing.Size(331, 27)
        Me.Menu_Verh.TabIndex = 32
        Me.Menu_Verh.Text = "ToolStrip2"
        '
        'Menu_VerhSeparator1
        '
        Me.Menu_VerhSeparator1.Name = "Menu_VerhSeparator1"
        Me.Menu_VerhSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'Menu_Collaps
        '
        Me.Menu_Collaps.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Menu_Collaps.Image = CType(resources.GetObject("Menu_Collaps.Image"), System.Drawing.Image)
        Me.Menu_Collaps.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Menu_Collaps.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Menu_Collaps.Name = "Menu_Collaps"
        Me.Menu_Collaps.Size = New System.Drawing.Size(23, 27)
        Me.Menu_Collaps.Text = "Закончить редактирование"
        '
        'Menu_VerhSeparator2
        '
        Me.Menu_VerhSeparator2.Name = "Menu_VerhSeparator2"
        Me.Menu_VerhSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'Menu_Activ
        '
        Me.Menu_Activ.Image = CType(resources.GetObject("Menu_Activ.Image"), System.Drawing.Image)
        Me.Menu_Activ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Menu_Activ.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Menu_Activ.Margin = New System.Windows.Forms.Padding(3)
        Me.Menu_Activ.Name = "Menu_Activ"
        Me.Menu_Activ.Size = New System.Drawing.Size(235, 21)
        Me.Menu_Activ.Text = "Геометрические параметры таблицы"
        '
        'Button_Image
        '
        Me.Button_Image.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Button_Image.Image = CType(resources.GetObject("Button_Image.Image"), System.Drawing.Image)
        Me.Button_Image.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Button_Image.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Button_Image.Name = "Button_Image"
        Me.Button_Image.Size = New System.Drawing.Size(23, 24)
        Me.Button_Image.Text = "ToolStripButton1"
        Me.Button_Image.Visible = False
        '
        'Text_OtstupVertical
        '
        Me.Text_OtstupVertical.Location = New System.Drawing.Point(130, 209)
        Me.Text_OtstupVertical.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_OtstupVertical.MaxLength = 0
        Me.Text_OtstupVertical.Name = "Text_OtstupVertical"
        Me.Text_OtstupVertical.Size = New System.Drawing.Size(50, 21)
        Me.Text_OtstupVertical.TabIndex = 16
        Me.Text_OtstupVertical.Text = "1,5"
        Me.Text_OtstupVertical.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_OtstupVertical
        '
        Me.Check_OtstupVertical.AutoSize = True
        Me.Check_OtstupVertical.Checked = True
        Me.Check_OtstupVertical.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OtstupVertical.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_OtstupVertical.Location = New System.Drawing.Point(3, 211)
        Me.Check_OtstupVertical.Margin = New System.Windows.Forms.Padding(0)
        Me.Check_OtstupVertical.Name = "Check_OtstupVertical"
        Me.Check_OtstupVertical.Size = New System.Drawing.Size(96, 17)
        Me.Check_OtstupVertical.TabIndex = 15
        Me.Check_OtstupVertical.Text = "По вертикали"
        Me.Check_OtstupVertical.UseVisualStyleBackColor = True
        '
        'Text_OtstupGorizont
        '
        Me.Text_OtstupGorizont.Location = New System.Drawing.Point(130, 186)
        Me.Text_OtstupGorizont.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_OtstupGorizont.MaxLength = 0
        Me.Text_OtstupGorizont.Name = "Text_OtstupGorizont"
        Me.Text_OtstupGorizont.Size = New System.Drawing.Size(50, 21)
        Me.Text_OtstupGorizont.TabIndex = 14
        Me.Text_OtstupGorizont.Text = "1,5"
        Me.Text_OtstupGorizont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_OtstupGorizont
        '
        Me.Check_OtstupGorizont.AutoSize = True
        Me.Check_OtstupGorizont.Checked = True
        Me.Check_OtstupGorizont.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OtstupGorizont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_OtstupGorizont.Location = New System.Drawing.Point(3, 188)
        Me.Check_OtstupGorizont.Name = "Check_OtstupGorizont"
        Me.Check_OtstupGorizont.Size = New System.Drawing.Size(106, 17)
        Me.Check_OtstupGorizont.TabIndex = 13
        Me.Check_OtstupGorizont.Text = "По горизонтали"
        Me.Check_OtstupGorizont.UseVisualStyleBackColor = True
        '
        'Check_Razriv
        '
        Me.Check_Razriv.AutoSize = True
        Me.Check_Razriv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Razriv.Location = New System.Drawing.Point(3, 106)
        Me.Check_Razriv.Margin = New System.Windows.Forms.Padding(0)
        Me.Check_Razriv.Name = "Check_Razriv"
        Me.Check_Razriv.Size = New System.Drawing.Size(110, 17)
        Me.Check_Razriv.TabIndex = 17
        Me.Check_Razriv.Text = "Разрыв таблицы"
        Me.Check_Razriv.UseVisualStyleBackColor = True
        '
        'TXT_OtstupText
        '
        Me.TXT_OtstupText.AutoSize = True
        Me.TXT_OtstupText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_OtstupText.Location = New System.Drawing.Point(0, 172)
        Me.TXT_OtstupText.Margin = New System.Windows.Forms.Padding(0)
        Me.TXT_OtstupText.Name = "TXT_OtstupText"
        Me.TXT_OtstupText.Size = New System.Drawing.Size(82, 13)
        Me.TXT_OtstupText.TabIndex = 4
        Me.TXT_OtstupText.Text = "Отступ текста"
        '
        'TXT_RazrivVisota
        '
        Me.TXT_RazrivVisota.AutoSize = True
        Me.TXT_RazrivVisota.Enabled = False
        Me.TXT_RazrivVisota.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_RazrivVisota.Location = New System.Drawing.Point(210, 130)
        Me.TXT_RazrivVisota.Margin = New System.Windows.Forms.Padding(0)
        Me.TXT_RazrivVisota.Name = "TXT_RazrivVisota"
        Me.TXT_RazrivVisota.Size = New System.Drawing.Size(44, 13)
        Me.TXT_RazrivVisota.TabIndex = 28
        Me.TXT_RazrivVisota.Text = "Высота"
        Me.TXT_RazrivVisota.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_RazrivVisota
        '
        Me.Text_RazrivVisota.Enabled = False
        Me.Text_RazrivVisota.Location = New System.Drawing.Point(278, 127)
        Me.Text_RazrivVisota.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_RazrivVisota.MaxLength = 0
        Me.Text_RazrivVisota.Name = "Text_RazrivVisota"
        Me.Text_RazrivVisota.Size = New System.Drawing.Size(50, 21)
        Me.Text_RazrivVisota.TabIndex = 27
        Me.Text_RazrivVisota.Text = "287"
        Me.Text_RazrivVisota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_RazrivInterval
        '
        Me.TXT_RazrivInterval.AutoSize = True
        Me.TXT_RazrivInterval.Enabled = False
        Me.TXT_RazrivInterval.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_RazrivInterval.Location = New System.Drawing.Point(210, 153)
        Me.TXT_RazrivInterval.Margin = New System.Windows.Forms.Padding(0)
        Me.TXT_RazrivInterval.Name = "TXT_RazrivInterval"
        Me.TXT_RazrivInterval.Size = New System.Drawing.Size(56, 13)
        Me.TXT_RazrivInterval.TabIndex = 24
        Me.TXT_RazrivInterval.Text = "Интервал"
        '
        'Text_RazrivInterval
        '
        Me.Text_RazrivInterval.Enabled = False
        Me.Text_RazrivInterval.Location = New System.Drawing.Point(278, 150)
        Me.Text_RazrivInterval.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_RazrivInterval.MaxLength = 0
        Me.Text_RazrivInterval.Name = "Text_RazrivInterval"
        Me.Text_RazrivInterval.Size = New System.Drawing.Size(50, 21)
        Me.Text_RazrivInterval.TabIndex = 22
        Me.Text_RazrivInterval.Text = "25"
        Me.Text_RazrivInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_RazrivNapravlenie
        '
        Me.TXT_RazrivNapravlenie.AutoSize = True
        Me.TXT_RazrivNapravlenie.Enabled = False
        Me.TXT_RazrivNapravlenie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_RazrivNapravlenie.Location = New System.Drawing.Point(3, 133)
        Me.TXT_RazrivNapravlenie.Margin = New System.Windows.Forms.Padding(0)
        Me.TXT_RazrivNapravlenie.Name = "TXT_RazrivNapravlenie"
        Me.TXT_RazrivNapravlenie.Size = New System.Drawing.Size(74, 13)
        Me.TXT_RazrivNapravlenie.TabIndex = 60
        Me.TXT_RazrivNapravlenie.Text = "Направление"
        Me.TXT_RazrivNapravlenie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayout_RazrivNapravlenie
        '
        Me.TableLayout_RazrivNapravlenie.AutoSize = True
        Me.TableLayout_RazrivNapravlenie.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayout_RazrivNapravlenie.ColumnCount = 3
        Me.TableLayout_RazrivNapravlenie.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_RazrivNapravlenie.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_RazrivNapravlenie.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_RazrivNapravlenie.Controls.Add(Me.Radio_RazrivVpravo, 2, 0)
        Me.TableLayout_RazrivNapravlenie.Controls.Add(Me.Radio_RazrivCentr, 1, 0)
        Me.TableLayout_RazrivNapravlenie.Controls.Add(Me.Radio_RazrivVlevo, 0, 0)
        Me.TableLayout_RazrivNapravlenie.Enabled = False
        Me.TableLayout_RazrivNapravlenie.Location = New System.Drawing.Point(90, 133)
        Me.TableLayout_RazrivNapravlenie.Name = "TableLayout_RazrivNapravlenie"
        Me.TableLayout_RazrivNapravlenie.RowCount = 1
        Me.TableLayout_RazrivNapravlenie.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_RazrivNapravlenie.Size = New System.Drawing.Size(46, 15)
        Me.TableLayout_RazrivNapravlenie.TabIndex = 16
        '
        'Radio_RazrivVpravo
        '
        Me.Radio_RazrivVpravo.AutoSize = True
        Me.Radio_RazrivVpravo.Checked = True
        Me.Radio_RazrivVpravo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_RazrivVpravo.Location = New System.Drawing.Point(31, 1)
        Me.Radio_RazrivVpravo.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio_RazrivVpravo.Name = "Radio_RazrivVpravo"
        Me.Radio_RazrivVpravo.Size = New System.Drawing.Size(14, 13)
        Me.Radio_RazrivVpravo.TabIndex = 19
        Me.Radio_RazrivVpravo.TabStop = True
        Me.Radio_RazrivVpravo.UseVisualStyleBackColor = True
        '
        'Radio_RazrivCentr
        '
        Me.Radio_RazrivCentr.AutoSize = True
        Me.Radio_RazrivCentr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_RazrivCentr.Location = New System.Drawing.Point(16, 1)
        Me.Radio_RazrivCentr.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio_RazrivCentr.Name = "Radio_RazrivCentr"
        Me.Radio_RazrivCentr.Size = New System.Drawing.Size(14, 13)
        Me.Radio_RazrivCentr.TabIndex = 20
        Me.Radio_RazrivCentr.UseVisualStyleBackColor = True
        '
        'Radio_RazrivVlevo
        '
        Me.Radio_RazrivVlevo.AutoSize = True
        Me.Radio_RazrivVlevo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_RazrivVlevo.Location = New System.Drawing.Point(1, 1)
        Me.Radio_RazrivVlevo.Margin = New System.Windows.Forms.Padding(0)
        Me.Radio_RazrivVlevo.Name = "Radio_RazrivVlevo"
        Me.Radio_RazrivVlevo.Size = New System.Drawing.Size(14, 13)
        Me.Radio_RazrivVlevo.TabIndex = 21
        Me.Radio_RazrivVlevo.UseVisualStyleBackColor = True
        '
        'Check_PovtorVerh
        '
        Me.Check_PovtorVerh.AutoSize = True
        Me.Check_PovtorVerh.Enabled = False
        Me.Check_PovtorVerh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_PovtorVerh.Location = New System.Drawing.Point(157, 106)
        Me.Check_PovtorVerh.Name = "Check_PovtorVerh"
        Me.Check_PovtorVerh.Size = New System.Drawing.Size(140, 17)
        Me.Check_PovtorVerh.TabIndex = 61
        Me.Check_PovtorVerh.Text = "Повтор верхних строк"
        Me.Check_PovtorVerh.UseVisualStyleBackColor = True
        '
        'Combo_GraniciVnutr
        '
        Me.Combo_GraniciVnutr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_GraniciVnutr.Items.AddRange(New Object() {"0.00", "0.05", "0.09", "0.13", "0.15", "0.18", "0.20", "0.25", "0.30", "0.35", "0.40", "0.50", "0.53", "0.60", "0.70", "0.80", "0.90", "1.00", "1.06", "1.20", "1.40", "1.58", "2.00", "2.11"})
        Me.Combo_GraniciVnutr.Location = New System.Drawing.Point(256, 81)
        Me.Combo_GraniciVnutr.Name = "Combo_GraniciVnutr"
        Me.Combo_GraniciVnutr.Size = New System.Drawing.Size(72, 21)
        Me.Combo_GraniciVnutr.TabIndex = 61
        '
        'Check_Granici
        '
        Me.Check_Granici.AutoSize = True
        Me.Check_Granici.Checked = True
        Me.Check_Granici.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Granici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Granici.Location = New System.Drawing.Point(3, 56)
        Me.Check_Granici.Margin = New System.Windows.Forms.Padding(0)
        Me.Check_Granici.Name = "Check_Granici"
        Me.Check_Granici.Size = New System.Drawing.Size(70, 17)
        Me.Check_Granici.TabIndex = 62
        Me.Check_Granici.Text = "Границы"
        Me.Check_Granici.UseVisualStyleBackColor = True
        '
        'Combo_GraniciVneshnie
        '
        Me.Combo_GraniciVneshnie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_GraniciVneshnie.Items.AddRange(New Object() {"0.00", "0.05", "0.09", "0.13", "0.15", "0.18", "0.20", "0.25", "0.30", "0.35", "0.40", "0.50", "0.53", "0.60", "0.70", "0.80", "0.90", "1.00", "1.06", "1.20", "1.40", "1.58", "2.00", "2.11"})
        Me.Combo_GraniciVneshnie.Location = New System.Drawing.Point(256, 54)
        Me.Combo_GraniciVneshnie.Name = "Combo_GraniciVneshnie"
        Me.Combo_GraniciVneshnie.Size = New System.Drawing.Size(72, 21)
        Me.Combo_GraniciVneshnie.TabIndex = 60
        '
        'TXT_Vneshnie
        '
        Me.TXT_Vneshnie.AutoSize = True
        Me.TXT_Vneshnie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Vneshnie.Location = New System.Drawing.Point(105, 57)
        Me.TXT_Vneshnie.Name = "TXT_Vneshnie"
        Me.TXT_Vneshnie.Size = New System.Drawing.Size(117, 13)
        Me.TXT_Vneshnie.TabIndex = 63
        Me.TXT_Vneshnie.Text = "Внешние и вертикали"
        '
        'TXT_Vnutrenie
        '
        Me.TXT_Vnutrenie.AutoSize = True
        Me.TXT_Vnutrenie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Vnutrenie.Location = New System.Drawing.Point(105, 84)
        Me.TXT_Vnutrenie.Name = "TXT_Vnutrenie"
        Me.TXT_Vnutrenie.Size = New System.Drawing.Size(134, 13)
        Me.TXT_Vnutrenie.TabIndex = 64
        Me.TXT_Vnutrenie.Text = "Внутренние горизонтали"
        '
        'Text_ShirinaStolbecList
        '
        Me.Text_ShirinaStolbecList.Location = New System.Drawing.Point(108, 1)
        Me.Text_ShirinaStolbecList.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_ShirinaStolbecList.MaxLength = 0
        Me.Text_ShirinaStolbecList.Name = "Text_ShirinaStolbecList"
        Me.Text_ShirinaStolbecList.Size = New System.Drawing.Size(72, 21)
        Me.Text_ShirinaStolbecList.TabIndex = 28
        Me.Text_ShirinaStolbecList.Text = "15"
        Me.Text_ShirinaStolbecList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_ViravList
        '
        Me.Group_ViravList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Group_ViravList.Controls.Add(Me.Radio_ViravListPrav)
        Me.Group_ViravList.Controls.Add(Me.Radio_ViravListCentr)
        Me.Group_ViravList.Controls.Add(Me.Radio_ViravListLevo)
        Me.Group_ViravList.Location = New System.Drawing.Point(108, 23)
        Me.Group_ViravList.Margin = New System.Windows.Forms.Padding(0)
        Me.Group_ViravList.Name = "Group_ViravList"
        Me.Group_ViravList.Size = New System.Drawing.Size(72, 21)
        Me.Group_ViravList.TabIndex = 73
        '
        'Radio_ViravListPrav
        '
        Me.Radio_ViravListPrav.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravListPrav.Location = New System.Drawing.Point(50, 3)
        Me.Radio_ViravListPrav.Name = "Radio_ViravListPrav"
        Me.Radio_ViravListPrav.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravListPrav.TabIndex = 34
        Me.Radio_ViravListPrav.UseVisualStyleBackColor = True
        '
        'Radio_ViravListCentr
        '
        Me.Radio_ViravListCentr.Checked = True
        Me.Radio_ViravListCentr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravListCentr.Location = New System.Drawing.Point(27, 3)
        Me.Radio_ViravListCentr.Name = "Radio_ViravListCentr"
        Me.Radio_ViravListCentr.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravListCentr.TabIndex = 33
        Me.Radio_ViravListCentr.TabStop = True
        Me.Radio_ViravListCentr.UseVisualStyleBackColor = True
        '
        'Radio_ViravListLevo
        '
        Me.Radio_ViravListLevo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravListLevo.Location = New System.Drawing.Point(4, 3)
        Me.Radio_ViravListLevo.Name = "Radio_ViravListLevo"
        Me.Radio_ViravListLevo.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravListLevo.TabIndex = 32
        Me.Radio_ViravListLevo.UseVisualStyleBackColor = True
        '
        'Check_ViravnivanieCol
        '
        Me.Check_ViravnivanieCol.AutoSize = True
        Me.Check_ViravnivanieCol.Checked = True
        Me.Check_ViravnivanieCol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ViravnivanieCol.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ViravnivanieCol.Location = New System.Drawing.Point(3, 26)
        Me.Check_ViravnivanieCol.Margin = New System.Windows.Forms.Padding(0)
        Me.Check_ViravnivanieCol.Name = "Check_ViravnivanieCol"
        Me.Check_ViravnivanieCol.Size = New System.Drawing.Size(100, 17)
        Me.Check_ViravnivanieCol.TabIndex = 70
        Me.Check_ViravnivanieCol.Text = "Выравнивание"
        Me.Check_ViravnivanieCol.UseVisualStyleBackColor = True
        '
        'Text_ShirinaStolbecName
        '
        Me.Text_ShirinaStolbecName.Location = New System.Drawing.Point(182, 1)
        Me.Text_ShirinaStolbecName.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_ShirinaStolbecName.MaxLength = 0
        Me.Text_ShirinaStolbecName.Name = "Text_ShirinaStolbecName"
        Me.Text_ShirinaStolbecName.Size = New System.Drawing.Size(72, 21)
        Me.Text_ShirinaStolbecName.TabIndex = 29
        Me.Text_ShirinaStolbecName.Text = "140"
        Me.Text_ShirinaStolbecName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ShirinaStolbecList
        '
        Me.ShirinaStolbecList.AutoSize = True
        Me.ShirinaStolbecList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ShirinaStolbecList.Location = New System.Drawing.Point(3, 4)
        Me.ShirinaStolbecList.Name = "ShirinaStolbecList"
        Me.ShirinaStolbecList.Size = New System.Drawing.Size(91, 13)
        Me.ShirinaStolbecList.TabIndex = 29
        Me.ShirinaStolbecList.Text = "Ширина столбца"
        '
        'Text_ShirinaStolbecPrim
        '
        Me.Text_ShirinaStolbecPrim.Location = New System.Drawing.Point(256, 1)
        Me.Text_ShirinaStolbecPrim.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_ShirinaStolbecPrim.MaxLength = 0
        Me.Text_ShirinaStolbecPrim.Name = "Text_ShirinaStolbecPrim"
        Me.Text_ShirinaStolbecPrim.Size = New System.Drawing.Size(72, 21)
        Me.Text_ShirinaStolbecPrim.TabIndex = 30
        Me.Text_ShirinaStolbecPrim.Text = "30"
        Me.Text_ShirinaStolbecPrim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_ViravPrim
        '
        Me.Group_ViravPrim.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Group_ViravPrim.Controls.Add(Me.Radio_ViravPrimPrav)
        Me.Group_ViravPrim.Controls.Add(Me.Radio_ViravPrimCentr)
        Me.Group_ViravPrim.Controls.Add(Me.Radio_ViravPrimLevo)
        Me.Group_ViravPrim.Location = New System.Drawing.Point(256, 23)
        Me.Group_ViravPrim.Margin = New System.Windows.Forms.Padding(0)
        Me.Group_ViravPrim.Name = "Group_ViravPrim"
        Me.Group_ViravPrim.Size = New System.Drawing.Size(72, 21)
        Me.Group_ViravPrim.TabIndex = 75
        '
        'Radio_ViravPrimPrav
        '
        Me.Radio_ViravPrimPrav.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravPrimPrav.Location = New System.Drawing.Point(50, 3)
        Me.Radio_ViravPrimPrav.Name = "Radio_ViravPrimPrav"
        Me.Radio_ViravPrimPrav.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravPrimPrav.TabIndex = 42
        Me.Radio_ViravPrimPrav.UseVisualStyleBackColor = True
        '
        'Radio_ViravPrimCentr
        '
        Me.Radio_ViravPrimCentr.Checked = True
        Me.Radio_ViravPrimCentr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravPrimCentr.Location = New System.Drawing.Point(27, 3)
        Me.Radio_ViravPrimCentr.Name = "Radio_ViravPrimCentr"
        Me.Radio_ViravPrimCentr.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravPrimCentr.TabIndex = 41
        Me.Radio_ViravPrimCentr.TabStop = True
        Me.Radio_ViravPrimCentr.UseVisualStyleBackColor = True
        '
        'Radio_ViravPrimLevo
        '
        Me.Radio_ViravPrimLevo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravPrimLevo.Location = New System.Drawing.Point(4, 3)
        Me.Radio_ViravPrimLevo.Name = "Radio_ViravPrimLevo"
        Me.Radio_ViravPrimLevo.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravPrimLevo.TabIndex = 40
        Me.Radio_ViravPrimLevo.UseVisualStyleBackColor = True
        '
        'Group_ViravName
        '
        Me.Group_ViravName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Group_ViravName.Controls.Add(Me.Radio_ViravNamePrav)
        Me.Group_ViravName.Controls.Add(Me.Radio_ViravNameCentr)
        Me.Group_ViravName.Controls.Add(Me.Radio_ViravNameLevo)
        Me.Group_ViravName.Location = New System.Drawing.Point(182, 23)
        Me.Group_ViravName.Margin = New System.Windows.Forms.Padding(0)
        Me.Group_ViravName.Name = "Group_ViravName"
        Me.Group_ViravName.Size = New System.Drawing.Size(72, 21)
        Me.Group_ViravName.TabIndex = 74
        '
        'Radio_ViravNamePrav
        '
        Me.Radio_ViravNamePrav.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravNamePrav.Location = New System.Drawing.Point(50, 3)
        Me.Radio_ViravNamePrav.Name = "Radio_ViravNamePrav"
        Me.Radio_ViravNamePrav.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravNamePrav.TabIndex = 38
        Me.Radio_ViravNamePrav.UseVisualStyleBackColor = True
        '
        'Radio_ViravNameCentr
        '
        Me.Radio_ViravNameCentr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravNameCentr.Location = New System.Drawing.Point(27, 3)
        Me.Radio_ViravNameCentr.Name = "Radio_ViravNameCentr"
        Me.Radio_ViravNameCentr.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravNameCentr.TabIndex = 37
        Me.Radio_ViravNameCentr.UseVisualStyleBackColor = True
        '
        'Radio_ViravNameLevo
        '
        Me.Radio_ViravNameLevo.Checked = True
        Me.Radio_ViravNameLevo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_ViravNameLevo.Location = New System.Drawing.Point(4, 3)
        Me.Radio_ViravNameLevo.Name = "Radio_ViravNameLevo"
        Me.Radio_ViravNameLevo.Size = New System.Drawing.Size(13, 13)
        Me.Radio_ViravNameLevo.TabIndex = 36
        Me.Radio_ViravNameLevo.TabStop = True
        Me.Radio_ViravNameLevo.UseVisualStyleBackColor = True
        '
        'Panel_All
        '
        Me.Panel_All.AutoSize = True
        Me.Panel_All.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_All.Controls.Add(Me.Text_OtstupVertical)
        Me.Panel_All.Controls.Add(Me.TXT_Vnutrenie)
        Me.Panel_All.Controls.Add(Me.Check_OtstupVertical)
        Me.Panel_All.Controls.Add(Me.Combo_GraniciVnutr)
        Me.Panel_All.Controls.Add(Me.Text_OtstupGorizont)
        Me.Panel_All.Controls.Add(Me.Check_ViravnivanieCol)
        Me.Panel_All.Controls.Add(Me.Check_OtstupGorizont)
        Me.Panel_All.Controls.Add(Me.Check_Granici)
        Me.Panel_All.Controls.Add(Me.TXT_OtstupText)
        Me.Panel_All.Controls.Add(Me.Check_Razriv)
        Me.Panel_All.Controls.Add(Me.TXT_RazrivVisota)
        Me.Panel_All.Controls.Add(Me.Group_ViravList)
        Me.Panel_All.Controls.Add(Me.Text_RazrivVisota)
        Me.Panel_All.Controls.Add(Me.TXT_Vneshnie)
        Me.Panel_All.Controls.Add(Me.TXT_RazrivInterval)
        Me.Panel_All.Controls.Add(Me.Combo_GraniciVneshnie)
        Me.Panel_All.Controls.Add(Me.Text_RazrivInterval)
        Me.Panel_All.Controls.Add(Me.Text_ShirinaStolbecList)
        Me.Panel_All.Controls.Add(Me.TableLayout_RazrivNapravlenie)
        Me.Panel_All.Controls.Add(Me.TXT_RazrivNapravlenie)
        Me.Panel_All.Controls.Add(Me.Group_ViravName)
        Me.Panel_All.Controls.Add(Me.Check_PovtorVerh)
        Me.Panel_All.Controls.Add(Me.Group_ViravPrim)
        Me.Panel_All.Controls.Add(Me.ShirinaStolbecList)
        Me.Panel_All.Controls.Add(Me.Text_ShirinaStolbecPrim)
        Me.Panel_All.Controls.Add(Me.Text_ShirinaStolbecName)
        Me.Panel_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_All.Location = New System.Drawing.Point(0, 27)
        Me.Panel_All.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_All.Name = "Panel_All"
        Me.Panel_All.Size = New System.Drawing.Size(331, 231)
        Me.Panel_All.TabIndex = 0
        '
        'TableLayout_All
        '
        Me.TableLayout_All.AutoSize = True
        Me.TableLayout_All.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayout_All.BackColor = System.Drawing.SystemColors.Control
        Me.TableLayout_All.ColumnCount = 1
        Me.TableLayout_All.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_All.Controls.Add(Me.Menu_Verh, 0, 0)
        Me.TableLayout_All.Controls.Add(Me.Panel_All, 0, 1)
        Me.TableLayout_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_All.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_All.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayout_All.Name = "TableLayout_All"
        Me.TableLayout_All.RowCount = 2
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.Size = New System.Drawing.Size(331, 258)
        Me.TableLayout_All.TabIndex = 4
        '
        'ZControlVedomostGeomParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.TableLayout_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlVedomostGeomParam"
        Me.Size = New System.Drawing.Size(331, 258)
        Me.Menu_Verh.ResumeLayout(False)
        Me.Menu_Verh.PerformLayout()
        Me.TableLayout_RazrivNapravlenie.ResumeLayout(False)
        Me.TableLayout_RazrivNapravlenie.PerformLayout()
        Me.Group_ViravList.ResumeLayout(False)
        Me.Group_ViravPrim.ResumeLayout(False)
        Me.Group_ViravName.ResumeLayout(False)
        Me.Panel_All.ResumeLayout(False)
        Me.Panel_All.PerformLayout()
        Me.TableLayout_All.ResumeLayout(False)
        Me.TableLayout_All.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Menu_Verh As System.Windows.Forms.ToolStrip
    Friend WithEvents Menu_VerhSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Collaps As System.Windows.Forms.ToolStripButton
    Friend WithEvents Menu_VerhSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Menu_Activ As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button_Image As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_All As System.Windows.Forms.Panel
    Friend WithEvents TableLayout_All As TableLayoutPanel
    Public WithEvents Text_ShirinaStolbecList As TextBox
    Friend WithEvents Group_ViravList As Panel
    Public WithEvents Radio_ViravListPrav As RadioButton
    Public WithEvents Radio_ViravListCentr As RadioButton
    Public WithEvents Radio_ViravListLevo As RadioButton
    Public WithEvents Check_ViravnivanieCol As CheckBox
    Public WithEvents Text_ShirinaStolbecName As TextBox
    Friend WithEvents ShirinaStolbecList As Label
    Public WithEvents Text_ShirinaStolbecPrim As TextBox
    Friend WithEvents Group_ViravPrim As Panel
    Public WithEvents Radio_ViravPrimPrav As RadioButton
    Public WithEvents Radio_ViravPrimCentr As RadioButton
    Public WithEvents Radio_ViravPrimLevo As RadioButton
    Friend WithEvents Group_ViravName As Panel
    Public WithEvents Radio_ViravNamePrav As RadioButton
    Public WithEvents Radio_ViravNameCentr As RadioButton
    Public WithEvents Radio_ViravNameLevo As RadioButton
    Public WithEvents Combo_GraniciVnutr As ComboBox
    Public WithEvents Check_Granici As CheckBox
    Public WithEvents Combo_GraniciVneshnie As ComboBox
    Public WithEvents TXT_Vneshnie As Label
    Public WithEvents TXT_Vnutrenie As Label
    Public WithEvents Text_OtstupVertical As TextBox
    Public WithEvents Check_OtstupVertical As CheckBox
    Public WithEvents TXT_RazrivVisota As Label
    Public WithEvents Text_OtstupGorizont As TextBox
    Public WithEvents Check_OtstupGorizont As CheckBox
    Public WithEvents Text_RazrivVisota As TextBox
    Public WithEvents Text_RazrivInterval As TextBox
    Public WithEvents TXT_RazrivInterval As Label
    Friend WithEvents TableLayout_RazrivNapravlenie As TableLayoutPanel
    Public WithEvents Radio_RazrivVpravo As RadioButton
    Public WithEvents Radio_RazrivCentr As RadioButton
    Public WithEvents Radio_RazrivVlevo As RadioButton
    Public WithEvents TXT_RazrivNapravlenie As Label
    Public WithEvents Check_Razriv As CheckBox
    Friend WithEvents TXT_OtstupText As Label
    Friend WithEvents Check_PovtorVerh As CheckBox
End Class
