<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempExportListovProverka
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents Button_Cancel As Button
    Public WithEvents TXT_NomerExport As Label
    Public WithEvents TXT_Recomendation As Label
    Public WithEvents TXT_Ozidanie As Label

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempExportListovProverka))
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.TXT_NomerExport = New System.Windows.Forms.Label()
        Me.TXT_Recomendation = New System.Windows.Forms.Label()
        Me.TXT_Ozidanie = New System.Windows.Forms.Label()
        Me.ZProgressBar = New jalrorio.ZProgressBar()
        Me.Timer_Proverka = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Location = New System.Drawing.Point(422, 65)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 3
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'TXT_NomerExport
        '
        Me.TXT_NomerExport.AutoSize = True
        Me.TXT_NomerExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_NomerExport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_NomerExport.Location = New System.Drawing.Point(23, 72)
        Me.TXT_NomerExport.Name = "TXT_NomerExport"
        Me.TXT_NomerExport.Size = New System.Drawing.Size(15, 16)
        Me.TXT_NomerExport.TabIndex = 4
        Me.TXT_NomerExport.Text = "0"
        Me.TXT_NomerExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Recomendation
        '
        Me.TXT_Recomendation.Location = New System.Drawing.Point(3, 34)
        Me.TXT_Recomendation.Name = "TXT_Recomendation"
        Me.TXT_Recomendation.Size = New System.Drawing.Size(548, 32)
        Me.TXT_Recomendation.TabIndex = 2
        Me.TXT_Recomendation.Text = "Рекомендуется дождаться окончания сохранения файла, экспорт продолжится автоматиче" &
    "ски после того как освободиться доступ к CAD."
        '
        'TXT_Ozidanie
        '
        Me.TXT_Ozidanie.AutoSize = True
        Me.TXT_Ozidanie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Ozidanie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TXT_Ozidanie.Location = New System.Drawing.Point(87, 12)
        Me.TXT_Ozidanie.Name = "TXT_Ozidanie"
        Me.TXT_Ozidanie.Size = New System.Drawing.Size(380, 16)
        Me.TXT_Ozidanie.TabIndex = 0
        Me.TXT_Ozidanie.Text = "Ожидание сохранения экспортированного файла."
        Me.TXT_Ozidanie.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ZProgressBar
        '
        Me.ZProgressBar.Location = New System.Drawing.Point(70, 72)
        Me.ZProgressBar.Maximum = 100
        Me.ZProgressBar.Name = "ZProgressBar"
        Me.ZProgressBar.Size = New System.Drawing.Size(323, 20)
        Me.ZProgressBar.TabIndex = 8
        '
        'Timer_Proverka
        '
        Me.Timer_Proverka.Interval = 500
        '
        'FormTempExportListovProverka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 101)
        Me.ControlBox = False
        Me.Controls.Add(Me.TXT_NomerExport)
        Me.Controls.Add(Me.TXT_Ozidanie)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.TXT_Recomendation)
        Me.Controls.Add(Me.ZProgressBar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempExportListovProverka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Экспорт вкладок ( листов, Leyouts ) в отдельные файлы"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Timer_Proverka As Timer
    Friend WithEvents ZProgressBar As ZProgressBar
End Class
