<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempAbout
    Inherits System.Windows.Forms.Form

    'Форма  переопределяет dispose для очистки списка компонентов.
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
        TXT_Name = New Label()
        TXT_Versia = New Label()
        Text_Email = New TextBox()
        TXT_AboutRUS = New Label()
        TXT_AboutENG = New Label()
        TXT_Email = New Label()
        TXT_Site = New Label()
        SuspendLayout()
        ' 
        ' TXT_Name
        ' 
        TXT_Name.Anchor = AnchorStyles.None
        TXT_Name.Font = New Font("Microsoft Sans Serif", 18F, FontStyle.Bold, GraphicsUnit.Point, CByte(204))
        TXT_Name.ImeMode = ImeMode.NoControl
        TXT_Name.Location = New Point(12, 12)
        TXT_Name.Name = "TXT_Name"
        TXT_Name.Size = New Size(510, 40)
        TXT_Name.TabIndex = 0
        TXT_Name.Text = "Name Programm"
        TXT_Name.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' TXT_Versia
        ' 
        TXT_Versia.Anchor = AnchorStyles.Top
        TXT_Versia.AutoSize = True
        TXT_Versia.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(204))
        TXT_Versia.ImeMode = ImeMode.NoControl
        TXT_Versia.Location = New Point(232, 61)
        TXT_Versia.Name = "TXT_Versia"
        TXT_Versia.Size = New Size(71, 13)
        TXT_Versia.TabIndex = 1
        TXT_Versia.Text = "Version 0.0"
        TXT_Versia.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Text_Email
        ' 
        Text_Email.BorderStyle = BorderStyle.None
        Text_Email.Location = New Point(54, 138)
        Text_Email.Name = "Text_Email"
        Text_Email.Size = New Size(468, 14)
        Text_Email.TabIndex = 10
        Text_Email.TabStop = False
        Text_Email.Text = "support@sampleapp.example"
        ' 
        ' TXT_AboutRUS
        ' 
        TXT_AboutRUS.AutoSize = True
        TXT_AboutRUS.ImeMode = ImeMode.NoControl
        TXT_AboutRUS.Location = New Point(9, 88)
        TXT_AboutRUS.Name = "TXT_AboutRUS"
        TXT_AboutRUS.Size = New Size(375, 13)
        TXT_AboutRUS.TabIndex = 1
        TXT_AboutRUS.Text = "Name Programm © Иванов Иван Иванович. Все права сохранены."
        ' 
        ' TXT_AboutENG
        ' 
        TXT_AboutENG.AutoSize = True
        TXT_AboutENG.ImeMode = ImeMode.NoControl
        TXT_AboutENG.Location = New Point(9, 113)
        TXT_AboutENG.Name = "TXT_AboutENG"
        TXT_AboutENG.Size = New Size(261, 13)
        TXT_AboutENG.TabIndex = 2
        TXT_AboutENG.Text = "Name Programm © Ivan Ivanov. All rights reserved."
        ' 
        ' TXT_Email
        ' 
        TXT_Email.AutoSize = True
        TXT_Email.ImeMode = ImeMode.NoControl
        TXT_Email.Location = New Point(9, 138)
        TXT_Email.Name = "TXT_Email"
        TXT_Email.Size = New Size(39, 13)
        TXT_Email.TabIndex = 3
        TXT_Email.Text = "E-mail:"
        ' 
        ' TXT_Site
        ' 
        TXT_Site.Anchor = AnchorStyles.Top
        TXT_Site.AutoSize = True
        TXT_Site.Cursor = Cursors.Hand
        TXT_Site.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(204))
        TXT_Site.ImeMode = ImeMode.NoControl
        TXT_Site.Location = New Point(214, 165)
        TXT_Site.Name = "TXT_Site"
        TXT_Site.Size = New Size(105, 16)
        TXT_Site.TabIndex = 0
        TXT_Site.Text = "www.sampleapp.example"
        TXT_Site.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' FormTempAbout
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(534, 191)
        Controls.Add(TXT_Site)
        Controls.Add(Text_Email)
        Controls.Add(TXT_Versia)
        Controls.Add(TXT_Email)
        Controls.Add(TXT_AboutENG)
        Controls.Add(TXT_AboutRUS)
        Controls.Add(TXT_Name)
        Font = New Font("Tahoma", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(204))
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempAbout"
        StartPosition = FormStartPosition.CenterParent
        Text = "FormTempAbout"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_Versia As Label
    Friend WithEvents Text_Email As TextBox
    Friend WithEvents TXT_AboutRUS As Label
    Friend WithEvents TXT_AboutENG As Label
    Friend WithEvents TXT_Email As Label
    Friend WithEvents TXT_Site As Label
End Class
