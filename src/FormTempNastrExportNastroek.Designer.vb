<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNastrExportNastroek
    Inherits System.Windows.Forms.Form

    'Форма (Form) переопределяет метод Dispose для очистки списка компонентов.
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

    Public WithEvents TXT_Export As Label

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNastrExportNastroek))
        Me.TXT_Export = New System.Windows.Forms.Label()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.Button_OpenFolderSetings = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TXT_Export
        '
        Me.TXT_Export.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Export.Location = New System.Drawing.Point(6, 41)
        Me.TXT_Export.Name = "TXT_Export"
        Me.TXT_Export.Size = New System.Drawing.Size(852, 205)
        Me.TXT_Export.TabIndex = 1
        Me.TXT_Export.Text = resources.GetString("TXT_Export.Text")
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(10, 6)
        Me.TXT_Name.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(228, 16)
        Me.TXT_Name.TabIndex = 123
        Me.TXT_Name.Text = "Экспорт настроек программы"
        '
        'Button_OpenFolderSetings
        '
        Me.Button_OpenFolderSetings.Location = New System.Drawing.Point(9, 216)
        Me.Button_OpenFolderSetings.Name = "Button_OpenFolderSetings"
        Me.Button_OpenFolderSetings.Size = New System.Drawing.Size(200, 30)
        Me.Button_OpenFolderSetings.TabIndex = 124
        Me.Button_OpenFolderSetings.Text = "Открыть папку настроек"
        Me.Button_OpenFolderSetings.UseVisualStyleBackColor = True
        '
        'FormTempNastrExportNastroek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 630)
        Me.Controls.Add(Me.Button_OpenFolderSetings)
        Me.Controls.Add(Me.TXT_Export)
        Me.Controls.Add(Me.TXT_Name)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTempNastrExportNastroek"
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TXT_Name As Label
    Friend WithEvents Button_OpenFolderSetings As Button
End Class
