<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempStartProg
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
        Me.Control_ZProgressBar = New jalrorio.ZProgressBar()
        Me.SuspendLayout()
        '
        'Control_ZProgressBar
        '
        Me.Control_ZProgressBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_ZProgressBar.Location = New System.Drawing.Point(0, 0)
        Me.Control_ZProgressBar.Maximum = 100
        Me.Control_ZProgressBar.Name = "Control_ZProgressBar"
        Me.Control_ZProgressBar.Size = New System.Drawing.Size(284, 21)
        Me.Control_ZProgressBar.TabIndex = 1
        '
        'FormTempStartProg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 21)
        Me.Controls.Add(Me.Control_ZProgressBar)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempStartProg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Load..."
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Control_ZProgressBar As ZProgressBar
End Class
