Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports kDmReversCadX64
Imports ClosedXML.Excel


Public Class FormTempVernutInDrawing ' Ïàðàìåòðû âåðíóòü èç òàáëèöû â ÷åðòåæ

#Region "Ïåðåìåííûå ïîëÿ ôîðìû"
    '----- Ïåðåìåííûå ïîëÿ ôîðìû -----
    Dim UserFormInitialize As Boolean = False
#End Region

    Public Sub New()
        ' Any error from here on is skipped and the next statement still runs, so a failed step
        ' leaves the form only partly set up.
        On Error Resume Next

        InitializeComponent()

        UserFormInitialize = True

        ' The language is applied again each time the form is shown, so a language change between
        ' openings still takes effect.
        FormTempVernutInDrawingLang.ApplyLanguage(Me, ModulLang.ActivLang)

    End Sub

#Region "Ïîäïðîãðàììû êëàññà"

    '-----  Ïîäïðîãðàììà âûïîëíÿåòñÿ ïðè çàïóñêå ôîðìû -----
    Sub SubStartForm()
        On Error Resume Next

    End Sub ' Êîíåö SubStartForm

#End Region ' Ïîäïðîãðàììû êëàññà

#Region "Ñîáûòèÿ êëàññà"
    '----- Loading Forms -----
    Private Sub Form_Load(sender As Object,
                          e As System.EventArgs) _
        Handles Me.Load
        On Error Resume Next

        ' Ðàçðåøåíèå íà ïðîðèñîâêó ôîðìû.
        torvoLio.FormControl.SetDoubleBuffering(Me)

        ' Ôîðìà öåíòðóåòñÿ íà ýêðàíå.
        torvoLio.FormControl.FormLocationCentr(Me.Owner, Me)

        ' Ïîäïðîãðàììà âûïîëíÿåòñÿ ïðè çàãðóçêå ôîðìû.
        SubStartForm()

    End Sub


    '----- Íàæàòèå êíîïêè Expose, ïîêàçûâàåò ôîðìó ïåðåä îòîáðàæåíèåì -----
    Private Sub Form_VisibleChanged(sender As Object,
                                    e As System.EventArgs) _
                                    Handles Me.VisibleChanged
        On Error Resume Next

        'Åñëè ôîðìà íåâèäèìà - âûõîä áåç âûïîëíåíèÿ êîäà
        If sender.Visible = False Then
            ' Hiding or closing the form also raises this event; leaving here keeps the controls
            ' from being reloaded from ParamFormVernutInDrawing while hidden.
            Exit Sub
        End If

        ' Ïåðåâîä ôîðìû íà óêàçàííûé ÿçûê.
        FormTempVernutInDrawingLang.ApplyLanguage(Me, ModulLang.ActivLang)

        ' Óñòàíàâëèâàåì ïàðàìåòðû êîíòðîëîâ ôîðìû, ñîãëàñíî íàñòðîéêå ïàðàìåòðîâ.
        SetParamNastrToFormControls(Of ParFormVernutInDrawing)(ParamFormVernutInDrawing, Me)

    End Sub


    '----- Çàêðûâàåì ôîðìó -----
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next

        'Ðàçáëîêèðîâêà òåêóùåãî îêíà ïîñëå çàêðûòèÿ, íàçè÷èå ôîðêóñà íà ãëàâíîì îêíå
        If Me.Owner IsNot Nothing Then

            ' Re-enable the owner before bringing it forward and activating it, so focus goes back
            ' to it.
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()

        End If

    End Sub


    '----- Êíîïêà ïî óìîë÷àíèþ -----
    Private Sub Button_Default_Click(sender As System.Object,
                                     e As System.EventArgs) _
                                     Handles Button_Default.Click
        On Error Resume Next

        'Ñáðîñ íàñòðîåê íà ôîðìå íà çíà÷åíèÿ ïî óìîë÷àíèþ
        ResetParamNastrAndFormToDefault(Of ParFormVernutInDrawing)(ParamFormVernutInDrawing, Me)

        ' Âûâîä ñîîáùåíèÿ î ñáðîñå íàñòðîåê ôîðìû íà çíà÷åíèÿ ïî óìîë÷àíèþ.
        MessageModul.MessageSetingsDefault()

    End Sub


    '----- Êíîïêà Ñîõðàíèòü - ñîõðàíÿåò íàñòðîéêè â PIK -----
    Private Sub Button_Save_Click(sender As System.Object,
                                  e As System.EventArgs) _
                                  Handles Button_Save.Click
        ' The confirmation only appears when SaveFormProfil returns True.
        On Error Resume Next

        ' Ñîõðàíÿåì íàñòðîéêó ôîðìû â ïðîôèëå.
        If ModulProfilINI.SaveFormProfil(ParamFormVernutInDrawing, Me) = True Then

            ' Ñîîáùåíèå î ñîõðàíåíèè íàñòðîåê ôîðìû.
            MessageModul.MessageSetingsSave()

        End If

    End Sub


    '----- Êíîïêà çàïóñêà ïðîãðàììû -----
    Private Sub Button_VernutInDrawing_Click(sender As System.Object,
                                             e As System.EventArgs) _
                                             Handles Button_VernutInDrawing.Click
        ' The checkbox states are copied into ParamFormVernutInDrawing before
        ' StartVernutInDrawingModul runs, so a run sees what is on screen even when Save was not
        ' pressed.
        On Error Resume Next

        ' Çàãðóæàåì ïàðàìåòðû êîíòðîëîâ íà ôîðìå, äëÿ ïîñëåäóþùåãî ñîõðàíåíèÿ â íàñòðîéêàõ ïàðàìåòðîâ.
        SetFormControlsToNastr(Of ParFormVernutInDrawing)(ParamFormVernutInDrawing, Me)

        ' Çàïóñê ïðîãðàììû "Âåðíóòü â ÷åðòåæ".
        StartVernutInDrawingModul()

        ' Çàêðûâàåì ôîðìó.
        Me.Close()

    End Sub

#End Region ' Ñîáûòèÿ êëàññà

End Class
