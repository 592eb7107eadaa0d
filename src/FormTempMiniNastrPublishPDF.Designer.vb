<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempMiniNastrPublishPDF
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

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempMiniNastrPublishPDF))
        Me.Panel_Parent = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'Panel_Parent
        '
        Me.Panel_Parent.AutoSize = True
        Me.Panel_Parent.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel_Parent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Parent.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Parent.Name = "Panel_Parent"
        Me.Panel_Parent.Size = New System.Drawing.Size(366, 231)
        Me.Panel_Parent.TabIndex = 63
        '
        'FormTempMiniNastrPublishPDF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(366, 231)
        Me.Controls.Add(Me.Panel_Parent)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempMiniNastrPublishPDF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Быстрые настройки - Публикация в ПДФ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Parent As Panel
End Class
