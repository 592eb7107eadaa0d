<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempShablonViborParam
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

    Public WithEvents Check_Perevorot As System.Windows.Forms.CheckBox
    Public WithEvents Group_Povorot As System.Windows.Forms.GroupBox
    Public WithEvents Check_Centrirovat As System.Windows.Forms.CheckBox
    Public WithEvents Text_CentrX As System.Windows.Forms.TextBox
    Public WithEvents Text_CentrY As System.Windows.Forms.TextBox
    Public WithEvents TXT_CentrirovatYmm As System.Windows.Forms.Label
    Public WithEvents TXT_CentrirovatXmm As System.Windows.Forms.Label
    Public WithEvents TXT_CentrirovatX As System.Windows.Forms.Label
    Public WithEvents TXT_CentrirovatY As System.Windows.Forms.Label
    Public WithEvents Group_Smechenie As System.Windows.Forms.GroupBox
    Public WithEvents Button_Cansel As System.Windows.Forms.Button
    Public WithEvents Button_Ok As System.Windows.Forms.Button
    Public WithEvents Check_Vpisat As System.Windows.Forms.CheckBox
    Public WithEvents Text_EdinicaChertej As System.Windows.Forms.TextBox
    Public WithEvents Text_EdinicaList As System.Windows.Forms.TextBox
    Public WithEvents TXT_Dvoetochie As System.Windows.Forms.Label
    Public WithEvents TXT_EdShertej As System.Windows.Forms.Label
    Public WithEvents TXT_EdList As System.Windows.Forms.Label
    Public WithEvents Group_Mashtab As System.Windows.Forms.GroupBox
    'NOTE: Для изменения формы можно использовать программу "Конструктор форм Windows". 
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempShablonViborParam))
        Me.Group_Povorot = New System.Windows.Forms.GroupBox()
        Me.Check_Perevorot = New System.Windows.Forms.CheckBox()
        Me.Group_Smechenie = New System.Windows.Forms.GroupBox()
        Me.TXT_CentrirovatYmm = New System.Windows.Forms.Label()
        Me.Text_CentrY = New System.Windows.Forms.TextBox()
        Me.TXT_CentrirovatY = New System.Windows.Forms.Label()
        Me.Text_CentrX = New System.Windows.Forms.TextBox()
        Me.TXT_CentrirovatX = New System.Windows.Forms.Label()
        Me.TXT_CentrirovatXmm = New System.Windows.Forms.Label()
        Me.Check_Centrirovat = New System.Windows.Forms.CheckBox()
        Me.Button_Cansel = New System.Windows.Forms.Button()
        Me.Button_Ok = New System.Windows.Forms.Button()
        Me.Group_Mashtab = New System.Windows.Forms.GroupBox()
        Me.TXT_EdShertej = New System.Windows.Forms.Label()
        Me.Check_Vpisat = New System.Windows.Forms.CheckBox()
        Me.Text_EdinicaChertej = New System.Windows.Forms.TextBox()
        Me.TXT_EdList = New System.Windows.Forms.Label()
        Me.TXT_Dvoetochie = New System.Windows.Forms.Label()
        Me.Text_EdinicaList = New System.Windows.Forms.TextBox()
        Me.Group_Prirasenie = New System.Windows.Forms.GroupBox()
        Me.TXT_Priracheniemm = New System.Windows.Forms.Label()
        Me.TXT_ZnacheniePrirachenie = New System.Windows.Forms.Label()
        Me.Text_Prirachenie = New System.Windows.Forms.TextBox()
        Me.Group_Povorot.SuspendLayout()
        Me.Group_Smechenie.SuspendLayout()
        Me.Group_Mashtab.SuspendLayout()
        Me.Group_Prirasenie.SuspendLayout()
        Me.SuspendLayout()
        '
        'Group_Povorot
        '
        Me.Group_Povorot.Controls.Add(Me.Check_Perevorot)
        Me.Group_Povorot.Location = New System.Drawing.Point(3, 174)
        Me.Group_Povorot.Name = "Group_Povorot"
        Me.Group_Povorot.Size = New System.Drawing.Size(277, 43)
        Me.Group_Povorot.TabIndex = 17
        Me.Group_Povorot.TabStop = False
        Me.Group_Povorot.Text = "Переворот чертежа на 180 градусов"
        '
        'Check_Perevorot
        '
        Me.Check_Perevorot.AutoSize = True
        Me.Check_Perevorot.Location = New System.Drawing.Point(8, 20)
        Me.Check_Perevorot.Name = "Check_Perevorot"
        Me.Check_Perevorot.Size = New System.Drawing.Size(93, 17)
        Me.Check_Perevorot.TabIndex = 18
        Me.Check_Perevorot.Text = "Перевернуть"
        Me.Check_Perevorot.UseVisualStyleBackColor = True
        '
        'Group_Smechenie
        '
        Me.Group_Smechenie.Controls.Add(Me.TXT_CentrirovatYmm)
        Me.Group_Smechenie.Controls.Add(Me.Text_CentrY)
        Me.Group_Smechenie.Controls.Add(Me.TXT_CentrirovatY)
        Me.Group_Smechenie.Controls.Add(Me.Text_CentrX)
        Me.Group_Smechenie.Controls.Add(Me.TXT_CentrirovatX)
        Me.Group_Smechenie.Controls.Add(Me.TXT_CentrirovatXmm)
        Me.Group_Smechenie.Controls.Add(Me.Check_Centrirovat)
        Me.Group_Smechenie.Location = New System.Drawing.Point(3, 98)
        Me.Group_Smechenie.Name = "Group_Smechenie"
        Me.Group_Smechenie.Size = New System.Drawing.Size(277, 70)
        Me.Group_Smechenie.TabIndex = 8
        Me.Group_Smechenie.TabStop = False
        Me.Group_Smechenie.Text = "Смещение от начала"
        '
        'TXT_CentrirovatYmm
        '
        Me.TXT_CentrirovatYmm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_CentrirovatYmm.AutoSize = True
        Me.TXT_CentrirovatYmm.Enabled = False
        Me.TXT_CentrirovatYmm.Location = New System.Drawing.Point(236, 40)
        Me.TXT_CentrirovatYmm.Name = "TXT_CentrirovatYmm"
        Me.TXT_CentrirovatYmm.Size = New System.Drawing.Size(19, 13)
        Me.TXT_CentrirovatYmm.TabIndex = 15
        Me.TXT_CentrirovatYmm.Text = "мм"
        '
        'Text_CentrY
        '
        Me.Text_CentrY.Enabled = False
        Me.Text_CentrY.Location = New System.Drawing.Point(159, 37)
        Me.Text_CentrY.MaxLength = 0
        Me.Text_CentrY.Name = "Text_CentrY"
        Me.Text_CentrY.Size = New System.Drawing.Size(71, 21)
        Me.Text_CentrY.TabIndex = 9
        Me.Text_CentrY.Text = "0"
        '
        'TXT_CentrirovatY
        '
        Me.TXT_CentrirovatY.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_CentrirovatY.AutoSize = True
        Me.TXT_CentrirovatY.Enabled = False
        Me.TXT_CentrirovatY.Location = New System.Drawing.Point(133, 40)
        Me.TXT_CentrirovatY.Name = "TXT_CentrirovatY"
        Me.TXT_CentrirovatY.Size = New System.Drawing.Size(20, 13)
        Me.TXT_CentrirovatY.TabIndex = 11
        Me.TXT_CentrirovatY.Text = "Y :"
        '
        'Text_CentrX
        '
        Me.Text_CentrX.Enabled = False
        Me.Text_CentrX.Location = New System.Drawing.Point(33, 37)
        Me.Text_CentrX.MaxLength = 0
        Me.Text_CentrX.Name = "Text_CentrX"
        Me.Text_CentrX.Size = New System.Drawing.Size(69, 21)
        Me.Text_CentrX.TabIndex = 10
        Me.Text_CentrX.Text = "0"
        '
        'TXT_CentrirovatX
        '
        Me.TXT_CentrirovatX.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_CentrirovatX.AutoSize = True
        Me.TXT_CentrirovatX.Enabled = False
        Me.TXT_CentrirovatX.Location = New System.Drawing.Point(7, 40)
        Me.TXT_CentrirovatX.Name = "TXT_CentrirovatX"
        Me.TXT_CentrirovatX.Size = New System.Drawing.Size(20, 13)
        Me.TXT_CentrirovatX.TabIndex = 12
        Me.TXT_CentrirovatX.Text = "X :"
        '
        'TXT_CentrirovatXmm
        '
        Me.TXT_CentrirovatXmm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_CentrirovatXmm.AutoSize = True
        Me.TXT_CentrirovatXmm.Enabled = False
        Me.TXT_CentrirovatXmm.Location = New System.Drawing.Point(108, 40)
        Me.TXT_CentrirovatXmm.Name = "TXT_CentrirovatXmm"
        Me.TXT_CentrirovatXmm.Size = New System.Drawing.Size(19, 13)
        Me.TXT_CentrirovatXmm.TabIndex = 14
        Me.TXT_CentrirovatXmm.Text = "мм"
        '
        'Check_Centrirovat
        '
        Me.Check_Centrirovat.AutoSize = True
        Me.Check_Centrirovat.Checked = True
        Me.Check_Centrirovat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Centrirovat.Location = New System.Drawing.Point(8, 15)
        Me.Check_Centrirovat.Name = "Check_Centrirovat"
        Me.Check_Centrirovat.Size = New System.Drawing.Size(100, 17)
        Me.Check_Centrirovat.TabIndex = 13
        Me.Check_Centrirovat.Text = "Центрировать"
        Me.Check_Centrirovat.UseVisualStyleBackColor = True
        '
        'Button_Cansel
        '
        Me.Button_Cansel.AutoSize = True
        Me.Button_Cansel.Location = New System.Drawing.Point(46, 320)
        Me.Button_Cansel.Name = "Button_Cansel"
        Me.Button_Cansel.Size = New System.Drawing.Size(90, 30)
        Me.Button_Cansel.TabIndex = 7
        Me.Button_Cansel.Text = "Отмена"
        Me.Button_Cansel.UseVisualStyleBackColor = True
        '
        'Button_Ok
        '
        Me.Button_Ok.AutoSize = True
        Me.Button_Ok.Location = New System.Drawing.Point(149, 320)
        Me.Button_Ok.Name = "Button_Ok"
        Me.Button_Ok.Size = New System.Drawing.Size(90, 30)
        Me.Button_Ok.TabIndex = 5
        Me.Button_Ok.Text = "OK"
        Me.Button_Ok.UseVisualStyleBackColor = True
        '
        'Group_Mashtab
        '
        Me.Group_Mashtab.Controls.Add(Me.TXT_EdShertej)
        Me.Group_Mashtab.Controls.Add(Me.Check_Vpisat)
        Me.Group_Mashtab.Controls.Add(Me.Text_EdinicaChertej)
        Me.Group_Mashtab.Controls.Add(Me.TXT_EdList)
        Me.Group_Mashtab.Controls.Add(Me.TXT_Dvoetochie)
        Me.Group_Mashtab.Controls.Add(Me.Text_EdinicaList)
        Me.Group_Mashtab.Location = New System.Drawing.Point(3, 3)
        Me.Group_Mashtab.Name = "Group_Mashtab"
        Me.Group_Mashtab.Size = New System.Drawing.Size(277, 89)
        Me.Group_Mashtab.TabIndex = 0
        Me.Group_Mashtab.TabStop = False
        Me.Group_Mashtab.Text = "Масштаб печати"
        '
        'TXT_EdShertej
        '
        Me.TXT_EdShertej.AutoSize = True
        Me.TXT_EdShertej.Enabled = False
        Me.TXT_EdShertej.Location = New System.Drawing.Point(113, 43)
        Me.TXT_EdShertej.Name = "TXT_EdShertej"
        Me.TXT_EdShertej.Size = New System.Drawing.Size(99, 13)
        Me.TXT_EdShertej.TabIndex = 3
        Me.TXT_EdShertej.Text = "Единицы чертежа"
        '
        'Check_Vpisat
        '
        Me.Check_Vpisat.AutoSize = True
        Me.Check_Vpisat.Checked = True
        Me.Check_Vpisat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Vpisat.Location = New System.Drawing.Point(8, 20)
        Me.Check_Vpisat.Name = "Check_Vpisat"
        Me.Check_Vpisat.Size = New System.Drawing.Size(67, 17)
        Me.Check_Vpisat.TabIndex = 16
        Me.Check_Vpisat.Text = "Вписать"
        Me.Check_Vpisat.UseVisualStyleBackColor = True
        '
        'Text_EdinicaChertej
        '
        Me.Text_EdinicaChertej.Enabled = False
        Me.Text_EdinicaChertej.Location = New System.Drawing.Point(116, 62)
        Me.Text_EdinicaChertej.MaxLength = 0
        Me.Text_EdinicaChertej.Name = "Text_EdinicaChertej"
        Me.Text_EdinicaChertej.Size = New System.Drawing.Size(83, 21)
        Me.Text_EdinicaChertej.TabIndex = 4
        Me.Text_EdinicaChertej.Text = "1"
        '
        'TXT_EdList
        '
        Me.TXT_EdList.AutoSize = True
        Me.TXT_EdList.Enabled = False
        Me.TXT_EdList.Location = New System.Drawing.Point(5, 43)
        Me.TXT_EdList.Name = "TXT_EdList"
        Me.TXT_EdList.Size = New System.Drawing.Size(84, 13)
        Me.TXT_EdList.TabIndex = 1
        Me.TXT_EdList.Text = "Единицы листа"
        '
        'TXT_Dvoetochie
        '
        Me.TXT_Dvoetochie.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TXT_Dvoetochie.AutoSize = True
        Me.TXT_Dvoetochie.Enabled = False
        Me.TXT_Dvoetochie.Location = New System.Drawing.Point(99, 65)
        Me.TXT_Dvoetochie.Name = "TXT_Dvoetochie"
        Me.TXT_Dvoetochie.Size = New System.Drawing.Size(11, 13)
        Me.TXT_Dvoetochie.TabIndex = 6
        Me.TXT_Dvoetochie.Text = ":"
        '
        'Text_EdinicaList
        '
        Me.Text_EdinicaList.Enabled = False
        Me.Text_EdinicaList.Location = New System.Drawing.Point(8, 62)
        Me.Text_EdinicaList.MaxLength = 0
        Me.Text_EdinicaList.Name = "Text_EdinicaList"
        Me.Text_EdinicaList.Size = New System.Drawing.Size(83, 21)
        Me.Text_EdinicaList.TabIndex = 2
        Me.Text_EdinicaList.Text = "1"
        '
        'Group_Prirasenie
        '
        Me.Group_Prirasenie.Controls.Add(Me.TXT_Priracheniemm)
        Me.Group_Prirasenie.Controls.Add(Me.TXT_ZnacheniePrirachenie)
        Me.Group_Prirasenie.Controls.Add(Me.Text_Prirachenie)
        Me.Group_Prirasenie.Location = New System.Drawing.Point(3, 223)
        Me.Group_Prirasenie.Name = "Group_Prirasenie"
        Me.Group_Prirasenie.Size = New System.Drawing.Size(277, 66)
        Me.Group_Prirasenie.TabIndex = 18
        Me.Group_Prirasenie.TabStop = False
        Me.Group_Prirasenie.Text = "Приращение области печати"
        '
        'TXT_Priracheniemm
        '
        Me.TXT_Priracheniemm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TXT_Priracheniemm.AutoSize = True
        Me.TXT_Priracheniemm.Location = New System.Drawing.Point(72, 42)
        Me.TXT_Priracheniemm.Name = "TXT_Priracheniemm"
        Me.TXT_Priracheniemm.Size = New System.Drawing.Size(19, 13)
        Me.TXT_Priracheniemm.TabIndex = 21
        Me.TXT_Priracheniemm.Text = "мм"
        '
        'TXT_ZnacheniePrirachenie
        '
        Me.TXT_ZnacheniePrirachenie.AutoSize = True
        Me.TXT_ZnacheniePrirachenie.Location = New System.Drawing.Point(5, 20)
        Me.TXT_ZnacheniePrirachenie.Name = "TXT_ZnacheniePrirachenie"
        Me.TXT_ZnacheniePrirachenie.Size = New System.Drawing.Size(128, 13)
        Me.TXT_ZnacheniePrirachenie.TabIndex = 19
        Me.TXT_ZnacheniePrirachenie.Text = "Значение приращения :"
        '
        'Text_Prirachenie
        '
        Me.Text_Prirachenie.Location = New System.Drawing.Point(8, 39)
        Me.Text_Prirachenie.MaxLength = 0
        Me.Text_Prirachenie.Name = "Text_Prirachenie"
        Me.Text_Prirachenie.Size = New System.Drawing.Size(57, 21)
        Me.Text_Prirachenie.TabIndex = 20
        Me.Text_Prirachenie.Text = "0"
        Me.Text_Prirachenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormTempShablonViborParam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 362)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_Ok)
        Me.Controls.Add(Me.Group_Prirasenie)
        Me.Controls.Add(Me.Button_Cansel)
        Me.Controls.Add(Me.Group_Smechenie)
        Me.Controls.Add(Me.Group_Povorot)
        Me.Controls.Add(Me.Group_Mashtab)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempShablonViborParam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Задать параметры печати"
        Me.Group_Povorot.ResumeLayout(False)
        Me.Group_Povorot.PerformLayout()
        Me.Group_Smechenie.ResumeLayout(False)
        Me.Group_Smechenie.PerformLayout()
        Me.Group_Mashtab.ResumeLayout(False)
        Me.Group_Mashtab.PerformLayout()
        Me.Group_Prirasenie.ResumeLayout(False)
        Me.Group_Prirasenie.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Group_Prirasenie As System.Windows.Forms.GroupBox
    Public WithEvents Text_Prirachenie As System.Windows.Forms.TextBox
    Public WithEvents TXT_ZnacheniePrirachenie As System.Windows.Forms.Label
    Public WithEvents TXT_Priracheniemm As System.Windows.Forms.Label
End Class
