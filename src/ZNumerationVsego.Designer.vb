<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZNumerationVsego
    Inherits System.Windows.Forms.UserControl

    'Пользовательский элемент управления переопределяет метод Dispose для очистки списка компонентов.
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
        Me.Panel_Split2 = New System.Windows.Forms.Panel()
        Me.Radio_VsegoTolkoNaPervi = New System.Windows.Forms.RadioButton()
        Me.Radio_VsegoNaVseh = New System.Windows.Forms.RadioButton()
        Me.Check_VsegoIzmenit = New System.Windows.Forms.CheckBox()
        Me.Check_VsegoSuffiks = New System.Windows.Forms.CheckBox()
        Me.Check_VsegoPrefiks = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoSuffiks = New System.Windows.Forms.TextBox()
        Me.Text_VsegoPrefiks = New System.Windows.Forms.TextBox()
        Me.Combo_VsegoFormat000 = New System.Windows.Forms.ComboBox()
        Me.TXT_VsegoFormat000 = New System.Windows.Forms.Label()
        Me.Panel_Split1 = New System.Windows.Forms.Panel()
        Me.Check_VsegoNaVsehPropuskTitul = New System.Windows.Forms.CheckBox()
        Me.Radio_VsegoNaKajdiPervi = New System.Windows.Forms.RadioButton()
        Me.Radio_VsegoNaVsehKajdiPervi = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Panel_Split2
        '
        Me.Panel_Split2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split2.Location = New System.Drawing.Point(3, 26)
        Me.Panel_Split2.Name = "Panel_Split2"
        Me.Panel_Split2.Size = New System.Drawing.Size(190, 4)
        Me.Panel_Split2.TabIndex = 85
        '
        'Radio_VsegoTolkoNaPervi
        '
        Me.Radio_VsegoTolkoNaPervi.AutoSize = True
        Me.Radio_VsegoTolkoNaPervi.Checked = True
        Me.Radio_VsegoTolkoNaPervi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_VsegoTolkoNaPervi.Location = New System.Drawing.Point(3, 36)
        Me.Radio_VsegoTolkoNaPervi.Name = "Radio_VsegoTolkoNaPervi"
        Me.Radio_VsegoTolkoNaPervi.Size = New System.Drawing.Size(115, 17)
        Me.Radio_VsegoTolkoNaPervi.TabIndex = 73
        Me.Radio_VsegoTolkoNaPervi.TabStop = True
        Me.Radio_VsegoTolkoNaPervi.Text = "Только на первом"
        Me.Radio_VsegoTolkoNaPervi.UseVisualStyleBackColor = True
        '
        'Radio_VsegoNaVseh
        '
        Me.Radio_VsegoNaVseh.AutoSize = True
        Me.Radio_VsegoNaVseh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_VsegoNaVseh.Location = New System.Drawing.Point(3, 82)
        Me.Radio_VsegoNaVseh.Name = "Radio_VsegoNaVseh"
        Me.Radio_VsegoNaVseh.Size = New System.Drawing.Size(64, 17)
        Me.Radio_VsegoNaVseh.TabIndex = 73
        Me.Radio_VsegoNaVseh.Text = "На всех"
        Me.Radio_VsegoNaVseh.UseVisualStyleBackColor = True
        '
        'Check_VsegoIzmenit
        '
        Me.Check_VsegoIzmenit.AutoSize = True
        Me.Check_VsegoIzmenit.BackColor = System.Drawing.Color.PaleGreen
        Me.Check_VsegoIzmenit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoIzmenit.Location = New System.Drawing.Point(3, 3)
        Me.Check_VsegoIzmenit.Name = "Check_VsegoIzmenit"
        Me.Check_VsegoIzmenit.Size = New System.Drawing.Size(108, 17)
        Me.Check_VsegoIzmenit.TabIndex = 36
        Me.Check_VsegoIzmenit.Text = "Изменить Номер"
        Me.Check_VsegoIzmenit.UseVisualStyleBackColor = False
        '
        'Check_VsegoSuffiks
        '
        Me.Check_VsegoSuffiks.AutoSize = True
        Me.Check_VsegoSuffiks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoSuffiks.Location = New System.Drawing.Point(3, 207)
        Me.Check_VsegoSuffiks.Name = "Check_VsegoSuffiks"
        Me.Check_VsegoSuffiks.Size = New System.Drawing.Size(72, 17)
        Me.Check_VsegoSuffiks.TabIndex = 74
        Me.Check_VsegoSuffiks.Text = "Суффикс"
        '
        'Check_VsegoPrefiks
        '
        Me.Check_VsegoPrefiks.AutoSize = True
        Me.Check_VsegoPrefiks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoPrefiks.Location = New System.Drawing.Point(3, 184)
        Me.Check_VsegoPrefiks.Name = "Check_VsegoPrefiks"
        Me.Check_VsegoPrefiks.Size = New System.Drawing.Size(70, 17)
        Me.Check_VsegoPrefiks.TabIndex = 72
        Me.Check_VsegoPrefiks.Text = "Префикс"
        '
        'Text_VsegoSuffiks
        '
        Me.Text_VsegoSuffiks.Location = New System.Drawing.Point(80, 205)
        Me.Text_VsegoSuffiks.MaxLength = 0
        Me.Text_VsegoSuffiks.Name = "Text_VsegoSuffiks"
        Me.Text_VsegoSuffiks.Size = New System.Drawing.Size(113, 21)
        Me.Text_VsegoSuffiks.TabIndex = 75
        Me.Text_VsegoSuffiks.Text = "-"
        '
        'Text_VsegoPrefiks
        '
        Me.Text_VsegoPrefiks.Location = New System.Drawing.Point(80, 182)
        Me.Text_VsegoPrefiks.MaxLength = 0
        Me.Text_VsegoPrefiks.Name = "Text_VsegoPrefiks"
        Me.Text_VsegoPrefiks.Size = New System.Drawing.Size(113, 21)
        Me.Text_VsegoPrefiks.TabIndex = 73
        Me.Text_VsegoPrefiks.Text = "-"
        '
        'Combo_VsegoFormat000
        '
        Me.Combo_VsegoFormat000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_VsegoFormat000.FormattingEnabled = True
        Me.Combo_VsegoFormat000.Items.AddRange(New Object() {"#", "0", "00", "000", "0000", "00000", "000000", "0000000", "00000000", "000000000", "0000000000"})
        Me.Combo_VsegoFormat000.Location = New System.Drawing.Point(80, 159)
        Me.Combo_VsegoFormat000.Name = "Combo_VsegoFormat000"
        Me.Combo_VsegoFormat000.Size = New System.Drawing.Size(113, 21)
        Me.Combo_VsegoFormat000.TabIndex = 76
        '
        'TXT_VsegoFormat000
        '
        Me.TXT_VsegoFormat000.AutoSize = True
        Me.TXT_VsegoFormat000.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VsegoFormat000.Location = New System.Drawing.Point(0, 162)
        Me.TXT_VsegoFormat000.Name = "TXT_VsegoFormat000"
        Me.TXT_VsegoFormat000.Size = New System.Drawing.Size(45, 13)
        Me.TXT_VsegoFormat000.TabIndex = 77
        Me.TXT_VsegoFormat000.Text = "Формат"
        '
        'Panel_Split1
        '
        Me.Panel_Split1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split1.Location = New System.Drawing.Point(3, 151)
        Me.Panel_Split1.Name = "Panel_Split1"
        Me.Panel_Split1.Size = New System.Drawing.Size(190, 4)
        Me.Panel_Split1.TabIndex = 84
        '
        'Check_VsegoNaVsehPropuskTitul
        '
        Me.Check_VsegoNaVsehPropuskTitul.AutoSize = True
        Me.Check_VsegoNaVsehPropuskTitul.Checked = True
        Me.Check_VsegoNaVsehPropuskTitul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VsegoNaVsehPropuskTitul.Location = New System.Drawing.Point(20, 105)
        Me.Check_VsegoNaVsehPropuskTitul.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.Check_VsegoNaVsehPropuskTitul.Name = "Check_VsegoNaVsehPropuskTitul"
        Me.Check_VsegoNaVsehPropuskTitul.Size = New System.Drawing.Size(127, 17)
        Me.Check_VsegoNaVsehPropuskTitul.TabIndex = 93
        Me.Check_VsegoNaVsehPropuskTitul.Text = "Пропустить Титулы"
        Me.Check_VsegoNaVsehPropuskTitul.UseVisualStyleBackColor = True
        '
        'Radio_VsegoNaKajdiPervi
        '
        Me.Radio_VsegoNaKajdiPervi.AutoSize = True
        Me.Radio_VsegoNaKajdiPervi.Location = New System.Drawing.Point(3, 59)
        Me.Radio_VsegoNaKajdiPervi.Name = "Radio_VsegoNaKajdiPervi"
        Me.Radio_VsegoNaKajdiPervi.Size = New System.Drawing.Size(136, 17)
        Me.Radio_VsegoNaKajdiPervi.TabIndex = 94
        Me.Radio_VsegoNaKajdiPervi.TabStop = True
        Me.Radio_VsegoNaKajdiPervi.Text = "На каждом первом Ф3"
        Me.Radio_VsegoNaKajdiPervi.UseVisualStyleBackColor = True
        '
        'Radio_VsegoNaVsehKajdiPervi
        '
        Me.Radio_VsegoNaVsehKajdiPervi.AutoSize = True
        Me.Radio_VsegoNaVsehKajdiPervi.Location = New System.Drawing.Point(3, 128)
        Me.Radio_VsegoNaVsehKajdiPervi.Name = "Radio_VsegoNaVsehKajdiPervi"
        Me.Radio_VsegoNaVsehKajdiPervi.Size = New System.Drawing.Size(144, 17)
        Me.Radio_VsegoNaVsehKajdiPervi.TabIndex = 95
        Me.Radio_VsegoNaVsehKajdiPervi.TabStop = True
        Me.Radio_VsegoNaVsehKajdiPervi.Text = "На всех по каждому Ф3"
        Me.Radio_VsegoNaVsehKajdiPervi.UseVisualStyleBackColor = True
        '
        'ZNumerationVsego
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Check_VsegoSuffiks)
        Me.Controls.Add(Me.Radio_VsegoNaVseh)
        Me.Controls.Add(Me.Check_VsegoPrefiks)
        Me.Controls.Add(Me.Radio_VsegoTolkoNaPervi)
        Me.Controls.Add(Me.Text_VsegoSuffiks)
        Me.Controls.Add(Me.Panel_Split2)
        Me.Controls.Add(Me.Text_VsegoPrefiks)
        Me.Controls.Add(Me.Combo_VsegoFormat000)
        Me.Controls.Add(Me.Check_VsegoIzmenit)
        Me.Controls.Add(Me.TXT_VsegoFormat000)
        Me.Controls.Add(Me.Radio_VsegoNaKajdiPervi)
        Me.Controls.Add(Me.Panel_Split1)
        Me.Controls.Add(Me.Check_VsegoNaVsehPropuskTitul)
        Me.Controls.Add(Me.Radio_VsegoNaVsehKajdiPervi)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZNumerationVsego"
        Me.Size = New System.Drawing.Size(196, 229)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Radio_VsegoTolkoNaPervi As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_VsegoNaVseh As System.Windows.Forms.RadioButton
    Public WithEvents Check_VsegoIzmenit As System.Windows.Forms.CheckBox
    Public WithEvents Check_VsegoPrefiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_VsegoPrefiks As System.Windows.Forms.TextBox
    Friend WithEvents Combo_VsegoFormat000 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_VsegoFormat000 As System.Windows.Forms.Label
    Public WithEvents Check_VsegoSuffiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_VsegoSuffiks As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Split2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Split1 As System.Windows.Forms.Panel
    Friend WithEvents Check_VsegoNaVsehPropuskTitul As System.Windows.Forms.CheckBox
    Friend WithEvents Radio_VsegoNaKajdiPervi As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_VsegoNaVsehKajdiPervi As System.Windows.Forms.RadioButton

End Class
