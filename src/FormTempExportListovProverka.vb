' Shows a waiting form that polls on a timer until a CAD-side value reads "StopExport" or the
' shared Prervat flag is set, then hides itself. Showing the form applies the language and calls
' SubExportListovProverkaDostupnostiCAD, which resets state and starts the timer. Each tick bumps
' a visible counter and then fetches the value checked on the next tick. Cancel sets Prervat and
' hides the form, and the next tick stops the timer.
Imports jalrorio.torvolio

Public Class FormTempExportListovProverka
    ''' <summary>
    ''' Set once the constructor has run; nothing in this class reads it.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    ''' <summary>
    ''' Tick count shown to the user; reset to 0 each time the check starts.
    ''' </summary>
    Private TXT_NomerExportNomer As Integer = 0
    ''' <summary>
    ''' Value fetched on the previous tick; starting it empty means the first tick can never stop
    ''' the check.
    ''' </summary>
    Private MODEMACRO As String = ""

    Public Sub New()

        ' Этот вызов является обязательным для конструктора.
        On Error Resume Next

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        InitializeComponent()
        UserFormInitialize = True
        ' Applied here and again on every show, so a language change made after construction still
        ' shows up.
        Call FormTempExportListovProverkaLang.ApplyLanguage(Me, ActivLang)
    End Sub

    Public Sub SubStartForm()
        'Dеиствия при загрузки формы.
        On Error Resume Next
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Действия при загрузки формы.
        On Error Resume Next
        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        Call SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        'Действия при команде показать форму.
        On Error Resume Next
        ' Hiding also raises this event; returning here keeps a hide from restarting the check.
        If sender.Visible = False Then
            Exit Sub
        End If
        Call FormTempExportListovProverkaLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Call SubExportListovProverkaDostupnostiCAD()

    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Действия при закрытии формы.
        On Error Resume Next
        If Me.Owner Is Nothing = False Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub

    Sub SubExportListovProverkaDostupnostiCAD()
        On Error Resume Next

        TXT_NomerExportNomer = 0
        MODEMACRO = ""

        Me.ZProgressBar.Enabled = True
        Me.Timer_Proverka.Enabled = True
        ' Lets pending window messages run so the form and progress bar draw before the form is
        ' activated and pushed on top.
        Application.DoEvents()
        Application.DoEvents()
        API.SubActivationProgram(Me)
        FormControl.FormTopMostPoverhVsehProgram(Me, True)
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer_Proverka.Tick
        'Таймер проверяет состояние, если программа не заняла может идти дальше.

        On Error Resume Next
        ' Guards against a tick already queued when the timer was switched off.
        If Timer_Proverka.Enabled = False Then Exit Sub

        ' Example: tick 1 sees "", shows 1 and fetches "StopExport"; tick 2 then hides the form
        ' and stops the timer.
        If (MODEMACRO = "StopExport") Then
            Me.ZProgressBar.Enabled = False
            Me.Hide()
            Timer_Proverka.Enabled = False
        Else
            TXT_NomerExportNomer += 1
            TXT_NomerExport.Text = TXT_NomerExportNomer
            TXT_NomerExport.Update()
            Me.Refresh()
            Me.ZProgressBar.Refresh()

            ' Set by Button_Cancel_Click, which hides the form without stopping the timer, so the
            ' timer is disabled here.
            If ModulAPIPublic.Prervat Then
                Me.Hide()
                Timer_Proverka.Enabled = False
            End If
        End If

        ' Read after the checks, so the value decides the next tick, not this one.
        MODEMACRO = ModulAPICAD.GetVariableMODEMACRO()
        Me.ZProgressBar.Refresh()
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ModulAPIPublic.Prervat = True
        Application.DoEvents()
        Me.Hide()
    End Sub

End Class
