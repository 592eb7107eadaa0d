<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempVedomostList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempVedomostList))
        Button_Default = New Button()
        Control_NomerName = New ZNomerName()
        TXT_Name = New Label()
        Button_Save = New Button()
        SuspendLayout()
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.ImeMode = ImeMode.NoControl
        Button_Default.Location = New Point(59, 433)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Size(120, 25)
        Button_Default.TabIndex = 3
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' Control_NomerName
        ' 
        Control_NomerName.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Control_NomerName.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Control_NomerName.Location = New Point(3, 25)
        Control_NomerName.Margin = New Padding(4, 3, 4, 3)
        Control_NomerName.Name = "Control_NomerName"
        Control_NomerName.Size = New Size(377, 405)
        Control_NomerName.TabIndex = 0
        ' 
        ' TXT_Name
        ' 
        TXT_Name.AutoSize = True
        TXT_Name.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(6, 6)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(109, 16)
        TXT_Name.TabIndex = 121
        TXT_Name.Text = "Столбец Лист"
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.ImeMode = ImeMode.NoControl
        Button_Save.Location = New Point(205, 433)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Size(120, 25)
        Button_Save.TabIndex = 4
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' FormTempVedomostList
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(384, 461)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Control_NomerName)
        Controls.Add(TXT_Name)
        Font = New Font("Tahoma", 8.25F)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempVedomostList"
        Text = "Параметры номеров столбца Лист"
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Public WithEvents Button_Default As System.Windows.Forms.Button
    Friend WithEvents Control_NomerName As jalrorio.ZNomerName
    Friend WithEvents TXT_Name As System.Windows.Forms.Label
    Public WithEvents Button_Save As System.Windows.Forms.Button
End Class
