<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZNumerationList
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
        Me.Check_ListIzmenit = New System.Windows.Forms.CheckBox()
        Me.TXT_ListNachalo = New System.Windows.Forms.Label()
        Me.Text_ListNachalo = New System.Windows.Forms.TextBox()
        Me.Panel_Split1 = New System.Windows.Forms.Panel()
        Me.Radio_ListPoPoriadku = New System.Windows.Forms.RadioButton()
        Me.Radio_ListStochkoi = New System.Windows.Forms.RadioButton()
        Me.Check_ListStochkoiOnlyForm6 = New System.Windows.Forms.CheckBox()
        Me.Radio_ListPoNameLeyout = New System.Windows.Forms.RadioButton()
        Me.Check_ListNomDrobVsego = New System.Windows.Forms.CheckBox()
        Me.Panel_Split2 = New System.Windows.Forms.Panel()
        Me.Check_ListPropuskTitul = New System.Windows.Forms.CheckBox()
        Me.Check_ListPropuskTitulUchetNomer = New System.Windows.Forms.CheckBox()
        Me.Check_ListZanovoPosleTitul = New System.Windows.Forms.CheckBox()
        Me.Check_ListZanovoF6 = New System.Windows.Forms.CheckBox()
        Me.Check_ListLinia1Kol = New System.Windows.Forms.CheckBox()
        Me.Panel_Split3 = New System.Windows.Forms.Panel()
        Me.TXT_ListFormat000 = New System.Windows.Forms.Label()
        Me.Combo_ListFormat000 = New System.Windows.Forms.ComboBox()
        Me.Check_ListPrefiks = New System.Windows.Forms.CheckBox()
        Me.Text_ListPrefiks = New System.Windows.Forms.TextBox()
        Me.Check_ListSuffiks = New System.Windows.Forms.CheckBox()
        Me.Text_ListSuffiks = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Check_ListIzmenit
        '
        Me.Check_ListIzmenit.AutoSize = True
        Me.Check_ListIzmenit.BackColor = System.Drawing.Color.LightYellow
        Me.Check_ListIzmenit.Location = New System.Drawing.Point(3, 3)
        Me.Check_ListIzmenit.Name = "Check_ListIzmenit"
        Me.Check_ListIzmenit.Size = New System.Drawing.Size(108, 17)
        Me.Check_ListIzmenit.TabIndex = 0
        Me.Check_ListIzmenit.Text = "Изменить Номер"
        Me.Check_ListIzmenit.UseVisualStyleBackColor = True
        '
        'TXT_ListNachalo
        '
        Me.TXT_ListNachalo.AutoSize = True
        Me.TXT_ListNachalo.Location = New System.Drawing.Point(0, 27)
        Me.TXT_ListNachalo.Name = "TXT_ListNachalo"
        Me.TXT_ListNachalo.Size = New System.Drawing.Size(64, 13)
        Me.TXT_ListNachalo.TabIndex = 1
        Me.TXT_ListNachalo.Text = "Начинать с"
        '
        'Text_ListNachalo
        '
        Me.Text_ListNachalo.Location = New System.Drawing.Point(77, 24)
        Me.Text_ListNachalo.MaxLength = 0
        Me.Text_ListNachalo.Name = "Text_ListNachalo"
        Me.Text_ListNachalo.Size = New System.Drawing.Size(40, 21)
        Me.Text_ListNachalo.TabIndex = 2
        Me.Text_ListNachalo.Text = "1"
        Me.Text_ListNachalo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel_Split1
        '
        Me.Panel_Split1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split1.Location = New System.Drawing.Point(3, 48)
        Me.Panel_Split1.Name = "Panel_Split1"
        Me.Panel_Split1.Size = New System.Drawing.Size(220, 4)
        Me.Panel_Split1.TabIndex = 3
        '
        'Radio_ListPoPoriadku
        '
        Me.Radio_ListPoPoriadku.AutoSize = True
        Me.Radio_ListPoPoriadku.Checked = True
        Me.Radio_ListPoPoriadku.Location = New System.Drawing.Point(3, 58)
        Me.Radio_ListPoPoriadku.Name = "Radio_ListPoPoriadku"
        Me.Radio_ListPoPoriadku.Size = New System.Drawing.Size(117, 17)
        Me.Radio_ListPoPoriadku.TabIndex = 4
        Me.Radio_ListPoPoriadku.TabStop = True
        Me.Radio_ListPoPoriadku.Text = "Номер по порядку"
        Me.Radio_ListPoPoriadku.UseVisualStyleBackColor = True
        '
        'Radio_ListStochkoi
        '
        Me.Radio_ListStochkoi.AutoSize = True
        Me.Radio_ListStochkoi.Location = New System.Drawing.Point(3, 81)
        Me.Radio_ListStochkoi.Name = "Radio_ListStochkoi"
        Me.Radio_ListStochkoi.Size = New System.Drawing.Size(160, 17)
        Me.Radio_ListStochkoi.TabIndex = 5
        Me.Radio_ListStochkoi.Text = "Номер через точку цифра"
        Me.Radio_ListStochkoi.UseVisualStyleBackColor = True
        '
        'Check_ListStochkoiOnlyForm6
        '
        Me.Check_ListStochkoiOnlyForm6.AutoSize = True
        Me.Check_ListStochkoiOnlyForm6.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.Check_ListStochkoiOnlyForm6.Location = New System.Drawing.Point(20, 104)
        Me.Check_ListStochkoiOnlyForm6.Name = "Check_ListStochkoiOnlyForm6"
        Me.Check_ListStochkoiOnlyForm6.Size = New System.Drawing.Size(150, 17)
        Me.Check_ListStochkoiOnlyForm6.TabIndex = 6
        Me.Check_ListStochkoiOnlyForm6.Text = "Если есть последующие"
        Me.Check_ListStochkoiOnlyForm6.UseVisualStyleBackColor = True
        '
        'Radio_ListPoNameLeyout
        '
        Me.Radio_ListPoNameLeyout.AutoSize = True
        Me.Radio_ListPoNameLeyout.Location = New System.Drawing.Point(3, 127)
        Me.Radio_ListPoNameLeyout.Name = "Radio_ListPoNameLeyout"
        Me.Radio_ListPoNameLeyout.Size = New System.Drawing.Size(158, 17)
        Me.Radio_ListPoNameLeyout.TabIndex = 7
        Me.Radio_ListPoNameLeyout.Text = "Номер из имени вкладки"
        Me.Radio_ListPoNameLeyout.UseVisualStyleBackColor = True
        '
        'Check_ListNomDrobVsego
        '
        Me.Check_ListNomDrobVsego.AutoSize = True
        Me.Check_ListNomDrobVsego.Location = New System.Drawing.Point(3, 150)
        Me.Check_ListNomDrobVsego.Name = "Check_ListNomDrobVsego"
        Me.Check_ListNomDrobVsego.Size = New System.Drawing.Size(150, 17)
        Me.Check_ListNomDrobVsego.TabIndex = 8
        Me.Check_ListNomDrobVsego.Text = "Номер = Лист/Всего"
        Me.Check_ListNomDrobVsego.UseVisualStyleBackColor = True
        '
        'Panel_Split2
        '
        Me.Panel_Split2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split2.Location = New System.Drawing.Point(3, 173)
        Me.Panel_Split2.Name = "Panel_Split2"
        Me.Panel_Split2.Size = New System.Drawing.Size(220, 4)
        Me.Panel_Split2.TabIndex = 9
        '
        'Check_ListPropuskTitul
        '
        Me.Check_ListPropuskTitul.AutoSize = True
        Me.Check_ListPropuskTitul.Location = New System.Drawing.Point(3, 183)
        Me.Check_ListPropuskTitul.Name = "Check_ListPropuskTitul"
        Me.Check_ListPropuskTitul.Size = New System.Drawing.Size(127, 17)
        Me.Check_ListPropuskTitul.TabIndex = 10
        Me.Check_ListPropuskTitul.Text = "Пропустить Титулы"
        Me.Check_ListPropuskTitul.UseVisualStyleBackColor = True
        '
        'Check_ListPropuskTitulUchetNomer
        '
        Me.Check_ListPropuskTitulUchetNomer.AutoSize = True
        Me.Check_ListPropuskTitulUchetNomer.Margin = New System.Windows.Forms.Padding(20, 3, 3, 3)
        Me.Check_ListPropuskTitulUchetNomer.Location = New System.Drawing.Point(20, 206)
        Me.Check_ListPropuskTitulUchetNomer.Name = "Check_ListPropuskTitulUchetNomer"
        Me.Check_ListPropuskTitulUchetNomer.Size = New System.Drawing.Size(131, 17)
        Me.Check_ListPropuskTitulUchetNomer.TabIndex = 11
        Me.Check_ListPropuskTitulUchetNomer.Text = "Но учитывать номер"
        Me.Check_ListPropuskTitulUchetNomer.UseVisualStyleBackColor = True
        '
        'Check_ListZanovoPosleTitul
        '
        Me.Check_ListZanovoPosleTitul.AutoSize = True
        Me.Check_ListZanovoPosleTitul.Location = New System.Drawing.Point(3, 229)
        Me.Check_ListZanovoPosleTitul.Name = "Check_ListZanovoPosleTitul"
        Me.Check_ListZanovoPosleTitul.Size = New System.Drawing.Size(160, 17)
        Me.Check_ListZanovoPosleTitul.TabIndex = 12
        Me.Check_ListZanovoPosleTitul.Text = "Заново после Титула"
        Me.Check_ListZanovoPosleTitul.UseVisualStyleBackColor = True
        '
        'Check_ListZanovoF6
        '
        Me.Check_ListZanovoF6.AutoSize = True
        Me.Check_ListZanovoF6.Location = New System.Drawing.Point(3, 252)
        Me.Check_ListZanovoF6.Name = "Check_ListZanovoF6"
        Me.Check_ListZanovoF6.Size = New System.Drawing.Size(158, 17)
        Me.Check_ListZanovoF6.TabIndex = 13
        Me.Check_ListZanovoF6.Text = "Заново при последующих"
        Me.Check_ListZanovoF6.UseVisualStyleBackColor = True
        '
        'Check_ListLinia1Kol
        '
        Me.Check_ListLinia1Kol.AutoSize = True
        Me.Check_ListLinia1Kol.Location = New System.Drawing.Point(3, 275)
        Me.Check_ListLinia1Kol.Name = "Check_ListLinia1Kol"
        Me.Check_ListLinia1Kol.Size = New System.Drawing.Size(200, 17)
        Me.Check_ListLinia1Kol.TabIndex = 14
        Me.Check_ListLinia1Kol.Text = "Задать если только 1"
        Me.Check_ListLinia1Kol.UseVisualStyleBackColor = True
        '
        'Panel_Split3
        '
        Me.Panel_Split3.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel_Split3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Split3.Location = New System.Drawing.Point(3, 298)
        Me.Panel_Split3.Name = "Panel_Split3"
        Me.Panel_Split3.Size = New System.Drawing.Size(220, 4)
        Me.Panel_Split3.TabIndex = 15
        '
        'TXT_ListFormat000
        '
        Me.TXT_ListFormat000.AutoSize = True
        Me.TXT_ListFormat000.Location = New System.Drawing.Point(0, 311)
        Me.TXT_ListFormat000.Name = "TXT_ListFormat000"
        Me.TXT_ListFormat000.Size = New System.Drawing.Size(45, 13)
        Me.TXT_ListFormat000.TabIndex = 16
        Me.TXT_ListFormat000.Text = "Формат"
        '
        'Combo_ListFormat000
        '
        Me.Combo_ListFormat000.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_ListFormat000.FormattingEnabled = True
        Me.Combo_ListFormat000.Items.AddRange(New Object() {"#", "0", "00", "000", "0000", "00000", "000000", "0000000", "00000000", "000000000", "0000000000"})
        Me.Combo_ListFormat000.Location = New System.Drawing.Point(80, 308)
        Me.Combo_ListFormat000.Name = "Combo_ListFormat000"
        Me.Combo_ListFormat000.Size = New System.Drawing.Size(143, 21)
        Me.Combo_ListFormat000.TabIndex = 17
        '
        'Check_ListPrefiks
        '
        Me.Check_ListPrefiks.AutoSize = True
        Me.Check_ListPrefiks.Location = New System.Drawing.Point(3, 335)
        Me.Check_ListPrefiks.Name = "Check_ListPrefiks"
        Me.Check_ListPrefiks.Size = New System.Drawing.Size(70, 17)
        Me.Check_ListPrefiks.TabIndex = 18
        Me.Check_ListPrefiks.Text = "Префикс"
        Me.Check_ListPrefiks.UseVisualStyleBackColor = True
        '
        'Text_ListPrefiks
        '
        Me.Text_ListPrefiks.Location = New System.Drawing.Point(80, 333)
        Me.Text_ListPrefiks.MaxLength = 0
        Me.Text_ListPrefiks.Name = "Text_ListPrefiks"
        Me.Text_ListPrefiks.Size = New System.Drawing.Size(143, 21)
        Me.Text_ListPrefiks.TabIndex = 19
        Me.Text_ListPrefiks.Text = "-"
        '
        'Check_ListSuffiks
        '
        Me.Check_ListSuffiks.AutoSize = True
        Me.Check_ListSuffiks.Location = New System.Drawing.Point(3, 357)
        Me.Check_ListSuffiks.Name = "Check_ListSuffiks"
        Me.Check_ListSuffiks.Size = New System.Drawing.Size(72, 17)
        Me.Check_ListSuffiks.TabIndex = 20
        Me.Check_ListSuffiks.Text = "Суффикс"
        Me.Check_ListSuffiks.UseVisualStyleBackColor = True
        '
        'Text_ListSuffiks
        '
        Me.Text_ListSuffiks.Location = New System.Drawing.Point(80, 355)
        Me.Text_ListSuffiks.MaxLength = 0
        Me.Text_ListSuffiks.Name = "Text_ListSuffiks"
        Me.Text_ListSuffiks.Size = New System.Drawing.Size(143, 21)
        Me.Text_ListSuffiks.TabIndex = 21
        Me.Text_ListSuffiks.Text = "-"
        '
        'ZNumerationList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.Check_ListIzmenit)
        Me.Controls.Add(Me.TXT_ListNachalo)
        Me.Controls.Add(Me.Text_ListNachalo)
        Me.Controls.Add(Me.Panel_Split1)
        Me.Controls.Add(Me.Radio_ListPoPoriadku)
        Me.Controls.Add(Me.Radio_ListStochkoi)
        Me.Controls.Add(Me.Check_ListStochkoiOnlyForm6)
        Me.Controls.Add(Me.Radio_ListPoNameLeyout)
        Me.Controls.Add(Me.Check_ListNomDrobVsego)
        Me.Controls.Add(Me.Panel_Split2)
        Me.Controls.Add(Me.Check_ListPropuskTitul)
        Me.Controls.Add(Me.Check_ListPropuskTitulUchetNomer)
        Me.Controls.Add(Me.Check_ListZanovoPosleTitul)
        Me.Controls.Add(Me.Check_ListZanovoF6)
        Me.Controls.Add(Me.Check_ListLinia1Kol)
        Me.Controls.Add(Me.Panel_Split3)
        Me.Controls.Add(Me.TXT_ListFormat000)
        Me.Controls.Add(Me.Combo_ListFormat000)
        Me.Controls.Add(Me.Check_ListPrefiks)
        Me.Controls.Add(Me.Text_ListPrefiks)
        Me.Controls.Add(Me.Check_ListSuffiks)
        Me.Controls.Add(Me.Text_ListSuffiks)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZNumerationList"
        Me.Size = New System.Drawing.Size(226, 381)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Check_ListIzmenit As System.Windows.Forms.CheckBox
    Public WithEvents TXT_ListNachalo As System.Windows.Forms.Label
    Public WithEvents Text_ListNachalo As System.Windows.Forms.TextBox
    Public WithEvents Panel_Split1 As System.Windows.Forms.Panel
    Public WithEvents Radio_ListPoPoriadku As System.Windows.Forms.RadioButton
    Public WithEvents Radio_ListStochkoi As System.Windows.Forms.RadioButton
    Public WithEvents Check_ListStochkoiOnlyForm6 As System.Windows.Forms.CheckBox
    Public WithEvents Radio_ListPoNameLeyout As System.Windows.Forms.RadioButton
    Public WithEvents Check_ListNomDrobVsego As System.Windows.Forms.CheckBox
    Public WithEvents Panel_Split2 As System.Windows.Forms.Panel
    Public WithEvents Check_ListPropuskTitul As System.Windows.Forms.CheckBox
    Public WithEvents Check_ListPropuskTitulUchetNomer As System.Windows.Forms.CheckBox
    Public WithEvents Check_ListZanovoPosleTitul As System.Windows.Forms.CheckBox
    Public WithEvents Check_ListZanovoF6 As System.Windows.Forms.CheckBox
    Public WithEvents Check_ListLinia1Kol As System.Windows.Forms.CheckBox
    Public WithEvents Panel_Split3 As System.Windows.Forms.Panel
    Public WithEvents TXT_ListFormat000 As System.Windows.Forms.Label
    Public WithEvents Combo_ListFormat000 As System.Windows.Forms.ComboBox
    Public WithEvents Check_ListPrefiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_ListPrefiks As System.Windows.Forms.TextBox
    Public WithEvents Check_ListSuffiks As System.Windows.Forms.CheckBox
    Public WithEvents Text_ListSuffiks As System.Windows.Forms.TextBox
End Class
