<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempVedomostNaimenovanie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempVedomostNaimenovanie))
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Control_NomerName = New jalrorio.ZNomerName()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(61, 433)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 25)
        Me.Button_Default.TabIndex = 3
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Control_NomerName
        '
        Me.Control_NomerName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_NomerName.Location = New System.Drawing.Point(3, 25)
        Me.Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_NomerName.Name = "Control_NomerName"
        Me.Control_NomerName.Size = New System.Drawing.Size(377, 405)
        Me.Control_NomerName.TabIndex = 0
        '
        'TXT_Name
        '
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Name.Location = New System.Drawing.Point(6, 6)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(185, 16)
        Me.TXT_Name.TabIndex = 121
        Me.TXT_Name.Text = "Столбец Наименование"
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(204, 433)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 25)
        Me.Button_Save.TabIndex = 4
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'FormTempVedomostNaimenovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 461)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Control_NomerName)
        Me.Controls.Add(Me.TXT_Name)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempVedomostNaimenovanie"
        Me.Text = "Параметры номеров столбца Наименование"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Button_Default As Button
    Friend WithEvents Control_NomerName As ZNomerName
    Friend WithEvents TXT_Name As Label
    Public WithEvents Button_Save As Button
End Class
