''' <summary>
''' Collapsible header control in which a menu item and an image button open a settings panel, and a
''' collapse item closes it again. Before opening, it calls ZControlVedomostModul.CollapseAll with
''' the parent form and itself. The panel's visibility is the shared state: it sets the header
''' item's colour, its image, and whether the collapse item and separators show. The style and font
''' buttons refill their combo boxes only when ModulStart.GetCADPodklusen(True) returns True.
''' </summary>
Public Class ZControlVedomostZagolovok

    ''' <summary>
    ''' Read once in the constructor to set the starting panel visibility, so the control starts
    ''' collapsed.
    ''' </summary>
    Dim VisiblePanel As Boolean = False

    Public Sub New()

        ' Any error in InitializeComponent or ApplyLanguage is skipped, and construction carries
        ' on.
        On Error Resume Next

        ' Этот вызов обязателен для конструктора.
        InitializeComponent()
        ZControlVedomostZagolovokLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Добавьте все инициализирующий код после вызова InitializeComponent().
        Me.Panel_All.Visible = VisiblePanel
        Me.Menu_Collaps.Visible = False
        Me.Menu_VerhSeparator1.Visible = False
        Me.Menu_VerhSeparator2.Visible = False

    End Sub

    Property PanelVisible As Boolean
        Get
            Return VisiblePanel
        End Get
        Set(value As Boolean)
            VisiblePanel = value
            ' Setting True only stores the flag and shows nothing; only Menu_Activ_Click makes the
            ' panel visible.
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
        ' Blue marks the expanded state; when Menu_Collaps_Click hides the panel, the colour
        ' returns to the system text colour.
        If Panel_All.Visible = True Then
            Menu_Activ.ForeColor = Color.Blue
        Else
            Menu_Activ.ForeColor = SystemColors.ControlText
        End If
    End Sub

    Sub SubStartForm()

        On Error Resume Next

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next

        Dim renderer2 As New ToolStripRender
        Me.Menu_Verh.Renderer = renderer2

        Call SubStartForm()

    End Sub

    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub

    Private Sub Menu_Activ_Click(sender As Object, e As EventArgs) Handles Menu_Activ.Click, Button_Image.Click
        On Error Resume Next

        ' CollapseAll runs only when the panel is hidden, so a click on an already open header
        ' skips it. If ParentForm is not a FormTempVedomost, CType throws, On Error Resume Next
        ' moves on, and the panel still opens.
        If Me.Panel_All.Visible = False Then
            ZControlVedomostModul.CollapseAll(CType(Me.ParentForm, FormTempVedomost), Me)
        End If

        Me.Panel_All.Visible = True

        ' The image is cleared while the panel is open and restored from Button_Image on collapse.
        Menu_Activ.Image = Nothing
        Menu_Collaps.Visible = True
        Menu_VerhSeparator1.Visible = True
        Menu_VerhSeparator2.Visible = True

    End Sub

    Public Sub Menu_Collaps_Click(sender As Object, e As EventArgs) Handles Menu_Collaps.Click
        On Error Resume Next

        Me.Panel_All.Visible = False

        Menu_Activ.Image = Me.Button_Image.Image

        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False

    End Sub

    Private Sub Combo_ZagolovokTextStyle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Combo_ZagolovokTextStyle.KeyPress
        On Error Resume Next
        torvolio.API.AutoZapretCpecSimvolNameCAD(e)
    End Sub

    Private Sub Button_UpdateTextStyle_Click(sender As Object, e As EventArgs) Handles Button_ZagolovokUpdateTextStyle.Click
        On Error Resume Next
        ' Dokument ne otkrit.
        If ModulStart.GetCADPodklusen(True) = False Then Exit Sub

        ModulAPICAD.GetTextStylesToCombo(Me.Combo_ZagolovokTextStyle, "Vedomost")

    End Sub

    Private Sub Button_UpdateTextFont_Click(sender As Object, e As EventArgs) Handles Button_ZagolovokUpdateTextFont.Click
        On Error Resume Next
        ' Dokument ne otkrit.
        If ModulStart.GetCADPodklusen(True) = False Then Exit Sub

        ModulAPICAD.GetTextFontToCombo(Me.Combo_ZagolovokTextFont)

    End Sub

    ''' <summary>
    ''' One handler serves the four numeric text boxes.
    ''' </summary>
    Private Sub ProverkaTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_ZagolovokVisotaStrok.KeyPress, Text_ZagolovokVisotaText.KeyPress, Text_ZagolovokUgolNaklon.KeyPress, Text_ZagolovokStepenSzatia.KeyPress

        On Error Resume Next

        torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)

    End Sub

    Private Class ToolStripRender
        Inherits ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
            ' Any non-null strip passes this test, so the base border is never drawn for it.
            If Not TypeOf e.ToolStrip Is ToolStrip Then
                MyBase.OnRenderToolStripBorder(e)
            End If
        End Sub
    End Class


End Class
