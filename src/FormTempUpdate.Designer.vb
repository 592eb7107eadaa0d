<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempUpdate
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempUpdate))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TXT_Name = New System.Windows.Forms.Label()
        Me.Button_Open = New System.Windows.Forms.Button()
        Me.TXT_NewVers = New System.Windows.Forms.Label()
        Me.TXT_NoNewVers = New System.Windows.Forms.Label()
        Me.TXT_Conect = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(498, 147)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TXT_Conect, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TXT_Name, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button_Open, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.TXT_NewVers, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TXT_NoNewVers, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(492, 127)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TXT_Name
        '
        Me.TXT_Name.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TXT_Name.AutoSize = True
        Me.TXT_Name.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TXT_Name.ForeColor = System.Drawing.Color.Blue
        Me.TXT_Name.Location = New System.Drawing.Point(233, 0)
        Me.TXT_Name.Name = "TXT_Name"
        Me.TXT_Name.Size = New System.Drawing.Size(25, 25)
        Me.TXT_Name.TabIndex = 0
        Me.TXT_Name.Text = "0"
        '
        'Button_Open
        '
        Me.Button_Open.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_Open.Location = New System.Drawing.Point(186, 93)
        Me.Button_Open.Name = "Button_Open"
        Me.Button_Open.Size = New System.Drawing.Size(120, 31)
        Me.Button_Open.TabIndex = 3
        Me.Button_Open.Text = "Открыть сайт"
        Me.Button_Open.UseVisualStyleBackColor = True
        '
        'TXT_NewVers
        '
        Me.TXT_NewVers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TXT_NewVers.AutoSize = True
        Me.TXT_NewVers.Location = New System.Drawing.Point(121, 64)
        Me.TXT_NewVers.Name = "TXT_NewVers"
        Me.TXT_NewVers.Size = New System.Drawing.Size(250, 13)
        Me.TXT_NewVers.TabIndex = 1
        Me.TXT_NewVers.Text = "Внимание ! Доступна новая версия программы !"
        '
        'TXT_NoNewVers
        '
        Me.TXT_NoNewVers.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TXT_NoNewVers.AutoSize = True
        Me.TXT_NoNewVers.Location = New System.Drawing.Point(98, 51)
        Me.TXT_NoNewVers.Name = "TXT_NoNewVers"
        Me.TXT_NoNewVers.Size = New System.Drawing.Size(296, 13)
        Me.TXT_NoNewVers.TabIndex = 4
        Me.TXT_NoNewVers.Text = "Нет новых версий. У вас актуальная версия программы."
        '
        'TXT_Conect
        '
        Me.TXT_Conect.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TXT_Conect.AutoSize = True
        Me.TXT_Conect.Location = New System.Drawing.Point(167, 38)
        Me.TXT_Conect.Name = "TXT_Conect"
        Me.TXT_Conect.Size = New System.Drawing.Size(158, 13)
        Me.TXT_Conect.TabIndex = 5
        Me.TXT_Conect.Text = "Подключение к Интернет ...."
        '
        'FormUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 147)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Проверка новых версий"
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TXT_Name As Label
    Friend WithEvents TXT_NewVers As Label
    Friend WithEvents Button_Open As Button
    Friend WithEvents TXT_NoNewVers As Label
    Friend WithEvents TXT_Conect As Label
End Class
