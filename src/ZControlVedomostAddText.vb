''' <summary>
''' A collapsible section for a FormTempVedomost: its header menu item or image button expands the
''' panel, first collapsing the form's other sections through ZControlVedomostModul.CollapseAll, and
''' the collapse item hides it again. While collapsed, only the header shows, carrying the button's
''' image; while expanded, the header turns blue and the collapse item and separators appear.
''' PanelVisible can collapse the section from outside.
''' </summary>
Public Class ZControlVedomostAddText
    ''' <summary>
    ''' Отображается в данный момент панель ввода данных 
    ''' </summary>
    ''' <remarks></remarks>
    Dim VisiblePanel As Boolean
    Public Sub New()

        ' Этот вызов является обязательным для конструктора.
        On Error Resume Next
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        ZControlVedomostAddTextLang.ApplyLanguage(Me, ActivLang)


        ' VisiblePanel is still False here, so every instance starts collapsed.
        Panel_All.Visible = VisiblePanel
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub
    ''' <summary>
    ''' The getter returns the last value set, not the live state, since the click handlers never
    ''' update VisiblePanel.
    ''' </summary>
    Public Property PanelVisible As Boolean
        Get

            Return VisiblePanel

        End Get
        Set(value As Boolean)

            VisiblePanel = value

            ' Setting True only records the flag; expanding happens through a click.
            If Not value Then Menu_Collaps_Click(Me, EventArgs.Empty)

        End Set
    End Property



    Private Sub Panel_All_VisibleChanged(sender As Object, e As EventArgs) Handles Panel_All.VisibleChanged
        On Error Resume Next

        If Panel_All.Visible Then
            Menu_Activ.ForeColor = Color.Blue
        Else
            Menu_Activ.ForeColor = SystemColors.ControlText
        End If

    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        Menu_Verh.Renderer = New ToolStripRender()
        SubStartForm()
    End Sub
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub
    Private Sub Menu_Activ_Click(sender As Object, e As EventArgs) Handles Menu_Activ.Click, Button_Image.Click
        On Error Resume Next
        ' Other sections are collapsed only when this one is opening, so a repeat click does not
        ' collapse the open set again.
        If Not Panel_All.Visible Then ZControlVedomostModul.CollapseAll(CType(Me.ParentForm, FormTempVedomost), Me)
        Panel_All.Visible = True
        Menu_Activ.Image = Nothing
        Menu_Collaps.Visible = True
        Menu_VerhSeparator1.Visible = True
        Menu_VerhSeparator2.Visible = True
    End Sub
    Public Sub Menu_Collaps_Click(sender As Object, e As EventArgs) Handles Menu_Collaps.Click
        On Error Resume Next
        Panel_All.Visible = False
        ' The header borrows the button's image only while collapsed.
        Menu_Activ.Image = Button_Image.Image
        Menu_Collaps.Visible = False
        Menu_VerhSeparator1.Visible = False
        Menu_VerhSeparator2.Visible = False
    End Sub

    ''' <summary>
    ''' Кастомный класс для рисования элементов во всплывающем меню
    ''' </summary>
    ''' <remarks></remarks>
    Private Class ToolStripRender
        Inherits ToolStripProfessionalRenderer
        Public Sub New()

        End Sub

        Protected Overrides Sub OnRenderToolStripBorder(e As ToolStripRenderEventArgs)
            ' Since e.ToolStrip is typed ToolStrip, this test holds only when it is Nothing, so no
            ' border is drawn for a real strip.
            If TypeOf (e.ToolStrip) IsNot ToolStrip Then MyBase.OnRenderToolStripBorder(e)
        End Sub

    End Class
End Class
