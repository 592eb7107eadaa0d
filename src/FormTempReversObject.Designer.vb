Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempReversObject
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

    Public WithEvents Button_AddTableReversObject As Button
    Public WithEvents Button_RemoveReversObject As Button
    Public WithEvents Button_AddReversObject As Button
    Public WithEvents Button_ViewReversObject As Button


    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempReversObject))
        Button_AddReversObject = New Button()
        Button_RemoveReversObject = New Button()
        Button_ViewReversObject = New Button()
        Button_AddTableReversObject = New Button()
        Check_AutoAddTableReversObject = New CheckBox()
        Check_SaveFileReversObject = New CheckBox()
        Button_Save = New Button()
        Button_Default = New Button()
        SuspendLayout()
        ' 
        ' Button_AddReversObject
        ' 
        Button_AddReversObject.Image = CType(resources.GetObject("Button_AddReversObject.Image"), Drawing.Image)
        Button_AddReversObject.ImageAlign = ContentAlignment.MiddleLeft
        Button_AddReversObject.ImeMode = ImeMode.NoControl
        Button_AddReversObject.Location = New Drawing.Point(12, 12)
        Button_AddReversObject.Name = "Button_AddReversObject"
        Button_AddReversObject.Size = New Drawing.Size(223, 25)
        Button_AddReversObject.TabIndex = 0
        Button_AddReversObject.Text = "Выбрать и добавить метку"
        Button_AddReversObject.UseVisualStyleBackColor = True
        ' 
        ' Button_RemoveReversObject
        ' 
        Button_RemoveReversObject.Image = CType(resources.GetObject("Button_RemoveReversObject.Image"), Drawing.Image)
        Button_RemoveReversObject.ImageAlign = ContentAlignment.MiddleLeft
        Button_RemoveReversObject.ImeMode = ImeMode.NoControl
        Button_RemoveReversObject.Location = New Drawing.Point(12, 43)
        Button_RemoveReversObject.Name = "Button_RemoveReversObject"
        Button_RemoveReversObject.Size = New Drawing.Size(223, 25)
        Button_RemoveReversObject.TabIndex = 1
        Button_RemoveReversObject.Text = "Выбрать и удалить метку"
        Button_RemoveReversObject.UseVisualStyleBackColor = True
        ' 
        ' Button_ViewReversObject
        ' 
        Button_ViewReversObject.Image = CType(resources.GetObject("Button_ViewReversObject.Image"), Drawing.Image)
        Button_ViewReversObject.ImageAlign = ContentAlignment.MiddleLeft
        Button_ViewReversObject.ImeMode = ImeMode.NoControl
        Button_ViewReversObject.Location = New Drawing.Point(12, 74)
        Button_ViewReversObject.Name = "Button_ViewReversObject"
        Button_ViewReversObject.Size = New Drawing.Size(223, 25)
        Button_ViewReversObject.TabIndex = 2
        Button_ViewReversObject.Text = "Выделить все Реверс Объекты"
        Button_ViewReversObject.UseVisualStyleBackColor = True
        ' 
        ' Button_AddTableReversObject
        ' 
        Button_AddTableReversObject.Image = CType(resources.GetObject("Button_AddTableReversObject.Image"), Drawing.Image)
        Button_AddTableReversObject.ImageAlign = ContentAlignment.MiddleLeft
        Button_AddTableReversObject.ImeMode = ImeMode.NoControl
        Button_AddTableReversObject.Location = New Drawing.Point(12, 105)
        Button_AddTableReversObject.Name = "Button_AddTableReversObject"
        Button_AddTableReversObject.Size = New Drawing.Size(223, 25)
        Button_AddTableReversObject.TabIndex = 3
        Button_AddTableReversObject.Text = "Добавить метку всем из таблицы"
        Button_AddTableReversObject.UseVisualStyleBackColor = True
        ' 
        ' Check_AutoAddTableReversObject
        ' 
        Check_AutoAddTableReversObject.ImeMode = ImeMode.NoControl
        Check_AutoAddTableReversObject.Location = New Drawing.Point(12, 136)
        Check_AutoAddTableReversObject.Name = "Check_AutoAddTableReversObject"
        Check_AutoAddTableReversObject.Size = New Drawing.Size(223, 38)
        Check_AutoAddTableReversObject.TabIndex = 0
        Check_AutoAddTableReversObject.Text = "Автоматически - После поиска - Добавить метку всем из таблицы"
        Check_AutoAddTableReversObject.UseVisualStyleBackColor = True
        ' 
        ' Check_SaveFileReversObject
        ' 
        Check_SaveFileReversObject.ImeMode = ImeMode.NoControl
        Check_SaveFileReversObject.Location = New Drawing.Point(12, 180)
        Check_SaveFileReversObject.Name = "Check_SaveFileReversObject"
        Check_SaveFileReversObject.Size = New Drawing.Size(223, 42)
        Check_SaveFileReversObject.TabIndex = 1
        Check_SaveFileReversObject.Text = "Сохранить файлы после добавления меток"
        Check_SaveFileReversObject.UseVisualStyleBackColor = True
        ' 
        ' Button_Save
        ' 
        Button_Save.Anchor = AnchorStyles.Bottom
        Button_Save.ImeMode = ImeMode.NoControl
        Button_Save.Location = New Drawing.Point(55, 255)
        Button_Save.Name = "Button_Save"
        Button_Save.Size = New Drawing.Size(120, 25)
        Button_Save.TabIndex = 4
        Button_Save.Text = "Сохранить"
        Button_Save.UseVisualStyleBackColor = True
        ' 
        ' Button_Default
        ' 
        Button_Default.Anchor = AnchorStyles.Bottom
        Button_Default.ImeMode = ImeMode.NoControl
        Button_Default.Location = New Drawing.Point(55, 224)
        Button_Default.Name = "Button_Default"
        Button_Default.Size = New Drawing.Size(120, 25)
        Button_Default.TabIndex = 5
        Button_Default.Text = "По умолчанию"
        Button_Default.UseVisualStyleBackColor = True
        ' 
        ' FormTempReversObject
        ' 
        AutoScaleDimensions = New Drawing.SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Drawing.Size(248, 292)
        Controls.Add(Button_Save)
        Controls.Add(Button_Default)
        Controls.Add(Check_SaveFileReversObject)
        Controls.Add(Check_AutoAddTableReversObject)
        Controls.Add(Button_AddTableReversObject)
        Controls.Add(Button_ViewReversObject)
        Controls.Add(Button_RemoveReversObject)
        Controls.Add(Button_AddReversObject)
        Font = New Drawing.Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Drawing.Icon)
        Location = New Drawing.Point(3, 25)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormTempReversObject"
        StartPosition = FormStartPosition.CenterParent
        Text = "Реверс-Объект"
        ResumeLayout(False)
    End Sub

    Friend WithEvents Check_AutoAddTableReversObject As CheckBox
    Friend WithEvents Check_SaveFileReversObject As CheckBox
    Public WithEvents Button_Save As Button
    Public WithEvents Button_Default As Button
End Class
