<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNastrUvedomlenie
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
        Me.Check_UvedomlenieCAD = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieSozdatVedomost = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieViewportOnOff = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieSPSDPodklusen = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieSPSDPoisk = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomleniePoiskRamkiEnd = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieVidelitRamki = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomleniePrintEnd = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomleniePublishPDF = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieExport = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomleniePublishPrinter = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieSozdatRamki = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieNumeration = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomlenieSozdatListi = New System.Windows.Forms.CheckBox()
        Me.Check_UvedomleniePereimenovat = New System.Windows.Forms.CheckBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.TXT_Profil = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Check_UvedomlenieCAD
        '
        Me.Check_UvedomlenieCAD.AutoSize = True
        Me.Check_UvedomlenieCAD.Checked = True
        Me.Check_UvedomlenieCAD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieCAD.Location = New System.Drawing.Point(6, 30)
        Me.Check_UvedomlenieCAD.Name = "Check_UvedomlenieCAD"
        Me.Check_UvedomlenieCAD.Size = New System.Drawing.Size(130, 17)
        Me.Check_UvedomlenieCAD.TabIndex = 23
        Me.Check_UvedomlenieCAD.Text = "Подключение к CAD"
        Me.Check_UvedomlenieCAD.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieSozdatVedomost
        '
        Me.Check_UvedomlenieSozdatVedomost.AutoSize = True
        Me.Check_UvedomlenieSozdatVedomost.Checked = True
        Me.Check_UvedomlenieSozdatVedomost.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieSozdatVedomost.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UvedomlenieSozdatVedomost.Location = New System.Drawing.Point(6, 273)
        Me.Check_UvedomlenieSozdatVedomost.Name = "Check_UvedomlenieSozdatVedomost"
        Me.Check_UvedomlenieSozdatVedomost.Size = New System.Drawing.Size(190, 17)
        Me.Check_UvedomlenieSozdatVedomost.TabIndex = 113
        Me.Check_UvedomlenieSozdatVedomost.Text = "Создание ведомости завершено"
        Me.Check_UvedomlenieSozdatVedomost.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieViewportOnOff
        '
        Me.Check_UvedomlenieViewportOnOff.AutoSize = True
        Me.Check_UvedomlenieViewportOnOff.Checked = True
        Me.Check_UvedomlenieViewportOnOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieViewportOnOff.Location = New System.Drawing.Point(6, 349)
        Me.Check_UvedomlenieViewportOnOff.Name = "Check_UvedomlenieViewportOnOff"
        Me.Check_UvedomlenieViewportOnOff.Size = New System.Drawing.Size(176, 17)
        Me.Check_UvedomlenieViewportOnOff.TabIndex = 113
        Me.Check_UvedomlenieViewportOnOff.Text = "Видовые экраны обработаны"
        Me.Check_UvedomlenieViewportOnOff.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieSPSDPodklusen
        '
        Me.Check_UvedomlenieSPSDPodklusen.AutoSize = True
        Me.Check_UvedomlenieSPSDPodklusen.Checked = True
        Me.Check_UvedomlenieSPSDPodklusen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieSPSDPodklusen.Location = New System.Drawing.Point(6, 449)
        Me.Check_UvedomlenieSPSDPodklusen.Name = "Check_UvedomlenieSPSDPodklusen"
        Me.Check_UvedomlenieSPSDPodklusen.Size = New System.Drawing.Size(186, 17)
        Me.Check_UvedomlenieSPSDPodklusen.TabIndex = 110
        Me.Check_UvedomlenieSPSDPodklusen.Text = "СПДС GraphiCS - НЕ подключен"
        Me.Check_UvedomlenieSPSDPodklusen.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieSPSDPoisk
        '
        Me.Check_UvedomlenieSPSDPoisk.AutoSize = True
        Me.Check_UvedomlenieSPSDPoisk.Checked = True
        Me.Check_UvedomlenieSPSDPoisk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieSPSDPoisk.Location = New System.Drawing.Point(6, 426)
        Me.Check_UvedomlenieSPSDPoisk.Name = "Check_UvedomlenieSPSDPoisk"
        Me.Check_UvedomlenieSPSDPoisk.Size = New System.Drawing.Size(135, 17)
        Me.Check_UvedomlenieSPSDPoisk.TabIndex = 111
        Me.Check_UvedomlenieSPSDPoisk.Text = "Поиск СПДС GraphiCS"
        Me.Check_UvedomlenieSPSDPoisk.UseVisualStyleBackColor = True
        '
        'Check_UvedomleniePoiskRamkiEnd
        '
        Me.Check_UvedomleniePoiskRamkiEnd.AutoSize = True
        Me.Check_UvedomleniePoiskRamkiEnd.Checked = True
        Me.Check_UvedomleniePoiskRamkiEnd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomleniePoiskRamkiEnd.Location = New System.Drawing.Point(6, 70)
        Me.Check_UvedomleniePoiskRamkiEnd.Name = "Check_UvedomleniePoiskRamkiEnd"
        Me.Check_UvedomleniePoiskRamkiEnd.Size = New System.Drawing.Size(108, 17)
        Me.Check_UvedomleniePoiskRamkiEnd.TabIndex = 24
        Me.Check_UvedomleniePoiskRamkiEnd.Text = "Поиск завершен"
        Me.Check_UvedomleniePoiskRamkiEnd.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieVidelitRamki
        '
        Me.Check_UvedomlenieVidelitRamki.AutoSize = True
        Me.Check_UvedomlenieVidelitRamki.Checked = True
        Me.Check_UvedomlenieVidelitRamki.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieVidelitRamki.Location = New System.Drawing.Point(6, 387)
        Me.Check_UvedomlenieVidelitRamki.Name = "Check_UvedomlenieVidelitRamki"
        Me.Check_UvedomlenieVidelitRamki.Size = New System.Drawing.Size(227, 17)
        Me.Check_UvedomlenieVidelitRamki.TabIndex = 36
        Me.Check_UvedomlenieVidelitRamki.Text = "Выделить найденные форматы (рамки)"
        Me.Check_UvedomlenieVidelitRamki.UseVisualStyleBackColor = True
        '
        'Check_UvedomleniePrintEnd
        '
        Me.Check_UvedomleniePrintEnd.AutoSize = True
        Me.Check_UvedomleniePrintEnd.Checked = True
        Me.Check_UvedomleniePrintEnd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomleniePrintEnd.Location = New System.Drawing.Point(6, 93)
        Me.Check_UvedomleniePrintEnd.Name = "Check_UvedomleniePrintEnd"
        Me.Check_UvedomleniePrintEnd.Size = New System.Drawing.Size(121, 17)
        Me.Check_UvedomleniePrintEnd.TabIndex = 25
        Me.Check_UvedomleniePrintEnd.Text = "Печать завершена"
        Me.Check_UvedomleniePrintEnd.UseVisualStyleBackColor = True
        '
        'Check_UvedomleniePublishPDF
        '
        Me.Check_UvedomleniePublishPDF.AutoSize = True
        Me.Check_UvedomleniePublishPDF.Checked = True
        Me.Check_UvedomleniePublishPDF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomleniePublishPDF.Location = New System.Drawing.Point(6, 116)
        Me.Check_UvedomleniePublishPDF.Name = "Check_UvedomleniePublishPDF"
        Me.Check_UvedomleniePublishPDF.Size = New System.Drawing.Size(180, 17)
        Me.Check_UvedomleniePublishPDF.TabIndex = 26
        Me.Check_UvedomleniePublishPDF.Text = "Публикация в ПДФ завершена"
        Me.Check_UvedomleniePublishPDF.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieExport
        '
        Me.Check_UvedomlenieExport.AutoSize = True
        Me.Check_UvedomlenieExport.Checked = True
        Me.Check_UvedomlenieExport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieExport.Location = New System.Drawing.Point(6, 313)
        Me.Check_UvedomlenieExport.Name = "Check_UvedomlenieExport"
        Me.Check_UvedomlenieExport.Size = New System.Drawing.Size(120, 17)
        Me.Check_UvedomlenieExport.TabIndex = 32
        Me.Check_UvedomlenieExport.Text = "Экспорт завершен"
        Me.Check_UvedomlenieExport.UseVisualStyleBackColor = True
        '
        'Check_UvedomleniePublishPrinter
        '
        Me.Check_UvedomleniePublishPrinter.AutoSize = True
        Me.Check_UvedomleniePublishPrinter.Checked = True
        Me.Check_UvedomleniePublishPrinter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomleniePublishPrinter.Location = New System.Drawing.Point(6, 139)
        Me.Check_UvedomleniePublishPrinter.Name = "Check_UvedomleniePublishPrinter"
        Me.Check_UvedomleniePublishPrinter.Size = New System.Drawing.Size(205, 17)
        Me.Check_UvedomleniePublishPrinter.TabIndex = 27
        Me.Check_UvedomleniePublishPrinter.Text = "Публикация на принтер завершена"
        Me.Check_UvedomleniePublishPrinter.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieSozdatRamki
        '
        Me.Check_UvedomlenieSozdatRamki.AutoSize = True
        Me.Check_UvedomlenieSozdatRamki.Checked = True
        Me.Check_UvedomlenieSozdatRamki.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieSozdatRamki.Location = New System.Drawing.Point(6, 250)
        Me.Check_UvedomlenieSozdatRamki.Name = "Check_UvedomlenieSozdatRamki"
        Me.Check_UvedomlenieSozdatRamki.Size = New System.Drawing.Size(166, 17)
        Me.Check_UvedomlenieSozdatRamki.TabIndex = 31
        Me.Check_UvedomlenieSozdatRamki.Text = "Создание рамок завершено"
        Me.Check_UvedomlenieSozdatRamki.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieNumeration
        '
        Me.Check_UvedomlenieNumeration.AutoSize = True
        Me.Check_UvedomlenieNumeration.Checked = True
        Me.Check_UvedomlenieNumeration.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieNumeration.Location = New System.Drawing.Point(6, 181)
        Me.Check_UvedomlenieNumeration.Name = "Check_UvedomlenieNumeration"
        Me.Check_UvedomlenieNumeration.Size = New System.Drawing.Size(139, 17)
        Me.Check_UvedomlenieNumeration.TabIndex = 28
        Me.Check_UvedomlenieNumeration.Text = "Нумерация завершена"
        Me.Check_UvedomlenieNumeration.UseVisualStyleBackColor = True
        '
        'Check_UvedomlenieSozdatListi
        '
        Me.Check_UvedomlenieSozdatListi.AutoSize = True
        Me.Check_UvedomlenieSozdatListi.Checked = True
        Me.Check_UvedomlenieSozdatListi.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomlenieSozdatListi.Location = New System.Drawing.Point(6, 227)
        Me.Check_UvedomlenieSozdatListi.Name = "Check_UvedomlenieSozdatListi"
        Me.Check_UvedomlenieSozdatListi.Size = New System.Drawing.Size(171, 17)
        Me.Check_UvedomlenieSozdatListi.TabIndex = 30
        Me.Check_UvedomlenieSozdatListi.Text = "Создание листов завершено"
        Me.Check_UvedomlenieSozdatListi.UseVisualStyleBackColor = True
        '
        'Check_UvedomleniePereimenovat
        '
        Me.Check_UvedomleniePereimenovat.AutoSize = True
        Me.Check_UvedomleniePereimenovat.Checked = True
        Me.Check_UvedomleniePereimenovat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_UvedomleniePereimenovat.Location = New System.Drawing.Point(6, 204)
        Me.Check_UvedomleniePereimenovat.Name = "Check_UvedomleniePereimenovat"
        Me.Check_UvedomleniePereimenovat.Size = New System.Drawing.Size(169, 17)
        Me.Check_UvedomleniePereimenovat.TabIndex = 29
        Me.Check_UvedomleniePereimenovat.Text = "Переименование завершено"
        Me.Check_UvedomleniePereimenovat.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.Location = New System.Drawing.Point(458, 596)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 4
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.Location = New System.Drawing.Point(293, 596)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 3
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
        Me.TXT_Name.Size = New System.Drawing.Size(107, 16)
        Me.TXT_Name.TabIndex = 121
        Me.TXT_Name.Text = "Уведомления"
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
        'FormTempNastrUvedomlenie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.TXT_Profil)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Check_UvedomlenieSPSDPodklusen)
        Me.Controls.Add(Me.Check_UvedomlenieViewportOnOff)
        Me.Controls.Add(Me.Check_UvedomlenieSPSDPoisk)
        Me.Controls.Add(Me.Check_UvedomlenieSozdatVedomost)
        Me.Controls.Add(Me.Check_UvedomlenieVidelitRamki)
        Me.Controls.Add(Me.TXT_Name)
        Me.Controls.Add(Me.Check_UvedomlenieCAD)
        Me.Controls.Add(Me.Check_UvedomlenieExport)
        Me.Controls.Add(Me.Check_UvedomleniePoiskRamkiEnd)
        Me.Controls.Add(Me.Check_UvedomleniePrintEnd)
        Me.Controls.Add(Me.Check_UvedomleniePublishPDF)
        Me.Controls.Add(Me.Check_UvedomlenieSozdatRamki)
        Me.Controls.Add(Me.Check_UvedomleniePublishPrinter)
        Me.Controls.Add(Me.Check_UvedomlenieSozdatListi)
        Me.Controls.Add(Me.Check_UvedomlenieNumeration)
        Me.Controls.Add(Me.Check_UvedomleniePereimenovat)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrUvedomlenie"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Button_Save As Button
    Public WithEvents Button_Default As Button
    Public WithEvents Check_UvedomlenieVidelitRamki As CheckBox
    Public WithEvents Check_UvedomlenieExport As CheckBox
    Public WithEvents Check_UvedomlenieSozdatRamki As CheckBox
    Public WithEvents Check_UvedomlenieSozdatListi As CheckBox
    Public WithEvents Check_UvedomleniePereimenovat As CheckBox
    Public WithEvents Check_UvedomlenieNumeration As CheckBox
    Public WithEvents Check_UvedomleniePublishPrinter As CheckBox
    Public WithEvents Check_UvedomleniePublishPDF As CheckBox
    Public WithEvents Check_UvedomleniePrintEnd As CheckBox
    Public WithEvents Check_UvedomleniePoiskRamkiEnd As CheckBox
    Public WithEvents Check_UvedomlenieCAD As CheckBox
    Public WithEvents Check_UvedomlenieSPSDPodklusen As CheckBox
    Public WithEvents Check_UvedomlenieSPSDPoisk As CheckBox
    Friend WithEvents Check_UvedomlenieViewportOnOff As CheckBox
    Public WithEvents Check_UvedomlenieSozdatVedomost As CheckBox
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_Profil As Label
End Class
