<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZControlVedomostZagolovok
    Inherits System.Windows.Forms.UserControl

    'UserControl1 переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZControlVedomostZagolovok))
        Me.Panel_All = New System.Windows.Forms.Panel()
        Me.Check_ZagolovokTextJirni = New System.Windows.Forms.CheckBox()
        Me.TXT_StepenSzatia = New System.Windows.Forms.Label()
        Me.Check_ZagolovokTextKursiv = New System.Windows.Forms.CheckBox()
        Me.Text_ZagolovokStepenSzatia = New System.Windows.Forms.TextBox()
        Me.Text_ZagolovokUgolNaklon = New System.Windows.Forms.TextBox()
        Me.TXT_UgolNaklon = New System.Windows.Forms.Label()
        Me.Button_ZagolovokUpdateTextFont = New System.Windows.Forms.Button()
        Me.Combo_ZagolovokTextFont = New System.Windows.Forms.ComboBox()
        Me.TXT_TextFont = New System.Windows.Forms.Label()
        Me.Combo_ZagolovokTextStyle = New System.Windows.Forms.ComboBox()
        Me.TXT_VisotaText = New System.Windows.Forms.Label()
        Me.Button_ZagolovokUpdateTextStyle = New System.Windows.Forms.Button()
        Me.Text_ZagolovokVisotaText = New System.Windows.Forms.TextBox()
        Me.TXT_VisotaStrok = New System.Windows.Forms.Label()
        Me.TXT_TextStyle = New System.Windows.Forms.Label()
        Me.Text_ZagolovokVisotaStrok = New System.Windows.Forms.TextBox()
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
        Me.Panel_All.Controls.Add(Me.Check_ZagolovokTextJirni)
        Me.Panel_All.Controls.Add(Me.TXT_StepenSzatia)
        Me.Panel_All.Controls.Add(Me.Check_ZagolovokTextKursiv)
        Me.Panel_All.Controls.Add(Me.Text_ZagolovokStepenSzatia)
        Me.Panel_All.Controls.Add(Me.Text_ZagolovokUgolNaklon)
        Me.Panel_All.Controls.Add(Me.TXT_UgolNaklon)
        Me.Panel_All.Controls.Add(Me.Button_ZagolovokUpdateTextFont)
        Me.Panel_All.Controls.Add(Me.Combo_ZagolovokTextFont)
        Me.Panel_All.Controls.Add(Me.TXT_TextFont)
        Me.Panel_All.Controls.Add(Me.Combo_ZagolovokTextStyle)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaText)
        Me.Panel_All.Controls.Add(Me.Button_ZagolovokUpdateTextStyle)
        Me.Panel_All.Controls.Add(Me.Text_ZagolovokVisotaText)
        Me.Panel_All.Controls.Add(Me.TXT_VisotaStrok)
        Me.Panel_All.Controls.Add(Me.TXT_TextStyle)
        Me.Panel_All.Controls.Add(Me.Text_ZagolovokVisotaStrok)
        Me.Panel_All.Controls.Add(Me.TXT_EsliNetToSozdat)
        Me.Panel_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_All.Location = New System.Drawing.Point(0, 27)
        Me.Panel_All.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_All.Name = "Panel_All"
        Me.Panel_All.Size = New System.Drawing.Size(258, 223)
        Me.Panel_All.TabIndex = 0
        '
        'Check_ZagolovokTextJirni
        '
        Me.Check_ZagolovokTextJirni.AutoSize = True
        Me.Check_ZagolovokTextJirni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ZagolovokTextJirni.Location = New System.Drawing.Point(98, 203)
        Me.Check_ZagolovokTextJirni.Name = "Check_ZagolovokTextJirni"
        Me.Check_ZagolovokTextJirni.Size = New System.Drawing.Size(91, 17)
        Me.Check_ZagolovokTextJirni.TabIndex = 98
        Me.Check_ZagolovokTextJirni.Text = "Полужирный"
        Me.Check_ZagolovokTextJirni.UseVisualStyleBackColor = True
        '
        'TXT_StepenSzatia
        '
        Me.TXT_StepenSzatia.AutoSize = True
        Me.TXT_StepenSzatia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StepenSzatia.Location = New System.Drawing.Point(3, 157)
        Me.TXT_StepenSzatia.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_StepenSzatia.Name = "TXT_StepenSzatia"
        Me.TXT_StepenSzatia.Size = New System.Drawing.Size(90, 13)
        Me.TXT_StepenSzatia.TabIndex = 104
        Me.TXT_StepenSzatia.Text = "Степень сжатия"
        '
        'Check_ZagolovokTextKursiv
        '
        Me.Check_ZagolovokTextKursiv.AutoSize = True
        Me.Check_ZagolovokTextKursiv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ZagolovokTextKursiv.Location = New System.Drawing.Point(98, 180)
        Me.Check_ZagolovokTextKursiv.Name = "Check_ZagolovokTextKursiv"
        Me.Check_ZagolovokTextKursiv.Size = New System.Drawing.Size(105, 17)
        Me.Check_ZagolovokTextKursiv.TabIndex = 86
        Me.Check_ZagolovokTextKursiv.Text = "Текст курсивом"
        Me.Check_ZagolovokTextKursiv.UseVisualStyleBackColor = True
        '
        'Text_ZagolovokStepenSzatia
        '
        Me.Text_ZagolovokStepenSzatia.Location = New System.Drawing.Point(98, 154)
        Me.Text_ZagolovokStepenSzatia.MaxLength = 0
        Me.Text_ZagolovokStepenSzatia.Name = "Text_ZagolovokStepenSzatia"
        Me.Text_ZagolovokStepenSzatia.Size = New System.Drawing.Size(60, 21)
        Me.Text_ZagolovokStepenSzatia.TabIndex = 89
        Me.Text_ZagolovokStepenSzatia.Text = "1,000"
        Me.Text_ZagolovokStepenSzatia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ZagolovokUgolNaklon
        '
        Me.Text_ZagolovokUgolNaklon.Location = New System.Drawing.Point(98, 128)
        Me.Text_ZagolovokUgolNaklon.MaxLength = 0
        Me.Text_ZagolovokUgolNaklon.Name = "Text_ZagolovokUgolNaklon"
        Me.Text_ZagolovokUgolNaklon.Size = New System.Drawing.Size(60, 21)
        Me.Text_ZagolovokUgolNaklon.TabIndex = 87
        Me.Text_ZagolovokUgolNaklon.Text = "0,000"
        Me.Text_ZagolovokUgolNaklon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_UgolNaklon
        '
        Me.TXT_UgolNaklon.AutoSize = True
        Me.TXT_UgolNaklon.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_UgolNaklon.Location = New System.Drawing.Point(3, 131)
        Me.TXT_UgolNaklon.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_UgolNaklon.Name = "TXT_UgolNaklon"
        Me.TXT_UgolNaklon.Size = New System.Drawing.Size(76, 13)
        Me.TXT_UgolNaklon.TabIndex = 103
        Me.TXT_UgolNaklon.Text = "Угол наклона"
        '
        'Button_ZagolovokUpdateTextFont
        '
        Me.Button_ZagolovokUpdateTextFont.Image = CType(resources.GetObject("Button_ZagolovokUpdateTextFont.Image"), System.Drawing.Image)
        Me.Button_ZagolovokUpdateTextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ZagolovokUpdateTextFont.Location = New System.Drawing.Point(234, 75)
        Me.Button_ZagolovokUpdateTextFont.Name = "Button_ZagolovokUpdateTextFont"
        Me.Button_ZagolovokUpdateTextFont.Size = New System.Drawing.Size(21, 21)
        Me.Button_ZagolovokUpdateTextFont.TabIndex = 77
        Me.Button_ZagolovokUpdateTextFont.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_ZagolovokUpdateTextFont.UseVisualStyleBackColor = True
        '
        'Combo_ZagolovokTextFont
        '
        Me.Combo_ZagolovokTextFont.FormattingEnabled = True
        Me.Combo_ZagolovokTextFont.Location = New System.Drawing.Point(98, 75)
        Me.Combo_ZagolovokTextFont.Name = "Combo_ZagolovokTextFont"
        Me.Combo_ZagolovokTextFont.Size = New System.Drawing.Size(130, 21)
        Me.Combo_ZagolovokTextFont.Sorted = True
        Me.Combo_ZagolovokTextFont.TabIndex = 78
        Me.Combo_ZagolovokTextFont.Text = "ISOCPEUR.ttf"
        '
        'TXT_TextFont
        '
        Me.TXT_TextFont.AutoSize = True
        Me.TXT_TextFont.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextFont.Location = New System.Drawing.Point(3, 79)
        Me.TXT_TextFont.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_TextFont.Name = "TXT_TextFont"
        Me.TXT_TextFont.Size = New System.Drawing.Size(43, 13)
        Me.TXT_TextFont.TabIndex = 102
        Me.TXT_TextFont.Text = "Шрифт"
        '
        'Combo_ZagolovokTextStyle
        '
        Me.Combo_ZagolovokTextStyle.FormattingEnabled = True
        Me.Combo_ZagolovokTextStyle.Location = New System.Drawing.Point(98, 29)
        Me.Combo_ZagolovokTextStyle.Name = "Combo_ZagolovokTextStyle"
        Me.Combo_ZagolovokTextStyle.Size = New System.Drawing.Size(130, 21)
        Me.Combo_ZagolovokTextStyle.TabIndex = 75
        Me.Combo_ZagolovokTextStyle.Text = "Vedomost3.5"
        '
        'TXT_VisotaText
        '
        Me.TXT_VisotaText.AutoSize = True
        Me.TXT_VisotaText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VisotaText.Location = New System.Drawing.Point(3, 105)
        Me.TXT_VisotaText.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_VisotaText.Name = "TXT_VisotaText"
        Me.TXT_VisotaText.Size = New System.Drawing.Size(82, 13)
        Me.TXT_VisotaText.TabIndex = 85
        Me.TXT_VisotaText.Text = "Высота текста"
        '
        'Button_ZagolovokUpdateTextStyle
        '
        Me.Button_ZagolovokUpdateTextStyle.Image = CType(resources.GetObject("Button_ZagolovokUpdateTextStyle.Image"), System.Drawing.Image)
        Me.Button_ZagolovokUpdateTextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ZagolovokUpdateTextStyle.Location = New System.Drawing.Point(234, 29)
        Me.Button_ZagolovokUpdateTextStyle.Name = "Button_ZagolovokUpdateTextStyle"
        Me.Button_ZagolovokUpdateTextStyle.Size = New System.Drawing.Size(21, 21)
        Me.Button_ZagolovokUpdateTextStyle.TabIndex = 74
        Me.Button_ZagolovokUpdateTextStyle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_ZagolovokUpdateTextStyle.UseVisualStyleBackColor = True
        '
        'Text_ZagolovokVisotaText
        '
        Me.Text_ZagolovokVisotaText.Location = New System.Drawing.Point(98, 102)
        Me.Text_ZagolovokVisotaText.MaxLength = 0
        Me.Text_ZagolovokVisotaText.Name = "Text_ZagolovokVisotaText"
        Me.Text_ZagolovokVisotaText.Size = New System.Drawing.Size(60, 21)
        Me.Text_ZagolovokVisotaText.TabIndex = 82
        Me.Text_ZagolovokVisotaText.Text = "3,5"
        Me.Text_ZagolovokVisotaText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_VisotaStrok
        '
        Me.TXT_VisotaStrok.AutoSize = True
        Me.TXT_VisotaStrok.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VisotaStrok.Location = New System.Drawing.Point(3, 6)
        Me.TXT_VisotaStrok.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_VisotaStrok.Name = "TXT_VisotaStrok"
        Me.TXT_VisotaStrok.Size = New System.Drawing.Size(76, 13)
        Me.TXT_VisotaStrok.TabIndex = 84
        Me.TXT_VisotaStrok.Text = "Высота строк"
        '
        'TXT_TextStyle
        '
        Me.TXT_TextStyle.AutoSize = True
        Me.TXT_TextStyle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TextStyle.Location = New System.Drawing.Point(3, 33)
        Me.TXT_TextStyle.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_TextStyle.Name = "TXT_TextStyle"
        Me.TXT_TextStyle.Size = New System.Drawing.Size(76, 13)
        Me.TXT_TextStyle.TabIndex = 100
        Me.TXT_TextStyle.Text = "Стиль текста"
        '
        'Text_ZagolovokVisotaStrok
        '
        Me.Text_ZagolovokVisotaStrok.Location = New System.Drawing.Point(98, 3)
        Me.Text_ZagolovokVisotaStrok.MaxLength = 0
        Me.Text_ZagolovokVisotaStrok.Name = "Text_ZagolovokVisotaStrok"
        Me.Text_ZagolovokVisotaStrok.Size = New System.Drawing.Size(60, 21)
        Me.Text_ZagolovokVisotaStrok.TabIndex = 83
        Me.Text_ZagolovokVisotaStrok.Text = "15"
        Me.Text_ZagolovokVisotaStrok.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_EsliNetToSozdat
        '
        Me.TXT_EsliNetToSozdat.AutoSize = True
        Me.TXT_EsliNetToSozdat.ForeColor = System.Drawing.Color.Red
        Me.TXT_EsliNetToSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_EsliNetToSozdat.Location = New System.Drawing.Point(3, 56)
        Me.TXT_EsliNetToSozdat.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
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
        Me.Menu_Activ.Size = New System.Drawing.Size(137, 21)
        Me.Menu_Activ.Text = "Заголовок таблицы"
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
        'ZControlVedomostZagolovok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.TableLayout_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZControlVedomostZagolovok"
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
    Public WithEvents Text_ZagolovokVisotaStrok As TextBox
    Friend WithEvents TXT_VisotaText As Label
    Public WithEvents Text_ZagolovokVisotaText As TextBox
    Friend WithEvents Combo_ZagolovokTextStyle As ComboBox
    Friend WithEvents Combo_ZagolovokTextFont As ComboBox
    Public WithEvents Button_ZagolovokUpdateTextStyle As Button
    Public WithEvents Button_ZagolovokUpdateTextFont As Button
    Public WithEvents Text_ZagolovokUgolNaklon As TextBox
    Public WithEvents Text_ZagolovokStepenSzatia As TextBox
    Public WithEvents Check_ZagolovokTextKursiv As CheckBox
    Public WithEvents Check_ZagolovokTextJirni As CheckBox
    Friend WithEvents TXT_EsliNetToSozdat As Label
    Friend WithEvents TXT_TextStyle As Label
    Friend WithEvents TXT_TextFont As Label
    Friend WithEvents TXT_UgolNaklon As Label
    Friend WithEvents TXT_StepenSzatia As Label
End Class
