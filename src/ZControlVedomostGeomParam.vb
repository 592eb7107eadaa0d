' Shows a collapsible settings panel inside a user control. Clicking the header menu item or the
' image button expands Panel_All, first passing the parent form and this control to
' ZControlVedomostModul.CollapseAll, and shows the collapse item and separators.
' Menu_Collaps_Click reverses this and puts the button image back on the header item. The check
' boxes enable or disable their linked inputs only after the constructor sets UserFormInitialize,
' so change events raised during InitializeComponent are ignored. With On Error Resume Next, a
' failing statement is skipped and the rest still run.
Imports jalrorio.torvolio
Imports jalrorio.ZControlVedomostModul
Public Class ZControlVedomostGeomParam

    ''' <summary>
    ''' Renderer for Menu_Verh that drops the strip border.
    ''' </summary>
    Private Class ToolStripRender
        Inherits System.Windows.Forms.ToolStripProfessionalRenderer
        Protected Overrides Sub OnRenderToolStripBorder(e As System.Windows.Forms.ToolStripRenderEventArgs)
            ' e.ToolStrip is typed ToolStrip, so this test is true only when it is Nothing; for
            ' any real strip the base border drawing is skipped.
            If Not TypeOf e.ToolStrip Is System.Windows.Forms.ToolStrip Then
                MyBase.OnRenderToolStripBorder(e)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Becomes True right after InitializeComponent; the CheckedChanged handlers exit while it is
    ''' False.
    ''' </summary>
    Private UserFormInitialize As Boolean = False
    ''' <summary>
    ''' Backing field for PanelVisible; the expand and collapse handlers change Panel_All directly
    ''' and do not update it.
    ''' </summary>
    Private VisiblePanel As Boolean = False

    Property PanelVisible As Boolean
        Get
            Return VisiblePanel
        End Get
        Set(ByVal Value As Boolean)
            VisiblePanel = Value
            ' Setting False collapses at once; setting True only stores the value and does not
            ' expand the panel.
            If Value = False Then Menu_Collaps_Click(Nothing, EventArgs.Empty)
        End Set
    End Property

    Private Sub Panel_All_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_All.VisibleChanged
        On Error Resume Next
        ' Panel_All.Visible also reads False while any parent is hidden, so this colouring follows
        ' what is actually on screen.
        If Panel_All.Visible Then
            Menu_Activ.ForeColor = Color.Blue
        Else
            Menu_Activ.ForeColor = SystemColors.ControlText
        End If
    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub
    Public Sub New()
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        ZControlVedomostGeomParamLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ' VisiblePanel is still False here, so the control always starts collapsed.
        Panel_All.Visible = VisiblePanel
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Menu_Verh.Renderer = New ToolStripRender
        SubStartForm()
    End Sub

    Private Sub Form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    End Sub
    Private Sub Menu_Activ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Activ.Click, Button_Image.Click
        On Error Resume Next
        ' CollapseAll runs only when the panel is hidden, so clicking an already open header just
        ' reapplies the expanded state.
        If Not Panel_All.Visible Then
            ZControlVedomostModul.CollapseAll(Me.ParentForm, Me)
        End If

        ' Showing the panel raises Panel_All_VisibleChanged, which turns the header text blue.
        Panel_All.Visible = True
        Menu_Activ.Image = Nothing

        Menu_Collaps.Visible = True
        Menu_VerhSeparator1.Visible = True
        Menu_VerhSeparator2.Visible = True
    End Sub

    ''' <summary>
    ''' The PanelVisible setter also calls this with a Nothing sender; the body ignores its
    ''' arguments.
    ''' </summary>
    Public Sub Menu_Collaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Collaps.Click
        On Error Resume Next
        Panel_All.Visible = False
        ' While collapsed, the header item shows the image button's image; expanding clears it.
        Menu_Activ.Image = Button_Image.Image
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub

    Private Sub Check_ViravnivanieCol_CheckedChanged(sender As Object, e As EventArgs) Handles Check_ViravnivanieCol.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        Dim Aktiv As Boolean = Check_ViravnivanieCol.Checked
        Group_ViravList.Enabled = Aktiv
        Group_ViravName.Enabled = Aktiv
        Group_ViravPrim.Enabled = Aktiv
    End Sub

    Private Sub Check_Granici_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Granici.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        Dim Aktiv As Boolean = Check_Granici.Checked
        TXT_Vneshnie.Enabled = Aktiv
        Combo_GraniciVneshnie.Enabled = Aktiv
        TXT_Vnutrenie.Enabled = Aktiv
        Combo_GraniciVnutr.Enabled = Aktiv
    End Sub

    Private Sub Check_Razriv_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Razriv.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        ' Both the labels and the inputs are toggled, so the whole section looks disabled.
        Dim Aktiv As Boolean = Check_Razriv.Checked
        TXT_RazrivNapravlenie.Enabled = Aktiv
        TableLayout_RazrivNapravlenie.Enabled = Aktiv
        TXT_RazrivVisota.Enabled = Aktiv
        Text_RazrivVisota.Enabled = Aktiv
        TXT_RazrivInterval.Enabled = Aktiv
        Text_RazrivInterval.Enabled = Aktiv
        Check_PovtorVerh.Enabled = Aktiv
    End Sub

    Private Sub Check_OtstupGorizont_CheckedChanged(sender As Object, e As EventArgs) Handles Check_OtstupGorizont.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        Dim Aktiv As Boolean = Check_OtstupGorizont.Checked
        Text_OtstupGorizont.Enabled = Aktiv
    End Sub
    Private Sub Check_OtstupVertical_CheckedChanged(sender As Object, e As EventArgs) Handles Check_OtstupVertical.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        Dim Aktiv As Boolean = Check_OtstupVertical.Checked
        Text_OtstupVertical.Enabled = Aktiv
    End Sub

    ''' <summary>
    ''' Sends key presses from the seven numeric text boxes to API.AutoTolkoCifraOdinZapitai with
    ''' the same event arguments.
    ''' </summary>
    Private Sub ProverkaTolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_OtstupGorizont.KeyPress, Text_OtstupVertical.KeyPress, Text_RazrivInterval.KeyPress, Text_RazrivVisota.KeyPress, Text_ShirinaStolbecList.KeyPress, Text_ShirinaStolbecName.KeyPress, Text_ShirinaStolbecPrim.KeyPress
        On Error Resume Next
        API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

End Class
