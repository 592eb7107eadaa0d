<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempNanoCADVersia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNanoCADVersia))
        List_VersNanoCAD = New System.Windows.Forms.ListBox()
        List_PutNanoCAD = New System.Windows.Forms.ListBox()
        Group_Vibor = New System.Windows.Forms.GroupBox()
        Button_Update = New System.Windows.Forms.Button()
        Check_x64 = New System.Windows.Forms.CheckBox()
        Check_x86 = New System.Windows.Forms.CheckBox()
        Command_Apply = New System.Windows.Forms.Button()
        Group_Vibor.SuspendLayout()
        SuspendLayout()
        ' 
        ' List_VersNanoCAD
        ' 
        List_VersNanoCAD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        List_VersNanoCAD.ItemHeight = 13
        List_VersNanoCAD.Location = New System.Drawing.Point(0, 0)
        List_VersNanoCAD.Name = "List_VersNanoCAD"
        List_VersNanoCAD.Size = New System.Drawing.Size(233, 173)
        List_VersNanoCAD.TabIndex = 1
        ' 
        ' List_PutNanoCAD
        ' 
        List_PutNanoCAD.ItemHeight = 13
        List_PutNanoCAD.Location = New System.Drawing.Point(82, 48)
        List_PutNanoCAD.Name = "List_PutNanoCAD"
        List_PutNanoCAD.Size = New System.Drawing.Size(124, 30)
        List_PutNanoCAD.TabIndex = 2
        List_PutNanoCAD.Visible = False
        ' 
        ' Group_Vibor
        ' 
        Group_Vibor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Group_Vibor.Controls.Add(Button_Update)
        Group_Vibor.Controls.Add(Check_x64)
        Group_Vibor.Controls.Add(Check_x86)
        Group_Vibor.Location = New System.Drawing.Point(3, 174)
        Group_Vibor.Name = "Group_Vibor"
        Group_Vibor.Size = New System.Drawing.Size(228, 55)
        Group_Vibor.TabIndex = 4
        Group_Vibor.TabStop = False
        ' 
        ' Button_Update
        ' 
        Button_Update.Image = CType(resources.GetObject("Button_Update.Image"), System.Drawing.Image)
        Button_Update.Location = New System.Drawing.Point(77, 15)
        Button_Update.Name = "Button_Update"
        Button_Update.Size = New System.Drawing.Size(30, 30)
        Button_Update.TabIndex = 2
        Button_Update.UseVisualStyleBackColor = True
        ' 
        ' Check_x64
        ' 
        Check_x64.AutoSize = True
        Check_x64.Checked = True
        Check_x64.CheckState = System.Windows.Forms.CheckState.Checked
        Check_x64.Location = New System.Drawing.Point(9, 33)
        Check_x64.Name = "Check_x64"
        Check_x64.Size = New System.Drawing.Size(44, 17)
        Check_x64.TabIndex = 1
        Check_x64.Text = "x64"
        Check_x64.UseVisualStyleBackColor = True
        ' 
        ' Check_x86
        ' 
        Check_x86.AutoSize = True
        Check_x86.Location = New System.Drawing.Point(9, 15)
        Check_x86.Name = "Check_x86"
        Check_x86.Size = New System.Drawing.Size(44, 17)
        Check_x86.TabIndex = 0
        Check_x86.Text = "x86"
        Check_x86.UseVisualStyleBackColor = True
        ' 
        ' Command_Apply
        ' 
        Command_Apply.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Command_Apply.Location = New System.Drawing.Point(52, 235)
        Command_Apply.Name = "Command_Apply"
        Command_Apply.Size = New System.Drawing.Size(130, 30)
        Command_Apply.TabIndex = 5
        Command_Apply.Text = "Ok"
        Command_Apply.UseVisualStyleBackColor = True
        ' 
        ' FormTempNanoCADVersia
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(234, 268)
        Controls.Add(Command_Apply)
        Controls.Add(Group_Vibor)
        Controls.Add(List_PutNanoCAD)
        Controls.Add(List_VersNanoCAD)
        Font = New System.Drawing.Font("Tahoma", 8.25F)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempNanoCADVersia"
        StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Text = "Version NanoCAD"
        Group_Vibor.ResumeLayout(False)
        Group_Vibor.PerformLayout()
        ResumeLayout(False)
    End Sub

    Public WithEvents List_VersNanoCAD As ListBox
    Public WithEvents List_PutNanoCAD As ListBox
    Friend WithEvents Group_Vibor As GroupBox
    Friend WithEvents Button_Update As Button
    Friend WithEvents Check_x64 As CheckBox
    Friend WithEvents Check_x86 As CheckBox
    Public WithEvents Command_Apply As Button
End Class
