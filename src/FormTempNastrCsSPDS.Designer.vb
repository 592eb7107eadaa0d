<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrCsSPDS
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Group_ProveritPodkluchenie = New System.Windows.Forms.GroupBox()
        Me.TXT_ProveritPodkluchenie1 = New System.Windows.Forms.Label()
        Me.Button_ProveritSPDS = New System.Windows.Forms.Button()
        Me.TXT_ProveritPodkluchenie2 = New System.Windows.Forms.Label()
        Me.Button_HelpSPDS = New System.Windows.Forms.Button()
        Me.Group_Individual = New System.Windows.Forms.GroupBox()
        Me.Check_AutoMashtabSPDS = New System.Windows.Forms.CheckBox()
        Me.Check_SPDSShtampOtdelnimBlokom = New System.Windows.Forms.CheckBox()
        Me.Check_SPDSShtampOtdelnimiTekstami = New System.Windows.Forms.CheckBox()
        Me.Group_AtributName = New System.Windows.Forms.GroupBox()
        Me.TXT_NameAtribut1 = New System.Windows.Forms.Label()
        Me.TXT_NameAtribut2 = New System.Windows.Forms.Label()
        Me.TXT_NameAtribut3 = New System.Windows.Forms.Label()
        Me.TXT_Shifr = New System.Windows.Forms.Label()
        Me.Text_Shifr1 = New System.Windows.Forms.TextBox()
        Me.TXT_ShifrIli1 = New System.Windows.Forms.Label()
        Me.Text_Shifr2 = New System.Windows.Forms.TextBox()
        Me.TXT_ShifrIli2 = New System.Windows.Forms.Label()
        Me.Text_Shifr3 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerList = New System.Windows.Forms.Label()
        Me.Text_NomerLista1 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerListIli1 = New System.Windows.Forms.Label()
        Me.Text_NomerLista2 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerListIli2 = New System.Windows.Forms.Label()
        Me.Text_NomerLista3 = New System.Windows.Forms.TextBox()
        Me.TXT_VsegoListov = New System.Windows.Forms.Label()
        Me.Text_VsegoListov1 = New System.Windows.Forms.TextBox()
        Me.TXT_VsegoListovIli1 = New System.Windows.Forms.Label()
        Me.Text_VsegoListov2 = New System.Windows.Forms.TextBox()
        Me.TXT_VsegoListovIli2 = New System.Windows.Forms.Label()
        Me.Text_VsegoListov3 = New System.Windows.Forms.TextBox()
        Me.TXT_Naimenovanie = New System.Windows.Forms.Label()
        Me.Text_Naimenovanie1 = New System.Windows.Forms.TextBox()
        Me.TXT_NaimenovanieI1 = New System.Windows.Forms.Label()
        Me.Text_Naimenovanie2 = New System.Windows.Forms.TextBox()
        Me.TXT_NaimenovanieI2 = New System.Windows.Forms.Label()
        Me.Text_Naimenovanie3 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerStranica = New System.Windows.Forms.Label()
        Me.Text_NomerStranici1 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerStranicaIli1 = New System.Windows.Forms.Label()
        Me.Text_NomerStranici2 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerStranicaIli2 = New System.Windows.Forms.Label()
        Me.Text_NomerStranici3 = New System.Windows.Forms.TextBox()
        Me.TXT_NizOtstup = New System.Windows.Forms.Label()
        Me.Text_OtstupSnizu1 = New System.Windows.Forms.TextBox()
        Me.TXT_NizOtstupIli1 = New System.Windows.Forms.Label()
        Me.Text_OtstupSnizu2 = New System.Windows.Forms.TextBox()
        Me.TXT_NizOtstupIli2 = New System.Windows.Forms.Label()
        Me.Text_OtstupSnizu3 = New System.Windows.Forms.TextBox()
        Me.TXT_Revizia = New System.Windows.Forms.Label()
        Me.Text_Revizia1 = New System.Windows.Forms.TextBox()
        Me.TXT_ReviziaIli1 = New System.Windows.Forms.Label()
        Me.Text_Revizia2 = New System.Windows.Forms.TextBox()
        Me.TXT_ReviziaIli2 = New System.Windows.Forms.Label()
        Me.Text_Revizia3 = New System.Windows.Forms.TextBox()
        Me.Group_NameAtribut = New System.Windows.Forms.GroupBox()
        Me.Check_Atribut10 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut9 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut8 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut7 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut6 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut5 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut4 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut3 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut2 = New System.Windows.Forms.CheckBox()
        Me.Check_Atribut1 = New System.Windows.Forms.CheckBox()
        Me.Text_ImiaAtribut9 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut0 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut1 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut2 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut4 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut5 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut6 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut8 = New System.Windows.Forms.TextBox()
        Me.Text_ImiaAtribut7 = New System.Windows.Forms.TextBox()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_ProveritPodkluchenie.SuspendLayout()
        Me.Group_Individual.SuspendLayout()
        Me.Group_AtributName.SuspendLayout()
        Me.Group_NameAtribut.SuspendLayout()
        Me.SuspendLayout()
        '
        'Group_ProveritPodkluchenie
        '
        Me.Group_ProveritPodkluchenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_ProveritPodkluchenie.Controls.Add(Me.TXT_ProveritPodkluchenie1)
        Me.Group_ProveritPodkluchenie.Controls.Add(Me.Button_ProveritSPDS)
        Me.Group_ProveritPodkluchenie.Controls.Add(Me.TXT_ProveritPodkluchenie2)
        Me.Group_ProveritPodkluchenie.Controls.Add(Me.Button_HelpSPDS)
        Me.Group_ProveritPodkluchenie.Location = New System.Drawing.Point(6, 30)
        Me.Group_ProveritPodkluchenie.Name = "Group_ProveritPodkluchenie"
        Me.Group_ProveritPodkluchenie.Size = New System.Drawing.Size(855, 95)
        Me.Group_ProveritPodkluchenie.TabIndex = 0
        Me.Group_ProveritPodkluchenie.TabStop = False
        Me.Group_ProveritPodkluchenie.Text = "Проверка подключения"
        '
        'TXT_ProveritPodkluchenie1
        '
        Me.TXT_ProveritPodkluchenie1.Location = New System.Drawing.Point(6, 20)
        Me.TXT_ProveritPodkluchenie1.Name = "TXT_ProveritPodkluchenie1"
        Me.TXT_ProveritPodkluchenie1.Size = New System.Drawing.Size(580, 26)
        Me.TXT_ProveritPodkluchenie1.TabIndex = 0
        Me.TXT_ProveritPodkluchenie1.Text = "Откройте файл в котором присутствуют рамки созданные в СПДС GraphiCS от CSoft и нажмите кнопку ""Проверить"""
        '
        'Button_ProveritSPDS
        '
        Me.Button_ProveritSPDS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ProveritSPDS.Location = New System.Drawing.Point(600, 17)
        Me.Button_ProveritSPDS.Name = "Button_ProveritSPDS"
        Me.Button_ProveritSPDS.Size = New System.Drawing.Size(245, 25)
        Me.Button_ProveritSPDS.TabIndex = 1
        Me.Button_ProveritSPDS.Text = "Проверить"
        Me.Button_ProveritSPDS.UseVisualStyleBackColor = True
        '
        'TXT_ProveritPodkluchenie2
        '
        Me.TXT_ProveritPodkluchenie2.Location = New System.Drawing.Point(6, 50)
        Me.TXT_ProveritPodkluchenie2.Name = "TXT_ProveritPodkluchenie2"
        Me.TXT_ProveritPodkluchenie2.Size = New System.Drawing.Size(580, 39)
        Me.TXT_ProveritPodkluchenie2.TabIndex = 2
        Me.TXT_ProveritPodkluchenie2.Text = "Если по результатам проверки СПДС не подключен, но визуально он работает, то произошел ""глюк"" СПДС, необходимо произвести переустановку СПДС, тогда подключение восстановится."
        '
        'Button_HelpSPDS
        '
        Me.Button_HelpSPDS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_HelpSPDS.Location = New System.Drawing.Point(600, 55)
        Me.Button_HelpSPDS.Name = "Button_HelpSPDS"
        Me.Button_HelpSPDS.Size = New System.Drawing.Size(245, 25)
        Me.Button_HelpSPDS.TabIndex = 3
        Me.Button_HelpSPDS.Text = "Справка по подключению к СПДС GraphiCS"
        Me.Button_HelpSPDS.UseVisualStyleBackColor = True
        '
        'Group_Individual
        '
        Me.Group_Individual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Individual.Controls.Add(Me.Check_AutoMashtabSPDS)
        Me.Group_Individual.Controls.Add(Me.Check_SPDSShtampOtdelnimBlokom)
        Me.Group_Individual.Controls.Add(Me.Check_SPDSShtampOtdelnimiTekstami)
        Me.Group_Individual.Location = New System.Drawing.Point(6, 128)
        Me.Group_Individual.Name = "Group_Individual"
        Me.Group_Individual.Size = New System.Drawing.Size(855, 90)
        Me.Group_Individual.TabIndex = 1
        Me.Group_Individual.TabStop = False
        Me.Group_Individual.Text = "Индивидуальные настройки"
        '
        'Check_AutoMashtabSPDS
        '
        Me.Check_AutoMashtabSPDS.AutoSize = True
        Me.Check_AutoMashtabSPDS.Checked = True
        Me.Check_AutoMashtabSPDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_AutoMashtabSPDS.Location = New System.Drawing.Point(6, 20)
        Me.Check_AutoMashtabSPDS.Name = "Check_AutoMashtabSPDS"
        Me.Check_AutoMashtabSPDS.Size = New System.Drawing.Size(283, 17)
        Me.Check_AutoMashtabSPDS.TabIndex = 0
        Me.Check_AutoMashtabSPDS.Text = "Получить Масштаб из форматов СПДС GraphiCS"
        Me.Check_AutoMashtabSPDS.UseVisualStyleBackColor = True
        '
        'Check_SPDSShtampOtdelnimBlokom
        '
        Me.Check_SPDSShtampOtdelnimBlokom.AutoSize = True
        Me.Check_SPDSShtampOtdelnimBlokom.Location = New System.Drawing.Point(6, 43)
        Me.Check_SPDSShtampOtdelnimBlokom.Name = "Check_SPDSShtampOtdelnimBlokom"
        Me.Check_SPDSShtampOtdelnimBlokom.Size = New System.Drawing.Size(331, 17)
        Me.Check_SPDSShtampOtdelnimBlokom.TabIndex = 1
        Me.Check_SPDSShtampOtdelnimBlokom.Text = "Формат (рамка) СПДС GraphiCS, но штамп отдельным блоком"
        Me.Check_SPDSShtampOtdelnimBlokom.UseVisualStyleBackColor = True
        '
        'Check_SPDSShtampOtdelnimiTekstami
        '
        Me.Check_SPDSShtampOtdelnimiTekstami.AutoSize = True
        Me.Check_SPDSShtampOtdelnimiTekstami.Location = New System.Drawing.Point(6, 66)
        Me.Check_SPDSShtampOtdelnimiTekstami.Name = "Check_SPDSShtampOtdelnimiTekstami"
        Me.Check_SPDSShtampOtdelnimiTekstami.Size = New System.Drawing.Size(353, 17)
        Me.Check_SPDSShtampOtdelnimiTekstami.TabIndex = 2
        Me.Check_SPDSShtampOtdelnimiTekstami.Text = "Формат (рамка) СПДС GraphiCS, но в штампе отдельные тексты"
        Me.Check_SPDSShtampOtdelnimiTekstami.UseVisualStyleBackColor = True
        '
        'Group_AtributName
        '
        Me.Group_AtributName.Controls.Add(Me.TXT_NameAtribut1)
        Me.Group_AtributName.Controls.Add(Me.TXT_NameAtribut2)
        Me.Group_AtributName.Controls.Add(Me.TXT_NameAtribut3)
        Me.Group_AtributName.Controls.Add(Me.TXT_Shifr)
        Me.Group_AtributName.Controls.Add(Me.Text_Shifr1)
        Me.Group_AtributName.Controls.Add(Me.TXT_ShifrIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_Shifr2)
        Me.Group_AtributName.Controls.Add(Me.TXT_ShifrIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_Shifr3)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerList)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerLista1)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerListIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerLista2)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerListIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerLista3)
        Me.Group_AtributName.Controls.Add(Me.TXT_VsegoListov)
        Me.Group_AtributName.Controls.Add(Me.Text_VsegoListov1)
        Me.Group_AtributName.Controls.Add(Me.TXT_VsegoListovIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_VsegoListov2)
        Me.Group_AtributName.Controls.Add(Me.TXT_VsegoListovIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_VsegoListov3)
        Me.Group_AtributName.Controls.Add(Me.TXT_Naimenovanie)
        Me.Group_AtributName.Controls.Add(Me.Text_Naimenovanie1)
        Me.Group_AtributName.Controls.Add(Me.TXT_NaimenovanieI1)
        Me.Group_AtributName.Controls.Add(Me.Text_Naimenovanie2)
        Me.Group_AtributName.Controls.Add(Me.TXT_NaimenovanieI2)
        Me.Group_AtributName.Controls.Add(Me.Text_Naimenovanie3)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerStranica)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerStranici1)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerStranicaIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerStranici2)
        Me.Group_AtributName.Controls.Add(Me.TXT_NomerStranicaIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_NomerStranici3)
        Me.Group_AtributName.Controls.Add(Me.TXT_NizOtstup)
        Me.Group_AtributName.Controls.Add(Me.Text_OtstupSnizu1)
        Me.Group_AtributName.Controls.Add(Me.TXT_NizOtstupIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_OtstupSnizu2)
        Me.Group_AtributName.Controls.Add(Me.TXT_NizOtstupIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_OtstupSnizu3)
        Me.Group_AtributName.Controls.Add(Me.TXT_Revizia)
        Me.Group_AtributName.Controls.Add(Me.Text_Revizia1)
        Me.Group_AtributName.Controls.Add(Me.TXT_ReviziaIli1)
        Me.Group_AtributName.Controls.Add(Me.Text_Revizia2)
        Me.Group_AtributName.Controls.Add(Me.TXT_ReviziaIli2)
        Me.Group_AtributName.Controls.Add(Me.Text_Revizia3)
        Me.Group_AtributName.Location = New System.Drawing.Point(6, 221)
        Me.Group_AtributName.Name = "Group_AtributName"
        Me.Group_AtributName.Size = New System.Drawing.Size(534, 228)
        Me.Group_AtributName.TabIndex = 2
        Me.Group_AtributName.TabStop = False
        Me.Group_AtributName.Text = "Имена искомых атрибутов"
        '
        'TXT_NameAtribut1
        '
        Me.TXT_NameAtribut1.AutoSize = True
        Me.TXT_NameAtribut1.Location = New System.Drawing.Point(107, 17)
        Me.TXT_NameAtribut1.Name = "TXT_NameAtribut1"
        Me.TXT_NameAtribut1.Size = New System.Drawing.Size(58, 13)
        Me.TXT_NameAtribut1.TabIndex = 0
        Me.TXT_NameAtribut1.Text = "Атрибут 1"
        '
        'TXT_NameAtribut2
        '
        Me.TXT_NameAtribut2.AutoSize = True
        Me.TXT_NameAtribut2.Location = New System.Drawing.Point(265, 17)
        Me.TXT_NameAtribut2.Name = "TXT_NameAtribut2"
        Me.TXT_NameAtribut2.Size = New System.Drawing.Size(58, 13)
        Me.TXT_NameAtribut2.TabIndex = 1
        Me.TXT_NameAtribut2.Text = "Атрибут 2"
        '
        'TXT_NameAtribut3
        '
        Me.TXT_NameAtribut3.AutoSize = True
        Me.TXT_NameAtribut3.Location = New System.Drawing.Point(423, 17)
        Me.TXT_NameAtribut3.Name = "TXT_NameAtribut3"
        Me.TXT_NameAtribut3.Size = New System.Drawing.Size(58, 13)
        Me.TXT_NameAtribut3.TabIndex = 2
        Me.TXT_NameAtribut3.Text = "Атрибут 3"
        '
        'TXT_Shifr
        '
        Me.TXT_Shifr.AutoSize = True
        Me.TXT_Shifr.Location = New System.Drawing.Point(6, 39)
        Me.TXT_Shifr.Name = "TXT_Shifr"
        Me.TXT_Shifr.Size = New System.Drawing.Size(80, 13)
        Me.TXT_Shifr.TabIndex = 3
        Me.TXT_Shifr.Text = "Шифр"
        '
        'Text_Shifr1
        '
        Me.Text_Shifr1.Location = New System.Drawing.Point(110, 36)
        Me.Text_Shifr1.MaxLength = 0
        Me.Text_Shifr1.Name = "Text_Shifr1"
        Me.Text_Shifr1.Size = New System.Drawing.Size(120, 21)
        Me.Text_Shifr1.TabIndex = 4
        Me.Text_Shifr1.Text = "Designation"
        Me.Text_Shifr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_ShifrIli1
        '
        Me.TXT_ShifrIli1.AutoSize = True
        Me.TXT_ShifrIli1.Location = New System.Drawing.Point(234, 39)
        Me.TXT_ShifrIli1.Name = "TXT_ShifrIli1"
        Me.TXT_ShifrIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ShifrIli1.TabIndex = 5
        Me.TXT_ShifrIli1.Text = "или"
        '
        'Text_Shifr2
        '
        Me.Text_Shifr2.Location = New System.Drawing.Point(268, 36)
        Me.Text_Shifr2.MaxLength = 0
        Me.Text_Shifr2.Name = "Text_Shifr2"
        Me.Text_Shifr2.Size = New System.Drawing.Size(120, 21)
        Me.Text_Shifr2.TabIndex = 6
        Me.Text_Shifr2.Text = "Шифр"
        Me.Text_Shifr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_ShifrIli2
        '
        Me.TXT_ShifrIli2.AutoSize = True
        Me.TXT_ShifrIli2.Location = New System.Drawing.Point(392, 39)
        Me.TXT_ShifrIli2.Name = "TXT_ShifrIli2"
        Me.TXT_ShifrIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ShifrIli2.TabIndex = 7
        Me.TXT_ShifrIli2.Text = "или"
        '
        'Text_Shifr3
        '
        Me.Text_Shifr3.Location = New System.Drawing.Point(426, 36)
        Me.Text_Shifr3.MaxLength = 0
        Me.Text_Shifr3.Name = "Text_Shifr3"
        Me.Text_Shifr3.Size = New System.Drawing.Size(100, 21)
        Me.Text_Shifr3.TabIndex = 8
        Me.Text_Shifr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerList
        '
        Me.TXT_NomerList.AutoSize = True
        Me.TXT_NomerList.Location = New System.Drawing.Point(6, 66)
        Me.TXT_NomerList.Name = "TXT_NomerList"
        Me.TXT_NomerList.Size = New System.Drawing.Size(80, 13)
        Me.TXT_NomerList.TabIndex = 9
        Me.TXT_NomerList.Text = "Номер листа"
        '
        'Text_NomerLista1
        '
        Me.Text_NomerLista1.Location = New System.Drawing.Point(110, 63)
        Me.Text_NomerLista1.MaxLength = 0
        Me.Text_NomerLista1.Name = "Text_NomerLista1"
        Me.Text_NomerLista1.Size = New System.Drawing.Size(120, 21)
        Me.Text_NomerLista1.TabIndex = 10
        Me.Text_NomerLista1.Text = "Sheet"
        Me.Text_NomerLista1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerListIli1
        '
        Me.TXT_NomerListIli1.AutoSize = True
        Me.TXT_NomerListIli1.Location = New System.Drawing.Point(234, 66)
        Me.TXT_NomerListIli1.Name = "TXT_NomerListIli1"
        Me.TXT_NomerListIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerListIli1.TabIndex = 11
        Me.TXT_NomerListIli1.Text = "или"
        '
        'Text_NomerLista2
        '
        Me.Text_NomerLista2.Location = New System.Drawing.Point(268, 63)
        Me.Text_NomerLista2.MaxLength = 0
        Me.Text_NomerLista2.Name = "Text_NomerLista2"
        Me.Text_NomerLista2.Size = New System.Drawing.Size(120, 21)
        Me.Text_NomerLista2.TabIndex = 12
        Me.Text_NomerLista2.Text = "Лист"
        Me.Text_NomerLista2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerListIli2
        '
        Me.TXT_NomerListIli2.AutoSize = True
        Me.TXT_NomerListIli2.Location = New System.Drawing.Point(392, 66)
        Me.TXT_NomerListIli2.Name = "TXT_NomerListIli2"
        Me.TXT_NomerListIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerListIli2.TabIndex = 13
        Me.TXT_NomerListIli2.Text = "или"
        '
        'Text_NomerLista3
        '
        Me.Text_NomerLista3.Location = New System.Drawing.Point(426, 63)
        Me.Text_NomerLista3.MaxLength = 0
        Me.Text_NomerLista3.Name = "Text_NomerLista3"
        Me.Text_NomerLista3.Size = New System.Drawing.Size(100, 21)
        Me.Text_NomerLista3.TabIndex = 14
        Me.Text_NomerLista3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_VsegoListov
        '
        Me.TXT_VsegoListov.AutoSize = True
        Me.TXT_VsegoListov.Location = New System.Drawing.Point(6, 93)
        Me.TXT_VsegoListov.Name = "TXT_VsegoListov"
        Me.TXT_VsegoListov.Size = New System.Drawing.Size(80, 13)
        Me.TXT_VsegoListov.TabIndex = 15
        Me.TXT_VsegoListov.Text = "Всего листов"
        '
        'Text_VsegoListov1
        '
        Me.Text_VsegoListov1.Location = New System.Drawing.Point(110, 90)
        Me.Text_VsegoListov1.MaxLength = 0
        Me.Text_VsegoListov1.Name = "Text_VsegoListov1"
        Me.Text_VsegoListov1.Size = New System.Drawing.Size(120, 21)
        Me.Text_VsegoListov1.TabIndex = 16
        Me.Text_VsegoListov1.Text = "SheetCount"
        Me.Text_VsegoListov1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_VsegoListovIli1
        '
        Me.TXT_VsegoListovIli1.AutoSize = True
        Me.TXT_VsegoListovIli1.Location = New System.Drawing.Point(234, 93)
        Me.TXT_VsegoListovIli1.Name = "TXT_VsegoListovIli1"
        Me.TXT_VsegoListovIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_VsegoListovIli1.TabIndex = 17
        Me.TXT_VsegoListovIli1.Text = "или"
        '
        'Text_VsegoListov2
        '
        Me.Text_VsegoListov2.Location = New System.Drawing.Point(268, 90)
        Me.Text_VsegoListov2.MaxLength = 0
        Me.Text_VsegoListov2.Name = "Text_VsegoListov2"
        Me.Text_VsegoListov2.Size = New System.Drawing.Size(120, 21)
        Me.Text_VsegoListov2.TabIndex = 18
        Me.Text_VsegoListov2.Text = "Листов"
        Me.Text_VsegoListov2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_VsegoListovIli2
        '
        Me.TXT_VsegoListovIli2.AutoSize = True
        Me.TXT_VsegoListovIli2.Location = New System.Drawing.Point(392, 93)
        Me.TXT_VsegoListovIli2.Name = "TXT_VsegoListovIli2"
        Me.TXT_VsegoListovIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_VsegoListovIli2.TabIndex = 19
        Me.TXT_VsegoListovIli2.Text = "или"
        '
        'Text_VsegoListov3
        '
        Me.Text_VsegoListov3.Location = New System.Drawing.Point(426, 90)
        Me.Text_VsegoListov3.MaxLength = 0
        Me.Text_VsegoListov3.Name = "Text_VsegoListov3"
        Me.Text_VsegoListov3.Size = New System.Drawing.Size(100, 21)
        Me.Text_VsegoListov3.TabIndex = 20
        Me.Text_VsegoListov3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Naimenovanie
        '
        Me.TXT_Naimenovanie.AutoSize = True
        Me.TXT_Naimenovanie.Location = New System.Drawing.Point(6, 120)
        Me.TXT_Naimenovanie.Name = "TXT_Naimenovanie"
        Me.TXT_Naimenovanie.Size = New System.Drawing.Size(80, 13)
        Me.TXT_Naimenovanie.TabIndex = 21
        Me.TXT_Naimenovanie.Text = "Наименование"
        '
        'Text_Naimenovanie1
        '
        Me.Text_Naimenovanie1.Location = New System.Drawing.Point(110, 117)
        Me.Text_Naimenovanie1.MaxLength = 0
        Me.Text_Naimenovanie1.Name = "Text_Naimenovanie1"
        Me.Text_Naimenovanie1.Size = New System.Drawing.Size(120, 21)
        Me.Text_Naimenovanie1.TabIndex = 22
        Me.Text_Naimenovanie1.Text = "Drawing type"
        Me.Text_Naimenovanie1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NaimenovanieI1
        '
        Me.TXT_NaimenovanieI1.AutoSize = True
        Me.TXT_NaimenovanieI1.Location = New System.Drawing.Point(234, 120)
        Me.TXT_NaimenovanieI1.Name = "TXT_NaimenovanieI1"
        Me.TXT_NaimenovanieI1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NaimenovanieI1.TabIndex = 23
        Me.TXT_NaimenovanieI1.Text = "и"
        '
        'Text_Naimenovanie2
        '
        Me.Text_Naimenovanie2.Location = New System.Drawing.Point(268, 117)
        Me.Text_Naimenovanie2.MaxLength = 0
        Me.Text_Naimenovanie2.Name = "Text_Naimenovanie2"
        Me.Text_Naimenovanie2.Size = New System.Drawing.Size(120, 21)
        Me.Text_Naimenovanie2.TabIndex = 24
        Me.Text_Naimenovanie2.Text = "Drawing type1"
        Me.Text_Naimenovanie2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NaimenovanieI2
        '
        Me.TXT_NaimenovanieI2.AutoSize = True
        Me.TXT_NaimenovanieI2.Location = New System.Drawing.Point(392, 120)
        Me.TXT_NaimenovanieI2.Name = "TXT_NaimenovanieI2"
        Me.TXT_NaimenovanieI2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NaimenovanieI2.TabIndex = 25
        Me.TXT_NaimenovanieI2.Text = "и"
        '
        'Text_Naimenovanie3
        '
        Me.Text_Naimenovanie3.Location = New System.Drawing.Point(426, 117)
        Me.Text_Naimenovanie3.MaxLength = 0
        Me.Text_Naimenovanie3.Name = "Text_Naimenovanie3"
        Me.Text_Naimenovanie3.Size = New System.Drawing.Size(100, 21)
        Me.Text_Naimenovanie3.TabIndex = 26
        Me.Text_Naimenovanie3.Text = "Drawing type2"
        Me.Text_Naimenovanie3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerStranica
        '
        Me.TXT_NomerStranica.AutoSize = True
        Me.TXT_NomerStranica.Location = New System.Drawing.Point(6, 147)
        Me.TXT_NomerStranica.Name = "TXT_NomerStranica"
        Me.TXT_NomerStranica.Size = New System.Drawing.Size(80, 13)
        Me.TXT_NomerStranica.TabIndex = 27
        Me.TXT_NomerStranica.Text = "Номер страницы"
        '
        'Text_NomerStranici1
        '
        Me.Text_NomerStranici1.Location = New System.Drawing.Point(110, 144)
        Me.Text_NomerStranici1.MaxLength = 0
        Me.Text_NomerStranici1.Name = "Text_NomerStranici1"
        Me.Text_NomerStranici1.Size = New System.Drawing.Size(120, 21)
        Me.Text_NomerStranici1.TabIndex = 28
        Me.Text_NomerStranici1.Text = "PageNumber"
        Me.Text_NomerStranici1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerStranicaIli1
        '
        Me.TXT_NomerStranicaIli1.AutoSize = True
        Me.TXT_NomerStranicaIli1.Location = New System.Drawing.Point(234, 147)
        Me.TXT_NomerStranicaIli1.Name = "TXT_NomerStranicaIli1"
        Me.TXT_NomerStranicaIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerStranicaIli1.TabIndex = 29
        Me.TXT_NomerStranicaIli1.Text = "или"
        '
        'Text_NomerStranici2
        '
        Me.Text_NomerStranici2.Location = New System.Drawing.Point(268, 144)
        Me.Text_NomerStranici2.MaxLength = 0
        Me.Text_NomerStranici2.Name = "Text_NomerStranici2"
        Me.Text_NomerStranici2.Size = New System.Drawing.Size(120, 21)
        Me.Text_NomerStranici2.TabIndex = 30
        Me.Text_NomerStranici2.Text = "Страница"
        Me.Text_NomerStranici2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NomerStranicaIli2
        '
        Me.TXT_NomerStranicaIli2.AutoSize = True
        Me.TXT_NomerStranicaIli2.Location = New System.Drawing.Point(392, 147)
        Me.TXT_NomerStranicaIli2.Name = "TXT_NomerStranicaIli2"
        Me.TXT_NomerStranicaIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerStranicaIli2.TabIndex = 31
        Me.TXT_NomerStranicaIli2.Text = "или"
        '
        'Text_NomerStranici3
        '
        Me.Text_NomerStranici3.Location = New System.Drawing.Point(426, 144)
        Me.Text_NomerStranici3.MaxLength = 0
        Me.Text_NomerStranici3.Name = "Text_NomerStranici3"
        Me.Text_NomerStranici3.Size = New System.Drawing.Size(100, 21)
        Me.Text_NomerStranici3.TabIndex = 32
        Me.Text_NomerStranici3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NizOtstup
        '
        Me.TXT_NizOtstup.AutoSize = True
        Me.TXT_NizOtstup.Location = New System.Drawing.Point(6, 174)
        Me.TXT_NizOtstup.Name = "TXT_NizOtstup"
        Me.TXT_NizOtstup.Size = New System.Drawing.Size(80, 13)
        Me.TXT_NizOtstup.TabIndex = 33
        Me.TXT_NizOtstup.Text = "Нижний отступ"
        '
        'Text_OtstupSnizu1
        '
        Me.Text_OtstupSnizu1.Location = New System.Drawing.Point(110, 171)
        Me.Text_OtstupSnizu1.MaxLength = 0
        Me.Text_OtstupSnizu1.Name = "Text_OtstupSnizu1"
        Me.Text_OtstupSnizu1.Size = New System.Drawing.Size(120, 21)
        Me.Text_OtstupSnizu1.TabIndex = 34
        Me.Text_OtstupSnizu1.Text = "GOST2013.5mm"
        Me.Text_OtstupSnizu1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NizOtstupIli1
        '
        Me.TXT_NizOtstupIli1.AutoSize = True
        Me.TXT_NizOtstupIli1.Location = New System.Drawing.Point(234, 174)
        Me.TXT_NizOtstupIli1.Name = "TXT_NizOtstupIli1"
        Me.TXT_NizOtstupIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NizOtstupIli1.TabIndex = 35
        Me.TXT_NizOtstupIli1.Text = "или"
        '
        'Text_OtstupSnizu2
        '
        Me.Text_OtstupSnizu2.Location = New System.Drawing.Point(268, 171)
        Me.Text_OtstupSnizu2.MaxLength = 0
        Me.Text_OtstupSnizu2.Name = "Text_OtstupSnizu2"
        Me.Text_OtstupSnizu2.Size = New System.Drawing.Size(120, 21)
        Me.Text_OtstupSnizu2.TabIndex = 36
        Me.Text_OtstupSnizu2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_NizOtstupIli2
        '
        Me.TXT_NizOtstupIli2.AutoSize = True
        Me.TXT_NizOtstupIli2.Location = New System.Drawing.Point(392, 174)
        Me.TXT_NizOtstupIli2.Name = "TXT_NizOtstupIli2"
        Me.TXT_NizOtstupIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NizOtstupIli2.TabIndex = 37
        Me.TXT_NizOtstupIli2.Text = "или"
        '
        'Text_OtstupSnizu3
        '
        Me.Text_OtstupSnizu3.Location = New System.Drawing.Point(426, 171)
        Me.Text_OtstupSnizu3.MaxLength = 0
        Me.Text_OtstupSnizu3.Name = "Text_OtstupSnizu3"
        Me.Text_OtstupSnizu3.Size = New System.Drawing.Size(100, 21)
        Me.Text_OtstupSnizu3.TabIndex = 38
        Me.Text_OtstupSnizu3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Revizia
        '
        Me.TXT_Revizia.AutoSize = True
        Me.TXT_Revizia.Location = New System.Drawing.Point(6, 201)
        Me.TXT_Revizia.Name = "TXT_Revizia"
        Me.TXT_Revizia.Size = New System.Drawing.Size(80, 13)
        Me.TXT_Revizia.TabIndex = 39
        Me.TXT_Revizia.Text = "Ревизия"
        '
        'Text_Revizia1
        '
        Me.Text_Revizia1.Location = New System.Drawing.Point(110, 198)
        Me.Text_Revizia1.MaxLength = 0
        Me.Text_Revizia1.Name = "Text_Revizia1"
        Me.Text_Revizia1.Size = New System.Drawing.Size(120, 21)
        Me.Text_Revizia1.TabIndex = 40
        Me.Text_Revizia1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_ReviziaIli1
        '
        Me.TXT_ReviziaIli1.AutoSize = True
        Me.TXT_ReviziaIli1.Location = New System.Drawing.Point(234, 201)
        Me.TXT_ReviziaIli1.Name = "TXT_ReviziaIli1"
        Me.TXT_ReviziaIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ReviziaIli1.TabIndex = 41
        Me.TXT_ReviziaIli1.Text = "или"
        '
        'Text_Revizia2
        '
        Me.Text_Revizia2.Location = New System.Drawing.Point(268, 198)
        Me.Text_Revizia2.MaxLength = 0
        Me.Text_Revizia2.Name = "Text_Revizia2"
        Me.Text_Revizia2.Size = New System.Drawing.Size(120, 21)
        Me.Text_Revizia2.TabIndex = 42
        Me.Text_Revizia2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_ReviziaIli2
        '
        Me.TXT_ReviziaIli2.AutoSize = True
        Me.TXT_ReviziaIli2.Location = New System.Drawing.Point(392, 201)
        Me.TXT_ReviziaIli2.Name = "TXT_ReviziaIli2"
        Me.TXT_ReviziaIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ReviziaIli2.TabIndex = 43
        Me.TXT_ReviziaIli2.Text = "или"
        '
        'Text_Revizia3
        '
        Me.Text_Revizia3.Location = New System.Drawing.Point(426, 198)
        Me.Text_Revizia3.MaxLength = 0
        Me.Text_Revizia3.Name = "Text_Revizia3"
        Me.Text_Revizia3.Size = New System.Drawing.Size(100, 21)
        Me.Text_Revizia3.TabIndex = 44
        Me.Text_Revizia3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_NameAtribut
        '
        Me.Group_NameAtribut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut10)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut9)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut8)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut7)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut6)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut5)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut4)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut3)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut2)
        Me.Group_NameAtribut.Controls.Add(Me.Check_Atribut1)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut9)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut0)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut1)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut2)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut3)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut4)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut5)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut6)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut8)
        Me.Group_NameAtribut.Controls.Add(Me.Text_ImiaAtribut7)
        Me.Group_NameAtribut.Location = New System.Drawing.Point(546, 221)
        Me.Group_NameAtribut.Name = "Group_NameAtribut"
        Me.Group_NameAtribut.Size = New System.Drawing.Size(315, 255)
        Me.Group_NameAtribut.TabIndex = 3
        Me.Group_NameAtribut.TabStop = False
        Me.Group_NameAtribut.Text = "Имена дополнительных атрибутов для поиска"
        '
        'Check_Atribut10
        '
        Me.Check_Atribut10.AutoSize = True
        Me.Check_Atribut10.Location = New System.Drawing.Point(9, 227)
        Me.Check_Atribut10.Name = "Check_Atribut10"
        Me.Check_Atribut10.Size = New System.Drawing.Size(84, 17)
        Me.Check_Atribut10.TabIndex = 39
        Me.Check_Atribut10.Text = "Атрибут 10"
        Me.Check_Atribut10.UseVisualStyleBackColor = True
        '
        'Check_Atribut9
        '
        Me.Check_Atribut9.AutoSize = True
        Me.Check_Atribut9.Location = New System.Drawing.Point(9, 204)
        Me.Check_Atribut9.Name = "Check_Atribut9"
        Me.Check_Atribut9.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut9.TabIndex = 38
        Me.Check_Atribut9.Text = "Атрибут 9"
        Me.Check_Atribut9.UseVisualStyleBackColor = True
        '
        'Check_Atribut8
        '
        Me.Check_Atribut8.AutoSize = True
        Me.Check_Atribut8.Location = New System.Drawing.Point(9, 181)
        Me.Check_Atribut8.Name = "Check_Atribut8"
        Me.Check_Atribut8.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut8.TabIndex = 37
        Me.Check_Atribut8.Text = "Атрибут 8"
        Me.Check_Atribut8.UseVisualStyleBackColor = True
        '
        'Check_Atribut7
        '
        Me.Check_Atribut7.AutoSize = True
        Me.Check_Atribut7.Location = New System.Drawing.Point(9, 158)
        Me.Check_Atribut7.Name = "Check_Atribut7"
        Me.Check_Atribut7.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut7.TabIndex = 36
        Me.Check_Atribut7.Text = "Атрибут 7"
        Me.Check_Atribut7.UseVisualStyleBackColor = True
        '
        'Check_Atribut6
        '
        Me.Check_Atribut6.AutoSize = True
        Me.Check_Atribut6.Location = New System.Drawing.Point(9, 135)
        Me.Check_Atribut6.Name = "Check_Atribut6"
        Me.Check_Atribut6.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut6.TabIndex = 35
        Me.Check_Atribut6.Text = "Атрибут 6"
        Me.Check_Atribut6.UseVisualStyleBackColor = True
        '
        'Check_Atribut5
        '
        Me.Check_Atribut5.AutoSize = True
        Me.Check_Atribut5.Location = New System.Drawing.Point(9, 112)
        Me.Check_Atribut5.Name = "Check_Atribut5"
        Me.Check_Atribut5.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut5.TabIndex = 34
        Me.Check_Atribut5.Text = "Атрибут 5"
        Me.Check_Atribut5.UseVisualStyleBackColor = True
        '
        'Check_Atribut4
        '
        Me.Check_Atribut4.AutoSize = True
        Me.Check_Atribut4.Location = New System.Drawing.Point(9, 89)
        Me.Check_Atribut4.Name = "Check_Atribut4"
        Me.Check_Atribut4.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut4.TabIndex = 33
        Me.Check_Atribut4.Text = "Атрибут 4"
        Me.Check_Atribut4.UseVisualStyleBackColor = True
        '
        'Check_Atribut3
        '
        Me.Check_Atribut3.AutoSize = True
        Me.Check_Atribut3.Location = New System.Drawing.Point(9, 66)
        Me.Check_Atribut3.Name = "Check_Atribut3"
        Me.Check_Atribut3.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut3.TabIndex = 32
        Me.Check_Atribut3.Text = "Атрибут 3"
        Me.Check_Atribut3.UseVisualStyleBackColor = True
        '
        'Check_Atribut2
        '
        Me.Check_Atribut2.AutoSize = True
        Me.Check_Atribut2.Location = New System.Drawing.Point(9, 43)
        Me.Check_Atribut2.Name = "Check_Atribut2"
        Me.Check_Atribut2.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut2.TabIndex = 31
        Me.Check_Atribut2.Text = "Атрибут 2"
        Me.Check_Atribut2.UseVisualStyleBackColor = True
        '
        'Check_Atribut1
        '
        Me.Check_Atribut1.AutoSize = True
        Me.Check_Atribut1.Location = New System.Drawing.Point(9, 20)
        Me.Check_Atribut1.Name = "Check_Atribut1"
        Me.Check_Atribut1.Size = New System.Drawing.Size(78, 17)
        Me.Check_Atribut1.TabIndex = 30
        Me.Check_Atribut1.Text = "Атрибут 1"
        Me.Check_Atribut1.UseVisualStyleBackColor = True
        '
        'Text_ImiaAtribut9
        '
        Me.Text_ImiaAtribut9.Location = New System.Drawing.Point(112, 225)
        Me.Text_ImiaAtribut9.MaxLength = 0
        Me.Text_ImiaAtribut9.Name = "Text_ImiaAtribut9"
        Me.Text_ImiaAtribut9.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut9.TabIndex = 19
        Me.Text_ImiaAtribut9.Text = "-"
        Me.Text_ImiaAtribut9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut0
        '
        Me.Text_ImiaAtribut0.Location = New System.Drawing.Point(112, 18)
        Me.Text_ImiaAtribut0.MaxLength = 0
        Me.Text_ImiaAtribut0.Name = "Text_ImiaAtribut0"
        Me.Text_ImiaAtribut0.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut0.TabIndex = 10
        Me.Text_ImiaAtribut0.Text = "-"
        Me.Text_ImiaAtribut0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut1
        '
        Me.Text_ImiaAtribut1.Location = New System.Drawing.Point(112, 41)
        Me.Text_ImiaAtribut1.MaxLength = 0
        Me.Text_ImiaAtribut1.Name = "Text_ImiaAtribut1"
        Me.Text_ImiaAtribut1.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut1.TabIndex = 11
        Me.Text_ImiaAtribut1.Text = "-"
        Me.Text_ImiaAtribut1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut2
        '
        Me.Text_ImiaAtribut2.Location = New System.Drawing.Point(112, 64)
        Me.Text_ImiaAtribut2.MaxLength = 0
        Me.Text_ImiaAtribut2.Name = "Text_ImiaAtribut2"
        Me.Text_ImiaAtribut2.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut2.TabIndex = 12
        Me.Text_ImiaAtribut2.Text = "-"
        Me.Text_ImiaAtribut2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut3
        '
        Me.Text_ImiaAtribut3.Location = New System.Drawing.Point(112, 87)
        Me.Text_ImiaAtribut3.MaxLength = 0
        Me.Text_ImiaAtribut3.Name = "Text_ImiaAtribut3"
        Me.Text_ImiaAtribut3.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut3.TabIndex = 15
        Me.Text_ImiaAtribut3.Text = "-"
        Me.Text_ImiaAtribut3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut4
        '
        Me.Text_ImiaAtribut4.Location = New System.Drawing.Point(112, 110)
        Me.Text_ImiaAtribut4.MaxLength = 0
        Me.Text_ImiaAtribut4.Name = "Text_ImiaAtribut4"
        Me.Text_ImiaAtribut4.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut4.TabIndex = 14
        Me.Text_ImiaAtribut4.Text = "-"
        Me.Text_ImiaAtribut4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut5
        '
        Me.Text_ImiaAtribut5.Location = New System.Drawing.Point(112, 133)
        Me.Text_ImiaAtribut5.MaxLength = 0
        Me.Text_ImiaAtribut5.Name = "Text_ImiaAtribut5"
        Me.Text_ImiaAtribut5.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut5.TabIndex = 13
        Me.Text_ImiaAtribut5.Text = "-"
        Me.Text_ImiaAtribut5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut6
        '
        Me.Text_ImiaAtribut6.Location = New System.Drawing.Point(112, 156)
        Me.Text_ImiaAtribut6.MaxLength = 0
        Me.Text_ImiaAtribut6.Name = "Text_ImiaAtribut6"
        Me.Text_ImiaAtribut6.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut6.TabIndex = 18
        Me.Text_ImiaAtribut6.Text = "-"
        Me.Text_ImiaAtribut6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut8
        '
        Me.Text_ImiaAtribut8.Location = New System.Drawing.Point(112, 202)
        Me.Text_ImiaAtribut8.MaxLength = 0
        Me.Text_ImiaAtribut8.Name = "Text_ImiaAtribut8"
        Me.Text_ImiaAtribut8.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut8.TabIndex = 16
        Me.Text_ImiaAtribut8.Text = "-"
        Me.Text_ImiaAtribut8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ImiaAtribut7
        '
        Me.Text_ImiaAtribut7.Location = New System.Drawing.Point(112, 179)
        Me.Text_ImiaAtribut7.MaxLength = 0
        Me.Text_ImiaAtribut7.Name = "Text_ImiaAtribut7"
        Me.Text_ImiaAtribut7.Size = New System.Drawing.Size(189, 21)
        Me.Text_ImiaAtribut7.TabIndex = 17
        Me.Text_ImiaAtribut7.Text = "-"
        Me.Text_ImiaAtribut7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(298, 600)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 5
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
        Me.Button_Save.TabIndex = 4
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
        Me.TXT_Name.Size = New System.Drawing.Size(383, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Настройка поиска форматов (рамок) созданных СПДС"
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
        Me.TXT_Profil.TabIndex = 136
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormTempNastrCsSPDS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Group_NameAtribut)
        Me.Controls.Add(Me.Group_AtributName)
        Me.Controls.Add(Me.Group_Individual)
        Me.Controls.Add(Me.Group_ProveritPodkluchenie)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrCsSPDS"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_ProveritPodkluchenie.ResumeLayout(False)
        Me.Group_ProveritPodkluchenie.PerformLayout()
        Me.Group_Individual.ResumeLayout(False)
        Me.Group_Individual.PerformLayout()
        Me.Group_AtributName.ResumeLayout(False)
        Me.Group_AtributName.PerformLayout()
        Me.Group_NameAtribut.ResumeLayout(False)
        Me.Group_NameAtribut.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Group_ProveritPodkluchenie As GroupBox
    Friend WithEvents TXT_ProveritPodkluchenie1 As Label
    Public WithEvents Button_ProveritSPDS As Button
    Friend WithEvents TXT_ProveritPodkluchenie2 As Label
    Public WithEvents Button_HelpSPDS As Button
    Public WithEvents Group_Individual As GroupBox
    Public WithEvents Check_AutoMashtabSPDS As CheckBox
    Public WithEvents Check_SPDSShtampOtdelnimBlokom As CheckBox
    Public WithEvents Check_SPDSShtampOtdelnimiTekstami As CheckBox
    Public WithEvents Group_AtributName As GroupBox
    Friend WithEvents TXT_NameAtribut1 As Label
    Friend WithEvents TXT_NameAtribut2 As Label
    Friend WithEvents TXT_NameAtribut3 As Label
    Friend WithEvents TXT_Shifr As Label
    Public WithEvents Text_Shifr1 As TextBox
    Friend WithEvents TXT_ShifrIli1 As Label
    Public WithEvents Text_Shifr2 As TextBox
    Friend WithEvents TXT_ShifrIli2 As Label
    Public WithEvents Text_Shifr3 As TextBox
    Friend WithEvents TXT_NomerList As Label
    Public WithEvents Text_NomerLista1 As TextBox
    Friend WithEvents TXT_NomerListIli1 As Label
    Public WithEvents Text_NomerLista2 As TextBox
    Friend WithEvents TXT_NomerListIli2 As Label
    Public WithEvents Text_NomerLista3 As TextBox
    Friend WithEvents TXT_VsegoListov As Label
    Public WithEvents Text_VsegoListov1 As TextBox
    Friend WithEvents TXT_VsegoListovIli1 As Label
    Public WithEvents Text_VsegoListov2 As TextBox
    Friend WithEvents TXT_VsegoListovIli2 As Label
    Public WithEvents Text_VsegoListov3 As TextBox
    Friend WithEvents TXT_Naimenovanie As Label
    Public WithEvents Text_Naimenovanie1 As TextBox
    Friend WithEvents TXT_NaimenovanieI1 As Label
    Public WithEvents Text_Naimenovanie2 As TextBox
    Friend WithEvents TXT_NaimenovanieI2 As Label
    Public WithEvents Text_Naimenovanie3 As TextBox
    Friend WithEvents TXT_NomerStranica As Label
    Public WithEvents Text_NomerStranici1 As TextBox
    Friend WithEvents TXT_NomerStranicaIli1 As Label
    Public WithEvents Text_NomerStranici2 As TextBox
    Friend WithEvents TXT_NomerStranicaIli2 As Label
    Public WithEvents Text_NomerStranici3 As TextBox
    Friend WithEvents TXT_NizOtstup As Label
    Public WithEvents Text_OtstupSnizu1 As TextBox
    Friend WithEvents TXT_NizOtstupIli1 As Label
    Public WithEvents Text_OtstupSnizu2 As TextBox
    Friend WithEvents TXT_NizOtstupIli2 As Label
    Public WithEvents Text_OtstupSnizu3 As TextBox
    Friend WithEvents TXT_Revizia As Label
    Public WithEvents Text_Revizia1 As TextBox
    Friend WithEvents TXT_ReviziaIli1 As Label
    Public WithEvents Text_Revizia2 As TextBox
    Friend WithEvents TXT_ReviziaIli2 As Label
    Public WithEvents Text_Revizia3 As TextBox
    Public WithEvents Group_NameAtribut As GroupBox
    Friend WithEvents Check_Atribut10 As CheckBox
    Friend WithEvents Check_Atribut9 As CheckBox
    Friend WithEvents Check_Atribut8 As CheckBox
    Friend WithEvents Check_Atribut7 As CheckBox
    Friend WithEvents Check_Atribut6 As CheckBox
    Friend WithEvents Check_Atribut5 As CheckBox
    Friend WithEvents Check_Atribut4 As CheckBox
    Friend WithEvents Check_Atribut3 As CheckBox
    Friend WithEvents Check_Atribut2 As CheckBox
    Friend WithEvents Check_Atribut1 As CheckBox
    Public WithEvents Text_ImiaAtribut9 As TextBox
    Public WithEvents Text_ImiaAtribut0 As TextBox
    Public WithEvents Text_ImiaAtribut1 As TextBox
    Public WithEvents Text_ImiaAtribut2 As TextBox
    Public WithEvents Text_ImiaAtribut3 As TextBox
    Public WithEvents Text_ImiaAtribut4 As TextBox
    Public WithEvents Text_ImiaAtribut5 As TextBox
    Public WithEvents Text_ImiaAtribut6 As TextBox
    Public WithEvents Text_ImiaAtribut8 As TextBox
    Public WithEvents Text_ImiaAtribut7 As TextBox
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_Profil As Label
End Class
