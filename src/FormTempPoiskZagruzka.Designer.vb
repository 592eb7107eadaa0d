<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempPoiskZagruzka
    Inherits System.Windows.Forms.Form

    'Форма_переопределяет dispose для очистки списка компонентов.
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
        Me.TXT_BlockNomer = New System.Windows.Forms.Label()
        Me.TXT_Is1 = New System.Windows.Forms.Label()
        Me.Control_ZProgressBar = New ZProgressBar()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.TXT_Dokument = New System.Windows.Forms.Label()
        Me.TXT_Process = New System.Windows.Forms.Label()
        Me.TXT_Vsego = New System.Windows.Forms.Label()
        Me.TXT_Nomer = New System.Windows.Forms.Label()
        Me.TXT_Obiekt = New System.Windows.Forms.Label()
        Me.TXT_Block = New System.Windows.Forms.Label()
        Me.TXT_BlockVsego = New System.Windows.Forms.Label()
        Me.TXT_Is2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '-----------------------------------------------------------
        Me.TXT_BlockNomer.AutoSize = True
        Me.TXT_BlockNomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_BlockNomer.Location = New System.Drawing.Point(239, 71)
        Me.TXT_BlockNomer.Name = "TXT_BlockNomer"
        Me.TXT_BlockNomer.Size = New System.Drawing.Size(37, 13)
        Me.TXT_BlockNomer.TabIndex = 20
        Me.TXT_BlockNomer.Text = "00000"
        '-----------------------------------------------------------
        Me.TXT_Is1.AutoSize = True
        Me.TXT_Is1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Is1.Location = New System.Drawing.Point(98, 71)
        Me.TXT_Is1.Name = "TXT_Is1"
        Me.TXT_Is1.Size = New System.Drawing.Size(18, 13)
        Me.TXT_Is1.TabIndex = 5
        Me.TXT_Is1.Text = "из"
        '--------------------------------------------------------------
        Me.Control_ZProgressBar.Location = New System.Drawing.Point(3, 6)
        Me.Control_ZProgressBar.Maximum = 100
        Me.Control_ZProgressBar.Name = "Control_ZProgressBar"
        Me.Control_ZProgressBar.Size = New System.Drawing.Size(515, 21)
        Me.Control_ZProgressBar.TabIndex = 0
        '-----------------------------------------------------------
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(200, 90)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 2
        Me.Button_Cancel.Text = "Отмена"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '-----------------------------------------------------------
        Me.TXT_Dokument.AutoSize = True
        Me.TXT_Dokument.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Dokument.Location = New System.Drawing.Point(3, 52)
        Me.TXT_Dokument.Name = "TXT_Dokument"
        Me.TXT_Dokument.Size = New System.Drawing.Size(57, 13)
        Me.TXT_Dokument.TabIndex = 9
        Me.TXT_Dokument.Text = "Документ"
        '-----------------------------------------------------------
        Me.TXT_Process.AutoSize = True
        Me.TXT_Process.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Process.Location = New System.Drawing.Point(3, 33)
        Me.TXT_Process.Name = "TXT_Process"
        Me.TXT_Process.Size = New System.Drawing.Size(157, 13)
        Me.TXT_Process.TabIndex = 19
        Me.TXT_Process.Text = "Обработка данных............."
        '-----------------------------------------------------------
        Me.TXT_Vsego.AutoSize = True
        Me.TXT_Vsego.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Vsego.Location = New System.Drawing.Point(122, 71)
        Me.TXT_Vsego.Name = "TXT_Vsego"
        Me.TXT_Vsego.Size = New System.Drawing.Size(37, 13)
        Me.TXT_Vsego.TabIndex = 6
        Me.TXT_Vsego.Text = "00000"
        '-----------------------------------------------------------
        Me.TXT_Nomer.AutoSize = True
        Me.TXT_Nomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Nomer.Location = New System.Drawing.Point(55, 71)
        Me.TXT_Nomer.Name = "TXT_Nomer"
        Me.TXT_Nomer.Size = New System.Drawing.Size(37, 13)
        Me.TXT_Nomer.TabIndex = 4
        Me.TXT_Nomer.Text = "00000"
        '-----------------------------------------------------------
        Me.TXT_Obiekt.AutoSize = True
        Me.TXT_Obiekt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Obiekt.Location = New System.Drawing.Point(3, 71)
        Me.TXT_Obiekt.Name = "TXT_Obiekt"
        Me.TXT_Obiekt.Size = New System.Drawing.Size(46, 13)
        Me.TXT_Obiekt.TabIndex = 22
        Me.TXT_Obiekt.Text = "Объект"
        '-----------------------------------------------------------
        Me.TXT_Block.AutoSize = True
        Me.TXT_Block.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Block.Location = New System.Drawing.Point(187, 71)
        Me.TXT_Block.Name = "TXT_Block"
        Me.TXT_Block.Size = New System.Drawing.Size(46, 13)
        Me.TXT_Block.TabIndex = 23
        Me.TXT_Block.Text = "В блоке"
        '-----------------------------------------------------------
        Me.TXT_BlockVsego.AutoSize = True
        Me.TXT_BlockVsego.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_BlockVsego.Location = New System.Drawing.Point(306, 71)
        Me.TXT_BlockVsego.Name = "TXT_BlockVsego"
        Me.TXT_BlockVsego.Size = New System.Drawing.Size(37, 13)
        Me.TXT_BlockVsego.TabIndex = 21
        Me.TXT_BlockVsego.Text = "00000"
        '-----------------------------------------------------------
        Me.TXT_Is2.AutoSize = True
        Me.TXT_Is2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Is2.Location = New System.Drawing.Point(282, 71)
        Me.TXT_Is2.Name = "TXT_Is2"
        Me.TXT_Is2.Size = New System.Drawing.Size(18, 13)
        Me.TXT_Is2.TabIndex = 24
        Me.TXT_Is2.Text = "из"
        '-----------------------------------------------------------
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 123)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.TXT_Is1)
        Me.Controls.Add(Me.TXT_Obiekt)
        Me.Controls.Add(Me.TXT_Nomer)
        Me.Controls.Add(Me.TXT_BlockNomer)
        Me.Controls.Add(Me.TXT_Vsego)
        Me.Controls.Add(Me.Control_ZProgressBar)
        Me.Controls.Add(Me.TXT_Process)
        Me.Controls.Add(Me.TXT_Dokument)
        Me.Controls.Add(Me.TXT_Block)
        Me.Controls.Add(Me.TXT_BlockVsego)
        Me.Controls.Add(Me.TXT_Is2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FormTempPoiskZagruzka"
        Me.Text = "Реверс"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Control_ZProgressBar As ZProgressBar
    Public WithEvents TXT_Nomer As System.Windows.Forms.Label
    Public WithEvents Button_Cancel As System.Windows.Forms.Button
    Public WithEvents TXT_Is1 As System.Windows.Forms.Label
    Public WithEvents TXT_Vsego As System.Windows.Forms.Label
    Public WithEvents TXT_Dokument As System.Windows.Forms.Label
    Public WithEvents TXT_Process As System.Windows.Forms.Label
    Public WithEvents TXT_BlockNomer As System.Windows.Forms.Label
    Public WithEvents TXT_BlockVsego As System.Windows.Forms.Label
    Public WithEvents TXT_Obiekt As System.Windows.Forms.Label
    Public WithEvents TXT_Block As System.Windows.Forms.Label
    Public WithEvents TXT_Is2 As System.Windows.Forms.Label
End Class
