<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrAutoFolderPrint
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Check_CloseNewCADAutoFolderPrint = New System.Windows.Forms.CheckBox()
        Me.Check_NewCADAutoFolderPrint = New System.Windows.Forms.CheckBox()
        Me.Check_AutoFolderPrint = New System.Windows.Forms.CheckBox()
        Me.Group_Folder = New System.Windows.Forms.GroupBox()
        Me.Text_PeriodProverka = New System.Windows.Forms.TextBox()
        Me.TXT_PeriodProverka = New System.Windows.Forms.Label()
        Me.Radio_KudaPrintPublishPDF = New System.Windows.Forms.RadioButton()
        Me.TXT_PutFolderPrint = New System.Windows.Forms.Label()
        Me.Radio_KudaPrintNaPrinter = New System.Windows.Forms.RadioButton()
        Me.Text_PutFolderPrint = New System.Windows.Forms.TextBox()
        Me.Radio_KudaPrintPrint = New System.Windows.Forms.RadioButton()
        Me.Button_ViborPutFolderPrint = New System.Windows.Forms.Button()
        Me.Group_Move = New System.Windows.Forms.GroupBox()
        Me.Radio_SaveFileDelete = New System.Windows.Forms.RadioButton()
        Me.Radio_SaveFileVozle = New System.Windows.Forms.RadioButton()
        Me.Text_NamePapkaSave = New System.Windows.Forms.TextBox()
        Me.Radio_SaveFileToSubFolder = New System.Windows.Forms.RadioButton()
        Me.Button_ViborSaveKuda = New System.Windows.Forms.Button()
        Me.Radio_SaveFileToFolder = New System.Windows.Forms.RadioButton()
        Me.Text_PutSaveKuda = New System.Windows.Forms.TextBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.Group_NewCAD = New System.Windows.Forms.GroupBox()
        Me.Group_ShowWindowsForm = New System.Windows.Forms.GroupBox()
        Me.Check_ShowFormAutoFolderPrint = New System.Windows.Forms.CheckBox()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.Group_Folder.SuspendLayout()
        Me.Group_Move.SuspendLayout()
        Me.Group_NewCAD.SuspendLayout()
        Me.Group_ShowWindowsForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_CloseNewCADAutoFolderPrint
        '
        Me.Check_CloseNewCADAutoFolderPrint.AutoSize = True
        Me.Check_CloseNewCADAutoFolderPrint.Checked = True
        Me.Check_CloseNewCADAutoFolderPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_CloseNewCADAutoFolderPrint.Location = New System.Drawing.Point(6, 43)
        Me.Check_CloseNewCADAutoFolderPrint.Name = "Check_CloseNewCADAutoFolderPrint"
        Me.Check_CloseNewCADAutoFolderPrint.Size = New System.Drawing.Size(271, 17)
        Me.Check_CloseNewCADAutoFolderPrint.TabIndex = 22
        Me.Check_CloseNewCADAutoFolderPrint.Text = "Закрыть второй процесс CAD после автопечати"
        Me.Check_CloseNewCADAutoFolderPrint.UseVisualStyleBackColor = True
        '
        'Check_NewCADAutoFolderPrint
        '
        Me.Check_NewCADAutoFolderPrint.AutoSize = True
        Me.Check_NewCADAutoFolderPrint.Location = New System.Drawing.Point(6, 20)
        Me.Check_NewCADAutoFolderPrint.Name = "Check_NewCADAutoFolderPrint"
        Me.Check_NewCADAutoFolderPrint.Size = New System.Drawing.Size(462, 17)
        Me.Check_NewCADAutoFolderPrint.TabIndex = 21
        Me.Check_NewCADAutoFolderPrint.Text = "Новый процесс CAD. Отдельное открытие и подключение к CAD (не рекомендуется)"
        Me.Check_NewCADAutoFolderPrint.UseVisualStyleBackColor = True
        '
        'Check_AutoFolderPrint
        '
        Me.Check_AutoFolderPrint.AutoSize = True
        Me.Check_AutoFolderPrint.Location = New System.Drawing.Point(12, 30)
        Me.Check_AutoFolderPrint.Name = "Check_AutoFolderPrint"
        Me.Check_AutoFolderPrint.Size = New System.Drawing.Size(88, 17)
        Me.Check_AutoFolderPrint.TabIndex = 20
        Me.Check_AutoFolderPrint.Text = "АвтоПечать"
        Me.Check_AutoFolderPrint.UseVisualStyleBackColor = True
        '
        'Group_Folder
        '
        Me.Group_Folder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Folder.Controls.Add(Me.Text_PeriodProverka)
        Me.Group_Folder.Controls.Add(Me.TXT_PeriodProverka)
        Me.Group_Folder.Controls.Add(Me.Radio_KudaPrintPublishPDF)
        Me.Group_Folder.Controls.Add(Me.TXT_PutFolderPrint)
        Me.Group_Folder.Controls.Add(Me.Radio_KudaPrintNaPrinter)
        Me.Group_Folder.Controls.Add(Me.Text_PutFolderPrint)
        Me.Group_Folder.Controls.Add(Me.Radio_KudaPrintPrint)
        Me.Group_Folder.Controls.Add(Me.Button_ViborPutFolderPrint)
        Me.Group_Folder.Location = New System.Drawing.Point(6, 175)
        Me.Group_Folder.Name = "Group_Folder"
        Me.Group_Folder.Size = New System.Drawing.Size(855, 138)
        Me.Group_Folder.TabIndex = 9
        Me.Group_Folder.TabStop = False
        '
        'Text_PeriodProverka
        '
        Me.Text_PeriodProverka.Location = New System.Drawing.Point(187, 110)
        Me.Text_PeriodProverka.MaxLength = 0
        Me.Text_PeriodProverka.Name = "Text_PeriodProverka"
        Me.Text_PeriodProverka.Size = New System.Drawing.Size(63, 21)
        Me.Text_PeriodProverka.TabIndex = 18
        Me.Text_PeriodProverka.Text = "15"
        Me.Text_PeriodProverka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXT_PeriodProverka
        '
        Me.TXT_PeriodProverka.AutoSize = True
        Me.TXT_PeriodProverka.Location = New System.Drawing.Point(6, 115)
        Me.TXT_PeriodProverka.Name = "TXT_PeriodProverka"
        Me.TXT_PeriodProverka.Size = New System.Drawing.Size(147, 13)
        Me.TXT_PeriodProverka.TabIndex = 17
        Me.TXT_PeriodProverka.Text = "Период проверки, секунды"
        '
        'Radio_KudaPrintPublishPDF
        '
        Me.Radio_KudaPrintPublishPDF.AutoSize = True
        Me.Radio_KudaPrintPublishPDF.Location = New System.Drawing.Point(6, 93)
        Me.Radio_KudaPrintPublishPDF.Name = "Radio_KudaPrintPublishPDF"
        Me.Radio_KudaPrintPublishPDF.Size = New System.Drawing.Size(117, 17)
        Me.Radio_KudaPrintPublishPDF.TabIndex = 15
        Me.Radio_KudaPrintPublishPDF.Text = "Публикация в PDF"
        Me.Radio_KudaPrintPublishPDF.UseVisualStyleBackColor = True
        '
        'TXT_PutFolderPrint
        '
        Me.TXT_PutFolderPrint.AutoSize = True
        Me.TXT_PutFolderPrint.Location = New System.Drawing.Point(6, 20)
        Me.TXT_PutFolderPrint.Name = "TXT_PutFolderPrint"
        Me.TXT_PutFolderPrint.Size = New System.Drawing.Size(103, 13)
        Me.TXT_PutFolderPrint.TabIndex = 12
        Me.TXT_PutFolderPrint.Text = "Печатать из папки"
        '
        'Radio_KudaPrintNaPrinter
        '
        Me.Radio_KudaPrintNaPrinter.AutoSize = True
        Me.Radio_KudaPrintNaPrinter.Location = New System.Drawing.Point(6, 70)
        Me.Radio_KudaPrintNaPrinter.Name = "Radio_KudaPrintNaPrinter"
        Me.Radio_KudaPrintNaPrinter.Size = New System.Drawing.Size(146, 17)
        Me.Radio_KudaPrintNaPrinter.TabIndex = 14
        Me.Radio_KudaPrintNaPrinter.Text = "Публикация на принтер"
        Me.Radio_KudaPrintNaPrinter.UseVisualStyleBackColor = True
        '
        'Text_PutFolderPrint
        '
        Me.Text_PutFolderPrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PutFolderPrint.Location = New System.Drawing.Point(133, 17)
        Me.Text_PutFolderPrint.MaxLength = 0
        Me.Text_PutFolderPrint.Name = "Text_PutFolderPrint"
        Me.Text_PutFolderPrint.Size = New System.Drawing.Size(670, 21)
        Me.Text_PutFolderPrint.TabIndex = 11
        Me.Text_PutFolderPrint.Text = "C:\1"
        '
        'Radio_KudaPrintPrint
        '
        Me.Radio_KudaPrintPrint.AutoSize = True
        Me.Radio_KudaPrintPrint.Checked = True
        Me.Radio_KudaPrintPrint.Location = New System.Drawing.Point(6, 47)
        Me.Radio_KudaPrintPrint.Name = "Radio_KudaPrintPrint"
        Me.Radio_KudaPrintPrint.Size = New System.Drawing.Size(62, 17)
        Me.Radio_KudaPrintPrint.TabIndex = 13
        Me.Radio_KudaPrintPrint.TabStop = True
        Me.Radio_KudaPrintPrint.Text = "Печать"
        Me.Radio_KudaPrintPrint.UseVisualStyleBackColor = True
        '
        'Button_ViborPutFolderPrint
        '
        Me.Button_ViborPutFolderPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ViborPutFolderPrint.Location = New System.Drawing.Point(809, 17)
        Me.Button_ViborPutFolderPrint.Name = "Button_ViborPutFolderPrint"
        Me.Button_ViborPutFolderPrint.Size = New System.Drawing.Size(40, 21)
        Me.Button_ViborPutFolderPrint.TabIndex = 10
        Me.Button_ViborPutFolderPrint.Text = "....."
        Me.Button_ViborPutFolderPrint.UseVisualStyleBackColor = True
        '
        'Group_Move
        '
        Me.Group_Move.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Move.Controls.Add(Me.Radio_SaveFileDelete)
        Me.Group_Move.Controls.Add(Me.Radio_SaveFileVozle)
        Me.Group_Move.Controls.Add(Me.Text_NamePapkaSave)
        Me.Group_Move.Controls.Add(Me.Radio_SaveFileToSubFolder)
        Me.Group_Move.Controls.Add(Me.Button_ViborSaveKuda)
        Me.Group_Move.Controls.Add(Me.Radio_SaveFileToFolder)
        Me.Group_Move.Controls.Add(Me.Text_PutSaveKuda)
        Me.Group_Move.Location = New System.Drawing.Point(6, 319)
        Me.Group_Move.Name = "Group_Move"
        Me.Group_Move.Size = New System.Drawing.Size(855, 120)
        Me.Group_Move.TabIndex = 3
        Me.Group_Move.TabStop = False
        Me.Group_Move.Text = "Переместить файлы после печати"
        '
        'Radio_SaveFileDelete
        '
        Me.Radio_SaveFileDelete.AutoSize = True
        Me.Radio_SaveFileDelete.Location = New System.Drawing.Point(6, 92)
        Me.Radio_SaveFileDelete.Name = "Radio_SaveFileDelete"
        Me.Radio_SaveFileDelete.Size = New System.Drawing.Size(251, 17)
        Me.Radio_SaveFileDelete.TabIndex = 19
        Me.Radio_SaveFileDelete.Text = "Удалить (без возможности восстановления)"
        Me.Radio_SaveFileDelete.UseVisualStyleBackColor = True
        '
        'Radio_SaveFileVozle
        '
        Me.Radio_SaveFileVozle.AutoSize = True
        Me.Radio_SaveFileVozle.Checked = True
        Me.Radio_SaveFileVozle.Location = New System.Drawing.Point(6, 20)
        Me.Radio_SaveFileVozle.Name = "Radio_SaveFileVozle"
        Me.Radio_SaveFileVozle.Size = New System.Drawing.Size(488, 17)
        Me.Radio_SaveFileVozle.TabIndex = 16
        Me.Radio_SaveFileVozle.TabStop = True
        Me.Radio_SaveFileVozle.Text = "В папку рядом с исходным .dwg . Создать новую папку. Имя папки - Дата и Время печати."
        Me.Radio_SaveFileVozle.UseVisualStyleBackColor = True
        '
        'Text_NamePapkaSave
        '
        Me.Text_NamePapkaSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_NamePapkaSave.Enabled = False
        Me.Text_NamePapkaSave.Location = New System.Drawing.Point(633, 69)
        Me.Text_NamePapkaSave.MaxLength = 0
        Me.Text_NamePapkaSave.Name = "Text_NamePapkaSave"
        Me.Text_NamePapkaSave.Size = New System.Drawing.Size(170, 21)
        Me.Text_NamePapkaSave.TabIndex = 5
        Me.Text_NamePapkaSave.Text = "PrintFile"
        '
        'Radio_SaveFileToSubFolder
        '
        Me.Radio_SaveFileToSubFolder.AutoSize = True
        Me.Radio_SaveFileToSubFolder.Location = New System.Drawing.Point(6, 69)
        Me.Radio_SaveFileToSubFolder.Name = "Radio_SaveFileToSubFolder"
        Me.Radio_SaveFileToSubFolder.Size = New System.Drawing.Size(542, 17)
        Me.Radio_SaveFileToSubFolder.TabIndex = 4
        Me.Radio_SaveFileToSubFolder.Text = "В папку рядом с исходным .dwg . Создать новую папку и сохранить в неё файл. Укажите имя папки:"
        Me.Radio_SaveFileToSubFolder.UseVisualStyleBackColor = True
        '
        'Button_ViborSaveKuda
        '
        Me.Button_ViborSaveKuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_ViborSaveKuda.Enabled = False
        Me.Button_ViborSaveKuda.Location = New System.Drawing.Point(809, 41)
        Me.Button_ViborSaveKuda.Name = "Button_ViborSaveKuda"
        Me.Button_ViborSaveKuda.Size = New System.Drawing.Size(40, 21)
        Me.Button_ViborSaveKuda.TabIndex = 6
        Me.Button_ViborSaveKuda.Text = "....."
        Me.Button_ViborSaveKuda.UseVisualStyleBackColor = True
        '
        'Radio_SaveFileToFolder
        '
        Me.Radio_SaveFileToFolder.AutoSize = True
        Me.Radio_SaveFileToFolder.Location = New System.Drawing.Point(6, 43)
        Me.Radio_SaveFileToFolder.Name = "Radio_SaveFileToFolder"
        Me.Radio_SaveFileToFolder.Size = New System.Drawing.Size(79, 17)
        Me.Radio_SaveFileToFolder.TabIndex = 8
        Me.Radio_SaveFileToFolder.Text = "В папку ..."
        Me.Radio_SaveFileToFolder.UseVisualStyleBackColor = True
        '
        'Text_PutSaveKuda
        '
        Me.Text_PutSaveKuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_PutSaveKuda.Enabled = False
        Me.Text_PutSaveKuda.Location = New System.Drawing.Point(109, 42)
        Me.Text_PutSaveKuda.MaxLength = 0
        Me.Text_PutSaveKuda.Name = "Text_PutSaveKuda"
        Me.Text_PutSaveKuda.Size = New System.Drawing.Size(694, 21)
        Me.Text_PutSaveKuda.TabIndex = 7
        Me.Text_PutSaveKuda.Text = "C:\1"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.AutoSize = True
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
        Me.Button_Default.AutoSize = True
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
        Me.TXT_Name.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(405, 16)
        Me.TXT_Name.TabIndex = 122
        Me.TXT_Name.Text = "Автоматическая печать файлов из указанной папки."
        '
        'Group_NewCAD
        '
        Me.Group_NewCAD.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_NewCAD.Controls.Add(Me.Check_CloseNewCADAutoFolderPrint)
        Me.Group_NewCAD.Controls.Add(Me.Check_NewCADAutoFolderPrint)
        Me.Group_NewCAD.Location = New System.Drawing.Point(6, 51)
        Me.Group_NewCAD.Name = "Group_NewCAD"
        Me.Group_NewCAD.Size = New System.Drawing.Size(855, 66)
        Me.Group_NewCAD.TabIndex = 123
        Me.Group_NewCAD.TabStop = False
        '
        'Group_ShowWindowsForm
        '
        Me.Group_ShowWindowsForm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_ShowWindowsForm.Controls.Add(Me.Check_ShowFormAutoFolderPrint)
        Me.Group_ShowWindowsForm.Location = New System.Drawing.Point(6, 123)
        Me.Group_ShowWindowsForm.Name = "Group_ShowWindowsForm"
        Me.Group_ShowWindowsForm.Size = New System.Drawing.Size(855, 46)
        Me.Group_ShowWindowsForm.TabIndex = 125
        Me.Group_ShowWindowsForm.TabStop = False
        Me.Group_ShowWindowsForm.Text = "Показать окна программы"
        '
        'Check_ShowFormAutoFolderPrint
        '
        Me.Check_ShowFormAutoFolderPrint.AutoSize = True
        Me.Check_ShowFormAutoFolderPrint.Checked = True
        Me.Check_ShowFormAutoFolderPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ShowFormAutoFolderPrint.Location = New System.Drawing.Point(6, 20)
        Me.Check_ShowFormAutoFolderPrint.Name = "Check_ShowFormAutoFolderPrint"
        Me.Check_ShowFormAutoFolderPrint.Size = New System.Drawing.Size(325, 17)
        Me.Check_ShowFormAutoFolderPrint.TabIndex = 124
        Me.Check_ShowFormAutoFolderPrint.Text = "Показать окно списка файлов при автоматической печати"
        Me.Check_ShowFormAutoFolderPrint.UseVisualStyleBackColor = True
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
        Me.TXT_Profil.TabIndex = 126
        Me.TXT_Profil.Text = "Для каждого Профиля"
        Me.TXT_Profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormTempNastrAutoFolderPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Group_Move)
        Me.Controls.Add(Me.Group_NewCAD)
        Me.Controls.Add(Me.Group_Folder)
        Me.Controls.Add(Me.Check_AutoFolderPrint)
        Me.Controls.Add(Me.Group_ShowWindowsForm)
        Me.Controls.Add(Me.TXT_Name)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrAutoFolderPrint"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.Group_Folder.ResumeLayout(False)
        Me.Group_Folder.PerformLayout()
        Me.Group_Move.ResumeLayout(False)
        Me.Group_Move.PerformLayout()
        Me.Group_NewCAD.ResumeLayout(False)
        Me.Group_NewCAD.PerformLayout()
        Me.Group_ShowWindowsForm.ResumeLayout(False)
        Me.Group_ShowWindowsForm.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Check_CloseNewCADAutoFolderPrint As CheckBox
    Public WithEvents Check_NewCADAutoFolderPrint As CheckBox
    Public WithEvents Check_AutoFolderPrint As CheckBox
    Public WithEvents Text_PeriodProverka As TextBox
    Public WithEvents Radio_KudaPrintPublishPDF As RadioButton
    Public WithEvents Radio_KudaPrintNaPrinter As RadioButton
    Public WithEvents Radio_KudaPrintPrint As RadioButton
    Public WithEvents Text_PutFolderPrint As TextBox
    Public WithEvents Button_ViborPutFolderPrint As Button
    Public WithEvents TXT_PeriodProverka As Label
    Public WithEvents TXT_PutFolderPrint As Label
    Public WithEvents Group_Folder As GroupBox
    Public WithEvents Radio_SaveFileDelete As RadioButton
    Public WithEvents Radio_SaveFileVozle As RadioButton
    Public WithEvents Radio_SaveFileToFolder As RadioButton
    Public WithEvents Text_PutSaveKuda As TextBox
    Public WithEvents Button_ViborSaveKuda As Button
    Public WithEvents Text_NamePapkaSave As TextBox
    Public WithEvents Radio_SaveFileToSubFolder As RadioButton
    Public WithEvents Group_Move As GroupBox
    Public WithEvents Button_Save As Button
    Public WithEvents Button_Default As Button
    Friend WithEvents TXT_Name As Label
    Friend WithEvents Group_NewCAD As GroupBox
    Friend WithEvents Check_ShowFormAutoFolderPrint As CheckBox
    Friend WithEvents Group_ShowWindowsForm As GroupBox
    Friend WithEvents TXT_Profil As Label
End Class
