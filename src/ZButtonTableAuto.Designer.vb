<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZButtonTableAuto
    Inherits System.Windows.Forms.UserControl

    'Пользовательский элемент управления (UserControl) переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZButtonTableAuto))
        Me.TableLayout_All = New System.Windows.Forms.TableLayoutPanel()
        Me.Button_MoveDown = New System.Windows.Forms.Button()
        Me.Button_MoveUP = New System.Windows.Forms.Button()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Add = New System.Windows.Forms.Button()
        Me.Button_MoveFullUp = New System.Windows.Forms.Button()
        Me.Button_MoveFullDown = New System.Windows.Forms.Button()
        Me.TableLayout_All.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayout_All
        '
        Me.TableLayout_All.AutoSize = True
        Me.TableLayout_All.ColumnCount = 1
        Me.TableLayout_All.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayout_All.Controls.Add(Me.Button_MoveDown, 0, 7)
        Me.TableLayout_All.Controls.Add(Me.Button_MoveUP, 0, 5)
        Me.TableLayout_All.Controls.Add(Me.Button_Delete, 0, 3)
        Me.TableLayout_All.Controls.Add(Me.Button_Add, 0, 1)
        Me.TableLayout_All.Controls.Add(Me.Button_MoveFullUp, 0, 9)
        Me.TableLayout_All.Controls.Add(Me.Button_MoveFullDown, 0, 11)
        Me.TableLayout_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_All.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_All.Name = "TableLayout_All"
        Me.TableLayout_All.RowCount = 13
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayout_All.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayout_All.Size = New System.Drawing.Size(32, 290)
        Me.TableLayout_All.TabIndex = 1
        '
        'Button_MoveDown
        '
        Me.Button_MoveDown.Image = CType(resources.GetObject("Button_MoveDown.Image"), System.Drawing.Image)
        Me.Button_MoveDown.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveDown.Location = New System.Drawing.Point(3, 153)
        Me.Button_MoveDown.Name = "Button_MoveDown"
        Me.Button_MoveDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveDown.TabIndex = 115
        Me.Button_MoveDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveDown.UseVisualStyleBackColor = True
        '
        'Button_MoveUP
        '
        Me.Button_MoveUP.Image = CType(resources.GetObject("Button_MoveUP.Image"), System.Drawing.Image)
        Me.Button_MoveUP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_MoveUP.Location = New System.Drawing.Point(3, 112)
        Me.Button_MoveUP.Name = "Button_MoveUP"
        Me.Button_MoveUP.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveUP.TabIndex = 116
        Me.Button_MoveUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_MoveUP.UseVisualStyleBackColor = True
        '
        'Button_Delete
        '
        Me.Button_Delete.Image = CType(resources.GetObject("Button_Delete.Image"), System.Drawing.Image)
        Me.Button_Delete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Delete.Location = New System.Drawing.Point(3, 61)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(25, 25)
        Me.Button_Delete.TabIndex = 3
        Me.Button_Delete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Delete.UseVisualStyleBackColor = True
        '
        'Button_Add
        '
        Me.Button_Add.Image = CType(resources.GetObject("Button_Add.Image"), System.Drawing.Image)
        Me.Button_Add.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button_Add.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Add.Location = New System.Drawing.Point(3, 20)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(25, 25)
        Me.Button_Add.TabIndex = 4
        Me.Button_Add.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_Add.UseVisualStyleBackColor = True
        '
        'Button_MoveFullUp
        '
        Me.Button_MoveFullUp.Image = CType(resources.GetObject("Button_MoveFullUp.Image"), System.Drawing.Image)
        Me.Button_MoveFullUp.Location = New System.Drawing.Point(3, 204)
        Me.Button_MoveFullUp.Name = "Button_MoveFullUp"
        Me.Button_MoveFullUp.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullUp.TabIndex = 117
        Me.Button_MoveFullUp.UseVisualStyleBackColor = True
        '
        'Button_MoveFullDown
        '
        Me.Button_MoveFullDown.Image = CType(resources.GetObject("Button_MoveFullDown.Image"), System.Drawing.Image)
        Me.Button_MoveFullDown.Location = New System.Drawing.Point(3, 245)
        Me.Button_MoveFullDown.Name = "Button_MoveFullDown"
        Me.Button_MoveFullDown.Size = New System.Drawing.Size(25, 25)
        Me.Button_MoveFullDown.TabIndex = 118
        Me.Button_MoveFullDown.UseVisualStyleBackColor = True
        '
        'ZButtonTableAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.TableLayout_All)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Name = "ZButtonTableAuto"
        Me.Size = New System.Drawing.Size(32, 290)
        Me.TableLayout_All.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayout_All As TableLayoutPanel
    Public WithEvents Button_MoveDown As Button
    Public WithEvents Button_MoveUP As Button
    Public WithEvents Button_Delete As Button
    Public WithEvents Button_Add As Button
    Public WithEvents Button_MoveFullUp As Button
    Public WithEvents Button_MoveFullDown As Button
End Class
