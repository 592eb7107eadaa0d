<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZNumerationStranica
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel_Split1 = New System.Windows.Forms.Panel()
        Me.Panel_Split2 = New System.Windows.Forms.Panel()
        Me.Check_StranicaIzmenit = New System.Windows.Forms.CheckBox()
        Me.TXT_StranicaNachalo = New System.Windows.Forms.Label()
        Me.Text_StranicaNachalo = New System.Windows.Forms.TextBox()
        Me.Check_StranicaSuffiks = New System.Windows.Forms.CheckBox()
        Me.Check_StranicaPrefiks = New System.Windows.Forms.CheckBox()
        Me.Text_StranicaSuffiks = New System.Windows.Forms.TextBox()
        Me.Text_StranicaPrefiks = New System.Windows.Forms.TextBox()
        Me.Combo_StranicaFormat000 = New System.Windows.Forms.ComboBox()
        Me.Check_StranicaZanovoF6 = New System.Windows.Forms.CheckBox()
        Me.TXT_StranicaFormat000 = New System.Windows.Forms.Label()
        Me.Check_StranicaPropuskTitul = New System.Windows.Forms.CheckBox()
        Me.Check_StranicaPropuskTitulUchetNomer = New System.Windows.Forms.CheckBox()
        Me.Check_StranicaZanovoTitul = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Panel_Split1
        '
        Me.Panel_Split1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split1.Location = New System.Drawing.Point(3, 150)
        Me.Panel_Split1.Name = "Panel_Split1"
        Me.Panel_Split1.Size = New System.Drawing.Size(190, 4)
        Me.Panel_Split1.TabIndex = 86
        '
        'Panel_Split2
        '
        Me.Panel_Split2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split2.Location = New System.Drawing.Point(3, 48)
        Me.Panel_Split2.Name = "Panel_Split2"
        Me.Panel_Split2.Size = New System.Drawing.Size(190, 4)
        Me.Panel_Split2.TabIndex = 85
        '
        'Check_StranicaIzmenit
        '
        Me.Check_StranicaIzmenit.AutoSize = True
        Me.Check_StranicaIzmenit.BackColor = System.Drawing.Color.LightYellow
        Me.Check_StranicaIzmenit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StranicaIzmenit.Location = New System.Drawing.Point(3, 3)
        Me.Check_StranicaIzmenit.Name = "Check_StranicaIzmenit"
        Me.Check_StranicaIzmenit.Size = New System.Drawing.Size(108, 17)
        Me.Check_StranicaIzmenit.TabIndex = 36
        Me.Check_StranicaIzmenit.Text = "Изменить Номер"
        Me.Check_StranicaIzmenit.UseVisualStyleBackColor = False
        '
        'TXT_StranicaNachalo
        '
        Me.TXT_StranicaNachalo.AutoSize = True
        Me.TXT_StranicaNachalo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StranicaNachalo.Location = New System.Drawing.Point(0, 27)
        Me.TXT_StranicaNachalo.Name = "TXT_StranicaNachalo"
        Me.TXT_StranicaNachalo.Size = New System.Drawing.Size(64, 13)
        Me.TXT_StranicaNachalo.TabIndex = 9
        Me.TXT_StranicaNachalo.Text = "Начинать с"
        '
        'Text_StranicaNachalo
        '
        Me.Text_StranicaNachalo.Location = New System.Drawing.Point(77, 24)
        Me.Text_StranicaNachalo.MaxLength = 0
        Me.Text_StranicaNachalo.Name = "Text_StranicaNachalo"
        Me.Text_StranicaNachalo.Size = New System.Drawing.Size(40, 21)
        Me.Text_StranicaNachalo.TabIndex = 7
        Me.Text_StranicaNachalo.Text = "1"
        Me.Text_StranicaNachalo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_StranicaSuffiks
        '
        Me.Check_StranicaSuffiks.AutoSize = True
        Me.Check_StranicaSuffiks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StranicaSuffiks.Location = New System.Drawing.Point(3, 205)
        Me.Check_StranicaSuffiks.Name = "Check_StranicaSuffiks"
        Me.Check_StranicaSuffiks.Size = New System.Drawing.Size(72, 17)
        Me.Check_StranicaSuffiks.TabIndex = 74
        Me.Check_StranicaSuffiks.Text = "Суффикс"
        '
        'Check_StranicaPrefiks
        '
        Me.Check_StranicaPrefiks.AutoSize = True
        Me.Check_StranicaPrefiks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StranicaPrefiks.Location = New System.Drawing.Point(3, 183)
        Me.Check_StranicaPrefiks.Name = "Check_StranicaPrefiks"
        Me.Check_StranicaPrefiks.Size = New System.Drawing.Size(70, 17)
        Me.Check_StranicaPrefiks.TabIndex = 72
        Me.Check_StranicaPrefiks.Text = "Префикс"
        '
        'Text_StranicaSuffiks
        '
        Me.Text_StranicaSuffiks.Location = New System.Drawing.Point(80, 203)
        Me.Text_StranicaSuffiks.MaxLength = 0
        Me.Text_StranicaSuffiks.Name = "Text_StranicaSuffiks"
        Me.Text_StranicaSuffiks.Size = New System.Drawing.Size(113, 21)
        Me.Text_StranicaSuffiks.TabIndex = 75
        Me.Text_StranicaSuffiks.Text = "-"
        '
        'Text_StranicaPrefiks
        '
        Me.Text_StranicaPrefiks.Location = New System.Drawing.Point(80, 181)
        Me.Text_StranicaPrefiks.MaxLength = 0
        Me.Text_StranicaPrefiks.Name = "Text_StranicaPrefiks"
        Me.Text_StranicaPrefiks.Size = New System.Drawing.Size(113, 21)
        Me.Text_StranicaPrefiks.TabIndex = 73
        Me.Text_StranicaPrefiks.Text = "-"
        '
        'Combo_StranicaFormat000
        '
        Me.Combo_StranicaFormat000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_StranicaFormat000.FormattingEnabled = True
        Me.Combo_StranicaFormat000.Items.AddRange(New Object() {"#", "0", "00", "000", "0000", "00000", "000000", "0000000", "00000000", "000000000", "0000000000"})
        Me.Combo_StranicaFormat000.Location = New System.Drawing.Point(80, 158)
        Me.Combo_StranicaFormat000.Name = "Combo_StranicaFormat000"
        Me.Combo_StranicaFormat000.Size = New System.Drawing.Size(113, 21)
        Me.Combo_StranicaFormat000.TabIndex = 76
        '
        'Check_StranicaZanovoF6
        '
        Me.Check_StranicaZanovoF6.AutoSize = True
        Me.Check_StranicaZanovoF6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_StranicaZanovoF6.Location = New System.Drawing.Point(3, 127)
        Me.Check_StranicaZanovoF6.Name = "Check_StranicaZanovoF6"
        Me.Check_StranicaZanovoF6.Size = New System.Drawing.Size(158, 17)
        Me.Check_StranicaZanovoF6.TabIndex = 79
        Me.Check_StranicaZanovoF6.Text = "Заново при последующих"
        Me.Check_StranicaZanovoF6.UseVisualStyleBackColor = True
        '
        'TXT_StranicaFormat000
        '
        Me.TXT_StranicaFormat000.AutoSize = True
        Me.TXT_StranicaFormat000.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_StranicaFormat000.Location = New System.Drawing.Point(0, 161)
        Me.TXT_StranicaFormat000.Name = "TXT_StranicaFormat000"
        Me.TXT_StranicaFormat000.Size = New System.Drawing.Size(45, 13)
        Me.TXT_StranicaFormat000.TabIndex = 77
        Me.TXT_StranicaFormat000.Text = "Формат"
        '
        'Check_StranicaPropuskTitul
        '
        Me.Check_StranicaPropuskTitul.AutoSize = True
        Me.Check_StranicaPropuskTitul.Location = New System.Drawing.Point(3, 58)
        Me.Check_StranicaPropuskTitul.Name = "Check_StranicaPropuskTitul"
        Me.Check_StranicaPropuskTitul.Size = New System.Drawing.Size(127, 17)
        Me.Check_StranicaPropuskTitul.TabIndex = 81
        Me.Check_StranicaPropuskTitul.Text = "Пропустить Титулы"
        Me.Check_StranicaPropuskTitul.UseVisualStyleBackColor = True
        '
        'Check_StranicaPropuskTitulUchetNomer
        '
        Me.Check_StranicaPropuskTitulUchetNomer.AutoSize = True
        Me.Check_StranicaPropuskTitulUchetNomer.Location = New System.Drawing.Point(20, 81)
        Me.Check_StranicaPropuskTitulUchetNomer.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.Check_StranicaPropuskTitulUchetNomer.Name = "Check_StranicaPropuskTitulUchetNomer"
        Me.Check_StranicaPropuskTitulUchetNomer.Size = New System.Drawing.Size(131, 17)
        Me.Check_StranicaPropuskTitulUchetNomer.TabIndex = 82
        Me.Check_StranicaPropuskTitulUchetNomer.Text = "Но учитывать номер"
        Me.Check_StranicaPropuskTitulUchetNomer.UseVisualStyleBackColor = True
        '
        'Check_StranicaZanovoTitul
        '
        Me.Check_StranicaZanovoTitul.AutoSize = True
        Me.Check_StranicaZanovoTitul.Location = New System.Drawing.Point(3, 104)
        Me.Check_StranicaZanovoTitul.Name = "Check_StranicaZanovoTitul"
        Me.Check_StranicaZanovoTitul.Size = New System.Drawing.Size(154, 17)
        Me.Check_StranicaZanovoTitul.TabIndex = 83
        Me.Check_StranicaZanovoTitul.Text = "Заново начиная с Титула"
        Me.Check_StranicaZanovoTitul.UseVisualStyleBackColor = True
        '
        'ZNumerationStranica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Check_StranicaSuffiks)
        Me.Controls.Add(Me.Panel_Split1)
        Me.Controls.Add(Me.Check_StranicaPrefiks)
        Me.Controls.Add(Me.Text_StranicaSuffiks)
        Me.Controls.Add(Me.Panel_Split2)
        Me.Controls.Add(Me.Text_StranicaPrefiks)
        Me.Controls.Add(Me.Check_StranicaIzmenit)
        Me.Controls.Add(Me.Combo_StranicaFormat000)
        Me.Controls.Add(Me.TXT_StranicaNachalo)
        Me.Controls.Add(Me.TXT_StranicaFormat000)
        Me.Controls.Add(Me.Text_StranicaNachalo)
        Me.Controls.Add(Me.Check_StranicaPropuskTitul)
        Me.Controls.Add(Me.Check_StranicaZanovoF6)
        Me.Controls.Add(Me.Check_StranicaPropuskTitulUchetNomer)
        Me.Controls.Add(Me.Check_StranicaZanovoTitul)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZNumerationStranica"
        Me.Size = New System.Drawing.Size(196, 227)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Check_StranicaIzmenit As System.Windows.Forms.CheckBox
    Public WithEvents TXT_StranicaNachalo As System.Windows.Forms.Label
    Public WithEvents Text_StranicaNachalo As System.Windows.Forms.TextBox
    Public WithEvents Check_StranicaPrefiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_StranicaPrefiks As System.Windows.Forms.TextBox
    Friend WithEvents Combo_StranicaFormat000 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT_StranicaFormat000 As System.Windows.Forms.Label
    Friend WithEvents Check_StranicaZanovoF6 As System.Windows.Forms.CheckBox
    Public WithEvents Check_StranicaSuffiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_StranicaSuffiks As System.Windows.Forms.TextBox
    Friend WithEvents Check_StranicaPropuskTitul As System.Windows.Forms.CheckBox
    Friend WithEvents Check_StranicaPropuskTitulUchetNomer As System.Windows.Forms.CheckBox
    Friend WithEvents Check_StranicaZanovoTitul As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Split2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Split1 As System.Windows.Forms.Panel
End Class
