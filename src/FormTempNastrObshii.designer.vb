<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrObshii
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
    Public WithEvents Check_UpdateTablPrint As System.Windows.Forms.CheckBox
    Public WithEvents Button_IspravitTARGET As System.Windows.Forms.Button
    Public WithEvents Check_UchetMashtabDopusk As System.Windows.Forms.CheckBox
    Public WithEvents Check_AutoViewportOffOn As System.Windows.Forms.CheckBox
    Public WithEvents Check_ZOOMNaitiFormati As System.Windows.Forms.CheckBox
    Public WithEvents Check_ZoomPeredViborRamkoi As System.Windows.Forms.CheckBox
    Public WithEvents Check_UstanovitVidSverhu As System.Windows.Forms.CheckBox
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Check_2DPoliLWpoly As System.Windows.Forms.CheckBox
    Public WithEvents Check_ZoomPrint As System.Windows.Forms.CheckBox
    Public WithEvents Check_Regen As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNastrObshii))
        Me.Check_2DPoliLWpoly = New System.Windows.Forms.CheckBox()
        Me.Check_ZoomPrint = New System.Windows.Forms.CheckBox()
        Me.Check_Regen = New System.Windows.Forms.CheckBox()
        Me.Group_DragDropTabl = New System.Windows.Forms.GroupBox()
        Me.Radio_TablDragDropOpenFindPublish = New System.Windows.Forms.RadioButton()
        Me.Check_TablDragDropActiv = New System.Windows.Forms.CheckBox()
        Me.Radio_TablDragDropOpenFindPrint = New System.Windows.Forms.RadioButton()
        Me.Check_ProverkaOdinakovNomer = New System.Windows.Forms.CheckBox()
        Me.Group_PoslePoisk = New System.Windows.Forms.GroupBox()
        Me.Check_VidelitPoslePoiska = New System.Windows.Forms.CheckBox()
        Me.Radio_PoslePoiskActiveRevers = New System.Windows.Forms.RadioButton()
        Me.Radio_PoslePoiskActiveCAD = New System.Windows.Forms.RadioButton()
        Me.Group_Videlenie = New System.Windows.Forms.GroupBox()
        Me.Group_PosleVidelit = New System.Windows.Forms.GroupBox()
        Me.Radio_NeVidelitActiveCAD = New System.Windows.Forms.RadioButton()
        Me.Radio_NeVidelitActiveRevers = New System.Windows.Forms.RadioButton()
        Me.Text_VidelitAddNomerList = New System.Windows.Forms.TextBox()
        Me.Group_PeredVidelit = New System.Windows.Forms.GroupBox()
        Me.Radio_VidelitActiveCAD = New System.Windows.Forms.RadioButton()
        Me.Radio_VidelitActiveRevers = New System.Windows.Forms.RadioButton()
        Me.Check_VidelitZoomAll = New System.Windows.Forms.CheckBox()
        Me.TXT_VidelitAddNomerList = New System.Windows.Forms.Label()
        Me.Check_VidelitAddNomerList = New System.Windows.Forms.CheckBox()
        Me.Picture_Videlenie = New System.Windows.Forms.PictureBox()
        Me.Check_ZadanieVseOpenFile = New System.Windows.Forms.CheckBox()
        Me.Check_UstanovitVidSverhu = New System.Windows.Forms.CheckBox()
        Me.Check_ZOOMNaitiFormati = New System.Windows.Forms.CheckBox()
        Me.Check_IgnorDublicatRamka = New System.Windows.Forms.CheckBox()
        Me.Check_ZoomPeredViborRamkoi = New System.Windows.Forms.CheckBox()
        Me.Check_UchetMashtabDopusk = New System.Windows.Forms.CheckBox()
        Me.Check_UstanovitVidSverhuPublish = New System.Windows.Forms.CheckBox()
        Me.Check_UpdateTablPrint = New System.Windows.Forms.CheckBox()
        Me.Check_OpenSpisokOpenFile = New System.Windows.Forms.CheckBox()
        Me.Check_RazvernutWindowState = New System.Windows.Forms.CheckBox()
        Me.Check_PublishPrinter = New System.Windows.Forms.CheckBox()
        Me.Group_ZamenaCpecSimvol = New System.Windows.Forms.GroupBox()
        Me.Radio_UdalitCpecSimvol = New System.Windows.Forms.RadioButton()
        Me.Radio_ZamenaCpecSimvolNaSlech = New System.Windows.Forms.RadioButton()
        Me.Radio_ZamenaCpecSimvolNaProbel = New System.Windows.Forms.RadioButton()
        Me.Button_IspravitTARGET = New System.Windows.Forms.Button()
        Me.Check_AutoViewportOffOn = New System.Windows.Forms.CheckBox()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Check_RazvernutWindowAll = New System.Windows.Forms.CheckBox()
        Me.Group_PeredPoiskFormat = New System.Windows.Forms.GroupBox()
        Me.Group_PeredPrint = New System.Windows.Forms.GroupBox()
        Me.Group_DragDropTabl.SuspendLayout()
        Me.Group_PoslePoisk.SuspendLayout()
        Me.Group_Videlenie.SuspendLayout()
        Me.Group_PosleVidelit.SuspendLayout()
        Me.Group_PeredVidelit.SuspendLayout()
        CType(Me.Picture_Videlenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group_ZamenaCpecSimvol.SuspendLayout()
        Me.Group_PeredPoiskFormat.SuspendLayout()
        Me.Group_PeredPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_2DPoliLWpoly
        '
        Me.Check_2DPoliLWpoly.AutoSize = True
        Me.Check_2DPoliLWpoly.Location = New System.Drawing.Point(6, 135)
        Me.Check_2DPoliLWpoly.Name = "Check_2DPoliLWpoly"
        Me.Check_2DPoliLWpoly.Size = New System.Drawing.Size(355, 17)
        Me.Check_2DPoliLWpoly.TabIndex = 4
        Me.Check_2DPoliLWpoly.Text = "Принудительно преобразовывать 2D полилинии перед поиском."
        Me.Check_2DPoliLWpoly.UseVisualStyleBackColor = True
        '
        'Check_ZoomPrint
        '
        Me.Check_ZoomPrint.AutoSize = True
        Me.Check_ZoomPrint.Checked = True
        Me.Check_ZoomPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ZoomPrint.Location = New System.Drawing.Point(6, 43)
        Me.Check_ZoomPrint.Name = "Check_ZoomPrint"
        Me.Check_ZoomPrint.Size = New System.Drawing.Size(215, 17)
        Me.Check_ZoomPrint.TabIndex = 2
        Me.Check_ZoomPrint.Text = "Зуммировать формат перед печатью"
        Me.Check_ZoomPrint.UseVisualStyleBackColor = True
        '
        'Check_Regen
        '
        Me.Check_Regen.AutoSize = True
        Me.Check_Regen.Location = New System.Drawing.Point(6, 20)
        Me.Check_Regen.Name = "Check_Regen"
        Me.Check_Regen.Size = New System.Drawing.Size(191, 17)
        Me.Check_Regen.TabIndex = 1
        Me.Check_Regen.Text = "Регенерировать перед печатью"
        Me.Check_Regen.UseVisualStyleBackColor = True
        '
        'Group_DragDropTabl
        '
        Me.Group_DragDropTabl.Controls.Add(Me.Radio_TablDragDropOpenFindPublish)
        Me.Group_DragDropTabl.Controls.Add(Me.Check_TablDragDropActiv)
        Me.Group_DragDropTabl.Controls.Add(Me.Radio_TablDragDropOpenFindPrint)
        Me.Group_DragDropTabl.Location = New System.Drawing.Point(501, 242)
        Me.Group_DragDropTabl.Name = "Group_DragDropTabl"
        Me.Group_DragDropTabl.Size = New System.Drawing.Size(350, 66)
        Me.Group_DragDropTabl.TabIndex = 122
        Me.Group_DragDropTabl.TabStop = False
        Me.Group_DragDropTabl.Text = "Обработка перетаскиванием файлов в таблицу"
        '
        'Radio_TablDragDropOpenFindPublish
        '
        Me.Radio_TablDragDropOpenFindPublish.AutoSize = True
        Me.Radio_TablDragDropOpenFindPublish.Location = New System.Drawing.Point(114, 43)
        Me.Radio_TablDragDropOpenFindPublish.Name = "Radio_TablDragDropOpenFindPublish"
        Me.Radio_TablDragDropOpenFindPublish.Size = New System.Drawing.Size(207, 17)
        Me.Radio_TablDragDropOpenFindPublish.TabIndex = 3
        Me.Radio_TablDragDropOpenFindPublish.Text = "Открыть, найти, Публикация в PDF"
        Me.Radio_TablDragDropOpenFindPublish.UseVisualStyleBackColor = True
        '
        'Check_TablDragDropActiv
        '
        Me.Check_TablDragDropActiv.AutoSize = True
        Me.Check_TablDragDropActiv.Location = New System.Drawing.Point(6, 20)
        Me.Check_TablDragDropActiv.Name = "Check_TablDragDropActiv"
        Me.Check_TablDragDropActiv.Size = New System.Drawing.Size(99, 17)
        Me.Check_TablDragDropActiv.TabIndex = 0
        Me.Check_TablDragDropActiv.Text = "Активировать"
        Me.Check_TablDragDropActiv.UseVisualStyleBackColor = True
        '
        'Radio_TablDragDropOpenFindPrint
        '
        Me.Radio_TablDragDropOpenFindPrint.AutoSize = True
        Me.Radio_TablDragDropOpenFindPrint.Checked = True
        Me.Radio_TablDragDropOpenFindPrint.Location = New System.Drawing.Point(114, 20)
        Me.Radio_TablDragDropOpenFindPrint.Name = "Radio_TablDragDropOpenFindPrint"
        Me.Radio_TablDragDropOpenFindPrint.Size = New System.Drawing.Size(152, 17)
        Me.Radio_TablDragDropOpenFindPrint.TabIndex = 4
        Me.Radio_TablDragDropOpenFindPrint.TabStop = True
        Me.Radio_TablDragDropOpenFindPrint.Text = "Открыть, найти, Печать"
        Me.Radio_TablDragDropOpenFindPrint.UseVisualStyleBackColor = True
        '
        'Check_ProverkaOdinakovNomer
        '
        Me.Check_ProverkaOdinakovNomer.AutoSize = True
        Me.Check_ProverkaOdinakovNomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ProverkaOdinakovNomer.Location = New System.Drawing.Point(6, 66)
        Me.Check_ProverkaOdinakovNomer.Name = "Check_ProverkaOdinakovNomer"
        Me.Check_ProverkaOdinakovNomer.Size = New System.Drawing.Size(186, 17)
        Me.Check_ProverkaOdinakovNomer.TabIndex = 44
        Me.Check_ProverkaOdinakovNomer.Text = "Проверка одинаковых номеров"
        Me.Check_ProverkaOdinakovNomer.UseVisualStyleBackColor = True
        '
        'Group_PoslePoisk
        '
        Me.Group_PoslePoisk.Controls.Add(Me.Check_VidelitPoslePoiska)
        Me.Group_PoslePoisk.Controls.Add(Me.Radio_PoslePoiskActiveRevers)
        Me.Group_PoslePoisk.Controls.Add(Me.Radio_PoslePoiskActiveCAD)
        Me.Group_PoslePoisk.Controls.Add(Me.Check_ProverkaOdinakovNomer)
        Me.Group_PoslePoisk.Location = New System.Drawing.Point(6, 186)
        Me.Group_PoslePoisk.Name = "Group_PoslePoisk"
        Me.Group_PoslePoisk.Size = New System.Drawing.Size(480, 85)
        Me.Group_PoslePoisk.TabIndex = 117
        Me.Group_PoslePoisk.TabStop = False
        Me.Group_PoslePoisk.Text = "После поиска форматов"
        '
        'Check_VidelitPoslePoiska
        '
        Me.Check_VidelitPoslePoiska.AutoSize = True
        Me.Check_VidelitPoslePoiska.Location = New System.Drawing.Point(6, 43)
        Me.Check_VidelitPoslePoiska.Name = "Check_VidelitPoslePoiska"
        Me.Check_VidelitPoslePoiska.Size = New System.Drawing.Size(337, 17)
        Me.Check_VidelitPoslePoiska.TabIndex = 46
        Me.Check_VidelitPoslePoiska.Text = "После поиска автоматически выделить найденные форматы"
        Me.Check_VidelitPoslePoiska.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskActiveRevers
        '
        Me.Radio_PoslePoiskActiveRevers.AutoSize = True
        Me.Radio_PoslePoiskActiveRevers.Checked = True
        Me.Radio_PoslePoiskActiveRevers.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_PoslePoiskActiveRevers.Location = New System.Drawing.Point(6, 20)
        Me.Radio_PoslePoiskActiveRevers.Name = "Radio_PoslePoiskActiveRevers"
        Me.Radio_PoslePoiskActiveRevers.Size = New System.Drawing.Size(136, 17)
        Me.Radio_PoslePoiskActiveRevers.TabIndex = 42
        Me.Radio_PoslePoiskActiveRevers.TabStop = True
        Me.Radio_PoslePoiskActiveRevers.Text = "Активировать Реверс"
        Me.Radio_PoslePoiskActiveRevers.UseVisualStyleBackColor = True
        '
        'Radio_PoslePoiskActiveCAD
        '
        Me.Radio_PoslePoiskActiveCAD.AutoSize = True
        Me.Radio_PoslePoiskActiveCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_PoslePoiskActiveCAD.Location = New System.Drawing.Point(174, 20)
        Me.Radio_PoslePoiskActiveCAD.Name = "Radio_PoslePoiskActiveCAD"
        Me.Radio_PoslePoiskActiveCAD.Size = New System.Drawing.Size(122, 17)
        Me.Radio_PoslePoiskActiveCAD.TabIndex = 43
        Me.Radio_PoslePoiskActiveCAD.Text = "Активировать CAD"
        Me.Radio_PoslePoiskActiveCAD.UseVisualStyleBackColor = True
        '
        'Group_Videlenie
        '
        Me.Group_Videlenie.Controls.Add(Me.Group_PosleVidelit)
        Me.Group_Videlenie.Controls.Add(Me.Text_VidelitAddNomerList)
        Me.Group_Videlenie.Controls.Add(Me.Group_PeredVidelit)
        Me.Group_Videlenie.Controls.Add(Me.Check_VidelitZoomAll)
        Me.Group_Videlenie.Controls.Add(Me.TXT_VidelitAddNomerList)
        Me.Group_Videlenie.Controls.Add(Me.Check_VidelitAddNomerList)
        Me.Group_Videlenie.Controls.Add(Me.Picture_Videlenie)
        Me.Group_Videlenie.Location = New System.Drawing.Point(501, 25)
        Me.Group_Videlenie.Name = "Group_Videlenie"
        Me.Group_Videlenie.Size = New System.Drawing.Size(350, 115)
        Me.Group_Videlenie.TabIndex = 116
        Me.Group_Videlenie.TabStop = False
        Me.Group_Videlenie.Text = "Выделение форматов по команде кнопок"
        '
        'Group_PosleVidelit
        '
        Me.Group_PosleVidelit.Controls.Add(Me.Radio_NeVidelitActiveCAD)
        Me.Group_PosleVidelit.Controls.Add(Me.Radio_NeVidelitActiveRevers)
        Me.Group_PosleVidelit.Location = New System.Drawing.Point(164, 69)
        Me.Group_PosleVidelit.Name = "Group_PosleVidelit"
        Me.Group_PosleVidelit.Size = New System.Drawing.Size(140, 40)
        Me.Group_PosleVidelit.TabIndex = 41
        Me.Group_PosleVidelit.TabStop = False
        Me.Group_PosleVidelit.Text = "Активировать после"
        '
        'Radio_NeVidelitActiveCAD
        '
        Me.Radio_NeVidelitActiveCAD.AutoSize = True
        Me.Radio_NeVidelitActiveCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_NeVidelitActiveCAD.Location = New System.Drawing.Point(80, 16)
        Me.Radio_NeVidelitActiveCAD.Name = "Radio_NeVidelitActiveCAD"
        Me.Radio_NeVidelitActiveCAD.Size = New System.Drawing.Size(46, 17)
        Me.Radio_NeVidelitActiveCAD.TabIndex = 43
        Me.Radio_NeVidelitActiveCAD.Text = "CAD"
        Me.Radio_NeVidelitActiveCAD.UseVisualStyleBackColor = True
        '
        'Radio_NeVidelitActiveRevers
        '
        Me.Radio_NeVidelitActiveRevers.AutoSize = True
        Me.Radio_NeVidelitActiveRevers.Checked = True
        Me.Radio_NeVidelitActiveRevers.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Radio_NeVidelitActiveRevers.Location = New System.Drawing.Point(6, 16)
        Me.Radio_NeVidelitActiveRevers.Name = "Radio_NeVidelitActiveRevers"
        Me.Radio_NeVidelitActiveRevers.Size = New System.Drawing.Size(60, 17)
        Me.Radio_NeVidelitActiveRevers.TabIndex = 42
        Me.Radio_NeVidelitActiveRevers.TabStop = True
        Me.Radio_NeVidelitActiveRevers.Text = "Реверс"
        Me.Radio_NeVidelitActiveRevers.UseVisualStyleBackColor = True
        '
        'Text_VidelitAddNomerList
        '
        Me.Text_VidelitAddNomerList.Location = New System.Drawing.Point(303, 26)
        Me.Text_VidelitAddNomerList.Margin = New System.Windows.Forms.Padding(1)
        Me.Text_VidelitAddNomerList.Name = "Text_VidelitAddNomerList"
        Me.Text_VidelitAddNomerList.Size = New System.Drawing.Size(25, 21)
        Me.Text_VidelitAddNomerList.TabIndex = 2
        Me.Text_VidelitAddNomerList.Text = "2"
        Me.Text_VidelitAddNomerList.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Group_PeredVidelit
        '
        Me.Group_PeredVidelit.Controls.Add(Me.Radio_VidelitActiveCAD)
        Me.Group_PeredVidelit.Controls.Add(Me.Radio_VidelitActiveRevers)
        Me.Group_PeredVidelit.Location = New System.Drawing.Point(6, 69)
        Me.Group_PeredVidelit.Name = "Group_PeredVidelit"
        Me.Group_PeredVidelit.Size = New System.Drawing.Size(140, 40)
        Me.Group_PeredVidelit.TabIndex = 40
        Me.Group_PeredVidelit.TabStop = False
        Me.Group_PeredVidelit.Text = "Активировать перед"
        '
        'Radio_VidelitActiveCAD
        '
        Me.Radio_VidelitActiveCAD.AutoSize = True
        Me.Radio_VidelitActiveCAD.Checked = True
        Me.Radio_VidelitActiveCAD.Location = New System.Drawing.Point(80, 16)
        Me.Radio_VidelitActiveCAD.Name = "Radio_VidelitActiveCAD"
        Me.Radio_VidelitActiveCAD.Size = New System.Drawing.Size(46, 17)
        Me.Radio_VidelitActiveCAD.TabIndex = 43
        Me.Radio_VidelitActiveCAD.TabStop = True
        Me.Radio_VidelitActiveCAD.Text = "CAD"
        Me.Radio_VidelitActiveCAD.UseVisualStyleBackColor = True
        '
        'Radio_VidelitActiveRevers
        '
        Me.Radio_VidelitActiveRevers.AutoSize = True
        Me.Radio_VidelitActiveRevers.Location = New System.Drawing.Point(6, 16)
        Me.Radio_VidelitActiveRevers.Name = "Radio_VidelitActiveRevers"
        Me.Radio_VidelitActiveRevers.Size = New System.Drawing.Size(60, 17)
        Me.Radio_VidelitActiveRevers.TabIndex = 42
        Me.Radio_VidelitActiveRevers.Text = "Реверс"
        Me.Radio_VidelitActiveRevers.UseVisualStyleBackColor = True
        '
        'Check_VidelitZoomAll
        '
        Me.Check_VidelitZoomAll.AutoSize = True
        Me.Check_VidelitZoomAll.Checked = True
        Me.Check_VidelitZoomAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VidelitZoomAll.Location = New System.Drawing.Point(42, 43)
        Me.Check_VidelitZoomAll.Name = "Check_VidelitZoomAll"
        Me.Check_VidelitZoomAll.Size = New System.Drawing.Size(140, 17)
        Me.Check_VidelitZoomAll.TabIndex = 1
        Me.Check_VidelitZoomAll.Text = "Показать выделенное"
        Me.Check_VidelitZoomAll.UseVisualStyleBackColor = True
        '
        'TXT_VidelitAddNomerList
        '
        Me.TXT_VidelitAddNomerList.AutoSize = True
        Me.TXT_VidelitAddNomerList.Location = New System.Drawing.Point(204, 31)
        Me.TXT_VidelitAddNomerList.Name = "TXT_VidelitAddNomerList"
        Me.TXT_VidelitAddNomerList.Size = New System.Drawing.Size(95, 13)
        Me.TXT_VidelitAddNomerList.TabIndex = 3
        Me.TXT_VidelitAddNomerList.Text = "Высота текста 1/"
        '
        'Check_VidelitAddNomerList
        '
        Me.Check_VidelitAddNomerList.AutoSize = True
        Me.Check_VidelitAddNomerList.Checked = True
        Me.Check_VidelitAddNomerList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VidelitAddNomerList.Location = New System.Drawing.Point(42, 20)
        Me.Check_VidelitAddNomerList.Name = "Check_VidelitAddNomerList"
        Me.Check_VidelitAddNomerList.Size = New System.Drawing.Size(100, 17)
        Me.Check_VidelitAddNomerList.TabIndex = 0
        Me.Check_VidelitAddNomerList.Text = "Вписать номер"
        Me.Check_VidelitAddNomerList.UseVisualStyleBackColor = True
        '
        'Picture_Videlenie
        '
        Me.Picture_Videlenie.Image = CType(resources.GetObject("Picture_Videlenie.Image"), System.Drawing.Image)
        Me.Picture_Videlenie.Location = New System.Drawing.Point(6, 26)
        Me.Picture_Videlenie.Name = "Picture_Videlenie"
        Me.Picture_Videlenie.Size = New System.Drawing.Size(24, 32)
        Me.Picture_Videlenie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture_Videlenie.TabIndex = 124
        Me.Picture_Videlenie.TabStop = False
        '
        'Check_ZadanieVseOpenFile
        '
        Me.Check_ZadanieVseOpenFile.AutoSize = True
        Me.Check_ZadanieVseOpenFile.Checked = True
        Me.Check_ZadanieVseOpenFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ZadanieVseOpenFile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ZadanieVseOpenFile.Location = New System.Drawing.Point(12, 444)
        Me.Check_ZadanieVseOpenFile.Name = "Check_ZadanieVseOpenFile"
        Me.Check_ZadanieVseOpenFile.Size = New System.Drawing.Size(321, 17)
        Me.Check_ZadanieVseOpenFile.TabIndex = 118
        Me.Check_ZadanieVseOpenFile.Text = "Делить на Задание - для - Во всех открытых документах"
        Me.Check_ZadanieVseOpenFile.UseVisualStyleBackColor = True
        '
        'Check_UstanovitVidSverhu
        '
        Me.Check_UstanovitVidSverhu.AutoSize = True
        Me.Check_UstanovitVidSverhu.Checked = True
        Me.Check_UstanovitVidSverhu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UstanovitVidSverhu.Location = New System.Drawing.Point(6, 112)
        Me.Check_UstanovitVidSverhu.Name = "Check_UstanovitVidSverhu"
        Me.Check_UstanovitVidSverhu.Size = New System.Drawing.Size(428, 17)
        Me.Check_UstanovitVidSverhu.TabIndex = 10
        Me.Check_UstanovitVidSverhu.Text = "Установить вид ""Сверху"" перед поиском рамок. Не рекомендуется отключать"
        Me.Check_UstanovitVidSverhu.UseVisualStyleBackColor = True
        '
        'Check_ZOOMNaitiFormati
        '
        Me.Check_ZOOMNaitiFormati.AutoSize = True
        Me.Check_ZOOMNaitiFormati.Checked = True
        Me.Check_ZOOMNaitiFormati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ZOOMNaitiFormati.Location = New System.Drawing.Point(6, 89)
        Me.Check_ZOOMNaitiFormati.Name = "Check_ZOOMNaitiFormati"
        Me.Check_ZOOMNaitiFormati.Size = New System.Drawing.Size(381, 17)
        Me.Check_ZOOMNaitiFormati.TabIndex = 12
        Me.Check_ZOOMNaitiFormati.Text = "Зуммировать перед поиском рамок при команде ""Найти все форматы"""
        Me.Check_ZOOMNaitiFormati.UseVisualStyleBackColor = True
        '
        'Check_IgnorDublicatRamka
        '
        Me.Check_IgnorDublicatRamka.AutoSize = True
        Me.Check_IgnorDublicatRamka.Checked = True
        Me.Check_IgnorDublicatRamka.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_IgnorDublicatRamka.Location = New System.Drawing.Point(12, 517)
        Me.Check_IgnorDublicatRamka.Name = "Check_IgnorDublicatRamka"
        Me.Check_IgnorDublicatRamka.Size = New System.Drawing.Size(363, 17)
        Me.Check_IgnorDublicatRamka.TabIndex = 114
        Me.Check_IgnorDublicatRamka.Text = "Игнорировать дубликаты форматов при поиске в таблице печати"
        Me.Check_IgnorDublicatRamka.UseVisualStyleBackColor = True
        '
        'Check_ZoomPeredViborRamkoi
        '
        Me.Check_ZoomPeredViborRamkoi.AutoSize = True
        Me.Check_ZoomPeredViborRamkoi.Location = New System.Drawing.Point(6, 66)
        Me.Check_ZoomPeredViborRamkoi.Name = "Check_ZoomPeredViborRamkoi"
        Me.Check_ZoomPeredViborRamkoi.Size = New System.Drawing.Size(364, 17)
        Me.Check_ZoomPeredViborRamkoi.TabIndex = 11
        Me.Check_ZoomPeredViborRamkoi.Text = "Зуммировать перед поиском рамок при команде ""Выбрать рамкой"""
        Me.Check_ZoomPeredViborRamkoi.UseVisualStyleBackColor = True
        '
        'Check_UchetMashtabDopusk
        '
        Me.Check_UchetMashtabDopusk.AutoSize = True
        Me.Check_UchetMashtabDopusk.Checked = True
        Me.Check_UchetMashtabDopusk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UchetMashtabDopusk.Location = New System.Drawing.Point(12, 494)
        Me.Check_UchetMashtabDopusk.Name = "Check_UchetMashtabDopusk"
        Me.Check_UchetMashtabDopusk.Size = New System.Drawing.Size(219, 17)
        Me.Check_UchetMashtabDopusk.TabIndex = 19
        Me.Check_UchetMashtabDopusk.Text = "Учитывать масштаб рамок в ""Допуск"""
        Me.Check_UchetMashtabDopusk.UseVisualStyleBackColor = True
        '
        'Check_UstanovitVidSverhuPublish
        '
        Me.Check_UstanovitVidSverhuPublish.AutoSize = True
        Me.Check_UstanovitVidSverhuPublish.Checked = True
        Me.Check_UstanovitVidSverhuPublish.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UstanovitVidSverhuPublish.Location = New System.Drawing.Point(6, 66)
        Me.Check_UstanovitVidSverhuPublish.Name = "Check_UstanovitVidSverhuPublish"
        Me.Check_UstanovitVidSverhuPublish.Size = New System.Drawing.Size(465, 17)
        Me.Check_UstanovitVidSverhuPublish.TabIndex = 121
        Me.Check_UstanovitVidSverhuPublish.Text = "Установить вид ""Сверху"" перед Публикацией для OLE. Не рекомендуется отключать"
        Me.Check_UstanovitVidSverhuPublish.UseVisualStyleBackColor = True
        '
        'Check_UpdateTablPrint
        '
        Me.Check_UpdateTablPrint.AutoSize = True
        Me.Check_UpdateTablPrint.Checked = True
        Me.Check_UpdateTablPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UpdateTablPrint.Location = New System.Drawing.Point(12, 389)
        Me.Check_UpdateTablPrint.Name = "Check_UpdateTablPrint"
        Me.Check_UpdateTablPrint.Size = New System.Drawing.Size(430, 17)
        Me.Check_UpdateTablPrint.TabIndex = 38
        Me.Check_UpdateTablPrint.Text = "Обновить таблицу печати при выборе шаблона. Не рекомендуется отключать"
        Me.Check_UpdateTablPrint.UseVisualStyleBackColor = True
        '
        'Check_OpenSpisokOpenFile
        '
        Me.Check_OpenSpisokOpenFile.AutoSize = True
        Me.Check_OpenSpisokOpenFile.Checked = True
        Me.Check_OpenSpisokOpenFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_OpenSpisokOpenFile.Location = New System.Drawing.Point(12, 412)
        Me.Check_OpenSpisokOpenFile.Name = "Check_OpenSpisokOpenFile"
        Me.Check_OpenSpisokOpenFile.Size = New System.Drawing.Size(305, 17)
        Me.Check_OpenSpisokOpenFile.TabIndex = 122
        Me.Check_OpenSpisokOpenFile.Text = "Открывать файлы при открытии сохранённого списка"
        Me.Check_OpenSpisokOpenFile.UseVisualStyleBackColor = True
        '
        'Check_RazvernutWindowState
        '
        Me.Check_RazvernutWindowState.AutoSize = True
        Me.Check_RazvernutWindowState.Location = New System.Drawing.Point(6, 43)
        Me.Check_RazvernutWindowState.Name = "Check_RazvernutWindowState"
        Me.Check_RazvernutWindowState.Size = New System.Drawing.Size(287, 17)
        Me.Check_RazvernutWindowState.TabIndex = 123
        Me.Check_RazvernutWindowState.Text = "Развернуть окно CAD во весь экран перед поиском"
        Me.Check_RazvernutWindowState.UseVisualStyleBackColor = True
        '
        'Check_PublishPrinter
        '
        Me.Check_PublishPrinter.AutoSize = True
        Me.Check_PublishPrinter.Location = New System.Drawing.Point(513, 320)
        Me.Check_PublishPrinter.Name = "Check_PublishPrinter"
        Me.Check_PublishPrinter.Size = New System.Drawing.Size(222, 17)
        Me.Check_PublishPrinter.TabIndex = 120
        Me.Check_PublishPrinter.Text = "Использвать - Публикация на принтер"
        Me.Check_PublishPrinter.UseVisualStyleBackColor = True
        '
        'Group_ZamenaCpecSimvol
        '
        Me.Group_ZamenaCpecSimvol.Controls.Add(Me.Radio_UdalitCpecSimvol)
        Me.Group_ZamenaCpecSimvol.Controls.Add(Me.Radio_ZamenaCpecSimvolNaSlech)
        Me.Group_ZamenaCpecSimvol.Controls.Add(Me.Radio_ZamenaCpecSimvolNaProbel)
        Me.Group_ZamenaCpecSimvol.Location = New System.Drawing.Point(501, 146)
        Me.Group_ZamenaCpecSimvol.Name = "Group_ZamenaCpecSimvol"
        Me.Group_ZamenaCpecSimvol.Size = New System.Drawing.Size(350, 90)
        Me.Group_ZamenaCpecSimvol.TabIndex = 119
        Me.Group_ZamenaCpecSimvol.TabStop = False
        Me.Group_ZamenaCpecSimvol.Text = "Обработка специальных символов      > < | ? * / \ : """
        '
        'Radio_UdalitCpecSimvol
        '
        Me.Radio_UdalitCpecSimvol.AutoSize = True
        Me.Radio_UdalitCpecSimvol.Location = New System.Drawing.Point(6, 66)
        Me.Radio_UdalitCpecSimvol.Name = "Radio_UdalitCpecSimvol"
        Me.Radio_UdalitCpecSimvol.Size = New System.Drawing.Size(185, 17)
        Me.Radio_UdalitCpecSimvol.TabIndex = 2
        Me.Radio_UdalitCpecSimvol.Text = "Удалить специальные символы"
        Me.Radio_UdalitCpecSimvol.UseVisualStyleBackColor = True
        '
        'Radio_ZamenaCpecSimvolNaSlech
        '
        Me.Radio_ZamenaCpecSimvolNaSlech.AutoSize = True
        Me.Radio_ZamenaCpecSimvolNaSlech.Checked = True
        Me.Radio_ZamenaCpecSimvolNaSlech.Location = New System.Drawing.Point(6, 20)
        Me.Radio_ZamenaCpecSimvolNaSlech.Name = "Radio_ZamenaCpecSimvolNaSlech"
        Me.Radio_ZamenaCpecSimvolNaSlech.Size = New System.Drawing.Size(221, 17)
        Me.Radio_ZamenaCpecSimvolNaSlech.TabIndex = 0
        Me.Radio_ZamenaCpecSimvolNaSlech.TabStop = True
        Me.Radio_ZamenaCpecSimvolNaSlech.Text = "Заменить специальные символы на ""_"""
        Me.Radio_ZamenaCpecSimvolNaSlech.UseVisualStyleBackColor = True
        '
        'Radio_ZamenaCpecSimvolNaProbel
        '
        Me.Radio_ZamenaCpecSimvolNaProbel.AutoSize = True
        Me.Radio_ZamenaCpecSimvolNaProbel.Location = New System.Drawing.Point(6, 43)
        Me.Radio_ZamenaCpecSimvolNaProbel.Name = "Radio_ZamenaCpecSimvolNaProbel"
        Me.Radio_ZamenaCpecSimvolNaProbel.Size = New System.Drawing.Size(243, 17)
        Me.Radio_ZamenaCpecSimvolNaProbel.TabIndex = 1
        Me.Radio_ZamenaCpecSimvolNaProbel.Text = "Заменить специальные символы на пробел"
        Me.Radio_ZamenaCpecSimvolNaProbel.UseVisualStyleBackColor = True
        '
        'Button_IspravitTARGET
        '
        Me.Button_IspravitTARGET.Location = New System.Drawing.Point(600, 412)
        Me.Button_IspravitTARGET.Name = "Button_IspravitTARGET"
        Me.Button_IspravitTARGET.Size = New System.Drawing.Size(117, 29)
        Me.Button_IspravitTARGET.TabIndex = 20
        Me.Button_IspravitTARGET.Text = "Исправить TARGET"
        Me.Button_IspravitTARGET.UseVisualStyleBackColor = True
        '
        'Check_AutoViewportOffOn
        '
        Me.Check_AutoViewportOffOn.Location = New System.Drawing.Point(513, 343)
        Me.Check_AutoViewportOffOn.Name = "Check_AutoViewportOffOn"
        Me.Check_AutoViewportOffOn.Size = New System.Drawing.Size(289, 63)
        Me.Check_AutoViewportOffOn.TabIndex = 14
        Me.Check_AutoViewportOffOn.Text = "Автоматическая подготовка листов - ОТКЛЮЧЕНИЕ вьюпортов. Увеличение скорости поис" & _
    "ка в листах."
        Me.Check_AutoViewportOffOn.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 596)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 113
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 596)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 5
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(137, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Общие настройки"
        '
        'TXT_Profil
        '
        Me.TXT_Profil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Profil.AutoSize = True
        Me.TXT_Profil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Profil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Profil.Location = New System.Drawing.Point(695, 6)
        Me.TXT_Profil.Name = "TXT_Profil"
        Me.TXT_Profil.Size = New System.Drawing.Size(170, 16)
        Me.TXT_Profil.TabIndex = 127
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check_RazvernutWindowAll
        '
        Me.Check_RazvernutWindowAll.AutoSize = True
        Me.Check_RazvernutWindowAll.Checked = True
        Me.Check_RazvernutWindowAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_RazvernutWindowAll.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_RazvernutWindowAll.Location = New System.Drawing.Point(6, 20)
        Me.Check_RazvernutWindowAll.Name = "Check_RazvernutWindowAll"
        Me.Check_RazvernutWindowAll.Size = New System.Drawing.Size(212, 17)
        Me.Check_RazvernutWindowAll.TabIndex = 128
        Me.Check_RazvernutWindowAll.Text = "Развернуть окно CAD если свёрнуто"
        Me.Check_RazvernutWindowAll.UseVisualStyleBackColor = True
        '
        'Group_PeredPoiskFormat
        '
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_RazvernutWindowAll)
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_RazvernutWindowState)
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_ZoomPeredViborRamkoi)
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_UstanovitVidSverhu)
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_ZOOMNaitiFormati)
        Me.Group_PeredPoiskFormat.Controls.Add(Me.Check_2DPoliLWpoly)
        Me.Group_PeredPoiskFormat.Location = New System.Drawing.Point(6, 25)
        Me.Group_PeredPoiskFormat.Name = "Group_PeredPoiskFormat"
        Me.Group_PeredPoiskFormat.Size = New System.Drawing.Size(480, 155)
        Me.Group_PeredPoiskFormat.TabIndex = 129
        Me.Group_PeredPoiskFormat.TabStop = False
        Me.Group_PeredPoiskFormat.Text = "Перед поиском форматов"
        '
        'Group_PeredPrint
        '
        Me.Group_PeredPrint.Controls.Add(Me.Check_ZoomPrint)
        Me.Group_PeredPrint.Controls.Add(Me.Check_UstanovitVidSverhuPublish)
        Me.Group_PeredPrint.Controls.Add(Me.Check_Regen)
        Me.Group_PeredPrint.Location = New System.Drawing.Point(6, 277)
        Me.Group_PeredPrint.Name = "Group_PeredPrint"
        Me.Group_PeredPrint.Size = New System.Drawing.Size(480, 87)
        Me.Group_PeredPrint.TabIndex = 130
        Me.Group_PeredPrint.TabStop = False
        Me.Group_PeredPrint.Text = "Перед печать/публикация"
        '
        'FormTempNastrObshii
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.Group_PeredPrint)
        Me.Controls.Add(Me.Group_PeredPoiskFormat)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Check_AutoViewportOffOn)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Check_ZadanieVseOpenFile)
        Me.Controls.Add(Me.Check_PublishPrinter)
        Me.Controls.Add(Me.Check_IgnorDublicatRamka)
        Me.Controls.Add(Me.Group_DragDropTabl)
        Me.Controls.Add(Me.Check_UchetMashtabDopusk)
        Me.Controls.Add(Me.Group_Videlenie)
        Me.Controls.Add(Me.Button_IspravitTARGET)
        Me.Controls.Add(Me.Group_ZamenaCpecSimvol)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Group_PoslePoisk)
        Me.Controls.Add(Me.Check_OpenSpisokOpenFile)
        Me.Controls.Add(Me.Check_UpdateTablPrint)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrObshii"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_DragDropTabl.ResumeLayout(False)
        Me.Group_DragDropTabl.PerformLayout()
        Me.Group_PoslePoisk.ResumeLayout(False)
        Me.Group_PoslePoisk.PerformLayout()
        Me.Group_Videlenie.ResumeLayout(False)
        Me.Group_Videlenie.PerformLayout()
        Me.Group_PosleVidelit.ResumeLayout(False)
        Me.Group_PosleVidelit.PerformLayout()
        Me.Group_PeredVidelit.ResumeLayout(False)
        Me.Group_PeredVidelit.PerformLayout()
        CType(Me.Picture_Videlenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group_ZamenaCpecSimvol.ResumeLayout(False)
        Me.Group_ZamenaCpecSimvol.PerformLayout()
        Me.Group_PeredPoiskFormat.ResumeLayout(False)
        Me.Group_PeredPoiskFormat.PerformLayout()
        Me.Group_PeredPrint.ResumeLayout(False)
        Me.Group_PeredPrint.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Friend WithEvents Check_IgnorDublicatRamka As Windows.Forms.CheckBox
    Friend WithEvents Group_Videlenie As Windows.Forms.GroupBox
    Friend WithEvents Group_PosleVidelit As Windows.Forms.GroupBox
    Friend WithEvents Radio_NeVidelitActiveCAD As Windows.Forms.RadioButton
    Friend WithEvents Radio_NeVidelitActiveRevers As Windows.Forms.RadioButton
    Friend WithEvents Group_PeredVidelit As Windows.Forms.GroupBox
    Friend WithEvents Radio_VidelitActiveCAD As Windows.Forms.RadioButton
    Friend WithEvents Radio_VidelitActiveRevers As Windows.Forms.RadioButton
    Friend WithEvents Group_PoslePoisk As Windows.Forms.GroupBox
    Friend WithEvents Radio_PoslePoiskActiveCAD As Windows.Forms.RadioButton
    Friend WithEvents Radio_PoslePoiskActiveRevers As Windows.Forms.RadioButton
    Public WithEvents Check_ZadanieVseOpenFile As Windows.Forms.CheckBox
    Friend WithEvents Group_ZamenaCpecSimvol As Windows.Forms.GroupBox
    Friend WithEvents Radio_UdalitCpecSimvol As Windows.Forms.RadioButton
    Friend WithEvents Radio_ZamenaCpecSimvolNaProbel As Windows.Forms.RadioButton
    Friend WithEvents Radio_ZamenaCpecSimvolNaSlech As Windows.Forms.RadioButton
    Friend WithEvents Check_PublishPrinter As Windows.Forms.CheckBox
    Public WithEvents Check_ProverkaOdinakovNomer As Windows.Forms.CheckBox
    Friend WithEvents Group_DragDropTabl As Windows.Forms.GroupBox
    Friend WithEvents Radio_TablDragDropOpenFindPrint As Windows.Forms.RadioButton
    Friend WithEvents Radio_TablDragDropOpenFindPublish As Windows.Forms.RadioButton
    Friend WithEvents Check_TablDragDropActiv As Windows.Forms.CheckBox
    Friend WithEvents TXT_Name As Windows.Forms.Label
    Friend WithEvents Check_VidelitPoslePoiska As Windows.Forms.CheckBox
    Friend WithEvents Check_VidelitAddNomerList As Windows.Forms.CheckBox
    Friend WithEvents Check_VidelitZoomAll As Windows.Forms.CheckBox
    Friend WithEvents Check_UstanovitVidSverhuPublish As Windows.Forms.CheckBox
    Friend WithEvents Check_OpenSpisokOpenFile As Windows.Forms.CheckBox
    Friend WithEvents Picture_Videlenie As Windows.Forms.PictureBox
    Friend WithEvents Text_VidelitAddNomerList As Windows.Forms.TextBox
    Friend WithEvents TXT_VidelitAddNomerList As Windows.Forms.Label
    Friend WithEvents Check_RazvernutWindowState As Windows.Forms.CheckBox
    Friend WithEvents TXT_Profil As Windows.Forms.Label
    Friend WithEvents Check_RazvernutWindowAll As Windows.Forms.CheckBox
    Friend WithEvents Group_PeredPoiskFormat As Windows.Forms.GroupBox
    Friend WithEvents Group_PeredPrint As Windows.Forms.GroupBox
End Class
