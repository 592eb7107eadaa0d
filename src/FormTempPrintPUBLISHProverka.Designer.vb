<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempPrintPUBLISHProverka
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TimerProverka As System.Windows.Forms.Timer
    Friend WithEvents TXT_OjidanieOkonchanie As Label
    Friend WithEvents TXT_RekomendaciaOkonchanie As Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FormTempPrintPUBLISHProverka))
        TimerProverka = New Timer(components)
        TXT_OjidanieOkonchanie = New Label()
        TXT_RekomendaciaOkonchanie = New Label()
        Button_Cancel = New Button()
        TXT_NomerPublish = New Label()
        SuspendLayout()
        ' 
        ' TimerProverka
        ' 
        TimerProverka.Interval = 1000
        ' 
        ' TXT_OjidanieOkonchanie
        '
        TXT_OjidanieOkonchanie.Anchor = AnchorStyles.None
        TXT_OjidanieOkonchanie.AutoSize = True
        TXT_OjidanieOkonchanie.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_OjidanieOkonchanie.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        TXT_OjidanieOkonchanie.Location = New Point(158, 2)
        TXT_OjidanieOkonchanie.Name = "TXT_OjidanieOkonchanie"
        TXT_OjidanieOkonchanie.Size = New Size(262, 16)
        TXT_OjidanieOkonchanie.TabIndex = 3
        TXT_OjidanieOkonchanie.Text = "Ожидание окончания публикации."
        TXT_OjidanieOkonchanie.TextAlign = ContentAlignment.TopCenter
        ' 
        ' TXT_RekomendaciaOkonchanie
        ' 
        TXT_RekomendaciaOkonchanie.Location = New Point(3, 24)
        TXT_RekomendaciaOkonchanie.Name = "TXT_RekomendaciaOkonchanie"
        TXT_RekomendaciaOkonchanie.Size = New Size(548, 45)
        TXT_RekomendaciaOkonchanie.TabIndex = 2
        TXT_RekomendaciaOkonchanie.Text = "Рекомендуется дождаться окончания публикации, работа продолжится автоматически пос" &
    "ле того как освободится доступ к CAD."
        ' 
        ' Button_Cancel
        ' 
        Button_Cancel.Location = New Point(431, 68)
        Button_Cancel.Name = "Button_Cancel"
        Button_Cancel.Size = New Size(120, 30)
        Button_Cancel.TabIndex = 3
        Button_Cancel.Text = "Отмена"
        Button_Cancel.UseVisualStyleBackColor = True
        ' 
        ' TXT_NomerPublish
        ' 
        TXT_NomerPublish.Anchor = AnchorStyles.None
        TXT_NomerPublish.AutoSize = True
        TXT_NomerPublish.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Bold)
        TXT_NomerPublish.ForeColor = Color.FromArgb(CByte(192), CByte(0), CByte(0))
        TXT_NomerPublish.Location = New Point(269, 75)
        TXT_NomerPublish.Name = "TXT_NomerPublish"
        TXT_NomerPublish.Size = New Size(15, 16)
        TXT_NomerPublish.TabIndex = 4
        TXT_NomerPublish.Text = "0"
        TXT_NomerPublish.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' FormTempPrintPUBLISHProverka
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(554, 101)
        ControlBox = False
        Controls.Add(TXT_NomerPublish)
        Controls.Add(Button_Cancel)
        Controls.Add(TXT_RekomendaciaOkonchanie)
        Controls.Add(TXT_OjidanieOkonchanie)
        Font = New Font("Tahoma", 8.25F)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Location = New Point(3, 22)
        MaximizeBox = False
        MaximumSize = New Size(570, 140)
        MinimizeBox = False
        MinimumSize = New Size(570, 140)
        Name = "FormTempPrintPUBLISHProverka"
        StartPosition = FormStartPosition.CenterParent
        Text = "Реверс - Публикация в PDF"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents Button_Cancel As Windows.Forms.Button
    Friend WithEvents TXT_NomerPublish As Windows.Forms.Label
End Class
