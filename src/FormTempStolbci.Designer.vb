<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormTempStolbci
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

    'Требуется конструктором форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents Button_Reset As Button
    Public WithEvents Button_Primenit As Button

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempStolbci))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button_PeremestitVverh = New System.Windows.Forms.Button()
        Me.Button_PeremestitVniz = New System.Windows.Forms.Button()
        Me.Button_Reset = New System.Windows.Forms.Button()
        Me.Button_Primenit = New System.Windows.Forms.Button()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.ColumnNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnVibor = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnSirina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTabNomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_PeremestitVverh
        '
        Me.Button_PeremestitVverh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_PeremestitVverh.AutoSize = True
        Me.Button_PeremestitVverh.Image = CType(resources.GetObject("Button_PeremestitVverh.Image"), System.Drawing.Image)
        Me.Button_PeremestitVverh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeremestitVverh.Location = New System.Drawing.Point(12, 158)
        Me.Button_PeremestitVverh.Name = "Button_PeremestitVverh"
        Me.Button_PeremestitVverh.Size = New System.Drawing.Size(25, 25)
        Me.Button_PeremestitVverh.TabIndex = 117
        Me.Button_PeremestitVverh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PeremestitVverh.UseVisualStyleBackColor = True
        '
        'Button_PeremestitVniz
        '
        Me.Button_PeremestitVniz.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Button_PeremestitVniz.AutoSize = True
        Me.Button_PeremestitVniz.Image = CType(resources.GetObject("Button_PeremestitVniz.Image"), System.Drawing.Image)
        Me.Button_PeremestitVniz.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_PeremestitVniz.Location = New System.Drawing.Point(12, 232)
        Me.Button_PeremestitVniz.Name = "Button_PeremestitVniz"
        Me.Button_PeremestitVniz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button_PeremestitVniz.Size = New System.Drawing.Size(25, 25)
        Me.Button_PeremestitVniz.TabIndex = 116
        Me.Button_PeremestitVniz.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button_PeremestitVniz.UseVisualStyleBackColor = True
        '
        'Button_Reset
        '
        Me.Button_Reset.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Reset.AutoSize = True
        Me.Button_Reset.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Reset.Location = New System.Drawing.Point(160, 420)
        Me.Button_Reset.Name = "Button_Reset"
        Me.Button_Reset.Size = New System.Drawing.Size(130, 30)
        Me.Button_Reset.TabIndex = 91
        Me.Button_Reset.Text = "Сброс"
        Me.Button_Reset.UseVisualStyleBackColor = True
        '
        'Button_Primenit
        '
        Me.Button_Primenit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Primenit.AutoSize = True
        Me.Button_Primenit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Primenit.Location = New System.Drawing.Point(350, 420)
        Me.Button_Primenit.Name = "Button_Primenit"
        Me.Button_Primenit.Size = New System.Drawing.Size(130, 30)
        Me.Button_Primenit.TabIndex = 9
        Me.Button_Primenit.Text = "Применить"
        Me.Button_Primenit.UseVisualStyleBackColor = True
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 30
        Me.Tablica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnNomer, Me.ColumnName, Me.ColumnVibor, Me.ColumnSirina, Me.ColumnTabNomer})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(43, 12)
        Me.Tablica.Name = "Tablica"
        Me.Tablica.RowHeadersVisible = False
        Me.Tablica.Size = New System.Drawing.Size(579, 401)
        Me.Tablica.TabIndex = 79
        '
        'ColumnNomer
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Silver
        Me.ColumnNomer.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColumnNomer.HeaderText = "No"
        Me.ColumnNomer.MinimumWidth = 30
        Me.ColumnNomer.Name = "ColumnNomer"
        Me.ColumnNomer.ReadOnly = True
        Me.ColumnNomer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnNomer.Width = 30
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnName.HeaderText = "Столбец"
        Me.ColumnName.MinimumWidth = 100
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        Me.ColumnName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnVibor
        '
        Me.ColumnVibor.HeaderText = "Выбор"
        Me.ColumnVibor.MinimumWidth = 100
        Me.ColumnVibor.Name = "ColumnVibor"
        Me.ColumnVibor.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ColumnSirina
        '
        Me.ColumnSirina.HeaderText = "Ширина"
        Me.ColumnSirina.MinimumWidth = 100
        Me.ColumnSirina.Name = "ColumnSirina"
        Me.ColumnSirina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnTabNomer
        '
        Me.ColumnTabNomer.HeaderText = "ColumnTabNomer"
        Me.ColumnTabNomer.Name = "ColumnTabNomer"
        Me.ColumnTabNomer.ReadOnly = True
        Me.ColumnTabNomer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColumnTabNomer.Visible = False
        '
        'FormTempStolbci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 461)
        Me.Controls.Add(Me.Button_PeremestitVniz)
        Me.Controls.Add(Me.Button_PeremestitVverh)
        Me.Controls.Add(Me.Button_Primenit)
        Me.Controls.Add(Me.Button_Reset)
        Me.Controls.Add(Me.Tablica)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(380, 500)
        Me.Name = "FormTempStolbci"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Столбцы таблицы печати"
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tablica As DataGridView
    Public WithEvents Button_PeremestitVniz As Button
    Public WithEvents Button_PeremestitVverh As Button
    Friend WithEvents ColumnNomer As DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnVibor As DataGridViewCheckBoxColumn
    Friend WithEvents ColumnSirina As DataGridViewTextBoxColumn
    Friend WithEvents ColumnTabNomer As DataGridViewTextBoxColumn
End Class
