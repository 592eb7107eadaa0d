''' <summary>
''' Form that applies the active language and a default Combo_VsegoFormat000 choice when built, and
''' keeps Check_VsegoNaVsehPropuskTitul enabled only while Radio_VsegoNaVseh is checked.
''' </summary>
Public Class ZNumerationVsego

    Public Sub New()
        MyBase.New()
        On Error Resume Next

        InitializeComponent()

        ' Runs after InitializeComponent, so the controls it works on already exist.
        ZNumerationVsegoLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Combo_VsegoFormat000.SelectedIndex = 0
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
    End Sub

    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs)
        On Error Resume Next
        torvolio.API.AutoTolkoCifra(e)
    End Sub

    Private Sub Radio_VsegoTolkoNaPervi_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_VsegoTolkoNaPervi.CheckedChanged, Radio_VsegoNaVseh.CheckedChanged
        On Error Resume Next
        ' Both radios share this handler, so switching either one refreshes the checkbox.
        Check_VsegoNaVsehPropuskTitul.Enabled = Radio_VsegoNaVseh.Checked
    End Sub


End Class
