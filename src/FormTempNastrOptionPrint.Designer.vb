<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrOptionPrint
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

    Public WithEvents Check_PublishDSD As System.Windows.Forms.CheckBox
    Public WithEvents Check_OpenFilePDF As System.Windows.Forms.CheckBox
    Public WithEvents Check_PublishFon As System.Windows.Forms.CheckBox
    Public WithEvents Group_OptionPublishPrinter As System.Windows.Forms.GroupBox
    Public WithEvents Check_PrintFon As System.Windows.Forms.CheckBox
    Public WithEvents Text_RamkaPrirachenie As System.Windows.Forms.TextBox
    Public WithEvents Check_OnOfRamkaPrirachenie As System.Windows.Forms.CheckBox
    Public WithEvents TXT_ZnacheniePrirachenie As System.Windows.Forms.Label
    Public WithEvents TXT_Prirasenie As System.Windows.Forms.Label
    Public WithEvents Group_Prirachenie As System.Windows.Forms.GroupBox
    Public WithEvents Check_UchetMashtabPriPechati As System.Windows.Forms.CheckBox
    Public WithEvents Check_NoPrintLineViewport As System.Windows.Forms.CheckBox
    Public WithEvents Group_Dopolnitelno As System.Windows.Forms.GroupBox
    Public WithEvents Check_MashtabirovatVesLinii As System.Windows.Forms.CheckBox
    Public WithEvents Check_VesLinii As System.Windows.Forms.CheckBox
    Public WithEvents Check_StilPrint As System.Windows.Forms.CheckBox
    Public WithEvents Check_SkriObjectList As System.Windows.Forms.CheckBox
    Public WithEvents Check_PrintGranicaViewport As System.Windows.Forms.CheckBox
    Public WithEvents Check_ObjectListaPoslednimi As System.Windows.Forms.CheckBox
    Public WithEvents Group_OptionPrintGalki As System.Windows.Forms.GroupBox
    Public WithEvents Check_VipolnitOptionPrint As System.Windows.Forms.CheckBox
    Public WithEvents Button_Save As System.Windows.Forms.Button
    Public WithEvents Button_Default As System.Windows.Forms.Button

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormTempNastrOptionPrint))
        Me.Check_MashtabirovatVesLinii = New System.Windows.Forms.CheckBox()
        Me.Check_VesLinii = New System.Windows.Forms.CheckBox()
        Me.Check_StilPrint = New System.Windows.Forms.CheckBox()
        Me.Check_SkriObjectList = New System.Windows.Forms.CheckBox()
        Me.Check_PrintGranicaViewport = New System.Windows.Forms.CheckBox()
        Me.Check_ObjectListaPoslednimi = New System.Windows.Forms.CheckBox()
        Me.Group_OptionPublishPrinter = New System.Windows.Forms.GroupBox()
        Me.Check_PublishDSD = New System.Windows.Forms.CheckBox()
        Me.Check_PublishFon = New System.Windows.Forms.CheckBox()
        Me.Check_OpenFilePDF = New System.Windows.Forms.CheckBox()
        Me.Check_PrintFon = New System.Windows.Forms.CheckBox()
        Me.Group_Prirachenie = New System.Windows.Forms.GroupBox()
        Me.Text_RamkaPrirachenie = New System.Windows.Forms.TextBox()
        Me.TXT_Prirasenie = New System.Windows.Forms.Label()
        Me.TXT_ZnacheniePrirachenie = New System.Windows.Forms.Label()
        Me.Check_OnOfRamkaPrirachenie = New System.Windows.Forms.CheckBox()
        Me.Group_Dopolnitelno = New System.Windows.Forms.GroupBox()
        Me.Check_UchetMashtabPriPechati = New System.Windows.Forms.CheckBox()
        Me.Check_NoPrintLineViewport = New System.Windows.Forms.CheckBox()
        Me.Group_OptionPrintGalki = New System.Windows.Forms.GroupBox()
        Me.Check_VipolnitOptionPrint = New System.Windows.Forms.CheckBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_OptionPublishPrinter.SuspendLayout()
        Me.Group_Prirachenie.SuspendLayout()
        Me.Group_Dopolnitelno.SuspendLayout()
        Me.Group_OptionPrintGalki.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_MashtabirovatVesLinii
        '
        Me.Check_MashtabirovatVesLinii.AutoSize = True
        Me.Check_MashtabirovatVesLinii.Enabled = False
        Me.Check_MashtabirovatVesLinii.Location = New System.Drawing.Point(6, 112)
        Me.Check_MashtabirovatVesLinii.Name = "Check_MashtabirovatVesLinii"
        Me.Check_MashtabirovatVesLinii.Size = New System.Drawing.Size(172, 17)
        Me.Check_MashtabirovatVesLinii.TabIndex = 11
        Me.Check_MashtabirovatVesLinii.Text = "Масштабировать веса линий"
        Me.Check_MashtabirovatVesLinii.UseVisualStyleBackColor = True
        '
        'Check_VesLinii
        '
        Me.Check_VesLinii.AutoSize = True
        Me.Check_VesLinii.Checked = True
        Me.Check_VesLinii.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_VesLinii.Enabled = False
        Me.Check_VesLinii.Location = New System.Drawing.Point(6, 20)
        Me.Check_VesLinii.Name = "Check_VesLinii"
        Me.Check_VesLinii.Size = New System.Drawing.Size(142, 17)
        Me.Check_VesLinii.TabIndex = 10
        Me.Check_VesLinii.Text = "Учитывать веса линий"
        Me.Check_VesLinii.UseVisualStyleBackColor = True
        '
        'Check_StilPrint
        '
        Me.Check_StilPrint.AutoSize = True
        Me.Check_StilPrint.Checked = True
        Me.Check_StilPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_StilPrint.Enabled = False
        Me.Check_StilPrint.Location = New System.Drawing.Point(6, 43)
        Me.Check_StilPrint.Name = "Check_StilPrint"
        Me.Check_StilPrint.Size = New System.Drawing.Size(154, 17)
        Me.Check_StilPrint.TabIndex = 9
        Me.Check_StilPrint.Text = "Учитывать стили печати"
        Me.Check_StilPrint.UseVisualStyleBackColor = True
        '
        'Check_SkriObjectList
        '
        Me.Check_SkriObjectList.AutoSize = True
        Me.Check_SkriObjectList.Enabled = False
        Me.Check_SkriObjectList.Location = New System.Drawing.Point(6, 66)
        Me.Check_SkriObjectList.Name = "Check_SkriObjectList"
        Me.Check_SkriObjectList.Size = New System.Drawing.Size(157, 17)
        Me.Check_SkriObjectList.TabIndex = 8
        Me.Check_SkriObjectList.Text = "Скрывать объекты листа"
        Me.Check_SkriObjectList.UseVisualStyleBackColor = True
        '
        'Check_PrintGranicaViewport
        '
        Me.Check_PrintGranicaViewport.AutoSize = True
        Me.Check_PrintGranicaViewport.Enabled = False
        Me.Check_PrintGranicaViewport.Location = New System.Drawing.Point(6, 135)
        Me.Check_PrintGranicaViewport.Name = "Check_PrintGranicaViewport"
        Me.Check_PrintGranicaViewport.Size = New System.Drawing.Size(221, 17)
        Me.Check_PrintGranicaViewport.TabIndex = 7
        Me.Check_PrintGranicaViewport.Text = "Печатать границы области просмотра"
        Me.Check_PrintGranicaViewport.UseVisualStyleBackColor = True
        '
        'Check_ObjectListaPoslednimi
        '
        Me.Check_ObjectListaPoslednimi.AutoSize = True
        Me.Check_ObjectListaPoslednimi.Checked = True
        Me.Check_ObjectListaPoslednimi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ObjectListaPoslednimi.Enabled = False
        Me.Check_ObjectListaPoslednimi.Location = New System.Drawing.Point(6, 89)
        Me.Check_ObjectListaPoslednimi.Name = "Check_ObjectListaPoslednimi"
        Me.Check_ObjectListaPoslednimi.Size = New System.Drawing.Size(168, 17)
        Me.Check_ObjectListaPoslednimi.TabIndex = 6
        Me.Check_ObjectListaPoslednimi.Text = "Объекты листа последними"
        Me.Check_ObjectListaPoslednimi.UseVisualStyleBackColor = True
        '
        'Group_OptionPublishPrinter
        '
        Me.Group_OptionPublishPrinter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_OptionPublishPrinter.Controls.Add(Me.Check_PublishDSD)
        Me.Group_OptionPublishPrinter.Controls.Add(Me.Check_PublishFon)
        Me.Group_OptionPublishPrinter.Controls.Add(Me.Check_OpenFilePDF)
        Me.Group_OptionPublishPrinter.Location = New System.Drawing.Point(6, 440)
        Me.Group_OptionPublishPrinter.Name = "Group_OptionPublishPrinter"
        Me.Group_OptionPublishPrinter.Size = New System.Drawing.Size(852, 66)
        Me.Group_OptionPublishPrinter.TabIndex = 21
        Me.Group_OptionPublishPrinter.TabStop = False
        Me.Group_OptionPublishPrinter.Text = "Настройка Публикации на принтер"
        '
        'Check_PublishDSD
        '
        Me.Check_PublishDSD.AutoSize = True
        Me.Check_PublishDSD.Location = New System.Drawing.Point(407, 20)
        Me.Check_PublishDSD.Name = "Check_PublishDSD"
        Me.Check_PublishDSD.Size = New System.Drawing.Size(273, 17)
        Me.Check_PublishDSD.TabIndex = 24
        Me.Check_PublishDSD.Text = "Сохранить файл .dsd . Отключить публикацию."
        Me.Check_PublishDSD.UseVisualStyleBackColor = True
        '
        'Check_PublishFon
        '
        Me.Check_PublishFon.AutoSize = True
        Me.Check_PublishFon.Location = New System.Drawing.Point(6, 20)
        Me.Check_PublishFon.Name = "Check_PublishFon"
        Me.Check_PublishFon.Size = New System.Drawing.Size(184, 17)
        Me.Check_PublishFon.TabIndex = 22
        Me.Check_PublishFon.Text = "Публикация в фоновом режиме"
        Me.Check_PublishFon.UseVisualStyleBackColor = True
        '
        'Check_OpenFilePDF
        '
        Me.Check_OpenFilePDF.AutoSize = True
        Me.Check_OpenFilePDF.Location = New System.Drawing.Point(6, 43)
        Me.Check_OpenFilePDF.Name = "Check_OpenFilePDF"
        Me.Check_OpenFilePDF.Size = New System.Drawing.Size(364, 17)
        Me.Check_OpenFilePDF.TabIndex = 23
        Me.Check_OpenFilePDF.Text = "Если публикация на DWG TO PDF то открыть созданный файл PDF"
        Me.Check_OpenFilePDF.UseVisualStyleBackColor = True
        '
        'Check_PrintFon
        '
        Me.Check_PrintFon.AutoSize = True
        Me.Check_PrintFon.Location = New System.Drawing.Point(6, 53)
        Me.Check_PrintFon.Name = "Check_PrintFon"
        Me.Check_PrintFon.Size = New System.Drawing.Size(160, 17)
        Me.Check_PrintFon.TabIndex = 20
        Me.Check_PrintFon.Text = "Печать в фоновом режиме"
        Me.Check_PrintFon.UseVisualStyleBackColor = True
        '
        'Group_Prirachenie
        '
        Me.Group_Prirachenie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Prirachenie.Controls.Add(Me.Text_RamkaPrirachenie)
        Me.Group_Prirachenie.Controls.Add(Me.TXT_Prirasenie)
        Me.Group_Prirachenie.Controls.Add(Me.TXT_ZnacheniePrirachenie)
        Me.Group_Prirachenie.Controls.Add(Me.Check_OnOfRamkaPrirachenie)
        Me.Group_Prirachenie.Location = New System.Drawing.Point(6, 312)
        Me.Group_Prirachenie.Name = "Group_Prirachenie"
        Me.Group_Prirachenie.Size = New System.Drawing.Size(852, 120)
        Me.Group_Prirachenie.TabIndex = 14
        Me.Group_Prirachenie.TabStop = False
        Me.Group_Prirachenie.Text = "Приращение рамки выбора"
        '
        'Text_RamkaPrirachenie
        '
        Me.Text_RamkaPrirachenie.Location = New System.Drawing.Point(722, 93)
        Me.Text_RamkaPrirachenie.MaxLength = 0
        Me.Text_RamkaPrirachenie.Name = "Text_RamkaPrirachenie"
        Me.Text_RamkaPrirachenie.Size = New System.Drawing.Size(57, 21)
        Me.Text_RamkaPrirachenie.TabIndex = 18
        Me.Text_RamkaPrirachenie.Text = "-0.1"
        Me.Text_RamkaPrirachenie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_Prirasenie
        '
        Me.TXT_Prirasenie.Location = New System.Drawing.Point(6, 20)
        Me.TXT_Prirasenie.Name = "TXT_Prirasenie"
        Me.TXT_Prirasenie.Size = New System.Drawing.Size(819, 70)
        Me.TXT_Prirasenie.TabIndex = 15
        Me.TXT_Prirasenie.Text = resources.GetString("TXT_Prirasenie.Text")
        '
        'TXT_ZnacheniePrirachenie
        '
        Me.TXT_ZnacheniePrirachenie.AutoSize = True
        Me.TXT_ZnacheniePrirachenie.Location = New System.Drawing.Point(562, 100)
        Me.TXT_ZnacheniePrirachenie.Name = "TXT_ZnacheniePrirachenie"
        Me.TXT_ZnacheniePrirachenie.Size = New System.Drawing.Size(128, 13)
        Me.TXT_ZnacheniePrirachenie.TabIndex = 16
        Me.TXT_ZnacheniePrirachenie.Text = "Значение приращения :"
        '
        'Check_OnOfRamkaPrirachenie
        '
        Me.Check_OnOfRamkaPrirachenie.AutoSize = True
        Me.Check_OnOfRamkaPrirachenie.Location = New System.Drawing.Point(6, 100)
        Me.Check_OnOfRamkaPrirachenie.Name = "Check_OnOfRamkaPrirachenie"
        Me.Check_OnOfRamkaPrirachenie.Size = New System.Drawing.Size(367, 17)
        Me.Check_OnOfRamkaPrirachenie.TabIndex = 17
        Me.Check_OnOfRamkaPrirachenie.Text = "Включить приращение для всех форматов независимо от шаблона"
        Me.Check_OnOfRamkaPrirachenie.UseVisualStyleBackColor = True
        '
        'Group_Dopolnitelno
        '
        Me.Group_Dopolnitelno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Dopolnitelno.Controls.Add(Me.Check_UchetMashtabPriPechati)
        Me.Group_Dopolnitelno.Controls.Add(Me.Check_NoPrintLineViewport)
        Me.Group_Dopolnitelno.Location = New System.Drawing.Point(6, 240)
        Me.Group_Dopolnitelno.Name = "Group_Dopolnitelno"
        Me.Group_Dopolnitelno.Size = New System.Drawing.Size(852, 66)
        Me.Group_Dopolnitelno.TabIndex = 12
        Me.Group_Dopolnitelno.TabStop = False
        Me.Group_Dopolnitelno.Text = "Дополнительно"
        '
        'Check_UchetMashtabPriPechati
        '
        Me.Check_UchetMashtabPriPechati.AutoSize = True
        Me.Check_UchetMashtabPriPechati.Location = New System.Drawing.Point(6, 43)
        Me.Check_UchetMashtabPriPechati.Name = "Check_UchetMashtabPriPechati"
        Me.Check_UchetMashtabPriPechati.Size = New System.Drawing.Size(282, 17)
        Me.Check_UchetMashtabPriPechati.TabIndex = 19
        Me.Check_UchetMashtabPriPechati.Text = "Учитывать масштаб форматов в масштабе печати"
        Me.Check_UchetMashtabPriPechati.UseVisualStyleBackColor = True
        '
        'Check_NoPrintLineViewport
        '
        Me.Check_NoPrintLineViewport.AutoSize = True
        Me.Check_NoPrintLineViewport.Location = New System.Drawing.Point(6, 20)
        Me.Check_NoPrintLineViewport.Name = "Check_NoPrintLineViewport"
        Me.Check_NoPrintLineViewport.Size = New System.Drawing.Size(405, 17)
        Me.Check_NoPrintLineViewport.TabIndex = 13
        Me.Check_NoPrintLineViewport.Text = "Переносить границы видового экрана (вьюпорта) на НЕ печатаемый слой"
        Me.Check_NoPrintLineViewport.UseVisualStyleBackColor = True
        '
        'Group_OptionPrintGalki
        '
        Me.Group_OptionPrintGalki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_PrintGranicaViewport)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_VesLinii)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_MashtabirovatVesLinii)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_StilPrint)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_ObjectListaPoslednimi)
        Me.Group_OptionPrintGalki.Controls.Add(Me.Check_SkriObjectList)
        Me.Group_OptionPrintGalki.Location = New System.Drawing.Point(6, 76)
        Me.Group_OptionPrintGalki.Name = "Group_OptionPrintGalki"
        Me.Group_OptionPrintGalki.Size = New System.Drawing.Size(852, 158)
        Me.Group_OptionPrintGalki.TabIndex = 5
        Me.Group_OptionPrintGalki.TabStop = False
        Me.Group_OptionPrintGalki.Text = "Установить выбранные настройки в процессе печати для каждого формата (рамки)"
        '
        'Check_VipolnitOptionPrint
        '
        Me.Check_VipolnitOptionPrint.AutoSize = True
        Me.Check_VipolnitOptionPrint.Location = New System.Drawing.Point(6, 30)
        Me.Check_VipolnitOptionPrint.Name = "Check_VipolnitOptionPrint"
        Me.Check_VipolnitOptionPrint.Size = New System.Drawing.Size(527, 17)
        Me.Check_VipolnitOptionPrint.TabIndex = 4
        Me.Check_VipolnitOptionPrint.Text = "Выполнять данные настройки при печати (если не отмечено - настройки по умолчанию " &
    "из файла)"
        Me.Check_VipolnitOptionPrint.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 596)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 2
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 596)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 1
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(144, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Настройки печати"
        '
        'TXT_Profil
        '
        Me.TXT_Profil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Profil.AutoSize = True
        Me.TXT_Profil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Profil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Profil.Location = New System.Drawing.Point(694, 6)
        Me.TXT_Profil.Name = "TXT_Profil"
        Me.TXT_Profil.Size = New System.Drawing.Size(170, 16)
        Me.TXT_Profil.TabIndex = 127
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormTempNastrOptionPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Group_OptionPublishPrinter)
        Me.Controls.Add(Me.Check_VipolnitOptionPrint)
        Me.Controls.Add(Me.Group_Prirachenie)
        Me.Controls.Add(Me.Group_Dopolnitelno)
        Me.Controls.Add(Me.Group_OptionPrintGalki)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Check_PrintFon)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrOptionPrint"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_OptionPublishPrinter.ResumeLayout(False)
        Me.Group_OptionPublishPrinter.PerformLayout()
        Me.Group_Prirachenie.ResumeLayout(False)
        Me.Group_Prirachenie.PerformLayout()
        Me.Group_Dopolnitelno.ResumeLayout(False)
        Me.Group_Dopolnitelno.PerformLayout()
        Me.Group_OptionPrintGalki.ResumeLayout(False)
        Me.Group_OptionPrintGalki.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TXT_Name As System.Windows.Forms.Label
    Friend WithEvents TXT_Profil As System.Windows.Forms.Label
End Class
