<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTempNumeration
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Public WithEvents Button_Start As System.Windows.Forms.Button
    Public WithEvents Button_Update As System.Windows.Forms.Button
    Public WithEvents Check_UdalitNomerStranici As System.Windows.Forms.CheckBox
    Public WithEvents Check_UdalitVsegoListov As System.Windows.Forms.CheckBox
    Public WithEvents Check_UdalitNomerLista As System.Windows.Forms.CheckBox
    Public WithEvents Button_UdalitNomera As System.Windows.Forms.Button
    Public WithEvents Group_Udalit As System.Windows.Forms.GroupBox
    Public WithEvents Check_NomerAutoSozdat As System.Windows.Forms.CheckBox
    Public WithEvents Group_NomerParametri As System.Windows.Forms.GroupBox
    Public WithEvents TXT_TablStarNoLista As System.Windows.Forms.Label
    Public WithEvents TXT_TablStarNoStranici As System.Windows.Forms.Label
    Public WithEvents TXT_TablNewNoStranici As System.Windows.Forms.Label
    Public WithEvents TXT_TablStarVsegoListov As System.Windows.Forms.Label
    Public WithEvents TXT_TablNewVsegoListov As System.Windows.Forms.Label
    Public WithEvents TXT_TablNewNoLista As System.Windows.Forms.Label
    'NOTE: Для изменения требуется следующая процедура
    'Для ее изменения можно использовать редактор Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTempNumeration))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button_Start = New System.Windows.Forms.Button()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Group_Udalit = New System.Windows.Forms.GroupBox()
        Me.Button_UdalitNomera = New System.Windows.Forms.Button()
        Me.Check_UdalitNomerStranici = New System.Windows.Forms.CheckBox()
        Me.Check_UdalitVsegoListov = New System.Windows.Forms.CheckBox()
        Me.Check_UdalitNomerLista = New System.Windows.Forms.CheckBox()
        Me.Group_NomerParametri = New System.Windows.Forms.GroupBox()
        Me.Check_RegenPosle = New System.Windows.Forms.CheckBox()
        Me.Check_NomerAutoSozdat = New System.Windows.Forms.CheckBox()
        Me.TXT_TablStarNoLista = New System.Windows.Forms.Label()
        Me.TXT_TablStarNoStranici = New System.Windows.Forms.Label()
        Me.TXT_TablNewNoStranici = New System.Windows.Forms.Label()
        Me.TXT_TablStarVsegoListov = New System.Windows.Forms.Label()
        Me.TXT_TablNewVsegoListov = New System.Windows.Forms.Label()
        Me.TXT_TablNewNoLista = New System.Windows.Forms.Label()
        Me.TXT_Gruppa = New System.Windows.Forms.Label()
        Me.TXT_Line = New System.Windows.Forms.Label()
        Me.TXT_TablFormat = New System.Windows.Forms.Label()
        Me.TXT_TablNomer = New System.Windows.Forms.Label()
        Me.TXT_NumerNoElementDelete = New System.Windows.Forms.Label()
        Me.TXT_NumerNumerationComplete = New System.Windows.Forms.Label()
        Me.Tablica = New System.Windows.Forms.DataGridView()
        Me.Column1 = CType(New System.Windows.Forms.DataGridViewTextBoxColumn(), System.Windows.Forms.DataGridViewTextBoxColumn)
        Me.Menu_CopyPast = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContMenu_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContMenu_CopyAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Paste = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_DeleteRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator_4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContMenu_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZProgress = New ZProgressBar()
        Me.Control_ButtonTableAuto = New ZButtonTableAuto()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Group_Stranica = New System.Windows.Forms.GroupBox()
        Me.Control_StranicaNumeration = New ZNumerationStranica()
        Me.Group_List = New System.Windows.Forms.GroupBox()
        Me.Control_ListNumeration = New ZNumerationList()
        Me.Group_Vsego = New System.Windows.Forms.GroupBox()
        Me.Control_VsegoNumeration = New ZNumerationVsego()
        Me.Check_SplitByLine = New System.Windows.Forms.CheckBox()
        Me.Check_SplitByGruppa = New System.Windows.Forms.CheckBox()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Default = New System.Windows.Forms.Button()
        Me.Check_IzmenitNomerStranici = New System.Windows.Forms.CheckBox()
        Me.Check_NomerStranicaPoLeyout = New System.Windows.Forms.CheckBox()
        Me.Check_IzmenitVsegoListov = New System.Windows.Forms.CheckBox()
        Me.Check_NaPervomVsegoListov = New System.Windows.Forms.CheckBox()
        Me.Check_NaPromejutokVsegoListov = New System.Windows.Forms.CheckBox()
        Me.Group_Left = New System.Windows.Forms.GroupBox()
        Me.Group_Prav = New System.Windows.Forms.GroupBox()
        Me.Check_ColShowFormat = New System.Windows.Forms.CheckBox()
        Me.Check_ColShowHelp = New System.Windows.Forms.CheckBox()
        Me.Check_ColumnColor = New System.Windows.Forms.CheckBox()
        Me.Check_ColShowForma = New System.Windows.Forms.CheckBox()
        Me.Group_Udalit.SuspendLayout()
        Me.Group_NomerParametri.SuspendLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_CopyPast.SuspendLayout()
        Me.Group_Stranica.SuspendLayout()
        Me.Group_List.SuspendLayout()
        Me.Group_Vsego.SuspendLayout()
        Me.Group_Left.SuspendLayout()
        Me.Group_Prav.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Start
        '
        Me.Button_Start.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Start.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button_Start.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Start.Location = New System.Drawing.Point(280, 619)
        Me.Button_Start.Name = "Button_Start"
        Me.Button_Start.Size = New System.Drawing.Size(120, 30)
        Me.Button_Start.TabIndex = 47
        Me.Button_Start.Text = "СТАРТ"
        '
        'Button_Update
        '
        Me.Button_Update.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Update.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Update.Location = New System.Drawing.Point(43, 619)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(120, 30)
        Me.Button_Update.TabIndex = 46
        Me.Button_Update.Text = "Обновить"
        '
        'Group_Udalit
        '
        Me.Group_Udalit.Controls.Add(Me.Button_UdalitNomera)
        Me.Group_Udalit.Controls.Add(Me.Check_UdalitNomerStranici)
        Me.Group_Udalit.Controls.Add(Me.Check_UdalitVsegoListov)
        Me.Group_Udalit.Controls.Add(Me.Check_UdalitNomerLista)
        Me.Group_Udalit.Location = New System.Drawing.Point(6, 532)
        Me.Group_Udalit.Name = "Group_Udalit"
        Me.Group_Udalit.Size = New System.Drawing.Size(627, 47)
        Me.Group_Udalit.TabIndex = 18
        Me.Group_Udalit.TabStop = False
        Me.Group_Udalit.Text = "Удалить все найденные номера (полная очистка)"
        '
        'Button_UdalitNomera
        '
        Me.Button_UdalitNomera.AutoSize = True
        Me.Button_UdalitNomera.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_UdalitNomera.Location = New System.Drawing.Point(562, 14)
        Me.Button_UdalitNomera.Margin = New System.Windows.Forms.Padding(1)
        Me.Button_UdalitNomera.Name = "Button_UdalitNomera"
        Me.Button_UdalitNomera.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Button_UdalitNomera.Size = New System.Drawing.Size(61, 25)
        Me.Button_UdalitNomera.TabIndex = 19
        Me.Button_UdalitNomera.Text = "Удалить"
        '
        'Check_UdalitNomerStranici
        '
        Me.Check_UdalitNomerStranici.AutoSize = True
        Me.Check_UdalitNomerStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UdalitNomerStranici.Location = New System.Drawing.Point(161, 19)
        Me.Check_UdalitNomerStranici.Name = "Check_UdalitNomerStranici"
        Me.Check_UdalitNomerStranici.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_UdalitNomerStranici.Size = New System.Drawing.Size(129, 17)
        Me.Check_UdalitNomerStranici.TabIndex = 22
        Me.Check_UdalitNomerStranici.Text = "Все Номер страницы"
        '
        'Check_UdalitVsegoListov
        '
        Me.Check_UdalitVsegoListov.AutoSize = True
        Me.Check_UdalitVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UdalitVsegoListov.Location = New System.Drawing.Point(340, 19)
        Me.Check_UdalitVsegoListov.Name = "Check_UdalitVsegoListov"
        Me.Check_UdalitVsegoListov.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_UdalitVsegoListov.Size = New System.Drawing.Size(112, 17)
        Me.Check_UdalitVsegoListov.TabIndex = 21
        Me.Check_UdalitVsegoListov.Text = "Все Всего листов"
        '
        'Check_UdalitNomerLista
        '
        Me.Check_UdalitNomerLista.AutoSize = True
        Me.Check_UdalitNomerLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_UdalitNomerLista.Location = New System.Drawing.Point(6, 19)
        Me.Check_UdalitNomerLista.Name = "Check_UdalitNomerLista"
        Me.Check_UdalitNomerLista.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_UdalitNomerLista.Size = New System.Drawing.Size(109, 17)
        Me.Check_UdalitNomerLista.TabIndex = 20
        Me.Check_UdalitNomerLista.Text = "Все Номер листа"
        '
        'Group_NomerParametri
        '
        Me.Group_NomerParametri.Controls.Add(Me.Check_RegenPosle)
        Me.Group_NomerParametri.Controls.Add(Me.Check_NomerAutoSozdat)
        Me.Group_NomerParametri.Location = New System.Drawing.Point(6, 460)
        Me.Group_NomerParametri.Name = "Group_NomerParametri"
        Me.Group_NomerParametri.Size = New System.Drawing.Size(627, 66)
        Me.Group_NomerParametri.TabIndex = 6
        Me.Group_NomerParametri.TabStop = False
        Me.Group_NomerParametri.Text = "Параметры нумерации"
        '
        'Check_RegenPosle
        '
        Me.Check_RegenPosle.AutoSize = True
        Me.Check_RegenPosle.Checked = True
        Me.Check_RegenPosle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_RegenPosle.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_RegenPosle.Location = New System.Drawing.Point(6, 42)
        Me.Check_RegenPosle.Name = "Check_RegenPosle"
        Me.Check_RegenPosle.Size = New System.Drawing.Size(198, 17)
        Me.Check_RegenPosle.TabIndex = 52
        Me.Check_RegenPosle.Text = "Регенерировать после обработки"
        '
        'Check_NomerAutoSozdat
        '
        Me.Check_NomerAutoSozdat.AutoSize = True
        Me.Check_NomerAutoSozdat.Checked = True
        Me.Check_NomerAutoSozdat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NomerAutoSozdat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerAutoSozdat.Location = New System.Drawing.Point(6, 19)
        Me.Check_NomerAutoSozdat.Name = "Check_NomerAutoSozdat"
        Me.Check_NomerAutoSozdat.Size = New System.Drawing.Size(402, 17)
        Me.Check_NomerAutoSozdat.TabIndex = 15
        Me.Check_NomerAutoSozdat.Text = "Автоматически создавать объект MText номера, если объкта номера нет"
        '
        'TXT_TablStarNoLista
        '
        Me.TXT_TablStarNoLista.AutoSize = True
        Me.TXT_TablStarNoLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablStarNoLista.Location = New System.Drawing.Point(174, 302)
        Me.TXT_TablStarNoLista.Name = "TXT_TablStarNoLista"
        Me.TXT_TablStarNoLista.Size = New System.Drawing.Size(95, 13)
        Me.TXT_TablStarNoLista.TabIndex = 50
        Me.TXT_TablStarNoLista.Text = "Старый No Листа"
        Me.TXT_TablStarNoLista.Visible = False
        '
        'TXT_TablStarNoStranici
        '
        Me.TXT_TablStarNoStranici.AutoSize = True
        Me.TXT_TablStarNoStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablStarNoStranici.Location = New System.Drawing.Point(174, 340)
        Me.TXT_TablStarNoStranici.Name = "TXT_TablStarNoStranici"
        Me.TXT_TablStarNoStranici.Size = New System.Drawing.Size(116, 13)
        Me.TXT_TablStarNoStranici.TabIndex = 45
        Me.TXT_TablStarNoStranici.Text = "Старый No Страницы"
        Me.TXT_TablStarNoStranici.Visible = False
        '
        'TXT_TablNewNoStranici
        '
        Me.TXT_TablNewNoStranici.AutoSize = True
        Me.TXT_TablNewNoStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablNewNoStranici.Location = New System.Drawing.Point(174, 359)
        Me.TXT_TablNewNoStranici.Name = "TXT_TablNewNoStranici"
        Me.TXT_TablNewNoStranici.Size = New System.Drawing.Size(110, 13)
        Me.TXT_TablNewNoStranici.TabIndex = 44
        Me.TXT_TablNewNoStranici.Text = "Новый No Страницы"
        Me.TXT_TablNewNoStranici.Visible = False
        '
        'TXT_TablStarVsegoListov
        '
        Me.TXT_TablStarVsegoListov.AutoSize = True
        Me.TXT_TablStarVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablStarVsegoListov.Location = New System.Drawing.Point(174, 378)
        Me.TXT_TablStarVsegoListov.Name = "TXT_TablStarVsegoListov"
        Me.TXT_TablStarVsegoListov.Size = New System.Drawing.Size(116, 13)
        Me.TXT_TablStarVsegoListov.TabIndex = 43
        Me.TXT_TablStarVsegoListov.Text = "Старый Всего Листов"
        Me.TXT_TablStarVsegoListov.Visible = False
        '
        'TXT_TablNewVsegoListov
        '
        Me.TXT_TablNewVsegoListov.AutoSize = True
        Me.TXT_TablNewVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablNewVsegoListov.Location = New System.Drawing.Point(174, 397)
        Me.TXT_TablNewVsegoListov.Name = "TXT_TablNewVsegoListov"
        Me.TXT_TablNewVsegoListov.Size = New System.Drawing.Size(110, 13)
        Me.TXT_TablNewVsegoListov.TabIndex = 42
        Me.TXT_TablNewVsegoListov.Text = "Новый Всего Листов"
        Me.TXT_TablNewVsegoListov.Visible = False
        '
        'TXT_TablNewNoLista
        '
        Me.TXT_TablNewNoLista.AutoSize = True
        Me.TXT_TablNewNoLista.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablNewNoLista.Location = New System.Drawing.Point(174, 318)
        Me.TXT_TablNewNoLista.Name = "TXT_TablNewNoLista"
        Me.TXT_TablNewNoLista.Size = New System.Drawing.Size(89, 13)
        Me.TXT_TablNewNoLista.TabIndex = 41
        Me.TXT_TablNewNoLista.Text = "Новый No Листа"
        Me.TXT_TablNewNoLista.Visible = False
        '
        'TXT_Gruppa
        '
        Me.TXT_Gruppa.AutoSize = True
        Me.TXT_Gruppa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Gruppa.Location = New System.Drawing.Point(174, 224)
        Me.TXT_Gruppa.Name = "TXT_Gruppa"
        Me.TXT_Gruppa.Size = New System.Drawing.Size(43, 13)
        Me.TXT_Gruppa.TabIndex = 75
        Me.TXT_Gruppa.Text = "Группа"
        Me.TXT_Gruppa.Visible = False
        '
        'TXT_Line
        '
        Me.TXT_Line.AutoSize = True
        Me.TXT_Line.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_Line.Location = New System.Drawing.Point(174, 199)
        Me.TXT_Line.Name = "TXT_Line"
        Me.TXT_Line.Size = New System.Drawing.Size(38, 13)
        Me.TXT_Line.TabIndex = 74
        Me.TXT_Line.Text = "Линия"
        Me.TXT_Line.Visible = False
        '
        'TXT_TablFormat
        '
        Me.TXT_TablFormat.AutoSize = True
        Me.TXT_TablFormat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablFormat.Location = New System.Drawing.Point(174, 250)
        Me.TXT_TablFormat.Name = "TXT_TablFormat"
        Me.TXT_TablFormat.Size = New System.Drawing.Size(39, 13)
        Me.TXT_TablFormat.TabIndex = 73
        Me.TXT_TablFormat.Text = "Форма"
        Me.TXT_TablFormat.Visible = False
        '
        'TXT_TablNomer
        '
        Me.TXT_TablNomer.AutoSize = True
        Me.TXT_TablNomer.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_TablNomer.Location = New System.Drawing.Point(174, 280)
        Me.TXT_TablNomer.Name = "TXT_TablNomer"
        Me.TXT_TablNomer.Size = New System.Drawing.Size(20, 13)
        Me.TXT_TablNomer.TabIndex = 72
        Me.TXT_TablNomer.Text = "No"
        Me.TXT_TablNomer.Visible = False
        '
        'TXT_NumerNoElementDelete
        '
        Me.TXT_NumerNoElementDelete.AutoSize = True
        Me.TXT_NumerNoElementDelete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NumerNoElementDelete.Location = New System.Drawing.Point(196, 86)
        Me.TXT_NumerNoElementDelete.Name = "TXT_NumerNoElementDelete"
        Me.TXT_NumerNoElementDelete.Size = New System.Drawing.Size(404, 13)
        Me.TXT_NumerNoElementDelete.TabIndex = 70
        Me.TXT_NumerNoElementDelete.Text = "Нет отмеченных элементов для удаления. Поставьте галочки для удаления."
        Me.TXT_NumerNoElementDelete.Visible = False
        '
        'TXT_NumerNumerationComplete
        '
        Me.TXT_NumerNumerationComplete.AutoSize = True
        Me.TXT_NumerNumerationComplete.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TXT_NumerNumerationComplete.Location = New System.Drawing.Point(199, 111)
        Me.TXT_NumerNumerationComplete.Name = "TXT_NumerNumerationComplete"
        Me.TXT_NumerNumerationComplete.Size = New System.Drawing.Size(124, 13)
        Me.TXT_NumerNumerationComplete.TabIndex = 71
        Me.TXT_NumerNumerationComplete.Text = "Нумерация завершена."
        Me.TXT_NumerNumerationComplete.Visible = False
        '
        'Tablica
        '
        Me.Tablica.AllowUserToAddRows = False
        Me.Tablica.AllowUserToDeleteRows = False
        Me.Tablica.AllowUserToResizeRows = False
        Me.Tablica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tablica.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Tablica.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Tablica.ColumnHeadersHeight = 40
        Me.Tablica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.Tablica.ContextMenuStrip = Me.Menu_CopyPast
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.DefaultCellStyle = DataGridViewCellStyle2
        Me.Tablica.EnableHeadersVisualStyles = False
        Me.Tablica.Location = New System.Drawing.Point(43, 35)
        Me.Tablica.Name = "Tablica"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Tablica.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Tablica.RowHeadersWidth = 40
        Me.Tablica.Size = New System.Drawing.Size(631, 551)
        Me.Tablica.TabIndex = 36
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        '
        'Menu_CopyPast
        '
        Me.Menu_CopyPast.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContMenu_Copy, Me.ContMenu_CopyAll, Me.Separator_1, Me.ContMenu_Paste, Me.Separator_2, Me.ContMenu_DeleteRow, Me.Separator_4, Me.ContMenu_Clear})
        Me.Menu_CopyPast.Name = "MenuCopyPast"
        Me.Menu_CopyPast.Size = New System.Drawing.Size(169, 132)
        '
        'ContMenu_Copy
        '
        Me.ContMenu_Copy.Image = CType(resources.GetObject("ContMenu_Copy.Image"), System.Drawing.Image)
        Me.ContMenu_Copy.Name = "ContMenu_Copy"
        Me.ContMenu_Copy.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Copy.Text = "Копировать"
        '
        'ContMenu_CopyAll
        '
        Me.ContMenu_CopyAll.Image = CType(resources.GetObject("ContMenu_CopyAll.Image"), System.Drawing.Image)
        Me.ContMenu_CopyAll.Name = "ContMenu_CopyAll"
        Me.ContMenu_CopyAll.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_CopyAll.Text = "Копировать все"
        '
        'Separator_1
        '
        Me.Separator_1.Name = "Separator_1"
        Me.Separator_1.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_Paste
        '
        Me.ContMenu_Paste.Image = CType(resources.GetObject("ContMenu_Paste.Image"), System.Drawing.Image)
        Me.ContMenu_Paste.Name = "ContMenu_Paste"
        Me.ContMenu_Paste.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Paste.Text = "Вставить"
        '
        'Separator_2
        '
        Me.Separator_2.Name = "Separator_2"
        Me.Separator_2.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_DeleteRow
        '
        Me.ContMenu_DeleteRow.Image = CType(resources.GetObject("ContMenu_DeleteRow.Image"), System.Drawing.Image)
        Me.ContMenu_DeleteRow.Name = "ContMenu_DeleteRow"
        Me.ContMenu_DeleteRow.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_DeleteRow.Text = "Удалить строку"
        '
        'Separator_4
        '
        Me.Separator_4.Name = "Separator_4"
        Me.Separator_4.Size = New System.Drawing.Size(165, 6)
        '
        'ContMenu_Clear
        '
        Me.ContMenu_Clear.Image = CType(resources.GetObject("ContMenu_Clear.Image"), System.Drawing.Image)
        Me.ContMenu_Clear.Name = "ContMenu_Clear"
        Me.ContMenu_Clear.Size = New System.Drawing.Size(168, 22)
        Me.ContMenu_Clear.Text = "Очистить ячейки"
        '
        'ZProgress
        '
        Me.ZProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZProgress.Location = New System.Drawing.Point(43, 592)
        Me.ZProgress.Maximum = 100
        Me.ZProgress.Name = "ZProgress"
        Me.ZProgress.Size = New System.Drawing.Size(630, 21)
        Me.ZProgress.TabIndex = 71
        '
        'Control_ButtonTableAuto
        '
        Me.Control_ButtonTableAuto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Control_ButtonTableAuto.AutoSize = True
        Me.Control_ButtonTableAuto.Location = New System.Drawing.Point(6, 35)
        Me.Control_ButtonTableAuto.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_ButtonTableAuto.MeAdd = False
        Me.Control_ButtonTableAuto.MeButtonSpacing = 10
        Me.Control_ButtonTableAuto.MeDelete = True
        Me.Control_ButtonTableAuto.MeMoveDown = True
        Me.Control_ButtonTableAuto.MeMoveFullDown = True
        Me.Control_ButtonTableAuto.MeMoveFullUp = True
        Me.Control_ButtonTableAuto.MeMoveUP = True
        Me.Control_ButtonTableAuto.MeTextZaprosDeleteRow = Nothing
        Me.Control_ButtonTableAuto.MeZaprosDeleteRow = False
        Me.Control_ButtonTableAuto.Name = "Control_ButtonTableAuto"
        Me.Control_ButtonTableAuto.Size = New System.Drawing.Size(37, 551)
        Me.Control_ButtonTableAuto.TabIndex = 72
        Me.Control_ButtonTableAuto.Table = Nothing
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Cancel.Location = New System.Drawing.Point(554, 619)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 30)
        Me.Button_Cancel.TabIndex = 51
        Me.Button_Cancel.Text = "Отмена"
        '
        'Group_Stranica
        '
        Me.Group_Stranica.AutoSize = True
        Me.Group_Stranica.Controls.Add(Me.Control_StranicaNumeration)
        Me.Group_Stranica.Location = New System.Drawing.Point(223, 58)
        Me.Group_Stranica.Name = "Group_Stranica"
        Me.Group_Stranica.Size = New System.Drawing.Size(235, 396)
        Me.Group_Stranica.TabIndex = 52
        Me.Group_Stranica.TabStop = False
        Me.Group_Stranica.Text = "Номер Страницы"
        '
        'Control_StranicaNumeration
        '
        Me.Control_StranicaNumeration.AutoSize = True
        Me.Control_StranicaNumeration.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_StranicaNumeration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_StranicaNumeration.Location = New System.Drawing.Point(3, 17)
        Me.Control_StranicaNumeration.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_StranicaNumeration.Name = "Control_StranicaNumeration"
        Me.Control_StranicaNumeration.Size = New System.Drawing.Size(229, 376)
        Me.Control_StranicaNumeration.TabIndex = 0
        '
        'Group_List
        '
        Me.Group_List.AutoSize = True
        Me.Group_List.Controls.Add(Me.Control_ListNumeration)
        Me.Group_List.Location = New System.Drawing.Point(6, 58)
        Me.Group_List.Name = "Group_List"
        Me.Group_List.Size = New System.Drawing.Size(236, 453)
        Me.Group_List.TabIndex = 51
        Me.Group_List.TabStop = False
        Me.Group_List.Text = "Номер Листа"
        '
        'Control_ListNumeration
        '
        Me.Control_ListNumeration.AutoSize = True
        Me.Control_ListNumeration.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_ListNumeration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_ListNumeration.Location = New System.Drawing.Point(3, 17)
        Me.Control_ListNumeration.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_ListNumeration.Name = "Control_ListNumeration"
        Me.Control_ListNumeration.Size = New System.Drawing.Size(230, 433)
        Me.Control_ListNumeration.TabIndex = 74
        '
        'Group_Vsego
        '
        Me.Group_Vsego.AutoSize = True
        Me.Group_Vsego.Controls.Add(Me.Control_VsegoNumeration)
        Me.Group_Vsego.Location = New System.Drawing.Point(431, 58)
        Me.Group_Vsego.Name = "Group_Vsego"
        Me.Group_Vsego.Size = New System.Drawing.Size(235, 396)
        Me.Group_Vsego.TabIndex = 53
        Me.Group_Vsego.TabStop = False
        Me.Group_Vsego.Text = "Всего листов"
        '
        'Control_VsegoNumeration
        '
        Me.Control_VsegoNumeration.AutoSize = True
        Me.Control_VsegoNumeration.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Control_VsegoNumeration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Control_VsegoNumeration.Location = New System.Drawing.Point(3, 17)
        Me.Control_VsegoNumeration.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Control_VsegoNumeration.Name = "Control_VsegoNumeration"
        Me.Control_VsegoNumeration.Size = New System.Drawing.Size(229, 376)
        Me.Control_VsegoNumeration.TabIndex = 0
        '
        'Check_SplitByLine
        '
        Me.Check_SplitByLine.AutoSize = True
        Me.Check_SplitByLine.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_SplitByLine.Location = New System.Drawing.Point(6, 12)
        Me.Check_SplitByLine.Name = "Check_SplitByLine"
        Me.Check_SplitByLine.Size = New System.Drawing.Size(335, 17)
        Me.Check_SplitByLine.TabIndex = 0
        Me.Check_SplitByLine.Text = "Делить на Линии. Каждая линия рассчитывается отдельно."
        Me.Check_SplitByLine.UseVisualStyleBackColor = True
        '
        'Check_SplitByGruppa
        '
        Me.Check_SplitByGruppa.AutoSize = True
        Me.Check_SplitByGruppa.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_SplitByGruppa.Location = New System.Drawing.Point(6, 35)
        Me.Check_SplitByGruppa.Name = "Check_SplitByGruppa"
        Me.Check_SplitByGruppa.Size = New System.Drawing.Size(311, 17)
        Me.Check_SplitByGruppa.TabIndex = 76
        Me.Check_SplitByGruppa.Text = "Делить на Группы. Титул-Ф3-Ф6, Титул-Ф3..., Ф3-Ф6..."
        Me.Check_SplitByGruppa.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Save.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Save.Location = New System.Drawing.Point(329, 619)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 30)
        Me.Button_Save.TabIndex = 114
        Me.Button_Save.Text = "Сохранить"
        '
        'Button_Default
        '
        Me.Button_Default.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button_Default.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Default.Location = New System.Drawing.Point(181, 619)
        Me.Button_Default.Name = "Button_Default"
        Me.Button_Default.Size = New System.Drawing.Size(120, 30)
        Me.Button_Default.TabIndex = 116
        Me.Button_Default.Text = "По умолчанию"
        '
        'Check_IzmenitNomerStranici
        '
        Me.Check_IzmenitNomerStranici.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Check_IzmenitNomerStranici.AutoSize = True
        Me.Check_IzmenitNomerStranici.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmenitNomerStranici.Location = New System.Drawing.Point(3, 3)
        Me.Check_IzmenitNomerStranici.Name = "Check_IzmenitNomerStranici"
        Me.Check_IzmenitNomerStranici.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_IzmenitNomerStranici.Size = New System.Drawing.Size(160, 17)
        Me.Check_IzmenitNomerStranici.TabIndex = 35
        Me.Check_IzmenitNomerStranici.Text = "Изменить Номер страницы"
        '
        'Check_NomerStranicaPoLeyout
        '
        Me.Check_NomerStranicaPoLeyout.AutoSize = True
        Me.Check_NomerStranicaPoLeyout.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NomerStranicaPoLeyout.Location = New System.Drawing.Point(3, 139)
        Me.Check_NomerStranicaPoLeyout.Name = "Check_NomerStranicaPoLeyout"
        Me.Check_NomerStranicaPoLeyout.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_NomerStranicaPoLeyout.Size = New System.Drawing.Size(150, 17)
        Me.Check_NomerStranicaPoLeyout.TabIndex = 51
        Me.Check_NomerStranicaPoLeyout.Text = "Номер из имени вкладки"
        '
        'Check_IzmenitVsegoListov
        '
        Me.Check_IzmenitVsegoListov.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Check_IzmenitVsegoListov.AutoSize = True
        Me.Check_IzmenitVsegoListov.Checked = True
        Me.Check_IzmenitVsegoListov.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_IzmenitVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_IzmenitVsegoListov.Location = New System.Drawing.Point(3, 3)
        Me.Check_IzmenitVsegoListov.Name = "Check_IzmenitVsegoListov"
        Me.Check_IzmenitVsegoListov.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_IzmenitVsegoListov.Size = New System.Drawing.Size(143, 14)
        Me.Check_IzmenitVsegoListov.TabIndex = 33
        Me.Check_IzmenitVsegoListov.Text = "Изменить Всего листов"
        '
        'Check_NaPervomVsegoListov
        '
        Me.Check_NaPervomVsegoListov.AutoSize = True
        Me.Check_NaPervomVsegoListov.Checked = True
        Me.Check_NaPervomVsegoListov.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_NaPervomVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaPervomVsegoListov.Location = New System.Drawing.Point(23, 23)
        Me.Check_NaPervomVsegoListov.Name = "Check_NaPervomVsegoListov"
        Me.Check_NaPervomVsegoListov.RightToLeft = System.Windows.Forms.RightToLeft.[No]
        Me.Check_NaPervomVsegoListov.Size = New System.Drawing.Size(147, 17)
        Me.Check_NaPervomVsegoListov.TabIndex = 17
        Me.Check_NaPervomVsegoListov.Text = "На первом Всего листов"
        '
        'Check_NaPromejutokVsegoListov
        '
        Me.Check_NaPromejutokVsegoListov.AutoSize = True
        Me.Check_NaPromejutokVsegoListov.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_NaPromejutokVsegoListov.Location = New System.Drawing.Point(43, 46)
        Me.Check_NaPromejutokVsegoListov.Name = "Check_NaPromejutokVsegoListov"
        Me.Check_NaPromejutokVsegoListov.Size = New System.Drawing.Size(213, 17)
        Me.Check_NaPromejutokVsegoListov.TabIndex = 18
        Me.Check_NaPromejutokVsegoListov.Text = "На промежуточных с последующими"
        Me.Check_NaPromejutokVsegoListov.UseVisualStyleBackColor = True
        '
        'Group_Left
        '
        Me.Group_Left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Group_Left.Controls.Add(Me.Check_SplitByLine)
        Me.Group_Left.Controls.Add(Me.Check_SplitByGruppa)
        Me.Group_Left.Controls.Add(Me.Group_Vsego)
        Me.Group_Left.Controls.Add(Me.Group_Stranica)
        Me.Group_Left.Controls.Add(Me.Group_NomerParametri)
        Me.Group_Left.Controls.Add(Me.Group_List)
        Me.Group_Left.Controls.Add(Me.Group_Udalit)
        Me.Group_Left.Controls.Add(Me.Button_Save)
        Me.Group_Left.Controls.Add(Me.Button_Default)
        Me.Group_Left.Location = New System.Drawing.Point(3, 3)
        Me.Group_Left.Name = "Group_Left"
        Me.Group_Left.Size = New System.Drawing.Size(640, 655)
        Me.Group_Left.TabIndex = 52
        Me.Group_Left.TabStop = False
        '
        'Group_Prav
        '
        Me.Group_Prav.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group_Prav.Controls.Add(Me.TXT_NumerNumerationComplete)
        Me.Group_Prav.Controls.Add(Me.TXT_NumerNoElementDelete)
        Me.Group_Prav.Controls.Add(Me.TXT_Gruppa)
        Me.Group_Prav.Controls.Add(Me.TXT_Line)
        Me.Group_Prav.Controls.Add(Me.TXT_TablFormat)
        Me.Group_Prav.Controls.Add(Me.TXT_TablNomer)
        Me.Group_Prav.Controls.Add(Me.TXT_TablStarNoLista)
        Me.Group_Prav.Controls.Add(Me.TXT_TablNewVsegoListov)
        Me.Group_Prav.Controls.Add(Me.TXT_TablNewNoStranici)
        Me.Group_Prav.Controls.Add(Me.TXT_TablNewNoLista)
        Me.Group_Prav.Controls.Add(Me.TXT_TablStarVsegoListov)
        Me.Group_Prav.Controls.Add(Me.TXT_TablStarNoStranici)
        Me.Group_Prav.Controls.Add(Me.Check_ColShowFormat)
        Me.Group_Prav.Controls.Add(Me.Check_ColShowHelp)
        Me.Group_Prav.Controls.Add(Me.Check_ColumnColor)
        Me.Group_Prav.Controls.Add(Me.Check_ColShowForma)
        Me.Group_Prav.Controls.Add(Me.Button_Cancel)
        Me.Group_Prav.Controls.Add(Me.Control_ButtonTableAuto)
        Me.Group_Prav.Controls.Add(Me.ZProgress)
        Me.Group_Prav.Controls.Add(Me.Button_Update)
        Me.Group_Prav.Controls.Add(Me.Button_Start)
        Me.Group_Prav.Controls.Add(Me.Tablica)
        Me.Group_Prav.Location = New System.Drawing.Point(649, 3)
        Me.Group_Prav.Name = "Group_Prav"
        Me.Group_Prav.Size = New System.Drawing.Size(680, 655)
        Me.Group_Prav.TabIndex = 53
        Me.Group_Prav.TabStop = False
        '
        'Check_ColShowFormat
        '
        Me.Check_ColShowFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_ColShowFormat.AutoSize = True
        Me.Check_ColShowFormat.Checked = True
        Me.Check_ColShowFormat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ColShowFormat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColShowFormat.Location = New System.Drawing.Point(585, 13)
        Me.Check_ColShowFormat.Name = "Check_ColShowFormat"
        Me.Check_ColShowFormat.Size = New System.Drawing.Size(74, 17)
        Me.Check_ColShowFormat.TabIndex = 2
        Me.Check_ColShowFormat.Text = "Показать"
        Me.Check_ColShowFormat.UseVisualStyleBackColor = True
        '
        'Check_ColShowHelp
        '
        Me.Check_ColShowHelp.AutoSize = True
        Me.Check_ColShowHelp.Checked = True
        Me.Check_ColShowHelp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ColShowHelp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColShowHelp.Location = New System.Drawing.Point(134, 12)
        Me.Check_ColShowHelp.Name = "Check_ColShowHelp"
        Me.Check_ColShowHelp.Size = New System.Drawing.Size(80, 17)
        Me.Check_ColShowHelp.TabIndex = 1
        Me.Check_ColShowHelp.Text = "Подсказки"
        Me.Check_ColShowHelp.UseVisualStyleBackColor = True
        '
        'Check_ColumnColor
        '
        Me.Check_ColumnColor.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_ColumnColor.AutoSize = True
        Me.Check_ColumnColor.Checked = True
        Me.Check_ColumnColor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ColumnColor.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColumnColor.Location = New System.Drawing.Point(300, 12)
        Me.Check_ColumnColor.Name = "Check_ColumnColor"
        Me.Check_ColumnColor.Size = New System.Drawing.Size(118, 17)
        Me.Check_ColumnColor.TabIndex = 3
        Me.Check_ColumnColor.Text = "Цветные столбцы"
        Me.Check_ColumnColor.UseVisualStyleBackColor = True
        '
        'Check_ColShowForma
        '
        Me.Check_ColShowForma.AutoSize = True
        Me.Check_ColShowForma.Checked = True
        Me.Check_ColShowForma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_ColShowForma.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Check_ColShowForma.Location = New System.Drawing.Point(43, 12)
        Me.Check_ColShowForma.Name = "Check_ColShowForma"
        Me.Check_ColShowForma.Size = New System.Drawing.Size(58, 17)
        Me.Check_ColShowForma.TabIndex = 0
        Me.Check_ColShowForma.Text = "Форма"
        Me.Check_ColShowForma.UseVisualStyleBackColor = True
        '
        'FormTempNumeration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1334, 661)
        Me.Controls.Add(Me.Group_Prav)
        Me.Controls.Add(Me.Group_Left)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Name = "FormTempNumeration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Изменение нумерации номеров листов, страниц"
        Me.Group_Udalit.ResumeLayout(False)
        Me.Group_Udalit.PerformLayout()
        Me.Group_NomerParametri.ResumeLayout(False)
        Me.Group_NomerParametri.PerformLayout()
        CType(Me.Tablica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Menu_CopyPast.ResumeLayout(False)
        Me.Group_Stranica.ResumeLayout(False)
        Me.Group_Stranica.PerformLayout()
        Me.Group_List.ResumeLayout(False)
        Me.Group_List.PerformLayout()
        Me.Group_Vsego.ResumeLayout(False)
        Me.Group_Vsego.PerformLayout()
        Me.Group_Left.ResumeLayout(False)
        Me.Group_Left.PerformLayout()
        Me.Group_Prav.ResumeLayout(False)
        Me.Group_Prav.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tablica As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents TXT_NumerNoElementDelete As Label
    Friend WithEvents TXT_NumerNumerationComplete As Label
    Public WithEvents Button_Default As Button
    Public WithEvents Button_Save As Button
    Public WithEvents Check_RegenPosle As CheckBox
    Public WithEvents Button_Cancel As Button
    Friend WithEvents Group_List As GroupBox
    Friend WithEvents Group_Stranica As GroupBox
    Friend WithEvents ZProgress As ZProgressBar
    Public WithEvents TXT_TablNomer As Label
    Friend WithEvents Control_ButtonTableAuto As ZButtonTableAuto
    Public WithEvents Check_IzmenitNomerStranici As CheckBox
    Public WithEvents Check_NomerStranicaPoLeyout As CheckBox
    Public WithEvents Check_IzmenitVsegoListov As CheckBox
    Public WithEvents Check_NaPervomVsegoListov As CheckBox
    Friend WithEvents Check_NaPromejutokVsegoListov As CheckBox
    Friend WithEvents Menu_CopyPast As ContextMenuStrip
    Friend WithEvents ContMenu_Copy As ToolStripMenuItem
    Friend WithEvents ContMenu_CopyAll As ToolStripMenuItem
    Friend WithEvents Separator_1 As ToolStripSeparator
    Friend WithEvents ContMenu_Paste As ToolStripMenuItem
    Friend WithEvents Separator_2 As ToolStripSeparator
    Friend WithEvents ContMenu_DeleteRow As ToolStripMenuItem
    Friend WithEvents Separator_4 As ToolStripSeparator
    Friend WithEvents ContMenu_Clear As ToolStripMenuItem
    Public WithEvents TXT_TablFormat As Label
    Friend WithEvents Control_StranicaNumeration As ZNumerationStranica
    Friend WithEvents Control_ListNumeration As ZNumerationList
    Friend WithEvents Group_Vsego As GroupBox
    Friend WithEvents Control_VsegoNumeration As ZNumerationVsego
    Friend WithEvents Check_SplitByLine As CheckBox
    Friend WithEvents Check_SplitByGruppa As CheckBox
    Public WithEvents TXT_Gruppa As Label
    Public WithEvents TXT_Line As Label
    Friend WithEvents Group_Left As GroupBox
    Friend WithEvents Group_Prav As GroupBox
    Friend WithEvents Check_ColShowFormat As CheckBox
    Friend WithEvents Check_ColShowHelp As CheckBox
    Friend WithEvents Check_ColumnColor As CheckBox
    Friend WithEvents Check_ColShowForma As CheckBox
End Class
