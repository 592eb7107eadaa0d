<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastrShtampF6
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
    Public WithEvents Text_VsegoListovRadX As System.Windows.Forms.TextBox
    Public WithEvents Text_NaimenovanieRadX As System.Windows.Forms.TextBox
    Public WithEvents TXT_Radius As System.Windows.Forms.Label
    Public WithEvents Text_StampDopusk As System.Windows.Forms.TextBox
    Public WithEvents Text_StampVisota As System.Windows.Forms.TextBox
    Public WithEvents Check_PoiskStampForm6 As System.Windows.Forms.CheckBox
    Public WithEvents Text_NomerListaX As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerListaY As System.Windows.Forms.TextBox
    Public WithEvents Text_VsegoListovY As System.Windows.Forms.TextBox
    Public WithEvents Text_VsegoListovX As System.Windows.Forms.TextBox
    Public WithEvents Text_NaimenovanieY As System.Windows.Forms.TextBox
    Public WithEvents Text_NaimenovanieX As System.Windows.Forms.TextBox
    Public WithEvents Text_ShifrY As System.Windows.Forms.TextBox
    Public WithEvents Text_ShifrX As System.Windows.Forms.TextBox
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Text_NomerStraniciX As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerStraniciY As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerStraniciRadX As System.Windows.Forms.TextBox
    Public WithEvents Check_NomerStranici As System.Windows.Forms.CheckBox
    Public WithEvents TXT_PlusMinus1 As System.Windows.Forms.Label
    Friend WithEvents Panel_Format2 As System.Windows.Forms.Panel
    Friend WithEvents TXT_VramkeNomerStranici As System.Windows.Forms.Label
    Friend WithEvents Panel_Format3 As System.Windows.Forms.Panel
    Public WithEvents TXT_VramkeList As System.Windows.Forms.Label
    Public WithEvents TXT_VramkeShifr As System.Windows.Forms.Label
    Public WithEvents TXT_PlusMinus As System.Windows.Forms.Label
    Public WithEvents TXT_StampVisota As System.Windows.Forms.Label
    Public WithEvents Text_ShifrRadX As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerListaRadX As System.Windows.Forms.TextBox
    Public WithEvents Check_NomerLista As System.Windows.Forms.CheckBox
    Public WithEvents Check_Shifr As System.Windows.Forms.CheckBox
    Public WithEvents Check_VsegoListov As System.Windows.Forms.CheckBox
    Public WithEvents Check_Naimenovanie As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Format1 As System.Windows.Forms.Panel
    Friend WithEvents Check_User10 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User9 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User8 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User7 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_User1 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_ReviziaRadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_ReviziaY As System.Windows.Forms.TextBox
    Friend WithEvents Text_ReviziaX As System.Windows.Forms.TextBox
    Public WithEvents Check_Revizia As System.Windows.Forms.CheckBox
    Friend WithEvents Text_User1X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User4X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User5X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User6X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User7X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User8X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User10X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User9X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User1Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User2Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User3Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User4Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User5Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User6Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User7Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User8Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User9Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User10Y As System.Windows.Forms.TextBox
    Friend WithEvents Text_User1RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User4RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User5RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User6RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User7RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User8RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User9RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User10RadX As System.Windows.Forms.TextBox
    Public WithEvents Text_ShifrRadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User10RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User9RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User8RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User7RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User6RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User5RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User4RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User3RadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User2RadY As System.Windows.Forms.TextBox
    Public WithEvents Text_NaimenovanieRadY As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerStraniciRadY As System.Windows.Forms.TextBox
    Public WithEvents TXT_CoordH As System.Windows.Forms.Label
    Friend WithEvents Text_User1RadY As System.Windows.Forms.TextBox
    Public WithEvents Text_NomerListaRadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_ReviziaRadY As System.Windows.Forms.TextBox
    Public WithEvents Text_VsegoListovRadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_User3RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User2RadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_User2X As System.Windows.Forms.TextBox
    Friend WithEvents Text_User3X As System.Windows.Forms.TextBox
    Friend WithEvents TXT_Name As System.Windows.Forms.Label
    Friend WithEvents Text_IzmRadY As System.Windows.Forms.TextBox
    Friend WithEvents Text_IzmRadX As System.Windows.Forms.TextBox
    Friend WithEvents Text_IzmY As System.Windows.Forms.TextBox
    Friend WithEvents Text_IzmX As System.Windows.Forms.TextBox
    Public WithEvents Check_Izm As System.Windows.Forms.CheckBox
    Friend WithEvents TXT_Profil As System.Windows.Forms.Label

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Text_VsegoListovRadX = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieRadX = New System.Windows.Forms.TextBox()
        Me.TXT_PlusMinus1 = New System.Windows.Forms.Label()
        Me.Text_IzmRadY = New System.Windows.Forms.TextBox()
        Me.Text_IzmRadX = New System.Windows.Forms.TextBox()
        Me.Text_IzmY = New System.Windows.Forms.TextBox()
        Me.Text_IzmX = New System.Windows.Forms.TextBox()
        Me.Check_Izm = New System.Windows.Forms.CheckBox()
        Me.Text_User2RadX = New System.Windows.Forms.TextBox()
        Me.Text_User2X = New System.Windows.Forms.TextBox()
        Me.Text_User3RadX = New System.Windows.Forms.TextBox()
        Me.Text_User3X = New System.Windows.Forms.TextBox()
        Me.Text_User10RadY = New System.Windows.Forms.TextBox()
        Me.Text_ShifrRadY = New System.Windows.Forms.TextBox()
        Me.Text_User9RadY = New System.Windows.Forms.TextBox()
        Me.Text_User1RadX = New System.Windows.Forms.TextBox()
        Me.Text_User8RadY = New System.Windows.Forms.TextBox()
        Me.Text_User7RadY = New System.Windows.Forms.TextBox()
        Me.Text_User6RadY = New System.Windows.Forms.TextBox()
        Me.Text_User4RadX = New System.Windows.Forms.TextBox()
        Me.Text_User5RadY = New System.Windows.Forms.TextBox()
        Me.Text_User5RadX = New System.Windows.Forms.TextBox()
        Me.Text_User4RadY = New System.Windows.Forms.TextBox()
        Me.Text_User6RadX = New System.Windows.Forms.TextBox()
        Me.Text_User3RadY = New System.Windows.Forms.TextBox()
        Me.Text_User7RadX = New System.Windows.Forms.TextBox()
        Me.Text_User2RadY = New System.Windows.Forms.TextBox()
        Me.Text_User8RadX = New System.Windows.Forms.TextBox()
        Me.Text_User1RadY = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciRadY = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaRadY = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieRadY = New System.Windows.Forms.TextBox()
        Me.Text_User9RadX = New System.Windows.Forms.TextBox()
        Me.Text_User10RadX = New System.Windows.Forms.TextBox()
        Me.Text_User1Y = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaRadY = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovRadY = New System.Windows.Forms.TextBox()
        Me.Text_User2Y = New System.Windows.Forms.TextBox()
        Me.TXT_CoordH = New System.Windows.Forms.Label()
        Me.Text_User3Y = New System.Windows.Forms.TextBox()
        Me.Text_User4Y = New System.Windows.Forms.TextBox()
        Me.Text_User5Y = New System.Windows.Forms.TextBox()
        Me.Text_User6Y = New System.Windows.Forms.TextBox()
        Me.Text_User7Y = New System.Windows.Forms.TextBox()
        Me.Text_User8Y = New System.Windows.Forms.TextBox()
        Me.Text_User9Y = New System.Windows.Forms.TextBox()
        Me.Text_User10Y = New System.Windows.Forms.TextBox()
        Me.Text_User1X = New System.Windows.Forms.TextBox()
        Me.Text_User4X = New System.Windows.Forms.TextBox()
        Me.Text_User5X = New System.Windows.Forms.TextBox()
        Me.Text_User6X = New System.Windows.Forms.TextBox()
        Me.Text_User7X = New System.Windows.Forms.TextBox()
        Me.Text_User8X = New System.Windows.Forms.TextBox()
        Me.Text_User10X = New System.Windows.Forms.TextBox()
        Me.Text_ReviziaRadX = New System.Windows.Forms.TextBox()
        Me.Check_NomerStranici = New System.Windows.Forms.CheckBox()
        Me.Text_ReviziaY = New System.Windows.Forms.TextBox()
        Me.TXT_Radius = New System.Windows.Forms.Label()
        Me.Text_ReviziaX = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovY = New System.Windows.Forms.TextBox()
        Me.Check_Revizia = New System.Windows.Forms.CheckBox()
        Me.Text_NaimenovanieY = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaY = New System.Windows.Forms.TextBox()
        Me.Text_NaimenovanieX = New System.Windows.Forms.TextBox()
        Me.Text_VsegoListovX = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaX = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciRadX = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciY = New System.Windows.Forms.TextBox()
        Me.Text_ShifrY = New System.Windows.Forms.TextBox()
        Me.Text_ShifrX = New System.Windows.Forms.TextBox()
        Me.Text_NomerStraniciX = New System.Windows.Forms.TextBox()
        Me.Text_ShifrRadX = New System.Windows.Forms.TextBox()
        Me.Text_NomerListaRadX = New System.Windows.Forms.TextBox()
        Me.Check_NomerLista = New System.Windows.Forms.CheckBox()
        Me.Check_Shifr = New System.Windows.Forms.CheckBox()
        Me.Check_VsegoListov = New System.Windows.Forms.CheckBox()
        Me.Check_Naimenovanie = New System.Windows.Forms.CheckBox()
        Me.Check_User10 = New System.Windows.Forms.CheckBox()
        Me.Check_User9 = New System.Windows.Forms.CheckBox()
        Me.Check_User8 = New System.Windows.Forms.CheckBox()
        Me.Check_User7 = New System.Windows.Forms.CheckBox()
        Me.Check_User6 = New System.Windows.Forms.CheckBox()
        Me.Check_User5 = New System.Windows.Forms.CheckBox()
        Me.Check_User3 = New System.Windows.Forms.CheckBox()
        Me.Check_User2 = New System.Windows.Forms.CheckBox()
        Me.Check_User1 = New System.Windows.Forms.CheckBox()
        Me.Check_User4 = New System.Windows.Forms.CheckBox()
        Me.Text_User9X = New System.Windows.Forms.TextBox()
        Me.Check_PoiskStampForm6 = New System.Windows.Forms.CheckBox()
        Me.Panel_Format1 = New System.Windows.Forms.Panel()
        Me.Panel_Format2 = New System.Windows.Forms.Panel()
        Me.TXT_VramkeNomerStranici = New System.Windows.Forms.Label()
        Me.Panel_Format3 = New System.Windows.Forms.Panel()
        Me.TXT_VramkeList = New System.Windows.Forms.Label()
        Me.TXT_VramkeShifr = New System.Windows.Forms.Label()
        Me.Text_StampDopusk = New System.Windows.Forms.TextBox()
        Me.Text_StampVisota = New System.Windows.Forms.TextBox()
        Me.TXT_PlusMinus = New System.Windows.Forms.Label()
        Me.TXT_StampVisota = New System.Windows.Forms.Label()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Panel_Format1.SuspendLayout()
        Me.Panel_Format2.SuspendLayout()
        Me.Panel_Format3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Text_VsegoListovRadX
        '
        Me.Text_VsegoListovRadX.Location = New System.Drawing.Point(598, 126)
        Me.Text_VsegoListovRadX.MaxLength = 0
        Me.Text_VsegoListovRadX.Name = "Text_VsegoListovRadX"
        Me.Text_VsegoListovRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_VsegoListovRadX.TabIndex = 45
        Me.Text_VsegoListovRadX.Text = "0"
        Me.Text_VsegoListovRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieRadX
        '
        Me.Text_NaimenovanieRadX.Location = New System.Drawing.Point(598, 153)
        Me.Text_NaimenovanieRadX.MaxLength = 0
        Me.Text_NaimenovanieRadX.Name = "Text_NaimenovanieRadX"
        Me.Text_NaimenovanieRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NaimenovanieRadX.TabIndex = 44
        Me.Text_NaimenovanieRadX.Text = "0"
        Me.Text_NaimenovanieRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_PlusMinus1
        '
        Me.TXT_PlusMinus1.AutoSize = True
        Me.TXT_PlusMinus1.Location = New System.Drawing.Point(465, 34)
        Me.TXT_PlusMinus1.Name = "TXT_PlusMinus1"
        Me.TXT_PlusMinus1.Size = New System.Drawing.Size(88, 13)
        Me.TXT_PlusMinus1.TabIndex = 97
        Me.TXT_PlusMinus1.Text = "Поиск текстов :"
        Me.TXT_PlusMinus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Text_IzmRadY
        '
        Me.Text_IzmRadY.Location = New System.Drawing.Point(649, 234)
        Me.Text_IzmRadY.Name = "Text_IzmRadY"
        Me.Text_IzmRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_IzmRadY.TabIndex = 144
        Me.Text_IzmRadY.Text = "0"
        Me.Text_IzmRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmRadX
        '
        Me.Text_IzmRadX.Location = New System.Drawing.Point(598, 234)
        Me.Text_IzmRadX.Name = "Text_IzmRadX"
        Me.Text_IzmRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_IzmRadX.TabIndex = 126
        Me.Text_IzmRadX.Text = "0"
        Me.Text_IzmRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmY
        '
        Me.Text_IzmY.Location = New System.Drawing.Point(535, 234)
        Me.Text_IzmY.Name = "Text_IzmY"
        Me.Text_IzmY.Size = New System.Drawing.Size(45, 21)
        Me.Text_IzmY.TabIndex = 127
        Me.Text_IzmY.Text = "0"
        Me.Text_IzmY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_IzmX
        '
        Me.Text_IzmX.Location = New System.Drawing.Point(484, 234)
        Me.Text_IzmX.Name = "Text_IzmX"
        Me.Text_IzmX.Size = New System.Drawing.Size(45, 21)
        Me.Text_IzmX.TabIndex = 128
        Me.Text_IzmX.Text = "0"
        Me.Text_IzmX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_Izm
        '
        Me.Check_Izm.AutoSize = True
        Me.Check_Izm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Izm.Location = New System.Drawing.Point(342, 237)
        Me.Check_Izm.Name = "Check_Izm"
        Me.Check_Izm.Size = New System.Drawing.Size(44, 17)
        Me.Check_Izm.TabIndex = 129
        Me.Check_Izm.Text = "Изм"
        Me.Check_Izm.UseVisualStyleBackColor = True
        '
        'Text_User2RadX
        '
        Me.Text_User2RadX.Location = New System.Drawing.Point(598, 288)
        Me.Text_User2RadX.Name = "Text_User2RadX"
        Me.Text_User2RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User2RadX.TabIndex = 135
        Me.Text_User2RadX.Text = "0"
        Me.Text_User2RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User2X
        '
        Me.Text_User2X.Location = New System.Drawing.Point(484, 288)
        Me.Text_User2X.Name = "Text_User2X"
        Me.Text_User2X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User2X.TabIndex = 136
        Me.Text_User2X.Text = "0"
        Me.Text_User2X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User3RadX
        '
        Me.Text_User3RadX.Location = New System.Drawing.Point(598, 315)
        Me.Text_User3RadX.Name = "Text_User3RadX"
        Me.Text_User3RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User3RadX.TabIndex = 135
        Me.Text_User3RadX.Text = "0"
        Me.Text_User3RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User3X
        '
        Me.Text_User3X.Location = New System.Drawing.Point(484, 315)
        Me.Text_User3X.Name = "Text_User3X"
        Me.Text_User3X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User3X.TabIndex = 137
        Me.Text_User3X.Text = "0"
        Me.Text_User3X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User10RadY
        '
        Me.Text_User10RadY.Location = New System.Drawing.Point(649, 504)
        Me.Text_User10RadY.Name = "Text_User10RadY"
        Me.Text_User10RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User10RadY.TabIndex = 142
        Me.Text_User10RadY.Text = "0"
        Me.Text_User10RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrRadY
        '
        Me.Text_ShifrRadY.Location = New System.Drawing.Point(649, 72)
        Me.Text_ShifrRadY.MaxLength = 0
        Me.Text_ShifrRadY.Name = "Text_ShifrRadY"
        Me.Text_ShifrRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_ShifrRadY.TabIndex = 140
        Me.Text_ShifrRadY.Text = "2"
        Me.Text_ShifrRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User9RadY
        '
        Me.Text_User9RadY.Location = New System.Drawing.Point(649, 477)
        Me.Text_User9RadY.Name = "Text_User9RadY"
        Me.Text_User9RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User9RadY.TabIndex = 149
        Me.Text_User9RadY.Text = "0"
        Me.Text_User9RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User1RadX
        '
        Me.Text_User1RadX.Location = New System.Drawing.Point(598, 261)
        Me.Text_User1RadX.Name = "Text_User1RadX"
        Me.Text_User1RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User1RadX.TabIndex = 134
        Me.Text_User1RadX.Text = "0"
        Me.Text_User1RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User8RadY
        '
        Me.Text_User8RadY.Location = New System.Drawing.Point(649, 450)
        Me.Text_User8RadY.Name = "Text_User8RadY"
        Me.Text_User8RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User8RadY.TabIndex = 147
        Me.Text_User8RadY.Text = "0"
        Me.Text_User8RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User7RadY
        '
        Me.Text_User7RadY.Location = New System.Drawing.Point(649, 423)
        Me.Text_User7RadY.Name = "Text_User7RadY"
        Me.Text_User7RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User7RadY.TabIndex = 151
        Me.Text_User7RadY.Text = "0"
        Me.Text_User7RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User6RadY
        '
        Me.Text_User6RadY.Location = New System.Drawing.Point(649, 396)
        Me.Text_User6RadY.Name = "Text_User6RadY"
        Me.Text_User6RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User6RadY.TabIndex = 152
        Me.Text_User6RadY.Text = "0"
        Me.Text_User6RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User4RadX
        '
        Me.Text_User4RadX.Location = New System.Drawing.Point(598, 342)
        Me.Text_User4RadX.Name = "Text_User4RadX"
        Me.Text_User4RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User4RadX.TabIndex = 131
        Me.Text_User4RadX.Text = "0"
        Me.Text_User4RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User5RadY
        '
        Me.Text_User5RadY.Location = New System.Drawing.Point(649, 369)
        Me.Text_User5RadY.Name = "Text_User5RadY"
        Me.Text_User5RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User5RadY.TabIndex = 146
        Me.Text_User5RadY.Text = "0"
        Me.Text_User5RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User5RadX
        '
        Me.Text_User5RadX.Location = New System.Drawing.Point(598, 369)
        Me.Text_User5RadX.Name = "Text_User5RadX"
        Me.Text_User5RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User5RadX.TabIndex = 130
        Me.Text_User5RadX.Text = "0"
        Me.Text_User5RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User4RadY
        '
        Me.Text_User4RadY.Location = New System.Drawing.Point(649, 342)
        Me.Text_User4RadY.Name = "Text_User4RadY"
        Me.Text_User4RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User4RadY.TabIndex = 150
        Me.Text_User4RadY.Text = "0"
        Me.Text_User4RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User6RadX
        '
        Me.Text_User6RadX.Location = New System.Drawing.Point(598, 396)
        Me.Text_User6RadX.Name = "Text_User6RadX"
        Me.Text_User6RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User6RadX.TabIndex = 129
        Me.Text_User6RadX.Text = "0"
        Me.Text_User6RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User3RadY
        '
        Me.Text_User3RadY.Location = New System.Drawing.Point(649, 315)
        Me.Text_User3RadY.Name = "Text_User3RadY"
        Me.Text_User3RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User3RadY.TabIndex = 148
        Me.Text_User3RadY.Text = "0"
        Me.Text_User3RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User7RadX
        '
        Me.Text_User7RadX.Location = New System.Drawing.Point(598, 423)
        Me.Text_User7RadX.Name = "Text_User7RadX"
        Me.Text_User7RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User7RadX.TabIndex = 128
        Me.Text_User7RadX.Text = "0"
        Me.Text_User7RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User2RadY
        '
        Me.Text_User2RadY.Location = New System.Drawing.Point(649, 288)
        Me.Text_User2RadY.Name = "Text_User2RadY"
        Me.Text_User2RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User2RadY.TabIndex = 144
        Me.Text_User2RadY.Text = "0"
        Me.Text_User2RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User8RadX
        '
        Me.Text_User8RadX.Location = New System.Drawing.Point(598, 450)
        Me.Text_User8RadX.Name = "Text_User8RadX"
        Me.Text_User8RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User8RadX.TabIndex = 127
        Me.Text_User8RadX.Text = "0"
        Me.Text_User8RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User1RadY
        '
        Me.Text_User1RadY.Location = New System.Drawing.Point(649, 261)
        Me.Text_User1RadY.Name = "Text_User1RadY"
        Me.Text_User1RadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_User1RadY.TabIndex = 145
        Me.Text_User1RadY.Text = "0"
        Me.Text_User1RadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciRadY
        '
        Me.Text_NomerStraniciRadY.Location = New System.Drawing.Point(649, 180)
        Me.Text_NomerStraniciRadY.MaxLength = 0
        Me.Text_NomerStraniciRadY.Name = "Text_NomerStraniciRadY"
        Me.Text_NomerStraniciRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerStraniciRadY.TabIndex = 139
        Me.Text_NomerStraniciRadY.Text = "3"
        Me.Text_NomerStraniciRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaRadY
        '
        Me.Text_ReviziaRadY.Location = New System.Drawing.Point(649, 207)
        Me.Text_ReviziaRadY.Name = "Text_ReviziaRadY"
        Me.Text_ReviziaRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_ReviziaRadY.TabIndex = 143
        Me.Text_ReviziaRadY.Text = "0"
        Me.Text_ReviziaRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieRadY
        '
        Me.Text_NaimenovanieRadY.Location = New System.Drawing.Point(649, 153)
        Me.Text_NaimenovanieRadY.MaxLength = 0
        Me.Text_NaimenovanieRadY.Name = "Text_NaimenovanieRadY"
        Me.Text_NaimenovanieRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NaimenovanieRadY.TabIndex = 136
        Me.Text_NaimenovanieRadY.Text = "6"
        Me.Text_NaimenovanieRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User9RadX
        '
        Me.Text_User9RadX.Location = New System.Drawing.Point(598, 477)
        Me.Text_User9RadX.Name = "Text_User9RadX"
        Me.Text_User9RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User9RadX.TabIndex = 126
        Me.Text_User9RadX.Text = "0"
        Me.Text_User9RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User10RadX
        '
        Me.Text_User10RadX.Location = New System.Drawing.Point(598, 504)
        Me.Text_User10RadX.Name = "Text_User10RadX"
        Me.Text_User10RadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_User10RadX.TabIndex = 125
        Me.Text_User10RadX.Text = "0"
        Me.Text_User10RadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User1Y
        '
        Me.Text_User1Y.Location = New System.Drawing.Point(535, 261)
        Me.Text_User1Y.Name = "Text_User1Y"
        Me.Text_User1Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User1Y.TabIndex = 134
        Me.Text_User1Y.Text = "0"
        Me.Text_User1Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaRadY
        '
        Me.Text_NomerListaRadY.Location = New System.Drawing.Point(649, 99)
        Me.Text_NomerListaRadY.MaxLength = 0
        Me.Text_NomerListaRadY.Name = "Text_NomerListaRadY"
        Me.Text_NomerListaRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerListaRadY.TabIndex = 137
        Me.Text_NomerListaRadY.Text = "2"
        Me.Text_NomerListaRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovRadY
        '
        Me.Text_VsegoListovRadY.Location = New System.Drawing.Point(649, 126)
        Me.Text_VsegoListovRadY.MaxLength = 0
        Me.Text_VsegoListovRadY.Name = "Text_VsegoListovRadY"
        Me.Text_VsegoListovRadY.Size = New System.Drawing.Size(45, 21)
        Me.Text_VsegoListovRadY.TabIndex = 141
        Me.Text_VsegoListovRadY.Text = "2"
        Me.Text_VsegoListovRadY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User2Y
        '
        Me.Text_User2Y.Location = New System.Drawing.Point(535, 288)
        Me.Text_User2Y.Name = "Text_User2Y"
        Me.Text_User2Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User2Y.TabIndex = 133
        Me.Text_User2Y.Text = "0"
        Me.Text_User2Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_CoordH
        '
        Me.TXT_CoordH.AutoSize = True
        Me.TXT_CoordH.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_CoordH.Location = New System.Drawing.Point(646, 40)
        Me.TXT_CoordH.Name = "TXT_CoordH"
        Me.TXT_CoordH.Size = New System.Drawing.Size(44, 26)
        Me.TXT_CoordH.TabIndex = 138
        Me.TXT_CoordH.Text = "Радиус" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Высота"
        '
        'Text_User3Y
        '
        Me.Text_User3Y.Location = New System.Drawing.Point(535, 315)
        Me.Text_User3Y.Name = "Text_User3Y"
        Me.Text_User3Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User3Y.TabIndex = 132
        Me.Text_User3Y.Text = "0"
        Me.Text_User3Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User4Y
        '
        Me.Text_User4Y.Location = New System.Drawing.Point(535, 342)
        Me.Text_User4Y.Name = "Text_User4Y"
        Me.Text_User4Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User4Y.TabIndex = 131
        Me.Text_User4Y.Text = "0"
        Me.Text_User4Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User5Y
        '
        Me.Text_User5Y.Location = New System.Drawing.Point(535, 369)
        Me.Text_User5Y.Name = "Text_User5Y"
        Me.Text_User5Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User5Y.TabIndex = 130
        Me.Text_User5Y.Text = "0"
        Me.Text_User5Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User6Y
        '
        Me.Text_User6Y.Location = New System.Drawing.Point(535, 396)
        Me.Text_User6Y.Name = "Text_User6Y"
        Me.Text_User6Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User6Y.TabIndex = 129
        Me.Text_User6Y.Text = "0"
        Me.Text_User6Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User7Y
        '
        Me.Text_User7Y.Location = New System.Drawing.Point(535, 423)
        Me.Text_User7Y.Name = "Text_User7Y"
        Me.Text_User7Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User7Y.TabIndex = 128
        Me.Text_User7Y.Text = "0"
        Me.Text_User7Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User8Y
        '
        Me.Text_User8Y.Location = New System.Drawing.Point(535, 450)
        Me.Text_User8Y.Name = "Text_User8Y"
        Me.Text_User8Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User8Y.TabIndex = 127
        Me.Text_User8Y.Text = "0"
        Me.Text_User8Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User9Y
        '
        Me.Text_User9Y.Location = New System.Drawing.Point(535, 477)
        Me.Text_User9Y.Name = "Text_User9Y"
        Me.Text_User9Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User9Y.TabIndex = 126
        Me.Text_User9Y.Text = "0"
        Me.Text_User9Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User10Y
        '
        Me.Text_User10Y.Location = New System.Drawing.Point(535, 504)
        Me.Text_User10Y.Name = "Text_User10Y"
        Me.Text_User10Y.Size = New System.Drawing.Size(45, 21)
        Me.Text_User10Y.TabIndex = 125
        Me.Text_User10Y.Text = "0"
        Me.Text_User10Y.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User1X
        '
        Me.Text_User1X.Location = New System.Drawing.Point(484, 261)
        Me.Text_User1X.Name = "Text_User1X"
        Me.Text_User1X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User1X.TabIndex = 134
        Me.Text_User1X.Text = "0"
        Me.Text_User1X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User4X
        '
        Me.Text_User4X.Location = New System.Drawing.Point(484, 342)
        Me.Text_User4X.Name = "Text_User4X"
        Me.Text_User4X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User4X.TabIndex = 131
        Me.Text_User4X.Text = "0"
        Me.Text_User4X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User5X
        '
        Me.Text_User5X.Location = New System.Drawing.Point(484, 369)
        Me.Text_User5X.Name = "Text_User5X"
        Me.Text_User5X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User5X.TabIndex = 130
        Me.Text_User5X.Text = "0"
        Me.Text_User5X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User6X
        '
        Me.Text_User6X.Location = New System.Drawing.Point(484, 396)
        Me.Text_User6X.Name = "Text_User6X"
        Me.Text_User6X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User6X.TabIndex = 129
        Me.Text_User6X.Text = "0"
        Me.Text_User6X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User7X
        '
        Me.Text_User7X.Location = New System.Drawing.Point(484, 423)
        Me.Text_User7X.Name = "Text_User7X"
        Me.Text_User7X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User7X.TabIndex = 128
        Me.Text_User7X.Text = "0"
        Me.Text_User7X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User8X
        '
        Me.Text_User8X.Location = New System.Drawing.Point(484, 450)
        Me.Text_User8X.Name = "Text_User8X"
        Me.Text_User8X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User8X.TabIndex = 127
        Me.Text_User8X.Text = "0"
        Me.Text_User8X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_User10X
        '
        Me.Text_User10X.Location = New System.Drawing.Point(484, 504)
        Me.Text_User10X.Name = "Text_User10X"
        Me.Text_User10X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User10X.TabIndex = 125
        Me.Text_User10X.Text = "0"
        Me.Text_User10X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ReviziaRadX
        '
        Me.Text_ReviziaRadX.Location = New System.Drawing.Point(598, 207)
        Me.Text_ReviziaRadX.Name = "Text_ReviziaRadX"
        Me.Text_ReviziaRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_ReviziaRadX.TabIndex = 125
        Me.Text_ReviziaRadX.Text = "0"
        Me.Text_ReviziaRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerStranici
        '
        Me.Check_NomerStranici.AutoSize = True
        Me.Check_NomerStranici.Location = New System.Drawing.Point(342, 183)
        Me.Check_NomerStranici.Name = "Check_NomerStranici"
        Me.Check_NomerStranici.Size = New System.Drawing.Size(109, 17)
        Me.Check_NomerStranici.TabIndex = 111
        Me.Check_NomerStranici.Text = "Номер страницы"
        Me.Check_NomerStranici.UseVisualStyleBackColor = True
        '
        'Text_ReviziaY
        '
        Me.Text_ReviziaY.Location = New System.Drawing.Point(535, 207)
        Me.Text_ReviziaY.Name = "Text_ReviziaY"
        Me.Text_ReviziaY.Size = New System.Drawing.Size(45, 21)
        Me.Text_ReviziaY.TabIndex = 126
        Me.Text_ReviziaY.Text = "0"
        Me.Text_ReviziaY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Radius
        '
        Me.TXT_Radius.AutoSize = True
        Me.TXT_Radius.Location = New System.Drawing.Point(595, 40)
        Me.TXT_Radius.Name = "TXT_Radius"
        Me.TXT_Radius.Size = New System.Drawing.Size(43, 26)
        Me.TXT_Radius.TabIndex = 47
        Me.TXT_Radius.Text = "Радиус" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Длина"
        '
        'Text_ReviziaX
        '
        Me.Text_ReviziaX.Location = New System.Drawing.Point(484, 207)
        Me.Text_ReviziaX.Name = "Text_ReviziaX"
        Me.Text_ReviziaX.Size = New System.Drawing.Size(45, 21)
        Me.Text_ReviziaX.TabIndex = 127
        Me.Text_ReviziaX.Text = "0"
        Me.Text_ReviziaX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovY
        '
        Me.Text_VsegoListovY.Location = New System.Drawing.Point(535, 126)
        Me.Text_VsegoListovY.MaxLength = 0
        Me.Text_VsegoListovY.Name = "Text_VsegoListovY"
        Me.Text_VsegoListovY.Size = New System.Drawing.Size(45, 21)
        Me.Text_VsegoListovY.TabIndex = 20
        Me.Text_VsegoListovY.Text = "0"
        Me.Text_VsegoListovY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_Revizia
        '
        Me.Check_Revizia.AutoSize = True
        Me.Check_Revizia.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Revizia.Location = New System.Drawing.Point(342, 210)
        Me.Check_Revizia.Name = "Check_Revizia"
        Me.Check_Revizia.Size = New System.Drawing.Size(67, 17)
        Me.Check_Revizia.TabIndex = 128
        Me.Check_Revizia.Text = "Ревизия"
        Me.Check_Revizia.UseVisualStyleBackColor = True
        '
        'Text_NaimenovanieY
        '
        Me.Text_NaimenovanieY.Location = New System.Drawing.Point(535, 153)
        Me.Text_NaimenovanieY.MaxLength = 0
        Me.Text_NaimenovanieY.Name = "Text_NaimenovanieY"
        Me.Text_NaimenovanieY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NaimenovanieY.TabIndex = 18
        Me.Text_NaimenovanieY.Text = "0"
        Me.Text_NaimenovanieY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaY
        '
        Me.Text_NomerListaY.Location = New System.Drawing.Point(535, 99)
        Me.Text_NomerListaY.MaxLength = 0
        Me.Text_NomerListaY.Name = "Text_NomerListaY"
        Me.Text_NomerListaY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerListaY.TabIndex = 21
        Me.Text_NomerListaY.Text = "9"
        Me.Text_NomerListaY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NaimenovanieX
        '
        Me.Text_NaimenovanieX.Location = New System.Drawing.Point(484, 153)
        Me.Text_NaimenovanieX.MaxLength = 0
        Me.Text_NaimenovanieX.Name = "Text_NaimenovanieX"
        Me.Text_NaimenovanieX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NaimenovanieX.TabIndex = 17
        Me.Text_NaimenovanieX.Text = "0"
        Me.Text_NaimenovanieX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_VsegoListovX
        '
        Me.Text_VsegoListovX.Location = New System.Drawing.Point(484, 126)
        Me.Text_VsegoListovX.MaxLength = 0
        Me.Text_VsegoListovX.Name = "Text_VsegoListovX"
        Me.Text_VsegoListovX.Size = New System.Drawing.Size(45, 21)
        Me.Text_VsegoListovX.TabIndex = 19
        Me.Text_VsegoListovX.Text = "0"
        Me.Text_VsegoListovX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaX
        '
        Me.Text_NomerListaX.Location = New System.Drawing.Point(484, 99)
        Me.Text_NomerListaX.MaxLength = 0
        Me.Text_NomerListaX.Name = "Text_NomerListaX"
        Me.Text_NomerListaX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerListaX.TabIndex = 22
        Me.Text_NomerListaX.Text = "10"
        Me.Text_NomerListaX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciRadX
        '
        Me.Text_NomerStraniciRadX.Location = New System.Drawing.Point(598, 180)
        Me.Text_NomerStraniciRadX.MaxLength = 0
        Me.Text_NomerStraniciRadX.Name = "Text_NomerStraniciRadX"
        Me.Text_NomerStraniciRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerStraniciRadX.TabIndex = 111
        Me.Text_NomerStraniciRadX.Text = "3"
        Me.Text_NomerStraniciRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciY
        '
        Me.Text_NomerStraniciY.Location = New System.Drawing.Point(535, 180)
        Me.Text_NomerStraniciY.MaxLength = 0
        Me.Text_NomerStraniciY.Name = "Text_NomerStraniciY"
        Me.Text_NomerStraniciY.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerStraniciY.TabIndex = 110
        Me.Text_NomerStraniciY.Text = "9"
        Me.Text_NomerStraniciY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrY
        '
        Me.Text_ShifrY.Location = New System.Drawing.Point(535, 72)
        Me.Text_ShifrY.MaxLength = 0
        Me.Text_ShifrY.Name = "Text_ShifrY"
        Me.Text_ShifrY.Size = New System.Drawing.Size(45, 21)
        Me.Text_ShifrY.TabIndex = 16
        Me.Text_ShifrY.Text = "12,5"
        Me.Text_ShifrY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrX
        '
        Me.Text_ShifrX.Location = New System.Drawing.Point(484, 72)
        Me.Text_ShifrX.MaxLength = 0
        Me.Text_ShifrX.Name = "Text_ShifrX"
        Me.Text_ShifrX.Size = New System.Drawing.Size(45, 21)
        Me.Text_ShifrX.TabIndex = 15
        Me.Text_ShifrX.Text = "70"
        Me.Text_ShifrX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerStraniciX
        '
        Me.Text_NomerStraniciX.Location = New System.Drawing.Point(484, 180)
        Me.Text_NomerStraniciX.MaxLength = 0
        Me.Text_NomerStraniciX.Name = "Text_NomerStraniciX"
        Me.Text_NomerStraniciX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerStraniciX.TabIndex = 104
        Me.Text_NomerStraniciX.Text = "10"
        Me.Text_NomerStraniciX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_ShifrRadX
        '
        Me.Text_ShifrRadX.Location = New System.Drawing.Point(598, 72)
        Me.Text_ShifrRadX.MaxLength = 0
        Me.Text_ShifrRadX.Name = "Text_ShifrRadX"
        Me.Text_ShifrRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_ShifrRadX.TabIndex = 112
        Me.Text_ShifrRadX.Text = "2"
        Me.Text_ShifrRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_NomerListaRadX
        '
        Me.Text_NomerListaRadX.Location = New System.Drawing.Point(598, 99)
        Me.Text_NomerListaRadX.MaxLength = 0
        Me.Text_NomerListaRadX.Name = "Text_NomerListaRadX"
        Me.Text_NomerListaRadX.Size = New System.Drawing.Size(45, 21)
        Me.Text_NomerListaRadX.TabIndex = 113
        Me.Text_NomerListaRadX.Text = "2"
        Me.Text_NomerListaRadX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_NomerLista
        '
        Me.Check_NomerLista.AutoSize = True
        Me.Check_NomerLista.Checked = True
        Me.Check_NomerLista.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerLista.Location = New System.Drawing.Point(342, 102)
        Me.Check_NomerLista.Name = "Check_NomerLista"
        Me.Check_NomerLista.Size = New System.Drawing.Size(89, 17)
        Me.Check_NomerLista.TabIndex = 121
        Me.Check_NomerLista.Text = "Номер листа"
        Me.Check_NomerLista.UseVisualStyleBackColor = True
        '
        'Check_Shifr
        '
        Me.Check_Shifr.AutoSize = True
        Me.Check_Shifr.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Shifr.Location = New System.Drawing.Point(342, 75)
        Me.Check_Shifr.Name = "Check_Shifr"
        Me.Check_Shifr.Size = New System.Drawing.Size(56, 17)
        Me.Check_Shifr.TabIndex = 120
        Me.Check_Shifr.Text = "Шифр"
        Me.Check_Shifr.UseVisualStyleBackColor = True
        '
        'Check_VsegoListov
        '
        Me.Check_VsegoListov.AutoSize = True
        Me.Check_VsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_VsegoListov.Location = New System.Drawing.Point(342, 129)
        Me.Check_VsegoListov.Name = "Check_VsegoListov"
        Me.Check_VsegoListov.Size = New System.Drawing.Size(92, 17)
        Me.Check_VsegoListov.TabIndex = 122
        Me.Check_VsegoListov.Text = "Всего листов"
        Me.Check_VsegoListov.UseVisualStyleBackColor = True
        '
        'Check_Naimenovanie
        '
        Me.Check_Naimenovanie.AutoSize = True
        Me.Check_Naimenovanie.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_Naimenovanie.Location = New System.Drawing.Point(342, 156)
        Me.Check_Naimenovanie.Name = "Check_Naimenovanie"
        Me.Check_Naimenovanie.Size = New System.Drawing.Size(99, 17)
        Me.Check_Naimenovanie.TabIndex = 123
        Me.Check_Naimenovanie.Text = "Наименование"
        Me.Check_Naimenovanie.UseVisualStyleBackColor = True
        '
        'Check_User10
        '
        Me.Check_User10.AutoSize = True
        Me.Check_User10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User10.Location = New System.Drawing.Point(342, 507)
        Me.Check_User10.Name = "Check_User10"
        Me.Check_User10.Size = New System.Drawing.Size(63, 17)
        Me.Check_User10.TabIndex = 125
        Me.Check_User10.Text = "User 10"
        Me.Check_User10.UseVisualStyleBackColor = True
        '
        'Check_User9
        '
        Me.Check_User9.AutoSize = True
        Me.Check_User9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User9.Location = New System.Drawing.Point(342, 480)
        Me.Check_User9.Name = "Check_User9"
        Me.Check_User9.Size = New System.Drawing.Size(57, 17)
        Me.Check_User9.TabIndex = 126
        Me.Check_User9.Text = "User 9"
        Me.Check_User9.UseVisualStyleBackColor = True
        '
        'Check_User8
        '
        Me.Check_User8.AutoSize = True
        Me.Check_User8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User8.Location = New System.Drawing.Point(342, 453)
        Me.Check_User8.Name = "Check_User8"
        Me.Check_User8.Size = New System.Drawing.Size(57, 17)
        Me.Check_User8.TabIndex = 127
        Me.Check_User8.Text = "User 8"
        Me.Check_User8.UseVisualStyleBackColor = True
        '
        'Check_User7
        '
        Me.Check_User7.AutoSize = True
        Me.Check_User7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User7.Location = New System.Drawing.Point(342, 426)
        Me.Check_User7.Name = "Check_User7"
        Me.Check_User7.Size = New System.Drawing.Size(57, 17)
        Me.Check_User7.TabIndex = 128
        Me.Check_User7.Text = "User 7"
        Me.Check_User7.UseVisualStyleBackColor = True
        '
        'Check_User6
        '
        Me.Check_User6.AutoSize = True
        Me.Check_User6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User6.Location = New System.Drawing.Point(342, 399)
        Me.Check_User6.Name = "Check_User6"
        Me.Check_User6.Size = New System.Drawing.Size(57, 17)
        Me.Check_User6.TabIndex = 129
        Me.Check_User6.Text = "User 6"
        Me.Check_User6.UseVisualStyleBackColor = True
        '
        'Check_User5
        '
        Me.Check_User5.AutoSize = True
        Me.Check_User5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User5.Location = New System.Drawing.Point(342, 372)
        Me.Check_User5.Name = "Check_User5"
        Me.Check_User5.Size = New System.Drawing.Size(57, 17)
        Me.Check_User5.TabIndex = 130
        Me.Check_User5.Text = "User 5"
        Me.Check_User5.UseVisualStyleBackColor = True
        '
        'Check_User3
        '
        Me.Check_User3.AutoSize = True
        Me.Check_User3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User3.Location = New System.Drawing.Point(342, 318)
        Me.Check_User3.Name = "Check_User3"
        Me.Check_User3.Size = New System.Drawing.Size(57, 17)
        Me.Check_User3.TabIndex = 132
        Me.Check_User3.Text = "User 3"
        Me.Check_User3.UseVisualStyleBackColor = True
        '
        'Check_User2
        '
        Me.Check_User2.AutoSize = True
        Me.Check_User2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User2.Location = New System.Drawing.Point(342, 291)
        Me.Check_User2.Name = "Check_User2"
        Me.Check_User2.Size = New System.Drawing.Size(57, 17)
        Me.Check_User2.TabIndex = 133
        Me.Check_User2.Text = "User 2"
        Me.Check_User2.UseVisualStyleBackColor = True
        '
        'Check_User1
        '
        Me.Check_User1.AutoSize = True
        Me.Check_User1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User1.Location = New System.Drawing.Point(342, 263)
        Me.Check_User1.Name = "Check_User1"
        Me.Check_User1.Size = New System.Drawing.Size(57, 17)
        Me.Check_User1.TabIndex = 134
        Me.Check_User1.Text = "User 1"
        Me.Check_User1.UseVisualStyleBackColor = True
        '
        'Check_User4
        '
        Me.Check_User4.AutoSize = True
        Me.Check_User4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_User4.Location = New System.Drawing.Point(342, 344)
        Me.Check_User4.Name = "Check_User4"
        Me.Check_User4.Size = New System.Drawing.Size(57, 17)
        Me.Check_User4.TabIndex = 131
        Me.Check_User4.Text = "User 4"
        Me.Check_User4.UseVisualStyleBackColor = True
        '
        'Text_User9X
        '
        Me.Text_User9X.Location = New System.Drawing.Point(484, 477)
        Me.Text_User9X.Name = "Text_User9X"
        Me.Text_User9X.Size = New System.Drawing.Size(45, 21)
        Me.Text_User9X.TabIndex = 126
        Me.Text_User9X.Text = "0"
        Me.Text_User9X.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_PoiskStampForm6
        '
        Me.Check_PoiskStampForm6.AutoSize = True
        Me.Check_PoiskStampForm6.Checked = True
        Me.Check_PoiskStampForm6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_PoiskStampForm6.Location = New System.Drawing.Point(6, 30)
        Me.Check_PoiskStampForm6.Name = "Check_PoiskStampForm6"
        Me.Check_PoiskStampForm6.Size = New System.Drawing.Size(210, 17)
        Me.Check_PoiskStampForm6.TabIndex = 23
        Me.Check_PoiskStampForm6.Text = "Производить поиск штампа Форма 6"
        Me.Check_PoiskStampForm6.UseVisualStyleBackColor = True
        '
        'Panel_Format1
        '
        Me.Panel_Format1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Format1.Controls.Add(Me.Panel_Format2)
        Me.Panel_Format1.Location = New System.Drawing.Point(6, 72)
        Me.Panel_Format1.Name = "Panel_Format1"
        Me.Panel_Format1.Size = New System.Drawing.Size(212, 164)
        Me.Panel_Format1.TabIndex = 123
        '
        'Panel_Format2
        '
        Me.Panel_Format2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Format2.Controls.Add(Me.TXT_VramkeNomerStranici)
        Me.Panel_Format2.Controls.Add(Me.Panel_Format3)
        Me.Panel_Format2.Controls.Add(Me.Text_StampDopusk)
        Me.Panel_Format2.Controls.Add(Me.Text_StampVisota)
        Me.Panel_Format2.Controls.Add(Me.TXT_PlusMinus)
        Me.Panel_Format2.Controls.Add(Me.TXT_StampVisota)
        Me.Panel_Format2.Location = New System.Drawing.Point(5, 5)
        Me.Panel_Format2.Name = "Panel_Format2"
        Me.Panel_Format2.Size = New System.Drawing.Size(200, 152)
        Me.Panel_Format2.TabIndex = 115
        '
        'TXT_VramkeNomerStranici
        '
        Me.TXT_VramkeNomerStranici.AutoSize = True
        Me.TXT_VramkeNomerStranici.Location = New System.Drawing.Point(88, 7)
        Me.TXT_VramkeNomerStranici.Name = "TXT_VramkeNomerStranici"
        Me.TXT_VramkeNomerStranici.Size = New System.Drawing.Size(90, 13)
        Me.TXT_VramkeNomerStranici.TabIndex = 112
        Me.TXT_VramkeNomerStranici.Text = "Номер страницы"
        '
        'Panel_Format3
        '
        Me.Panel_Format3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Format3.Controls.Add(Me.TXT_VramkeList)
        Me.Panel_Format3.Controls.Add(Me.TXT_VramkeShifr)
        Me.Panel_Format3.Location = New System.Drawing.Point(70, 90)
        Me.Panel_Format3.Name = "Panel_Format3"
        Me.Panel_Format3.Size = New System.Drawing.Size(129, 61)
        Me.Panel_Format3.TabIndex = 111
        '
        'TXT_VramkeList
        '
        Me.TXT_VramkeList.AutoSize = True
        Me.TXT_VramkeList.Location = New System.Drawing.Point(38, 23)
        Me.TXT_VramkeList.Name = "TXT_VramkeList"
        Me.TXT_VramkeList.Size = New System.Drawing.Size(38, 13)
        Me.TXT_VramkeList.TabIndex = 91
        Me.TXT_VramkeList.Text = "Номер"
        '
        'TXT_VramkeShifr
        '
        Me.TXT_VramkeShifr.AutoSize = True
        Me.TXT_VramkeShifr.Location = New System.Drawing.Point(42, 3)
        Me.TXT_VramkeShifr.Name = "TXT_VramkeShifr"
        Me.TXT_VramkeShifr.Size = New System.Drawing.Size(37, 13)
        Me.TXT_VramkeShifr.TabIndex = 87
        Me.TXT_VramkeShifr.Text = "Шифр"
        '
        'Text_StampDopusk
        '
        Me.Text_StampDopusk.Location = New System.Drawing.Point(164, 66)
        Me.Text_StampDopusk.MaxLength = 0
        Me.Text_StampDopusk.Name = "Text_StampDopusk"
        Me.Text_StampDopusk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_StampDopusk.Size = New System.Drawing.Size(31, 21)
        Me.Text_StampDopusk.TabIndex = 111
        Me.Text_StampDopusk.Text = "2"
        Me.Text_StampDopusk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Text_StampVisota
        '
        Me.Text_StampVisota.Location = New System.Drawing.Point(100, 66)
        Me.Text_StampVisota.MaxLength = 0
        Me.Text_StampVisota.Name = "Text_StampVisota"
        Me.Text_StampVisota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_StampVisota.Size = New System.Drawing.Size(31, 21)
        Me.Text_StampVisota.TabIndex = 24
        Me.Text_StampVisota.Text = "20"
        Me.Text_StampVisota.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_PlusMinus
        '
        Me.TXT_PlusMinus.AutoSize = True
        Me.TXT_PlusMinus.Location = New System.Drawing.Point(137, 69)
        Me.TXT_PlusMinus.Name = "TXT_PlusMinus"
        Me.TXT_PlusMinus.Size = New System.Drawing.Size(22, 13)
        Me.TXT_PlusMinus.TabIndex = 110
        Me.TXT_PlusMinus.Text = "+ -"
        '
        'TXT_StampVisota
        '
        Me.TXT_StampVisota.AutoSize = True
        Me.TXT_StampVisota.Location = New System.Drawing.Point(3, 70)
        Me.TXT_StampVisota.Name = "TXT_StampVisota"
        Me.TXT_StampVisota.Size = New System.Drawing.Size(88, 13)
        Me.TXT_StampVisota.TabIndex = 89
        Me.TXT_StampVisota.Text = "Штамп высота :"
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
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
        Me.Button_Save.Location = New System.Drawing.Point(458, 600)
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
        Me.TXT_Name.Size = New System.Drawing.Size(402, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Поиск информации в штампе - последующие листы - Форма 6"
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
        Me.TXT_Profil.TabIndex = 153
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormTempNastrShtampF6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Check_User10)
        Me.Controls.Add(Me.Text_User10RadY)
        Me.Controls.Add(Me.Text_User3RadX)
        Me.Controls.Add(Me.Text_User10RadX)
        Me.Controls.Add(Me.Text_User9RadY)
        Me.Controls.Add(Me.Text_User10Y)
        Me.Controls.Add(Me.Text_User2RadX)
        Me.Controls.Add(Me.Text_User10X)
        Me.Controls.Add(Me.Text_User9RadX)
        Me.Controls.Add(Me.Text_User8RadY)
        Me.Controls.Add(Me.Check_User9)
        Me.Controls.Add(Me.Text_User3X)
        Me.Controls.Add(Me.Text_User9Y)
        Me.Controls.Add(Me.Text_User8RadX)
        Me.Controls.Add(Me.Text_User7RadY)
        Me.Controls.Add(Me.Check_Izm)
        Me.Controls.Add(Me.Text_User7RadX)
        Me.Controls.Add(Me.Text_User8Y)
        Me.Controls.Add(Me.Text_User6RadY)
        Me.Controls.Add(Me.Text_User9X)
        Me.Controls.Add(Me.Check_User8)
        Me.Controls.Add(Me.Text_User2X)
        Me.Controls.Add(Me.Text_User6RadX)
        Me.Controls.Add(Me.Text_User8X)
        Me.Controls.Add(Me.Text_User5RadY)
        Me.Controls.Add(Me.Text_User7Y)
        Me.Controls.Add(Me.Text_User4RadX)
        Me.Controls.Add(Me.Text_User5RadX)
        Me.Controls.Add(Me.Text_User4RadY)
        Me.Controls.Add(Me.Text_User7X)
        Me.Controls.Add(Me.Check_User7)
        Me.Controls.Add(Me.Text_User6Y)
        Me.Controls.Add(Me.Text_IzmRadY)
        Me.Controls.Add(Me.Panel_Format1)
        Me.Controls.Add(Me.Text_IzmRadX)
        Me.Controls.Add(Me.Text_User5Y)
        Me.Controls.Add(Me.Text_User6X)
        Me.Controls.Add(Me.Text_User3RadY)
        Me.Controls.Add(Me.Text_User1RadX)
        Me.Controls.Add(Me.Text_IzmY)
        Me.Controls.Add(Me.Check_User6)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Text_User4Y)
        Me.Controls.Add(Me.Text_IzmX)
        Me.Controls.Add(Me.Text_User5X)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Text_User2RadY)
        Me.Controls.Add(Me.Text_User3Y)
        Me.Controls.Add(Me.Check_User5)
        Me.Controls.Add(Me.TXT_PlusMinus1)
        Me.Controls.Add(Me.Text_User4X)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Check_PoiskStampForm6)
        Me.Controls.Add(Me.Text_User2Y)
        Me.Controls.Add(Me.Text_User1RadY)
        Me.Controls.Add(Me.Text_ShifrRadY)
        Me.Controls.Add(Me.Check_User1)
        Me.Controls.Add(Me.TXT_Radius)
        Me.Controls.Add(Me.TXT_CoordH)
        Me.Controls.Add(Me.Check_Shifr)
        Me.Controls.Add(Me.Text_User1Y)
        Me.Controls.Add(Me.Text_ShifrX)
        Me.Controls.Add(Me.Text_ShifrY)
        Me.Controls.Add(Me.Text_ShifrRadX)
        Me.Controls.Add(Me.Text_NomerListaX)
        Me.Controls.Add(Me.Check_User3)
        Me.Controls.Add(Me.Text_NomerListaY)
        Me.Controls.Add(Me.Text_NomerListaRadX)
        Me.Controls.Add(Me.Text_NomerListaRadY)
        Me.Controls.Add(Me.Check_NomerLista)
        Me.Controls.Add(Me.Text_User1X)
        Me.Controls.Add(Me.Text_ReviziaRadY)
        Me.Controls.Add(Me.Text_NomerStraniciRadY)
        Me.Controls.Add(Me.Text_VsegoListovX)
        Me.Controls.Add(Me.Text_VsegoListovY)
        Me.Controls.Add(Me.Check_User2)
        Me.Controls.Add(Me.Text_NaimenovanieRadY)
        Me.Controls.Add(Me.Text_VsegoListovRadX)
        Me.Controls.Add(Me.Text_VsegoListovRadY)
        Me.Controls.Add(Me.Check_VsegoListov)
        Me.Controls.Add(Me.Text_NaimenovanieX)
        Me.Controls.Add(Me.Text_NaimenovanieY)
        Me.Controls.Add(Me.Text_NaimenovanieRadX)
        Me.Controls.Add(Me.Check_Naimenovanie)
        Me.Controls.Add(Me.Text_NomerStraniciX)
        Me.Controls.Add(Me.Text_NomerStraniciY)
        Me.Controls.Add(Me.Check_User4)
        Me.Controls.Add(Me.Text_NomerStraniciRadX)
        Me.Controls.Add(Me.Check_NomerStranici)
        Me.Controls.Add(Me.Text_ReviziaX)
        Me.Controls.Add(Me.Text_ReviziaY)
        Me.Controls.Add(Me.Text_ReviziaRadX)
        Me.Controls.Add(Me.Check_Revizia)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrShtampF6"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Panel_Format1.ResumeLayout(False)
        Me.Panel_Format2.ResumeLayout(False)
        Me.Panel_Format2.PerformLayout()
        Me.Panel_Format3.ResumeLayout(False)
        Me.Panel_Format3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
