<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempShablonPoPerviiStroke
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents Button_Perevorot As Button
    Public WithEvents Button_Smeshenie As Button
    Public WithEvents Button_Mashtab As Button
    Public WithEvents Button_Stil As Button
    Public WithEvents Button_List As Button
    Public WithEvents Button_Print As Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempShablonPoPerviiStroke))
        Button_Perevorot = New Button()
        Button_Smeshenie = New Button()
        Button_Mashtab = New Button()
        Button_Stil = New Button()
        Button_List = New Button()
        Button_Print = New Button()
        Button_Prirost = New Button()
        SuspendLayout()
        ' 
        ' Button_Perevorot
        ' 
        Button_Perevorot.AutoSize = True
        Button_Perevorot.Location = New Point(584, 5)
        Button_Perevorot.Name = "Button_Perevorot"
        Button_Perevorot.Size = New Size(110, 30)
        Button_Perevorot.TabIndex = 5
        Button_Perevorot.Text = "Переворот"
        Button_Perevorot.UseVisualStyleBackColor = True
        ' 
        ' Button_Smeshenie
        ' 
        Button_Smeshenie.AutoSize = True
        Button_Smeshenie.Location = New Point(468, 5)
        Button_Smeshenie.Name = "Button_Smeshenie"
        Button_Smeshenie.Size = New Size(110, 30)
        Button_Smeshenie.TabIndex = 4
        Button_Smeshenie.Text = "Смещение"
        Button_Smeshenie.UseVisualStyleBackColor = True
        ' 
        ' Button_Mashtab
        ' 
        Button_Mashtab.AutoSize = True
        Button_Mashtab.Location = New Point(352, 5)
        Button_Mashtab.Name = "Button_Mashtab"
        Button_Mashtab.Size = New Size(110, 30)
        Button_Mashtab.TabIndex = 3
        Button_Mashtab.Text = "Масштаб"
        Button_Mashtab.UseVisualStyleBackColor = True
        ' 
        ' Button_Stil
        ' 
        Button_Stil.AutoSize = True
        Button_Stil.Location = New Point(236, 5)
        Button_Stil.Name = "Button_Stil"
        Button_Stil.Size = New Size(110, 30)
        Button_Stil.TabIndex = 2
        Button_Stil.Text = "Стиль"
        Button_Stil.UseVisualStyleBackColor = True
        ' 
        ' Button_List
        ' 
        Button_List.AutoSize = True
        Button_List.Location = New Point(120, 5)
        Button_List.Name = "Button_List"
        Button_List.Size = New Size(110, 30)
        Button_List.TabIndex = 1
        Button_List.Text = "Лист"
        Button_List.UseVisualStyleBackColor = True
        ' 
        ' Button_Print
        ' 
        Button_Print.AutoSize = True
        Button_Print.Location = New Point(4, 5)
        Button_Print.Name = "Button_Print"
        Button_Print.Size = New Size(110, 30)
        Button_Print.TabIndex = 0
        Button_Print.Text = "Принтер"
        Button_Print.UseVisualStyleBackColor = True
        ' 
        ' Button_Prirost
        ' 
        Button_Prirost.AutoSize = True
        Button_Prirost.Location = New Point(700, 5)
        Button_Prirost.Name = "Button_Prirost"
        Button_Prirost.Size = New Size(110, 30)
        Button_Prirost.TabIndex = 7
        Button_Prirost.Text = "Приращение"
        Button_Prirost.UseVisualStyleBackColor = True
        ' 
        ' FormTempShablonPoPerviiStroke
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(814, 41)
        Controls.Add(Button_Prirost)
        Controls.Add(Button_Print)
        Controls.Add(Button_Perevorot)
        Controls.Add(Button_Stil)
        Controls.Add(Button_Smeshenie)
        Controls.Add(Button_Mashtab)
        Controls.Add(Button_List)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Location = New Point(3, 22)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempShablonPoPerviiStroke"
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Установить значения во всех строках по первой строке"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Public WithEvents Button_Prirost As System.Windows.Forms.Button
End Class
