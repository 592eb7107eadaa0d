<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastrProgramm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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
    Public WithEvents Button_ShowNews As Button
    Public WithEvents Button_ShowStartHelp As Button
    Public WithEvents Check_SvernutAvtozapusk As CheckBox
    Public WithEvents Check_Avtozapusk As CheckBox
    Public WithEvents Check_SaveKoordinatiOknoPrint As CheckBox
    Public WithEvents Check_ScrollFullTabl As CheckBox
    Public WithEvents Check_PoverhVsehFZagruzka As CheckBox
    Public WithEvents Check_ProverkaObnovlenia As CheckBox
    Public WithEvents Check_PredupreditUdalitStroka As CheckBox
    Public WithEvents Button_Save As Button
    Public WithEvents Check_ZakritFailPoslePechati As CheckBox

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Check_PoverhVsehFZagruzka = New System.Windows.Forms.CheckBox()
        Me.Check_PredupreditUdalitStroka = New System.Windows.Forms.CheckBox()
        Me.Check_ZakritFailPoslePechati = New System.Windows.Forms.CheckBox()
        Me.Group_Save = New System.Windows.Forms.GroupBox()
        Me.Check_SaveAllNastrClose = New System.Windows.Forms.CheckBox()
        Me.Check_SaveKoordinatiOknoPrint = New System.Windows.Forms.CheckBox()
        Me.Group_Avtozapusk = New System.Windows.Forms.GroupBox()
        Me.Check_SvernutVmestoClose = New System.Windows.Forms.CheckBox()
        Me.Check_SvernutAvtozapusk = New System.Windows.Forms.CheckBox()
        Me.Check_Avtozapusk = New System.Windows.Forms.CheckBox()
        Me.Check_ProverkaObnovlenia = New System.Windows.Forms.CheckBox()
        Me.Group_WindowsProgram = New System.Windows.Forms.GroupBox()
        Me.Check_OknoProverkaPUBLISH = New System.Windows.Forms.CheckBox()
        Me.Group_TablPrint = New System.Windows.Forms.GroupBox()
        Me.Check_SaveStolbciProfil = New System.Windows.Forms.CheckBox()
        Me.Check_ScrollFullTabl = New System.Windows.Forms.CheckBox()
        Me.Button_ShowNews = New System.Windows.Forms.Button()
        Me.Button_ShowStartHelp = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_ShowUpdate = New System.Windows.Forms.Button()
        Me.Check_ProverkaNews = New System.Windows.Forms.CheckBox()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Button_OpenFolderProgram = New System.Windows.Forms.Button()
        Me.Group_Save.SuspendLayout()
        Me.Group_Avtozapusk.SuspendLayout()
        Me.Group_WindowsProgram.SuspendLayout()
        Me.Group_TablPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_PoverhVsehFZagruzka
        '
        Me.Check_PoverhVsehFZagruzka.AutoSize = True
        Me.Check_PoverhVsehFZagruzka.Checked = True
        Me.Check_PoverhVsehFZagruzka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_PoverhVsehFZagruzka.Location = New System.Drawing.Point(6, 20)
        Me.Check_PoverhVsehFZagruzka.Name = "Check_PoverhVsehFZagruzka"
        Me.Check_PoverhVsehFZagruzka.Size = New System.Drawing.Size(425, 17)
        Me.Check_PoverhVsehFZagruzka.TabIndex = 9
        Me.Check_PoverhVsehFZagruzka.Text = "Поверх всех окон для окна отображения процесса поиска/печати/обработки."
        Me.Check_PoverhVsehFZagruzka.UseVisualStyleBackColor = True
        '
        'Check_PredupreditUdalitStroka
        '
        Me.Check_PredupreditUdalitStroka.AutoSize = True
        Me.Check_PredupreditUdalitStroka.Checked = True
        Me.Check_PredupreditUdalitStroka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_PredupreditUdalitStroka.Location = New System.Drawing.Point(6, 43)
        Me.Check_PredupreditUdalitStroka.Name = "Check_PredupreditUdalitStroka"
        Me.Check_PredupreditUdalitStroka.Size = New System.Drawing.Size(369, 17)
        Me.Check_PredupreditUdalitStroka.TabIndex = 6
        Me.Check_PredupreditUdalitStroka.Text = "Запрос подтверждения перед удалением строки в таблице печати"
        Me.Check_PredupreditUdalitStroka.UseVisualStyleBackColor = True
        '
        'Check_ZakritFailPoslePechati
        '
        Me.Check_ZakritFailPoslePechati.AutoSize = True
        Me.Check_ZakritFailPoslePechati.Location = New System.Drawing.Point(6, 43)
        Me.Check_ZakritFailPoslePechati.Name = "Check_ZakritFailPoslePechati"
        Me.Check_ZakritFailPoslePechati.Size = New System.Drawing.Size(404, 17)
        Me.Check_ZakritFailPoslePechati.TabIndex = 3
        Me.Check_ZakritFailPoslePechati.Text = "После печати показывать окно запроса закрытия распечатанных файлов"
        Me.Check_ZakritFailPoslePechati.UseVisualStyleBackColor = True
        '
        'Group_Save
        '
        Me.Group_Save.Controls.Add(Me.Check_SaveAllNastrClose)
        Me.Group_Save.Controls.Add(Me.Check_SaveKoordinatiOknoPrint)
        Me.Group_Save.Location = New System.Drawing.Point(6, 125)
        Me.Group_Save.Name = "Group_Save"
        Me.Group_Save.Size = New System.Drawing.Size(450, 66)
        Me.Group_Save.TabIndex = 116
        Me.Group_Save.TabStop = False
        Me.Group_Save.Text = "Сохранение"
        '
        'Check_SaveAllNastrClose
        '
        Me.Check_SaveAllNastrClose.AutoSize = True
        Me.Check_SaveAllNastrClose.Location = New System.Drawing.Point(6, 43)
        Me.Check_SaveAllNastrClose.Name = "Check_SaveAllNastrClose"
        Me.Check_SaveAllNastrClose.Size = New System.Drawing.Size(316, 17)
        Me.Check_SaveAllNastrClose.TabIndex = 34
        Me.Check_SaveAllNastrClose.Text = "Сохранить ВСЕ настройки при закрытии окна Настройки"
        Me.Check_SaveAllNastrClose.UseVisualStyleBackColor = True
        '
        'Check_SaveKoordinatiOknoPrint
        '
        Me.Check_SaveKoordinatiOknoPrint.AutoSize = True
        Me.Check_SaveKoordinatiOknoPrint.Checked = True
        Me.Check_SaveKoordinatiOknoPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_SaveKoordinatiOknoPrint.Location = New System.Drawing.Point(6, 20)
        Me.Check_SaveKoordinatiOknoPrint.Name = "Check_SaveKoordinatiOknoPrint"
        Me.Check_SaveKoordinatiOknoPrint.Size = New System.Drawing.Size(282, 17)
        Me.Check_SaveKoordinatiOknoPrint.TabIndex = 33
        Me.Check_SaveKoordinatiOknoPrint.Text = "Сохранить размеры основного окна при закрытии"
        Me.Check_SaveKoordinatiOknoPrint.UseVisualStyleBackColor = True
        '
        'Group_Avtozapusk
        '
        Me.Group_Avtozapusk.Controls.Add(Me.Check_SvernutVmestoClose)
        Me.Group_Avtozapusk.Controls.Add(Me.Check_SvernutAvtozapusk)
        Me.Group_Avtozapusk.Controls.Add(Me.Check_Avtozapusk)
        Me.Group_Avtozapusk.Location = New System.Drawing.Point(6, 30)
        Me.Group_Avtozapusk.Name = "Group_Avtozapusk"
        Me.Group_Avtozapusk.Size = New System.Drawing.Size(450, 89)
        Me.Group_Avtozapusk.TabIndex = 115
        Me.Group_Avtozapusk.TabStop = False
        '
        'Check_SvernutVmestoClose
        '
        Me.Check_SvernutVmestoClose.AutoSize = True
        Me.Check_SvernutVmestoClose.Location = New System.Drawing.Point(6, 66)
        Me.Check_SvernutVmestoClose.Name = "Check_SvernutVmestoClose"
        Me.Check_SvernutVmestoClose.Size = New System.Drawing.Size(355, 17)
        Me.Check_SvernutVmestoClose.TabIndex = 36
        Me.Check_SvernutVmestoClose.Text = "При нажатии X - Свернуть к иконке вместо закрытия (где часы)"
        Me.Check_SvernutVmestoClose.UseVisualStyleBackColor = True
        '
        'Check_SvernutAvtozapusk
        '
        Me.Check_SvernutAvtozapusk.AutoSize = True
        Me.Check_SvernutAvtozapusk.Location = New System.Drawing.Point(6, 43)
        Me.Check_SvernutAvtozapusk.Name = "Check_SvernutAvtozapusk"
        Me.Check_SvernutAvtozapusk.Size = New System.Drawing.Size(270, 17)
        Me.Check_SvernutAvtozapusk.TabIndex = 35
        Me.Check_SvernutAvtozapusk.Text = "Запускать свернуто к иконке в трее (где часы)"
        Me.Check_SvernutAvtozapusk.UseVisualStyleBackColor = True
        '
        'Check_Avtozapusk
        '
        Me.Check_Avtozapusk.AutoSize = True
        Me.Check_Avtozapusk.Location = New System.Drawing.Point(6, 20)
        Me.Check_Avtozapusk.Name = "Check_Avtozapusk"
        Me.Check_Avtozapusk.Size = New System.Drawing.Size(201, 17)
        Me.Check_Avtozapusk.TabIndex = 34
        Me.Check_Avtozapusk.Text = "Автоматический запуск с Windows"
        Me.Check_Avtozapusk.UseVisualStyleBackColor = True
        '
        'Check_ProverkaObnovlenia
        '
        Me.Check_ProverkaObnovlenia.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaObnovlenia.AutoSize = True
        Me.Check_ProverkaObnovlenia.Checked = True
        Me.Check_ProverkaObnovlenia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ProverkaObnovlenia.Location = New System.Drawing.Point(12, 427)
        Me.Check_ProverkaObnovlenia.Name = "Check_ProverkaObnovlenia"
        Me.Check_ProverkaObnovlenia.Size = New System.Drawing.Size(189, 17)
        Me.Check_ProverkaObnovlenia.TabIndex = 7
        Me.Check_ProverkaObnovlenia.Text = "Проверять наличие обновлений"
        Me.Check_ProverkaObnovlenia.UseVisualStyleBackColor = True
        '
        'Group_WindowsProgram
        '
        Me.Group_WindowsProgram.Controls.Add(Me.Check_OknoProverkaPUBLISH)
        Me.Group_WindowsProgram.Controls.Add(Me.Check_PoverhVsehFZagruzka)
        Me.Group_WindowsProgram.Controls.Add(Me.Check_ZakritFailPoslePechati)
        Me.Group_WindowsProgram.Location = New System.Drawing.Point(6, 197)
        Me.Group_WindowsProgram.Name = "Group_WindowsProgram"
        Me.Group_WindowsProgram.Size = New System.Drawing.Size(450, 89)
        Me.Group_WindowsProgram.TabIndex = 114
        Me.Group_WindowsProgram.TabStop = False
        Me.Group_WindowsProgram.Text = "Окна программы"
        '
        'Check_OknoProverkaPUBLISH
        '
        Me.Check_OknoProverkaPUBLISH.AutoSize = True
        Me.Check_OknoProverkaPUBLISH.Checked = True
        Me.Check_OknoProverkaPUBLISH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OknoProverkaPUBLISH.Location = New System.Drawing.Point(6, 66)
        Me.Check_OknoProverkaPUBLISH.Name = "Check_OknoProverkaPUBLISH"
        Me.Check_OknoProverkaPUBLISH.Size = New System.Drawing.Size(288, 17)
        Me.Check_OknoProverkaPUBLISH.TabIndex = 10
        Me.Check_OknoProverkaPUBLISH.Text = "Показать окно - Ожидание окончания публикации."
        Me.Check_OknoProverkaPUBLISH.UseVisualStyleBackColor = True
        '
        'Group_TablPrint
        '
        Me.Group_TablPrint.Controls.Add(Me.Check_SaveStolbciProfil)
        Me.Group_TablPrint.Controls.Add(Me.Check_ScrollFullTabl)
        Me.Group_TablPrint.Controls.Add(Me.Check_PredupreditUdalitStroka)
        Me.Group_TablPrint.Location = New System.Drawing.Point(6, 292)
        Me.Group_TablPrint.Name = "Group_TablPrint"
        Me.Group_TablPrint.Size = New System.Drawing.Size(450, 93)
        Me.Group_TablPrint.TabIndex = 113
        Me.Group_TablPrint.TabStop = False
        Me.Group_TablPrint.Text = "Таблица печати"
        '
        'Check_SaveStolbciProfil
        '
        Me.Check_SaveStolbciProfil.AutoSize = True
        Me.Check_SaveStolbciProfil.Checked = True
        Me.Check_SaveStolbciProfil.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_SaveStolbciProfil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_SaveStolbciProfil.Location = New System.Drawing.Point(6, 20)
        Me.Check_SaveStolbciProfil.Name = "Check_SaveStolbciProfil"
        Me.Check_SaveStolbciProfil.Size = New System.Drawing.Size(303, 17)
        Me.Check_SaveStolbciProfil.TabIndex = 128
        Me.Check_SaveStolbciProfil.Text = "Сохранить настройки столбцов для каждого профиля"
        Me.Check_SaveStolbciProfil.UseVisualStyleBackColor = True
        '
        'Check_ScrollFullTabl
        '
        Me.Check_ScrollFullTabl.AutoSize = True
        Me.Check_ScrollFullTabl.Location = New System.Drawing.Point(6, 66)
        Me.Check_ScrollFullTabl.Name = "Check_ScrollFullTabl"
        Me.Check_ScrollFullTabl.Size = New System.Drawing.Size(342, 17)
        Me.Check_ScrollFullTabl.TabIndex = 18
        Me.Check_ScrollFullTabl.Text = "Прокрутка таблицы файлов при перемещении строки в конец"
        Me.Check_ScrollFullTabl.UseVisualStyleBackColor = True
        '
        'Button_ShowNews
        '
        Me.Button_ShowNews.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ShowNews.AutoSize = True
        Me.Button_ShowNews.Location = New System.Drawing.Point(13, 557)
        Me.Button_ShowNews.Name = "Button_ShowNews"
        Me.Button_ShowNews.Size = New System.Drawing.Size(160, 23)
        Me.Button_ShowNews.TabIndex = 40
        Me.Button_ShowNews.Text = "Показать новости"
        Me.Button_ShowNews.UseVisualStyleBackColor = True
        '
        'Button_ShowStartHelp
        '
        Me.Button_ShowStartHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ShowStartHelp.AutoSize = True
        Me.Button_ShowStartHelp.Location = New System.Drawing.Point(13, 499)
        Me.Button_ShowStartHelp.Name = "Button_ShowStartHelp"
        Me.Button_ShowStartHelp.Size = New System.Drawing.Size(160, 23)
        Me.Button_ShowStartHelp.TabIndex = 37
        Me.Button_ShowStartHelp.Text = "Показать помощь"
        Me.Button_ShowStartHelp.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 600)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 117
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 600)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 5
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_ShowUpdate
        '
        Me.Button_ShowUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_ShowUpdate.AutoSize = True
        Me.Button_ShowUpdate.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_ShowUpdate.Location = New System.Drawing.Point(13, 528)
        Me.Button_ShowUpdate.Name = "Button_ShowUpdate"
        Me.Button_ShowUpdate.Size = New System.Drawing.Size(160, 23)
        Me.Button_ShowUpdate.TabIndex = 120
        Me.Button_ShowUpdate.Text = "Проверить обновления"
        Me.Button_ShowUpdate.UseVisualStyleBackColor = True
        '
        'Check_ProverkaNews
        '
        Me.Check_ProverkaNews.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ProverkaNews.AutoSize = True
        Me.Check_ProverkaNews.Checked = True
        Me.Check_ProverkaNews.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ProverkaNews.Location = New System.Drawing.Point(13, 450)
        Me.Check_ProverkaNews.Name = "Check_ProverkaNews"
        Me.Check_ProverkaNews.Size = New System.Drawing.Size(125, 17)
        Me.Check_ProverkaNews.TabIndex = 121
        Me.Check_ProverkaNews.Text = "Проверять новости"
        Me.Check_ProverkaNews.UseVisualStyleBackColor = True
        Me.Check_ProverkaNews.Visible = False
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(173, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Настройки программы"
        '
        'TXT_Profil
        '
        Me.TXT_Profil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Profil.AutoSize = True
        Me.TXT_Profil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Profil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Profil.Location = New System.Drawing.Point(697, 6)
        Me.TXT_Profil.Name = "TXT_Profil"
        Me.TXT_Profil.Size = New System.Drawing.Size(152, 16)
        Me.TXT_Profil.TabIndex = 127
        Me.TXT_Profil.Text = "Для всех Профилей"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_OpenFolderProgram
        '
        Me.Button_OpenFolderProgram.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenFolderProgram.Location = New System.Drawing.Point(509, 60)
        Me.Button_OpenFolderProgram.Name = "Button_OpenFolderProgram"
        Me.Button_OpenFolderProgram.Size = New System.Drawing.Size(200, 30)
        Me.Button_OpenFolderProgram.TabIndex = 128
        Me.Button_OpenFolderProgram.Text = "Открыть папку программы"
        Me.Button_OpenFolderProgram.UseVisualStyleBackColor = True
        '
        'FormTempNastrProgramm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.Button_OpenFolderProgram)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Button_ShowNews)
        Me.Controls.Add(Me.Button_ShowUpdate)
        Me.Controls.Add(Me.Button_ShowStartHelp)
        Me.Controls.Add(Me.Check_ProverkaObnovlenia)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Check_ProverkaNews)
        Me.Controls.Add(Me.Group_Save)
        Me.Controls.Add(Me.Group_Avtozapusk)
        Me.Controls.Add(Me.Group_TablPrint)
        Me.Controls.Add(Me.Group_WindowsProgram)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrProgramm"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_Save.ResumeLayout(False)
        Me.Group_Save.PerformLayout()
        Me.Group_Avtozapusk.ResumeLayout(False)
        Me.Group_Avtozapusk.PerformLayout()
        Me.Group_WindowsProgram.ResumeLayout(False)
        Me.Group_WindowsProgram.PerformLayout()
        Me.Group_TablPrint.ResumeLayout(False)
        Me.Group_TablPrint.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Group_Avtozapusk As GroupBox
    Friend WithEvents Group_WindowsProgram As GroupBox
    Friend WithEvents Group_TablPrint As GroupBox
    Friend WithEvents Group_Save As GroupBox
    Public WithEvents Check_SaveAllNastrClose As CheckBox
    Public WithEvents Button_Default As Button
    Friend WithEvents Check_OknoProverkaPUBLISH As CheckBox
    Friend WithEvents TXT_Name As Label
    Public WithEvents Button_ShowUpdate As Button
    Friend WithEvents Check_SvernutVmestoClose As CheckBox
    Friend WithEvents Check_ProverkaNews As CheckBox
    Friend WithEvents TXT_Profil As Label
    Friend WithEvents Check_SaveStolbciProfil As CheckBox
    Friend WithEvents Button_OpenFolderProgram As Button
End Class
