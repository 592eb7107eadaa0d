<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastrOtrezkiVRamki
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNastrOtrezkiVRamki))
        Me.Radio_UchetActivShablon = New System.Windows.Forms.RadioButton()
        Me.Radio_UchetVseShablon = New System.Windows.Forms.RadioButton()
        Me.Group_DopuskDlini = New System.Windows.Forms.GroupBox()
        Me.Text_DopuskDlini = New System.Windows.Forms.TextBox()
        Me.TXT_TextDopuskDlini = New System.Windows.Forms.Label()
        Me.TXT_ZnachDopuskDlini = New System.Windows.Forms.Label()
        Me.Group_DopuskPrirachenie = New System.Windows.Forms.GroupBox()
        Me.Text_DopuskPrirachenie = New System.Windows.Forms.TextBox()
        Me.TXT_TextDopuskPrirachenie = New System.Windows.Forms.Label()
        Me.TXT_ZnachDopuskPrirachenie = New System.Windows.Forms.Label()
        Me.Group_UchetShablon = New System.Windows.Forms.GroupBox()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_DopuskDlini.SuspendLayout()
        Me.Group_DopuskPrirachenie.SuspendLayout()
        Me.Group_UchetShablon.SuspendLayout()
        Me.SuspendLayout()
        '
        'Radio_UchetActivShablon
        '
        Me.Radio_UchetActivShablon.AutoSize = True
        Me.Radio_UchetActivShablon.Location = New System.Drawing.Point(182, 20)
        Me.Radio_UchetActivShablon.Name = "Radio_UchetActivShablon"
        Me.Radio_UchetActivShablon.Size = New System.Drawing.Size(180, 17)
        Me.Radio_UchetActivShablon.TabIndex = 8
        Me.Radio_UchetActivShablon.Text = "Только по активному шаблону"
        Me.Radio_UchetActivShablon.UseVisualStyleBackColor = True
        '
        'Radio_UchetVseShablon
        '
        Me.Radio_UchetVseShablon.AutoSize = True
        Me.Radio_UchetVseShablon.Checked = True
        Me.Radio_UchetVseShablon.Location = New System.Drawing.Point(6, 20)
        Me.Radio_UchetVseShablon.Name = "Radio_UchetVseShablon"
        Me.Radio_UchetVseShablon.Size = New System.Drawing.Size(117, 17)
        Me.Radio_UchetVseShablon.TabIndex = 7
        Me.Radio_UchetVseShablon.TabStop = True
        Me.Radio_UchetVseShablon.Text = "По всем шаблонам"
        Me.Radio_UchetVseShablon.UseVisualStyleBackColor = True
        '
        'Group_DopuskDlini
        '
        Me.Group_DopuskDlini.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_DopuskDlini.Controls.Add(Me.Text_DopuskDlini)
        Me.Group_DopuskDlini.Controls.Add(Me.TXT_TextDopuskDlini)
        Me.Group_DopuskDlini.Controls.Add(Me.TXT_ZnachDopuskDlini)
        Me.Group_DopuskDlini.Location = New System.Drawing.Point(6, 79)
        Me.Group_DopuskDlini.Name = "Group_DopuskDlini"
        Me.Group_DopuskDlini.Size = New System.Drawing.Size(855, 122)
        Me.Group_DopuskDlini.TabIndex = 13
        Me.Group_DopuskDlini.TabStop = False
        Me.Group_DopuskDlini.Text = "Допуск длины отрезков указанных в шаблоне"
        '
        'Text_DopuskDlini
        '
        Me.Text_DopuskDlini.Location = New System.Drawing.Point(193, 89)
        Me.Text_DopuskDlini.MaxLength = 0
        Me.Text_DopuskDlini.Name = "Text_DopuskDlini"
        Me.Text_DopuskDlini.Size = New System.Drawing.Size(49, 21)
        Me.Text_DopuskDlini.TabIndex = 14
        Me.Text_DopuskDlini.Text = "0.5"
        Me.Text_DopuskDlini.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_TextDopuskDlini
        '
        Me.TXT_TextDopuskDlini.Location = New System.Drawing.Point(6, 20)
        Me.TXT_TextDopuskDlini.Name = "TXT_TextDopuskDlini"
        Me.TXT_TextDopuskDlini.Size = New System.Drawing.Size(837, 69)
        Me.TXT_TextDopuskDlini.TabIndex = 16
        Me.TXT_TextDopuskDlini.Text = resources.GetString("TXT_TextDopuskDlini.Text")
        '
        'TXT_ZnachDopuskDlini
        '
        Me.TXT_ZnachDopuskDlini.AutoSize = True
        Me.TXT_ZnachDopuskDlini.Location = New System.Drawing.Point(6, 92)
        Me.TXT_ZnachDopuskDlini.Name = "TXT_ZnachDopuskDlini"
        Me.TXT_ZnachDopuskDlini.Size = New System.Drawing.Size(140, 13)
        Me.TXT_ZnachDopuskDlini.TabIndex = 15
        Me.TXT_ZnachDopuskDlini.Text = "Значение допуска длины:"
        '
        'Group_DopuskPrirachenie
        '
        Me.Group_DopuskPrirachenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_DopuskPrirachenie.Controls.Add(Me.Text_DopuskPrirachenie)
        Me.Group_DopuskPrirachenie.Controls.Add(Me.TXT_TextDopuskPrirachenie)
        Me.Group_DopuskPrirachenie.Controls.Add(Me.TXT_ZnachDopuskPrirachenie)
        Me.Group_DopuskPrirachenie.Location = New System.Drawing.Point(6, 207)
        Me.Group_DopuskPrirachenie.Name = "Group_DopuskPrirachenie"
        Me.Group_DopuskPrirachenie.Size = New System.Drawing.Size(855, 140)
        Me.Group_DopuskPrirachenie.TabIndex = 9
        Me.Group_DopuskPrirachenie.TabStop = False
        Me.Group_DopuskPrirachenie.Text = "Допуск отрезков не имеющих общих точек"
        '
        'Text_DopuskPrirachenie
        '
        Me.Text_DopuskPrirachenie.Location = New System.Drawing.Point(193, 107)
        Me.Text_DopuskPrirachenie.MaxLength = 0
        Me.Text_DopuskPrirachenie.Name = "Text_DopuskPrirachenie"
        Me.Text_DopuskPrirachenie.Size = New System.Drawing.Size(49, 21)
        Me.Text_DopuskPrirachenie.TabIndex = 12
        Me.Text_DopuskPrirachenie.Text = "2"
        Me.Text_DopuskPrirachenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_TextDopuskPrirachenie
        '
        Me.TXT_TextDopuskPrirachenie.Location = New System.Drawing.Point(6, 20)
        Me.TXT_TextDopuskPrirachenie.Name = "TXT_TextDopuskPrirachenie"
        Me.TXT_TextDopuskPrirachenie.Size = New System.Drawing.Size(839, 87)
        Me.TXT_TextDopuskPrirachenie.TabIndex = 10
        Me.TXT_TextDopuskPrirachenie.Text = resources.GetString("TXT_TextDopuskPrirachenie.Text")
        '
        'TXT_ZnachDopuskPrirachenie
        '
        Me.TXT_ZnachDopuskPrirachenie.AutoSize = True
        Me.TXT_ZnachDopuskPrirachenie.Location = New System.Drawing.Point(6, 110)
        Me.TXT_ZnachDopuskPrirachenie.Name = "TXT_ZnachDopuskPrirachenie"
        Me.TXT_ZnachDopuskPrirachenie.Size = New System.Drawing.Size(170, 13)
        Me.TXT_ZnachDopuskPrirachenie.TabIndex = 11
        Me.TXT_ZnachDopuskPrirachenie.Text = "Значение допуска приращения:"
        '
        'Group_UchetShablon
        '
        Me.Group_UchetShablon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_UchetShablon.Controls.Add(Me.Radio_UchetActivShablon)
        Me.Group_UchetShablon.Controls.Add(Me.Radio_UchetVseShablon)
        Me.Group_UchetShablon.Location = New System.Drawing.Point(6, 30)
        Me.Group_UchetShablon.Name = "Group_UchetShablon"
        Me.Group_UchetShablon.Size = New System.Drawing.Size(855, 43)
        Me.Group_UchetShablon.TabIndex = 6
        Me.Group_UchetShablon.TabStop = False
        Me.Group_UchetShablon.Text = "Учёт шаблонов"
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 596)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 2
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 596)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 1
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(600, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Поиск форматов (рамок) созданных отрезками и преобразование в полилинию"
        '
        'TXT_Profil
        '
        Me.TXT_Profil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Profil.AutoSize = True
        Me.TXT_Profil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Profil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Profil.Location = New System.Drawing.Point(697, 6)
        Me.TXT_Profil.Name = "TXT_Profil"
        Me.TXT_Profil.Size = New System.Drawing.Size(170, 16)
        Me.TXT_Profil.TabIndex = 127
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormTempNastrOtrezkiVRamki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Group_DopuskPrirachenie)
        Me.Controls.Add(Me.Group_DopuskDlini)
        Me.Controls.Add(Me.Group_UchetShablon)
        Me.Controls.Add(Me.TXT_Name)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrOtrezkiVRamki"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_DopuskDlini.ResumeLayout(False)
        Me.Group_DopuskDlini.PerformLayout()
        Me.Group_DopuskPrirachenie.ResumeLayout(False)
        Me.Group_DopuskPrirachenie.PerformLayout()
        Me.Group_UchetShablon.ResumeLayout(False)
        Me.Group_UchetShablon.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Text_DopuskDlini As TextBox
    Public WithEvents TXT_TextDopuskDlini As Label
    Public WithEvents TXT_ZnachDopuskDlini As Label
    Public WithEvents Group_DopuskDlini As GroupBox
    Public WithEvents Text_DopuskPrirachenie As TextBox
    Public WithEvents TXT_ZnachDopuskPrirachenie As Label
    Public WithEvents TXT_TextDopuskPrirachenie As Label
    Public WithEvents Group_DopuskPrirachenie As GroupBox
    Public WithEvents Radio_UchetActivShablon As RadioButton
    Public WithEvents Radio_UchetVseShablon As RadioButton
    Public WithEvents Group_UchetShablon As GroupBox
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_Profil As Label
End Class
