<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastr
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

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNastr))
        Panel_Parent = New Panel()
        Menu_Left = New ToolStrip()
        Separator1 = New ToolStripSeparator()
        StripButton_Obshie = New ToolStripButton()
        Separator2 = New ToolStripSeparator()
        StripButton_PrintPUBLISH = New ToolStripButton()
        StripButton_PrintPDF = New ToolStripButton()
        StripButton_OptionPrint = New ToolStripButton()
        Separator3 = New ToolStripSeparator()
        StripButton_PoiskFormat = New ToolStripButton()
        StripButton_PoiskSPDS = New ToolStripButton()
        StripButton_PoiskREVERSFORMAT = New ToolStripButton()
        StripButton_OtrezkiVRamki = New ToolStripButton()
        Separator4 = New ToolStripSeparator()
        StripButton_PoiskStamp = New ToolStripButton()
        StripButton_PoiskStampBlockAtribut = New ToolStripButton()
        StripButton_PoiskStampTitul = New ToolStripButton()
        StripButton_PoiskStampF3 = New ToolStripButton()
        StripButton_PoiskStampF5 = New ToolStripButton()
        StripButton_PoiskStampF6 = New ToolStripButton()
        StripButton_PoiskStampUser1 = New ToolStripButton()
        StripButton_PoiskStampUser2 = New ToolStripButton()
        StripButton_PoiskStampTabl = New ToolStripButton()
        Separator5 = New ToolStripSeparator()
        StripButton_AutoFolderPrint = New ToolStripButton()
        Separator6 = New ToolStripSeparator()
        StripButton_ExportNastroek = New ToolStripButton()
        StripButton_LogPrint = New ToolStripButton()
        StripButton_Uvedomlenie = New ToolStripButton()
        Separator7 = New ToolStripSeparator()
        StripButton_License = New ToolStripButton()
        StripButton_Programm = New ToolStripButton()
        Separator8 = New ToolStripSeparator()
        TXT_Kategory = New Label()
        Panel1 = New Panel()
        Menu_Left.SuspendLayout()
        Panel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel_Parent
        ' 
        Panel_Parent.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Panel_Parent.Location = New Point(256, 6)
        Panel_Parent.Name = "Panel_Parent"
        Panel_Parent.Size = New Size(875, 632)
        Panel_Parent.TabIndex = 20
        ' 
        ' Menu_Left
        ' 
        Menu_Left.AutoSize = False
        Menu_Left.BackColor = Color.White
        Menu_Left.Dock = DockStyle.Left
        Menu_Left.GripStyle = ToolStripGripStyle.Hidden
        Menu_Left.Items.AddRange(New ToolStripItem() {Separator1, StripButton_Obshie, Separator2, StripButton_PrintPUBLISH, StripButton_PrintPDF, StripButton_OptionPrint, Separator3, StripButton_PoiskFormat, StripButton_PoiskSPDS, StripButton_PoiskREVERSFORMAT, StripButton_OtrezkiVRamki, Separator4, StripButton_PoiskStamp, StripButton_PoiskStampBlockAtribut, StripButton_PoiskStampTitul, StripButton_PoiskStampF3, StripButton_PoiskStampF5, StripButton_PoiskStampF6, StripButton_PoiskStampUser1, StripButton_PoiskStampUser2, StripButton_PoiskStampTabl, Separator5, StripButton_AutoFolderPrint, Separator6, StripButton_ExportNastroek, StripButton_LogPrint, StripButton_Uvedomlenie, Separator7, StripButton_License, StripButton_Programm, Separator8})
        Menu_Left.Location = New Point(3, 3)
        Menu_Left.Name = "Menu_Left"
        Menu_Left.RenderMode = ToolStripRenderMode.Professional
        Menu_Left.Size = New Size(245, 604)
        Menu_Left.TabIndex = 22
        Menu_Left.Text = "ToolStrip1"
        ' 
        ' Separator1
        ' 
        Separator1.Name = "Separator1"
        Separator1.Size = New Size(243, 6)
        ' 
        ' StripButton_Obshie
        ' 
        StripButton_Obshie.Checked = True
        StripButton_Obshie.CheckOnClick = True
        StripButton_Obshie.CheckState = CheckState.Checked
        StripButton_Obshie.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_Obshie.Name = "StripButton_Obshie"
        StripButton_Obshie.Size = New Size(243, 19)
        StripButton_Obshie.Text = "Общие настройки"
        StripButton_Obshie.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator2
        ' 
        Separator2.Name = "Separator2"
        Separator2.Size = New Size(243, 6)
        ' 
        ' StripButton_PrintPUBLISH
        ' 
        StripButton_PrintPUBLISH.CheckOnClick = True
        StripButton_PrintPUBLISH.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PrintPUBLISH.Name = "StripButton_PrintPUBLISH"
        StripButton_PrintPUBLISH.Size = New Size(243, 19)
        StripButton_PrintPUBLISH.Text = "Публикация в PDF"
        StripButton_PrintPUBLISH.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PrintPDF
        ' 
        StripButton_PrintPDF.CheckOnClick = True
        StripButton_PrintPDF.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PrintPDF.Name = "StripButton_PrintPDF"
        StripButton_PrintPDF.Size = New Size(243, 19)
        StripButton_PrintPDF.Text = "Печать в PDF"
        StripButton_PrintPDF.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_OptionPrint
        ' 
        StripButton_OptionPrint.CheckOnClick = True
        StripButton_OptionPrint.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_OptionPrint.ImageTransparentColor = Color.Magenta
        StripButton_OptionPrint.Name = "StripButton_OptionPrint"
        StripButton_OptionPrint.Size = New Size(243, 19)
        StripButton_OptionPrint.Text = "Настройки печати"
        StripButton_OptionPrint.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator3
        ' 
        Separator3.Name = "Separator3"
        Separator3.Size = New Size(243, 6)
        ' 
        ' StripButton_PoiskFormat
        ' 
        StripButton_PoiskFormat.CheckOnClick = True
        StripButton_PoiskFormat.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskFormat.ImageTransparentColor = Color.Magenta
        StripButton_PoiskFormat.Name = "StripButton_PoiskFormat"
        StripButton_PoiskFormat.Size = New Size(243, 19)
        StripButton_PoiskFormat.Text = "Поиск форматов (рамок)"
        StripButton_PoiskFormat.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskSPDS
        ' 
        StripButton_PoiskSPDS.CheckOnClick = True
        StripButton_PoiskSPDS.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskSPDS.ImageTransparentColor = Color.Magenta
        StripButton_PoiskSPDS.Name = "StripButton_PoiskSPDS"
        StripButton_PoiskSPDS.Size = New Size(243, 19)
        StripButton_PoiskSPDS.Text = "Поиск форматов СПДС GraphiCS"
        StripButton_PoiskSPDS.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskREVERSFORMAT
        ' 
        StripButton_PoiskREVERSFORMAT.CheckOnClick = True
        StripButton_PoiskREVERSFORMAT.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskREVERSFORMAT.ImageTransparentColor = Color.Magenta
        StripButton_PoiskREVERSFORMAT.Name = "StripButton_PoiskREVERSFORMAT"
        StripButton_PoiskREVERSFORMAT.Size = New Size(284, 19)
        StripButton_PoiskREVERSFORMAT.Text = "Поиск форматов REVERSFORMAT"
        StripButton_PoiskREVERSFORMAT.TextAlign = ContentAlignment.MiddleLeft
        StripButton_PoiskREVERSFORMAT.Visible = False
        ' 
        ' StripButton_OtrezkiVRamki
        ' 
        StripButton_OtrezkiVRamki.CheckOnClick = True
        StripButton_OtrezkiVRamki.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_OtrezkiVRamki.ImageTransparentColor = Color.Magenta
        StripButton_OtrezkiVRamki.Name = "StripButton_OtrezkiVRamki"
        StripButton_OtrezkiVRamki.Size = New Size(243, 19)
        StripButton_OtrezkiVRamki.Text = "Поиск форматов из Отрезков"
        StripButton_OtrezkiVRamki.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator4
        ' 
        Separator4.Name = "Separator4"
        Separator4.Size = New Size(243, 6)
        ' 
        ' StripButton_PoiskStamp
        ' 
        StripButton_PoiskStamp.CheckOnClick = True
        StripButton_PoiskStamp.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStamp.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStamp.Name = "StripButton_PoiskStamp"
        StripButton_PoiskStamp.Size = New Size(243, 19)
        StripButton_PoiskStamp.Text = "Поиск штампа"
        StripButton_PoiskStamp.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampBlockAtribut
        ' 
        StripButton_PoiskStampBlockAtribut.CheckOnClick = True
        StripButton_PoiskStampBlockAtribut.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampBlockAtribut.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampBlockAtribut.Name = "StripButton_PoiskStampBlockAtribut"
        StripButton_PoiskStampBlockAtribut.Size = New Size(243, 19)
        StripButton_PoiskStampBlockAtribut.Text = "В штампе блока с атрибутами"
        StripButton_PoiskStampBlockAtribut.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampTitul
        ' 
        StripButton_PoiskStampTitul.CheckOnClick = True
        StripButton_PoiskStampTitul.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampTitul.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampTitul.Name = "StripButton_PoiskStampTitul"
        StripButton_PoiskStampTitul.Size = New Size(243, 19)
        StripButton_PoiskStampTitul.Text = "В штампе Титульный лист"
        StripButton_PoiskStampTitul.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampF3
        ' 
        StripButton_PoiskStampF3.CheckOnClick = True
        StripButton_PoiskStampF3.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampF3.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampF3.Name = "StripButton_PoiskStampF3"
        StripButton_PoiskStampF3.Size = New Size(243, 19)
        StripButton_PoiskStampF3.Text = "В штампе первый лист Форма 3"
        StripButton_PoiskStampF3.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampF5
        ' 
        StripButton_PoiskStampF5.CheckOnClick = True
        StripButton_PoiskStampF5.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampF5.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampF5.Name = "StripButton_PoiskStampF5"
        StripButton_PoiskStampF5.Size = New Size(243, 19)
        StripButton_PoiskStampF5.Text = "В штампе первый лист Форма 5"
        StripButton_PoiskStampF5.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampF6
        ' 
        StripButton_PoiskStampF6.CheckOnClick = True
        StripButton_PoiskStampF6.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampF6.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampF6.Name = "StripButton_PoiskStampF6"
        StripButton_PoiskStampF6.Size = New Size(243, 19)
        StripButton_PoiskStampF6.Text = "В штампе последующий лист Форма 6"
        StripButton_PoiskStampF6.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampUser1
        ' 
        StripButton_PoiskStampUser1.CheckOnClick = True
        StripButton_PoiskStampUser1.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampUser1.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampUser1.Name = "StripButton_PoiskStampUser1"
        StripButton_PoiskStampUser1.Size = New Size(243, 19)
        StripButton_PoiskStampUser1.Text = "В штампе Пользовательский 1"
        StripButton_PoiskStampUser1.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampUser2
        ' 
        StripButton_PoiskStampUser2.CheckOnClick = True
        StripButton_PoiskStampUser2.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampUser2.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampUser2.Name = "StripButton_PoiskStampUser2"
        StripButton_PoiskStampUser2.Size = New Size(243, 19)
        StripButton_PoiskStampUser2.Text = "В штампе Пользовательский 2"
        StripButton_PoiskStampUser2.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_PoiskStampTabl
        ' 
        StripButton_PoiskStampTabl.CheckOnClick = True
        StripButton_PoiskStampTabl.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_PoiskStampTabl.ImageTransparentColor = Color.Magenta
        StripButton_PoiskStampTabl.Name = "StripButton_PoiskStampTabl"
        StripButton_PoiskStampTabl.Size = New Size(243, 19)
        StripButton_PoiskStampTabl.Text = "В штампе созданным Таблицей"
        StripButton_PoiskStampTabl.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator5
        ' 
        Separator5.Name = "Separator5"
        Separator5.Size = New Size(243, 6)
        ' 
        ' StripButton_AutoFolderPrint
        ' 
        StripButton_AutoFolderPrint.CheckOnClick = True
        StripButton_AutoFolderPrint.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_AutoFolderPrint.ImageTransparentColor = Color.Magenta
        StripButton_AutoFolderPrint.Name = "StripButton_AutoFolderPrint"
        StripButton_AutoFolderPrint.Size = New Size(243, 19)
        StripButton_AutoFolderPrint.Text = "АвтоПечать"
        StripButton_AutoFolderPrint.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator6
        ' 
        Separator6.Name = "Separator6"
        Separator6.Size = New Size(243, 6)
        ' 
        ' StripButton_ExportNastroek
        ' 
        StripButton_ExportNastroek.CheckOnClick = True
        StripButton_ExportNastroek.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_ExportNastroek.ImageTransparentColor = Color.Magenta
        StripButton_ExportNastroek.Name = "StripButton_ExportNastroek"
        StripButton_ExportNastroek.Size = New Size(243, 19)
        StripButton_ExportNastroek.Text = "Экспорт настроек программы"
        StripButton_ExportNastroek.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_LogPrint
        ' 
        StripButton_LogPrint.CheckOnClick = True
        StripButton_LogPrint.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_LogPrint.ImageTransparentColor = Color.Magenta
        StripButton_LogPrint.Name = "StripButton_LogPrint"
        StripButton_LogPrint.Size = New Size(243, 19)
        StripButton_LogPrint.Text = "Отчет печати"
        StripButton_LogPrint.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_Uvedomlenie
        ' 
        StripButton_Uvedomlenie.CheckOnClick = True
        StripButton_Uvedomlenie.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_Uvedomlenie.ImageTransparentColor = Color.Magenta
        StripButton_Uvedomlenie.Name = "StripButton_Uvedomlenie"
        StripButton_Uvedomlenie.Size = New Size(243, 19)
        StripButton_Uvedomlenie.Text = "Уведомления"
        StripButton_Uvedomlenie.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator7
        ' 
        Separator7.Name = "Separator7"
        Separator7.Size = New Size(243, 6)
        ' 
        ' StripButton_License
        ' 
        StripButton_License.CheckOnClick = True
        StripButton_License.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_License.ImageTransparentColor = Color.Magenta
        StripButton_License.Name = "StripButton_License"
        StripButton_License.Size = New Size(243, 19)
        StripButton_License.Text = "Лицензия"
        StripButton_License.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' StripButton_Programm
        ' 
        StripButton_Programm.CheckOnClick = True
        StripButton_Programm.DisplayStyle = ToolStripItemDisplayStyle.Text
        StripButton_Programm.ImageTransparentColor = Color.Magenta
        StripButton_Programm.Name = "StripButton_Programm"
        StripButton_Programm.Size = New Size(243, 19)
        StripButton_Programm.Text = "Настройки программы"
        StripButton_Programm.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' Separator8
        ' 
        Separator8.Name = "Separator8"
        Separator8.Size = New Size(243, 6)
        ' 
        ' TXT_Kategory
        ' 
        TXT_Kategory.AutoSize = True
        TXT_Kategory.Font = New Font("Microsoft Sans Serif", 9.75F)
        TXT_Kategory.ImeMode = ImeMode.NoControl
        TXT_Kategory.Location = New Point(6, 10)
        TXT_Kategory.Name = "TXT_Kategory"
        TXT_Kategory.Size = New Size(82, 16)
        TXT_Kategory.TabIndex = 3
        TXT_Kategory.Text = "Категории :"
        ' 
        ' Panel1
        ' 
        Panel1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        Panel1.Controls.Add(Menu_Left)
        Panel1.Location = New Point(0, 28)
        Panel1.Name = "Panel1"
        Panel1.Padding = New Padding(3, 3, 3, 3)
        Panel1.Size = New Size(250, 610)
        Panel1.TabIndex = 23
        ' 
        ' FormTempNastr
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        AutoSize = True
        ClientSize = New Size(1134, 641)
        Controls.Add(Panel_Parent)
        Controls.Add(Panel1)
        Controls.Add(TXT_Kategory)
        Font = New Font("Tahoma", 8.25F)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Location = New Point(3, 22)
        MaximizeBox = False
        MinimizeBox = False
        MinimumSize = New Size(900, 500)
        Name = "FormTempNastr"
        RightToLeft = RightToLeft.No
        StartPosition = FormStartPosition.CenterParent
        Text = "Настройки"
        Menu_Left.ResumeLayout(False)
        Menu_Left.PerformLayout()
        Panel1.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Panel_Parent As Panel
    Friend WithEvents TXT_Kategory As Label
    Friend WithEvents Menu_Left As ToolStrip
    Friend WithEvents StripButton_Obshie As ToolStripButton
    Friend WithEvents Separator2 As ToolStripSeparator
    Friend WithEvents StripButton_PrintPUBLISH As ToolStripButton
    Friend WithEvents StripButton_PrintPDF As ToolStripButton
    Friend WithEvents StripButton_OptionPrint As ToolStripButton
    Friend WithEvents Separator4 As ToolStripSeparator
    Friend WithEvents StripButton_PoiskStamp As ToolStripButton
    Friend WithEvents StripButton_PoiskStampBlockAtribut As ToolStripButton
    Friend WithEvents StripButton_PoiskStampTitul As ToolStripButton
    Friend WithEvents StripButton_PoiskStampF3 As ToolStripButton
    Friend WithEvents StripButton_PoiskStampF5 As ToolStripButton
    Friend WithEvents StripButton_PoiskStampF6 As ToolStripButton
    Friend WithEvents StripButton_PoiskStampUser1 As ToolStripButton
    Friend WithEvents StripButton_PoiskStampUser2 As ToolStripButton
    Friend WithEvents StripButton_PoiskStampTabl As ToolStripButton
    Friend WithEvents StripButton_PoiskSPDS As ToolStripButton
    Friend WithEvents StripButton_OtrezkiVRamki As ToolStripButton
    Friend WithEvents StripButton_PoiskREVERSFORMAT As ToolStripButton
    Friend WithEvents StripButton_AutoFolderPrint As ToolStripButton
    Friend WithEvents StripButton_ExportNastroek As ToolStripButton
    Friend WithEvents StripButton_Uvedomlenie As ToolStripButton
    Friend WithEvents StripButton_Programm As ToolStripButton
    Friend WithEvents StripButton_LogPrint As ToolStripButton
    Friend WithEvents Separator5 As ToolStripSeparator
    Friend WithEvents Separator6 As ToolStripSeparator
    Friend WithEvents Separator7 As ToolStripSeparator
    Friend WithEvents Separator8 As ToolStripSeparator
    Friend WithEvents Separator1 As ToolStripSeparator
    Friend WithEvents Separator3 As ToolStripSeparator
    Friend WithEvents StripButton_PoiskFormat As ToolStripButton
    Friend WithEvents StripButton_License As ToolStripButton
    Friend WithEvents Panel1 As Panel
End Class
