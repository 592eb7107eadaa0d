<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrPoiskFormat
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
		Me.Group_ProverkaMashtab = New System.Windows.Forms.GroupBox()
		Me.Panel_ProverkaMashtab2 = New System.Windows.Forms.Panel()
		Me.TXT_ProverkaMashtabCoord0 = New System.Windows.Forms.Label()
		Me.TXT_ProverkaMashtabY = New System.Windows.Forms.Label()
		Me.TXT_ProverkaMashtabX = New System.Windows.Forms.Label()
		Me.Text_ProverkaMashtabY = New System.Windows.Forms.TextBox()
		Me.Text_ProverkaMashtabX = New System.Windows.Forms.TextBox()
		Me.Panel_ProverkaMashtab3 = New System.Windows.Forms.Panel()
		Me.TXT_ProverkaMashtabRadius = New System.Windows.Forms.Label()
		Me.Text_ProverkaMashtabRadius = New System.Windows.Forms.TextBox()
		Me.Panel_ProverkaMashtab4 = New System.Windows.Forms.Panel()
		Me.Check_ProverkaOdinMashtab = New System.Windows.Forms.CheckBox()
		Me.TXT_ProverkaMashtabText3 = New System.Windows.Forms.Label()
		Me.Check_ProverkaMnogoMashtab = New System.Windows.Forms.CheckBox()
		Me.TXT_ProverkaMashtabText2 = New System.Windows.Forms.Label()
		Me.TXT_ProverkaMashtabText1 = New System.Windows.Forms.Label()
		Me.TXT_Name = New System.Windows.Forms.Label()
		Me.Button_Default = New System.Windows.Forms.Button()
		Me.Button_Save = New System.Windows.Forms.Button()
		Me.TXT_Profil = New System.Windows.Forms.Label()
		Me.Group_ProverkaMashtab.SuspendLayout()
		Me.Panel_ProverkaMashtab2.SuspendLayout()
		Me.Panel_ProverkaMashtab3.SuspendLayout()
		Me.SuspendLayout()
		'
		'Group_ProverkaMashtab
		'
		Me.Group_ProverkaMashtab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Group_ProverkaMashtab.AutoSize = True
		Me.Group_ProverkaMashtab.Controls.Add(Me.Panel_ProverkaMashtab2)
		Me.Group_ProverkaMashtab.Controls.Add(Me.Check_ProverkaOdinMashtab)
		Me.Group_ProverkaMashtab.Controls.Add(Me.TXT_ProverkaMashtabText3)
		Me.Group_ProverkaMashtab.Controls.Add(Me.Check_ProverkaMnogoMashtab)
		Me.Group_ProverkaMashtab.Controls.Add(Me.TXT_ProverkaMashtabText2)
		Me.Group_ProverkaMashtab.Controls.Add(Me.TXT_ProverkaMashtabText1)
		Me.Group_ProverkaMashtab.Location = New System.Drawing.Point(6, 30)
		Me.Group_ProverkaMashtab.Name = "Group_ProverkaMashtab"
		Me.Group_ProverkaMashtab.Size = New System.Drawing.Size(855, 183)
		Me.Group_ProverkaMashtab.TabIndex = 14
		Me.Group_ProverkaMashtab.TabStop = False
		Me.Group_ProverkaMashtab.Text = "Дополнительная проверка нескольких масштабов"
		'
		'Panel_ProverkaMashtab2
		'
		Me.Panel_ProverkaMashtab2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel_ProverkaMashtab2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.TXT_ProverkaMashtabCoord0)
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.TXT_ProverkaMashtabY)
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.TXT_ProverkaMashtabX)
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.Text_ProverkaMashtabY)
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.Text_ProverkaMashtabX)
		Me.Panel_ProverkaMashtab2.Controls.Add(Me.Panel_ProverkaMashtab3)
		Me.Panel_ProverkaMashtab2.Location = New System.Drawing.Point(641, 43)
		Me.Panel_ProverkaMashtab2.Name = "Panel_ProverkaMashtab2"
		Me.Panel_ProverkaMashtab2.Size = New System.Drawing.Size(186, 110)
		Me.Panel_ProverkaMashtab2.TabIndex = 0
		'
		'TXT_ProverkaMashtabCoord0
		'
		Me.TXT_ProverkaMashtabCoord0.AutoSize = True
		Me.TXT_ProverkaMashtabCoord0.Location = New System.Drawing.Point(158, 88)
		Me.TXT_ProverkaMashtabCoord0.Name = "TXT_ProverkaMashtabCoord0"
		Me.TXT_ProverkaMashtabCoord0.Size = New System.Drawing.Size(23, 13)
		Me.TXT_ProverkaMashtabCoord0.TabIndex = 1
		Me.TXT_ProverkaMashtabCoord0.Text = "0,0"
		'
		'TXT_ProverkaMashtabY
		'
		Me.TXT_ProverkaMashtabY.AutoSize = True
		Me.TXT_ProverkaMashtabY.Location = New System.Drawing.Point(25, 63)
		Me.TXT_ProverkaMashtabY.Name = "TXT_ProverkaMashtabY"
		Me.TXT_ProverkaMashtabY.Size = New System.Drawing.Size(53, 13)
		Me.TXT_ProverkaMashtabY.TabIndex = 112
		Me.TXT_ProverkaMashtabY.Text = "Отступ Y"
		'
		'TXT_ProverkaMashtabX
		'
		Me.TXT_ProverkaMashtabX.AutoSize = True
		Me.TXT_ProverkaMashtabX.Location = New System.Drawing.Point(114, 8)
		Me.TXT_ProverkaMashtabX.Name = "TXT_ProverkaMashtabX"
		Me.TXT_ProverkaMashtabX.Size = New System.Drawing.Size(53, 13)
		Me.TXT_ProverkaMashtabX.TabIndex = 111
		Me.TXT_ProverkaMashtabX.Text = "Отступ X"
		'
		'Text_ProverkaMashtabY
		'
		Me.Text_ProverkaMashtabY.Location = New System.Drawing.Point(28, 84)
		Me.Text_ProverkaMashtabY.MaxLength = 0
		Me.Text_ProverkaMashtabY.Name = "Text_ProverkaMashtabY"
		Me.Text_ProverkaMashtabY.Size = New System.Drawing.Size(43, 21)
		Me.Text_ProverkaMashtabY.TabIndex = 110
		Me.Text_ProverkaMashtabY.Text = "20"
		Me.Text_ProverkaMashtabY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Text_ProverkaMashtabX
		'
		Me.Text_ProverkaMashtabX.Location = New System.Drawing.Point(117, 27)
		Me.Text_ProverkaMashtabX.MaxLength = 0
		Me.Text_ProverkaMashtabX.Name = "Text_ProverkaMashtabX"
		Me.Text_ProverkaMashtabX.Size = New System.Drawing.Size(43, 21)
		Me.Text_ProverkaMashtabX.TabIndex = 109
		Me.Text_ProverkaMashtabX.Text = "5"
		Me.Text_ProverkaMashtabX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Panel_ProverkaMashtab3
		'
		Me.Panel_ProverkaMashtab3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel_ProverkaMashtab3.Controls.Add(Me.TXT_ProverkaMashtabRadius)
		Me.Panel_ProverkaMashtab3.Controls.Add(Me.Text_ProverkaMashtabRadius)
		Me.Panel_ProverkaMashtab3.Controls.Add(Me.Panel_ProverkaMashtab4)
		Me.Panel_ProverkaMashtab3.Location = New System.Drawing.Point(0, 0)
		Me.Panel_ProverkaMashtab3.Name = "Panel_ProverkaMashtab3"
		Me.Panel_ProverkaMashtab3.Size = New System.Drawing.Size(101, 63)
		Me.Panel_ProverkaMashtab3.TabIndex = 0
		'
		'TXT_ProverkaMashtabRadius
		'
		Me.TXT_ProverkaMashtabRadius.AutoSize = True
		Me.TXT_ProverkaMashtabRadius.Location = New System.Drawing.Point(28, 6)
		Me.TXT_ProverkaMashtabRadius.Name = "TXT_ProverkaMashtabRadius"
		Me.TXT_ProverkaMashtabRadius.Size = New System.Drawing.Size(43, 13)
		Me.TXT_ProverkaMashtabRadius.TabIndex = 110
		Me.TXT_ProverkaMashtabRadius.Text = "Радиус"
		'
		'Text_ProverkaMashtabRadius
		'
		Me.Text_ProverkaMashtabRadius.Location = New System.Drawing.Point(34, 26)
		Me.Text_ProverkaMashtabRadius.MaxLength = 0
		Me.Text_ProverkaMashtabRadius.Name = "Text_ProverkaMashtabRadius"
		Me.Text_ProverkaMashtabRadius.Size = New System.Drawing.Size(43, 21)
		Me.Text_ProverkaMashtabRadius.TabIndex = 109
		Me.Text_ProverkaMashtabRadius.Text = "1"
		Me.Text_ProverkaMashtabRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Panel_ProverkaMashtab4
		'
		Me.Panel_ProverkaMashtab4.BackColor = System.Drawing.Color.Red
		Me.Panel_ProverkaMashtab4.Location = New System.Drawing.Point(83, 48)
		Me.Panel_ProverkaMashtab4.Name = "Panel_ProverkaMashtab4"
		Me.Panel_ProverkaMashtab4.Size = New System.Drawing.Size(16, 13)
		Me.Panel_ProverkaMashtab4.TabIndex = 0
		'
		'Check_ProverkaOdinMashtab
		'
		Me.Check_ProverkaOdinMashtab.AutoSize = True
		Me.Check_ProverkaOdinMashtab.Location = New System.Drawing.Point(6, 20)
		Me.Check_ProverkaOdinMashtab.Name = "Check_ProverkaOdinMashtab"
		Me.Check_ProverkaOdinMashtab.Size = New System.Drawing.Size(369, 17)
		Me.Check_ProverkaOdinMashtab.TabIndex = 6
		Me.Check_ProverkaOdinMashtab.Text = "Выполнить Если указан Только один масштаб ( не рекомендуется )"
		Me.Check_ProverkaOdinMashtab.UseVisualStyleBackColor = True
		'
		'TXT_ProverkaMashtabText3
		'
		Me.TXT_ProverkaMashtabText3.AutoSize = True
		Me.TXT_ProverkaMashtabText3.Location = New System.Drawing.Point(6, 146)
		Me.TXT_ProverkaMashtabText3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
		Me.TXT_ProverkaMashtabText3.Name = "TXT_ProverkaMashtabText3"
		Me.TXT_ProverkaMashtabText3.Size = New System.Drawing.Size(334, 13)
		Me.TXT_ProverkaMashtabText3.TabIndex = 3
		Me.TXT_ProverkaMashtabText3.Text = "Проверка производится только в активной вкладке (Layout) !!!"
		'
		'Check_ProverkaMnogoMashtab
		'
		Me.Check_ProverkaMnogoMashtab.AutoSize = True
		Me.Check_ProverkaMnogoMashtab.Checked = True
		Me.Check_ProverkaMnogoMashtab.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Check_ProverkaMnogoMashtab.Location = New System.Drawing.Point(6, 43)
		Me.Check_ProverkaMnogoMashtab.Name = "Check_ProverkaMnogoMashtab"
		Me.Check_ProverkaMnogoMashtab.Size = New System.Drawing.Size(361, 17)
		Me.Check_ProverkaMnogoMashtab.TabIndex = 7
		Me.Check_ProverkaMnogoMashtab.Text = "Выполнить Если указано несколько масштабов ( рекомендуется )"
		Me.Check_ProverkaMnogoMashtab.UseVisualStyleBackColor = True
		'
		'TXT_ProverkaMashtabText2
		'
		Me.TXT_ProverkaMashtabText2.AutoSize = True
		Me.TXT_ProverkaMashtabText2.Location = New System.Drawing.Point(6, 127)
		Me.TXT_ProverkaMashtabText2.Name = "TXT_ProverkaMashtabText2"
		Me.TXT_ProverkaMashtabText2.Size = New System.Drawing.Size(518, 13)
		Me.TXT_ProverkaMashtabText2.TabIndex = 1
		Me.TXT_ProverkaMashtabText2.Text = "Проверка выбора масштаба производится по наличию внутренней линии на указанном рас" &
	"стоянии."
		'
		'TXT_ProverkaMashtabText1
		'
		Me.TXT_ProverkaMashtabText1.AutoSize = True
		Me.TXT_ProverkaMashtabText1.Location = New System.Drawing.Point(6, 108)
		Me.TXT_ProverkaMashtabText1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
		Me.TXT_ProverkaMashtabText1.Name = "TXT_ProverkaMashtabText1"
		Me.TXT_ProverkaMashtabText1.Size = New System.Drawing.Size(478, 13)
		Me.TXT_ProverkaMashtabText1.TabIndex = 0
		Me.TXT_ProverkaMashtabText1.Text = "Если указано несколько масштабов, то формат может быть учтён в нескольких масшта" &
	"бах."
		'
		'TXT_Name
		'
		Me.TXT_Name.AutoSize = True
		Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
		Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
		Me.TXT_Name.Name = "TXT_Name"
		Me.TXT_Name.Size = New System.Drawing.Size(190, 16)
		Me.TXT_Name.TabIndex = 122
		Me.TXT_Name.Text = "Поиск форматов (рамок)"
		'
		'Button_Default
		'
		Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
		Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Button_Default.Location = New System.Drawing.Point(293, 600)
		Me.Button_Default.Name = "Button_Default"
		Me.Button_Default.Size = New System.Drawing.Size(120, 25)
		Me.Button_Default.TabIndex = 2
		Me.Button_Default.Text = "По умолчанию"
		Me.Button_Default.UseVisualStyleBackColor = True
		'
		'Button_Save
		'
		Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
		Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Button_Save.Location = New System.Drawing.Point(458, 600)
		Me.Button_Save.Name = "Button_Save"
		Me.Button_Save.Size = New System.Drawing.Size(120, 25)
		Me.Button_Save.TabIndex = 1
		Me.Button_Save.Text = "Сохранить"
		Me.Button_Save.UseVisualStyleBackColor = True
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
		'FormTempNastrPoiskFormat
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(870, 630)
		Me.Controls.Add(Me.TXT_Profil)
		Me.Controls.Add(Me.Button_Save)
		Me.Controls.Add(Me.Button_Default)
		Me.Controls.Add(Me.Group_ProverkaMashtab)
		Me.Controls.Add(Me.TXT_Name)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "FormTempNastrPoiskFormat"
		Me.Text = "FormTempNastrPoiskFormat"
		Me.Group_ProverkaMashtab.ResumeLayout(False)
		Me.Group_ProverkaMashtab.PerformLayout()
		Me.Panel_ProverkaMashtab2.ResumeLayout(False)
		Me.Panel_ProverkaMashtab2.PerformLayout()
		Me.Panel_ProverkaMashtab3.ResumeLayout(False)
		Me.Panel_ProverkaMashtab3.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

    End Sub
    Friend WithEvents TXT_Name As Label
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents Group_ProverkaMashtab As GroupBox
    Friend WithEvents TXT_ProverkaMashtabText1 As Label
    Friend WithEvents TXT_ProverkaMashtabText2 As Label
    Friend WithEvents TXT_ProverkaMashtabText3 As Label
    Friend WithEvents Panel_ProverkaMashtab2 As Panel
    Friend WithEvents Panel_ProverkaMashtab3 As Panel
    Friend WithEvents Panel_ProverkaMashtab4 As Panel
    Friend WithEvents TXT_ProverkaMashtabCoord0 As Label
    Friend WithEvents TXT_ProverkaMashtabY As Label
    Friend WithEvents TXT_ProverkaMashtabX As Label
    Public WithEvents Text_ProverkaMashtabY As TextBox
    Public WithEvents Text_ProverkaMashtabX As TextBox
    Friend WithEvents TXT_ProverkaMashtabRadius As Label
    Public WithEvents Text_ProverkaMashtabRadius As TextBox
    Friend WithEvents Check_ProverkaOdinMashtab As CheckBox
    Friend WithEvents Check_ProverkaMnogoMashtab As CheckBox
    Friend WithEvents TXT_Profil As Label
End Class
