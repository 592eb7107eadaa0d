<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZControlVedomostAddText
    Inherits System.Windows.Forms.UserControl

    'Пользовательский элемент управления (UserControl) переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ZControlVedomostAddText))
        Menu_VerhSeparator2 = New ToolStripSeparator()
        Menu_VerhSeparator1 = New ToolStripSeparator()
        Menu_Verh = New ToolStrip()
        Menu_Collaps = New ToolStripButton()
        Menu_Activ = New ToolStripButton()
        Button_Image = New ToolStripButton()
        TableLayout_All = New TableLayoutPanel()
        Panel_All = New Panel()
        Check_DobavitNomerLista = New CheckBox()
        Check_DobavitTolkoEstSledusii = New CheckBox()
        Check_OchistitAtribut = New CheckBox()
        Text_ImiaAtribut = New TextBox()
        TXT_TextImiaAtribut = New Label()
        Text_VstavitStroka = New TextBox()
        TXT_VstavitStroka = New Label()
        Check_VstavitText = New CheckBox()
        Menu_Verh.SuspendLayout()
        TableLayout_All.SuspendLayout()
        Panel_All.SuspendLayout()
        SuspendLayout()
        ' 
        ' Menu_VerhSeparator2
        ' 
        Menu_VerhSeparator2.Name = "Menu_VerhSeparator2"
        Menu_VerhSeparator2.Size = New Size(6, 27)
        ' 
        ' Menu_VerhSeparator1
        ' 
        Menu_VerhSeparator1.Name = "Menu_VerhSeparator1"
        Menu_VerhSeparator1.Size = New Size(6, 27)
        ' 
        ' Menu_Verh
        ' 
        Menu_Verh.BackColor = SystemColors.Window
        Menu_Verh.Dock = DockStyle.Fill
        Menu_Verh.GripStyle = ToolStripGripStyle.Hidden
        Menu_Verh.Items.AddRange(New ToolStripItem() {Menu_VerhSeparator1, Menu_Collaps, Menu_VerhSeparator2, Menu_Activ, Button_Image})
        Menu_Verh.LayoutStyle = ToolStripLayoutStyle.HorizontalStackWithOverflow
        Menu_Verh.Location = New Point(0, 0)
        Menu_Verh.Name = "Menu_Verh"
        Menu_Verh.RenderMode = ToolStripRenderMode.System
        Menu_Verh.Size = New Size(369, 27)
        Menu_Verh.TabIndex = 32
        Menu_Verh.Text = "ToolStrip2"
        ' 
        ' Menu_Collaps
        ' 
        Menu_Collaps.DisplayStyle = ToolStripItemDisplayStyle.Image
        Menu_Collaps.Image = CType(resources.GetObject("Menu_Collaps.Image"), Image)
        Menu_Collaps.ImageAlign = ContentAlignment.MiddleLeft
        Menu_Collaps.Margin = New Padding(3, 0, 0, 0)
        Menu_Collaps.Name = "Menu_Collaps"
        Menu_Collaps.Size = New Size(23, 27)
        Menu_Collaps.Text = "Закончить редактирование"
        ' 
        ' Menu_Activ
        ' 
        Menu_Activ.Image = CType(resources.GetObject("Menu_Activ.Image"), Image)
        Menu_Activ.ImageAlign = ContentAlignment.MiddleLeft
        Menu_Activ.ImageScaling = ToolStripItemImageScaling.None
        Menu_Activ.Margin = New Padding(3)
        Menu_Activ.Name = "Menu_Activ"
        Menu_Activ.Size = New Size(268, 21)
        Menu_Activ.Text = "Изменить атрибут при создании ведомости"
        ' 
        ' Button_Image
        ' 
        Button_Image.DisplayStyle = ToolStripItemDisplayStyle.Image
        Button_Image.Image = CType(resources.GetObject("Button_Image.Image"), Image)
        Button_Image.ImageScaling = ToolStripItemImageScaling.None
        Button_Image.ImageTransparentColor = Color.Magenta
        Button_Image.Name = "Button_Image"
        Button_Image.Size = New Size(23, 24)
        Button_Image.Text = "ToolStripButton1"
        Button_Image.Visible = False
        ' 
        ' TableLayout_All
        ' 
        TableLayout_All.AutoSize = True
        TableLayout_All.AutoSizeMode = AutoSizeMode.GrowAndShrink
        TableLayout_All.BackColor = SystemColors.Control
        TableLayout_All.ColumnCount = 1
        TableLayout_All.ColumnStyles.Add(New ColumnStyle())
        TableLayout_All.Controls.Add(Menu_Verh, 0, 0)
        TableLayout_All.Controls.Add(Panel_All, 0, 1)
        TableLayout_All.Dock = DockStyle.Fill
        TableLayout_All.Location = New Point(0, 0)
        TableLayout_All.Margin = New Padding(0)
        TableLayout_All.Name = "TableLayout_All"
        TableLayout_All.RowCount = 2
        TableLayout_All.RowStyles.Add(New RowStyle())
        TableLayout_All.RowStyles.Add(New RowStyle())
        TableLayout_All.Size = New Size(369, 197)
        TableLayout_All.TabIndex = 3
        ' 
        ' Panel_All
        ' 
        Panel_All.AutoSize = True
        Panel_All.BackColor = Color.WhiteSmoke
        Panel_All.Controls.Add(Check_DobavitNomerLista)
        Panel_All.Controls.Add(Check_DobavitTolkoEstSledusii)
        Panel_All.Controls.Add(Check_OchistitAtribut)
        Panel_All.Controls.Add(Text_ImiaAtribut)
        Panel_All.Controls.Add(TXT_TextImiaAtribut)
        Panel_All.Controls.Add(Text_VstavitStroka)
        Panel_All.Controls.Add(TXT_VstavitStroka)
        Panel_All.Controls.Add(Check_VstavitText)
        Panel_All.Dock = DockStyle.Fill
        Panel_All.Location = New Point(0, 27)
        Panel_All.Margin = New Padding(0)
        Panel_All.Name = "Panel_All"
        Panel_All.Size = New Size(369, 170)
        Panel_All.TabIndex = 0
        ' 
        ' Check_DobavitNomerLista
        ' 
        Check_DobavitNomerLista.AutoSize = True
        Check_DobavitNomerLista.ImeMode = ImeMode.NoControl
        Check_DobavitNomerLista.Location = New Point(3, 150)
        Check_DobavitNomerLista.Name = "Check_DobavitNomerLista"
        Check_DobavitNomerLista.Size = New Size(326, 17)
        Check_DobavitNomerLista.TabIndex = 105
        Check_DobavitNomerLista.Text = "Добавить к строке номер листа(ов) из таблицы ведомости"
        Check_DobavitNomerLista.UseVisualStyleBackColor = True
        ' 
        ' Check_DobavitTolkoEstSledusii
        ' 
        Check_DobavitTolkoEstSledusii.AutoSize = True
        Check_DobavitTolkoEstSledusii.ImeMode = ImeMode.NoControl
        Check_DobavitTolkoEstSledusii.Location = New Point(3, 127)
        Check_DobavitTolkoEstSledusii.Name = "Check_DobavitTolkoEstSledusii"
        Check_DobavitTolkoEstSledusii.Size = New Size(336, 17)
        Check_DobavitTolkoEstSledusii.TabIndex = 104
        Check_DobavitTolkoEstSledusii.Text = "Добавить только при учёте и наличии последующих листов"
        Check_DobavitTolkoEstSledusii.UseVisualStyleBackColor = True
        ' 
        ' Check_OchistitAtribut
        ' 
        Check_OchistitAtribut.AutoSize = True
        Check_OchistitAtribut.ImeMode = ImeMode.NoControl
        Check_OchistitAtribut.Location = New Point(3, 104)
        Check_OchistitAtribut.Name = "Check_OchistitAtribut"
        Check_OchistitAtribut.Size = New Size(273, 17)
        Check_OchistitAtribut.TabIndex = 103
        Check_OchistitAtribut.Text = "Предварительная очистка атрибута до вставки"
        Check_OchistitAtribut.UseVisualStyleBackColor = True
        ' 
        ' Text_ImiaAtribut
        ' 
        Text_ImiaAtribut.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        Text_ImiaAtribut.Location = New Point(3, 78)
        Text_ImiaAtribut.MaxLength = 0
        Text_ImiaAtribut.Name = "Text_ImiaAtribut"
        Text_ImiaAtribut.Size = New Size(360, 21)
        Text_ImiaAtribut.TabIndex = 102
        Text_ImiaAtribut.Text = "Имя атрибута"
        Text_ImiaAtribut.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_TextImiaAtribut
        ' 
        TXT_TextImiaAtribut.AutoSize = True
        TXT_TextImiaAtribut.ImeMode = ImeMode.NoControl
        TXT_TextImiaAtribut.Location = New Point(0, 62)
        TXT_TextImiaAtribut.Name = "TXT_TextImiaAtribut"
        TXT_TextImiaAtribut.Size = New Size(213, 13)
        TXT_TextImiaAtribut.TabIndex = 101
        TXT_TextImiaAtribut.Text = "Имя атрибута для замены содержимого:"
        ' 
        ' Text_VstavitStroka
        ' 
        Text_VstavitStroka.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        Text_VstavitStroka.Location = New Point(3, 39)
        Text_VstavitStroka.MaxLength = 0
        Text_VstavitStroka.Name = "Text_VstavitStroka"
        Text_VstavitStroka.Size = New Size(360, 21)
        Text_VstavitStroka.TabIndex = 100
        Text_VstavitStroka.Text = "Текст для вставки"
        ' 
        ' TXT_VstavitStroka
        ' 
        TXT_VstavitStroka.AutoSize = True
        TXT_VstavitStroka.ImeMode = ImeMode.NoControl
        TXT_VstavitStroka.Location = New Point(0, 23)
        TXT_VstavitStroka.Name = "TXT_VstavitStroka"
        TXT_VstavitStroka.Size = New Size(152, 13)
        TXT_VstavitStroka.TabIndex = 99
        TXT_VstavitStroka.Text = "Строка текста для вставки:"
        ' 
        ' Check_VstavitText
        ' 
        Check_VstavitText.AutoSize = True
        Check_VstavitText.ImeMode = ImeMode.NoControl
        Check_VstavitText.Location = New Point(3, 3)
        Check_VstavitText.Name = "Check_VstavitText"
        Check_VstavitText.Size = New Size(119, 17)
        Check_VstavitText.TabIndex = 98
        Check_VstavitText.Text = "Изменить атрибут"
        Check_VstavitText.UseVisualStyleBackColor = True
        ' 
        ' ZControlVedomostAddText
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        AutoSizeMode = AutoSizeMode.GrowAndShrink
        Controls.Add(TableLayout_All)
        Font = New Font("Tahoma", 8.25F)
        Name = "ZControlVedomostAddText"
        Size = New Size(369, 197)
        Menu_Verh.ResumeLayout(False)
        Menu_Verh.PerformLayout()
        TableLayout_All.ResumeLayout(False)
        TableLayout_All.PerformLayout()
        Panel_All.ResumeLayout(False)
        Panel_All.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Button_Image As ToolStripButton
    Friend WithEvents Menu_VerhSeparator2 As ToolStripSeparator
    Friend WithEvents Menu_Collaps As ToolStripButton
    Friend WithEvents Menu_VerhSeparator1 As ToolStripSeparator
    Friend WithEvents Menu_Verh As ToolStrip
    Friend WithEvents Menu_Activ As ToolStripButton
    Friend WithEvents TableLayout_All As TableLayoutPanel
    Friend WithEvents Panel_All As Panel
    Public WithEvents Check_VstavitText As CheckBox
    Public WithEvents TXT_VstavitStroka As Label
    Public WithEvents Text_VstavitStroka As TextBox
    Public WithEvents TXT_TextImiaAtribut As Label
    Public WithEvents Text_ImiaAtribut As TextBox
    Public WithEvents Check_OchistitAtribut As CheckBox
    Public WithEvents Check_DobavitTolkoEstSledusii As CheckBox
    Public WithEvents Check_DobavitNomerLista As CheckBox
End Class
