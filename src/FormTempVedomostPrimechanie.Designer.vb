<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempVedomostPrimechanie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempVedomostPrimechanie))
        Control_NomerName = New ZNomerName()
        TXT_Name = New System.Windows.Forms.Label()
        Button_Default = New System.Windows.Forms.Button()
        Button_Save = New System.Windows.Forms.Button()
        SuspendLayout()
        ' 
        ' Control_NomerName
        ' 
        Control_NomerName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Control_NomerName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Control_NomerName.Location = New System.Drawing.Point(3, 25)
        Control_NomerName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Control_NomerName.Name = "Control_NomerName"
        Control_NomerName.Size = New System.Drawing.Size(377, 405)
        Control_NomerName.TabIndex = 0
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold)
        TXT_Name.ImeMode = System.Windows.Forms.ImeMode.NoControl
        TXT_Name.Location = New System.Drawing.Point(6, 6)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New System.Drawing.Size(167, 16)
        TXT_Name.TabIndex = 121
        TXT_Name.Text = "Столбец Примечание"
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button_Default.Location = New System.Drawing.Point(63, 433)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New System.Drawing.Size(120, 25)
        Button_Default.TabIndex = 3
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Button_Save.Location = New System.Drawing.Point(201, 433)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New System.Drawing.Size(120, 25)
        Button_Save.TabIndex = 4
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' FormTempVedomostPrimechanie
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(384, 461)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Control_NomerName)
        Controls.Add(TXT_Name)
        Font = New System.Drawing.Font("Tahoma", 8.25F)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempVedomostPrimechanie"
        Text = "Параметры номеров столбца Примечание"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Control_NomerName As ZNomerName
    Friend WithEvents TXT_Name As Label
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
End Class
