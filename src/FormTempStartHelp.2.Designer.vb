Imports kbn = jalrorio.Utils

Partial Friend Class FormTempStartHelp
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Friend WithEvents PC As System.Windows.Forms.PictureBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LabelNumberVersions As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button

	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Это обязательная процедура для конструктора форм Windows Forms
	'Примечание. Для использования конструктора форм Windows Forms необходима следующая процедура
	'Ее можно изменить, используя конструктор форм Windows Forms
	'Не изменяйте ее с помощью редактора исходного текста

	Friend WithEvents PBDisclaimer As PictureBox

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTempStartHelp))
		Me.PC = New System.Windows.Forms.PictureBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.LabelNumberVersions = New System.Windows.Forms.Label()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.PBDisclaimer = New System.Windows.Forms.PictureBox()
		CType(Me.PC, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PBDisclaimer, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PC
		'
		Me.PC.BackColor = System.Drawing.Color.White
		Me.PC.BackgroundImage = CType(resources.GetObject("PC.BackgroundImage"), System.Drawing.Image)
		Me.PC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.PC.Cursor = System.Windows.Forms.Cursors.Default
		Me.PC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PC.Location = New System.Drawing.Point(110, 15)
		Me.PC.Name = "PC"
		Me.PC.Size = New System.Drawing.Size(589, 104)
		Me.PC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PC.TabIndex = 3
		Me.PC.TabStop = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(57, 141)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(646, 56)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "The library (protection code) has not been found." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load library" &
	"..."
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LabelNumberVersions
		'
		Me.LabelNumberVersions.AutoEllipsis = True
		Me.LabelNumberVersions.BackColor = System.Drawing.Color.Transparent
		Me.LabelNumberVersions.Font = New System.Drawing.Font("Verdana", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
		Me.LabelNumberVersions.Location = New System.Drawing.Point(278, 399)
		Me.LabelNumberVersions.Name = "LabelNumberVersions"
		Me.LabelNumberVersions.Size = New System.Drawing.Size(307, 16)
		Me.LabelNumberVersions.TabIndex = 2
		Me.LabelNumberVersions.Text = "Версия:"
		'
		'Button1
		'
		Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Button1.Location = New System.Drawing.Point(622, 200)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(73, 28)
		Me.Button1.TabIndex = 4
		Me.Button1.Text = "Отмена"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'PBDisclaimer
		'
		Me.PBDisclaimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.PBDisclaimer.Image = CType(resources.GetObject("PBDisclaimer.Image"), System.Drawing.Image)
		Me.PBDisclaimer.Location = New System.Drawing.Point(12, 245)
		Me.PBDisclaimer.Name = "PBDisclaimer"
		Me.PBDisclaimer.Size = New System.Drawing.Size(683, 161)
		Me.PBDisclaimer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PBDisclaimer.TabIndex = 18
		Me.PBDisclaimer.TabStop = False
		'
		'FormTempStartHelp
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(707, 418)
		Me.Controls.Add(Me.LabelNumberVersions)
		Me.Controls.Add(Me.PBDisclaimer)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.PC)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 23)
		Me.Name = "FormTempStartHelp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "PolyhanModul"
		CType(Me.PC, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PBDisclaimer, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
