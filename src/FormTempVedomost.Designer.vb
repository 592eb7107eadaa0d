<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempVedomost
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Group_Spisok = New System.Windows.Forms.GroupBox()
        Me.Check_UchetVseh = New System.Windows.Forms.CheckBox()
        Me.Check_UchetBezNomer = New System.Windows.Forms.CheckBox()
        Me.Check_UchetBezNaimenovania = New System.Windows.Forms.CheckBox()
        Me.Check_UchetShifr = New System.Windows.Forms.CheckBox()
        Me.TXT_StolbecShifr = New System.Windows.Forms.Label()
        Me.Check_TitulAsForm3 = New System.Windows.Forms.CheckBox()
        Me.Check_SortByNomerList = New System.Windows.Forms.CheckBox()
        Me.Check_PerenosStrok = New System.Windows.Forms.CheckBox()
        Me.Check_UchetNomerPosleduusihListov = New System.Windows.Forms.CheckBox()
        Me.Check_RazdelitStroku = New System.Windows.Forms.CheckBox()
        Me.Slider_RazdelitStroku = New System.Windows.Forms.TrackBar()
        Me.Button_ParamStolbciTablica = New System.Windows.Forms.Button()
        Me.Group_ParamStolbci = New System.Windows.Forms.GroupBox()
        Me.Group_StolbecList = New System.Windows.Forms.GroupBox()
        Me.Text_StolbecList = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaList = New System.Windows.Forms.Label()
        Me.Text_StrokaList = New System.Windows.Forms.TextBox()
        Me.TXT_RazdelitelList = New System.Windows.Forms.Label()
        Me.Text_RazdelitelList = New System.Windows.Forms.TextBox()
        Me.Button_ShowFormList = New System.Windows.Forms.Button()
        Me.Group_StolbecName = New System.Windows.Forms.GroupBox()
        Me.Text_StolbecName = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaNaimenovanie = New System.Windows.Forms.Label()
        Me.Text_StrokaNaimenovanie = New System.Windows.Forms.TextBox()
        Me.TXT_RazdelitelNaimenovanie = New System.Windows.Forms.Label()
        Me.Text_RazdelitelNaimenovanie = New System.Windows.Forms.TextBox()
        Me.Button_ShowFormNaimenovanie = New System.Windows.Forms.Button()
        Me.Group_StolbecPrim = New System.Windows.Forms.GroupBox()
        Me.Text_StolbecPrim = New System.Windows.Forms.TextBox()
        Me.TXT_StrokaPrimechanie = New System.Windows.Forms.Label()
        Me.Text_StrokaPrimechanie = New System.Windows.Forms.TextBox()
        Me.TXT_RazdelitelPrimechanie = New System.Windows.Forms.Label()
        Me.Text_RazdelitelPrimechanie = New System.Windows.Forms.TextBox()
        Me.Button_ShowFormPrimechanie = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Text_Nazvanie = New System.Windows.Forms.TextBox()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColList = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColShifr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumPoisk = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColObjectHWND = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContMenu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_AddRowsVerh = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_AddRowNiz = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_DeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.TempTablica = New System.Windows.Forms.DataGridView()
        Me.Text_AutoPerenos = New System.Windows.Forms.TextBox()
        Me.Button_ExportExcel = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TXT_ParamTableCAD = New System.Windows.Forms.Label()
        Me.TXT_TableStyle = New System.Windows.Forms.Label()
        Me.Combo_TableStyleName = New System.Windows.Forms.ComboBox()
        Me.Check_TableStyleZamenit = New System.Windows.Forms.CheckBox()
        Me.TXT_MashtabVstavka = New System.Windows.Forms.Label()
        Me.Text_Mashtab = New System.Windows.Forms.TextBox()
        Me.Check_VisotaTextNoStyle = New System.Windows.Forms.CheckBox()
        Me.TableLayout_Prav = New System.Windows.Forms.TableLayoutPanel()
        Me.Contr_VedomostName = New jalrorio.ZControlVedomostName()
        Me.Contr_VedomostZagolovok = New jalrorio.ZControlVedomostZagolovok()
        Me.Contr_VedomostStroki = New jalrorio.ZControlVedomostStroki()
        Me.Contr_GeomParam = New jalrorio.ZControlVedomostGeomParam()
        Me.Contr_VedomostAddText = New jalrorio.ZControlVedomostAddText()
        Me.Button_Vstavit = New System.Windows.Forms.Button()
        CType(Me.Slider_RazdelitStroku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TempTablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Group_Spisok.SuspendLayout()
        Me.Group_ParamStolbci.SuspendLayout()
        Me.Group_StolbecList.SuspendLayout()
        Me.Group_StolbecName.SuspendLayout()
        Me.Group_StolbecPrim.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayout_Prav.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Group_Spisok)
        Me.GroupBox1.Controls.Add(Me.Button_ParamStolbciTablica)
        Me.GroupBox1.Controls.Add(Me.Group_ParamStolbci)
        Me.GroupBox1.Controls.Add(Me.Button_Default)
        Me.GroupBox1.Controls.Add(Me.Button_Save)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 660)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = ""
        '
        'Group_Spisok
        '
        Me.Group_Spisok.Controls.Add(Me.Check_UchetVseh)
        Me.Group_Spisok.Controls.Add(Me.Check_UchetBezNomer)
        Me.Group_Spisok.Controls.Add(Me.Check_UchetBezNaimenovania)
        Me.Group_Spisok.Controls.Add(Me.Check_UchetShifr)
        Me.Group_Spisok.Controls.Add(Me.Check_TitulAsForm3)
        Me.Group_Spisok.Controls.Add(Me.Check_SortByNomerList)
        Me.Group_Spisok.Controls.Add(Me.Check_PerenosStrok)
        Me.Group_Spisok.Controls.Add(Me.Check_UchetNomerPosleduusihListov)
        Me.Group_Spisok.Controls.Add(Me.Check_RazdelitStroku)
        Me.Group_Spisok.Controls.Add(Me.TXT_StolbecShifr)
        Me.Group_Spisok.Controls.Add(Me.Slider_RazdelitStroku)
        Me.Group_Spisok.Location = New System.Drawing.Point(6, 12)
        Me.Group_Spisok.Name = "Group_Spisok"
        Me.Group_Spisok.Size = New System.Drawing.Size(288, 272)
        Me.Group_Spisok.TabIndex = 1
        Me.Group_Spisok.TabStop = False
        Me.Group_Spisok.Text = ""
        '
        'Check_UchetVseh
        '
        Me.Check_UchetVseh.AutoSize = True
        Me.Check_UchetVseh.Location = New System.Drawing.Point(8, 18)
        Me.Check_UchetVseh.Name = "Check_UchetVseh"
        Me.Check_UchetVseh.Size = New System.Drawing.Size(270, 17)
        Me.Check_UchetVseh.TabIndex = 2
        Me.Check_UchetVseh.Text = "Учёт всех"
        Me.Check_UchetVseh.UseVisualStyleBackColor = True
        '
        'Check_UchetBezNomer
        '
        Me.Check_UchetBezNomer.AutoSize = True
        Me.Check_UchetBezNomer.Location = New System.Drawing.Point(8, 41)
        Me.Check_UchetBezNomer.Name = "Check_UchetBezNomer"
        Me.Check_UchetBezNomer.Size = New System.Drawing.Size(270, 17)
        Me.Check_UchetBezNomer.TabIndex = 3
        Me.Check_UchetBezNomer.Text = "Учёт без номеров"
        Me.Check_UchetBezNomer.UseVisualStyleBackColor = True
        '
        'Check_UchetBezNaimenovania
        '
        Me.Check_UchetBezNaimenovania.AutoSize = True
        Me.Check_UchetBezNaimenovania.Location = New System.Drawing.Point(8, 64)
        Me.Check_UchetBezNaimenovania.Name = "Check_UchetBezNaimenovania"
        Me.Check_UchetBezNaimenovania.Size = New System.Drawing.Size(270, 17)
        Me.Check_UchetBezNaimenovania.TabIndex = 4
        Me.Check_UchetBezNaimenovania.Text = "Учёт без наименования"
        Me.Check_UchetBezNaimenovania.UseVisualStyleBackColor = True
        '
        'Check_UchetShifr
        '
        Me.Check_UchetShifr.AutoSize = True
        Me.Check_UchetShifr.Location = New System.Drawing.Point(8, 87)
        Me.Check_UchetShifr.Name = "Check_UchetShifr"
        Me.Check_UchetShifr.Size = New System.Drawing.Size(150, 17)
        Me.Check_UchetShifr.TabIndex = 5
        Me.Check_UchetShifr.Text = "Учёт шифра"
        Me.Check_UchetShifr.UseVisualStyleBackColor = True
        '
        'TXT_StolbecShifr
        '
        Me.TXT_StolbecShifr.AutoSize = True
        Me.TXT_StolbecShifr.Location = New System.Drawing.Point(180, 88)
        Me.TXT_StolbecShifr.Name = "TXT_StolbecShifr"
        Me.TXT_StolbecShifr.Size = New System.Drawing.Size(31, 13)
        Me.TXT_StolbecShifr.TabIndex = 6
        Me.TXT_StolbecShifr.Text = "Шифр"
        '
        'Check_TitulAsForm3
        '
        Me.Check_TitulAsForm3.AutoSize = True
        Me.Check_TitulAsForm3.Location = New System.Drawing.Point(8, 110)
        Me.Check_TitulAsForm3.Name = "Check_TitulAsForm3"
        Me.Check_TitulAsForm3.Size = New System.Drawing.Size(270, 17)
        Me.Check_TitulAsForm3.TabIndex = 7
        Me.Check_TitulAsForm3.Text = "Титул как Форма 3"
        Me.Check_TitulAsForm3.UseVisualStyleBackColor = True
        '
        'Check_SortByNomerList
        '
        Me.Check_SortByNomerList.AutoSize = True
        Me.Check_SortByNomerList.Location = New System.Drawing.Point(8, 133)
        Me.Check_SortByNomerList.Name = "Check_SortByNomerList"
        Me.Check_SortByNomerList.Size = New System.Drawing.Size(270, 17)
        Me.Check_SortByNomerList.TabIndex = 8
        Me.Check_SortByNomerList.Text = "Сортировать по номеру Листа"
        Me.Check_SortByNomerList.UseVisualStyleBackColor = True
        '
        'Check_PerenosStrok
        '
        Me.Check_PerenosStrok.AutoSize = True
        Me.Check_PerenosStrok.Location = New System.Drawing.Point(8, 156)
        Me.Check_PerenosStrok.Name = "Check_PerenosStrok"
        Me.Check_PerenosStrok.Size = New System.Drawing.Size(270, 17)
        Me.Check_PerenosStrok.TabIndex = 9
        Me.Check_PerenosStrok.Text = "Перенос строк"
        Me.Check_PerenosStrok.UseVisualStyleBackColor = True
        '
        'Check_UchetNomerPosleduusihListov
        '
        Me.Check_UchetNomerPosleduusihListov.AutoSize = True
        Me.Check_UchetNomerPosleduusihListov.Location = New System.Drawing.Point(8, 179)
        Me.Check_UchetNomerPosleduusihListov.Name = "Check_UchetNomerPosleduusihListov"
        Me.Check_UchetNomerPosleduusihListov.Size = New System.Drawing.Size(270, 17)
        Me.Check_UchetNomerPosleduusihListov.TabIndex = 10
        Me.Check_UchetNomerPosleduusihListov.Text = "Обрабатывать номера последующих листов"
        Me.Check_UchetNomerPosleduusihListov.UseVisualStyleBackColor = True
        '
        'Check_RazdelitStroku
        '
        Me.Check_RazdelitStroku.AutoSize = True
        Me.Check_RazdelitStroku.Location = New System.Drawing.Point(8, 202)
        Me.Check_RazdelitStroku.Name = "Check_RazdelitStroku"
        Me.Check_RazdelitStroku.Size = New System.Drawing.Size(270, 17)
        Me.Check_RazdelitStroku.TabIndex = 11
        Me.Check_RazdelitStroku.Text = "Разделить строку"
        Me.Check_RazdelitStroku.UseVisualStyleBackColor = True
        '
        'Slider_RazdelitStroku
        '
        Me.Slider_RazdelitStroku.LargeChange = 10
        Me.Slider_RazdelitStroku.Location = New System.Drawing.Point(8, 225)
        Me.Slider_RazdelitStroku.Maximum = 100
        Me.Slider_RazdelitStroku.Minimum = 1
        Me.Slider_RazdelitStroku.Name = "Slider_RazdelitStroku"
        Me.Slider_RazdelitStroku.Size = New System.Drawing.Size(272, 45)
        Me.Slider_RazdelitStroku.TabIndex = 12
        Me.Slider_RazdelitStroku.TickFrequency = 10
        Me.Slider_RazdelitStroku.Value = 50
        '
        'Button_ParamStolbciTablica
        '
        Me.Button_ParamStolbciTablica.Location = New System.Drawing.Point(6, 290)
        Me.Button_ParamStolbciTablica.Name = "Button_ParamStolbciTablica"
        Me.Button_ParamStolbciTablica.Size = New System.Drawing.Size(288, 36)
        Me.Button_ParamStolbciTablica.TabIndex = 13
        Me.Button_ParamStolbciTablica.Text = "Параметры - что вписывать в столбцы таблицы"
        Me.Button_ParamStolbciTablica.UseVisualStyleBackColor = True
        '
        'Group_ParamStolbci
        '
        Me.Group_ParamStolbci.Controls.Add(Me.Group_StolbecList)
        Me.Group_ParamStolbci.Controls.Add(Me.Group_StolbecName)
        Me.Group_ParamStolbci.Controls.Add(Me.Group_StolbecPrim)
        Me.Group_ParamStolbci.Location = New System.Drawing.Point(6, 328)
        Me.Group_ParamStolbci.Name = "Group_ParamStolbci"
        Me.Group_ParamStolbci.Size = New System.Drawing.Size(288, 282)
        Me.Group_ParamStolbci.TabIndex = 14
        Me.Group_ParamStolbci.TabStop = False
        Me.Group_ParamStolbci.Text = ""
        '
        'Group_StolbecList
        '
        Me.Group_StolbecList.Controls.Add(Me.Text_StolbecList)
        Me.Group_StolbecList.Controls.Add(Me.TXT_StrokaList)
        Me.Group_StolbecList.Controls.Add(Me.Text_StrokaList)
        Me.Group_StolbecList.Controls.Add(Me.TXT_RazdelitelList)
        Me.Group_StolbecList.Controls.Add(Me.Text_RazdelitelList)
        Me.Group_StolbecList.Controls.Add(Me.Button_ShowFormList)
        Me.Group_StolbecList.Location = New System.Drawing.Point(6, 12)
        Me.Group_StolbecList.Name = "Group_StolbecList"
        Me.Group_StolbecList.Size = New System.Drawing.Size(276, 86)
        Me.Group_StolbecList.TabIndex = 15
        Me.Group_StolbecList.TabStop = False
        Me.Group_StolbecList.Text = ""
        '
        'Text_StolbecList
        '
        Me.Text_StolbecList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StolbecList.Location = New System.Drawing.Point(6, 14)
        Me.Text_StolbecList.Name = "Text_StolbecList"
        Me.Text_StolbecList.Size = New System.Drawing.Size(264, 21)
        Me.Text_StolbecList.TabIndex = 16
        Me.Text_StolbecList.Text = "Лист"
        '
        'TXT_StrokaList
        '
        Me.TXT_StrokaList.AutoSize = True
        Me.TXT_StrokaList.Location = New System.Drawing.Point(6, 41)
        Me.TXT_StrokaList.Name = "TXT_StrokaList"
        Me.TXT_StrokaList.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaList.TabIndex = 17
        Me.TXT_StrokaList.Text = "Номера через разделитель ""-"" :"
        '
        'Text_StrokaList
        '
        Me.Text_StrokaList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StrokaList.Location = New System.Drawing.Point(180, 38)
        Me.Text_StrokaList.Name = "Text_StrokaList"
        Me.Text_StrokaList.Size = New System.Drawing.Size(90, 21)
        Me.Text_StrokaList.TabIndex = 18
        Me.Text_StrokaList.Text = "40"
        '
        'TXT_RazdelitelList
        '
        Me.TXT_RazdelitelList.AutoSize = True
        Me.TXT_RazdelitelList.Location = New System.Drawing.Point(6, 64)
        Me.TXT_RazdelitelList.Name = "TXT_RazdelitelList"
        Me.TXT_RazdelitelList.Size = New System.Drawing.Size(87, 13)
        Me.TXT_RazdelitelList.TabIndex = 19
        Me.TXT_RazdelitelList.Text = "Вставить между:"
        '
        'Text_RazdelitelList
        '
        Me.Text_RazdelitelList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_RazdelitelList.Location = New System.Drawing.Point(100, 61)
        Me.Text_RazdelitelList.Name = "Text_RazdelitelList"
        Me.Text_RazdelitelList.Size = New System.Drawing.Size(40, 21)
        Me.Text_RazdelitelList.TabIndex = 20
        Me.Text_RazdelitelList.Text = "-"
        '
        'Button_ShowFormList
        '
        Me.Button_ShowFormList.Location = New System.Drawing.Point(146, 59)
        Me.Button_ShowFormList.Name = "Button_ShowFormList"
        Me.Button_ShowFormList.Size = New System.Drawing.Size(124, 24)
        Me.Button_ShowFormList.TabIndex = 21
        Me.Button_ShowFormList.Text = "Параметры номеров"
        Me.Button_ShowFormList.UseVisualStyleBackColor = True
        '
        'Group_StolbecName
        '
        Me.Group_StolbecName.Controls.Add(Me.Text_StolbecName)
        Me.Group_StolbecName.Controls.Add(Me.TXT_StrokaNaimenovanie)
        Me.Group_StolbecName.Controls.Add(Me.Text_StrokaNaimenovanie)
        Me.Group_StolbecName.Controls.Add(Me.TXT_RazdelitelNaimenovanie)
        Me.Group_StolbecName.Controls.Add(Me.Text_RazdelitelNaimenovanie)
        Me.Group_StolbecName.Controls.Add(Me.Button_ShowFormNaimenovanie)
        Me.Group_StolbecName.Location = New System.Drawing.Point(6, 100)
        Me.Group_StolbecName.Name = "Group_StolbecName"
        Me.Group_StolbecName.Size = New System.Drawing.Size(276, 86)
        Me.Group_StolbecName.TabIndex = 22
        Me.Group_StolbecName.TabStop = False
        Me.Group_StolbecName.Text = ""
        '
        'Text_StolbecName
        '
        Me.Text_StolbecName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StolbecName.Location = New System.Drawing.Point(6, 14)
        Me.Text_StolbecName.Name = "Text_StolbecName"
        Me.Text_StolbecName.Size = New System.Drawing.Size(264, 21)
        Me.Text_StolbecName.TabIndex = 23
        Me.Text_StolbecName.Text = "Наименование"
        '
        'TXT_StrokaNaimenovanie
        '
        Me.TXT_StrokaNaimenovanie.AutoSize = True
        Me.TXT_StrokaNaimenovanie.Location = New System.Drawing.Point(6, 41)
        Me.TXT_StrokaNaimenovanie.Name = "TXT_StrokaNaimenovanie"
        Me.TXT_StrokaNaimenovanie.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaNaimenovanie.TabIndex = 24
        Me.TXT_StrokaNaimenovanie.Text = "Номера через разделитель ""-"" :"
        '
        'Text_StrokaNaimenovanie
        '
        Me.Text_StrokaNaimenovanie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StrokaNaimenovanie.Location = New System.Drawing.Point(180, 38)
        Me.Text_StrokaNaimenovanie.Name = "Text_StrokaNaimenovanie"
        Me.Text_StrokaNaimenovanie.Size = New System.Drawing.Size(90, 21)
        Me.Text_StrokaNaimenovanie.TabIndex = 25
        Me.Text_StrokaNaimenovanie.Text = "41"
        '
        'TXT_RazdelitelNaimenovanie
        '
        Me.TXT_RazdelitelNaimenovanie.AutoSize = True
        Me.TXT_RazdelitelNaimenovanie.Location = New System.Drawing.Point(6, 64)
        Me.TXT_RazdelitelNaimenovanie.Name = "TXT_RazdelitelNaimenovanie"
        Me.TXT_RazdelitelNaimenovanie.Size = New System.Drawing.Size(87, 13)
        Me.TXT_RazdelitelNaimenovanie.TabIndex = 26
        Me.TXT_RazdelitelNaimenovanie.Text = "Вставить между:"
        '
        'Text_RazdelitelNaimenovanie
        '
        Me.Text_RazdelitelNaimenovanie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_RazdelitelNaimenovanie.Location = New System.Drawing.Point(100, 61)
        Me.Text_RazdelitelNaimenovanie.Name = "Text_RazdelitelNaimenovanie"
        Me.Text_RazdelitelNaimenovanie.Size = New System.Drawing.Size(40, 21)
        Me.Text_RazdelitelNaimenovanie.TabIndex = 27
        Me.Text_RazdelitelNaimenovanie.Text = "-"
        '
        'Button_ShowFormNaimenovanie
        '
        Me.Button_ShowFormNaimenovanie.Location = New System.Drawing.Point(146, 59)
        Me.Button_ShowFormNaimenovanie.Name = "Button_ShowFormNaimenovanie"
        Me.Button_ShowFormNaimenovanie.Size = New System.Drawing.Size(124, 24)
        Me.Button_ShowFormNaimenovanie.TabIndex = 28
        Me.Button_ShowFormNaimenovanie.Text = "Параметры номеров"
        Me.Button_ShowFormNaimenovanie.UseVisualStyleBackColor = True
        '
        'Group_StolbecPrim
        '
        Me.Group_StolbecPrim.Controls.Add(Me.Text_StolbecPrim)
        Me.Group_StolbecPrim.Controls.Add(Me.TXT_StrokaPrimechanie)
        Me.Group_StolbecPrim.Controls.Add(Me.Text_StrokaPrimechanie)
        Me.Group_StolbecPrim.Controls.Add(Me.TXT_RazdelitelPrimechanie)
        Me.Group_StolbecPrim.Controls.Add(Me.Text_RazdelitelPrimechanie)
        Me.Group_StolbecPrim.Controls.Add(Me.Button_ShowFormPrimechanie)
        Me.Group_StolbecPrim.Location = New System.Drawing.Point(6, 188)
        Me.Group_StolbecPrim.Name = "Group_StolbecPrim"
        Me.Group_StolbecPrim.Size = New System.Drawing.Size(276, 86)
        Me.Group_StolbecPrim.TabIndex = 29
        Me.Group_StolbecPrim.TabStop = False
        Me.Group_StolbecPrim.Text = ""
        '
        'Text_StolbecPrim
        '
        Me.Text_StolbecPrim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StolbecPrim.Location = New System.Drawing.Point(6, 14)
        Me.Text_StolbecPrim.Name = "Text_StolbecPrim"
        Me.Text_StolbecPrim.Size = New System.Drawing.Size(264, 21)
        Me.Text_StolbecPrim.TabIndex = 30
        Me.Text_StolbecPrim.Text = "Примечание"
        '
        'TXT_StrokaPrimechanie
        '
        Me.TXT_StrokaPrimechanie.AutoSize = True
        Me.TXT_StrokaPrimechanie.Location = New System.Drawing.Point(6, 41)
        Me.TXT_StrokaPrimechanie.Name = "TXT_StrokaPrimechanie"
        Me.TXT_StrokaPrimechanie.Size = New System.Drawing.Size(167, 13)
        Me.TXT_StrokaPrimechanie.TabIndex = 31
        Me.TXT_StrokaPrimechanie.Text = "Номера через разделитель ""-"" :"
        '
        'Text_StrokaPrimechanie
        '
        Me.Text_StrokaPrimechanie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_StrokaPrimechanie.Location = New System.Drawing.Point(180, 38)
        Me.Text_StrokaPrimechanie.Name = "Text_StrokaPrimechanie"
        Me.Text_StrokaPrimechanie.Size = New System.Drawing.Size(90, 21)
        Me.Text_StrokaPrimechanie.TabIndex = 32
        Me.Text_StrokaPrimechanie.Text = ""
        '
        'TXT_RazdelitelPrimechanie
        '
        Me.TXT_RazdelitelPrimechanie.AutoSize = True
        Me.TXT_RazdelitelPrimechanie.Location = New System.Drawing.Point(6, 64)
        Me.TXT_RazdelitelPrimechanie.Name = "TXT_RazdelitelPrimechanie"
        Me.TXT_RazdelitelPrimechanie.Size = New System.Drawing.Size(87, 13)
        Me.TXT_RazdelitelPrimechanie.TabIndex = 33
        Me.TXT_RazdelitelPrimechanie.Text = "Вставить между:"
        '
        'Text_RazdelitelPrimechanie
        '
        Me.Text_RazdelitelPrimechanie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_RazdelitelPrimechanie.Location = New System.Drawing.Point(100, 61)
        Me.Text_RazdelitelPrimechanie.Name = "Text_RazdelitelPrimechanie"
        Me.Text_RazdelitelPrimechanie.Size = New System.Drawing.Size(40, 21)
        Me.Text_RazdelitelPrimechanie.TabIndex = 34
        Me.Text_RazdelitelPrimechanie.Text = "-"
        '
        'Button_ShowFormPrimechanie
        '
        Me.Button_ShowFormPrimechanie.Location = New System.Drawing.Point(146, 59)
        Me.Button_ShowFormPrimechanie.Name = "Button_ShowFormPrimechanie"
        Me.Button_ShowFormPrimechanie.Size = New System.Drawing.Size(124, 24)
        Me.Button_ShowFormPrimechanie.TabIndex = 35
        Me.Button_ShowFormPrimechanie.Text = "Параметры номеров"
        Me.Button_ShowFormPrimechanie.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Default.Location = New System.Drawing.Point(6, 620)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(138, 30)
        Me.Button_Default.TabIndex = 36
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(156, 620)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(138, 30)
        Me.Button_Save.TabIndex = 37
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Text_Nazvanie)
        Me.GroupBox2.Controls.Add(Me.Tablica)
        Me.GroupBox2.Controls.Add(Me.TempTablica)
        Me.GroupBox2.Controls.Add(Me.Text_AutoPerenos)
        Me.GroupBox2.Controls.Add(Me.Button_ExportExcel)
        Me.GroupBox2.Location = New System.Drawing.Point(309, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 660)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ""
        '
        'Text_Nazvanie
        '
        Me.Text_Nazvanie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Nazvanie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_Nazvanie.Location = New System.Drawing.Point(6, 14)
        Me.Text_Nazvanie.Name = "Text_Nazvanie"
        Me.Text_Nazvanie.Size = New System.Drawing.Size(548, 21)
        Me.Text_Nazvanie.TabIndex = 39
        Me.Text_Nazvanie.Text = "ВЕДОМОСТЬ РАБОЧИХ ЧЕРТЕЖЕЙ ОСНОВНОГО КОМПЛЕКТА"
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 35
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColList, Me.ColName, Me.ColPrim, Me.ColShifr, Me.ColNumPoisk, Me.ColObjectHWND})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(6, 40)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersWidth = 50
        Me.Tablica.Size = New System.Drawing.Size(548, 574)
        Me.Tablica.TabIndex = 40
        '
        'ColList
        '
        Me.ColList.HeaderText = "Лист"
        Me.ColList.Name = "ColList"
        Me.ColList.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColList.Width = 80
        '
        'ColName
        '
        Me.ColName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColName.HeaderText = "Наименование"
        Me.ColName.Name = "ColName"
        Me.ColName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColPrim
        '
        Me.ColPrim.HeaderText = "Примечание"
        Me.ColPrim.Name = "ColPrim"
        Me.ColPrim.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColPrim.Width = 110
        '
        'ColShifr
        '
        Me.ColShifr.HeaderText = "Шифр"
        Me.ColShifr.Name = "ColShifr"
        Me.ColShifr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColShifr.Visible = False
        '
        'ColNumPoisk
        '
        Me.ColNumPoisk.HeaderText = "Форма"
        Me.ColNumPoisk.Name = "ColNumPoisk"
        Me.ColNumPoisk.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNumPoisk.Visible = False
        '
        'ColObjectHWND
        '
        Me.ColObjectHWND.HeaderText = "ObjectHWND"
        Me.ColObjectHWND.Name = "ColObjectHWND"
        Me.ColObjectHWND.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColObjectHWND.Visible = False
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_AddRowsVerh, Me.ContMenu_AddRowNiz, Me.Separator_3, Me.ContMenu_DeleteRow, Me.Separator_4, Me.ContMenu_Clear})
        Me.Menu_CopyPast.Name = "Menu_CopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(199, 198)
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
        Me.ContMenu_CopyAll.Name = "ContMenu_CopyAll"
        Me.ContMenu_CopyAll.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_CopyAll.Text = "Копировать все"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(195, 6)
        '
        'ContMenu_Paste
        '
        Me.ContMenu_Paste.Name = "ContMenu_Paste"
        Me.ContMenu_Paste.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_Paste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(195, 6)
        '
        'ContMenu_AddRowsVerh
        '
        Me.ContMenu_AddRowsVerh.Name = "ContMenu_AddRowsVerh"
        Me.ContMenu_AddRowsVerh.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_AddRowsVerh.Text = "Вставить строку выше"
        '
        'ContMenu_AddRowNiz
        '
        Me.ContMenu_AddRowNiz.Name = "ContMenu_AddRowNiz"
        Me.ContMenu_AddRowNiz.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_AddRowNiz.Text = "Вставить строку ниже"
        '
        'Separator_3
        '
        Me.Separator_3.Name = "Separator_3"
        Me.Separator_3.Size = New System.Drawing.Size(195, 6)
        '
        'ContMenu_DeleteRow
        '
        Me.ContMenu_DeleteRow.Name = "ContMenu_DeleteRow"
        Me.ContMenu_DeleteRow.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_DeleteRow.Text = "Удалить строку"
        '
        'Separator_4
        '
        Me.Separator_4.Name = "Separator_4"
        Me.Separator_4.Size = New System.Drawing.Size(195, 6)
        '
        'ContMenu_Clear
        '
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(198, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'TempTablica
        '
        Me.TempTablica.AllowUserToAddRows = False
        Me.TempTablica.Location = New System.Drawing.Point(6, 40)
        Me.TempTablica.Name = "TempTablica"
        Me.TempTablica.Size = New System.Drawing.Size(100, 50)
        Me.TempTablica.TabIndex = 41
        Me.TempTablica.Visible = False
        '
        'Text_AutoPerenos
        '
        Me.Text_AutoPerenos.Location = New System.Drawing.Point(112, 40)
        Me.Text_AutoPerenos.Multiline = True
        Me.Text_AutoPerenos.Name = "Text_AutoPerenos"
        Me.Text_AutoPerenos.Size = New System.Drawing.Size(300, 50)
        Me.Text_AutoPerenos.TabIndex = 42
        Me.Text_AutoPerenos.Visible = False
        '
        'Button_ExportExcel
        '
        Me.Button_ExportExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ExportExcel.Location = New System.Drawing.Point(6, 620)
        Me.Button_ExportExcel.Name = "Button_ExportExcel"
        Me.Button_ExportExcel.Size = New System.Drawing.Size(180, 30)
        Me.Button_ExportExcel.TabIndex = 43
        Me.Button_ExportExcel.Text = "Экспортировать в Excel"
        Me.Button_ExportExcel.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.TXT_ParamTableCAD)
        Me.GroupBox3.Controls.Add(Me.TXT_TableStyle)
        Me.GroupBox3.Controls.Add(Me.Combo_TableStyleName)
        Me.GroupBox3.Controls.Add(Me.Check_TableStyleZamenit)
        Me.GroupBox3.Controls.Add(Me.TXT_MashtabVstavka)
        Me.GroupBox3.Controls.Add(Me.Text_Mashtab)
        Me.GroupBox3.Controls.Add(Me.Check_VisotaTextNoStyle)
        Me.GroupBox3.Controls.Add(Me.TableLayout_Prav)
        Me.GroupBox3.Controls.Add(Me.Button_Vstavit)
        Me.GroupBox3.Location = New System.Drawing.Point(875, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(390, 660)
        Me.GroupBox3.TabIndex = 44
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = ""
        '
        'TXT_ParamTableCAD
        '
        Me.TXT_ParamTableCAD.AutoSize = True
        Me.TXT_ParamTableCAD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TXT_ParamTableCAD.Location = New System.Drawing.Point(6, 15)
        Me.TXT_ParamTableCAD.Name = "TXT_ParamTableCAD"
        Me.TXT_ParamTableCAD.Size = New System.Drawing.Size(138, 13)
        Me.TXT_ParamTableCAD.TabIndex = 45
        Me.TXT_ParamTableCAD.Text = "Параметры таблицы в CAD:"
        '
        'TXT_TableStyle
        '
        Me.TXT_TableStyle.AutoSize = True
        Me.TXT_TableStyle.Location = New System.Drawing.Point(6, 39)
        Me.TXT_TableStyle.Name = "TXT_TableStyle"
        Me.TXT_TableStyle.Size = New System.Drawing.Size(86, 13)
        Me.TXT_TableStyle.TabIndex = 46
        Me.TXT_TableStyle.Text = "Стиль таблицы"
        '
        'Combo_TableStyleName
        '
        Me.Combo_TableStyleName.FormattingEnabled = True
        Me.Combo_TableStyleName.Location = New System.Drawing.Point(120, 35)
        Me.Combo_TableStyleName.Name = "Combo_TableStyleName"
        Me.Combo_TableStyleName.Size = New System.Drawing.Size(160, 21)
        Me.Combo_TableStyleName.TabIndex = 47
        Me.Combo_TableStyleName.Text = "Vedomost"
        '
        'Check_TableStyleZamenit
        '
        Me.Check_TableStyleZamenit.AutoSize = True
        Me.Check_TableStyleZamenit.Location = New System.Drawing.Point(290, 37)
        Me.Check_TableStyleZamenit.Name = "Check_TableStyleZamenit"
        Me.Check_TableStyleZamenit.Size = New System.Drawing.Size(70, 17)
        Me.Check_TableStyleZamenit.TabIndex = 48
        Me.Check_TableStyleZamenit.Text = "Заменить"
        Me.Check_TableStyleZamenit.UseVisualStyleBackColor = True
        '
        'TXT_MashtabVstavka
        '
        Me.TXT_MashtabVstavka.AutoSize = True
        Me.TXT_MashtabVstavka.Location = New System.Drawing.Point(6, 65)
        Me.TXT_MashtabVstavka.Name = "TXT_MashtabVstavka"
        Me.TXT_MashtabVstavka.Size = New System.Drawing.Size(96, 13)
        Me.TXT_MashtabVstavka.TabIndex = 49
        Me.TXT_MashtabVstavka.Text = "Масштаб вставки"
        '
        'Text_Mashtab
        '
        Me.Text_Mashtab.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Text_Mashtab.Location = New System.Drawing.Point(120, 62)
        Me.Text_Mashtab.Name = "Text_Mashtab"
        Me.Text_Mashtab.Size = New System.Drawing.Size(60, 21)
        Me.Text_Mashtab.TabIndex = 50
        Me.Text_Mashtab.Text = "1"
        '
        'Check_VisotaTextNoStyle
        '
        Me.Check_VisotaTextNoStyle.AutoSize = True
        Me.Check_VisotaTextNoStyle.Location = New System.Drawing.Point(6, 89)
        Me.Check_VisotaTextNoStyle.Name = "Check_VisotaTextNoStyle"
        Me.Check_VisotaTextNoStyle.Size = New System.Drawing.Size(300, 17)
        Me.Check_VisotaTextNoStyle.TabIndex = 51
        Me.Check_VisotaTextNoStyle.Text = "Высота текстов без учёта стиля (не рекомендуется)"
        Me.Check_VisotaTextNoStyle.UseVisualStyleBackColor = True
        '
        'TableLayout_Prav
        '
        Me.TableLayout_Prav.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayout_Prav.AutoScroll = True
        Me.TableLayout_Prav.ColumnCount = 1
        Me.TableLayout_Prav.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Prav.Controls.Add(Me.Contr_VedomostName, 0, 0)
        Me.TableLayout_Prav.Controls.Add(Me.Contr_VedomostZagolovok, 0, 1)
        Me.TableLayout_Prav.Controls.Add(Me.Contr_VedomostStroki, 0, 2)
        Me.TableLayout_Prav.Controls.Add(Me.Contr_GeomParam, 0, 3)
        Me.TableLayout_Prav.Controls.Add(Me.Contr_VedomostAddText, 0, 4)
        Me.TableLayout_Prav.Location = New System.Drawing.Point(6, 112)
        Me.TableLayout_Prav.Name = "TableLayout_Prav"
        Me.TableLayout_Prav.RowCount = 6
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_Prav.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Prav.Size = New System.Drawing.Size(378, 502)
        Me.TableLayout_Prav.TabIndex = 52
        '
        'Contr_VedomostName
        '
        Me.Contr_VedomostName.AutoSize = True
        Me.Contr_VedomostName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Contr_VedomostName.Margin = New System.Windows.Forms.Padding(0)
        Me.Contr_VedomostName.Name = "Contr_VedomostName"
        Me.Contr_VedomostName.PanelVisible = False
        Me.Contr_VedomostName.TabIndex = 53
        '
        'Contr_VedomostZagolovok
        '
        Me.Contr_VedomostZagolovok.AutoSize = True
        Me.Contr_VedomostZagolovok.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Contr_VedomostZagolovok.Margin = New System.Windows.Forms.Padding(0)
        Me.Contr_VedomostZagolovok.Name = "Contr_VedomostZagolovok"
        Me.Contr_VedomostZagolovok.PanelVisible = False
        Me.Contr_VedomostZagolovok.TabIndex = 54
        '
        'Contr_VedomostStroki
        '
        Me.Contr_VedomostStroki.AutoSize = True
        Me.Contr_VedomostStroki.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Contr_VedomostStroki.Margin = New System.Windows.Forms.Padding(0)
        Me.Contr_VedomostStroki.Name = "Contr_VedomostStroki"
        Me.Contr_VedomostStroki.PanelVisible = False
        Me.Contr_VedomostStroki.TabIndex = 55
        '
        'Contr_GeomParam
        '
        Me.Contr_GeomParam.AutoSize = True
        Me.Contr_GeomParam.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Contr_GeomParam.Margin = New System.Windows.Forms.Padding(0)
        Me.Contr_GeomParam.Name = "Contr_GeomParam"
        Me.Contr_GeomParam.PanelVisible = False
        Me.Contr_GeomParam.TabIndex = 56
        '
        'Contr_VedomostAddText
        '
        Me.Contr_VedomostAddText.AutoSize = True
        Me.Contr_VedomostAddText.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Contr_VedomostAddText.Margin = New System.Windows.Forms.Padding(0)
        Me.Contr_VedomostAddText.Name = "Contr_VedomostAddText"
        Me.Contr_VedomostAddText.PanelVisible = False
        Me.Contr_VedomostAddText.TabIndex = 57
        '
        'Button_Vstavit
        '
        Me.Button_Vstavit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Vstavit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Vstavit.Location = New System.Drawing.Point(135, 620)
        Me.Button_Vstavit.Name = "Button_Vstavit"
        Me.Button_Vstavit.Size = New System.Drawing.Size(120, 30)
        Me.Button_Vstavit.TabIndex = 58
        Me.Button_Vstavit.Text = "Вставить"
        Me.Button_Vstavit.UseVisualStyleBackColor = True
        '
        'FormTempVedomost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1268, 666)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MinimumSize = New System.Drawing.Size(900, 500)
        Me.Name = "FormTempVedomost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ведомость рабочих чертежей основного комплекта. Ведомость спецификаций"
        CType(Me.Slider_RazdelitStroku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TempTablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Group_Spisok.ResumeLayout(False)
        Me.Group_Spisok.PerformLayout()
        Me.Group_ParamStolbci.ResumeLayout(False)
        Me.Group_ParamStolbci.PerformLayout()
        Me.Group_StolbecList.ResumeLayout(False)
        Me.Group_StolbecList.PerformLayout()
        Me.Group_StolbecName.ResumeLayout(False)
        Me.Group_StolbecName.PerformLayout()
        Me.Group_StolbecPrim.ResumeLayout(False)
        Me.Group_StolbecPrim.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayout_Prav.ResumeLayout(False)
        Me.TableLayout_Prav.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Group_Spisok As System.Windows.Forms.GroupBox
    Public WithEvents Check_UchetVseh As System.Windows.Forms.CheckBox
    Public WithEvents Check_UchetBezNomer As System.Windows.Forms.CheckBox
    Public WithEvents Check_UchetBezNaimenovania As System.Windows.Forms.CheckBox
    Public WithEvents Check_UchetShifr As System.Windows.Forms.CheckBox
    Public WithEvents TXT_StolbecShifr As System.Windows.Forms.Label
    Public WithEvents Check_TitulAsForm3 As System.Windows.Forms.CheckBox
    Public WithEvents Check_SortByNomerList As System.Windows.Forms.CheckBox
    Public WithEvents Check_PerenosStrok As System.Windows.Forms.CheckBox
    Public WithEvents Check_UchetNomerPosleduusihListov As System.Windows.Forms.CheckBox
    Public WithEvents Check_RazdelitStroku As System.Windows.Forms.CheckBox
    Public WithEvents Slider_RazdelitStroku As System.Windows.Forms.TrackBar
    Public WithEvents Button_ParamStolbciTablica As System.Windows.Forms.Button
    Public WithEvents Group_ParamStolbci As System.Windows.Forms.GroupBox
    Public WithEvents Group_StolbecList As System.Windows.Forms.GroupBox
    Public WithEvents Text_StolbecList As System.Windows.Forms.TextBox
    Public WithEvents TXT_StrokaList As System.Windows.Forms.Label
    Public WithEvents Text_StrokaList As System.Windows.Forms.TextBox
    Public WithEvents TXT_RazdelitelList As System.Windows.Forms.Label
    Public WithEvents Text_RazdelitelList As System.Windows.Forms.TextBox
    Public WithEvents Button_ShowFormList As System.Windows.Forms.Button
    Public WithEvents Group_StolbecName As System.Windows.Forms.GroupBox
    Public WithEvents Text_StolbecName As System.Windows.Forms.TextBox
    Public WithEvents TXT_StrokaNaimenovanie As System.Windows.Forms.Label
    Public WithEvents Text_StrokaNaimenovanie As System.Windows.Forms.TextBox
    Public WithEvents TXT_RazdelitelNaimenovanie As System.Windows.Forms.Label
    Public WithEvents Text_RazdelitelNaimenovanie As System.Windows.Forms.TextBox
    Public WithEvents Button_ShowFormNaimenovanie As System.Windows.Forms.Button
    Public WithEvents Group_StolbecPrim As System.Windows.Forms.GroupBox
    Public WithEvents Text_StolbecPrim As System.Windows.Forms.TextBox
    Public WithEvents TXT_StrokaPrimechanie As System.Windows.Forms.Label
    Public WithEvents Text_StrokaPrimechanie As System.Windows.Forms.TextBox
    Public WithEvents TXT_RazdelitelPrimechanie As System.Windows.Forms.Label
    Public WithEvents Text_RazdelitelPrimechanie As System.Windows.Forms.TextBox
    Public WithEvents Button_ShowFormPrimechanie As System.Windows.Forms.Button
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Text_Nazvanie As System.Windows.Forms.TextBox
    Public WithEvents Tablica As System.Windows.Forms.DataGridView
    Friend WithEvents ColList As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColShifr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumPoisk As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColObjectHWND As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Menu_CopyPast As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContMenu_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMenu_CopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Paste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_AddRowsVerh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContMenu_AddRowNiz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_DeleteRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator_4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContMenu_Clear As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TempTablica As System.Windows.Forms.DataGridView
    Public WithEvents Text_AutoPerenos As System.Windows.Forms.TextBox
    Public WithEvents Button_ExportExcel As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents TXT_ParamTableCAD As System.Windows.Forms.Label
    Public WithEvents TXT_TableStyle As System.Windows.Forms.Label
    Public WithEvents Combo_TableStyleName As System.Windows.Forms.ComboBox
    Public WithEvents Check_TableStyleZamenit As System.Windows.Forms.CheckBox
    Public WithEvents TXT_MashtabVstavka As System.Windows.Forms.Label
    Public WithEvents Text_Mashtab As System.Windows.Forms.TextBox
    Public WithEvents Check_VisotaTextNoStyle As System.Windows.Forms.CheckBox
    Public WithEvents TableLayout_Prav As System.Windows.Forms.TableLayoutPanel
    Public WithEvents Contr_VedomostName As jalrorio.ZControlVedomostName
    Public WithEvents Contr_VedomostZagolovok As jalrorio.ZControlVedomostZagolovok
    Public WithEvents Contr_VedomostStroki As jalrorio.ZControlVedomostStroki
    Public WithEvents Contr_GeomParam As jalrorio.ZControlVedomostGeomParam
    Public WithEvents Contr_VedomostAddText As jalrorio.ZControlVedomostAddText
    Public WithEvents Button_Vstavit As System.Windows.Forms.Button
End Class ' FormTempVedomost
