''' <summary>
''' A dialog for choosing four template parameters: a scale (fit, or a sheet:drawing unit ratio), a
''' centring (centre, or an X/Y offset), a flip and an increment. The caller loads current values
''' with Znachenie_Poluchit, which sets the check boxes, and their CheckedChanged handlers enable or
''' disable the matching inputs. Button_Ok writes the chosen strings into the ShablonViborParam
''' variables and closes, while Button_Cancel writes fixed values into them and hides. A user close
''' is turned into a hide, so one instance is reused, and the language is reapplied each time it is
''' shown.
''' </summary>
Public Class FormTempShablonViborParam
    ''' <summary>
    ''' Stays False until InitializeComponent has run, so the CheckedChanged handlers ignore events
    ''' raised while the designer code sets up the controls.
    ''' </summary>
    Dim UserFormInitialize As Boolean = False

    Public Sub New()
        On Error Resume Next
        InitializeComponent()

        UserFormInitialize = True

        Call FormTempShablonViborParamLang.ApplyLanguage(Me, ActivLang)
    End Sub
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        torvolio.FormControl.SetDoubleBuffering(Me)
        ' Centres on Owner, so the caller has to set an owner when showing the form.
        torvolio.FormControl.FormLocationCentr(Me.Owner, Me)
        Call SubStartForm()

    End Sub
    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' VisibleChanged also fires on hide, so the language is only reapplied when the form
        ' becomes visible.
        If sender.Visible = False Then Exit Sub
        Call FormTempShablonViborParamLang.ApplyLanguage(Me, ActivLang)
    End Sub
    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' Runs for every close reason, giving focus back to the owner.
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
        ' Close from code also counts as UserClosing, so the Me.Close in Button_Ok also ends in a
        ' hide that keeps the control values; other reasons such as application exit close
        ' normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            sender.Hide()
        End If
    End Sub
    Public Sub Znachenie_Poluchit(ByVal Perevorot As String, ByVal Centrirovat As String, ByVal NewMashtab As String, ByVal Prirost As String)
        On Error Resume Next
        ' A value counts as "fit" if it holds a character from the bracket list (Latin or Cyrillic
        ' letters, Lang_Vpisat's characters or "*"), has no colon, or is a listed keyword. For
        ' example, "1:100" fills the fields with 1 and 100, and for "2:5:7" only the first two
        ' parts are used.
        If NewMashtab Like "*[a-zа-я" + Lang_Vpisat + "*]" Or NewMashtab.Contains(":") = False Or NewMashtab = "Вписать" Or NewMashtab = "None" Or NewMashtab = "" Then
            Check_Vpisat.Checked = True
        Else
            Check_Vpisat.Checked = False

            Dim split() As String
            split = NewMashtab.Split(New String() {":"}, StringSplitOptions.None)
            Text_EdinicaList.Text = split(0)
            Text_EdinicaChertej.Text = split(1)
        End If

        ' Same test for centring, using "/" instead of a colon, so "10/20" gives X=10 and Y=20.
        If Centrirovat Like "*[a-zа-я" + Lang_Centr + "*]" Or Centrirovat.Contains("/") = False Or Centrirovat = "Центр" Or Centrirovat = "None" Or Centrirovat = "" Then
            Check_Centrirovat.Checked = True
        Else
            Check_Centrirovat.Checked = False

            Dim split() As String
            split = Centrirovat.Split(New String() {"/"}, StringSplitOptions.None)
            Text_CentrX.Text = split(0)
            Text_CentrY.Text = split(1)
        End If

        ' Any value other than "0", "None" or empty, such as "180", checks the flip box.
        If Perevorot = "0" Or Perevorot = "None" Or Perevorot = "" Then
            Check_Perevorot.Checked = False
        Else
            Check_Perevorot.Checked = True
        End If

        If Prirost = "" Then
            Text_Prirachenie.Text = "0"
        Else
            Text_Prirachenie.Text = Prirost
        End If

    End Sub
    Private Sub Check_Vpisat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Vpisat.CheckedChanged
        On Error Resume Next
        ' Until construction is done, the inputs keep their designer Enabled state.
        If UserFormInitialize = False Then Exit Sub
        If Check_Vpisat.Checked = True Then
            TXT_EdList.Enabled = False
            TXT_EdShertej.Enabled = False
            TXT_Dvoetochie.Enabled = False
            Text_EdinicaList.Enabled = False
            Text_EdinicaChertej.Enabled = False
        Else
            TXT_EdList.Enabled = True
            TXT_EdShertej.Enabled = True
            TXT_Dvoetochie.Enabled = True
            Text_EdinicaList.Enabled = True
            Text_EdinicaChertej.Enabled = True
        End If
    End Sub
    Private Sub Check_Centrirovat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Check_Centrirovat.CheckedChanged
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        If Check_Centrirovat.Checked = True Then
            TXT_CentrirovatX.Enabled = False
            TXT_CentrirovatXmm.Enabled = False
            TXT_CentrirovatY.Enabled = False
            TXT_CentrirovatYmm.Enabled = False
            Text_CentrX.Enabled = False
            Text_CentrY.Enabled = False
        Else
            TXT_CentrirovatX.Enabled = True
            TXT_CentrirovatXmm.Enabled = True
            TXT_CentrirovatY.Enabled = True
            TXT_CentrirovatYmm.Enabled = True
            Text_CentrX.Enabled = True
            Text_CentrY.Enabled = True
        End If
    End Sub
    Private Sub Button_Ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Ok.Click
        On Error Resume Next
        If Check_Vpisat.Checked = True Then
            ShablonViborParamMashtab = Lang_Vpisat
        Else
            ' Empty ratio fields fall back to 1 and are written back into the boxes, so a blank
            ' sheet field with 50 in the drawing field yields "1:50".
            If Text_EdinicaList.Text = "" Then Text_EdinicaList.Text = "1"
            If Text_EdinicaChertej.Text = "" Then Text_EdinicaChertej.Text = "1"
            ShablonViborParamMashtab = Text_EdinicaList.Text & ":" & Text_EdinicaChertej.Text
        End If

        If Check_Centrirovat.Checked = True Then
            ShablonViborParamCentrirovat = Lang_Centr
        Else
            ' Blank offsets become 0, so two empty fields yield "0/0".
            If Text_CentrX.Text = "" Then Text_CentrX.Text = "0"
            If Text_CentrY.Text = "" Then Text_CentrY.Text = "0"
            ShablonViborParamCentrirovat = Text_CentrX.Text & "/" & Text_CentrY.Text
        End If

        If Check_Perevorot.Checked = True Then
            ' Stores "180" or "0", both of which Znachenie_Poluchit reads back correctly.
            ShablonViborParamPerevorot = "180"
        Else
            ShablonViborParamPerevorot = "0"
        End If

        If Text_Prirachenie.Text = "" Then
            ShablonViborParamPrirost = "0"
        Else
            ShablonViborParamPrirost = Text_Prirachenie.Text
        End If

        Me.Close()
    End Sub
    Private Sub Button_Cansel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Cansel.Click
        On Error Resume Next
        ' The cancel path writes these fixed strings. Hide does not raise FormClosing, so the
        ' owner handling there does not run on this path.
        ShablonViborParamMashtab = "0"
        ShablonViborParamCentrirovat = "0"
        ShablonViborParamPerevorot = "777"
        ShablonViborParamPrirost = "777"
        Hide()
    End Sub
    Private Sub TolkoCifraOdinZapitai_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_EdinicaChertej.KeyPress, Text_EdinicaList.KeyPress
        On Error Resume Next
        ' Keystroke filtering for the ratio fields is delegated to torvolio.API.
        torvolio.API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub
    Private Sub TolkoCifraOdinTireOdinZapitai_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_CentrY.KeyPress, Text_CentrX.KeyPress, Text_Prirachenie.KeyPress
        On Error Resume Next
        ' The centre and increment fields share a different torvolio.API filter.
        torvolio.API.AutoTolkoCifraOdinTireOdinZapitai(sender, e)
    End Sub
End Class
