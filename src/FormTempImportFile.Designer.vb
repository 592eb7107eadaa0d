<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempImportFile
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

    Friend WithEvents TXT_AutoImportCAD As Label
    Friend WithEvents Button_OpenAutoImport As Button
    Friend WithEvents TXT_Vnimanie1 As System.Windows.Forms.Label
    Friend WithEvents TXT_Vnimanie2 As System.Windows.Forms.Label

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempImportFile))
        Me.Button_OpenAutoImport = New System.Windows.Forms.Button()
        Me.TXT_AutoImportCAD = New System.Windows.Forms.Label()
        Me.TXT_Vnimanie1 = New System.Windows.Forms.Label()
        Me.TXT_Vnimanie2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button_OpenAutoImport
        '
        Me.Button_OpenAutoImport.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_OpenAutoImport.Location = New System.Drawing.Point(290, 224)
        Me.Button_OpenAutoImport.Name = "Button_OpenAutoImport"
        Me.Button_OpenAutoImport.Size = New System.Drawing.Size(130, 30)
        Me.Button_OpenAutoImport.TabIndex = 3
        Me.Button_OpenAutoImport.Text = "АвтоИмпортCAD"
        Me.Button_OpenAutoImport.UseVisualStyleBackColor = True
        '
        'TXT_AutoImportCAD
        '
        Me.TXT_AutoImportCAD.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_AutoImportCAD.Location = New System.Drawing.Point(163, 181)
        Me.TXT_AutoImportCAD.Name = "TXT_AutoImportCAD"
        Me.TXT_AutoImportCAD.Size = New System.Drawing.Size(390, 19)
        Me.TXT_AutoImportCAD.TabIndex = 0
        Me.TXT_AutoImportCAD.Text = "Больше функций и настроек в программе АвтоИмпортCAD"
        Me.TXT_AutoImportCAD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT_Vnimanie1
        '
        Me.TXT_Vnimanie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TXT_Vnimanie1.ForeColor = System.Drawing.Color.Red
        Me.TXT_Vnimanie1.Location = New System.Drawing.Point(20, 32)
        Me.TXT_Vnimanie1.Name = "TXT_Vnimanie1"
        Me.TXT_Vnimanie1.Size = New System.Drawing.Size(670, 68)
        Me.TXT_Vnimanie1.TabIndex = 4
        Me.TXT_Vnimanie1.Text = resources.GetString("TXT_Vnimanie1.Text")
        '
        'TXT_Vnimanie2
        '
        Me.TXT_Vnimanie2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.TXT_Vnimanie2.ForeColor = System.Drawing.Color.Green
        Me.TXT_Vnimanie2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Vnimanie2.Location = New System.Drawing.Point(20, 100)
        Me.TXT_Vnimanie2.Name = "TXT_Vnimanie2"
        Me.TXT_Vnimanie2.Size = New System.Drawing.Size(670, 68)
        Me.TXT_Vnimanie2.TabIndex = 5
        Me.TXT_Vnimanie2.Text = "Правильное решение: используйте программу АвтоИмпортCAD — она автоматически созда" &
    "ёт уникальные имена для всех блоков при объединении, сохраняя каждый элемент в ц" &
    "елости и без конфликтов."
        '
        'FormTempImportFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 281)
        Me.Controls.Add(Me.TXT_Vnimanie2)
        Me.Controls.Add(Me.TXT_Vnimanie1)
        Me.Controls.Add(Me.TXT_AutoImportCAD)
        Me.Controls.Add(Me.Button_OpenAutoImport)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormTempImportFile"
        Me.Text = "Импорт из отдельных файлов в одну Модель"
        Me.ResumeLayout(False)

    End Sub
End Class
