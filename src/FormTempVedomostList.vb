' A settings dialog whose controls are filled from, reset to and saved from the stored parameter
' set ModulParamControlsForm.ParamFormVedomostList. ParFormVedomostList lists those settings, each
' as a typed ControlValue. The constructor and every showing apply the active language, and every
' showing also reloads the stored values into the controls. The Default button resets both the
' stored values and the controls, and the Save button writes them to a profile. Closing re-enables
' the owner form and brings it forward. Each handler uses On Error Resume Next, so a failing call
' is skipped and the next statement runs.
Imports kdmreverscadx64

Public Class FormTempVedomostList
    Private UserFormInitialize As Boolean = False

    ''' <summary>
    ''' Captions are localised straight after InitializeComponent, because the controls must already
    ''' exist for ApplyLanguage to reach them.
    ''' </summary>
    Public Sub New()
        On Error Resume Next
        InitializeComponent()
        UserFormInitialize = True
        Call FormTempVedomostListLang.ApplyLanguage(Me, ModulLang.ActivLang)
    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Enables double buffering and centres the dialog over Owner before running the start routine.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        On Error Resume Next
        Call torvolio.FormControl.SetDoubleBuffering(Me)
        Call torvolio.FormControl.FormLocationCentr(Owner, Me)
        Call SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        ' sender is read late-bound as the form itself. Returning on hide means the language and
        ' the stored values are applied only when the dialog becomes visible.
        If sender.Visible = False Then Exit Sub
        Call FormTempVedomostListLang.ApplyLanguage(Me, ModulLang.ActivLang)
        ' Runs on every showing, so controls edited but not saved during an earlier showing are
        ' overwritten by the stored values when the dialog is shown again.
        Call ModulParamControls.SetParamNastrToFormControls(ModulParamControlsForm.ParamFormVedomostList, Me)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ' Owner is Nothing when the dialog was shown without an owner, and then there is no form
        ' to re-enable or activate.
        If Not Owner Is Nothing Then
            Owner.Enabled = True
            Owner.BringToFront()
            Owner.Activate()
        End If
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next
        ' Resets the stored parameter set and this form's controls together, so the values shown
        ' and the values stored stay the same.
        Call ModulParamControls.ResetParamNastrAndFormToDefault(ModulParamControlsForm.ParamFormVedomostList, Me)
        Call MessageModul.MessageSetingsDefault()
    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next
        ' The confirmation message appears only when SaveFormProfil returns True. A False result
        ' closes nothing and shows no message.
        If ModulProfilINI.SaveFormProfil(ModulParamControlsForm.ParamFormVedomostList, Me) Then Call MessageModul.MessageSetingsSave()
    End Sub
End Class

''' <summary>
''' Each property is a ControlValue built from an initial value and a string that repeats the
''' property's own name. The type argument (Boolean, String or Integer) fixes the kind of value
''' stored.
''' </summary>
Public Class ParFormVedomostList
    Property Check_UchetPusto As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(True, "Check_UchetPusto")
    Property Check_NomerAtributTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NomerAtributTolkoCifra")
    Property Check_NameFileTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NameFileTolkoCifra")
    Property Check_NameVkladkaTolkoCifra As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_NameVkladkaTolkoCifra")
    Property Check_Prefiks As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Prefiks")
    Property Check_Suffiks As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Suffiks")
    Property Check_Translit As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_Translit")
    Property Check_TitulEsli40Pusto As ControlValue(Of Boolean) = New ControlValue(Of Boolean)(False, "Check_TitulEsli40Pusto")

    ''' <summary>
    ''' All seven format combo settings start as "#".
    ''' </summary>
    Property Combo_FormatList As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatList")
    Property Combo_FormatNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatNaimenovanie")
    Property Combo_FormatShifr As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatShifr")
    Property Combo_FormatNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatNomerStranica")
    Property Combo_FormatVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatVsegoListov")
    Property Combo_FormatRevizia As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatRevizia")
    Property Combo_FormatIzm As ControlValue(Of String) = New ControlValue(Of String)("#", "Combo_FormatIzm")

    Property Combo_Translit As ControlValue(Of String) = New ControlValue(Of String)("ГОСТ Р 52535.1-2006", "Combo_Translit")

    ''' <summary>
    ''' The only Integer setting, starting at 1, while the other Text_ settings hold strings.
    ''' </summary>
    Property Text_StartNomer As ControlValue(Of Integer) = New ControlValue(Of Integer)(1, "Text_StartNomer")
    Property Text_Polzovatel0 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel0")
    Property Text_Polzovatel1 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel1")
    Property Text_Polzovatel2 As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Polzovatel2")

    ''' <summary>
    ''' Prefix and suffix texts start empty, whereas the user, replace and general prefix/suffix
    ''' texts below start as "-".
    ''' </summary>
    Property Text_PrefList As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefList")
    Property Text_SuffList As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffList")
    Property Text_PrefNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefNaimenovanie")
    Property Text_SuffNaimenovanie As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffNaimenovanie")
    Property Text_PrefShifr As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefShifr")
    Property Text_SuffShifr As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffShifr")

    Property Text_PrefNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefNomerStranica")
    Property Text_SuffNomerStranica As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffNomerStranica")
    Property Text_PrefVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefVsegoListov")
    Property Text_SuffVsegoListov As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffVsegoListov")
    Property Text_PrefRevizia As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefRevizia")
    Property Text_SuffRevizia As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffRevizia")
    Property Text_PrefIzm As ControlValue(Of String) = New ControlValue(Of String)("", "Text_PrefIzm")
    Property Text_SuffIzm As ControlValue(Of String) = New ControlValue(Of String)("", "Text_SuffIzm")

    ''' <summary>
    ''' A .NET custom date-time format string: two-digit day, two-digit month and four-digit year
    ''' separated by dots, then 24-hour hours, minutes and seconds separated by colons.
    ''' </summary>
    Property Text_DataTime As ControlValue(Of String) = New ControlValue(Of String)("dd.MM.yyyy HH:mm:ss", "Text_DataTime")
    Property Text_ZamenitShto As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_ZamenitShto")
    Property Text_ZamenitNa As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_ZamenitNa")
    Property Text_Prefiks As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Prefiks")
    Property Text_Suffiks As ControlValue(Of String) = New ControlValue(Of String)("-", "Text_Suffiks")
End Class
