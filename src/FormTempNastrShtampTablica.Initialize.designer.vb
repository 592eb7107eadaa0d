Partial Class FormTempNastrShtampTablica
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNastrShtampTablica))
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Group_User2 = New System.Windows.Forms.GroupBox()
        Me.Check_IzmUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXUser2 = New System.Windows.Forms.TextBox()
        Me.Text_IzmYUser2 = New System.Windows.Forms.TextBox()
        Me.TXT_User2X = New System.Windows.Forms.Label()
        Me.TXT_User2Y = New System.Windows.Forms.Label()
        Me.Text_ShifrYUser2 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXUser2 = New System.Windows.Forms.TextBox()
        Me.Check_ReviziaUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXUser2 = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYUser2 = New System.Windows.Forms.TextBox()
        Me.Check_ShifrUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerListaYUser2 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXUser2 = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciYUser2 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciXUser2 = New System.Windows.Forms.TextBox()
        Me.Check_NomerListaUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYUser2 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXUser2 = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieUser2 = New System.Windows.Forms.CheckBox()
        Me.Text_NaimenovanieXUser2 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYUser2 = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListovUser2 = New System.Windows.Forms.CheckBox()
        Me.Group_User1 = New System.Windows.Forms.GroupBox()
        Me.Check_IzmUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXUser1 = New System.Windows.Forms.TextBox()
        Me.Text_IzmYUser1 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrYUser1 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXUser1 = New System.Windows.Forms.TextBox()
        Me.TXT_User1Y = New System.Windows.Forms.Label()
        Me.TXT_User1X = New System.Windows.Forms.Label()
        Me.Check_ReviziaUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXUser1 = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYUser1 = New System.Windows.Forms.TextBox()
        Me.Check_ShifrUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerListaYUser1 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXUser1 = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciYUser1 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciXUser1 = New System.Windows.Forms.TextBox()
        Me.Check_NomerListaUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYUser1 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXUser1 = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieUser1 = New System.Windows.Forms.CheckBox()
        Me.Text_NaimenovanieXUser1 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYUser1 = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListovUser1 = New System.Windows.Forms.CheckBox()
        Me.Check_UchitivatCoordinatiForm = New System.Windows.Forms.CheckBox()
        Me.Check_NomeraSozdaniTablicei = New System.Windows.Forms.CheckBox()
        Me.TableLayout_Table = New System.Windows.Forms.TableLayoutPanel()
        Me.Picture_Verh = New System.Windows.Forms.PictureBox()
        Me.Check_IacheikaSnizuVerh = New System.Windows.Forms.CheckBox()
        Me.Group_Titul = New System.Windows.Forms.GroupBox()
        Me.Check_IzmTitul = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXTitul = New System.Windows.Forms.TextBox()
        Me.Text_IzmYTitul = New System.Windows.Forms.TextBox()
        Me.Check_ShifrTitul = New System.Windows.Forms.CheckBox()
        Me.Text_ShifrYTitul = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXTitul = New System.Windows.Forms.TextBox()
        Me.Check_ReviziaTitul = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXTitul = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYTitul = New System.Windows.Forms.TextBox()
        Me.TXT_YTitul = New System.Windows.Forms.Label()
        Me.TXT_XTitul = New System.Windows.Forms.Label()
        Me.Text_NomerListaYTitul = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXTitul = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciTitul = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciYTitul = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciXTitul = New System.Windows.Forms.TextBox()
        Me.Check_NomerListaTitul = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYTitul = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXTitul = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieTitul = New System.Windows.Forms.CheckBox()
        Me.Text_NaimenovanieXTitul = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYTitul = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListovTitul = New System.Windows.Forms.CheckBox()
        Me.Group_Forma3 = New System.Windows.Forms.GroupBox()
        Me.Check_IzmForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXForm3 = New System.Windows.Forms.TextBox()
        Me.Text_IzmYForm3 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrYForm3 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXForm3 = New System.Windows.Forms.TextBox()
        Me.TXT_Y3 = New System.Windows.Forms.Label()
        Me.TXT_X3 = New System.Windows.Forms.Label()
        Me.Check_ReviziaForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXForm3 = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYForm3 = New System.Windows.Forms.TextBox()
        Me.Check_ShifrForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerListaYForm3 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXForm3 = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciYForm3 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciXForm3 = New System.Windows.Forms.TextBox()
        Me.Check_NomerListaForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYForm3 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXForm3 = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieForm3 = New System.Windows.Forms.CheckBox()
        Me.Text_NaimenovanieXForm3 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYForm3 = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListovForm3 = New System.Windows.Forms.CheckBox()
        Me.Group_Forma5 = New System.Windows.Forms.GroupBox()
        Me.Check_IzmForm5 = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXForm5 = New System.Windows.Forms.TextBox()
        Me.Text_IzmYForm5 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrYForm5 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXForm5 = New System.Windows.Forms.TextBox()
        Me.TXT_Y5 = New System.Windows.Forms.Label()
        Me.TXT_X5 = New System.Windows.Forms.Label()
        Me.Check_ReviziaForm5 = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXForm5 = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYForm5 = New System.Windows.Forms.TextBox()
        Me.Check_ShifrForm5 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerListaYForm5 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXForm5 = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciForm5 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciXForm5 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciYForm5 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieXForm5 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYForm5 = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieForm5 = New System.Windows.Forms.CheckBox()
        Me.Check_NomerListaForm5 = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYForm5 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXForm5 = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListovForm5 = New System.Windows.Forms.CheckBox()
        Me.Group_Forma6 = New System.Windows.Forms.GroupBox()
        Me.Check_IzmForm6 = New System.Windows.Forms.CheckBox()
        Me.Text_IzmXForm6 = New System.Windows.Forms.TextBox()
        Me.Text_IzmYForm6 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrYForm6 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrXForm6 = New System.Windows.Forms.TextBox()
        Me.TXT_Y6 = New System.Windows.Forms.Label()
        Me.TXT_X6 = New System.Windows.Forms.Label()
        Me.Check_ReviziaForm6 = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaXForm6 = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaYForm6 = New System.Windows.Forms.TextBox()
        Me.Check_ShifrForm6 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerListaYForm6 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaXForm6 = New System.Windows.Forms.TextBox()
        Me.Check_NomerStraniciForm6 = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciXForm6 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciYForm6 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieXForm6 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieYForm6 = New System.Windows.Forms.TextBox()
        Me.Check_NaimenovanieForm6 = New System.Windows.Forms.CheckBox()
        Me.Text_VsegoListovYForm6 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovXForm6 = New System.Windows.Forms.TextBox()
        Me.Check_NomerListaForm6 = New System.Windows.Forms.CheckBox()
        Me.Check_VsegoListovForm6 = New System.Windows.Forms.CheckBox()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_NuznoUkazatSelect = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_User2.SuspendLayout()
        Me.Group_User1.SuspendLayout()
        CType(Me.Picture_Verh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_Titul.SuspendLayout()
        Me.Group_Forma3.SuspendLayout()
        Me.Group_Forma5.SuspendLayout()
        Me.Group_Forma6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 600)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 58
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 600)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 57
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Group_User2
        '
        Me.Group_User2.Controls.Add(Me.Check_IzmUser2)
        Me.Group_User2.Controls.Add(Me.Text_IzmXUser2)
        Me.Group_User2.Controls.Add(Me.Text_IzmYUser2)
        Me.Group_User2.Controls.Add(Me.TXT_User2X)
        Me.Group_User2.Controls.Add(Me.TXT_User2Y)
        Me.Group_User2.Controls.Add(Me.Text_ShifrYUser2)
        Me.Group_User2.Controls.Add(Me.Text_ShifrXUser2)
        Me.Group_User2.Controls.Add(Me.Check_ReviziaUser2)
        Me.Group_User2.Controls.Add(Me.Text_ReviziaXUser2)
        Me.Group_User2.Controls.Add(Me.Text_ReviziaYUser2)
        Me.Group_User2.Controls.Add(Me.Check_ShifrUser2)
        Me.Group_User2.Controls.Add(Me.Text_NomerListaYUser2)
        Me.Group_User2.Controls.Add(Me.Text_NomerListaXUser2)
        Me.Group_User2.Controls.Add(Me.Check_NomerStraniciUser2)
        Me.Group_User2.Controls.Add(Me.Text_NomerStraniciYUser2)
        Me.Group_User2.Controls.Add(Me.Text_NomerStraniciXUser2)
        Me.Group_User2.Controls.Add(Me.Check_NomerListaUser2)
        Me.Group_User2.Controls.Add(Me.Text_VsegoListovYUser2)
        Me.Group_User2.Controls.Add(Me.Text_VsegoListovXUser2)
        Me.Group_User2.Controls.Add(Me.Check_NaimenovanieUser2)
        Me.Group_User2.Controls.Add(Me.Text_NaimenovanieXUser2)
        Me.Group_User2.Controls.Add(Me.Text_NaimenovanieYUser2)
        Me.Group_User2.Controls.Add(Me.Check_VsegoListovUser2)
        Me.Group_User2.Location = New System.Drawing.Point(217, 275)
        Me.Group_User2.Name = "Group_User2"
        Me.Group_User2.Size = New System.Drawing.Size(205, 220)
        Me.Group_User2.TabIndex = 120
        Me.Group_User2.TabStop = False
        Me.Group_User2.Text = "Штамп Пользователь 2"
        '
        'Check_IzmUser2
        '
        Me.Check_IzmUser2.AutoSize = True
        Me.Check_IzmUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmUser2.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmUser2.Name = "Check_IzmUser2"
        Me.Check_IzmUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmUser2.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmUser2.TabIndex = 120
        Me.Check_IzmUser2.Text = "Изм"
        Me.Check_IzmUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmUser2.UseVisualStyleBackColor = True
        '
        'Text_IzmXUser2
        '
        Me.Text_IzmXUser2.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXUser2.MaxLength = 0
        Me.Text_IzmXUser2.Name = "Text_IzmXUser2"
        Me.Text_IzmXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXUser2.TabIndex = 118
        Me.Text_IzmXUser2.Text = "0"
        Me.Text_IzmXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYUser2
        '
        Me.Text_IzmYUser2.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYUser2.MaxLength = 0
        Me.Text_IzmYUser2.Name = "Text_IzmYUser2"
        Me.Text_IzmYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYUser2.TabIndex = 118
        Me.Text_IzmYUser2.Text = "0"
        Me.Text_IzmYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_User2X
        '
        Me.TXT_User2X.AutoSize = True
        Me.TXT_User2X.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_User2X.Location = New System.Drawing.Point(131, 12)
        Me.TXT_User2X.Name = "TXT_User2X"
        Me.TXT_User2X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_User2X.Size = New System.Drawing.Size(21, 13)
        Me.TXT_User2X.TabIndex = 94
        Me.TXT_User2X.Text = "X="
        '
        'TXT_User2Y
        '
        Me.TXT_User2Y.AutoSize = True
        Me.TXT_User2Y.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_User2Y.Location = New System.Drawing.Point(167, 12)
        Me.TXT_User2Y.Name = "TXT_User2Y"
        Me.TXT_User2Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_User2Y.Size = New System.Drawing.Size(21, 13)
        Me.TXT_User2Y.TabIndex = 93
        Me.TXT_User2Y.Text = "Y="
        '
        'Text_ShifrYUser2
        '
        Me.Text_ShifrYUser2.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYUser2.MaxLength = 0
        Me.Text_ShifrYUser2.Name = "Text_ShifrYUser2"
        Me.Text_ShifrYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYUser2.TabIndex = 5
        Me.Text_ShifrYUser2.Text = "1"
        Me.Text_ShifrYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXUser2
        '
        Me.Text_ShifrXUser2.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXUser2.MaxLength = 0
        Me.Text_ShifrXUser2.Name = "Text_ShifrXUser2"
        Me.Text_ShifrXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXUser2.TabIndex = 4
        Me.Text_ShifrXUser2.Text = "7"
        Me.Text_ShifrXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ReviziaUser2
        '
        Me.Check_ReviziaUser2.AutoSize = True
        Me.Check_ReviziaUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaUser2.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaUser2.Name = "Check_ReviziaUser2"
        Me.Check_ReviziaUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaUser2.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaUser2.TabIndex = 119
        Me.Check_ReviziaUser2.Text = "Ревизия"
        Me.Check_ReviziaUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaUser2.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXUser2
        '
        Me.Text_ReviziaXUser2.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXUser2.MaxLength = 0
        Me.Text_ReviziaXUser2.Name = "Text_ReviziaXUser2"
        Me.Text_ReviziaXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXUser2.TabIndex = 36
        Me.Text_ReviziaXUser2.Text = "0"
        Me.Text_ReviziaXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYUser2
        '
        Me.Text_ReviziaYUser2.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYUser2.MaxLength = 0
        Me.Text_ReviziaYUser2.Name = "Text_ReviziaYUser2"
        Me.Text_ReviziaYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYUser2.TabIndex = 37
        Me.Text_ReviziaYUser2.Text = "0"
        Me.Text_ReviziaYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrUser2
        '
        Me.Check_ShifrUser2.AutoSize = True
        Me.Check_ShifrUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrUser2.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrUser2.Name = "Check_ShifrUser2"
        Me.Check_ShifrUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrUser2.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrUser2.TabIndex = 116
        Me.Check_ShifrUser2.Text = "Шифр"
        Me.Check_ShifrUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrUser2.UseVisualStyleBackColor = True
        '
        'Text_NomerListaYUser2
        '
        Me.Text_NomerListaYUser2.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYUser2.MaxLength = 0
        Me.Text_NomerListaYUser2.Name = "Text_NomerListaYUser2"
        Me.Text_NomerListaYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYUser2.TabIndex = 1
        Me.Text_NomerListaYUser2.Text = "7"
        Me.Text_NomerListaYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXUser2
        '
        Me.Text_NomerListaXUser2.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXUser2.MaxLength = 0
        Me.Text_NomerListaXUser2.Name = "Text_NomerListaXUser2"
        Me.Text_NomerListaXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXUser2.TabIndex = 0
        Me.Text_NomerListaXUser2.Text = "9"
        Me.Text_NomerListaXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciUser2
        '
        Me.Check_NomerStraniciUser2.AutoSize = True
        Me.Check_NomerStraniciUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciUser2.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciUser2.Name = "Check_NomerStraniciUser2"
        Me.Check_NomerStraniciUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciUser2.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciUser2.TabIndex = 111
        Me.Check_NomerStraniciUser2.Text = "Номер страницы"
        Me.Check_NomerStraniciUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciUser2.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciYUser2
        '
        Me.Text_NomerStraniciYUser2.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYUser2.MaxLength = 0
        Me.Text_NomerStraniciYUser2.Name = "Text_NomerStraniciYUser2"
        Me.Text_NomerStraniciYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYUser2.TabIndex = 36
        Me.Text_NomerStraniciYUser2.Text = "2"
        Me.Text_NomerStraniciYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciXUser2
        '
        Me.Text_NomerStraniciXUser2.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXUser2.MaxLength = 0
        Me.Text_NomerStraniciXUser2.Name = "Text_NomerStraniciXUser2"
        Me.Text_NomerStraniciXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXUser2.TabIndex = 35
        Me.Text_NomerStraniciXUser2.Text = "10"
        Me.Text_NomerStraniciXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerListaUser2
        '
        Me.Check_NomerListaUser2.AutoSize = True
        Me.Check_NomerListaUser2.Checked = True
        Me.Check_NomerListaUser2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaUser2.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaUser2.Name = "Check_NomerListaUser2"
        Me.Check_NomerListaUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaUser2.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaUser2.TabIndex = 117
        Me.Check_NomerListaUser2.Text = "Номер листа"
        Me.Check_NomerListaUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaUser2.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYUser2
        '
        Me.Text_VsegoListovYUser2.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYUser2.MaxLength = 0
        Me.Text_VsegoListovYUser2.Name = "Text_VsegoListovYUser2"
        Me.Text_VsegoListovYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYUser2.TabIndex = 3
        Me.Text_VsegoListovYUser2.Text = "7"
        Me.Text_VsegoListovYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXUser2
        '
        Me.Text_VsegoListovXUser2.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXUser2.MaxLength = 0
        Me.Text_VsegoListovXUser2.Name = "Text_VsegoListovXUser2"
        Me.Text_VsegoListovXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXUser2.TabIndex = 2
        Me.Text_VsegoListovXUser2.Text = "10"
        Me.Text_VsegoListovXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieUser2
        '
        Me.Check_NaimenovanieUser2.AutoSize = True
        Me.Check_NaimenovanieUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieUser2.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieUser2.Name = "Check_NaimenovanieUser2"
        Me.Check_NaimenovanieUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieUser2.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieUser2.TabIndex = 119
        Me.Check_NaimenovanieUser2.Text = "Наименование"
        Me.Check_NaimenovanieUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieUser2.UseVisualStyleBackColor = True
        '
        'Text_NaimenovanieXUser2
        '
        Me.Text_NaimenovanieXUser2.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXUser2.MaxLength = 0
        Me.Text_NaimenovanieXUser2.Name = "Text_NaimenovanieXUser2"
        Me.Text_NaimenovanieXUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXUser2.TabIndex = 6
        Me.Text_NaimenovanieXUser2.Text = "7"
        Me.Text_NaimenovanieXUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYUser2
        '
        Me.Text_NaimenovanieYUser2.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYUser2.MaxLength = 0
        Me.Text_NaimenovanieYUser2.Name = "Text_NaimenovanieYUser2"
        Me.Text_NaimenovanieYUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYUser2.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYUser2.TabIndex = 7
        Me.Text_NaimenovanieYUser2.Text = "9"
        Me.Text_NaimenovanieYUser2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_VsegoListovUser2
        '
        Me.Check_VsegoListovUser2.AutoSize = True
        Me.Check_VsegoListovUser2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovUser2.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovUser2.Name = "Check_VsegoListovUser2"
        Me.Check_VsegoListovUser2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovUser2.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovUser2.TabIndex = 118
        Me.Check_VsegoListovUser2.Text = "Всего листов"
        Me.Check_VsegoListovUser2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovUser2.UseVisualStyleBackColor = True
        '
        'Group_User1
        '
        Me.Group_User1.Controls.Add(Me.Check_IzmUser1)
        Me.Group_User1.Controls.Add(Me.Text_IzmXUser1)
        Me.Group_User1.Controls.Add(Me.Text_IzmYUser1)
        Me.Group_User1.Controls.Add(Me.Text_ShifrYUser1)
        Me.Group_User1.Controls.Add(Me.Text_ShifrXUser1)
        Me.Group_User1.Controls.Add(Me.TXT_User1Y)
        Me.Group_User1.Controls.Add(Me.TXT_User1X)
        Me.Group_User1.Controls.Add(Me.Check_ReviziaUser1)
        Me.Group_User1.Controls.Add(Me.Text_ReviziaXUser1)
        Me.Group_User1.Controls.Add(Me.Text_ReviziaYUser1)
        Me.Group_User1.Controls.Add(Me.Check_ShifrUser1)
        Me.Group_User1.Controls.Add(Me.Text_NomerListaYUser1)
        Me.Group_User1.Controls.Add(Me.Text_NomerListaXUser1)
        Me.Group_User1.Controls.Add(Me.Check_NomerStraniciUser1)
        Me.Group_User1.Controls.Add(Me.Text_NomerStraniciYUser1)
        Me.Group_User1.Controls.Add(Me.Text_NomerStraniciXUser1)
        Me.Group_User1.Controls.Add(Me.Check_NomerListaUser1)
        Me.Group_User1.Controls.Add(Me.Text_VsegoListovYUser1)
        Me.Group_User1.Controls.Add(Me.Text_VsegoListovXUser1)
        Me.Group_User1.Controls.Add(Me.Check_NaimenovanieUser1)
        Me.Group_User1.Controls.Add(Me.Text_NaimenovanieXUser1)
        Me.Group_User1.Controls.Add(Me.Text_NaimenovanieYUser1)
        Me.Group_User1.Controls.Add(Me.Check_VsegoListovUser1)
        Me.Group_User1.Location = New System.Drawing.Point(6, 275)
        Me.Group_User1.Name = "Group_User1"
        Me.Group_User1.Size = New System.Drawing.Size(205, 220)
        Me.Group_User1.TabIndex = 119
        Me.Group_User1.TabStop = False
        Me.Group_User1.Text = "Штамп Пользователь 1"
        '
        'Check_IzmUser1
        '
        Me.Check_IzmUser1.AutoSize = True
        Me.Check_IzmUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmUser1.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmUser1.Name = "Check_IzmUser1"
        Me.Check_IzmUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmUser1.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmUser1.TabIndex = 120
        Me.Check_IzmUser1.Text = "Изм"
        Me.Check_IzmUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmUser1.UseVisualStyleBackColor = True
        '
        'Text_IzmXUser1
        '
        Me.Text_IzmXUser1.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXUser1.MaxLength = 0
        Me.Text_IzmXUser1.Name = "Text_IzmXUser1"
        Me.Text_IzmXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXUser1.TabIndex = 118
        Me.Text_IzmXUser1.Text = "0"
        Me.Text_IzmXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYUser1
        '
        Me.Text_IzmYUser1.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYUser1.MaxLength = 0
        Me.Text_IzmYUser1.Name = "Text_IzmYUser1"
        Me.Text_IzmYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYUser1.TabIndex = 118
        Me.Text_IzmYUser1.Text = "0"
        Me.Text_IzmYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrYUser1
        '
        Me.Text_ShifrYUser1.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYUser1.MaxLength = 0
        Me.Text_ShifrYUser1.Name = "Text_ShifrYUser1"
        Me.Text_ShifrYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYUser1.TabIndex = 5
        Me.Text_ShifrYUser1.Text = "1"
        Me.Text_ShifrYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXUser1
        '
        Me.Text_ShifrXUser1.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXUser1.MaxLength = 0
        Me.Text_ShifrXUser1.Name = "Text_ShifrXUser1"
        Me.Text_ShifrXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXUser1.TabIndex = 4
        Me.Text_ShifrXUser1.Text = "7"
        Me.Text_ShifrXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_User1Y
        '
        Me.TXT_User1Y.AutoSize = True
        Me.TXT_User1Y.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_User1Y.Location = New System.Drawing.Point(167, 12)
        Me.TXT_User1Y.Name = "TXT_User1Y"
        Me.TXT_User1Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_User1Y.Size = New System.Drawing.Size(21, 13)
        Me.TXT_User1Y.TabIndex = 93
        Me.TXT_User1Y.Text = "Y="
        '
        'TXT_User1X
        '
        Me.TXT_User1X.AutoSize = True
        Me.TXT_User1X.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_User1X.Location = New System.Drawing.Point(131, 12)
        Me.TXT_User1X.Name = "TXT_User1X"
        Me.TXT_User1X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_User1X.Size = New System.Drawing.Size(21, 13)
        Me.TXT_User1X.TabIndex = 94
        Me.TXT_User1X.Text = "X="
        '
        'Check_ReviziaUser1
        '
        Me.Check_ReviziaUser1.AutoSize = True
        Me.Check_ReviziaUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaUser1.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaUser1.Name = "Check_ReviziaUser1"
        Me.Check_ReviziaUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaUser1.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaUser1.TabIndex = 119
        Me.Check_ReviziaUser1.Text = "Ревизия"
        Me.Check_ReviziaUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaUser1.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXUser1
        '
        Me.Text_ReviziaXUser1.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXUser1.MaxLength = 0
        Me.Text_ReviziaXUser1.Name = "Text_ReviziaXUser1"
        Me.Text_ReviziaXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXUser1.TabIndex = 36
        Me.Text_ReviziaXUser1.Text = "0"
        Me.Text_ReviziaXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYUser1
        '
        Me.Text_ReviziaYUser1.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYUser1.MaxLength = 0
        Me.Text_ReviziaYUser1.Name = "Text_ReviziaYUser1"
        Me.Text_ReviziaYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYUser1.TabIndex = 37
        Me.Text_ReviziaYUser1.Text = "0"
        Me.Text_ReviziaYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrUser1
        '
        Me.Check_ShifrUser1.AutoSize = True
        Me.Check_ShifrUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrUser1.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrUser1.Name = "Check_ShifrUser1"
        Me.Check_ShifrUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrUser1.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrUser1.TabIndex = 116
        Me.Check_ShifrUser1.Text = "Шифр"
        Me.Check_ShifrUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrUser1.UseVisualStyleBackColor = True
        '
        'Text_NomerListaYUser1
        '
        Me.Text_NomerListaYUser1.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYUser1.MaxLength = 0
        Me.Text_NomerListaYUser1.Name = "Text_NomerListaYUser1"
        Me.Text_NomerListaYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYUser1.TabIndex = 1
        Me.Text_NomerListaYUser1.Text = "7"
        Me.Text_NomerListaYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXUser1
        '
        Me.Text_NomerListaXUser1.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXUser1.MaxLength = 0
        Me.Text_NomerListaXUser1.Name = "Text_NomerListaXUser1"
        Me.Text_NomerListaXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXUser1.TabIndex = 0
        Me.Text_NomerListaXUser1.Text = "9"
        Me.Text_NomerListaXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciUser1
        '
        Me.Check_NomerStraniciUser1.AutoSize = True
        Me.Check_NomerStraniciUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciUser1.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciUser1.Name = "Check_NomerStraniciUser1"
        Me.Check_NomerStraniciUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciUser1.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciUser1.TabIndex = 111
        Me.Check_NomerStraniciUser1.Text = "Номер страницы"
        Me.Check_NomerStraniciUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciUser1.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciYUser1
        '
        Me.Text_NomerStraniciYUser1.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYUser1.MaxLength = 0
        Me.Text_NomerStraniciYUser1.Name = "Text_NomerStraniciYUser1"
        Me.Text_NomerStraniciYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYUser1.TabIndex = 36
        Me.Text_NomerStraniciYUser1.Text = "2"
        Me.Text_NomerStraniciYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciXUser1
        '
        Me.Text_NomerStraniciXUser1.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXUser1.MaxLength = 0
        Me.Text_NomerStraniciXUser1.Name = "Text_NomerStraniciXUser1"
        Me.Text_NomerStraniciXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXUser1.TabIndex = 35
        Me.Text_NomerStraniciXUser1.Text = "10"
        Me.Text_NomerStraniciXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerListaUser1
        '
        Me.Check_NomerListaUser1.AutoSize = True
        Me.Check_NomerListaUser1.Checked = True
        Me.Check_NomerListaUser1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaUser1.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaUser1.Name = "Check_NomerListaUser1"
        Me.Check_NomerListaUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaUser1.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaUser1.TabIndex = 117
        Me.Check_NomerListaUser1.Text = "Номер листа"
        Me.Check_NomerListaUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaUser1.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYUser1
        '
        Me.Text_VsegoListovYUser1.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYUser1.MaxLength = 0
        Me.Text_VsegoListovYUser1.Name = "Text_VsegoListovYUser1"
        Me.Text_VsegoListovYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYUser1.TabIndex = 3
        Me.Text_VsegoListovYUser1.Text = "7"
        Me.Text_VsegoListovYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXUser1
        '
        Me.Text_VsegoListovXUser1.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXUser1.MaxLength = 0
        Me.Text_VsegoListovXUser1.Name = "Text_VsegoListovXUser1"
        Me.Text_VsegoListovXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXUser1.TabIndex = 2
        Me.Text_VsegoListovXUser1.Text = "10"
        Me.Text_VsegoListovXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieUser1
        '
        Me.Check_NaimenovanieUser1.AutoSize = True
        Me.Check_NaimenovanieUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieUser1.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieUser1.Name = "Check_NaimenovanieUser1"
        Me.Check_NaimenovanieUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieUser1.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieUser1.TabIndex = 119
        Me.Check_NaimenovanieUser1.Text = "Наименование"
        Me.Check_NaimenovanieUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieUser1.UseVisualStyleBackColor = True
        '
        'Text_NaimenovanieXUser1
        '
        Me.Text_NaimenovanieXUser1.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXUser1.MaxLength = 0
        Me.Text_NaimenovanieXUser1.Name = "Text_NaimenovanieXUser1"
        Me.Text_NaimenovanieXUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXUser1.TabIndex = 6
        Me.Text_NaimenovanieXUser1.Text = "7"
        Me.Text_NaimenovanieXUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYUser1
        '
        Me.Text_NaimenovanieYUser1.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYUser1.MaxLength = 0
        Me.Text_NaimenovanieYUser1.Name = "Text_NaimenovanieYUser1"
        Me.Text_NaimenovanieYUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYUser1.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYUser1.TabIndex = 7
        Me.Text_NaimenovanieYUser1.Text = "9"
        Me.Text_NaimenovanieYUser1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_VsegoListovUser1
        '
        Me.Check_VsegoListovUser1.AutoSize = True
        Me.Check_VsegoListovUser1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovUser1.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovUser1.Name = "Check_VsegoListovUser1"
        Me.Check_VsegoListovUser1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovUser1.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovUser1.TabIndex = 118
        Me.Check_VsegoListovUser1.Text = "Всего листов"
        Me.Check_VsegoListovUser1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovUser1.UseVisualStyleBackColor = True
        '
        'Check_UchitivatCoordinatiForm
        '
        Me.Check_UchitivatCoordinatiForm.AutoSize = True
        Me.Check_UchitivatCoordinatiForm.Location = New System.Drawing.Point(462, 453)
        Me.Check_UchitivatCoordinatiForm.Name = "Check_UchitivatCoordinatiForm"
        Me.Check_UchitivatCoordinatiForm.Size = New System.Drawing.Size(284, 17)
        Me.Check_UchitivatCoordinatiForm.TabIndex = 117
        Me.Check_UchitivatCoordinatiForm.Text = "Учитывать координаты ячеек указанные в Форма"
        Me.Check_UchitivatCoordinatiForm.UseVisualStyleBackColor = True
        '
        'Check_NomeraSozdaniTablicei
        '
        Me.Check_NomeraSozdaniTablicei.AutoSize = True
        Me.Check_NomeraSozdaniTablicei.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomeraSozdaniTablicei.Location = New System.Drawing.Point(462, 430)
        Me.Check_NomeraSozdaniTablicei.Name = "Check_NomeraSozdaniTablicei"
        Me.Check_NomeraSozdaniTablicei.Size = New System.Drawing.Size(285, 17)
        Me.Check_NomeraSozdaniTablicei.TabIndex = 116
        Me.Check_NomeraSozdaniTablicei.Text = "Учитывать номера созданные таблицами 1 ячейка"
        Me.Check_NomeraSozdaniTablicei.UseVisualStyleBackColor = True
        '
        'TableLayout_Table
        '
        Me.TableLayout_Table.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayout_Table.ColumnCount = 9
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayout_Table.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.TableLayout_Table.Location = New System.Drawing.Point(500, 311)
        Me.TableLayout_Table.Name = "TableLayout_Table"
        Me.TableLayout_Table.RowCount = 9
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 7.0!))
        Me.TableLayout_Table.Size = New System.Drawing.Size(146, 72)
        Me.TableLayout_Table.TabIndex = 116
        '
        'Picture_Verh
        '
        Me.Picture_Verh.Image = CType(resources.GetObject("Picture_Verh.Image"), System.Drawing.Image)
        Me.Picture_Verh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Picture_Verh.Location = New System.Drawing.Point(478, 288)
        Me.Picture_Verh.Name = "Picture_Verh"
        Me.Picture_Verh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture_Verh.Size = New System.Drawing.Size(92, 91)
        Me.Picture_Verh.TabIndex = 116
        Me.Picture_Verh.TabStop = False
        '
        'Check_IacheikaSnizuVerh
        '
        Me.Check_IacheikaSnizuVerh.AutoSize = True
        Me.Check_IacheikaSnizuVerh.Location = New System.Drawing.Point(462, 474)
        Me.Check_IacheikaSnizuVerh.Name = "Check_IacheikaSnizuVerh"
        Me.Check_IacheikaSnizuVerh.Size = New System.Drawing.Size(196, 17)
        Me.Check_IacheikaSnizuVerh.TabIndex = 59
        Me.Check_IacheikaSnizuVerh.Text = "Расчитывать ячейки снизу вверх"
        Me.Check_IacheikaSnizuVerh.UseVisualStyleBackColor = True
        '
        'Group_Titul
        '
        Me.Group_Titul.Controls.Add(Me.Check_IzmTitul)
        Me.Group_Titul.Controls.Add(Me.Text_IzmXTitul)
        Me.Group_Titul.Controls.Add(Me.Text_IzmYTitul)
        Me.Group_Titul.Controls.Add(Me.Check_ShifrTitul)
        Me.Group_Titul.Controls.Add(Me.Text_ShifrYTitul)
        Me.Group_Titul.Controls.Add(Me.Text_ShifrXTitul)
        Me.Group_Titul.Controls.Add(Me.Check_ReviziaTitul)
        Me.Group_Titul.Controls.Add(Me.Text_ReviziaXTitul)
        Me.Group_Titul.Controls.Add(Me.Text_ReviziaYTitul)
        Me.Group_Titul.Controls.Add(Me.TXT_YTitul)
        Me.Group_Titul.Controls.Add(Me.TXT_XTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NomerListaYTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NomerListaXTitul)
        Me.Group_Titul.Controls.Add(Me.Check_NomerStraniciTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NomerStraniciYTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NomerStraniciXTitul)
        Me.Group_Titul.Controls.Add(Me.Check_NomerListaTitul)
        Me.Group_Titul.Controls.Add(Me.Text_VsegoListovYTitul)
        Me.Group_Titul.Controls.Add(Me.Text_VsegoListovXTitul)
        Me.Group_Titul.Controls.Add(Me.Check_NaimenovanieTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NaimenovanieXTitul)
        Me.Group_Titul.Controls.Add(Me.Text_NaimenovanieYTitul)
        Me.Group_Titul.Controls.Add(Me.Check_VsegoListovTitul)
        Me.Group_Titul.Location = New System.Drawing.Point(6, 49)
        Me.Group_Titul.Name = "Group_Titul"
        Me.Group_Titul.Size = New System.Drawing.Size(205, 220)
        Me.Group_Titul.TabIndex = 118
        Me.Group_Titul.TabStop = False
        Me.Group_Titul.Text = "Штамп Титульного листа"
        '
        'Check_IzmTitul
        '
        Me.Check_IzmTitul.AutoSize = True
        Me.Check_IzmTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmTitul.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmTitul.Name = "Check_IzmTitul"
        Me.Check_IzmTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmTitul.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmTitul.TabIndex = 120
        Me.Check_IzmTitul.Text = "Изм"
        Me.Check_IzmTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmTitul.UseVisualStyleBackColor = True
        '
        'Text_IzmXTitul
        '
        Me.Text_IzmXTitul.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXTitul.MaxLength = 0
        Me.Text_IzmXTitul.Name = "Text_IzmXTitul"
        Me.Text_IzmXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXTitul.TabIndex = 118
        Me.Text_IzmXTitul.Text = "0"
        Me.Text_IzmXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYTitul
        '
        Me.Text_IzmYTitul.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYTitul.MaxLength = 0
        Me.Text_IzmYTitul.Name = "Text_IzmYTitul"
        Me.Text_IzmYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYTitul.TabIndex = 118
        Me.Text_IzmYTitul.Text = "0"
        Me.Text_IzmYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrTitul
        '
        Me.Check_ShifrTitul.AutoSize = True
        Me.Check_ShifrTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrTitul.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrTitul.Name = "Check_ShifrTitul"
        Me.Check_ShifrTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrTitul.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrTitul.TabIndex = 116
        Me.Check_ShifrTitul.Text = "Шифр"
        Me.Check_ShifrTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrTitul.UseVisualStyleBackColor = True
        '
        'Text_ShifrYTitul
        '
        Me.Text_ShifrYTitul.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYTitul.MaxLength = 0
        Me.Text_ShifrYTitul.Name = "Text_ShifrYTitul"
        Me.Text_ShifrYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYTitul.TabIndex = 5
        Me.Text_ShifrYTitul.Text = "1"
        Me.Text_ShifrYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXTitul
        '
        Me.Text_ShifrXTitul.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXTitul.MaxLength = 0
        Me.Text_ShifrXTitul.Name = "Text_ShifrXTitul"
        Me.Text_ShifrXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXTitul.TabIndex = 4
        Me.Text_ShifrXTitul.Text = "7"
        Me.Text_ShifrXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ReviziaTitul
        '
        Me.Check_ReviziaTitul.AutoSize = True
        Me.Check_ReviziaTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaTitul.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaTitul.Name = "Check_ReviziaTitul"
        Me.Check_ReviziaTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaTitul.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaTitul.TabIndex = 119
        Me.Check_ReviziaTitul.Text = "Ревизия"
        Me.Check_ReviziaTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaTitul.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXTitul
        '
        Me.Text_ReviziaXTitul.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXTitul.MaxLength = 0
        Me.Text_ReviziaXTitul.Name = "Text_ReviziaXTitul"
        Me.Text_ReviziaXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXTitul.TabIndex = 36
        Me.Text_ReviziaXTitul.Text = "0"
        Me.Text_ReviziaXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYTitul
        '
        Me.Text_ReviziaYTitul.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYTitul.MaxLength = 0
        Me.Text_ReviziaYTitul.Name = "Text_ReviziaYTitul"
        Me.Text_ReviziaYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYTitul.TabIndex = 37
        Me.Text_ReviziaYTitul.Text = "0"
        Me.Text_ReviziaYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_YTitul
        '
        Me.TXT_YTitul.AutoSize = True
        Me.TXT_YTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_YTitul.Location = New System.Drawing.Point(167, 12)
        Me.TXT_YTitul.Name = "TXT_YTitul"
        Me.TXT_YTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_YTitul.Size = New System.Drawing.Size(21, 13)
        Me.TXT_YTitul.TabIndex = 93
        Me.TXT_YTitul.Text = "Y="
        '
        'TXT_XTitul
        '
        Me.TXT_XTitul.AutoSize = True
        Me.TXT_XTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_XTitul.Location = New System.Drawing.Point(131, 12)
        Me.TXT_XTitul.Name = "TXT_XTitul"
        Me.TXT_XTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_XTitul.Size = New System.Drawing.Size(21, 13)
        Me.TXT_XTitul.TabIndex = 94
        Me.TXT_XTitul.Text = "X="
        '
        'Text_NomerListaYTitul
        '
        Me.Text_NomerListaYTitul.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYTitul.MaxLength = 0
        Me.Text_NomerListaYTitul.Name = "Text_NomerListaYTitul"
        Me.Text_NomerListaYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYTitul.TabIndex = 1
        Me.Text_NomerListaYTitul.Text = "7"
        Me.Text_NomerListaYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXTitul
        '
        Me.Text_NomerListaXTitul.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXTitul.MaxLength = 0
        Me.Text_NomerListaXTitul.Name = "Text_NomerListaXTitul"
        Me.Text_NomerListaXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXTitul.TabIndex = 0
        Me.Text_NomerListaXTitul.Text = "9"
        Me.Text_NomerListaXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciTitul
        '
        Me.Check_NomerStraniciTitul.AutoSize = True
        Me.Check_NomerStraniciTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciTitul.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciTitul.Name = "Check_NomerStraniciTitul"
        Me.Check_NomerStraniciTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciTitul.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciTitul.TabIndex = 111
        Me.Check_NomerStraniciTitul.Text = "Номер страницы"
        Me.Check_NomerStraniciTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciTitul.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciYTitul
        '
        Me.Text_NomerStraniciYTitul.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYTitul.MaxLength = 0
        Me.Text_NomerStraniciYTitul.Name = "Text_NomerStraniciYTitul"
        Me.Text_NomerStraniciYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYTitul.TabIndex = 36
        Me.Text_NomerStraniciYTitul.Text = "2"
        Me.Text_NomerStraniciYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciXTitul
        '
        Me.Text_NomerStraniciXTitul.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXTitul.MaxLength = 0
        Me.Text_NomerStraniciXTitul.Name = "Text_NomerStraniciXTitul"
        Me.Text_NomerStraniciXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXTitul.TabIndex = 35
        Me.Text_NomerStraniciXTitul.Text = "10"
        Me.Text_NomerStraniciXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerListaTitul
        '
        Me.Check_NomerListaTitul.AutoSize = True
        Me.Check_NomerListaTitul.Checked = True
        Me.Check_NomerListaTitul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaTitul.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaTitul.Name = "Check_NomerListaTitul"
        Me.Check_NomerListaTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaTitul.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaTitul.TabIndex = 117
        Me.Check_NomerListaTitul.Text = "Номер листа"
        Me.Check_NomerListaTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaTitul.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYTitul
        '
        Me.Text_VsegoListovYTitul.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYTitul.MaxLength = 0
        Me.Text_VsegoListovYTitul.Name = "Text_VsegoListovYTitul"
        Me.Text_VsegoListovYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYTitul.TabIndex = 3
        Me.Text_VsegoListovYTitul.Text = "7"
        Me.Text_VsegoListovYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXTitul
        '
        Me.Text_VsegoListovXTitul.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXTitul.MaxLength = 0
        Me.Text_VsegoListovXTitul.Name = "Text_VsegoListovXTitul"
        Me.Text_VsegoListovXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXTitul.TabIndex = 2
        Me.Text_VsegoListovXTitul.Text = "10"
        Me.Text_VsegoListovXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieTitul
        '
        Me.Check_NaimenovanieTitul.AutoSize = True
        Me.Check_NaimenovanieTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieTitul.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieTitul.Name = "Check_NaimenovanieTitul"
        Me.Check_NaimenovanieTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieTitul.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieTitul.TabIndex = 119
        Me.Check_NaimenovanieTitul.Text = "Наименование"
        Me.Check_NaimenovanieTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieTitul.UseVisualStyleBackColor = True
        '
        'Text_NaimenovanieXTitul
        '
        Me.Text_NaimenovanieXTitul.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXTitul.MaxLength = 0
        Me.Text_NaimenovanieXTitul.Name = "Text_NaimenovanieXTitul"
        Me.Text_NaimenovanieXTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXTitul.TabIndex = 6
        Me.Text_NaimenovanieXTitul.Text = "7"
        Me.Text_NaimenovanieXTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYTitul
        '
        Me.Text_NaimenovanieYTitul.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYTitul.MaxLength = 0
        Me.Text_NaimenovanieYTitul.Name = "Text_NaimenovanieYTitul"
        Me.Text_NaimenovanieYTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYTitul.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYTitul.TabIndex = 7
        Me.Text_NaimenovanieYTitul.Text = "9"
        Me.Text_NaimenovanieYTitul.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_VsegoListovTitul
        '
        Me.Check_VsegoListovTitul.AutoSize = True
        Me.Check_VsegoListovTitul.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovTitul.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovTitul.Name = "Check_VsegoListovTitul"
        Me.Check_VsegoListovTitul.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovTitul.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovTitul.TabIndex = 118
        Me.Check_VsegoListovTitul.Text = "Всего листов"
        Me.Check_VsegoListovTitul.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovTitul.UseVisualStyleBackColor = True
        '
        'Group_Forma3
        '
        Me.Group_Forma3.Controls.Add(Me.Check_IzmForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_IzmXForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_IzmYForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrYForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrXForm3)
        Me.Group_Forma3.Controls.Add(Me.TXT_Y3)
        Me.Group_Forma3.Controls.Add(Me.TXT_X3)
        Me.Group_Forma3.Controls.Add(Me.Check_ReviziaForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaXForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaYForm3)
        Me.Group_Forma3.Controls.Add(Me.Check_ShifrForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaYForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaXForm3)
        Me.Group_Forma3.Controls.Add(Me.Check_NomerStraniciForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciYForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciXForm3)
        Me.Group_Forma3.Controls.Add(Me.Check_NomerListaForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovYForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovXForm3)
        Me.Group_Forma3.Controls.Add(Me.Check_NaimenovanieForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieXForm3)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieYForm3)
        Me.Group_Forma3.Controls.Add(Me.Check_VsegoListovForm3)
        Me.Group_Forma3.Location = New System.Drawing.Point(217, 49)
        Me.Group_Forma3.Name = "Group_Forma3"
        Me.Group_Forma3.Size = New System.Drawing.Size(205, 220)
        Me.Group_Forma3.TabIndex = 21
        Me.Group_Forma3.TabStop = False
        Me.Group_Forma3.Text = "Штамп первых листов Форма 3"
        '
        'Check_IzmForm3
        '
        Me.Check_IzmForm3.AutoSize = True
        Me.Check_IzmForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmForm3.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmForm3.Name = "Check_IzmForm3"
        Me.Check_IzmForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmForm3.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmForm3.TabIndex = 120
        Me.Check_IzmForm3.Text = "Изм"
        Me.Check_IzmForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmForm3.UseVisualStyleBackColor = True
        '
        'Text_IzmXForm3
        '
        Me.Text_IzmXForm3.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXForm3.MaxLength = 0
        Me.Text_IzmXForm3.Name = "Text_IzmXForm3"
        Me.Text_IzmXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXForm3.TabIndex = 118
        Me.Text_IzmXForm3.Text = "0"
        Me.Text_IzmXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYForm3
        '
        Me.Text_IzmYForm3.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYForm3.MaxLength = 0
        Me.Text_IzmYForm3.Name = "Text_IzmYForm3"
        Me.Text_IzmYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYForm3.TabIndex = 118
        Me.Text_IzmYForm3.Text = "0"
        Me.Text_IzmYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrYForm3
        '
        Me.Text_ShifrYForm3.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYForm3.MaxLength = 0
        Me.Text_ShifrYForm3.Name = "Text_ShifrYForm3"
        Me.Text_ShifrYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYForm3.TabIndex = 5
        Me.Text_ShifrYForm3.Text = "1"
        Me.Text_ShifrYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXForm3
        '
        Me.Text_ShifrXForm3.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXForm3.MaxLength = 0
        Me.Text_ShifrXForm3.Name = "Text_ShifrXForm3"
        Me.Text_ShifrXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXForm3.TabIndex = 4
        Me.Text_ShifrXForm3.Text = "7"
        Me.Text_ShifrXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Y3
        '
        Me.TXT_Y3.AutoSize = True
        Me.TXT_Y3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Y3.Location = New System.Drawing.Point(167, 12)
        Me.TXT_Y3.Name = "TXT_Y3"
        Me.TXT_Y3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Y3.Size = New System.Drawing.Size(21, 13)
        Me.TXT_Y3.TabIndex = 93
        Me.TXT_Y3.Text = "Y="
        '
        'TXT_X3
        '
        Me.TXT_X3.AutoSize = True
        Me.TXT_X3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_X3.Location = New System.Drawing.Point(131, 12)
        Me.TXT_X3.Name = "TXT_X3"
        Me.TXT_X3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_X3.Size = New System.Drawing.Size(21, 13)
        Me.TXT_X3.TabIndex = 94
        Me.TXT_X3.Text = "X="
        '
        'Check_ReviziaForm3
        '
        Me.Check_ReviziaForm3.AutoSize = True
        Me.Check_ReviziaForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaForm3.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaForm3.Name = "Check_ReviziaForm3"
        Me.Check_ReviziaForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaForm3.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaForm3.TabIndex = 119
        Me.Check_ReviziaForm3.Text = "Ревизия"
        Me.Check_ReviziaForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaForm3.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXForm3
        '
        Me.Text_ReviziaXForm3.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXForm3.MaxLength = 0
        Me.Text_ReviziaXForm3.Name = "Text_ReviziaXForm3"
        Me.Text_ReviziaXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXForm3.TabIndex = 36
        Me.Text_ReviziaXForm3.Text = "0"
        Me.Text_ReviziaXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYForm3
        '
        Me.Text_ReviziaYForm3.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYForm3.MaxLength = 0
        Me.Text_ReviziaYForm3.Name = "Text_ReviziaYForm3"
        Me.Text_ReviziaYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYForm3.TabIndex = 37
        Me.Text_ReviziaYForm3.Text = "0"
        Me.Text_ReviziaYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrForm3
        '
        Me.Check_ShifrForm3.AutoSize = True
        Me.Check_ShifrForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrForm3.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrForm3.Name = "Check_ShifrForm3"
        Me.Check_ShifrForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrForm3.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrForm3.TabIndex = 116
        Me.Check_ShifrForm3.Text = "Шифр"
        Me.Check_ShifrForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrForm3.UseVisualStyleBackColor = True
        '
        'Text_NomerListaYForm3
        '
        Me.Text_NomerListaYForm3.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYForm3.MaxLength = 0
        Me.Text_NomerListaYForm3.Name = "Text_NomerListaYForm3"
        Me.Text_NomerListaYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYForm3.TabIndex = 1
        Me.Text_NomerListaYForm3.Text = "7"
        Me.Text_NomerListaYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXForm3
        '
        Me.Text_NomerListaXForm3.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXForm3.MaxLength = 0
        Me.Text_NomerListaXForm3.Name = "Text_NomerListaXForm3"
        Me.Text_NomerListaXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXForm3.TabIndex = 0
        Me.Text_NomerListaXForm3.Text = "9"
        Me.Text_NomerListaXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciForm3
        '
        Me.Check_NomerStraniciForm3.AutoSize = True
        Me.Check_NomerStraniciForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciForm3.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciForm3.Name = "Check_NomerStraniciForm3"
        Me.Check_NomerStraniciForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciForm3.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciForm3.TabIndex = 111
        Me.Check_NomerStraniciForm3.Text = "Номер страницы"
        Me.Check_NomerStraniciForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciForm3.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciYForm3
        '
        Me.Text_NomerStraniciYForm3.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYForm3.MaxLength = 0
        Me.Text_NomerStraniciYForm3.Name = "Text_NomerStraniciYForm3"
        Me.Text_NomerStraniciYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYForm3.TabIndex = 36
        Me.Text_NomerStraniciYForm3.Text = "2"
        Me.Text_NomerStraniciYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciXForm3
        '
        Me.Text_NomerStraniciXForm3.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXForm3.MaxLength = 0
        Me.Text_NomerStraniciXForm3.Name = "Text_NomerStraniciXForm3"
        Me.Text_NomerStraniciXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXForm3.TabIndex = 35
        Me.Text_NomerStraniciXForm3.Text = "10"
        Me.Text_NomerStraniciXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerListaForm3
        '
        Me.Check_NomerListaForm3.AutoSize = True
        Me.Check_NomerListaForm3.Checked = True
        Me.Check_NomerListaForm3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaForm3.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaForm3.Name = "Check_NomerListaForm3"
        Me.Check_NomerListaForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaForm3.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaForm3.TabIndex = 117
        Me.Check_NomerListaForm3.Text = "Номер листа"
        Me.Check_NomerListaForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaForm3.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYForm3
        '
        Me.Text_VsegoListovYForm3.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYForm3.MaxLength = 0
        Me.Text_VsegoListovYForm3.Name = "Text_VsegoListovYForm3"
        Me.Text_VsegoListovYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYForm3.TabIndex = 3
        Me.Text_VsegoListovYForm3.Text = "7"
        Me.Text_VsegoListovYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXForm3
        '
        Me.Text_VsegoListovXForm3.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXForm3.MaxLength = 0
        Me.Text_VsegoListovXForm3.Name = "Text_VsegoListovXForm3"
        Me.Text_VsegoListovXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXForm3.TabIndex = 2
        Me.Text_VsegoListovXForm3.Text = "10"
        Me.Text_VsegoListovXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieForm3
        '
        Me.Check_NaimenovanieForm3.AutoSize = True
        Me.Check_NaimenovanieForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieForm3.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieForm3.Name = "Check_NaimenovanieForm3"
        Me.Check_NaimenovanieForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieForm3.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieForm3.TabIndex = 119
        Me.Check_NaimenovanieForm3.Text = "Наименование"
        Me.Check_NaimenovanieForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieForm3.UseVisualStyleBackColor = True
        '
        'Text_NaimenovanieXForm3
        '
        Me.Text_NaimenovanieXForm3.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXForm3.MaxLength = 0
        Me.Text_NaimenovanieXForm3.Name = "Text_NaimenovanieXForm3"
        Me.Text_NaimenovanieXForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXForm3.TabIndex = 6
        Me.Text_NaimenovanieXForm3.Text = "7"
        Me.Text_NaimenovanieXForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYForm3
        '
        Me.Text_NaimenovanieYForm3.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYForm3.MaxLength = 0
        Me.Text_NaimenovanieYForm3.Name = "Text_NaimenovanieYForm3"
        Me.Text_NaimenovanieYForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYForm3.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYForm3.TabIndex = 7
        Me.Text_NaimenovanieYForm3.Text = "9"
        Me.Text_NaimenovanieYForm3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_VsegoListovForm3
        '
        Me.Check_VsegoListovForm3.AutoSize = True
        Me.Check_VsegoListovForm3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovForm3.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovForm3.Name = "Check_VsegoListovForm3"
        Me.Check_VsegoListovForm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovForm3.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovForm3.TabIndex = 118
        Me.Check_VsegoListovForm3.Text = "Всего листов"
        Me.Check_VsegoListovForm3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovForm3.UseVisualStyleBackColor = True
        '
        'Group_Forma5
        '
        Me.Group_Forma5.Controls.Add(Me.Check_IzmForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_IzmXForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_IzmYForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_ShifrYForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_ShifrXForm5)
        Me.Group_Forma5.Controls.Add(Me.TXT_Y5)
        Me.Group_Forma5.Controls.Add(Me.TXT_X5)
        Me.Group_Forma5.Controls.Add(Me.Check_ReviziaForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_ReviziaXForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_ReviziaYForm5)
        Me.Group_Forma5.Controls.Add(Me.Check_ShifrForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NomerListaYForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NomerListaXForm5)
        Me.Group_Forma5.Controls.Add(Me.Check_NomerStraniciForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NomerStraniciXForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NomerStraniciYForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NaimenovanieXForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_NaimenovanieYForm5)
        Me.Group_Forma5.Controls.Add(Me.Check_NaimenovanieForm5)
        Me.Group_Forma5.Controls.Add(Me.Check_NomerListaForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_VsegoListovYForm5)
        Me.Group_Forma5.Controls.Add(Me.Text_VsegoListovXForm5)
        Me.Group_Forma5.Controls.Add(Me.Check_VsegoListovForm5)
        Me.Group_Forma5.Location = New System.Drawing.Point(428, 49)
        Me.Group_Forma5.Name = "Group_Forma5"
        Me.Group_Forma5.Size = New System.Drawing.Size(205, 220)
        Me.Group_Forma5.TabIndex = 43
        Me.Group_Forma5.TabStop = False
        Me.Group_Forma5.Text = "Штамп первых листов Форма 5"
        '
        'Check_IzmForm5
        '
        Me.Check_IzmForm5.AutoSize = True
        Me.Check_IzmForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmForm5.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmForm5.Name = "Check_IzmForm5"
        Me.Check_IzmForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmForm5.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmForm5.TabIndex = 120
        Me.Check_IzmForm5.Text = "Изм"
        Me.Check_IzmForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmForm5.UseVisualStyleBackColor = True
        '
        'Text_IzmXForm5
        '
        Me.Text_IzmXForm5.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXForm5.MaxLength = 0
        Me.Text_IzmXForm5.Name = "Text_IzmXForm5"
        Me.Text_IzmXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXForm5.TabIndex = 118
        Me.Text_IzmXForm5.Text = "0"
        Me.Text_IzmXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYForm5
        '
        Me.Text_IzmYForm5.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYForm5.MaxLength = 0
        Me.Text_IzmYForm5.Name = "Text_IzmYForm5"
        Me.Text_IzmYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYForm5.TabIndex = 118
        Me.Text_IzmYForm5.Text = "0"
        Me.Text_IzmYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrYForm5
        '
        Me.Text_ShifrYForm5.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYForm5.MaxLength = 0
        Me.Text_ShifrYForm5.Name = "Text_ShifrYForm5"
        Me.Text_ShifrYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYForm5.TabIndex = 13
        Me.Text_ShifrYForm5.Text = "1"
        Me.Text_ShifrYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXForm5
        '
        Me.Text_ShifrXForm5.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXForm5.MaxLength = 0
        Me.Text_ShifrXForm5.Name = "Text_ShifrXForm5"
        Me.Text_ShifrXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXForm5.TabIndex = 12
        Me.Text_ShifrXForm5.Text = "7"
        Me.Text_ShifrXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Y5
        '
        Me.TXT_Y5.AutoSize = True
        Me.TXT_Y5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Y5.Location = New System.Drawing.Point(167, 12)
        Me.TXT_Y5.Name = "TXT_Y5"
        Me.TXT_Y5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Y5.Size = New System.Drawing.Size(21, 13)
        Me.TXT_Y5.TabIndex = 93
        Me.TXT_Y5.Text = "Y="
        '
        'TXT_X5
        '
        Me.TXT_X5.AutoSize = True
        Me.TXT_X5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_X5.Location = New System.Drawing.Point(131, 12)
        Me.TXT_X5.Name = "TXT_X5"
        Me.TXT_X5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_X5.Size = New System.Drawing.Size(21, 13)
        Me.TXT_X5.TabIndex = 94
        Me.TXT_X5.Text = "X="
        '
        'Check_ReviziaForm5
        '
        Me.Check_ReviziaForm5.AutoSize = True
        Me.Check_ReviziaForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaForm5.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaForm5.Name = "Check_ReviziaForm5"
        Me.Check_ReviziaForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaForm5.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaForm5.TabIndex = 120
        Me.Check_ReviziaForm5.Text = "Ревизия"
        Me.Check_ReviziaForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaForm5.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXForm5
        '
        Me.Text_ReviziaXForm5.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXForm5.MaxLength = 0
        Me.Text_ReviziaXForm5.Name = "Text_ReviziaXForm5"
        Me.Text_ReviziaXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXForm5.TabIndex = 37
        Me.Text_ReviziaXForm5.Text = "0"
        Me.Text_ReviziaXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYForm5
        '
        Me.Text_ReviziaYForm5.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYForm5.MaxLength = 0
        Me.Text_ReviziaYForm5.Name = "Text_ReviziaYForm5"
        Me.Text_ReviziaYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYForm5.TabIndex = 37
        Me.Text_ReviziaYForm5.Text = "0"
        Me.Text_ReviziaYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrForm5
        '
        Me.Check_ShifrForm5.AutoSize = True
        Me.Check_ShifrForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrForm5.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrForm5.Name = "Check_ShifrForm5"
        Me.Check_ShifrForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrForm5.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrForm5.TabIndex = 116
        Me.Check_ShifrForm5.Text = "Шифр"
        Me.Check_ShifrForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrForm5.UseVisualStyleBackColor = True
        '
        'Text_NomerListaYForm5
        '
        Me.Text_NomerListaYForm5.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYForm5.MaxLength = 0
        Me.Text_NomerListaYForm5.Name = "Text_NomerListaYForm5"
        Me.Text_NomerListaYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYForm5.TabIndex = 9
        Me.Text_NomerListaYForm5.Text = "5"
        Me.Text_NomerListaYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXForm5
        '
        Me.Text_NomerListaXForm5.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXForm5.MaxLength = 0
        Me.Text_NomerListaXForm5.Name = "Text_NomerListaXForm5"
        Me.Text_NomerListaXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXForm5.TabIndex = 8
        Me.Text_NomerListaXForm5.Text = "9"
        Me.Text_NomerListaXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciForm5
        '
        Me.Check_NomerStraniciForm5.AutoSize = True
        Me.Check_NomerStraniciForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciForm5.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciForm5.Name = "Check_NomerStraniciForm5"
        Me.Check_NomerStraniciForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciForm5.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciForm5.TabIndex = 111
        Me.Check_NomerStraniciForm5.Text = "Номер страницы"
        Me.Check_NomerStraniciForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciForm5.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciXForm5
        '
        Me.Text_NomerStraniciXForm5.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXForm5.MaxLength = 0
        Me.Text_NomerStraniciXForm5.Name = "Text_NomerStraniciXForm5"
        Me.Text_NomerStraniciXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXForm5.TabIndex = 35
        Me.Text_NomerStraniciXForm5.Text = "10"
        Me.Text_NomerStraniciXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciYForm5
        '
        Me.Text_NomerStraniciYForm5.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYForm5.MaxLength = 0
        Me.Text_NomerStraniciYForm5.Name = "Text_NomerStraniciYForm5"
        Me.Text_NomerStraniciYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYForm5.TabIndex = 36
        Me.Text_NomerStraniciYForm5.Text = "2"
        Me.Text_NomerStraniciYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieXForm5
        '
        Me.Text_NaimenovanieXForm5.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXForm5.MaxLength = 0
        Me.Text_NaimenovanieXForm5.Name = "Text_NaimenovanieXForm5"
        Me.Text_NaimenovanieXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXForm5.TabIndex = 14
        Me.Text_NaimenovanieXForm5.Text = "7"
        Me.Text_NaimenovanieXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYForm5
        '
        Me.Text_NaimenovanieYForm5.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYForm5.MaxLength = 0
        Me.Text_NaimenovanieYForm5.Name = "Text_NaimenovanieYForm5"
        Me.Text_NaimenovanieYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYForm5.TabIndex = 15
        Me.Text_NaimenovanieYForm5.Text = "4"
        Me.Text_NaimenovanieYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieForm5
        '
        Me.Check_NaimenovanieForm5.AutoSize = True
        Me.Check_NaimenovanieForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieForm5.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieForm5.Name = "Check_NaimenovanieForm5"
        Me.Check_NaimenovanieForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieForm5.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieForm5.TabIndex = 119
        Me.Check_NaimenovanieForm5.Text = "Наименование"
        Me.Check_NaimenovanieForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieForm5.UseVisualStyleBackColor = True
        '
        'Check_NomerListaForm5
        '
        Me.Check_NomerListaForm5.AutoSize = True
        Me.Check_NomerListaForm5.Checked = True
        Me.Check_NomerListaForm5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaForm5.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaForm5.Name = "Check_NomerListaForm5"
        Me.Check_NomerListaForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaForm5.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaForm5.TabIndex = 117
        Me.Check_NomerListaForm5.Text = "Номер листа"
        Me.Check_NomerListaForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaForm5.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYForm5
        '
        Me.Text_VsegoListovYForm5.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYForm5.MaxLength = 0
        Me.Text_VsegoListovYForm5.Name = "Text_VsegoListovYForm5"
        Me.Text_VsegoListovYForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYForm5.TabIndex = 11
        Me.Text_VsegoListovYForm5.Text = "5"
        Me.Text_VsegoListovYForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXForm5
        '
        Me.Text_VsegoListovXForm5.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXForm5.MaxLength = 0
        Me.Text_VsegoListovXForm5.Name = "Text_VsegoListovXForm5"
        Me.Text_VsegoListovXForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXForm5.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXForm5.TabIndex = 10
        Me.Text_VsegoListovXForm5.Text = "10"
        Me.Text_VsegoListovXForm5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_VsegoListovForm5
        '
        Me.Check_VsegoListovForm5.AutoSize = True
        Me.Check_VsegoListovForm5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovForm5.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovForm5.Name = "Check_VsegoListovForm5"
        Me.Check_VsegoListovForm5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovForm5.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovForm5.TabIndex = 118
        Me.Check_VsegoListovForm5.Text = "Всего листов"
        Me.Check_VsegoListovForm5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovForm5.UseVisualStyleBackColor = True
        '
        'Group_Forma6
        '
        Me.Group_Forma6.Controls.Add(Me.Check_IzmForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_IzmXForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_IzmYForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_ShifrYForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_ShifrXForm6)
        Me.Group_Forma6.Controls.Add(Me.TXT_Y6)
        Me.Group_Forma6.Controls.Add(Me.TXT_X6)
        Me.Group_Forma6.Controls.Add(Me.Check_ReviziaForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_ReviziaXForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_ReviziaYForm6)
        Me.Group_Forma6.Controls.Add(Me.Check_ShifrForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NomerListaYForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NomerListaXForm6)
        Me.Group_Forma6.Controls.Add(Me.Check_NomerStraniciForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NomerStraniciXForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NomerStraniciYForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NaimenovanieXForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_NaimenovanieYForm6)
        Me.Group_Forma6.Controls.Add(Me.Check_NaimenovanieForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_VsegoListovYForm6)
        Me.Group_Forma6.Controls.Add(Me.Text_VsegoListovXForm6)
        Me.Group_Forma6.Controls.Add(Me.Check_NomerListaForm6)
        Me.Group_Forma6.Controls.Add(Me.Check_VsegoListovForm6)
        Me.Group_Forma6.Location = New System.Drawing.Point(639, 49)
        Me.Group_Forma6.Name = "Group_Forma6"
        Me.Group_Forma6.Size = New System.Drawing.Size(215, 220)
        Me.Group_Forma6.TabIndex = 35
        Me.Group_Forma6.TabStop = False
        Me.Group_Forma6.Text = "Штамп последующих листов Форма 6"
        '
        'Check_IzmForm6
        '
        Me.Check_IzmForm6.AutoSize = True
        Me.Check_IzmForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmForm6.Location = New System.Drawing.Point(6, 195)
        Me.Check_IzmForm6.Name = "Check_IzmForm6"
        Me.Check_IzmForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_IzmForm6.Size = New System.Drawing.Size(44, 17)
        Me.Check_IzmForm6.TabIndex = 120
        Me.Check_IzmForm6.Text = "Изм"
        Me.Check_IzmForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_IzmForm6.UseVisualStyleBackColor = True
        '
        'Text_IzmXForm6
        '
        Me.Text_IzmXForm6.Location = New System.Drawing.Point(131, 192)
        Me.Text_IzmXForm6.MaxLength = 0
        Me.Text_IzmXForm6.Name = "Text_IzmXForm6"
        Me.Text_IzmXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmXForm6.TabIndex = 118
        Me.Text_IzmXForm6.Text = "0"
        Me.Text_IzmXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmYForm6
        '
        Me.Text_IzmYForm6.Location = New System.Drawing.Point(167, 192)
        Me.Text_IzmYForm6.MaxLength = 0
        Me.Text_IzmYForm6.Name = "Text_IzmYForm6"
        Me.Text_IzmYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_IzmYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_IzmYForm6.TabIndex = 118
        Me.Text_IzmYForm6.Text = "0"
        Me.Text_IzmYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrYForm6
        '
        Me.Text_ShifrYForm6.Location = New System.Drawing.Point(167, 30)
        Me.Text_ShifrYForm6.MaxLength = 0
        Me.Text_ShifrYForm6.Name = "Text_ShifrYForm6"
        Me.Text_ShifrYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrYForm6.TabIndex = 19
        Me.Text_ShifrYForm6.Text = "1"
        Me.Text_ShifrYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrXForm6
        '
        Me.Text_ShifrXForm6.Location = New System.Drawing.Point(131, 30)
        Me.Text_ShifrXForm6.MaxLength = 0
        Me.Text_ShifrXForm6.Name = "Text_ShifrXForm6"
        Me.Text_ShifrXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ShifrXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_ShifrXForm6.TabIndex = 18
        Me.Text_ShifrXForm6.Text = "7"
        Me.Text_ShifrXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Y6
        '
        Me.TXT_Y6.AutoSize = True
        Me.TXT_Y6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Y6.Location = New System.Drawing.Point(167, 12)
        Me.TXT_Y6.Name = "TXT_Y6"
        Me.TXT_Y6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_Y6.Size = New System.Drawing.Size(21, 13)
        Me.TXT_Y6.TabIndex = 93
        Me.TXT_Y6.Text = "Y="
        '
        'TXT_X6
        '
        Me.TXT_X6.AutoSize = True
        Me.TXT_X6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_X6.Location = New System.Drawing.Point(131, 12)
        Me.TXT_X6.Name = "TXT_X6"
        Me.TXT_X6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TXT_X6.Size = New System.Drawing.Size(21, 13)
        Me.TXT_X6.TabIndex = 94
        Me.TXT_X6.Text = "X="
        '
        'Check_ReviziaForm6
        '
        Me.Check_ReviziaForm6.AutoSize = True
        Me.Check_ReviziaForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ReviziaForm6.Location = New System.Drawing.Point(6, 168)
        Me.Check_ReviziaForm6.Name = "Check_ReviziaForm6"
        Me.Check_ReviziaForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ReviziaForm6.Size = New System.Drawing.Size(67, 17)
        Me.Check_ReviziaForm6.TabIndex = 120
        Me.Check_ReviziaForm6.Text = "Ревизия"
        Me.Check_ReviziaForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ReviziaForm6.UseVisualStyleBackColor = True
        '
        'Text_ReviziaXForm6
        '
        Me.Text_ReviziaXForm6.Location = New System.Drawing.Point(131, 165)
        Me.Text_ReviziaXForm6.MaxLength = 0
        Me.Text_ReviziaXForm6.Name = "Text_ReviziaXForm6"
        Me.Text_ReviziaXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaXForm6.TabIndex = 37
        Me.Text_ReviziaXForm6.Text = "0"
        Me.Text_ReviziaXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaYForm6
        '
        Me.Text_ReviziaYForm6.Location = New System.Drawing.Point(167, 165)
        Me.Text_ReviziaYForm6.MaxLength = 0
        Me.Text_ReviziaYForm6.Name = "Text_ReviziaYForm6"
        Me.Text_ReviziaYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_ReviziaYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_ReviziaYForm6.TabIndex = 37
        Me.Text_ReviziaYForm6.Text = "0"
        Me.Text_ReviziaYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_ShifrForm6
        '
        Me.Check_ShifrForm6.AutoSize = True
        Me.Check_ShifrForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ShifrForm6.Location = New System.Drawing.Point(6, 33)
        Me.Check_ShifrForm6.Name = "Check_ShifrForm6"
        Me.Check_ShifrForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_ShifrForm6.Size = New System.Drawing.Size(56, 17)
        Me.Check_ShifrForm6.TabIndex = 116
        Me.Check_ShifrForm6.Text = "Шифр"
        Me.Check_ShifrForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_ShifrForm6.UseVisualStyleBackColor = True
        '
        'Text_NomerListaYForm6
        '
        Me.Text_NomerListaYForm6.Location = New System.Drawing.Point(167, 57)
        Me.Text_NomerListaYForm6.MaxLength = 0
        Me.Text_NomerListaYForm6.Name = "Text_NomerListaYForm6"
        Me.Text_NomerListaYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaYForm6.TabIndex = 17
        Me.Text_NomerListaYForm6.Text = "2"
        Me.Text_NomerListaYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaXForm6
        '
        Me.Text_NomerListaXForm6.Location = New System.Drawing.Point(131, 57)
        Me.Text_NomerListaXForm6.MaxLength = 0
        Me.Text_NomerListaXForm6.Name = "Text_NomerListaXForm6"
        Me.Text_NomerListaXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerListaXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerListaXForm6.TabIndex = 16
        Me.Text_NomerListaXForm6.Text = "8"
        Me.Text_NomerListaXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStraniciForm6
        '
        Me.Check_NomerStraniciForm6.AutoSize = True
        Me.Check_NomerStraniciForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStraniciForm6.Location = New System.Drawing.Point(6, 141)
        Me.Check_NomerStraniciForm6.Name = "Check_NomerStraniciForm6"
        Me.Check_NomerStraniciForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerStraniciForm6.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStraniciForm6.TabIndex = 111
        Me.Check_NomerStraniciForm6.Text = "Номер страницы"
        Me.Check_NomerStraniciForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerStraniciForm6.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciXForm6
        '
        Me.Text_NomerStraniciXForm6.Location = New System.Drawing.Point(131, 138)
        Me.Text_NomerStraniciXForm6.MaxLength = 0
        Me.Text_NomerStraniciXForm6.Name = "Text_NomerStraniciXForm6"
        Me.Text_NomerStraniciXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciXForm6.TabIndex = 35
        Me.Text_NomerStraniciXForm6.Text = "10"
        Me.Text_NomerStraniciXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciYForm6
        '
        Me.Text_NomerStraniciYForm6.Location = New System.Drawing.Point(167, 138)
        Me.Text_NomerStraniciYForm6.MaxLength = 0
        Me.Text_NomerStraniciYForm6.Name = "Text_NomerStraniciYForm6"
        Me.Text_NomerStraniciYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NomerStraniciYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NomerStraniciYForm6.TabIndex = 36
        Me.Text_NomerStraniciYForm6.Text = "2"
        Me.Text_NomerStraniciYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieXForm6
        '
        Me.Text_NaimenovanieXForm6.Location = New System.Drawing.Point(131, 111)
        Me.Text_NaimenovanieXForm6.MaxLength = 0
        Me.Text_NaimenovanieXForm6.Name = "Text_NaimenovanieXForm6"
        Me.Text_NaimenovanieXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieXForm6.TabIndex = 14
        Me.Text_NaimenovanieXForm6.Text = "7"
        Me.Text_NaimenovanieXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieYForm6
        '
        Me.Text_NaimenovanieYForm6.Location = New System.Drawing.Point(167, 111)
        Me.Text_NaimenovanieYForm6.MaxLength = 0
        Me.Text_NaimenovanieYForm6.Name = "Text_NaimenovanieYForm6"
        Me.Text_NaimenovanieYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_NaimenovanieYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_NaimenovanieYForm6.TabIndex = 15
        Me.Text_NaimenovanieYForm6.Text = "4"
        Me.Text_NaimenovanieYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NaimenovanieForm6
        '
        Me.Check_NaimenovanieForm6.AutoSize = True
        Me.Check_NaimenovanieForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaimenovanieForm6.Location = New System.Drawing.Point(6, 114)
        Me.Check_NaimenovanieForm6.Name = "Check_NaimenovanieForm6"
        Me.Check_NaimenovanieForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NaimenovanieForm6.Size = New System.Drawing.Size(99, 17)
        Me.Check_NaimenovanieForm6.TabIndex = 119
        Me.Check_NaimenovanieForm6.Text = "Наименование"
        Me.Check_NaimenovanieForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NaimenovanieForm6.UseVisualStyleBackColor = True
        '
        'Text_VsegoListovYForm6
        '
        Me.Text_VsegoListovYForm6.Location = New System.Drawing.Point(167, 84)
        Me.Text_VsegoListovYForm6.MaxLength = 0
        Me.Text_VsegoListovYForm6.Name = "Text_VsegoListovYForm6"
        Me.Text_VsegoListovYForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovYForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovYForm6.TabIndex = 11
        Me.Text_VsegoListovYForm6.Text = "5"
        Me.Text_VsegoListovYForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovXForm6
        '
        Me.Text_VsegoListovXForm6.Location = New System.Drawing.Point(131, 84)
        Me.Text_VsegoListovXForm6.MaxLength = 0
        Me.Text_VsegoListovXForm6.Name = "Text_VsegoListovXForm6"
        Me.Text_VsegoListovXForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_VsegoListovXForm6.Size = New System.Drawing.Size(30, 21)
        Me.Text_VsegoListovXForm6.TabIndex = 10
        Me.Text_VsegoListovXForm6.Text = "10"
        Me.Text_VsegoListovXForm6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerListaForm6
        '
        Me.Check_NomerListaForm6.AutoSize = True
        Me.Check_NomerListaForm6.Checked = True
        Me.Check_NomerListaForm6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerListaForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerListaForm6.Location = New System.Drawing.Point(6, 60)
        Me.Check_NomerListaForm6.Name = "Check_NomerListaForm6"
        Me.Check_NomerListaForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_NomerListaForm6.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerListaForm6.TabIndex = 117
        Me.Check_NomerListaForm6.Text = "Номер листа"
        Me.Check_NomerListaForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_NomerListaForm6.UseVisualStyleBackColor = True
        '
        'Check_VsegoListovForm6
        '
        Me.Check_VsegoListovForm6.AutoSize = True
        Me.Check_VsegoListovForm6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListovForm6.Location = New System.Drawing.Point(6, 87)
        Me.Check_VsegoListovForm6.Name = "Check_VsegoListovForm6"
        Me.Check_VsegoListovForm6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check_VsegoListovForm6.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListovForm6.TabIndex = 118
        Me.Check_VsegoListovForm6.Text = "Всего листов"
        Me.Check_VsegoListovForm6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Check_VsegoListovForm6.UseVisualStyleBackColor = True
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(222, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Поиск информации в штампе"
        '
        'TXT_NuznoUkazatSelect
        '
        Me.TXT_NuznoUkazatSelect.AutoSize = True
        Me.TXT_NuznoUkazatSelect.Location = New System.Drawing.Point(6, 30)
        Me.TXT_NuznoUkazatSelect.Name = "TXT_NuznoUkazatSelect"
        Me.TXT_NuznoUkazatSelect.Size = New System.Drawing.Size(484, 13)
        Me.TXT_NuznoUkazatSelect.TabIndex = 121
        Me.TXT_NuznoUkazatSelect.Text = "Необходимо указать ячейки в которых находится информация. Ячейка слева на право в" &
    "низ."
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
        'FormTempNastrShtampTablica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.TableLayout_Table)
        Me.Controls.Add(Me.Picture_Verh)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Check_IacheikaSnizuVerh)
        Me.Controls.Add(Me.Check_UchitivatCoordinatiForm)
        Me.Controls.Add(Me.Check_NomeraSozdaniTablicei)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Group_User2)
        Me.Controls.Add(Me.Group_Titul)
        Me.Controls.Add(Me.Group_Forma6)
        Me.Controls.Add(Me.Group_User1)
        Me.Controls.Add(Me.Group_Forma5)
        Me.Controls.Add(Me.Group_Forma3)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.TXT_NuznoUkazatSelect)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempNastrShtampTablica"
        Me.Text = "Штамп создан таблицей - Настройка"
        Me.Group_User2.ResumeLayout(False)
        Me.Group_User2.PerformLayout()
        Me.Group_User1.ResumeLayout(False)
        Me.Group_User1.PerformLayout()
        CType(Me.Picture_Verh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_Titul.ResumeLayout(False)
        Me.Group_Titul.PerformLayout()
        Me.Group_Forma3.ResumeLayout(False)
        Me.Group_Forma3.PerformLayout()
        Me.Group_Forma5.ResumeLayout(False)
        Me.Group_Forma5.PerformLayout()
        Me.Group_Forma6.ResumeLayout(False)
        Me.Group_Forma6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
