<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrShtamp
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
    Public WithEvents Text_PoiskStampOtstup As System.Windows.Forms.TextBox
    Public WithEvents Check_ShtampSozdanTablica As System.Windows.Forms.CheckBox
    Public WithEvents Check_ShtampSozdanBlock As System.Windows.Forms.CheckBox
    Public WithEvents Check_ShtampSozdanLinia As System.Windows.Forms.CheckBox
    Public WithEvents TXT_PoiskStampOtstupByGoriz As System.Windows.Forms.Label
    Public WithEvents Group_TipShtamp As System.Windows.Forms.GroupBox
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Text_PoiskStampOtstup = New TextBox()
        TablicaSortNaimenovanie = New DataGridView()
        Group_ParamShtamp = New GroupBox()
        Check_OtstupSnizuRamki = New CheckBox()
        TXT_Coord000 = New Label()
        Radio_OtstupSnizuSprava = New RadioButton()
        Radio_OtstupSnizuSleva = New RadioButton()
        Picture_OtstupSnizuSprava = New PictureBox()
        Picture_OtstupSnizuSleva = New PictureBox()
        Picture_OtstupSnizuRamki = New PictureBox()
        Panel_All = New Panel()
        Panel_All2 = New Panel()
        Radio_ShtampShirina = New RadioButton()
        Radio_ShtampShirinaNE185 = New RadioButton()
        Picture_Shtamp = New PictureBox()
        Text_ShtampShirina = New TextBox()
        Panel_All3 = New Panel()
        TXT_PoiskStampOtstupByGoriz = New Label()
        Group_TipShtamp = New GroupBox()
        Check_ShtampSozdanTablica = New CheckBox()
        Check_ShtampSozdanLinia = New CheckBox()
        Check_ShtampSozdanBlock = New CheckBox()
        Button_Default = New Button()
        Button_Save = New Button()
        Group_Individual = New GroupBox()
        Check_RamkaBlokNomerStraniciTekstom = New CheckBox()
        Check_ShtampOtdelnimBlokom = New CheckBox()
        Check_ShtampOtdelnimiTekstami = New CheckBox()
        TXT_Name = New Label()
        TXT_Profil = New Label()
        CType(TablicaSortNaimenovanie, ComponentModel.ISupportInitialize).BeginInit()
        Group_ParamShtamp.SuspendLayout()
        CType(Picture_OtstupSnizuSprava, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picture_OtstupSnizuSleva, ComponentModel.ISupportInitialize).BeginInit()
        CType(Picture_OtstupSnizuRamki, ComponentModel.ISupportInitialize).BeginInit()
        Panel_All.SuspendLayout()
        Panel_All2.SuspendLayout()
        CType(Picture_Shtamp, ComponentModel.ISupportInitialize).BeginInit()
        Group_TipShtamp.SuspendLayout()
        Group_Individual.SuspendLayout()
        SuspendLayout()
        ' 
        ' Text_PoiskStampOtstup
        ' 
        Text_PoiskStampOtstup.Location = New Point(610, 140)
        Text_PoiskStampOtstup.MaxLength = 0
        Text_PoiskStampOtstup.Name = "Text_PoiskStampOtstup"
        Text_PoiskStampOtstup.RightToLeft = RightToLeft.No
        Text_PoiskStampOtstup.Size = New Size(43, 21)
        Text_PoiskStampOtstup.TabIndex = 108
        Text_PoiskStampOtstup.Text = "10"
        Text_PoiskStampOtstup.TextAlign = HorizontalAlignment.Center
        ' 
        ' TablicaSortNaimenovanie
        ' 
        TablicaSortNaimenovanie.Location = New Point(65, 52)
        TablicaSortNaimenovanie.Name = "TablicaSortNaimenovanie"
        TablicaSortNaimenovanie.Size = New Size(116, 66)
        TablicaSortNaimenovanie.TabIndex = 110
        TablicaSortNaimenovanie.Visible = False
        ' 
        ' Group_ParamShtamp
        ' 
        Group_ParamShtamp.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Group_ParamShtamp.Controls.Add(Check_OtstupSnizuRamki)
        Group_ParamShtamp.Controls.Add(TablicaSortNaimenovanie)
        Group_ParamShtamp.Controls.Add(TXT_Coord000)
        Group_ParamShtamp.Controls.Add(Radio_OtstupSnizuSprava)
        Group_ParamShtamp.Controls.Add(Radio_OtstupSnizuSleva)
        Group_ParamShtamp.Controls.Add(Picture_OtstupSnizuSprava)
        Group_ParamShtamp.Controls.Add(Picture_OtstupSnizuSleva)
        Group_ParamShtamp.Controls.Add(Text_PoiskStampOtstup)
        Group_ParamShtamp.Controls.Add(Picture_OtstupSnizuRamki)
        Group_ParamShtamp.Controls.Add(Panel_All)
        Group_ParamShtamp.Controls.Add(TXT_PoiskStampOtstupByGoriz)
        Group_ParamShtamp.Location = New Point(6, 125)
        Group_ParamShtamp.Name = "Group_ParamShtamp"
        Group_ParamShtamp.Size = New Size(855, 316)
        Group_ParamShtamp.TabIndex = 109
        Group_ParamShtamp.TabStop = False
        ' 
        ' Check_OtstupSnizuRamki
        ' 
        Check_OtstupSnizuRamki.Location = New Point(80, 225)
        Check_OtstupSnizuRamki.Name = "Check_OtstupSnizuRamki"
        Check_OtstupSnizuRamki.Size = New Size(308, 49)
        Check_OtstupSnizuRamki.TabIndex = 123
        Check_OtstupSnizuRamki.Text = "Автоматическое определение нижнего отступа." & vbCrLf & "Разный отступ у форматов ( 5 или 10 мм )" & vbCrLf & "Только для форматов по ГОСТ Р 21.1101-2013"
        Check_OtstupSnizuRamki.UseVisualStyleBackColor = True
        ' 
        ' TXT_Coord000
        ' 
        TXT_Coord000.AutoSize = True
        TXT_Coord000.Location = New Point(606, 210)
        TXT_Coord000.Name = "TXT_Coord000"
        TXT_Coord000.Size = New Size(33, 13)
        TXT_Coord000.TabIndex = 122
        TXT_Coord000.Text = "0,0,0"
        ' 
        ' Radio_OtstupSnizuSprava
        ' 
        Radio_OtstupSnizuSprava.AutoSize = True
        Radio_OtstupSnizuSprava.CheckAlign = ContentAlignment.MiddleRight
        Radio_OtstupSnizuSprava.ImeMode = ImeMode.NoControl
        Radio_OtstupSnizuSprava.Location = New Point(526, 242)
        Radio_OtstupSnizuSprava.Name = "Radio_OtstupSnizuSprava"
        Radio_OtstupSnizuSprava.Size = New Size(62, 17)
        Radio_OtstupSnizuSprava.TabIndex = 121
        Radio_OtstupSnizuSprava.Text = "Справа"
        Radio_OtstupSnizuSprava.TextAlign = ContentAlignment.MiddleCenter
        Radio_OtstupSnizuSprava.UseVisualStyleBackColor = True
        ' 
        ' Radio_OtstupSnizuSleva
        ' 
        Radio_OtstupSnizuSleva.AutoSize = True
        Radio_OtstupSnizuSleva.Checked = True
        Radio_OtstupSnizuSleva.Location = New Point(403, 242)
        Radio_OtstupSnizuSleva.Name = "Radio_OtstupSnizuSleva"
        Radio_OtstupSnizuSleva.Size = New Size(56, 17)
        Radio_OtstupSnizuSleva.TabIndex = 120
        Radio_OtstupSnizuSleva.TabStop = True
        Radio_OtstupSnizuSleva.Text = "Слева"
        Radio_OtstupSnizuSleva.UseVisualStyleBackColor = True
        ' 
        ' Picture_OtstupSnizuSprava
        ' 
        Picture_OtstupSnizuSprava.BackColor = Color.Red
        Picture_OtstupSnizuSprava.ImeMode = ImeMode.NoControl
        Picture_OtstupSnizuSprava.Location = New Point(580, 195)
        Picture_OtstupSnizuSprava.Name = "Picture_OtstupSnizuSprava"
        Picture_OtstupSnizuSprava.Size = New Size(1, 41)
        Picture_OtstupSnizuSprava.TabIndex = 119
        Picture_OtstupSnizuSprava.TabStop = False
        ' 
        ' Picture_OtstupSnizuSleva
        ' 
        Picture_OtstupSnizuSleva.BackColor = Color.Red
        Picture_OtstupSnizuSleva.ImeMode = ImeMode.NoControl
        Picture_OtstupSnizuSleva.Location = New Point(408, 195)
        Picture_OtstupSnizuSleva.Name = "Picture_OtstupSnizuSleva"
        Picture_OtstupSnizuSleva.Size = New Size(1, 41)
        Picture_OtstupSnizuSleva.TabIndex = 118
        Picture_OtstupSnizuSleva.TabStop = False
        ' 
        ' Picture_OtstupSnizuRamki
        ' 
        Picture_OtstupSnizuRamki.Location = New Point(394, 225)
        Picture_OtstupSnizuRamki.Name = "Picture_OtstupSnizuRamki"
        Picture_OtstupSnizuRamki.Size = New Size(210, 49)
        Picture_OtstupSnizuRamki.TabIndex = 117
        Picture_OtstupSnizuRamki.TabStop = False
        ' 
        ' Panel_All
        ' 
        Panel_All.BorderStyle = BorderStyle.FixedSingle
        Panel_All.Controls.Add(Panel_All2)
        Panel_All.Location = New Point(318, 20)
        Panel_All.Name = "Panel_All"
        Panel_All.Size = New Size(286, 203)
        Panel_All.TabIndex = 116
        ' 
        ' Panel_All2
        ' 
        Panel_All2.BorderStyle = BorderStyle.FixedSingle
        Panel_All2.Controls.Add(Radio_ShtampShirina)
        Panel_All2.Controls.Add(Radio_ShtampShirinaNE185)
        Panel_All2.Controls.Add(Picture_Shtamp)
        Panel_All2.Controls.Add(Text_ShtampShirina)
        Panel_All2.Controls.Add(Panel_All3)
        Panel_All2.Location = New Point(10, 10)
        Panel_All2.Margin = New Padding(10, 10, 10, 10)
        Panel_All2.Name = "Panel_All2"
        Panel_All2.Size = New Size(264, 181)
        Panel_All2.TabIndex = 112
        ' 
        ' Radio_ShtampShirina
        ' 
        Radio_ShtampShirina.AutoSize = True
        Radio_ShtampShirina.Checked = True
        Radio_ShtampShirina.ImeMode = ImeMode.NoControl
        Radio_ShtampShirina.Location = New Point(91, 69)
        Radio_ShtampShirina.Name = "Radio_ShtampShirina"
        Radio_ShtampShirina.Size = New Size(113, 17)
        Radio_ShtampShirina.TabIndex = 120
        Radio_ShtampShirina.TabStop = True
        Radio_ShtampShirina.Text = "Ширина штампа :"
        Radio_ShtampShirina.UseVisualStyleBackColor = True
        ' 
        ' Radio_ShtampShirinaNE185
        ' 
        Radio_ShtampShirinaNE185.AutoSize = True
        Radio_ShtampShirinaNE185.Location = New Point(91, 44)
        Radio_ShtampShirinaNE185.Name = "Radio_ShtampShirinaNE185"
        Radio_ShtampShirinaNE185.Size = New Size(167, 17)
        Radio_ShtampShirinaNE185.TabIndex = 119
        Radio_ShtampShirinaNE185.Text = "Ширина штампа неизвестна"
        Radio_ShtampShirinaNE185.UseVisualStyleBackColor = True
        ' 
        ' Picture_Shtamp
        ' 
        Picture_Shtamp.BackColor = Color.Red
        Picture_Shtamp.ImeMode = ImeMode.NoControl
        Picture_Shtamp.Location = New Point(250, 100)
        Picture_Shtamp.Name = "Picture_Shtamp"
        Picture_Shtamp.Size = New Size(1, 35)
        Picture_Shtamp.TabIndex = 118
        Picture_Shtamp.TabStop = False
        ' 
        ' Text_ShtampShirina
        ' 
        Text_ShtampShirina.Location = New Point(160, 92)
        Text_ShtampShirina.MaxLength = 0
        Text_ShtampShirina.Name = "Text_ShtampShirina"
        Text_ShtampShirina.RightToLeft = RightToLeft.No
        Text_ShtampShirina.Size = New Size(43, 21)
        Text_ShtampShirina.TabIndex = 115
        Text_ShtampShirina.Text = "185"
        Text_ShtampShirina.TextAlign = HorizontalAlignment.Center
        ' 
        ' Panel_All3
        ' 
        Panel_All3.BorderStyle = BorderStyle.FixedSingle
        Panel_All3.Location = New Point(103, 119)
        Panel_All3.Name = "Panel_All3"
        Panel_All3.Size = New Size(160, 61)
        Panel_All3.TabIndex = 111
        ' 
        ' TXT_PoiskStampOtstupByGoriz
        ' 
        TXT_PoiskStampOtstupByGoriz.AutoSize = True
        TXT_PoiskStampOtstupByGoriz.Location = New Point(607, 124)
        TXT_PoiskStampOtstupByGoriz.Name = "TXT_PoiskStampOtstupByGoriz"
        TXT_PoiskStampOtstupByGoriz.Size = New Size(212, 13)
        TXT_PoiskStampOtstupByGoriz.TabIndex = 107
        TXT_PoiskStampOtstupByGoriz.Text = "Поиск штампа - отступ по горизонтали :"
        ' 
        ' Group_TipShtamp
        ' 
        Group_TipShtamp.Controls.Add(Check_ShtampSozdanTablica)
        Group_TipShtamp.Controls.Add(Check_ShtampSozdanLinia)
        Group_TipShtamp.Controls.Add(Check_ShtampSozdanBlock)
        Group_TipShtamp.Location = New Point(6, 30)
        Group_TipShtamp.Name = "Group_TipShtamp"
        Group_TipShtamp.Size = New Size(226, 89)
        Group_TipShtamp.TabIndex = 101
        Group_TipShtamp.TabStop = False
        Group_TipShtamp.Text = "Тип штампа"
        ' 
        ' Check_ShtampSozdanTablica
        ' 
        Check_ShtampSozdanTablica.AutoSize = True
        Check_ShtampSozdanTablica.Location = New Point(6, 66)
        Check_ShtampSozdanTablica.Name = "Check_ShtampSozdanTablica"
        Check_ShtampSozdanTablica.Size = New Size(158, 17)
        Check_ShtampSozdanTablica.TabIndex = 104
        Check_ShtampSozdanTablica.Text = "Поиск штампа из Таблицы"
        Check_ShtampSozdanTablica.UseVisualStyleBackColor = True
        ' 
        ' Check_ShtampSozdanLinia
        ' 
        Check_ShtampSozdanLinia.AutoSize = True
        Check_ShtampSozdanLinia.Checked = True
        Check_ShtampSozdanLinia.CheckState = CheckState.Checked
        Check_ShtampSozdanLinia.Location = New Point(6, 20)
        Check_ShtampSozdanLinia.Name = "Check_ShtampSozdanLinia"
        Check_ShtampSozdanLinia.Size = New Size(145, 17)
        Check_ShtampSozdanLinia.TabIndex = 102
        Check_ShtampSozdanLinia.Text = "Поиск штампа из Линий"
        Check_ShtampSozdanLinia.UseVisualStyleBackColor = True
        ' 
        ' Check_ShtampSozdanBlock
        ' 
        Check_ShtampSozdanBlock.AutoSize = True
        Check_ShtampSozdanBlock.Checked = True
        Check_ShtampSozdanBlock.CheckState = CheckState.Checked
        Check_ShtampSozdanBlock.Location = New Point(6, 43)
        Check_ShtampSozdanBlock.Name = "Check_ShtampSozdanBlock"
        Check_ShtampSozdanBlock.Size = New Size(150, 17)
        Check_ShtampSozdanBlock.TabIndex = 103
        Check_ShtampSozdanBlock.Text = "Поиск штампа из Блоков"
        Check_ShtampSozdanBlock.UseVisualStyleBackColor = True
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.Location = New Point(293, 600)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Size(120, 25)
        Button_Default.TabIndex = 2
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.Location = New Point(458, 600)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Size(120, 25)
        Button_Save.TabIndex = 1
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' Group_Individual
        ' 
        Group_Individual.Controls.Add(Check_RamkaBlokNomerStraniciTekstom)
        Group_Individual.Controls.Add(Check_ShtampOtdelnimBlokom)
        Group_Individual.Controls.Add(Check_ShtampOtdelnimiTekstami)
        Group_Individual.Location = New Point(250, 30)
        Group_Individual.Name = "Group_Individual"
        Group_Individual.Size = New Size(424, 89)
        Group_Individual.TabIndex = 112
        Group_Individual.TabStop = False
        Group_Individual.Text = "Индивидуальные настройки"
        ' 
        ' Check_RamkaBlokNomerStraniciTekstom
        ' 
        Check_RamkaBlokNomerStraniciTekstom.AutoSize = True
        Check_RamkaBlokNomerStraniciTekstom.ImeMode = ImeMode.NoControl
        Check_RamkaBlokNomerStraniciTekstom.Location = New Point(6, 66)
        Check_RamkaBlokNomerStraniciTekstom.Name = "Check_RamkaBlokNomerStraniciTekstom"
        Check_RamkaBlokNomerStraniciTekstom.Size = New Size(352, 17)
        Check_RamkaBlokNomerStraniciTekstom.TabIndex = 98
        Check_RamkaBlokNomerStraniciTekstom.Text = "Формат (рамка) блоком, но номер страницы отдельным текстом"
        Check_RamkaBlokNomerStraniciTekstom.UseVisualStyleBackColor = True
        ' 
        ' Check_ShtampOtdelnimBlokom
        ' 
        Check_ShtampOtdelnimBlokom.AutoSize = True
        Check_ShtampOtdelnimBlokom.ImeMode = ImeMode.NoControl
        Check_ShtampOtdelnimBlokom.Location = New Point(6, 20)
        Check_ShtampOtdelnimBlokom.Name = "Check_ShtampOtdelnimBlokom"
        Check_ShtampOtdelnimBlokom.Size = New Size(297, 17)
        Check_ShtampOtdelnimBlokom.TabIndex = 96
        Check_ShtampOtdelnimBlokom.Text = "Формат (рамка) блоком, но штамп отдельным блоком"
        Check_ShtampOtdelnimBlokom.UseVisualStyleBackColor = True
        ' 
        ' Check_ShtampOtdelnimiTekstami
        ' 
        Check_ShtampOtdelnimiTekstami.AutoSize = True
        Check_ShtampOtdelnimiTekstami.ImeMode = ImeMode.NoControl
        Check_ShtampOtdelnimiTekstami.Location = New Point(6, 43)
        Check_ShtampOtdelnimiTekstami.Name = "Check_ShtampOtdelnimiTekstami"
        Check_ShtampOtdelnimiTekstami.Size = New Size(298, 17)
        Check_ShtampOtdelnimiTekstami.TabIndex = 97
        Check_ShtampOtdelnimiTekstami.Text = "Формат (рамка) блоком, но штамп заполнен текстами"
        Check_ShtampOtdelnimiTekstami.UseVisualStyleBackColor = True
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(10, 6)
        TXT_Name.Margin = New Padding(3, 3, 3, 3)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(111, 16)
        TXT_Name.TabIndex = 122
        TXT_Name.Text = "Поиск штампа"
        ' 
        ' TXT_Profil
        ' 
        TXT_Profil.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TXT_Profil.AutoSize = True
        TXT_Profil.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Profil.ImeMode = ImeMode.NoControl
        TXT_Profil.Location = New Point(697, 6)
        TXT_Profil.Name = "TXT_Profil"
        TXT_Profil.Size = New Size(170, 16)
        TXT_Profil.TabIndex = 127
        TXT_Profil.Text = "Для каждого Профиля"
        TXT_Profil.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' FormTempNastrShtamp
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(870, 630)
        Controls.Add(TXT_Profil)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Group_ParamShtamp)
        Controls.Add(Group_Individual)
        Controls.Add(Group_TipShtamp)
        Controls.Add(TXT_Name)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormTempNastrShtamp"
        ShowInTaskbar = False
        Text = "Form1"
        CType(TablicaSortNaimenovanie, ComponentModel.ISupportInitialize).EndInit()
        Group_ParamShtamp.ResumeLayout(False)
        Group_ParamShtamp.PerformLayout()
        CType(Picture_OtstupSnizuSprava, ComponentModel.ISupportInitialize).EndInit()
        CType(Picture_OtstupSnizuSleva, ComponentModel.ISupportInitialize).EndInit()
        CType(Picture_OtstupSnizuRamki, ComponentModel.ISupportInitialize).EndInit()
        Panel_All.ResumeLayout(False)
        Panel_All2.ResumeLayout(False)
        Panel_All2.PerformLayout()
        CType(Picture_Shtamp, ComponentModel.ISupportInitialize).EndInit()
        Group_TipShtamp.ResumeLayout(False)
        Group_TipShtamp.PerformLayout()
        Group_Individual.ResumeLayout(False)
        Group_Individual.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Group_ParamShtamp As System.Windows.Forms.GroupBox
    Friend WithEvents Panel_All2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_All3 As System.Windows.Forms.Panel
    Public WithEvents TablicaSortNaimenovanie As System.Windows.Forms.DataGridView
    Friend WithEvents Panel_All As System.Windows.Forms.Panel
    Friend WithEvents Picture_OtstupSnizuRamki As System.Windows.Forms.PictureBox
    Public WithEvents Text_ShtampShirina As System.Windows.Forms.TextBox
    Friend WithEvents Picture_Shtamp As System.Windows.Forms.PictureBox
    Friend WithEvents Picture_OtstupSnizuSprava As System.Windows.Forms.PictureBox
    Friend WithEvents Picture_OtstupSnizuSleva As System.Windows.Forms.PictureBox
    Friend WithEvents Radio_OtstupSnizuSprava As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_OtstupSnizuSleva As System.Windows.Forms.RadioButton
    Friend WithEvents Check_OtstupSnizuRamki As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_Coord000 As System.Windows.Forms.Label
    Friend WithEvents Radio_ShtampShirina As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_ShtampShirinaNE185 As System.Windows.Forms.RadioButton
    Friend WithEvents TXT_Name As System.Windows.Forms.Label
    Public WithEvents Group_Individual As System.Windows.Forms.GroupBox
    Public WithEvents Check_RamkaBlokNomerStraniciTekstom As System.Windows.Forms.CheckBox
    Public WithEvents Check_ShtampOtdelnimiTekstami As System.Windows.Forms.CheckBox
    Public WithEvents Check_ShtampOtdelnimBlokom As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_Profil As Label
End Class
