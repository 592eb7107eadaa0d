<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrPrintPDF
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

    Public WithEvents Text_Razdelitel As TextBox
    Public WithEvents Text_StrokaNameFile As TextBox
    Public WithEvents Group_NameFile As GroupBox
    Public WithEvents Radio_SaveFileToSubFolder As RadioButton
    Public WithEvents Text_NamePapkaSavePDF As TextBox
    Public WithEvents Button_ViborSaveKuda As Button
    Public WithEvents Text_PutSaveKuda As TextBox
    Public WithEvents Radio_SaveFileToFolder As RadioButton
    Public WithEvents Radio_SaveFileVozle As RadioButton
    Public WithEvents Check_ZamenaFailov As CheckBox
    Public WithEvents Group_SaveFile As GroupBox
    Public WithEvents Group_NastrDWGPDF As GroupBox
    Public WithEvents Button_Default As Button
    Public WithEvents Check_UchetAutopovorot As CheckBox
    Public WithEvents Button_Save As Button
    Private components As System.ComponentModel.IContainer

    'Является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormTempNastrPrintPDF))
        Check_UchetAutopovorot = New CheckBox()
        Group_NastrDWGPDF = New GroupBox()
        Check_AddSHX = New CheckBox()
        Control_NomerName = New ZNomerName()
        Group_NameFile = New GroupBox()
        Text_Razdelitel = New TextBox()
        Text_StrokaNameFile = New TextBox()
        TXT_VstavitMegdu = New Label()
        TXT_StrokaNameFile = New Label()
        TXT_Vnimanie = New Label()
        Group_SaveFile = New GroupBox()
        Check_ZamenaFailov = New CheckBox()
        Text_NamePapkaSavePDF = New TextBox()
        Radio_SaveFileToFolder = New RadioButton()
        Radio_SaveFileToSubFolder = New RadioButton()
        Radio_SaveFileVozle = New RadioButton()
        Button_ViborSaveKuda = New Button()
        Text_PutSaveKuda = New TextBox()
        TXT_OnlyAutocad = New Label()
        Button_Default = New Button()
        Button_Save = New Button()
        TXT_Name = New Label()
        TXT_Profil = New Label()
        Group_NastrDWGPDF.SuspendLayout()
        Group_NameFile.SuspendLayout()
        Group_SaveFile.SuspendLayout()
        SuspendLayout()
        ' 
        ' Check_UchetAutopovorot
        ' 
        Check_UchetAutopovorot.Anchor = AnchorStyles.Left
        Check_UchetAutopovorot.AutoSize = True
        Check_UchetAutopovorot.Location = New Point(6, 325)
        Check_UchetAutopovorot.Name = "Check_UchetAutopovorot"
        Check_UchetAutopovorot.Size = New Size(161, 17)
        Check_UchetAutopovorot.TabIndex = 34
        Check_UchetAutopovorot.Text = "Автоповорот в PDFCreator"
        Check_UchetAutopovorot.UseVisualStyleBackColor = True
        ' 
        ' Group_NastrDWGPDF
        ' 
        Group_NastrDWGPDF.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Group_NastrDWGPDF.Controls.Add(Check_AddSHX)
        Group_NastrDWGPDF.Controls.Add(Check_UchetAutopovorot)
        Group_NastrDWGPDF.Controls.Add(Control_NomerName)
        Group_NastrDWGPDF.Controls.Add(Group_NameFile)
        Group_NastrDWGPDF.Controls.Add(TXT_Vnimanie)
        Group_NastrDWGPDF.Location = New Point(6, 212)
        Group_NastrDWGPDF.Name = "Group_NastrDWGPDF"
        Group_NastrDWGPDF.Size = New Size(855, 382)
        Group_NastrDWGPDF.TabIndex = 0
        Group_NastrDWGPDF.TabStop = False
        Group_NastrDWGPDF.Text = "Настройка сохраняемого имени файла PDF"
        ' 
        ' Check_AddSHX
        ' 
        Check_AddSHX.Anchor = AnchorStyles.Left
        Check_AddSHX.AutoSize = True
        Check_AddSHX.ImeMode = ImeMode.NoControl
        Check_AddSHX.Location = New Point(6, 348)
        Check_AddSHX.Name = "Check_AddSHX"
        Check_AddSHX.Size = New Size(143, 17)
        Check_AddSHX.TabIndex = 50
        Check_AddSHX.Text = "Добавить шрифты SHX"
        Check_AddSHX.UseVisualStyleBackColor = True
        ' 
        ' Control_NomerName
        ' 
        Control_NomerName.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Right
        Control_NomerName.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Control_NomerName.Location = New Point(475, 20)
        Control_NomerName.Margin = New Padding(4, 3, 4, 3)
        Control_NomerName.Name = "Control_NomerName"
        Control_NomerName.Size = New Size(374, 356)
        Control_NomerName.TabIndex = 51
        ' 
        ' Group_NameFile
        ' 
        Group_NameFile.Controls.Add(Text_Razdelitel)
        Group_NameFile.Controls.Add(Text_StrokaNameFile)
        Group_NameFile.Controls.Add(TXT_VstavitMegdu)
        Group_NameFile.Controls.Add(TXT_StrokaNameFile)
        Group_NameFile.Location = New Point(6, 20)
        Group_NameFile.Name = "Group_NameFile"
        Group_NameFile.Size = New Size(408, 74)
        Group_NameFile.TabIndex = 27
        Group_NameFile.TabStop = False
        Group_NameFile.Text = "Строка имени файла"
        ' 
        ' Text_Razdelitel
        ' 
        Text_Razdelitel.Location = New Point(191, 44)
        Text_Razdelitel.MaxLength = 0
        Text_Razdelitel.Name = "Text_Razdelitel"
        Text_Razdelitel.Size = New Size(45, 21)
        Text_Razdelitel.TabIndex = 53
        Text_Razdelitel.Text = "-"
        Text_Razdelitel.TextAlign = HorizontalAlignment.Center
        ' 
        ' Text_StrokaNameFile
        ' 
        Text_StrokaNameFile.Location = New Point(191, 17)
        Text_StrokaNameFile.MaxLength = 0
        Text_StrokaNameFile.Name = "Text_StrokaNameFile"
        Text_StrokaNameFile.Size = New Size(200, 21)
        Text_StrokaNameFile.TabIndex = 28
        Text_StrokaNameFile.Text = "10-11-30-20"
        Text_StrokaNameFile.TextAlign = HorizontalAlignment.Center
        ' 
        ' TXT_VstavitMegdu
        ' 
        TXT_VstavitMegdu.AutoSize = True
        TXT_VstavitMegdu.Location = New Point(6, 47)
        TXT_VstavitMegdu.Name = "TXT_VstavitMegdu"
        TXT_VstavitMegdu.Size = New Size(153, 13)
        TXT_VstavitMegdu.TabIndex = 58
        TXT_VstavitMegdu.Text = "Вставить между значеними :"
        ' 
        ' TXT_StrokaNameFile
        ' 
        TXT_StrokaNameFile.AutoSize = True
        TXT_StrokaNameFile.ImeMode = ImeMode.NoControl
        TXT_StrokaNameFile.Location = New Point(6, 20)
        TXT_StrokaNameFile.Name = "TXT_StrokaNameFile"
        TXT_StrokaNameFile.Size = New Size(167, 13)
        TXT_StrokaNameFile.TabIndex = 56
        TXT_StrokaNameFile.Text = "Номера через разделитель ""-"" :"
        ' 
        ' TXT_Vnimanie
        ' 
        TXT_Vnimanie.BorderStyle = BorderStyle.FixedSingle
        TXT_Vnimanie.Location = New Point(7, 97)
        TXT_Vnimanie.Name = "TXT_Vnimanie"
        TXT_Vnimanie.Size = New Size(384, 62)
        TXT_Vnimanie.TabIndex = 109
        TXT_Vnimanie.Text = resources.GetString("TXT_Vnimanie.Text")
        TXT_Vnimanie.Visible = False
        ' 
        ' Group_SaveFile
        ' 
        Group_SaveFile.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Group_SaveFile.Controls.Add(Check_ZamenaFailov)
        Group_SaveFile.Controls.Add(Text_NamePapkaSavePDF)
        Group_SaveFile.Controls.Add(Radio_SaveFileToFolder)
        Group_SaveFile.Controls.Add(Radio_SaveFileToSubFolder)
        Group_SaveFile.Controls.Add(Radio_SaveFileVozle)
        Group_SaveFile.Controls.Add(Button_ViborSaveKuda)
        Group_SaveFile.Controls.Add(Text_PutSaveKuda)
        Group_SaveFile.Location = New Point(6, 89)
        Group_SaveFile.Name = "Group_SaveFile"
        Group_SaveFile.Size = New Size(855, 120)
        Group_SaveFile.TabIndex = 1
        Group_SaveFile.TabStop = False
        Group_SaveFile.Text = "Куда сохранить файл PDF"
        ' 
        ' Check_ZamenaFailov
        ' 
        Check_ZamenaFailov.AutoSize = True
        Check_ZamenaFailov.Location = New Point(6, 89)
        Check_ZamenaFailov.Name = "Check_ZamenaFailov"
        Check_ZamenaFailov.Size = New Size(193, 17)
        Check_ZamenaFailov.TabIndex = 2
        Check_ZamenaFailov.Text = "Заменить существующие файлы"
        Check_ZamenaFailov.UseVisualStyleBackColor = True
        ' 
        ' Text_NamePapkaSavePDF
        ' 
        Text_NamePapkaSavePDF.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Text_NamePapkaSavePDF.Enabled = False
        Text_NamePapkaSavePDF.Location = New Point(620, 65)
        Text_NamePapkaSavePDF.MaxLength = 0
        Text_NamePapkaSavePDF.Name = "Text_NamePapkaSavePDF"
        Text_NamePapkaSavePDF.Size = New Size(183, 21)
        Text_NamePapkaSavePDF.TabIndex = 47
        Text_NamePapkaSavePDF.Text = "PDF"
        ' 
        ' Radio_SaveFileToFolder
        ' 
        Radio_SaveFileToFolder.AutoSize = True
        Radio_SaveFileToFolder.Location = New Point(6, 43)
        Radio_SaveFileToFolder.Name = "Radio_SaveFileToFolder"
        Radio_SaveFileToFolder.Size = New Size(79, 17)
        Radio_SaveFileToFolder.TabIndex = 4
        Radio_SaveFileToFolder.Text = "В папку ..."
        Radio_SaveFileToFolder.UseVisualStyleBackColor = True
        ' 
        ' Radio_SaveFileToSubFolder
        ' 
        Radio_SaveFileToSubFolder.AutoSize = True
        Radio_SaveFileToSubFolder.Location = New Point(6, 66)
        Radio_SaveFileToSubFolder.Name = "Radio_SaveFileToSubFolder"
        Radio_SaveFileToSubFolder.Size = New Size(565, 17)
        Radio_SaveFileToSubFolder.TabIndex = 48
        Radio_SaveFileToSubFolder.Text = "В папку рядом с исходным .dwg  - создать новую папку и сохранить в неё файл PDF." &
    " Укажите имя папки:"
        Radio_SaveFileToSubFolder.UseVisualStyleBackColor = True
        ' 
        ' Radio_SaveFileVozle
        ' 
        Radio_SaveFileVozle.AutoSize = True
        Radio_SaveFileVozle.Checked = True
        Radio_SaveFileVozle.Location = New Point(6, 20)
        Radio_SaveFileVozle.Name = "Radio_SaveFileVozle"
        Radio_SaveFileVozle.Size = New Size(117, 17)
        Radio_SaveFileVozle.TabIndex = 3
        Radio_SaveFileVozle.TabStop = True
        Radio_SaveFileVozle.Text = "Рядом с исходным"
        Radio_SaveFileVozle.UseVisualStyleBackColor = True
        ' 
        ' Button_ViborSaveKuda
        ' 
        Button_ViborSaveKuda.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Button_ViborSaveKuda.Enabled = False
        Button_ViborSaveKuda.Location = New Point(809, 41)
        Button_ViborSaveKuda.Name = "Button_ViborSaveKuda"
        Button_ViborSaveKuda.Size = New Size(43, 21)
        Button_ViborSaveKuda.TabIndex = 6
        Button_ViborSaveKuda.Text = "....."
        Button_ViborSaveKuda.UseVisualStyleBackColor = True
        ' 
        ' Text_PutSaveKuda
        ' 
        Text_PutSaveKuda.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Text_PutSaveKuda.Enabled = False
        Text_PutSaveKuda.Location = New Point(124, 42)
        Text_PutSaveKuda.MaxLength = 0
        Text_PutSaveKuda.Name = "Text_PutSaveKuda"
        Text_PutSaveKuda.Size = New Size(679, 21)
        Text_PutSaveKuda.TabIndex = 5
        Text_PutSaveKuda.Text = "C:\"
        ' 
        ' TXT_OnlyAutocad
        ' 
        TXT_OnlyAutocad.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TXT_OnlyAutocad.ForeColor = Color.Red
        TXT_OnlyAutocad.Location = New Point(6, 30)
        TXT_OnlyAutocad.Name = "TXT_OnlyAutocad"
        TXT_OnlyAutocad.Size = New Size(855, 53)
        TXT_OnlyAutocad.TabIndex = 109
        TXT_OnlyAutocad.Text = resources.GetString("TXT_OnlyAutocad.Text")
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.Location = New Point(293, 600)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Size(120, 25)
        Button_Default.TabIndex = 35
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.Location = New Point(458, 600)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Size(120, 25)
        Button_Save.TabIndex = 33
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(10, 6)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(191, 16)
        TXT_Name.TabIndex = 122
        TXT_Name.Text = "Настройка печати в PDF"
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
        ' FormTempNastrPrintPDF
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(870, 630)
        Controls.Add(TXT_Profil)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Group_NastrDWGPDF)
        Controls.Add(TXT_Name)
        Controls.Add(Group_SaveFile)
        Controls.Add(TXT_OnlyAutocad)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormTempNastrPrintPDF"
        ShowInTaskbar = False
        Text = "Form1"
        Group_NastrDWGPDF.ResumeLayout(False)
        Group_NastrDWGPDF.PerformLayout()
        Group_NameFile.ResumeLayout(False)
        Group_NameFile.PerformLayout()
        Group_SaveFile.ResumeLayout(False)
        Group_SaveFile.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents TXT_Vnimanie As Label
    Friend WithEvents TXT_VstavitMegdu As Label
    Friend WithEvents TXT_OnlyAutocad As Label
    Public WithEvents Check_AddSHX As CheckBox
    Friend WithEvents TXT_Name As Label
    Friend WithEvents Control_NomerName As ZNomerName
    Public WithEvents TXT_StrokaNameFile As Label
    Friend WithEvents TXT_Profil As Label
End Class
