<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlVedomostStroki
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlVedomostStroki))
        Me.Panel_All = New System.Windows.Forms.Panel()
        Me.Check_StrokiTextJirni = New System.Windows.Forms.CheckBox()
        Me.TXT_StepenSzatia = New System.Windows.Forms.Label()
        Me.Check_StrokiTextKursiv = New System.Windows.Forms.CheckBox()
        Me.Text_StrokiStepenSzatia = New System.Windows.Forms.TextBox()
        Me.Text_StrokiUgolNaklon = New System.Windows.Forms.TextBox()
        Me.TXT_UgolNaklon = New System.Windows.Forms.Label()
        Me.Button_StrokiUpdateTextFont = New System.Windows.Forms.Button()
        Me.Combo_StrokiTextFont = New System.Windows.Forms.ComboBox()
        Me.TXT_TextFont = New System.Windows.Forms.Label()
        Me.Combo_StrokiTextStyle = New System.Windows.Forms.ComboBox()
        Me.Button_StrokiUpdateTextStyle = New System.Windows.Forms.Button()
        Me.TXT_VisotaStrok = New System.Windows.Forms.Label()
        Me.TXT_VisotaText = New System.Windows.Forms.Label()
        Me.Text_StrokiVisotaText = New System.Windows.Forms.TextBox()
        Me.TXT_TextStyle = New System.Windows.Forms.Label()
        Me.Text_StrokiVisotaStrok = New System.Windows.Forms.TextBox()
        Me.TXT_EsliNetToSozdat = New System.Windows.Forms.Label()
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
        Me.Panel_All.Controls.Add(Me.Check_StrokiTextJirni)
        Me.Panel_All.Controls.Add(Me.TXT_StepenSzatia)
        Me.Panel_All.Controls.Add(Me.Check_StrokiTextKursiv)
        Me.Panel_All.Controls.Add(Me.Text_StrokiStepenSzatia)
        Me.Panel_All.Controls.Add(Me.Text_StrokiUgolNaklon)
        Me.Panel_All.Controls.Add(Me.TXT_UgolNaklon)
        Me.Panel_All.Controls.Add(Me.Button_StrokiUpdateTextFont)
        Me.Panel_All.Controls.Add(Me.Combo_StrokiTextFont)
        Me.Panel_All.Controls.Add(Me.TXT_TextFont)
        Me.Panel_All.Controls.Add(Me.Combo_StrokiTextStyle)
        Me.Panel_All.Controls.Add(Me.Button_StrokiUpdateTextStyle)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaStrok)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaText)
        Me.Panel_All.Controls.Add(Me.Text_StrokiVisotaText)
        Me.Panel_All.Controls.Add(Me.TXT_TextStyle)
        Me.Panel_All.Controls.Add(Me.Text_StrokiVisotaStrok)
        Me.Panel_All.Controls.Add(Me.TXT_EsliNetToSozdat)
        Me.Panel_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_All.Location = New System.Drawing.Point(0, 27)
        Me.Panel_All.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_All.Name = "Panel_All"
        Me.Panel_All.Size = New System.Drawing.Size(259, 227)
        Me.Panel_All.TabIndex = 0
        '
        'Check_StrokiTextJirni
        '
        Me.Check_StrokiTextJirni.AutoSize = True
        Me.Check_StrokiTextJirni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StrokiTextJirni.Location = New System.Drawing.Point(99, 207)
        Me.Check_StrokiTextJirni.Name = "Check_StrokiTextJirni"
        Me.Check_StrokiTextJirni.Size = New System.Drawing.Size(91, 17)
        Me.Check_StrokiTextJirni.TabIndex = 98
        Me.Check_StrokiTextJirni.Text = "Полужирный"
        Me.Check_StrokiTextJirni.UseVisualStyleBackColor = True
        '
        'TXT_StepenSzatia
        '
        Me.TXT_StepenSzatia.AutoSize = True
        Me.TXT_StepenSzatia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StepenSzatia.Location = New System.Drawing.Point(3, 160)
        Me.TXT_StepenSzatia.Name = "TXT_StepenSzatia"
        Me.TXT_StepenSzatia.Size = New System.Drawing.Size(90, 13)
        Me.TXT_StepenSzatia.TabIndex = 104
        Me.TXT_StepenSzatia.Text = "Степень сжатия"
        '
        'Check_StrokiTextKursiv
        '
        Me.Check_StrokiTextKursiv.AutoSize = True
        Me.Check_StrokiTextKursiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StrokiTextKursiv.Location = New System.Drawing.Point(99, 184)
        Me.Check_StrokiTextKursiv.Name = "Check_StrokiTextKursiv"
        Me.Check_StrokiTextKursiv.Size = New System.Drawing.Size(105, 17)
        Me.Check_StrokiTextKursiv.TabIndex = 86
        Me.Check_StrokiTextKursiv.Text = "Текст курсивом"
        Me.Check_StrokiTextKursiv.UseVisualStyleBackColor = True
        '
        'Text_StrokiStepenSzatia
        '
        Me.Text_StrokiStepenSzatia.Location = New System.Drawing.Point(99, 157)
        Me.Text_StrokiStepenSzatia.MaxLength = 0
        Me.Text_StrokiStepenSzatia.Name = "Text_StrokiStepenSzatia"
        Me.Text_StrokiStepenSzatia.Size = New System.Drawing.Size(60, 21)
        Me.Text_StrokiStepenSzatia.TabIndex = 89
        Me.Text_StrokiStepenSzatia.Text = "1,000"
        Me.Text_StrokiStepenSzatia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_StrokiUgolNaklon
        '
        Me.Text_StrokiUgolNaklon.Location = New System.Drawing.Point(99, 130)
        Me.Text_StrokiUgolNaklon.MaxLength = 0
        Me.Text_StrokiUgolNaklon.Name = "Text_StrokiUgolNaklon"
        Me.Text_StrokiUgolNaklon.Size = New System.Drawing.Size(60, 21)
        Me.Text_StrokiUgolNaklon.TabIndex = 87
        Me.Text_StrokiUgolNaklon.Text = "0,000"
        Me.Text_StrokiUgolNaklon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_UgolNaklon
        '
        Me.TXT_UgolNaklon.AutoSize = True
        Me.TXT_UgolNaklon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_UgolNaklon.Location = New System.Drawing.Point(3, 133)
        Me.TXT_UgolNaklon.Name = "TXT_UgolNaklon"
        Me.TXT_UgolNaklon.Size = New System.Drawing.Size(76, 13)
        Me.TXT_UgolNaklon.TabIndex = 103
        Me.TXT_UgolNaklon.Text = "Угол наклона"
        '
        'Button_StrokiUpdateTextFont
        '
        Me.Button_StrokiUpdateTextFont.Image = CType(resources.GetObject("Button_StrokiUpdateTextFont.Image"), System.Drawing.Image)
        Me.Button_StrokiUpdateTextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_StrokiUpdateTextFont.Location = New System.Drawing.Point(235, 76)
        Me.Button_StrokiUpdateTextFont.Name = "Button_StrokiUpdateTextFont"
        Me.Button_StrokiUpdateTextFont.Size = New System.Drawing.Size(21, 21)
        Me.Button_StrokiUpdateTextFont.TabIndex = 77
        Me.Button_StrokiUpdateTextFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button_StrokiUpdateTextFont.UseVisualStyleBackColor = True
        '
        'Combo_StrokiTextFont
        '
        Me.Combo_StrokiTextFont.FormattingEnabled = True
        Me.Combo_StrokiTextFont.Location = New System.Drawing.Point(99, 76)
        Me.Combo_StrokiTextFont.Name = "Combo_StrokiTextFont"
        Me.Combo_StrokiTextFont.Size = New System.Drawing.Size(130, 21)
        Me.Combo_StrokiTextFont.Sorted = True
        Me.Combo_StrokiTextFont.TabIndex = 78
        Me.Combo_StrokiTextFont.Text = "ISOCPEUR.ttf"
        '
        'TXT_TextFont
        '
        Me.TXT_TextFont.AutoSize = True
        Me.TXT_TextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextFont.Location = New System.Drawing.Point(3, 80)
        Me.TXT_TextFont.Name = "TXT_TextFont"
        Me.TXT_TextFont.Size = New System.Drawing.Size(43, 13)
        Me.TXT_TextFont.TabIndex = 102
        Me.TXT_TextFont.Text = "Шрифт"
        '
        'Combo_StrokiTextStyle
        '
        Me.Combo_StrokiTextStyle.FormattingEnabled = True
        Me.Combo_StrokiTextStyle.Location = New System.Drawing.Point(99, 30)
        Me.Combo_StrokiTextStyle.Name = "Combo_StrokiTextStyle"
        Me.Combo_StrokiTextStyle.Size = New System.Drawing.Size(130, 21)
        Me.Combo_StrokiTextStyle.TabIndex = 75
        Me.Combo_StrokiTextStyle.Text = "Vedomost3.5"
        '
        'Button_StrokiUpdateTextStyle
        '
        Me.Button_StrokiUpdateTextStyle.Image = CType(resources.GetObject("Button_StrokiUpdateTextStyle.Image"), System.Drawing.Image)
        Me.Button_StrokiUpdateTextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_StrokiUpdateTextStyle.Location = New System.Drawing.Point(235, 30)
        Me.Button_StrokiUpdateTextStyle.Name = "Button_StrokiUpdateTextStyle"
        Me.Button_StrokiUpdateTextStyle.Size = New System.Drawing.Size(21, 21)
        Me.Button_StrokiUpdateTextStyle.TabIndex = 74
        Me.Button_StrokiUpdateTextStyle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Button_StrokiUpdateTextStyle.UseVisualStyleBackColor = True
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
        'TXT_VisotaText
        '
        Me.TXT_VisotaText.AutoSize = True
        Me.TXT_VisotaText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VisotaText.Location = New System.Drawing.Point(3, 106)
        Me.TXT_VisotaText.Name = "TXT_VisotaText"
        Me.TXT_VisotaText.Size = New System.Drawing.Size(82, 13)
        Me.TXT_VisotaText.TabIndex = 85
        Me.TXT_VisotaText.Text = "Высота текста"
        '
        'Text_StrokiVisotaText
        '
        Me.Text_StrokiVisotaText.Location = New System.Drawing.Point(99, 103)
        Me.Text_StrokiVisotaText.MaxLength = 0
        Me.Text_StrokiVisotaText.Name = "Text_StrokiVisotaText"
        Me.Text_StrokiVisotaText.Size = New System.Drawing.Size(60, 21)
        Me.Text_StrokiVisotaText.TabIndex = 82
        Me.Text_StrokiVisotaText.Text = "3,5"
        Me.Text_StrokiVisotaText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_TextStyle
        '
        Me.TXT_TextStyle.AutoSize = True
        Me.TXT_TextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextStyle.Location = New System.Drawing.Point(3, 34)
        Me.TXT_TextStyle.Name = "TXT_TextStyle"
        Me.TXT_TextStyle.Size = New System.Drawing.Size(76, 13)
        Me.TXT_TextStyle.TabIndex = 100
        Me.TXT_TextStyle.Text = "Стиль текста"
        '
        'Text_StrokiVisotaStrok
        '
        Me.Text_StrokiVisotaStrok.Location = New System.Drawing.Point(99, 3)
        Me.Text_StrokiVisotaStrok.MaxLength = 0
        Me.Text_StrokiVisotaStrok.Name = "Text_StrokiVisotaStrok"
        Me.Text_StrokiVisotaStrok.Size = New System.Drawing.Size(60, 21)
        Me.Text_StrokiVisotaStrok.TabIndex = 83
        Me.Text_StrokiVisotaStrok.Text = "8"
        Me.Text_StrokiVisotaStrok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_EsliNetToSozdat
        '
        Me.TXT_EsliNetToSozdat.AutoSize = True
        Me.TXT_EsliNetToSozdat.ForeColor = System.Drawing.Color.Red
        Me.TXT_EsliNetToSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_EsliNetToSozdat.Location = New System.Drawing.Point(3, 57)
        Me.TXT_EsliNetToSozdat.Name = "TXT_EsliNetToSozdat"
        Me.TXT_EsliNetToSozdat.Size = New System.Drawing.Size(208, 13)
        Me.TXT_EsliNetToSozdat.TabIndex = 101
        Me.TXT_EsliNetToSozdat.Text = "Если стиль не существует, то создать:"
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
        Me.TableLayout_All.Size = New System.Drawing.Size(259, 254)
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
        Me.Menu_Verh.Size = New System.Drawing.Size(259, 27)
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
        Me.Menu_Activ.Size = New System.Drawing.Size(119, 21)
        Me.Menu_Activ.Text = "Строки таблицы"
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
        'ZControlVedomostStroki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.TableLayout_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlVedomostStroki"
        Me.Size = New System.Drawing.Size(259, 254)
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
    Public WithEvents Text_StrokiVisotaStrok As TextBox
    Friend WithEvents TXT_VisotaText As Label
    Public WithEvents Text_StrokiVisotaText As TextBox
    Friend WithEvents Combo_StrokiTextStyle As ComboBox
    Friend WithEvents Combo_StrokiTextFont As ComboBox
    Public WithEvents Button_StrokiUpdateTextStyle As Button
    Public WithEvents Button_StrokiUpdateTextFont As Button
    Public WithEvents Text_StrokiUgolNaklon As TextBox
    Public WithEvents Text_StrokiStepenSzatia As TextBox
    Public WithEvents Check_StrokiTextKursiv As CheckBox
    Public WithEvents Check_StrokiTextJirni As CheckBox
    Friend WithEvents TXT_TextStyle As Label
    Friend WithEvents TXT_TextFont As Label
    Friend WithEvents TXT_UgolNaklon As Label
    Friend WithEvents TXT_StepenSzatia As Label
    Friend WithEvents TXT_EsliNetToSozdat As Label
End Class
