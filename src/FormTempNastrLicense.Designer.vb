<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastrLicense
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Group_Param = New GroupBox()
        Button_ShowKey = New Button()
        TXT_SN = New Label()
        TXT_EndDayStr = New Label()
        TXT_SNStr = New Label()
        TXT_EndDay = New Label()
        TXT_EndData = New Label()
        TXT_EndDataStr = New Label()
        TXT_LifeTimeStr = New Label()
        TXT_LifeTime = New Label()
        TXT_StartData = New Label()
        TXT_StartDataStr = New Label()
        Check_CreateLog = New CheckBox()
        Check_ShowDayToForm = New CheckBox()
        TXT_Name = New Label()
        Button_Default = New Button()
        Button_Save = New Button()
        TXT_Profil = New Label()
        Group_Param.SuspendLayout()
        SuspendLayout()
        ' 
        ' Group_Param
        ' 
        Group_Param.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Group_Param.Controls.Add(Button_ShowKey)
        Group_Param.Controls.Add(TXT_SN)
        Group_Param.Controls.Add(TXT_EndDayStr)
        Group_Param.Controls.Add(TXT_SNStr)
        Group_Param.Controls.Add(TXT_EndDay)
        Group_Param.Controls.Add(TXT_EndData)
        Group_Param.Controls.Add(TXT_EndDataStr)
        Group_Param.Controls.Add(TXT_LifeTimeStr)
        Group_Param.Controls.Add(TXT_LifeTime)
        Group_Param.Controls.Add(TXT_StartData)
        Group_Param.Controls.Add(TXT_StartDataStr)
        Group_Param.Location = New Point(3, 78)
        Group_Param.Name = "Group_Param"
        Group_Param.Size = New Size(494, 157)
        Group_Param.TabIndex = 117
        Group_Param.TabStop = False
        Group_Param.Text = "Параметры"
        ' 
        ' Button_ShowKey
        ' 
        Button_ShowKey.Location = New Point(259, 125)
        Button_ShowKey.Name = "Button_ShowKey"
        Button_ShowKey.Size = New Size(126, 25)
        Button_ShowKey.TabIndex = 129
        Button_ShowKey.Text = "Показать ключ"
        Button_ShowKey.UseVisualStyleBackColor = True
        ' 
        ' TXT_SN
        ' 
        TXT_SN.AutoSize = True
        TXT_SN.Location = New Point(240, 131)
        TXT_SN.Name = "TXT_SN"
        TXT_SN.Size = New Size(13, 13)
        TXT_SN.TabIndex = 9
        TXT_SN.Text = "0"
        TXT_SN.Visible = False
        ' 
        ' TXT_EndDayStr
        ' 
        TXT_EndDayStr.AutoSize = True
        TXT_EndDayStr.Location = New Point(9, 27)
        TXT_EndDayStr.Name = "TXT_EndDayStr"
        TXT_EndDayStr.Size = New Size(185, 13)
        TXT_EndDayStr.TabIndex = 7
        TXT_EndDayStr.Text = "Оставшееся время действия, дней"
        ' 
        ' TXT_SNStr
        ' 
        TXT_SNStr.AutoSize = True
        TXT_SNStr.Location = New Point(9, 131)
        TXT_SNStr.Name = "TXT_SNStr"
        TXT_SNStr.Size = New Size(38, 13)
        TXT_SNStr.TabIndex = 8
        TXT_SNStr.Text = "Номер"
        ' 
        ' TXT_EndDay
        ' 
        TXT_EndDay.AutoSize = True
        TXT_EndDay.Location = New Point(240, 27)
        TXT_EndDay.Name = "TXT_EndDay"
        TXT_EndDay.Size = New Size(13, 13)
        TXT_EndDay.TabIndex = 6
        TXT_EndDay.Text = "0"
        ' 
        ' TXT_EndData
        ' 
        TXT_EndData.AutoSize = True
        TXT_EndData.Location = New Point(240, 105)
        TXT_EndData.Name = "TXT_EndData"
        TXT_EndData.Size = New Size(13, 13)
        TXT_EndData.TabIndex = 3
        TXT_EndData.Text = "0"
        ' 
        ' TXT_EndDataStr
        ' 
        TXT_EndDataStr.AutoSize = True
        TXT_EndDataStr.Location = New Point(9, 105)
        TXT_EndDataStr.Name = "TXT_EndDataStr"
        TXT_EndDataStr.Size = New Size(140, 13)
        TXT_EndDataStr.TabIndex = 1
        TXT_EndDataStr.Text = "Дата окончания лицензии"
        ' 
        ' TXT_LifeTimeStr
        ' 
        TXT_LifeTimeStr.AutoSize = True
        TXT_LifeTimeStr.Location = New Point(9, 53)
        TXT_LifeTimeStr.Name = "TXT_LifeTimeStr"
        TXT_LifeTimeStr.Size = New Size(170, 13)
        TXT_LifeTimeStr.TabIndex = 4
        TXT_LifeTimeStr.Text = "Время действия лицензии, дней"
        ' 
        ' TXT_LifeTime
        ' 
        TXT_LifeTime.AutoSize = True
        TXT_LifeTime.Location = New Point(240, 53)
        TXT_LifeTime.Name = "TXT_LifeTime"
        TXT_LifeTime.Size = New Size(13, 13)
        TXT_LifeTime.TabIndex = 5
        TXT_LifeTime.Text = "0"
        ' 
        ' TXT_StartData
        ' 
        TXT_StartData.AutoSize = True
        TXT_StartData.Location = New Point(240, 79)
        TXT_StartData.Name = "TXT_StartData"
        TXT_StartData.Size = New Size(13, 13)
        TXT_StartData.TabIndex = 2
        TXT_StartData.Text = "0"
        ' 
        ' TXT_StartDataStr
        ' 
        TXT_StartDataStr.AutoSize = True
        TXT_StartDataStr.Location = New Point(9, 79)
        TXT_StartDataStr.Name = "TXT_StartDataStr"
        TXT_StartDataStr.Size = New Size(122, 13)
        TXT_StartDataStr.TabIndex = 0
        TXT_StartDataStr.Text = "Дата начала лицензии"
        ' 
        ' Check_CreateLog
        ' 
        Check_CreateLog.AutoSize = True
        Check_CreateLog.Location = New Point(3, 55)
        Check_CreateLog.Name = "Check_CreateLog"
        Check_CreateLog.Size = New Size(280, 17)
        Check_CreateLog.TabIndex = 118
        Check_CreateLog.Text = "Сохранять Log файл в папке настроек программы"
        Check_CreateLog.UseVisualStyleBackColor = True
        ' 
        ' Check_ShowDayToForm
        ' 
        Check_ShowDayToForm.AutoSize = True
        Check_ShowDayToForm.Checked = True
        Check_ShowDayToForm.CheckState = CheckState.Checked
        Check_ShowDayToForm.Location = New Point(3, 32)
        Check_ShowDayToForm.Name = "Check_ShowDayToForm"
        Check_ShowDayToForm.Size = New Size(244, 17)
        Check_ShowDayToForm.TabIndex = 119
        Check_ShowDayToForm.Text = "Показать количество дней в главном окне"
        Check_ShowDayToForm.UseVisualStyleBackColor = True
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New Font("Tahoma", 9.75F, FontStyle.Bold)
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(6, 10)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(72, 16)
        TXT_Name.TabIndex = 122
        TXT_Name.Text = "Лицензия"
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.ImeMode = ImeMode.NoControl
        Button_Default.Location = New Point(110, 463)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Size(120, 25)
        Button_Default.TabIndex = 117
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.ImeMode = ImeMode.NoControl
        Button_Save.Location = New Point(270, 463)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Size(120, 25)
        Button_Save.TabIndex = 5
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' TXT_Profil
        ' 
        TXT_Profil.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        TXT_Profil.AutoSize = True
        TXT_Profil.Font = New Font("Tahoma", 9.75F, FontStyle.Bold)
        TXT_Profil.ImeMode = ImeMode.NoControl
        TXT_Profil.Location = New Point(347, 10)
        TXT_Profil.Name = "TXT_Profil"
        TXT_Profil.Size = New Size(141, 16)
        TXT_Profil.TabIndex = 128
        TXT_Profil.Text = "Для всех Профилей"
        TXT_Profil.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' FormTempNastrLicense
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(500, 500)
        Controls.Add(TXT_Profil)
        Controls.Add(Group_Param)
        Controls.Add(Button_Save)
        Controls.Add(Check_CreateLog)
        Controls.Add(TXT_Name)
        Controls.Add(Check_ShowDayToForm)
        Controls.Add(Button_Default)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.None
        Name = "FormTempNastrLicense"
        Text = "FormTempNastrLicense"
        Group_Param.ResumeLayout(False)
        Group_Param.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents TXT_Name As Label
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents Group_Param As GroupBox
    Friend WithEvents Check_CreateLog As CheckBox
    Friend WithEvents TXT_StartDataStr As Label
    Friend WithEvents TXT_EndDataStr As Label
    Friend WithEvents TXT_StartData As Label
    Friend WithEvents TXT_EndData As Label
    Friend WithEvents TXT_LifeTimeStr As Label
    Friend WithEvents TXT_LifeTime As Label
    Friend WithEvents TXT_EndDay As Label
    Friend WithEvents TXT_EndDayStr As Label
    Friend WithEvents TXT_SN As Label
    Friend WithEvents TXT_SNStr As Label
    Friend WithEvents Check_ShowDayToForm As CheckBox
    Friend WithEvents TXT_Profil As Label
    Friend WithEvents Button_ShowKey As Button
End Class
