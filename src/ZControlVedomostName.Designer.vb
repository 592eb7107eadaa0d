<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlVedomostName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlVedomostName))
        Me.Panel_All = New System.Windows.Forms.Panel()
        Me.Check_NazvanieTextJirni = New System.Windows.Forms.CheckBox()
        Me.Check_NazvanieTextKursiv = New System.Windows.Forms.CheckBox()
        Me.TXT_StepenSzatia = New System.Windows.Forms.Label()
        Me.Text_NazvanieStepenSzatia = New System.Windows.Forms.TextBox()
        Me.Text_NazvanieUgolNaklon = New System.Windows.Forms.TextBox()
        Me.TXT_UgolNaklon = New System.Windows.Forms.Label()
        Me.Button_NazvanieUpdateTextFont = New System.Windows.Forms.Button()
        Me.Combo_NazvanieTextFont = New System.Windows.Forms.ComboBox()
        Me.TXT_VisotaText = New System.Windows.Forms.Label()
        Me.Combo_NazvanieTextStyle = New System.Windows.Forms.ComboBox()
        Me.Text_NazvanieVisotaText = New System.Windows.Forms.TextBox()
        Me.Button_NazvanieUpdateTextStyle = New System.Windows.Forms.Button()
        Me.TXT_TextFont = New System.Windows.Forms.Label()
        Me.TXT_VisotaStrok = New System.Windows.Forms.Label()
        Me.TXT_EsliNetToSozdat = New System.Windows.Forms.Label()
        Me.TXT_TextStyle = New System.Windows.Forms.Label()
        Me.Text_NazvanieVisotaStrok = New System.Windows.Forms.TextBox()
        Me.TableLayout_All = New System.Windows.Forms.TableLayoutPanel()
        Me.Menu_Verh = New System.Windows.Forms.ToolStrip()
        Me.Menu_VerhSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Collaps = New System.Windows.Forms.ToolStripButton()
        Me.Menu_VerhSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Activ = New System.Windows.Forms.ToolStripButton()
        Me.Button_Image = New System.Windows.Forms.ToolStripButton()
        Me.Panel_All.SuspendLayout()
        Me.TableLayout_All.SuspendLayout()
        Me.Menu_Verh.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_All
        '
        Me.Panel_All.AutoSize = True
        Me.Panel_All.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_All.Controls.Add(Me.Check_NazvanieTextJirni)
        Me.Panel_All.Controls.Add(Me.Check_NazvanieTextKursiv)
        Me.Panel_All.Controls.Add(Me.TXT_StepenSzatia)
        Me.Panel_All.Controls.Add(Me.Text_NazvanieStepenSzatia)
        Me.Panel_All.Controls.Add(Me.Text_NazvanieUgolNaklon)
        Me.Panel_All.Controls.Add(Me.TXT_UgolNaklon)
        Me.Panel_All.Controls.Add(Me.Button_NazvanieUpdateTextFont)
        Me.Panel_All.Controls.Add(Me.Combo_NazvanieTextFont)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaText)
        Me.Panel_All.Controls.Add(Me.Combo_NazvanieTextStyle)
        Me.Panel_All.Controls.Add(Me.Text_NazvanieVisotaText)
        Me.Panel_All.Controls.Add(Me.Button_NazvanieUpdateTextStyle)
        Me.Panel_All.Controls.Add(Me.TXT_TextFont)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaStrok)
        Me.Panel_All.Controls.Add(Me.TXT_EsliNetToSozdat)
        Me.Panel_All.Controls.Add(Me.TXT_TextStyle)
        Me.Panel_All.Controls.Add(Me.Text_NazvanieVisotaStrok)
        Me.Panel_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_All.Location = New System.Drawing.Point(0, 27)
        Me.Panel_All.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_All.Name = "Panel_All"
        Me.Panel_All.Size = New System.Drawing.Size(258, 223)
        Me.Panel_All.TabIndex = 0
        '
        'Check_NazvanieTextJirni
        '
        Me.Check_NazvanieTextJirni.AutoSize = True
        Me.Check_NazvanieTextJirni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NazvanieTextJirni.Location = New System.Drawing.Point(98, 203)
        Me.Check_NazvanieTextJirni.Name = "Check_NazvanieTextJirni"
        Me.Check_NazvanieTextJirni.Size = New System.Drawing.Size(91, 17)
        Me.Check_NazvanieTextJirni.TabIndex = 97
        Me.Check_NazvanieTextJirni.Text = "Полужирный"
        Me.Check_NazvanieTextJirni.UseVisualStyleBackColor = True
        '
        'Check_NazvanieTextKursiv
        '
        Me.Check_NazvanieTextKursiv.AutoSize = True
        Me.Check_NazvanieTextKursiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NazvanieTextKursiv.Location = New System.Drawing.Point(98, 180)
        Me.Check_NazvanieTextKursiv.Name = "Check_NazvanieTextKursiv"
        Me.Check_NazvanieTextKursiv.Size = New System.Drawing.Size(105, 17)
        Me.Check_NazvanieTextKursiv.TabIndex = 86
        Me.Check_NazvanieTextKursiv.Text = "Текст курсивом"
        Me.Check_NazvanieTextKursiv.UseVisualStyleBackColor = True
        '
        'TXT_StepenSzatia
        '
        Me.TXT_StepenSzatia.AutoSize = True
        Me.TXT_StepenSzatia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StepenSzatia.Location = New System.Drawing.Point(3, 157)
        Me.TXT_StepenSzatia.Name = "TXT_StepenSzatia"
        Me.TXT_StepenSzatia.Size = New System.Drawing.Size(90, 13)
        Me.TXT_StepenSzatia.TabIndex = 95
        Me.TXT_StepenSzatia.Text = "Степень сжатия"
        '
        'Text_NazvanieStepenSzatia
        '
        Me.Text_NazvanieStepenSzatia.Location = New System.Drawing.Point(98, 154)
        Me.Text_NazvanieStepenSzatia.MaxLength = 0
        Me.Text_NazvanieStepenSzatia.Name = "Text_NazvanieStepenSzatia"
        Me.Text_NazvanieStepenSzatia.Size = New System.Drawing.Size(60, 21)
        Me.Text_NazvanieStepenSzatia.TabIndex = 89
        Me.Text_NazvanieStepenSzatia.Text = "1,000"
        Me.Text_NazvanieStepenSzatia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NazvanieUgolNaklon
        '
        Me.Text_NazvanieUgolNaklon.Location = New System.Drawing.Point(98, 128)
        Me.Text_NazvanieUgolNaklon.MaxLength = 0
        Me.Text_NazvanieUgolNaklon.Name = "Text_NazvanieUgolNaklon"
        Me.Text_NazvanieUgolNaklon.Size = New System.Drawing.Size(60, 21)
        Me.Text_NazvanieUgolNaklon.TabIndex = 87
        Me.Text_NazvanieUgolNaklon.Text = "0,000"
        Me.Text_NazvanieUgolNaklon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_UgolNaklon
        '
        Me.TXT_UgolNaklon.AutoSize = True
        Me.TXT_UgolNaklon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_UgolNaklon.Location = New System.Drawing.Point(3, 131)
        Me.TXT_UgolNaklon.Name = "TXT_UgolNaklon"
        Me.TXT_UgolNaklon.Size = New System.Drawing.Size(76, 13)
        Me.TXT_UgolNaklon.TabIndex = 94
        Me.TXT_UgolNaklon.Text = "Угол наклона"
        '
        'Button_NazvanieUpdateTextFont
        '
        Me.Button_NazvanieUpdateTextFont.Image = CType(resources.GetObject("Button_NazvanieUpdateTextFont.Image"), System.Drawing.Image)
        Me.Button_NazvanieUpdateTextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_NazvanieUpdateTextFont.Location = New System.Drawing.Point(234, 75)
        Me.Button_NazvanieUpdateTextFont.Name = "Button_NazvanieUpdateTextFont"
        Me.Button_NazvanieUpdateTextFont.Size = New System.Drawing.Size(21, 21)
        Me.Button_NazvanieUpdateTextFont.TabIndex = 77
        Me.Button_NazvanieUpdateTextFont.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_NazvanieUpdateTextFont.UseVisualStyleBackColor = True
        '
        'Combo_NazvanieTextFont
        '
        Me.Combo_NazvanieTextFont.FormattingEnabled = True
        Me.Combo_NazvanieTextFont.Location = New System.Drawing.Point(98, 75)
        Me.Combo_NazvanieTextFont.Name = "Combo_NazvanieTextFont"
        Me.Combo_NazvanieTextFont.Size = New System.Drawing.Size(130, 21)
        Me.Combo_NazvanieTextFont.Sorted = True
        Me.Combo_NazvanieTextFont.TabIndex = 78
        Me.Combo_NazvanieTextFont.Text = "ISOCPEUR.ttf"
        '
        'TXT_VisotaText
        '
        Me.TXT_VisotaText.AutoSize = True
        Me.TXT_VisotaText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VisotaText.Location = New System.Drawing.Point(3, 105)
        Me.TXT_VisotaText.Name = "TXT_VisotaText"
        Me.TXT_VisotaText.Size = New System.Drawing.Size(82, 13)
        Me.TXT_VisotaText.TabIndex = 85
        Me.TXT_VisotaText.Text = "Высота текста"
        '
        'Combo_NazvanieTextStyle
        '
        Me.Combo_NazvanieTextStyle.FormattingEnabled = True
        Me.Combo_NazvanieTextStyle.Location = New System.Drawing.Point(98, 29)
        Me.Combo_NazvanieTextStyle.Name = "Combo_NazvanieTextStyle"
        Me.Combo_NazvanieTextStyle.Size = New System.Drawing.Size(130, 21)
        Me.Combo_NazvanieTextStyle.TabIndex = 75
        Me.Combo_NazvanieTextStyle.Text = "Vedomost5"
        '
        'Text_NazvanieVisotaText
        '
        Me.Text_NazvanieVisotaText.Location = New System.Drawing.Point(98, 102)
        Me.Text_NazvanieVisotaText.MaxLength = 0
        Me.Text_NazvanieVisotaText.Name = "Text_NazvanieVisotaText"
        Me.Text_NazvanieVisotaText.Size = New System.Drawing.Size(60, 21)
        Me.Text_NazvanieVisotaText.TabIndex = 82
        Me.Text_NazvanieVisotaText.Text = "5"
        Me.Text_NazvanieVisotaText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_NazvanieUpdateTextStyle
        '
        Me.Button_NazvanieUpdateTextStyle.Image = CType(resources.GetObject("Button_NazvanieUpdateTextStyle.Image"), System.Drawing.Image)
        Me.Button_NazvanieUpdateTextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_NazvanieUpdateTextStyle.Location = New System.Drawing.Point(234, 29)
        Me.Button_NazvanieUpdateTextStyle.Name = "Button_NazvanieUpdateTextStyle"
        Me.Button_NazvanieUpdateTextStyle.Size = New System.Drawing.Size(21, 21)
        Me.Button_NazvanieUpdateTextStyle.TabIndex = 74
        Me.Button_NazvanieUpdateTextStyle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_NazvanieUpdateTextStyle.UseVisualStyleBackColor = True
        '
        'TXT_TextFont
        '
        Me.TXT_TextFont.AutoSize = True
        Me.TXT_TextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextFont.Location = New System.Drawing.Point(3, 79)
        Me.TXT_TextFont.Name = "TXT_TextFont"
        Me.TXT_TextFont.Size = New System.Drawing.Size(43, 13)
        Me.TXT_TextFont.TabIndex = 93
        Me.TXT_TextFont.Text = "Шрифт"
        '
        'TXT_VisotaStrok
        '
        Me.TXT_VisotaStrok.AutoSize = True
        Me.TXT_VisotaStrok.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VisotaStrok.Location = New System.Drawing.Point(3, 6)
        Me.TXT_VisotaStrok.Name = "TXT_VisotaStrok"
        Me.TXT_VisotaStrok.Size = New System.Drawing.Size(76, 13)
        Me.TXT_VisotaStrok.TabIndex = 84
        Me.TXT_VisotaStrok.Text = "Высота строк"
        '
        'TXT_EsliNetToSozdat
        '
        Me.TXT_EsliNetToSozdat.AutoSize = True
        Me.TXT_EsliNetToSozdat.ForeColor = System.Drawing.Color.Red
        Me.TXT_EsliNetToSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_EsliNetToSozdat.Location = New System.Drawing.Point(3, 56)
        Me.TXT_EsliNetToSozdat.Name = "TXT_EsliNetToSozdat"
        Me.TXT_EsliNetToSozdat.Size = New System.Drawing.Size(208, 13)
        Me.TXT_EsliNetToSozdat.TabIndex = 92
        Me.TXT_EsliNetToSozdat.Text = "Если стиль не существует, то создать:"
        '
        'TXT_TextStyle
        '
        Me.TXT_TextStyle.AutoSize = True
        Me.TXT_TextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextStyle.Location = New System.Drawing.Point(3, 33)
        Me.TXT_TextStyle.Name = "TXT_TextStyle"
        Me.TXT_TextStyle.Size = New System.Drawing.Size(76, 13)
        Me.TXT_TextStyle.TabIndex = 91
        Me.TXT_TextStyle.Text = "Стиль текста"
        '
        'Text_NazvanieVisotaStrok
        '
        Me.Text_NazvanieVisotaStrok.Location = New System.Drawing.Point(98, 3)
        Me.Text_NazvanieVisotaStrok.MaxLength = 0
        Me.Text_NazvanieVisotaStrok.Name = "Text_NazvanieVisotaStrok"
        Me.Text_NazvanieVisotaStrok.Size = New System.Drawing.Size(60, 21)
        Me.Text_NazvanieVisotaStrok.TabIndex = 83
        Me.Text_NazvanieVisotaStrok.Text = "12"
        Me.Text_NazvanieVisotaStrok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.TableLayout_All.Size = New System.Drawing.Size(258, 250)
        Me.TableLayout_All.TabIndex = 2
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
        Me.Menu_Verh.Size = New System.Drawing.Size(258, 27)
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
        Me.Menu_Activ.Size = New System.Drawing.Size(131, 21)
        Me.Menu_Activ.Text = "Название таблицы"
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
        'ZControlVedomostName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.TableLayout_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlVedomostName"
        Me.Size = New System.Drawing.Size(258, 250)
        Me.Panel_All.ResumeLayout(False)
        Me.Panel_All.PerformLayout()
        Me.TableLayout_All.ResumeLayout(False)
        Me.TableLayout_All.PerformLayout()
        Me.Menu_Verh.ResumeLayout(False)
        Me.Menu_Verh.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel_All As Panel
    Friend WithEvents TableLayout_All As TableLayoutPanel
    Friend WithEvents Menu_Verh As ToolStrip
    Friend WithEvents Menu_Activ As ToolStripButton
    Friend WithEvents Menu_VerhSeparator1 As ToolStripSeparator
    Friend WithEvents Menu_Collaps As ToolStripButton
    Friend WithEvents Menu_VerhSeparator2 As ToolStripSeparator
    Friend WithEvents Button_Image As ToolStripButton
    Friend WithEvents TXT_VisotaStrok As Label
    Public WithEvents Text_NazvanieVisotaStrok As TextBox
    Friend WithEvents TXT_VisotaText As Label
    Public WithEvents Text_NazvanieVisotaText As TextBox
    Friend WithEvents Combo_NazvanieTextStyle As ComboBox
    Friend WithEvents Combo_NazvanieTextFont As ComboBox
    Public WithEvents Button_NazvanieUpdateTextStyle As Button
    Public WithEvents Button_NazvanieUpdateTextFont As Button
    Public WithEvents Text_NazvanieUgolNaklon As TextBox
    Public WithEvents Text_NazvanieStepenSzatia As TextBox
    Public WithEvents Check_NazvanieTextKursiv As CheckBox
    Friend WithEvents TXT_TextStyle As Label
    Friend WithEvents TXT_EsliNetToSozdat As Label
    Friend WithEvents TXT_TextFont As Label
    Friend WithEvents TXT_UgolNaklon As Label
    Friend WithEvents TXT_StepenSzatia As Label
    Public WithEvents Check_NazvanieTextJirni As CheckBox
End Class
