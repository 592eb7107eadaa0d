' Defines a settings form and a class of default values for its settings. The constructor builds
' the controls and applies the active language. Each time the form becomes visible, it applies the
' language again and passes the shared ParamFormVedomostPrimechanie object with the form to
' ModulParamControls. The Default and Save buttons hand that same object and the form to reset and
' profile-save routines, and then show a message. On closing, the form returns control to its
' owner.
Option Explicit On
Option Compare Binary

Imports jalrorio.torvolio

Public Class FormTempVedomostPrimechanie
    Dim UserFormInitialize As Boolean = False

    ''' <summary>
    ''' On Error Resume Next covers the whole constructor, so a failure in InitializeComponent does
    ''' not stop the flag from being set or the language from being applied.
    ''' </summary>
    Public Sub New()

        ' На вызов конструктора Windows Form Designer требуется следующее.
        On Error Resume Next
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        ' The language is applied here and again on every show, so a language change made while
        ' the form was hidden still reaches the controls.
        FormTempVedomostPrimechanieLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    ''' <summary>
    ''' Form_Load calls this last, after double buffering and centering over the owner are set.
    ''' </summary>
    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' Hide events leave here, so the language and parameter steps below run only when the form
        ' is being shown.
        If sender.Visible = False Then Exit Sub

        FormTempVedomostPrimechanieLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ' This uses the same settings object that the Default and Save handlers pass, so all three
        ' work on one shared state.
        ModulParamControls.SetParamNastrToFormControls(ModulParamControlsForm.ParamFormVedomostPrimechanie, Me)
    End Sub

    Private Sub Form_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        ' Closing re-enables, raises and activates the owner so that input returns to it, and the
        ' check skips this for a form with no owner.
        If Not Me.Owner Is Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Because of Resume Next, the default message appears even if the reset raised an error.
        ModulParamControls.ResetParamNastrAndFormToDefault(ModulParamControlsForm.ParamFormVedomostPrimechanie, Me)
        MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The saved message appears only when SaveFormProfil returns True, so a False result
        ' closes nothing and shows nothing.
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormVedomostPrimechanie, Me) Then
            MessageSetingsSave()
        End If
    End Sub

End Class

''' <summary>
''' Each property wraps a default value together with a string equal to the property's own name, so
''' renaming a property without its string makes the two disagree.
''' </summary>
Public Class ParFormVedomostPrimechanie
    ''' <summary>
    ''' This is the only Boolean setting whose default is True.
    ''' </summary>
    Public Property Check_UchetPusto As New ControlValue(Of Boolean)(True, "Check_UchetPusto")

    Public Property Check_NomerAtributTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Public Property Check_NameFileTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Public Property Check_NameVkladkaTolkoCifra As New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Public Property Check_Prefiks As New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Public Property Check_Suffiks As New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Public Property Check_Translit As New ControlValue(Of Boolean)(False, "Check_Translit")
    Public Property Check_TitulEsli40Pusto As New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")

    ''' <summary>
    ''' All seven format combos share the same default, "#".
    ''' </summary>
    Public Property Combo_FormatList As New ControlValue(Of String)("#", "Combo_FormatList")
    Public Property Combo_FormatNaimenovanie As New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    Public Property Combo_FormatShifr As New ControlValue(Of String)("#", "Combo_FormatShifr")
    Public Property Combo_FormatNomerStranica As New ControlValue(Of String)("#", "Combo_FormatNomerStranica")
    Public Property Combo_FormatVsegoListov As New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    Public Property Combo_FormatRevizia As New ControlValue(Of String)("#", "Combo_FormatRevizia")
    Public Property Combo_FormatIzm As New ControlValue(Of String)("#", "Combo_FormatIzm")

    Public Property Combo_Translit As New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")

    ''' <summary>
    ''' This is the only Integer setting, and it defaults to 1.
    ''' </summary>
    Public Property Text_StartNomer As New ControlValue(Of Integer)(1, "Text_StartNomer")
    Public Property Text_Polzovatel0 As New ControlValue(Of String)("-", "Text_Polzovatel0")
    Public Property Text_Polzovatel1 As New ControlValue(Of String)("-", "Text_Polzovatel1")
    Public Property Text_Polzovatel2 As New ControlValue(Of String)("-", "Text_Polzovatel2")

    ''' <summary>
    ''' The prefix and suffix pairs default to empty strings, unlike Text_Prefiks and Text_Suffiks
    ''' further down, which default to "-".
    ''' </summary>
    Public Property Text_PrefList As New ControlValue(Of String)("", "Text_PrefList")
    Public Property Text_SuffList As New ControlValue(Of String)("", "Text_SuffList")
    Public Property Text_PrefNaimenovanie As New ControlValue(Of String)("", "Text_PrefNaimenovanie")
    Public Property Text_SuffNaimenovanie As New ControlValue(Of String)("", "Text_SuffNaimenovanie")
    Public Property Text_PrefShifr As New ControlValue(Of String)("", "Text_PrefShifr")
    Public Property Text_SuffShifr As New ControlValue(Of String)("", "Text_SuffShifr")
    Public Property Text_PrefNomerStranica As New ControlValue(Of String)("", "Text_PrefNomerStranica")
    Public Property Text_SuffNomerStranica As New ControlValue(Of String)("", "Text_SuffNomerStranica")
    Public Property Text_PrefVsegoListov As New ControlValue(Of String)("", "Text_PrefVsegoListov")
    Public Property Text_SuffVsegoListov As New ControlValue(Of String)("", "Text_SuffVsegoListov")
    Public Property Text_PrefRevizia As New ControlValue(Of String)("", "Text_PrefRevizia")
    Public Property Text_SuffRevizia As New ControlValue(Of String)("", "Text_SuffRevizia")
    Public Property Text_PrefIzm As New ControlValue(Of String)("", "Text_PrefIzm")
    Public Property Text_SuffIzm As New ControlValue(Of String)("", "Text_SuffIzm")

    ''' <summary>
    ''' This is a .NET custom date-time pattern: two-digit day, two-digit month, four-digit year,
    ''' then 24-hour hours, minutes and seconds, separated by dots and colons.
    ''' </summary>
    Public Property Text_DataTime As New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")

    Public Property Text_ZamenitShto As New ControlValue(Of String)("-", "Text_ZamenitShto")
    Public Property Text_ZamenitNa As New ControlValue(Of String)("-", "Text_ZamenitNa")

    Public Property Text_Prefiks As New ControlValue(Of String)("-", "Text_Prefiks")
    Public Property Text_Suffiks As New ControlValue(Of String)("-", "Text_Suffiks")

End Class
