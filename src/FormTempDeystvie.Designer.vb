<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempDeystvie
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
        Me.Group_PeredPoisk = New System.Windows.Forms.GroupBox()
        Me.Check_StartPeredPoisk = New System.Windows.Forms.CheckBox()
        Me.Control_DeystviePeredPoisk = New ZControlDeystviePeredPoisk()
        Me.Group_PoslePoisk = New System.Windows.Forms.GroupBox()
        Me.Check_StartPoslePoisk = New System.Windows.Forms.CheckBox()
        Me.Control_DeystviePoslePoisk = New ZControlDeystviePoslePoisk()
        Me.Group_PeredPrint = New System.Windows.Forms.GroupBox()
        Me.Check_StartPeredPrint = New System.Windows.Forms.CheckBox()
        Me.Control_DeystviePeredPrint = New ZControlDeystviePeredPrint()
        Me.Group_PoslePrint = New System.Windows.Forms.GroupBox()
        Me.Check_StartPoslePrint = New System.Windows.Forms.CheckBox()
        Me.Control_DeystviePoslePrint = New ZControlDeystviePoslePrint()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Group_PeredPoisk.SuspendLayout()
        Me.Group_PoslePoisk.SuspendLayout()
        Me.Group_PeredPrint.SuspendLayout()
        Me.Group_PoslePrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'Group_PeredPoisk
        '
        Me.Group_PeredPoisk.Location = New System.Drawing.Point(6, 6)
        Me.Group_PeredPoisk.Name = "Group_PeredPoisk"
        Me.Group_PeredPoisk.Size = New System.Drawing.Size(306, 480)
        Me.Group_PeredPoisk.TabIndex = 0
        Me.Group_PeredPoisk.TabStop = False
        Me.Group_PeredPoisk.Text = "Перед поиском"
        Me.Group_PeredPoisk.Controls.Add(Me.Check_StartPeredPoisk)
        Me.Group_PeredPoisk.Controls.Add(Me.Control_DeystviePeredPoisk)
        '
        'Check_StartPeredPoisk
        '
        Me.Check_StartPeredPoisk.AutoSize = True
        Me.Check_StartPeredPoisk.BackColor = System.Drawing.Color.LightYellow
        Me.Check_StartPeredPoisk.Location = New System.Drawing.Point(6, 20)
        Me.Check_StartPeredPoisk.Name = "Check_StartPeredPoisk"
        Me.Check_StartPeredPoisk.Size = New System.Drawing.Size(120, 17)
        Me.Check_StartPeredPoisk.TabIndex = 1
        Me.Check_StartPeredPoisk.Text = "Выполнять"
        Me.Check_StartPeredPoisk.UseVisualStyleBackColor = False
        '
        'Control_DeystviePeredPoisk
        '
        Me.Control_DeystviePeredPoisk.Location = New System.Drawing.Point(3, 43)
        Me.Control_DeystviePeredPoisk.Name = "Control_DeystviePeredPoisk"
        Me.Control_DeystviePeredPoisk.Size = New System.Drawing.Size(300, 430)
        Me.Control_DeystviePeredPoisk.TabIndex = 2
        '
        'Group_PoslePoisk
        '
        Me.Group_PoslePoisk.Location = New System.Drawing.Point(318, 6)
        Me.Group_PoslePoisk.Name = "Group_PoslePoisk"
        Me.Group_PoslePoisk.Size = New System.Drawing.Size(306, 480)
        Me.Group_PoslePoisk.TabIndex = 3
        Me.Group_PoslePoisk.TabStop = False
        Me.Group_PoslePoisk.Text = "После поиска"
        Me.Group_PoslePoisk.Controls.Add(Me.Check_StartPoslePoisk)
        Me.Group_PoslePoisk.Controls.Add(Me.Control_DeystviePoslePoisk)
        '
        'Check_StartPoslePoisk
        '
        Me.Check_StartPoslePoisk.AutoSize = True
        Me.Check_StartPoslePoisk.BackColor = System.Drawing.Color.LightYellow
        Me.Check_StartPoslePoisk.Location = New System.Drawing.Point(6, 20)
        Me.Check_StartPoslePoisk.Name = "Check_StartPoslePoisk"
        Me.Check_StartPoslePoisk.Size = New System.Drawing.Size(120, 17)
        Me.Check_StartPoslePoisk.TabIndex = 4
        Me.Check_StartPoslePoisk.Text = "Выполнять"
        Me.Check_StartPoslePoisk.UseVisualStyleBackColor = False
        '
        'Control_DeystviePoslePoisk
        '
        Me.Control_DeystviePoslePoisk.Location = New System.Drawing.Point(3, 43)
        Me.Control_DeystviePoslePoisk.Name = "Control_DeystviePoslePoisk"
        Me.Control_DeystviePoslePoisk.Size = New System.Drawing.Size(300, 430)
        Me.Control_DeystviePoslePoisk.TabIndex = 5
        '
        'Group_PeredPrint
        '
        Me.Group_PeredPrint.Location = New System.Drawing.Point(630, 6)
        Me.Group_PeredPrint.Name = "Group_PeredPrint"
        Me.Group_PeredPrint.Size = New System.Drawing.Size(306, 480)
        Me.Group_PeredPrint.TabIndex = 6
        Me.Group_PeredPrint.TabStop = False
        Me.Group_PeredPrint.Text = "Перед печатью/публикацией"
        Me.Group_PeredPrint.Controls.Add(Me.Check_StartPeredPrint)
        Me.Group_PeredPrint.Controls.Add(Me.Control_DeystviePeredPrint)
        '
        'Check_StartPeredPrint
        '
        Me.Check_StartPeredPrint.AutoSize = True
        Me.Check_StartPeredPrint.BackColor = System.Drawing.Color.LightYellow
        Me.Check_StartPeredPrint.Location = New System.Drawing.Point(6, 20)
        Me.Check_StartPeredPrint.Name = "Check_StartPeredPrint"
        Me.Check_StartPeredPrint.Size = New System.Drawing.Size(120, 17)
        Me.Check_StartPeredPrint.TabIndex = 7
        Me.Check_StartPeredPrint.Text = "Выполнять"
        Me.Check_StartPeredPrint.UseVisualStyleBackColor = False
        '
        'Control_DeystviePeredPrint
        '
        Me.Control_DeystviePeredPrint.Location = New System.Drawing.Point(3, 43)
        Me.Control_DeystviePeredPrint.Name = "Control_DeystviePeredPrint"
        Me.Control_DeystviePeredPrint.Size = New System.Drawing.Size(300, 430)
        Me.Control_DeystviePeredPrint.TabIndex = 8
        '
        'Group_PoslePrint
        '
        Me.Group_PoslePrint.Location = New System.Drawing.Point(942, 6)
        Me.Group_PoslePrint.Name = "Group_PoslePrint"
        Me.Group_PoslePrint.Size = New System.Drawing.Size(306, 480)
        Me.Group_PoslePrint.TabIndex = 9
        Me.Group_PoslePrint.TabStop = False
        Me.Group_PoslePrint.Text = "После печати/публикации"
        Me.Group_PoslePrint.Controls.Add(Me.Check_StartPoslePrint)
        Me.Group_PoslePrint.Controls.Add(Me.Control_DeystviePoslePrint)
        '
        'Check_StartPoslePrint
        '
        Me.Check_StartPoslePrint.AutoSize = True
        Me.Check_StartPoslePrint.BackColor = System.Drawing.Color.LightYellow
        Me.Check_StartPoslePrint.Location = New System.Drawing.Point(6, 20)
        Me.Check_StartPoslePrint.Name = "Check_StartPoslePrint"
        Me.Check_StartPoslePrint.Size = New System.Drawing.Size(120, 17)
        Me.Check_StartPoslePrint.TabIndex = 10
        Me.Check_StartPoslePrint.Text = "Выполнять"
        Me.Check_StartPoslePrint.UseVisualStyleBackColor = False
        '
        'Control_DeystviePoslePrint
        '
        Me.Control_DeystviePoslePrint.Location = New System.Drawing.Point(3, 43)
        Me.Control_DeystviePoslePrint.Name = "Control_DeystviePoslePrint"
        Me.Control_DeystviePoslePrint.Size = New System.Drawing.Size(300, 430)
        Me.Control_DeystviePoslePrint.TabIndex = 11
        '
        'Button_Default
        '
        Me.Button_Default.Location = New System.Drawing.Point(6, 492)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(150, 25)
        Me.Button_Default.TabIndex = 12
        Me.Button_Default.Text = "По умолчанию"
        Me.Button_Default.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Location = New System.Drawing.Point(1098, 492)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(150, 25)
        Me.Button_Save.TabIndex = 13
        Me.Button_Save.Text = "Сохранить"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'FormTempDeystvie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1254, 523)
        Me.Controls.Add(Me.Group_PeredPoisk)
        Me.Controls.Add(Me.Group_PoslePoisk)
        Me.Controls.Add(Me.Group_PeredPrint)
        Me.Controls.Add(Me.Group_PoslePrint)
        Me.Controls.Add(Me.Button_Default)
        Me.Controls.Add(Me.Button_Save)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTempDeystvie"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Действия"
        Me.Group_PeredPoisk.ResumeLayout(False)
        Me.Group_PeredPoisk.PerformLayout()
        Me.Group_PoslePoisk.ResumeLayout(False)
        Me.Group_PoslePoisk.PerformLayout()
        Me.Group_PeredPrint.ResumeLayout(False)
        Me.Group_PeredPrint.PerformLayout()
        Me.Group_PoslePrint.ResumeLayout(False)
        Me.Group_PoslePrint.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Group_PeredPoisk As System.Windows.Forms.GroupBox
    Friend WithEvents Check_StartPeredPoisk As System.Windows.Forms.CheckBox
    Friend WithEvents Control_DeystviePeredPoisk As ZControlDeystviePeredPoisk
    Friend WithEvents Group_PoslePoisk As System.Windows.Forms.GroupBox
    Friend WithEvents Check_StartPoslePoisk As System.Windows.Forms.CheckBox
    Friend WithEvents Control_DeystviePoslePoisk As ZControlDeystviePoslePoisk
    Friend WithEvents Group_PeredPrint As System.Windows.Forms.GroupBox
    Friend WithEvents Check_StartPeredPrint As System.Windows.Forms.CheckBox
    Friend WithEvents Control_DeystviePeredPrint As ZControlDeystviePeredPrint
    Friend WithEvents Group_PoslePrint As System.Windows.Forms.GroupBox
    Friend WithEvents Check_StartPoslePrint As System.Windows.Forms.CheckBox
    Friend WithEvents Control_DeystviePoslePrint As ZControlDeystviePoslePrint
    Friend WithEvents Button_Default As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
End Class
