<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempZagruzkaUpdatePrinter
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

    Public WithEvents TXT_NamePrinter As Label
    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TXT_NamePrinter = New System.Windows.Forms.Label()
        Me.Control_ZProgressBar = New jalrorio.ZProgressBar()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TXT_NamePrinter
        '
        Me.TXT_NamePrinter.AutoSize = True
        Me.TXT_NamePrinter.Location = New System.Drawing.Point(0, 36)
        Me.TXT_NamePrinter.Name = "TXT_NamePrinter"
        Me.TXT_NamePrinter.Size = New System.Drawing.Size(25, 13)
        Me.TXT_NamePrinter.TabIndex = 1
        Me.TXT_NamePrinter.Text = "000"
        '
        'Control_ZProgressBar
        '
        Me.Control_ZProgressBar.Location = New System.Drawing.Point(3, 5)
        Me.Control_ZProgressBar.Maximum = 100
        Me.Control_ZProgressBar.Name = "Control_ZProgressBar"
        Me.Control_ZProgressBar.Size = New System.Drawing.Size(578, 20)
        Me.Control_ZProgressBar.TabIndex = 0
        '
        'Button_Cancel
        '
        Me.Button_Cancel.AutoSize = True
        Me.Button_Cancel.Location = New System.Drawing.Point(501, 31)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(80, 23)
        Me.Button_Cancel.TabIndex = 2
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'FormTempZagruzkaUpdatePrinter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 61)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.TXT_NamePrinter)
        Me.Controls.Add(Me.Control_ZProgressBar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.MaximumSize = New System.Drawing.Size(600, 100)
        Me.MinimumSize = New System.Drawing.Size(600, 100)
        Me.Name = "FormTempZagruzkaUpdatePrinter"
        Me.Text = "Обновление списка принтеров......."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Control_ZProgressBar As ZProgressBar
    Friend WithEvents Button_Cancel As Button
End Class
