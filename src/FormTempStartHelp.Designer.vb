<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTempStartHelp
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents Check_ShowStart As CheckBox
    Public WithEvents Button_Back As Button
    Public WithEvents Button_Next As Button
    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempStartHelp))
        Me.Check_ShowStart = New System.Windows.Forms.CheckBox()
        Me.Button_Back = New System.Windows.Forms.Button()
        Me.Button_Next = New System.Windows.Forms.Button()
        Me.Panel_Help1 = New System.Windows.Forms.Panel()
        Me.PictureStep1rus = New System.Windows.Forms.PictureBox()
        Me.PictureStep1eng = New System.Windows.Forms.PictureBox()
        Me.TXT_Step1 = New System.Windows.Forms.Label()
        Me.TXT_Step1tv = New System.Windows.Forms.Label()
        Me.TXT_Step1t2 = New System.Windows.Forms.Label()
        Me.TXT_Step1t5 = New System.Windows.Forms.Label()
        Me.TXT_Step1t3 = New System.Windows.Forms.Label()
        Me.TXT_Step1t45 = New System.Windows.Forms.Label()
        Me.TXT_Step1t4 = New System.Windows.Forms.Label()
        Me.TXT_Step1t44 = New System.Windows.Forms.Label()
        Me.TXT_Step1t41 = New System.Windows.Forms.Label()
        Me.TXT_Step1t43 = New System.Windows.Forms.Label()
        Me.TXT_Step1t42 = New System.Windows.Forms.Label()
        Me.TXT_Step1t1 = New System.Windows.Forms.Label()
        Me.Panel_Help2 = New System.Windows.Forms.Panel()
        Me.PictureStep2eng = New System.Windows.Forms.PictureBox()
        Me.TXT_Step2 = New System.Windows.Forms.Label()
        Me.PictureStep2rus = New System.Windows.Forms.PictureBox()
        Me.TXT_Step2t21 = New System.Windows.Forms.Label()
        Me.TXT_Step2t11 = New System.Windows.Forms.Label()
        Me.TXT_Step2t2 = New System.Windows.Forms.Label()
        Me.TXT_Step2t12 = New System.Windows.Forms.Label()
        Me.TXT_Step2t1 = New System.Windows.Forms.Label()
        Me.Panel_Help3 = New System.Windows.Forms.Panel()
        Me.PictureStep31rus = New System.Windows.Forms.PictureBox()
        Me.TXT_Step3 = New System.Windows.Forms.Label()
        Me.PictureStep31eng = New System.Windows.Forms.PictureBox()
        Me.TXT_Step3t4 = New System.Windows.Forms.Label()
        Me.TXT_Step3t2 = New System.Windows.Forms.Label()
        Me.TXT_Step3t31 = New System.Windows.Forms.Label()
        Me.TXT_Step3t1 = New System.Windows.Forms.Label()
        Me.TXT_Step3t3 = New System.Windows.Forms.Label()
        Me.PictureStep3eng = New System.Windows.Forms.PictureBox()
        Me.TXT_Step3t21 = New System.Windows.Forms.Label()
        Me.PictureStep3rus = New System.Windows.Forms.PictureBox()
        Me.Panel_All = New System.Windows.Forms.Panel()
        Me.Panel_Help1.SuspendLayout()
        CType(Me.PictureStep1rus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureStep1eng, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Help2.SuspendLayout()
        CType(Me.PictureStep2eng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureStep2rus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Help3.SuspendLayout()
        CType(Me.PictureStep31rus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureStep31eng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureStep3eng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureStep3rus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_All.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_ShowStart
        '
        Me.Check_ShowStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Check_ShowStart.AutoSize = True
        Me.Check_ShowStart.Checked = True
        Me.Check_ShowStart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ShowStart.Location = New System.Drawing.Point(73, 617)
        Me.Check_ShowStart.Name = "Check_ShowStart"
        Me.Check_ShowStart.Size = New System.Drawing.Size(147, 17)
        Me.Check_ShowStart.TabIndex = 3
        Me.Check_ShowStart.Text = "Показывать при старте"
        Me.Check_ShowStart.UseVisualStyleBackColor = True
        '
        'Button_Back
        '
        Me.Button_Back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Back.Enabled = False
        Me.Button_Back.Location = New System.Drawing.Point(331, 609)
        Me.Button_Back.Name = "Button_Back"
        Me.Button_Back.Size = New System.Drawing.Size(120, 30)
        Me.Button_Back.TabIndex = 2
        Me.Button_Back.Text = "Назад"
        Me.Button_Back.UseVisualStyleBackColor = True
        '
        'Button_Next
        '
        Me.Button_Next.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Next.Location = New System.Drawing.Point(477, 609)
        Me.Button_Next.Name = "Button_Next"
        Me.Button_Next.Size = New System.Drawing.Size(120, 30)
        Me.Button_Next.TabIndex = 1
        Me.Button_Next.Text = "Далее"
        Me.Button_Next.UseVisualStyleBackColor = True
        '
        'Panel_Help1
        '
        Me.Panel_Help1.Controls.Add(Me.PictureStep1rus)
        Me.Panel_Help1.Controls.Add(Me.PictureStep1eng)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1tv)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t2)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t5)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t3)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t45)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t4)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t44)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t41)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t43)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t42)
        Me.Panel_Help1.Controls.Add(Me.TXT_Step1t1)
        Me.Panel_Help1.Location = New System.Drawing.Point(26, 31)
        Me.Panel_Help1.Name = "Panel_Help1"
        Me.Panel_Help1.Size = New System.Drawing.Size(138, 566)
        Me.Panel_Help1.TabIndex = 4
        '
        'PictureStep1rus
        '
        Me.PictureStep1rus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep1rus.Image = CType(resources.GetObject("PictureStep1rus.Image"), System.Drawing.Image)
        Me.PictureStep1rus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep1rus.Location = New System.Drawing.Point(8, 292)
        Me.PictureStep1rus.Name = "PictureStep1rus"
        Me.PictureStep1rus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep1rus.Size = New System.Drawing.Size(497, 286)
        Me.PictureStep1rus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep1rus.TabIndex = 26
        Me.PictureStep1rus.TabStop = False
        Me.PictureStep1rus.Visible = False
        '
        'PictureStep1eng
        '
        Me.PictureStep1eng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep1eng.Image = CType(resources.GetObject("PictureStep1eng.Image"), System.Drawing.Image)
        Me.PictureStep1eng.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep1eng.Location = New System.Drawing.Point(3, 289)
        Me.PictureStep1eng.Name = "PictureStep1eng"
        Me.PictureStep1eng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep1eng.Size = New System.Drawing.Size(497, 286)
        Me.PictureStep1eng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep1eng.TabIndex = 27
        Me.PictureStep1eng.TabStop = False
        Me.PictureStep1eng.Visible = False
        '
        'TXT_Step1
        '
        Me.TXT_Step1.AutoSize = True
        Me.TXT_Step1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.TXT_Step1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1.Location = New System.Drawing.Point(3, 0)
        Me.TXT_Step1.Name = "TXT_Step1"
        Me.TXT_Step1.Size = New System.Drawing.Size(99, 24)
        Me.TXT_Step1.TabIndex = 14
        Me.TXT_Step1.Text = "Шаг 1 из 3"
        '
        'TXT_Step1tv
        '
        Me.TXT_Step1tv.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1tv.Location = New System.Drawing.Point(4, 247)
        Me.TXT_Step1tv.Name = "TXT_Step1tv"
        Me.TXT_Step1tv.Size = New System.Drawing.Size(576, 42)
        Me.TXT_Step1tv.TabIndex = 25
        Me.TXT_Step1tv.Text = "Внимание - не требуется отмечать все, это повлечёт выполнение не нужных действий " &
    "и увеличение времени обработки. Указывайте только то, что вы используете."
        '
        'TXT_Step1t2
        '
        Me.TXT_Step1t2.AutoSize = True
        Me.TXT_Step1t2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t2.Location = New System.Drawing.Point(5, 58)
        Me.TXT_Step1t2.Name = "TXT_Step1t2"
        Me.TXT_Step1t2.Size = New System.Drawing.Size(269, 13)
        Me.TXT_Step1t2.TabIndex = 16
        Me.TXT_Step1t2.Text = "2. Найти один из ваших форматов (внешних линий)"
        '
        'TXT_Step1t5
        '
        Me.TXT_Step1t5.AutoSize = True
        Me.TXT_Step1t5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t5.Location = New System.Drawing.Point(5, 226)
        Me.TXT_Step1t5.Name = "TXT_Step1t5"
        Me.TXT_Step1t5.Size = New System.Drawing.Size(445, 13)
        Me.TXT_Step1t5.TabIndex = 24
        Me.TXT_Step1t5.Text = "5. В окне программы Реверс отметить галочкой - как создан формат (внешняя линия)"
        '
        'TXT_Step1t3
        '
        Me.TXT_Step1t3.AutoSize = True
        Me.TXT_Step1t3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t3.Location = New System.Drawing.Point(5, 79)
        Me.TXT_Step1t3.Name = "TXT_Step1t3"
        Me.TXT_Step1t3.Size = New System.Drawing.Size(379, 13)
        Me.TXT_Step1t3.TabIndex = 17
        Me.TXT_Step1t3.Text = "3. Выделить внешнюю линию формата. Только самую крайнюю линию !"
        '
        'TXT_Step1t45
        '
        Me.TXT_Step1t45.AutoSize = True
        Me.TXT_Step1t45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t45.Location = New System.Drawing.Point(43, 205)
        Me.TXT_Step1t45.Name = "TXT_Step1t45"
        Me.TXT_Step1t45.Size = New System.Drawing.Size(91, 13)
        Me.TXT_Step1t45.TabIndex = 23
        Me.TXT_Step1t45.Text = "д. Формат СПДС"
        '
        'TXT_Step1t4
        '
        Me.TXT_Step1t4.AutoSize = True
        Me.TXT_Step1t4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t4.Location = New System.Drawing.Point(5, 100)
        Me.TXT_Step1t4.Name = "TXT_Step1t4"
        Me.TXT_Step1t4.Size = New System.Drawing.Size(398, 13)
        Me.TXT_Step1t4.TabIndex = 18
        Me.TXT_Step1t4.Text = "4. В свойствах определить каким методом создан формат (внешняя линия) :"
        '
        'TXT_Step1t44
        '
        Me.TXT_Step1t44.AutoSize = True
        Me.TXT_Step1t44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t44.Location = New System.Drawing.Point(43, 184)
        Me.TXT_Step1t44.Name = "TXT_Step1t44"
        Me.TXT_Step1t44.Size = New System.Drawing.Size(150, 13)
        Me.TXT_Step1t44.TabIndex = 22
        Me.TXT_Step1t44.Text = "г. Вьюпорт (видовой экран)"
        '
        'TXT_Step1t41
        '
        Me.TXT_Step1t41.AutoSize = True
        Me.TXT_Step1t41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t41.Location = New System.Drawing.Point(43, 121)
        Me.TXT_Step1t41.Name = "TXT_Step1t41"
        Me.TXT_Step1t41.Size = New System.Drawing.Size(75, 13)
        Me.TXT_Step1t41.TabIndex = 19
        Me.TXT_Step1t41.Text = "а. Полилиния"
        '
        'TXT_Step1t43
        '
        Me.TXT_Step1t43.AutoSize = True
        Me.TXT_Step1t43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t43.Location = New System.Drawing.Point(43, 163)
        Me.TXT_Step1t43.Name = "TXT_Step1t43"
        Me.TXT_Step1t43.Size = New System.Drawing.Size(44, 13)
        Me.TXT_Step1t43.TabIndex = 21
        Me.TXT_Step1t43.Text = "в. Блок"
        '
        'TXT_Step1t42
        '
        Me.TXT_Step1t42.AutoSize = True
        Me.TXT_Step1t42.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t42.Location = New System.Drawing.Point(43, 142)
        Me.TXT_Step1t42.Name = "TXT_Step1t42"
        Me.TXT_Step1t42.Size = New System.Drawing.Size(63, 13)
        Me.TXT_Step1t42.TabIndex = 20
        Me.TXT_Step1t42.Text = "б. Отрезки"
        '
        'TXT_Step1t1
        '
        Me.TXT_Step1t1.AutoSize = True
        Me.TXT_Step1t1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step1t1.Location = New System.Drawing.Point(4, 37)
        Me.TXT_Step1t1.Name = "TXT_Step1t1"
        Me.TXT_Step1t1.Size = New System.Drawing.Size(140, 13)
        Me.TXT_Step1t1.TabIndex = 15
        Me.TXT_Step1t1.Text = "1. Открыть чертеж в CAD"
        '
        'Panel_Help2
        '
        Me.Panel_Help2.Controls.Add(Me.PictureStep2eng)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2)
        Me.Panel_Help2.Controls.Add(Me.PictureStep2rus)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2t21)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2t11)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2t2)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2t12)
        Me.Panel_Help2.Controls.Add(Me.TXT_Step2t1)
        Me.Panel_Help2.Location = New System.Drawing.Point(170, 31)
        Me.Panel_Help2.Name = "Panel_Help2"
        Me.Panel_Help2.Size = New System.Drawing.Size(145, 566)
        Me.Panel_Help2.TabIndex = 5
        '
        'PictureStep2eng
        '
        Me.PictureStep2eng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep2eng.Image = CType(resources.GetObject("PictureStep2eng.Image"), System.Drawing.Image)
        Me.PictureStep2eng.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep2eng.Location = New System.Drawing.Point(22, 195)
        Me.PictureStep2eng.Name = "PictureStep2eng"
        Me.PictureStep2eng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep2eng.Size = New System.Drawing.Size(497, 286)
        Me.PictureStep2eng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep2eng.TabIndex = 15
        Me.PictureStep2eng.TabStop = False
        Me.PictureStep2eng.Visible = False
        '
        'TXT_Step2
        '
        Me.TXT_Step2.AutoSize = True
        Me.TXT_Step2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.TXT_Step2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2.Location = New System.Drawing.Point(3, 0)
        Me.TXT_Step2.Name = "TXT_Step2"
        Me.TXT_Step2.Size = New System.Drawing.Size(99, 24)
        Me.TXT_Step2.TabIndex = 8
        Me.TXT_Step2.Text = "Шаг 2 из 3"
        '
        'PictureStep2rus
        '
        Me.PictureStep2rus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep2rus.Image = CType(resources.GetObject("PictureStep2rus.Image"), System.Drawing.Image)
        Me.PictureStep2rus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep2rus.Location = New System.Drawing.Point(7, 186)
        Me.PictureStep2rus.Name = "PictureStep2rus"
        Me.PictureStep2rus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep2rus.Size = New System.Drawing.Size(497, 286)
        Me.PictureStep2rus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep2rus.TabIndex = 12
        Me.PictureStep2rus.TabStop = False
        Me.PictureStep2rus.Visible = False
        '
        'TXT_Step2t21
        '
        Me.TXT_Step2t21.AutoSize = True
        Me.TXT_Step2t21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2t21.Location = New System.Drawing.Point(19, 148)
        Me.TXT_Step2t21.Name = "TXT_Step2t21"
        Me.TXT_Step2t21.Size = New System.Drawing.Size(435, 13)
        Me.TXT_Step2t21.TabIndex = 14
        Me.TXT_Step2t21.Text = "а. Нажать кнопку, указать две точки верхней линии штампа (длина штампа = 185)"
        '
        'TXT_Step2t11
        '
        Me.TXT_Step2t11.AutoSize = True
        Me.TXT_Step2t11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2t11.Location = New System.Drawing.Point(19, 59)
        Me.TXT_Step2t11.Name = "TXT_Step2t11"
        Me.TXT_Step2t11.Size = New System.Drawing.Size(512, 13)
        Me.TXT_Step2t11.TabIndex = 10
        Me.TXT_Step2t11.Text = "а. Если размер в чертеже соответсвует реальному размеру бумаги, то в поле Масштаб" &
    " - указать 1"
        '
        'TXT_Step2t2
        '
        Me.TXT_Step2t2.AutoSize = True
        Me.TXT_Step2t2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2t2.Location = New System.Drawing.Point(4, 127)
        Me.TXT_Step2t2.Name = "TXT_Step2t2"
        Me.TXT_Step2t2.Size = New System.Drawing.Size(371, 13)
        Me.TXT_Step2t2.TabIndex = 11
        Me.TXT_Step2t2.Text = "2. Возможно автоматическое получение масштаба по штампу формата."
        '
        'TXT_Step2t12
        '
        Me.TXT_Step2t12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2t12.Location = New System.Drawing.Point(19, 80)
        Me.TXT_Step2t12.Name = "TXT_Step2t12"
        Me.TXT_Step2t12.Size = New System.Drawing.Size(560, 39)
        Me.TXT_Step2t12.TabIndex = 13
        Me.TXT_Step2t12.Text = resources.GetString("TXT_Step2t12.Text")
        '
        'TXT_Step2t1
        '
        Me.TXT_Step2t1.AutoSize = True
        Me.TXT_Step2t1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step2t1.Location = New System.Drawing.Point(4, 38)
        Me.TXT_Step2t1.Name = "TXT_Step2t1"
        Me.TXT_Step2t1.Size = New System.Drawing.Size(317, 13)
        Me.TXT_Step2t1.TabIndex = 9
        Me.TXT_Step2t1.Text = "1. В чертеже в CAD произвести измерение форматов (рамок)"
        '
        'Panel_Help3
        '
        Me.Panel_Help3.Controls.Add(Me.PictureStep31rus)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3)
        Me.Panel_Help3.Controls.Add(Me.PictureStep31eng)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t4)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t2)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t31)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t1)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t3)
        Me.Panel_Help3.Controls.Add(Me.PictureStep3eng)
        Me.Panel_Help3.Controls.Add(Me.TXT_Step3t21)
        Me.Panel_Help3.Controls.Add(Me.PictureStep3rus)
        Me.Panel_Help3.Location = New System.Drawing.Point(321, 31)
        Me.Panel_Help3.Name = "Panel_Help3"
        Me.Panel_Help3.Size = New System.Drawing.Size(174, 566)
        Me.Panel_Help3.TabIndex = 6
        '
        'PictureStep31rus
        '
        Me.PictureStep31rus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep31rus.Image = CType(resources.GetObject("PictureStep31rus.Image"), System.Drawing.Image)
        Me.PictureStep31rus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep31rus.Location = New System.Drawing.Point(7, 373)
        Me.PictureStep31rus.Name = "PictureStep31rus"
        Me.PictureStep31rus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep31rus.Size = New System.Drawing.Size(741, 101)
        Me.PictureStep31rus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep31rus.TabIndex = 17
        Me.PictureStep31rus.TabStop = False
        Me.PictureStep31rus.Visible = False
        '
        'TXT_Step3
        '
        Me.TXT_Step3.AutoSize = True
        Me.TXT_Step3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.TXT_Step3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3.Location = New System.Drawing.Point(3, 0)
        Me.TXT_Step3.Name = "TXT_Step3"
        Me.TXT_Step3.Size = New System.Drawing.Size(99, 24)
        Me.TXT_Step3.TabIndex = 11
        Me.TXT_Step3.Text = "Шаг 3 из 3"
        '
        'PictureStep31eng
        '
        Me.PictureStep31eng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep31eng.Image = CType(resources.GetObject("PictureStep31eng.Image"), System.Drawing.Image)
        Me.PictureStep31eng.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep31eng.Location = New System.Drawing.Point(3, 369)
        Me.PictureStep31eng.Name = "PictureStep31eng"
        Me.PictureStep31eng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep31eng.Size = New System.Drawing.Size(747, 105)
        Me.PictureStep31eng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep31eng.TabIndex = 21
        Me.PictureStep31eng.TabStop = False
        Me.PictureStep31eng.Visible = False
        '
        'TXT_Step3t4
        '
        Me.TXT_Step3t4.AutoSize = True
        Me.TXT_Step3t4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t4.Location = New System.Drawing.Point(4, 341)
        Me.TXT_Step3t4.Name = "TXT_Step3t4"
        Me.TXT_Step3t4.Size = New System.Drawing.Size(511, 13)
        Me.TXT_Step3t4.TabIndex = 18
        Me.TXT_Step3t4.Text = "4. В окне печати запустить Печать найденных форматов (внешних линий) или Публикац" &
    "ию в ПДФ"
        '
        'TXT_Step3t2
        '
        Me.TXT_Step3t2.AutoSize = True
        Me.TXT_Step3t2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t2.Location = New System.Drawing.Point(4, 51)
        Me.TXT_Step3t2.Name = "TXT_Step3t2"
        Me.TXT_Step3t2.Size = New System.Drawing.Size(512, 13)
        Me.TXT_Step3t2.TabIndex = 13
        Me.TXT_Step3t2.Text = "2. Указать для формата на какой принтер печатать, на какую бумагу, стиль и другие" &
    " настройки."
        '
        'TXT_Step3t31
        '
        Me.TXT_Step3t31.AutoSize = True
        Me.TXT_Step3t31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t31.Location = New System.Drawing.Point(4, 320)
        Me.TXT_Step3t31.Name = "TXT_Step3t31"
        Me.TXT_Step3t31.Size = New System.Drawing.Size(419, 13)
        Me.TXT_Step3t31.TabIndex = 19
        Me.TXT_Step3t31.Text = "После чего программа произведёт поиск форматов и запишет в таблицу печати."
        '
        'TXT_Step3t1
        '
        Me.TXT_Step3t1.AutoSize = True
        Me.TXT_Step3t1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t1.Location = New System.Drawing.Point(4, 30)
        Me.TXT_Step3t1.Name = "TXT_Step3t1"
        Me.TXT_Step3t1.Size = New System.Drawing.Size(163, 13)
        Me.TXT_Step3t1.TabIndex = 12
        Me.TXT_Step3t1.Text = "1. Открыть вкладку Шаблоны"
        '
        'TXT_Step3t3
        '
        Me.TXT_Step3t3.AutoSize = True
        Me.TXT_Step3t3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t3.Location = New System.Drawing.Point(4, 299)
        Me.TXT_Step3t3.Name = "TXT_Step3t3"
        Me.TXT_Step3t3.Size = New System.Drawing.Size(380, 13)
        Me.TXT_Step3t3.TabIndex = 15
        Me.TXT_Step3t3.Text = "3. В окне печати запустить поиск форматов (внешних линий) в чертеже."
        '
        'PictureStep3eng
        '
        Me.PictureStep3eng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep3eng.Image = CType(resources.GetObject("PictureStep3eng.Image"), System.Drawing.Image)
        Me.PictureStep3eng.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep3eng.Location = New System.Drawing.Point(7, 101)
        Me.PictureStep3eng.Name = "PictureStep3eng"
        Me.PictureStep3eng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep3eng.Size = New System.Drawing.Size(661, 170)
        Me.PictureStep3eng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep3eng.TabIndex = 20
        Me.PictureStep3eng.TabStop = False
        Me.PictureStep3eng.Visible = False
        '
        'TXT_Step3t21
        '
        Me.TXT_Step3t21.AutoSize = True
        Me.TXT_Step3t21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Step3t21.Location = New System.Drawing.Point(4, 72)
        Me.TXT_Step3t21.Name = "TXT_Step3t21"
        Me.TXT_Step3t21.Size = New System.Drawing.Size(513, 13)
        Me.TXT_Step3t21.TabIndex = 14
        Me.TXT_Step3t21.Text = "Можно указать настройки только для основных форматов. Не обязательно заполнить вс" &
    "е строки."
        '
        'PictureStep3rus
        '
        Me.PictureStep3rus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PictureStep3rus.Image = CType(resources.GetObject("PictureStep3rus.Image"), System.Drawing.Image)
        Me.PictureStep3rus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureStep3rus.Location = New System.Drawing.Point(3, 99)
        Me.PictureStep3rus.Name = "PictureStep3rus"
        Me.PictureStep3rus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PictureStep3rus.Size = New System.Drawing.Size(704, 170)
        Me.PictureStep3rus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureStep3rus.TabIndex = 16
        Me.PictureStep3rus.TabStop = False
        Me.PictureStep3rus.Visible = False
        '
        'Panel_All
        '
        Me.Panel_All.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_All.Controls.Add(Me.Panel_Help1)
        Me.Panel_All.Controls.Add(Me.Panel_Help3)
        Me.Panel_All.Controls.Add(Me.Panel_Help2)
        Me.Panel_All.Location = New System.Drawing.Point(3, 3)
        Me.Panel_All.Name = "Panel_All"
        Me.Panel_All.Size = New System.Drawing.Size(603, 600)
        Me.Panel_All.TabIndex = 7
        '
        'FormTempStartHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(609, 651)
        Me.Controls.Add(Me.Panel_All)
        Me.Controls.Add(Me.Check_ShowStart)
        Me.Controls.Add(Me.Button_Back)
        Me.Controls.Add(Me.Button_Next)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(625, 690)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(625, 690)
        Me.Name = "FormTempStartHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Помощник первого запуска"
        Me.Panel_Help1.ResumeLayout(False)
        Me.Panel_Help1.PerformLayout()
        CType(Me.PictureStep1rus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureStep1eng, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Help2.ResumeLayout(False)
        Me.Panel_Help2.PerformLayout()
        CType(Me.PictureStep2eng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureStep2rus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Help3.ResumeLayout(False)
        Me.Panel_Help3.PerformLayout()
        CType(Me.PictureStep31rus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureStep31eng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureStep3eng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureStep3rus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_All.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel_Help1 As Panel
    Friend WithEvents Panel_Help2 As Panel
    Friend WithEvents Panel_Help3 As Panel
    Public WithEvents PictureStep1rus As PictureBox
    Public WithEvents PictureStep1eng As PictureBox
    Public WithEvents TXT_Step1 As Label
    Public WithEvents TXT_Step1tv As Label
    Public WithEvents TXT_Step1t2 As Label
    Public WithEvents TXT_Step1t5 As Label
    Public WithEvents TXT_Step1t3 As Label
    Public WithEvents TXT_Step1t45 As Label
    Public WithEvents TXT_Step1t4 As Label
    Public WithEvents TXT_Step1t44 As Label
    Public WithEvents TXT_Step1t41 As Label
    Public WithEvents TXT_Step1t43 As Label
    Public WithEvents TXT_Step1t42 As Label
    Public WithEvents TXT_Step1t1 As Label
    Public WithEvents PictureStep2eng As PictureBox
    Public WithEvents TXT_Step2 As Label
    Public WithEvents PictureStep2rus As PictureBox
    Public WithEvents TXT_Step2t21 As Label
    Public WithEvents TXT_Step2t11 As Label
    Public WithEvents TXT_Step2t2 As Label
    Public WithEvents TXT_Step2t12 As Label
    Public WithEvents TXT_Step2t1 As Label
    Public WithEvents PictureStep31rus As PictureBox
    Public WithEvents TXT_Step3 As Label
    Public WithEvents PictureStep31eng As PictureBox
    Public WithEvents TXT_Step3t4 As Label
    Public WithEvents TXT_Step3t2 As Label
    Public WithEvents TXT_Step3t31 As Label
    Public WithEvents TXT_Step3t1 As Label
    Public WithEvents TXT_Step3t3 As Label
    Public WithEvents PictureStep3eng As PictureBox
    Public WithEvents TXT_Step3t21 As Label
    Public WithEvents PictureStep3rus As PictureBox
    Friend WithEvents Panel_All As Panel
End Class
