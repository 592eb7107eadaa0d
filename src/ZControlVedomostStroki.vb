''' <summary>
''' A collapsible section control with a header menu and a body panel. Clicking Menu_Activ or
''' Button_Image shows Panel_All, hides the header image and shows the collapse item with both
''' separators; Menu_Collaps reverses each step and restores the header image. Before expanding from
''' hidden, CollapseAll receives the parent form and this control. Panel visibility also sets the
''' header text colour. The remaining handlers filter typed characters and reload the text style and
''' font lists after a CAD connection check.
''' </summary>
Public Class ZControlVedomostStroki
    ''' <summary>
    ''' Starts False, so the constructor leaves the control collapsed.
    ''' </summary>
    Private VisiblePanel As Boolean = False

    Public Sub New()
        ' If InitializeComponent or ApplyLanguage raises an error, execution still continues to
        ' the visibility steps below.
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        Call ZControlVedomostStrokiLang.ApplyLanguage(Me, ActivLang)
        ' Задаем видимость
        Panel_All.Visible = VisiblePanel
        ' The collapse item and its separators appear only while expanded, so they start hidden to
        ' match the collapsed panel.
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub

    Public Property PanelVisible() As Boolean
        Get
            Return VisiblePanel
        End Get
        Set(ByVal value As Boolean)
            VisiblePanel = value
            ' Setting True only stores the flag and does not show anything; only False forces the
            ' collapsed state.
            If value = False Then
                Panel_All.Visible = False
                Menu_Collaps.Visible = False
                Menu_VerhSeparator1.Visible = False
                Menu_VerhSeparator2.Visible = False
            End If
        End Set
    End Property

    Private Sub Panel_All_VisibleChanged(sender As Object, e As EventArgs) Handles Panel_All.VisibleChanged
        On Error Resume Next
        ' Blue marks an open section. This runs on every visibility change, including those made
        ' by the click handlers and the property setter.
        If Panel_All.Visible Then
            Menu_Activ.ForeColor = System.Drawing.Color.Blue
        Else
            Menu_Activ.ForeColor = SystemColors.ControlText
        End If
    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        Menu_Verh.Renderer = New ToolStripRender
        Call SubStartForm()
    End Sub

    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub Menu_Activ_Click(sender As Object, e As EventArgs) Handles Menu_Activ.Click, Button_Image.Click
        On Error Resume Next
        ' Проверка был ли уже открыт этот Layout то его  схлопываем и отключаем
        If Panel_All.Visible = False Then
            ' CollapseAll runs only when opening from hidden, so clicking an already open section
            ' skips it.
            Call CollapseAll(ParentForm, Me)
        End If
        Panel_All.Visible = True
        Menu_Activ.Image = Nothing
        Menu_Collaps.Visible = True
        Menu_VerhSeparator1.Visible = True
        Menu_VerhSeparator2.Visible = True
    End Sub

    Public Sub Menu_Collaps_Click(sender As Object, e As EventArgs) Handles Menu_Collaps.Click
        On Error Resume Next
        Panel_All.Visible = False
        ' The header image hidden on expand is restored from Button_Image.
        Menu_Activ.Image = Button_Image.Image
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub


    Private Sub Combo_StrokiTextStyle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Combo_StrokiTextStyle.KeyPress
        On Error Resume Next
        Call torvolio.API.AutoZapretCpecSimvolNameCAD(e)
    End Sub

    Private Sub Button_UpdateTextStyle_Click(sender As Object, e As EventArgs) Handles Button_StrokiUpdateTextStyle.Click
        On Error Resume Next
        ' If GetCADPodklusen(True) returns False, the combo keeps its current items.
        If GetCADPodklusen(True) = False Then Exit Sub
        Call GetTextStylesToCombo(Combo_StrokiTextStyle, "Vedomost")
    End Sub

    Private Sub Button_UpdateTextFont_Click(sender As Object, e As EventArgs) Handles Button_StrokiUpdateTextFont.Click
        On Error Resume Next
        If GetCADPodklusen(True) = False Then Exit Sub
        Call GetTextFontToCombo(Combo_StrokiTextFont)
    End Sub

    ''' <summary>
    ''' One handler is shared by all four numeric text boxes.
    ''' </summary>
    Private Sub ProverkaTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StrokiVisotaStrok.KeyPress, Text_StrokiVisotaText.KeyPress, Text_StrokiUgolNaklon.KeyPress, Text_StrokiStepenSzatia.KeyPress
        On Error Resume Next
        ' Блокировка ввода запрещенных символов
        Call torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    ' Класс для отключения чтоб верхнее меню не меняло цвет по умолчанию
    Private Class ToolStripRender : Inherits ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            ' MenuStrip and other strips derived from ToolStrip skip the base border drawing.
            If TypeOf e.ToolStrip IsNot ToolStrip Then MyBase.OnRenderToolStripBorder(e)
        End Sub
    End Class
End Class
