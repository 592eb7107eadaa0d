<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrShtampBlock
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
        Me.Group_Parametry = New System.Windows.Forms.GroupBox()
        Me.Check_TolkoVneshiiRamka = New System.Windows.Forms.CheckBox()
        Me.Text_BlokiIgnorSloi = New System.Windows.Forms.TextBox()
        Me.Check_IgnorSloiDinamicBloki = New System.Windows.Forms.CheckBox()
        Me.Check_UchetVnechSsilki = New System.Windows.Forms.CheckBox()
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
        Me.Panel_Stamp1 = New System.Windows.Forms.Panel()
        Me.Panel_Stamp2 = New System.Windows.Forms.Panel()
        Me.TXT_NomerStraniciVramke = New System.Windows.Forms.Label()
        Me.Panel_Stamp3 = New System.Windows.Forms.Panel()
        Me.TXT_VsegoVramke = New System.Windows.Forms.Label()
        Me.TXT_NomerVramke = New System.Windows.Forms.Label()
        Me.TXT_ShifrVramke = New System.Windows.Forms.Label()
        Me.TXT_NaimenovanieVramke = New System.Windows.Forms.Label()
        Me.Group_Forma3 = New System.Windows.Forms.GroupBox()
        Me.Text_ReviziaAtribut4 = New System.Windows.Forms.TextBox()
        Me.TXT_ReviziaIli3 = New System.Windows.Forms.Label()
        Me.Text_NomerStraniciAtribut4 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieAtribut4 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovAtribut4 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaAtribut4 = New System.Windows.Forms.TextBox()
        Me.TXT_AtributTab4 = New System.Windows.Forms.Label()
        Me.TXT_AtributTab1 = New System.Windows.Forms.Label()
        Me.Text_ShifrAtribut4 = New System.Windows.Forms.TextBox()
        Me.TXT_ReviziaIli2 = New System.Windows.Forms.Label()
        Me.TXT_NomerStraniciIli3 = New System.Windows.Forms.Label()
        Me.TXT_NaimenovanieI3Ili3 = New System.Windows.Forms.Label()
        Me.TXT_VsegoListovIli3 = New System.Windows.Forms.Label()
        Me.TXT_NomerListaIli3 = New System.Windows.Forms.Label()
        Me.TXT_ShifrIli3 = New System.Windows.Forms.Label()
        Me.Text_ReviziaAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_ShifrAtribut1 = New System.Windows.Forms.TextBox()
        Me.TXT_ReviziaIli1 = New System.Windows.Forms.Label()
        Me.Check_Shifr = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaAtribut2 = New System.Windows.Forms.TextBox()
        Me.Check_NomerLista = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaAtribut3 = New System.Windows.Forms.TextBox()
        Me.TXT_AtributTab3 = New System.Windows.Forms.Label()
        Me.Text_ShifrAtribut3 = New System.Windows.Forms.TextBox()
        Me.Check_Revizia = New System.Windows.Forms.CheckBox()
        Me.TXT_NomerStraniciIli2 = New System.Windows.Forms.Label()
        Me.TXT_NaimenovanieI2Ili2 = New System.Windows.Forms.Label()
        Me.TXT_VsegoListovIli2 = New System.Windows.Forms.Label()
        Me.Text_ReviziaAtribut1 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaAtribut1 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerListaIli2 = New System.Windows.Forms.Label()
        Me.Text_VsegoListovAtribut1 = New System.Windows.Forms.TextBox()
        Me.TXT_ShifrIli2 = New System.Windows.Forms.Label()
        Me.Text_NaimenovanieAtribut1 = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciAtribut1 = New System.Windows.Forms.TextBox()
        Me.Check_VsegoListov = New System.Windows.Forms.CheckBox()
        Me.Text_NomerStraniciAtribut2 = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieAtribut2 = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovAtribut2 = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaAtribut2 = New System.Windows.Forms.TextBox()
        Me.TXT_NomerStraniciIli1 = New System.Windows.Forms.Label()
        Me.Check_Naimenovanie = New System.Windows.Forms.CheckBox()
        Me.TXT_NaimenovanieI1Ili1 = New System.Windows.Forms.Label()
        Me.TXT_VsegoListovIli1 = New System.Windows.Forms.Label()
        Me.Check_NomerStranici = New System.Windows.Forms.CheckBox()
        Me.TXT_NomerListaIli1 = New System.Windows.Forms.Label()
        Me.TXT_ShifrIli1 = New System.Windows.Forms.Label()
        Me.TXT_AtributTab2 = New System.Windows.Forms.Label()
        Me.Text_ShifrAtribut2 = New System.Windows.Forms.TextBox()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Check_PropuskAttributOnlyProbel = New System.Windows.Forms.CheckBox()
        Me.Check_ActivateLayoutPoiskAtribut = New System.Windows.Forms.CheckBox()
        Me.TXT_IzmAtribut6 = New System.Windows.Forms.Label()
        Me.TXT_IzmAtribut5 = New System.Windows.Forms.Label()
        Me.TXT_IzmAtribut4 = New System.Windows.Forms.Label()
        Me.TXT_IzmAtribut3 = New System.Windows.Forms.Label()
        Me.Check_Izm = New System.Windows.Forms.CheckBox()
        Me.Text_IzmAtribut1 = New System.Windows.Forms.TextBox()
        Me.Text_IzmAtribut2 = New System.Windows.Forms.TextBox()
        Me.Text_IzmAtribut3 = New System.Windows.Forms.TextBox()
        Me.Text_IzmAtribut4 = New System.Windows.Forms.TextBox()
        Me.Text_IzmAtribut5 = New System.Windows.Forms.TextBox()
        Me.Text_IzmAtribut6 = New System.Windows.Forms.TextBox()
        Me.TXT_IzmAtribut2 = New System.Windows.Forms.Label()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_Parametry.SuspendLayout()
        Me.Group_NameAtribut.SuspendLayout()
        Me.Panel_Stamp1.SuspendLayout()
        Me.Panel_Stamp2.SuspendLayout()
        Me.Panel_Stamp3.SuspendLayout()
        Me.Group_Forma3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Group_Parametry
        '
        Me.Group_Parametry.Controls.Add(Me.Check_TolkoVneshiiRamka)
        Me.Group_Parametry.Controls.Add(Me.Text_BlokiIgnorSloi)
        Me.Group_Parametry.Controls.Add(Me.Check_IgnorSloiDinamicBloki)
        Me.Group_Parametry.Controls.Add(Me.Check_UchetVnechSsilki)
        Me.Group_Parametry.Location = New System.Drawing.Point(230, 299)
        Me.Group_Parametry.Name = "Group_Parametry"
        Me.Group_Parametry.Padding = New System.Windows.Forms.Padding(0)
        Me.Group_Parametry.Size = New System.Drawing.Size(310, 165)
        Me.Group_Parametry.TabIndex = 110
        Me.Group_Parametry.TabStop = False
        Me.Group_Parametry.Text = "Параметры поиска"
        '
        'Check_TolkoVneshiiRamka
        '
        Me.Check_TolkoVneshiiRamka.AutoSize = True
        Me.Check_TolkoVneshiiRamka.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_TolkoVneshiiRamka.Location = New System.Drawing.Point(6, 87)
        Me.Check_TolkoVneshiiRamka.Name = "Check_TolkoVneshiiRamka"
        Me.Check_TolkoVneshiiRamka.Size = New System.Drawing.Size(208, 17)
        Me.Check_TolkoVneshiiRamka.TabIndex = 31
        Me.Check_TolkoVneshiiRamka.Text = "Учитывать только внешнюю рамку"
        Me.Check_TolkoVneshiiRamka.UseVisualStyleBackColor = True
        '
        'Text_BlokiIgnorSloi
        '
        Me.Text_BlokiIgnorSloi.Location = New System.Drawing.Point(89, 60)
        Me.Text_BlokiIgnorSloi.MaxLength = 0
        Me.Text_BlokiIgnorSloi.Name = "Text_BlokiIgnorSloi"
        Me.Text_BlokiIgnorSloi.Size = New System.Drawing.Size(199, 21)
        Me.Text_BlokiIgnorSloi.TabIndex = 30
        Me.Text_BlokiIgnorSloi.Text = "Defpoints"
        '
        'Check_IgnorSloiDinamicBloki
        '
        Me.Check_IgnorSloiDinamicBloki.AutoSize = True
        Me.Check_IgnorSloiDinamicBloki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IgnorSloiDinamicBloki.Location = New System.Drawing.Point(6, 43)
        Me.Check_IgnorSloiDinamicBloki.Name = "Check_IgnorSloiDinamicBloki"
        Me.Check_IgnorSloiDinamicBloki.Size = New System.Drawing.Size(209, 17)
        Me.Check_IgnorSloiDinamicBloki.TabIndex = 8
        Me.Check_IgnorSloiDinamicBloki.Text = "Игнорировать слой внутри блоков :"
        Me.Check_IgnorSloiDinamicBloki.UseVisualStyleBackColor = True
        '
        'Check_UchetVnechSsilki
        '
        Me.Check_UchetVnechSsilki.AutoSize = True
        Me.Check_UchetVnechSsilki.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UchetVnechSsilki.Location = New System.Drawing.Point(6, 20)
        Me.Check_UchetVnechSsilki.Name = "Check_UchetVnechSsilki"
        Me.Check_UchetVnechSsilki.Size = New System.Drawing.Size(216, 17)
        Me.Check_UchetVnechSsilki.TabIndex = 7
        Me.Check_UchetVnechSsilki.Text = "Поиск форматов во внешних ссылках"
        Me.Check_UchetVnechSsilki.UseVisualStyleBackColor = True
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
        Me.Group_NameAtribut.Location = New System.Drawing.Point(546, 300)
        Me.Group_NameAtribut.Name = "Group_NameAtribut"
        Me.Group_NameAtribut.Size = New System.Drawing.Size(315, 255)
        Me.Group_NameAtribut.TabIndex = 109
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
        'Panel_Stamp1
        '
        Me.Panel_Stamp1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Stamp1.Controls.Add(Me.Panel_Stamp2)
        Me.Panel_Stamp1.Location = New System.Drawing.Point(12, 300)
        Me.Panel_Stamp1.Name = "Panel_Stamp1"
        Me.Panel_Stamp1.Size = New System.Drawing.Size(212, 164)
        Me.Panel_Stamp1.TabIndex = 115
        '
        'Panel_Stamp2
        '
        Me.Panel_Stamp2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Stamp2.Controls.Add(Me.TXT_NomerStraniciVramke)
        Me.Panel_Stamp2.Controls.Add(Me.Panel_Stamp3)
        Me.Panel_Stamp2.Location = New System.Drawing.Point(5, 5)
        Me.Panel_Stamp2.Name = "Panel_Stamp2"
        Me.Panel_Stamp2.Size = New System.Drawing.Size(200, 152)
        Me.Panel_Stamp2.TabIndex = 111
        '
        'TXT_NomerStraniciVramke
        '
        Me.TXT_NomerStraniciVramke.AutoSize = True
        Me.TXT_NomerStraniciVramke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerStraniciVramke.Location = New System.Drawing.Point(105, 4)
        Me.TXT_NomerStraniciVramke.Name = "TXT_NomerStraniciVramke"
        Me.TXT_NomerStraniciVramke.Size = New System.Drawing.Size(90, 13)
        Me.TXT_NomerStraniciVramke.TabIndex = 112
        Me.TXT_NomerStraniciVramke.Text = "Номер страницы"
        '
        'Panel_Stamp3
        '
        Me.Panel_Stamp3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Stamp3.Controls.Add(Me.TXT_VsegoVramke)
        Me.Panel_Stamp3.Controls.Add(Me.TXT_NomerVramke)
        Me.Panel_Stamp3.Controls.Add(Me.TXT_ShifrVramke)
        Me.Panel_Stamp3.Controls.Add(Me.TXT_NaimenovanieVramke)
        Me.Panel_Stamp3.Location = New System.Drawing.Point(70, 90)
        Me.Panel_Stamp3.Name = "Panel_Stamp3"
        Me.Panel_Stamp3.Size = New System.Drawing.Size(129, 61)
        Me.Panel_Stamp3.TabIndex = 111
        '
        'TXT_VsegoVramke
        '
        Me.TXT_VsegoVramke.AutoSize = True
        Me.TXT_VsegoVramke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VsegoVramke.Location = New System.Drawing.Point(82, 23)
        Me.TXT_VsegoVramke.Name = "TXT_VsegoVramke"
        Me.TXT_VsegoVramke.Size = New System.Drawing.Size(35, 13)
        Me.TXT_VsegoVramke.TabIndex = 92
        Me.TXT_VsegoVramke.Text = "Всего"
        '
        'TXT_NomerVramke
        '
        Me.TXT_NomerVramke.AutoSize = True
        Me.TXT_NomerVramke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerVramke.Location = New System.Drawing.Point(38, 23)
        Me.TXT_NomerVramke.Name = "TXT_NomerVramke"
        Me.TXT_NomerVramke.Size = New System.Drawing.Size(38, 13)
        Me.TXT_NomerVramke.TabIndex = 91
        Me.TXT_NomerVramke.Text = "Номер"
        '
        'TXT_ShifrVramke
        '
        Me.TXT_ShifrVramke.AutoSize = True
        Me.TXT_ShifrVramke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ShifrVramke.Location = New System.Drawing.Point(42, 3)
        Me.TXT_ShifrVramke.Name = "TXT_ShifrVramke"
        Me.TXT_ShifrVramke.Size = New System.Drawing.Size(37, 13)
        Me.TXT_ShifrVramke.TabIndex = 87
        Me.TXT_ShifrVramke.Text = "Шифр"
        '
        'TXT_NaimenovanieVramke
        '
        Me.TXT_NaimenovanieVramke.AutoSize = True
        Me.TXT_NaimenovanieVramke.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NaimenovanieVramke.Location = New System.Drawing.Point(20, 40)
        Me.TXT_NaimenovanieVramke.Name = "TXT_NaimenovanieVramke"
        Me.TXT_NaimenovanieVramke.Size = New System.Drawing.Size(80, 13)
        Me.TXT_NaimenovanieVramke.TabIndex = 86
        Me.TXT_NaimenovanieVramke.Text = "Наименование"
        '
        'Group_Forma3
        '
        Me.Group_Forma3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaAtribut4)
        Me.Group_Forma3.Controls.Add(Me.TXT_ReviziaIli3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciAtribut4)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieAtribut4)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovAtribut4)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaAtribut4)
        Me.Group_Forma3.Controls.Add(Me.TXT_AtributTab4)
        Me.Group_Forma3.Controls.Add(Me.TXT_AtributTab1)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrAtribut4)
        Me.Group_Forma3.Controls.Add(Me.TXT_ReviziaIli2)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerStraniciIli3)
        Me.Group_Forma3.Controls.Add(Me.TXT_NaimenovanieI3Ili3)
        Me.Group_Forma3.Controls.Add(Me.TXT_VsegoListovIli3)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerListaIli3)
        Me.Group_Forma3.Controls.Add(Me.TXT_ShifrIli3)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaAtribut3)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrAtribut1)
        Me.Group_Forma3.Controls.Add(Me.TXT_ReviziaIli1)
        Me.Group_Forma3.Controls.Add(Me.Check_Shifr)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaAtribut2)
        Me.Group_Forma3.Controls.Add(Me.Check_NomerLista)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciAtribut3)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieAtribut3)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovAtribut3)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaAtribut3)
        Me.Group_Forma3.Controls.Add(Me.TXT_AtributTab3)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrAtribut3)
        Me.Group_Forma3.Controls.Add(Me.Check_Revizia)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerStraniciIli2)
        Me.Group_Forma3.Controls.Add(Me.TXT_NaimenovanieI2Ili2)
        Me.Group_Forma3.Controls.Add(Me.TXT_VsegoListovIli2)
        Me.Group_Forma3.Controls.Add(Me.Text_ReviziaAtribut1)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaAtribut1)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerListaIli2)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovAtribut1)
        Me.Group_Forma3.Controls.Add(Me.TXT_ShifrIli2)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieAtribut1)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciAtribut1)
        Me.Group_Forma3.Controls.Add(Me.Check_VsegoListov)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerStraniciAtribut2)
        Me.Group_Forma3.Controls.Add(Me.Text_NaimenovanieAtribut2)
        Me.Group_Forma3.Controls.Add(Me.Text_VsegoListovAtribut2)
        Me.Group_Forma3.Controls.Add(Me.Text_NomerListaAtribut2)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerStraniciIli1)
        Me.Group_Forma3.Controls.Add(Me.Check_Naimenovanie)
        Me.Group_Forma3.Controls.Add(Me.TXT_NaimenovanieI1Ili1)
        Me.Group_Forma3.Controls.Add(Me.TXT_VsegoListovIli1)
        Me.Group_Forma3.Controls.Add(Me.Check_NomerStranici)
        Me.Group_Forma3.Controls.Add(Me.TXT_NomerListaIli1)
        Me.Group_Forma3.Controls.Add(Me.TXT_ShifrIli1)
        Me.Group_Forma3.Controls.Add(Me.TXT_AtributTab2)
        Me.Group_Forma3.Controls.Add(Me.Text_ShifrAtribut2)
        Me.Group_Forma3.Location = New System.Drawing.Point(6, 30)
        Me.Group_Forma3.Name = "Group_Forma3"
        Me.Group_Forma3.Size = New System.Drawing.Size(855, 197)
        Me.Group_Forma3.TabIndex = 66
        Me.Group_Forma3.TabStop = False
        Me.Group_Forma3.Text = "Поиск атрибутов в блоке формата"
        '
        'Text_ReviziaAtribut4
        '
        Me.Text_ReviziaAtribut4.Location = New System.Drawing.Point(691, 168)
        Me.Text_ReviziaAtribut4.Name = "Text_ReviziaAtribut4"
        Me.Text_ReviziaAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_ReviziaAtribut4.TabIndex = 116
        '
        'TXT_ReviziaIli3
        '
        Me.TXT_ReviziaIli3.AutoSize = True
        Me.TXT_ReviziaIli3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ReviziaIli3.Location = New System.Drawing.Point(654, 171)
        Me.TXT_ReviziaIli3.Name = "TXT_ReviziaIli3"
        Me.TXT_ReviziaIli3.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ReviziaIli3.TabIndex = 118
        Me.TXT_ReviziaIli3.Text = "или"
        '
        'Text_NomerStraniciAtribut4
        '
        Me.Text_NomerStraniciAtribut4.Location = New System.Drawing.Point(691, 141)
        Me.Text_NomerStraniciAtribut4.Name = "Text_NomerStraniciAtribut4"
        Me.Text_NomerStraniciAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerStraniciAtribut4.TabIndex = 125
        '
        'Text_NaimenovanieAtribut4
        '
        Me.Text_NaimenovanieAtribut4.Location = New System.Drawing.Point(691, 114)
        Me.Text_NaimenovanieAtribut4.Name = "Text_NaimenovanieAtribut4"
        Me.Text_NaimenovanieAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_NaimenovanieAtribut4.TabIndex = 124
        '
        'Text_VsegoListovAtribut4
        '
        Me.Text_VsegoListovAtribut4.Location = New System.Drawing.Point(691, 86)
        Me.Text_VsegoListovAtribut4.Name = "Text_VsegoListovAtribut4"
        Me.Text_VsegoListovAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_VsegoListovAtribut4.TabIndex = 123
        '
        'Text_NomerListaAtribut4
        '
        Me.Text_NomerListaAtribut4.Location = New System.Drawing.Point(691, 59)
        Me.Text_NomerListaAtribut4.Name = "Text_NomerListaAtribut4"
        Me.Text_NomerListaAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerListaAtribut4.TabIndex = 122
        '
        'TXT_AtributTab4
        '
        Me.TXT_AtributTab4.AutoSize = True
        Me.TXT_AtributTab4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AtributTab4.Location = New System.Drawing.Point(688, 15)
        Me.TXT_AtributTab4.Name = "TXT_AtributTab4"
        Me.TXT_AtributTab4.Size = New System.Drawing.Size(50, 13)
        Me.TXT_AtributTab4.TabIndex = 120
        Me.TXT_AtributTab4.Text = "Атрибут"
        '
        'TXT_AtributTab1
        '
        Me.TXT_AtributTab1.AutoSize = True
        Me.TXT_AtributTab1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AtributTab1.Location = New System.Drawing.Point(152, 15)
        Me.TXT_AtributTab1.Name = "TXT_AtributTab1"
        Me.TXT_AtributTab1.Size = New System.Drawing.Size(50, 13)
        Me.TXT_AtributTab1.TabIndex = 95
        Me.TXT_AtributTab1.Text = "Атрибут"
        '
        'Text_ShifrAtribut4
        '
        Me.Text_ShifrAtribut4.Location = New System.Drawing.Point(691, 33)
        Me.Text_ShifrAtribut4.Name = "Text_ShifrAtribut4"
        Me.Text_ShifrAtribut4.Size = New System.Drawing.Size(130, 21)
        Me.Text_ShifrAtribut4.TabIndex = 121
        '
        'TXT_ReviziaIli2
        '
        Me.TXT_ReviziaIli2.AutoSize = True
        Me.TXT_ReviziaIli2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ReviziaIli2.Location = New System.Drawing.Point(477, 171)
        Me.TXT_ReviziaIli2.Name = "TXT_ReviziaIli2"
        Me.TXT_ReviziaIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ReviziaIli2.TabIndex = 118
        Me.TXT_ReviziaIli2.Text = "или"
        '
        'TXT_NomerStraniciIli3
        '
        Me.TXT_NomerStraniciIli3.AutoSize = True
        Me.TXT_NomerStraniciIli3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerStraniciIli3.Location = New System.Drawing.Point(654, 144)
        Me.TXT_NomerStraniciIli3.Name = "TXT_NomerStraniciIli3"
        Me.TXT_NomerStraniciIli3.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerStraniciIli3.TabIndex = 117
        Me.TXT_NomerStraniciIli3.Text = "или"
        '
        'TXT_NaimenovanieI3Ili3
        '
        Me.TXT_NaimenovanieI3Ili3.AutoSize = True
        Me.TXT_NaimenovanieI3Ili3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NaimenovanieI3Ili3.Location = New System.Drawing.Point(654, 117)
        Me.TXT_NaimenovanieI3Ili3.Name = "TXT_NaimenovanieI3Ili3"
        Me.TXT_NaimenovanieI3Ili3.Size = New System.Drawing.Size(35, 13)
        Me.TXT_NaimenovanieI3Ili3.TabIndex = 117
        Me.TXT_NaimenovanieI3Ili3.Text = "и/или"
        '
        'TXT_VsegoListovIli3
        '
        Me.TXT_VsegoListovIli3.AutoSize = True
        Me.TXT_VsegoListovIli3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VsegoListovIli3.Location = New System.Drawing.Point(654, 90)
        Me.TXT_VsegoListovIli3.Name = "TXT_VsegoListovIli3"
        Me.TXT_VsegoListovIli3.Size = New System.Drawing.Size(25, 13)
        Me.TXT_VsegoListovIli3.TabIndex = 117
        Me.TXT_VsegoListovIli3.Text = "или"
        '
        'TXT_NomerListaIli3
        '
        Me.TXT_NomerListaIli3.AutoSize = True
        Me.TXT_NomerListaIli3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerListaIli3.Location = New System.Drawing.Point(654, 63)
        Me.TXT_NomerListaIli3.Name = "TXT_NomerListaIli3"
        Me.TXT_NomerListaIli3.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerListaIli3.TabIndex = 117
        Me.TXT_NomerListaIli3.Text = "или"
        '
        'TXT_ShifrIli3
        '
        Me.TXT_ShifrIli3.AutoSize = True
        Me.TXT_ShifrIli3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ShifrIli3.Location = New System.Drawing.Point(654, 36)
        Me.TXT_ShifrIli3.Name = "TXT_ShifrIli3"
        Me.TXT_ShifrIli3.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ShifrIli3.TabIndex = 117
        Me.TXT_ShifrIli3.Text = "или"
        '
        'Text_ReviziaAtribut3
        '
        Me.Text_ReviziaAtribut3.Location = New System.Drawing.Point(518, 168)
        Me.Text_ReviziaAtribut3.Name = "Text_ReviziaAtribut3"
        Me.Text_ReviziaAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_ReviziaAtribut3.TabIndex = 116
        '
        'Text_ShifrAtribut1
        '
        Me.Text_ShifrAtribut1.Location = New System.Drawing.Point(154, 33)
        Me.Text_ShifrAtribut1.MaxLength = 0
        Me.Text_ShifrAtribut1.Name = "Text_ShifrAtribut1"
        Me.Text_ShifrAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_ShifrAtribut1.TabIndex = 6
        Me.Text_ShifrAtribut1.Text = "Шифр"
        '
        'TXT_ReviziaIli1
        '
        Me.TXT_ReviziaIli1.AutoSize = True
        Me.TXT_ReviziaIli1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ReviziaIli1.Location = New System.Drawing.Point(290, 171)
        Me.TXT_ReviziaIli1.Name = "TXT_ReviziaIli1"
        Me.TXT_ReviziaIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ReviziaIli1.TabIndex = 118
        Me.TXT_ReviziaIli1.Text = "или"
        '
        'Check_Shifr
        '
        Me.Check_Shifr.AutoSize = True
        Me.Check_Shifr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Shifr.Location = New System.Drawing.Point(6, 36)
        Me.Check_Shifr.Name = "Check_Shifr"
        Me.Check_Shifr.Size = New System.Drawing.Size(56, 17)
        Me.Check_Shifr.TabIndex = 116
        Me.Check_Shifr.Text = "Шифр"
        Me.Check_Shifr.UseVisualStyleBackColor = True
        '
        'Text_ReviziaAtribut2
        '
        Me.Text_ReviziaAtribut2.Location = New System.Drawing.Point(341, 168)
        Me.Text_ReviziaAtribut2.Name = "Text_ReviziaAtribut2"
        Me.Text_ReviziaAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_ReviziaAtribut2.TabIndex = 116
        Me.Text_ReviziaAtribut2.Text = "Revision"
        '
        'Check_NomerLista
        '
        Me.Check_NomerLista.AutoSize = True
        Me.Check_NomerLista.Checked = True
        Me.Check_NomerLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerLista.Location = New System.Drawing.Point(6, 62)
        Me.Check_NomerLista.Name = "Check_NomerLista"
        Me.Check_NomerLista.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerLista.TabIndex = 117
        Me.Check_NomerLista.Text = "Номер листа"
        Me.Check_NomerLista.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciAtribut3
        '
        Me.Text_NomerStraniciAtribut3.Location = New System.Drawing.Point(518, 141)
        Me.Text_NomerStraniciAtribut3.MaxLength = 0
        Me.Text_NomerStraniciAtribut3.Name = "Text_NomerStraniciAtribut3"
        Me.Text_NomerStraniciAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerStraniciAtribut3.TabIndex = 115
        '
        'Text_NaimenovanieAtribut3
        '
        Me.Text_NaimenovanieAtribut3.Location = New System.Drawing.Point(518, 114)
        Me.Text_NaimenovanieAtribut3.Name = "Text_NaimenovanieAtribut3"
        Me.Text_NaimenovanieAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_NaimenovanieAtribut3.TabIndex = 97
        '
        'Text_VsegoListovAtribut3
        '
        Me.Text_VsegoListovAtribut3.Location = New System.Drawing.Point(518, 87)
        Me.Text_VsegoListovAtribut3.Name = "Text_VsegoListovAtribut3"
        Me.Text_VsegoListovAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_VsegoListovAtribut3.TabIndex = 98
        '
        'Text_NomerListaAtribut3
        '
        Me.Text_NomerListaAtribut3.Location = New System.Drawing.Point(518, 59)
        Me.Text_NomerListaAtribut3.Name = "Text_NomerListaAtribut3"
        Me.Text_NomerListaAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerListaAtribut3.TabIndex = 103
        '
        'TXT_AtributTab3
        '
        Me.TXT_AtributTab3.AutoSize = True
        Me.TXT_AtributTab3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AtributTab3.Location = New System.Drawing.Point(515, 15)
        Me.TXT_AtributTab3.Name = "TXT_AtributTab3"
        Me.TXT_AtributTab3.Size = New System.Drawing.Size(50, 13)
        Me.TXT_AtributTab3.TabIndex = 97
        Me.TXT_AtributTab3.Text = "Атрибут"
        '
        'Text_ShifrAtribut3
        '
        Me.Text_ShifrAtribut3.Location = New System.Drawing.Point(518, 33)
        Me.Text_ShifrAtribut3.Name = "Text_ShifrAtribut3"
        Me.Text_ShifrAtribut3.Size = New System.Drawing.Size(130, 21)
        Me.Text_ShifrAtribut3.TabIndex = 102
        '
        'Check_Revizia
        '
        Me.Check_Revizia.AutoSize = True
        Me.Check_Revizia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Revizia.Location = New System.Drawing.Point(6, 171)
        Me.Check_Revizia.Name = "Check_Revizia"
        Me.Check_Revizia.Size = New System.Drawing.Size(67, 17)
        Me.Check_Revizia.TabIndex = 116
        Me.Check_Revizia.Text = "Ревизия"
        Me.Check_Revizia.UseVisualStyleBackColor = True
        '
        'TXT_NomerStraniciIli2
        '
        Me.TXT_NomerStraniciIli2.AutoSize = True
        Me.TXT_NomerStraniciIli2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerStraniciIli2.Location = New System.Drawing.Point(477, 144)
        Me.TXT_NomerStraniciIli2.Name = "TXT_NomerStraniciIli2"
        Me.TXT_NomerStraniciIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerStraniciIli2.TabIndex = 117
        Me.TXT_NomerStraniciIli2.Text = "или"
        '
        'TXT_NaimenovanieI2Ili2
        '
        Me.TXT_NaimenovanieI2Ili2.AutoSize = True
        Me.TXT_NaimenovanieI2Ili2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NaimenovanieI2Ili2.Location = New System.Drawing.Point(477, 117)
        Me.TXT_NaimenovanieI2Ili2.Name = "TXT_NaimenovanieI2Ili2"
        Me.TXT_NaimenovanieI2Ili2.Size = New System.Drawing.Size(35, 13)
        Me.TXT_NaimenovanieI2Ili2.TabIndex = 117
        Me.TXT_NaimenovanieI2Ili2.Text = "и/или"
        '
        'TXT_VsegoListovIli2
        '
        Me.TXT_VsegoListovIli2.AutoSize = True
        Me.TXT_VsegoListovIli2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VsegoListovIli2.Location = New System.Drawing.Point(477, 90)
        Me.TXT_VsegoListovIli2.Name = "TXT_VsegoListovIli2"
        Me.TXT_VsegoListovIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_VsegoListovIli2.TabIndex = 117
        Me.TXT_VsegoListovIli2.Text = "или"
        '
        'Text_ReviziaAtribut1
        '
        Me.Text_ReviziaAtribut1.Location = New System.Drawing.Point(154, 168)
        Me.Text_ReviziaAtribut1.Name = "Text_ReviziaAtribut1"
        Me.Text_ReviziaAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_ReviziaAtribut1.TabIndex = 99
        Me.Text_ReviziaAtribut1.Text = "Ревизия"
        '
        'Text_NomerListaAtribut1
        '
        Me.Text_NomerListaAtribut1.Location = New System.Drawing.Point(154, 60)
        Me.Text_NomerListaAtribut1.MaxLength = 0
        Me.Text_NomerListaAtribut1.Name = "Text_NomerListaAtribut1"
        Me.Text_NomerListaAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerListaAtribut1.TabIndex = 4
        Me.Text_NomerListaAtribut1.Text = "Лист"
        '
        'TXT_NomerListaIli2
        '
        Me.TXT_NomerListaIli2.AutoSize = True
        Me.TXT_NomerListaIli2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerListaIli2.Location = New System.Drawing.Point(477, 63)
        Me.TXT_NomerListaIli2.Name = "TXT_NomerListaIli2"
        Me.TXT_NomerListaIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerListaIli2.TabIndex = 117
        Me.TXT_NomerListaIli2.Text = "или"
        '
        'Text_VsegoListovAtribut1
        '
        Me.Text_VsegoListovAtribut1.Location = New System.Drawing.Point(154, 87)
        Me.Text_VsegoListovAtribut1.MaxLength = 0
        Me.Text_VsegoListovAtribut1.Name = "Text_VsegoListovAtribut1"
        Me.Text_VsegoListovAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_VsegoListovAtribut1.TabIndex = 7
        Me.Text_VsegoListovAtribut1.Text = "Листов"
        '
        'TXT_ShifrIli2
        '
        Me.TXT_ShifrIli2.AutoSize = True
        Me.TXT_ShifrIli2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_ShifrIli2.Location = New System.Drawing.Point(477, 36)
        Me.TXT_ShifrIli2.Name = "TXT_ShifrIli2"
        Me.TXT_ShifrIli2.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ShifrIli2.TabIndex = 117
        Me.TXT_ShifrIli2.Text = "или"
        '
        'Text_NaimenovanieAtribut1
        '
        Me.Text_NaimenovanieAtribut1.Location = New System.Drawing.Point(154, 114)
        Me.Text_NaimenovanieAtribut1.MaxLength = 0
        Me.Text_NaimenovanieAtribut1.Name = "Text_NaimenovanieAtribut1"
        Me.Text_NaimenovanieAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_NaimenovanieAtribut1.TabIndex = 8
        Me.Text_NaimenovanieAtribut1.Text = "Наименование"
        '
        'Text_NomerStraniciAtribut1
        '
        Me.Text_NomerStraniciAtribut1.Location = New System.Drawing.Point(154, 141)
        Me.Text_NomerStraniciAtribut1.MaxLength = 0
        Me.Text_NomerStraniciAtribut1.Name = "Text_NomerStraniciAtribut1"
        Me.Text_NomerStraniciAtribut1.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerStraniciAtribut1.TabIndex = 110
        Me.Text_NomerStraniciAtribut1.Text = "Страница"
        '
        'Check_VsegoListov
        '
        Me.Check_VsegoListov.AutoSize = True
        Me.Check_VsegoListov.Checked = True
        Me.Check_VsegoListov.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListov.Location = New System.Drawing.Point(6, 90)
        Me.Check_VsegoListov.Name = "Check_VsegoListov"
        Me.Check_VsegoListov.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListov.TabIndex = 118
        Me.Check_VsegoListov.Text = "Всего листов"
        Me.Check_VsegoListov.UseVisualStyleBackColor = True
        '
        'Text_NomerStraniciAtribut2
        '
        Me.Text_NomerStraniciAtribut2.Location = New System.Drawing.Point(341, 141)
        Me.Text_NomerStraniciAtribut2.MaxLength = 0
        Me.Text_NomerStraniciAtribut2.Name = "Text_NomerStraniciAtribut2"
        Me.Text_NomerStraniciAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerStraniciAtribut2.TabIndex = 114
        Me.Text_NomerStraniciAtribut2.Text = "Page"
        '
        'Text_NaimenovanieAtribut2
        '
        Me.Text_NaimenovanieAtribut2.Location = New System.Drawing.Point(341, 114)
        Me.Text_NaimenovanieAtribut2.Name = "Text_NaimenovanieAtribut2"
        Me.Text_NaimenovanieAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_NaimenovanieAtribut2.TabIndex = 101
        Me.Text_NaimenovanieAtribut2.Text = "Name"
        '
        'Text_VsegoListovAtribut2
        '
        Me.Text_VsegoListovAtribut2.Location = New System.Drawing.Point(341, 87)
        Me.Text_VsegoListovAtribut2.Name = "Text_VsegoListovAtribut2"
        Me.Text_VsegoListovAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_VsegoListovAtribut2.TabIndex = 100
        Me.Text_VsegoListovAtribut2.Text = "Sheets"
        '
        'Text_NomerListaAtribut2
        '
        Me.Text_NomerListaAtribut2.Location = New System.Drawing.Point(341, 60)
        Me.Text_NomerListaAtribut2.Name = "Text_NomerListaAtribut2"
        Me.Text_NomerListaAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_NomerListaAtribut2.TabIndex = 99
        Me.Text_NomerListaAtribut2.Text = "Sheet"
        '
        'TXT_NomerStraniciIli1
        '
        Me.TXT_NomerStraniciIli1.AutoSize = True
        Me.TXT_NomerStraniciIli1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerStraniciIli1.Location = New System.Drawing.Point(290, 144)
        Me.TXT_NomerStraniciIli1.Name = "TXT_NomerStraniciIli1"
        Me.TXT_NomerStraniciIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerStraniciIli1.TabIndex = 117
        Me.TXT_NomerStraniciIli1.Text = "или"
        '
        'Check_Naimenovanie
        '
        Me.Check_Naimenovanie.AutoSize = True
        Me.Check_Naimenovanie.Checked = True
        Me.Check_Naimenovanie.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Naimenovanie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Naimenovanie.Location = New System.Drawing.Point(6, 117)
        Me.Check_Naimenovanie.Name = "Check_Naimenovanie"
        Me.Check_Naimenovanie.Size = New System.Drawing.Size(99, 17)
        Me.Check_Naimenovanie.TabIndex = 119
        Me.Check_Naimenovanie.Text = "Наименование"
        Me.Check_Naimenovanie.UseVisualStyleBackColor = True
        '
        'TXT_NaimenovanieI1Ili1
        '
        Me.TXT_NaimenovanieI1Ili1.AutoSize = True
        Me.TXT_NaimenovanieI1Ili1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NaimenovanieI1Ili1.Location = New System.Drawing.Point(290, 117)
        Me.TXT_NaimenovanieI1Ili1.Name = "TXT_NaimenovanieI1Ili1"
        Me.TXT_NaimenovanieI1Ili1.Size = New System.Drawing.Size(35, 13)
        Me.TXT_NaimenovanieI1Ili1.TabIndex = 117
        Me.TXT_NaimenovanieI1Ili1.Text = "и/или"
        '
        'TXT_VsegoListovIli1
        '
        Me.TXT_VsegoListovIli1.AutoSize = True
        Me.TXT_VsegoListovIli1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_VsegoListovIli1.Location = New System.Drawing.Point(290, 90)
        Me.TXT_VsegoListovIli1.Name = "TXT_VsegoListovIli1"
        Me.TXT_VsegoListovIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_VsegoListovIli1.TabIndex = 117
        Me.TXT_VsegoListovIli1.Text = "или"
        '
        'Check_NomerStranici
        '
        Me.Check_NomerStranici.AutoSize = True
        Me.Check_NomerStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStranici.Location = New System.Drawing.Point(6, 144)
        Me.Check_NomerStranici.Name = "Check_NomerStranici"
        Me.Check_NomerStranici.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStranici.TabIndex = 111
        Me.Check_NomerStranici.Text = "Номер страницы"
        Me.Check_NomerStranici.UseVisualStyleBackColor = True
        '
        'TXT_NomerListaIli1
        '
        Me.TXT_NomerListaIli1.AutoSize = True
        Me.TXT_NomerListaIli1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NomerListaIli1.Location = New System.Drawing.Point(290, 63)
        Me.TXT_NomerListaIli1.Name = "TXT_NomerListaIli1"
        Me.TXT_NomerListaIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NomerListaIli1.TabIndex = 117
        Me.TXT_NomerListaIli1.Text = "или"
        '
        'TXT_ShifrIli1
        '
        Me.TXT_ShifrIli1.AutoSize = True
        Me.TXT_ShifrIli1.Location = New System.Drawing.Point(290, 36)
        Me.TXT_ShifrIli1.Name = "TXT_ShifrIli1"
        Me.TXT_ShifrIli1.Size = New System.Drawing.Size(25, 13)
        Me.TXT_ShifrIli1.TabIndex = 116
        Me.TXT_ShifrIli1.Text = "или"
        '
        'TXT_AtributTab2
        '
        Me.TXT_AtributTab2.AutoSize = True
        Me.TXT_AtributTab2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AtributTab2.Location = New System.Drawing.Point(338, 15)
        Me.TXT_AtributTab2.Name = "TXT_AtributTab2"
        Me.TXT_AtributTab2.Size = New System.Drawing.Size(50, 13)
        Me.TXT_AtributTab2.TabIndex = 96
        Me.TXT_AtributTab2.Text = "Атрибут"
        '
        'Text_ShifrAtribut2
        '
        Me.Text_ShifrAtribut2.Location = New System.Drawing.Point(341, 33)
        Me.Text_ShifrAtribut2.Name = "Text_ShifrAtribut2"
        Me.Text_ShifrAtribut2.Size = New System.Drawing.Size(130, 21)
        Me.Text_ShifrAtribut2.TabIndex = 98
        Me.Text_ShifrAtribut2.Text = "Code"
        '
        'Button_Default
        '
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(298, 600)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 2
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(463, 600)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 1
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Check_PropuskAttributOnlyProbel
        '
        Me.Check_PropuskAttributOnlyProbel.AutoSize = True
        Me.Check_PropuskAttributOnlyProbel.Location = New System.Drawing.Point(12, 485)
        Me.Check_PropuskAttributOnlyProbel.Name = "Check_PropuskAttributOnlyProbel"
        Me.Check_PropuskAttributOnlyProbel.Size = New System.Drawing.Size(377, 17)
        Me.Check_PropuskAttributOnlyProbel.TabIndex = 122
        Me.Check_PropuskAttributOnlyProbel.Text = "Не принимать в обработку атрибуты в которых только один пробел"
        Me.Check_PropuskAttributOnlyProbel.UseVisualStyleBackColor = True
        '
        'Check_ActivateLayoutPoiskAtribut
        '
        Me.Check_ActivateLayoutPoiskAtribut.AutoSize = True
        Me.Check_ActivateLayoutPoiskAtribut.Location = New System.Drawing.Point(12, 277)
        Me.Check_ActivateLayoutPoiskAtribut.Name = "Check_ActivateLayoutPoiskAtribut"
        Me.Check_ActivateLayoutPoiskAtribut.Size = New System.Drawing.Size(742, 17)
        Me.Check_ActivateLayoutPoiskAtribut.TabIndex = 120
        Me.Check_ActivateLayoutPoiskAtribut.Text = "Активировать лист Layuout перед поиском атрибутов. Рекомендуется для NanoCAD при использовании полей из подшивки. (долгий поиск)"
        Me.Check_ActivateLayoutPoiskAtribut.UseVisualStyleBackColor = True
        '
        'TXT_IzmAtribut6
        '
        Me.TXT_IzmAtribut6.AutoSize = True
        Me.TXT_IzmAtribut6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_IzmAtribut6.Location = New System.Drawing.Point(610, 245)
        Me.TXT_IzmAtribut6.Name = "TXT_IzmAtribut6"
        Me.TXT_IzmAtribut6.Size = New System.Drawing.Size(19, 13)
        Me.TXT_IzmAtribut6.TabIndex = 116
        Me.TXT_IzmAtribut6.Text = "->"
        '
        'TXT_IzmAtribut5
        '
        Me.TXT_IzmAtribut5.AutoSize = True
        Me.TXT_IzmAtribut5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_IzmAtribut5.Location = New System.Drawing.Point(499, 245)
        Me.TXT_IzmAtribut5.Name = "TXT_IzmAtribut5"
        Me.TXT_IzmAtribut5.Size = New System.Drawing.Size(19, 13)
        Me.TXT_IzmAtribut5.TabIndex = 116
        Me.TXT_IzmAtribut5.Text = "->"
        '
        'TXT_IzmAtribut4
        '
        Me.TXT_IzmAtribut4.AutoSize = True
        Me.TXT_IzmAtribut4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_IzmAtribut4.Location = New System.Drawing.Point(386, 245)
        Me.TXT_IzmAtribut4.Name = "TXT_IzmAtribut4"
        Me.TXT_IzmAtribut4.Size = New System.Drawing.Size(19, 13)
        Me.TXT_IzmAtribut4.TabIndex = 116
        Me.TXT_IzmAtribut4.Text = "->"
        '
        'TXT_IzmAtribut3
        '
        Me.TXT_IzmAtribut3.AutoSize = True
        Me.TXT_IzmAtribut3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_IzmAtribut3.Location = New System.Drawing.Point(275, 245)
        Me.TXT_IzmAtribut3.Name = "TXT_IzmAtribut3"
        Me.TXT_IzmAtribut3.Size = New System.Drawing.Size(19, 13)
        Me.TXT_IzmAtribut3.TabIndex = 116
        Me.TXT_IzmAtribut3.Text = "->"
        '
        'Check_Izm
        '
        Me.Check_Izm.AutoSize = True
        Me.Check_Izm.Location = New System.Drawing.Point(12, 245)
        Me.Check_Izm.Name = "Check_Izm"
        Me.Check_Izm.Size = New System.Drawing.Size(44, 17)
        Me.Check_Izm.TabIndex = 0
        Me.Check_Izm.Text = "Изм"
        Me.Check_Izm.UseVisualStyleBackColor = True
        '
        'Text_IzmAtribut1
        '
        Me.Text_IzmAtribut1.Location = New System.Drawing.Point(78, 240)
        Me.Text_IzmAtribut1.Name = "Text_IzmAtribut1"
        Me.Text_IzmAtribut1.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut1.TabIndex = 2
        Me.Text_IzmAtribut1.Text = "Изм1"
        '
        'Text_IzmAtribut2
        '
        Me.Text_IzmAtribut2.Location = New System.Drawing.Point(189, 240)
        Me.Text_IzmAtribut2.Name = "Text_IzmAtribut2"
        Me.Text_IzmAtribut2.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut2.TabIndex = 3
        Me.Text_IzmAtribut2.Text = "Изм2"
        '
        'Text_IzmAtribut3
        '
        Me.Text_IzmAtribut3.Location = New System.Drawing.Point(300, 240)
        Me.Text_IzmAtribut3.Name = "Text_IzmAtribut3"
        Me.Text_IzmAtribut3.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut3.TabIndex = 4
        Me.Text_IzmAtribut3.Text = "Изм3"
        '
        'Text_IzmAtribut4
        '
        Me.Text_IzmAtribut4.Location = New System.Drawing.Point(411, 240)
        Me.Text_IzmAtribut4.Name = "Text_IzmAtribut4"
        Me.Text_IzmAtribut4.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut4.TabIndex = 5
        Me.Text_IzmAtribut4.Text = "Изм4"
        '
        'Text_IzmAtribut5
        '
        Me.Text_IzmAtribut5.Location = New System.Drawing.Point(524, 240)
        Me.Text_IzmAtribut5.Name = "Text_IzmAtribut5"
        Me.Text_IzmAtribut5.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut5.TabIndex = 6
        Me.Text_IzmAtribut5.Text = "Изм5"
        '
        'Text_IzmAtribut6
        '
        Me.Text_IzmAtribut6.Location = New System.Drawing.Point(635, 240)
        Me.Text_IzmAtribut6.Name = "Text_IzmAtribut6"
        Me.Text_IzmAtribut6.Size = New System.Drawing.Size(80, 21)
        Me.Text_IzmAtribut6.TabIndex = 7
        Me.Text_IzmAtribut6.Text = "Изм6"
        '
        'TXT_IzmAtribut2
        '
        Me.TXT_IzmAtribut2.AutoSize = True
        Me.TXT_IzmAtribut2.Location = New System.Drawing.Point(164, 245)
        Me.TXT_IzmAtribut2.Name = "TXT_IzmAtribut2"
        Me.TXT_IzmAtribut2.Size = New System.Drawing.Size(19, 13)
        Me.TXT_IzmAtribut2.TabIndex = 8
        Me.TXT_IzmAtribut2.Text = "->"
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(366, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Поиск информации в штампе созданным блоком"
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
        'FormTempNastrShtampBlock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Check_PropuskAttributOnlyProbel)
        Me.Controls.Add(Me.Group_Parametry)
        Me.Controls.Add(Me.Group_NameAtribut)
        Me.Controls.Add(Me.Text_IzmAtribut6)
        Me.Controls.Add(Me.Panel_Stamp1)
        Me.Controls.Add(Me.TXT_IzmAtribut6)
        Me.Controls.Add(Me.Group_Forma3)
        Me.Controls.Add(Me.Text_IzmAtribut5)
        Me.Controls.Add(Me.TXT_IzmAtribut5)
        Me.Controls.Add(Me.Check_ActivateLayoutPoiskAtribut)
        Me.Controls.Add(Me.Text_IzmAtribut4)
        Me.Controls.Add(Me.TXT_IzmAtribut4)
        Me.Controls.Add(Me.Text_IzmAtribut3)
        Me.Controls.Add(Me.TXT_IzmAtribut3)
        Me.Controls.Add(Me.Text_IzmAtribut2)
        Me.Controls.Add(Me.Text_IzmAtribut1)
        Me.Controls.Add(Me.Check_Izm)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.TXT_IzmAtribut2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrShtampBlock"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_Parametry.ResumeLayout(False)
        Me.Group_Parametry.PerformLayout()
        Me.Group_NameAtribut.ResumeLayout(False)
        Me.Group_NameAtribut.PerformLayout()
        Me.Panel_Stamp1.ResumeLayout(False)
        Me.Panel_Stamp2.ResumeLayout(False)
        Me.Panel_Stamp2.PerformLayout()
        Me.Panel_Stamp3.ResumeLayout(False)
        Me.Panel_Stamp3.PerformLayout()
        Me.Group_Forma3.ResumeLayout(False)
        Me.Group_Forma3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents TXT_NomerVramke As Label
    Public WithEvents TXT_ShifrVramke As Label
    Public WithEvents TXT_NaimenovanieVramke As Label
    Public WithEvents Group_Forma3 As GroupBox
    Public WithEvents Text_NaimenovanieAtribut1 As TextBox
    Public WithEvents Text_VsegoListovAtribut1 As TextBox
    Public WithEvents Text_ShifrAtribut1 As TextBox
    Public WithEvents Text_NomerListaAtribut1 As TextBox
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Friend WithEvents Panel_Stamp2 As Panel
    Friend WithEvents Panel_Stamp3 As Panel
    Public WithEvents TXT_VsegoVramke As Label
    Public WithEvents TXT_AtributTab1 As Label
    Public WithEvents TXT_AtributTab2 As Label
    Public WithEvents TXT_AtributTab3 As Label
    Friend WithEvents Text_NaimenovanieAtribut3 As TextBox
    Friend WithEvents Text_VsegoListovAtribut3 As TextBox
    Friend WithEvents Text_NomerListaAtribut2 As TextBox
    Friend WithEvents Text_ShifrAtribut2 As TextBox
    Friend WithEvents Text_VsegoListovAtribut2 As TextBox
    Friend WithEvents Text_NaimenovanieAtribut2 As TextBox
    Friend WithEvents Text_ShifrAtribut3 As TextBox
    Friend WithEvents Text_NomerListaAtribut3 As TextBox
    Public WithEvents Text_NomerStraniciAtribut1 As TextBox
    Public WithEvents Check_NomerStranici As CheckBox
    Friend WithEvents TXT_NomerStraniciVramke As Label
    Public WithEvents Text_NomerStraniciAtribut2 As TextBox
    Public WithEvents Text_NomerStraniciAtribut3 As TextBox
    Public WithEvents Check_Shifr As CheckBox
    Public WithEvents Check_NomerLista As CheckBox
    Public WithEvents Check_VsegoListov As CheckBox
    Public WithEvents Check_Naimenovanie As CheckBox
    Friend WithEvents Panel_Stamp1 As Panel
    Friend WithEvents TXT_ShifrIli1 As Label
    Friend WithEvents TXT_ShifrIli3 As Label
    Friend WithEvents TXT_NomerListaIli3 As Label
    Friend WithEvents TXT_VsegoListovIli3 As Label
    Friend WithEvents TXT_NaimenovanieI3Ili3 As Label
    Friend WithEvents TXT_NomerStraniciIli3 As Label
    Friend WithEvents TXT_VsegoListovIli2 As Label
    Friend WithEvents TXT_NaimenovanieI2Ili2 As Label
    Friend WithEvents TXT_NomerStraniciIli2 As Label
    Friend WithEvents TXT_NomerListaIli2 As Label
    Friend WithEvents TXT_ShifrIli2 As Label
    Friend WithEvents TXT_NomerStraniciIli1 As Label
    Friend WithEvents TXT_NaimenovanieI1Ili1 As Label
    Friend WithEvents TXT_VsegoListovIli1 As Label
    Friend WithEvents TXT_NomerListaIli1 As Label
    Public WithEvents TXT_AtributTab4 As Label
    Friend WithEvents Text_ShifrAtribut4 As TextBox
    Friend WithEvents Text_NomerListaAtribut4 As TextBox
    Friend WithEvents Text_VsegoListovAtribut4 As TextBox
    Friend WithEvents Text_NaimenovanieAtribut4 As TextBox
    Friend WithEvents Text_NomerStraniciAtribut4 As TextBox
    Public WithEvents Group_NameAtribut As GroupBox
    Public WithEvents Text_ImiaAtribut9 As TextBox
    Public WithEvents Text_ImiaAtribut6 As TextBox
    Public WithEvents Text_ImiaAtribut7 As TextBox
    Public WithEvents Text_ImiaAtribut8 As TextBox
    Public WithEvents Text_ImiaAtribut3 As TextBox
    Public WithEvents Text_ImiaAtribut4 As TextBox
    Public WithEvents Text_ImiaAtribut5 As TextBox
    Public WithEvents Text_ImiaAtribut2 As TextBox
    Public WithEvents Text_ImiaAtribut1 As TextBox
    Public WithEvents Text_ImiaAtribut0 As TextBox
    Public WithEvents Group_Parametry As GroupBox
    Public WithEvents Check_TolkoVneshiiRamka As CheckBox
    Public WithEvents Text_BlokiIgnorSloi As TextBox
    Public WithEvents Check_IgnorSloiDinamicBloki As CheckBox
    Friend WithEvents TXT_ReviziaIli3 As Label
    Friend WithEvents TXT_ReviziaIli2 As Label
    Friend WithEvents TXT_ReviziaIli1 As Label
    Friend WithEvents Text_ReviziaAtribut4 As TextBox
    Friend WithEvents Text_ReviziaAtribut3 As TextBox
    Friend WithEvents Text_ReviziaAtribut2 As TextBox
    Friend WithEvents Text_ReviziaAtribut1 As TextBox
    Public WithEvents Check_Revizia As CheckBox
    Friend WithEvents TXT_Name As Label
    Public WithEvents Check_UchetVnechSsilki As CheckBox
    Friend WithEvents Check_ActivateLayoutPoiskAtribut As CheckBox
    Friend WithEvents Check_Izm As CheckBox
    Friend WithEvents Text_IzmAtribut1 As TextBox
    Friend WithEvents Text_IzmAtribut2 As TextBox
    Friend WithEvents Text_IzmAtribut3 As TextBox
    Friend WithEvents Text_IzmAtribut4 As TextBox
    Friend WithEvents Text_IzmAtribut5 As TextBox
    Friend WithEvents Text_IzmAtribut6 As TextBox
    Friend WithEvents TXT_IzmAtribut6 As Label
    Friend WithEvents TXT_IzmAtribut5 As Label
    Friend WithEvents TXT_IzmAtribut4 As Label
    Friend WithEvents TXT_IzmAtribut3 As Label
    Friend WithEvents TXT_IzmAtribut2 As Label
    Friend WithEvents Check_PropuskAttributOnlyProbel As CheckBox
    Friend WithEvents TXT_Profil As Label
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
End Class
