Imports System.Windows.Forms

Public Class ZNumerationList
    Public Sub New()

        MyBase.New()

        On Error Resume Next

        'Add any initialization after the InitializeComponent() call.
        InitializeComponent()

        ' Локализация контролов на форме
        ZNumerationListLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Items are added in InitializeComponent, so this must follow it; index 0 is the unpadded
        ' "#" entry.
        Combo_ListFormat000.SelectedIndex = 0
        Check_ListPropuskTitulUchetNomer.Enabled = Check_ListPropuskTitul.Checked
    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        On Error Resume Next

        torvolio.FormControl.SetDoubleBuffering(Me)

    End Sub
    Private Sub TolkoCifra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_ListNachalo.KeyPress
        On Error Resume Next

        torvolio.API.AutoTolkoCifra(e)
    End Sub
    Private Sub Check_ListPropuskTitul_CheckedChanged(sender As Object, e As EventArgs) Handles Check_ListPropuskTitul.CheckedChanged

        On Error Resume Next

        ' The count-number sub-option applies only while title sheets are skipped.
        Check_ListPropuskTitulUchetNomer.Enabled = Check_ListPropuskTitul.Checked
    End Sub
End Class
