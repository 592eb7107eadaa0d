' Event handlers for the main print form. Loading fills the language and profile-related controls,
' the title, the tray icon, sorting options and the printer and style lists. Closing is
' intercepted so that only ExitProgram or CloseProgramm lets the form go. Menu items and buttons
' either call a single worker or go through SelectButton by control name, which opens child forms
' after disabling this form or runs CAD operations. Handlers check the shared flags
' UserFormInitialize, ZapuskProgrammi, MoznoIzmenitLang, MoznoIzmenitProfil and GetNastrProfil, so
' changes made by code during loading do not trigger actions. Option Strict Off allows the
' late-bound sender.text and the implicit Double-to-String assignments in GetDistance.
Option Strict Off
Option Explicit On

Imports jalrorio.torvolio


Partial Public Class FormTempPrint

    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Runs once when the form loads. The language combo is filled before the title and tray icon
    ''' are set, and the printer and style file lists are read last.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'On Error Resume Next
        
        torvolio.FormControl.SetDoubleBuffering(Me)

        ' MoznoIzmenitLang is lowered while the combo text is set, so
        ' Mnu_LangCombo_SelectedIndexChanged exits at its guard instead of saving the language and
        ' asking for a restart.
        MoznoIzmenitLang = False
        Me.Mnu_LangCombo.Text = GetLangMinToFull(ActivLang)
        MoznoIzmenitLang = True

        ' When TypeProgStart is "CAD", the CAD choice group is disabled, so the user cannot switch
        ' the host from this form.
        If TypeProgStart = "CAD" Then Group_VersiaCAD.Enabled = False
        
        Me.Text = NamePrograma
        Me.NotifyIcon1.Text = NamePrograma
        Me.NotifyIcon1.Visible = True
        
        StartOptionSort
       
        GetFileListPrinter()
        GetFileListStile()
    
    End Sub
    
    
    
    ''' <summary>
    ''' Decides whether a close may proceed. If ExitProgram is already True, the close goes through
    ''' unchanged. If CloseProgramm(False) returns True, the handler also returns without
    ''' cancelling.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'On Error Resume Next
        
        If ExitProgram = True Then Exit Sub
        If CloseProgramm(False) = True Then Exit Sub
        ' ExitProgram is checked again after CloseProgramm, so the close still proceeds if that
        ' call set the flag.
        If ExitProgram = True Then Exit Sub

        ' Only a close requested by the user is cancelled. Closes with any other CloseReason fall
        ' through and are allowed.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing then
            e.Cancel = True
        end if
    End Sub


    ''' <summary>
    ''' After the first show, the form can be minimized and hidden when the autostart setting is on.
    ''' It can then be brought back only through the tray icon click handler.
    ''' </summary>
    Private Sub FAOknoPrint_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'On Error Resume Next

        If ParamFormNastrProgramm.Settings.Check_SvernutAvtozapusk.Value = True Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
        End If
        ' Command() returns the raw command-line argument string. It is processed after the
        ' optional hide, so startup arguments are handled whether or not the window is visible.
        Dim ComLineTxt As String = Command()
        SubCommandLine(False, ComLineTxt)
    End Sub

        
    ''' <summary>
    ''' The tray icon is hidden and its icon cleared after the form has closed, so it does not
    ''' remain in the notification area.
    ''' </summary>
    Private Sub FAOknoPrint_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'On Error Resume Next

        NotifyIcon1.Visible = False
        NotifyIcon1.Icon = Nothing

    End Sub


    ''' <summary>
    ''' Show is called before WindowState is set to Normal, because the window may be both hidden
    ''' and minimized after the Shown handler.
    ''' </summary>
    Private Sub NotifyIcon1_MouseClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseClick
        'On Error Resume Next
        
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        
    End Sub
    
    '---------------------------------------

    Private Sub Mnu_Click(sender As Object, e As EventArgs) Handles Mnu_Option.Click, Mnu_Vedomost.Click, Mnu_Numeration.Click, Mnu_Atribut.Click, Mnu_PasteText.Click, Mnu_LineToFormat.Click, Mnu_RenameTab.Click, Mnu_CheckNomer.Click, Mnu_ExportExcel.Click, Mnu_VidelitRamki.Click, Mnu_NeVidelitRamki.Click, Mnu_VieportOFF.Click, Mnu_VieportON.Click, Button_SozdatListi.Click, Button_ExportListov.Click, Button_ExportFormatov.Click, Button_SobratVfail.Click, Button_EditPMPFile.Click, Button_EditPropLayouts.Click, Button_EditPropDocs.Click
        'On Error Resume Next

        Dim ItemEventDr As ToolStripMenuItem = CType(sender, System.Windows.Forms.ToolStripMenuItem)

        ' Every control in this Handles list, including the Button_ entries, must be a
        ' ToolStripMenuItem, or the CType above throws. The item's Name is the only key passed on.
        Dim NameButton as string = ItemEventDr.Name

        ' Menu items and buttons share SelectButton, so a menu item and a button with the same
        ' action run identical code.
        SelectButton(NameButton)
    End Sub
    
    
    ''' <summary>
    ''' Order matters here. The full printer parameter scan runs only while ProverkaSpisokPrinterov
    ''' is False. The CAD connection is checked before any lists are refreshed, and a missing
    ''' connection stops the handler.
    ''' </summary>
    Public Sub Mnu_Template_Click(sender As Object, e As EventArgs) Handles Mnu_Template.Click
        'On Error Resume Next

        If ProverkaSpisokPrinterov = False Then GetAllParamPrinterPerviZapusk()

        If GetCADPodklusen(True) = False Then Exit Sub
        
        GetFileListPrinter()
        GetFileListStile()

        ' This form is disabled before the template form is shown modeless with this form as
        ' owner. Nothing in this handler re-enables it.
        Me.Enabled = False
        FormShablon.Show(Me)
    End Sub
    
    
    Public Sub Mnu_OpenListFormat_Click(sender As Object, e As EventArgs) Handles Mnu_OpenListFormat.Click
        'On Error Resume Next
        
        SubOpenSpisok()
    End Sub
    
    Public Sub Mnu_SaveListFormat_Click(sender As Object, e As EventArgs) Handles Mnu_SaveListFormat.Click
        'On Error Resume Next

        SubSaveSpisok()
    End Sub
    
    Public Sub Mnu_SelWindow_Click(sender As Object, e As EventArgs) Handles Mnu_SelWindow.Click
        'On Error Resume Next

        SubSelectWindow()
    End Sub
    
    Public Sub Mnu_SelAll_Click(sender As Object, e As EventArgs) Handles Mnu_SelAll.Click
        'On Error Resume Next

        SubSelectAll()
        
    End Sub
    
    
    ''' <summary>
    ''' Printing and both publish commands delegate straight to their workers, without the
    ''' SubProverkaPustoTablica check used in SelectButton.
    ''' </summary>
    Public Sub Mnu_Print_Click(sender As Object, e As EventArgs) Handles Mnu_Print.Click
        'On Error Resume Next

        SubStartPrint()
    End Sub

    Public Sub Mnu_PublishPrinter_Click(sender As Object, e As EventArgs) Handles Mnu_PublishPrinter.Click
        'On Error Resume Next

        SubPublishPrinter()
    End Sub
    
    Public Sub Mnu_PublishPDF_Click(sender As Object, e As EventArgs) Handles Mnu_PublishPDF.Click
        'On Error Resume Next

       SubStartPUBLISH()
    End Sub
    
    
    ''' <summary>
    ''' Applies a new interface language only after initialization and only when the change did not
    ''' come from Form_Load.
    ''' </summary>
    private Sub Mnu_LangCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Mnu_LangCombo.SelectedIndexChanged
        'On Error Resume Next
        
        If UserFormInitialize = False Then Exit Sub
        If MoznoIzmenitLang = False Then Exit Sub

        ' The display text is turned into the short code used by ActivLang and saved immediately.
        ' The interface itself changes only after a restart.
        Dim NewLang As String = GetLangFullToMin(Mnu_LangCombo.Text)
        SaveActivLang(NewLang)

        ' Inside the CAD host the user is only told to restart CAD. As a standalone program the
        ' user may restart at once.
        If TypeProgStart = "CAD" Then
            TopMostMessageBox.Show("Restart CAD !!!", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If TopMostMessageBox.Show("Restart program !!!", NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                ' ExitProgram must be set before Application.Restart, because the restart closes
                ' this form and Form_FormClosing would otherwise cancel the user close.
                ExitProgram = True
                Application.Restart()
            End If
        End If

    End Sub


    ''' <summary>
    ''' The help target is built from SaitPrograma and PutVideourokiSite with Path.Combine and
    ''' opened through FileParam.ProcessStartOpenFile.
    ''' </summary>
    Private Sub Mnu_Help_Click(sender As Object, e As EventArgs) Handles Mnu_Help.Click
        'On Error Resume Next
        
        Dim PutVideourok As String = System.IO.Path.Combine(SaitPrograma, PutVideourokiSite)
        FileParam.ProcessStartOpenFile(PutVideourok)

    End Sub

    Public Sub Mnu_About_Click(sender As Object, e As EventArgs) Handles Mnu_About.Click
        'On Error Resume Next
        
        Me.Enabled = False
        ' The About form is modal: ShowDialog blocks until it closes, and the form is then
        ' disposed here.
        dim Frm as new FormTempAbout
        Frm.ShowDialog(Me)
        Frm.Dispose()
    End Sub
   
   
    ''' <summary>
    ''' Passes True to CloseProgramm, while the window close path passes False.
    ''' </summary>
    Public Sub Mnu_Exit_Click(sender As Object, e As EventArgs) Handles Mnu_Exit.Click
        'On Error Resume Next
        
        CloseProgramm(True)
    End Sub
    
    
    ''' <summary>
    ''' The profile combo is passed in so AddProfil and DeleteProfil can update its items directly.
    ''' </summary>
    Private Sub Mnu_ProfilAdd_Click(sender As Object, e As EventArgs) Handles Mnu_ProfilAdd.Click
        'On Error Resume Next
        
        AddProfil(Mnu_ProfilCombo)
    End Sub
    
    Private Sub Mnu_ProfilDelete_Click(sender As Object, e As EventArgs) Handles Mnu_ProfilDelete.Click
        'On Error Resume Next
        
        DeleteProfil(Mnu_ProfilCombo)
    End Sub
    
    ''' <summary>
    ''' Empty handler. Profile switching happens only in SelectedIndexChanged.
    ''' </summary>
    Private Sub Mnu_ProfilCombo_Click(sender As Object, e As EventArgs) Handles Mnu_ProfilCombo.Click
        'On Error Resume Next
        
    End Sub
    
    ''' <summary>
    ''' Loads the profile named by the combo text, but only after initialization and only while
    ''' MoznoIzmenitProfil allows it.
    ''' </summary>
    Private Sub Mnu_ProfilCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Mnu_ProfilCombo.SelectedIndexChanged
        'On Error Resume Next

        If UserFormInitialize = False Then Exit Sub
        If MoznoIzmenitProfil = False Then Exit Sub
        GetProfil(Mnu_ProfilCombo.Text)
        
    End Sub

    ''' <summary>
    ''' Buttons that mirror menu items route through SelectButton by Name, just as Mnu_Click does.
    ''' </summary>
    Private Sub Button_Click(sender As Object, e As EventArgs) _
        Handles Button_SaveSpisokFile.Click, Button_OpenSpisokFile.Click, Button_CountA4.Click, Button_RenameTab.Click, Button_CheckNomer.Click, Button_ExportExcel.Click, Button_VidelitRamki.Click, Button_NeVidelitRamki.Click, Button_VieportOFF.Click, Button_VieportON.Click, Button_PasteText.Click, Button_Atribut.Click, Button_Numeration.Click, Button_Vedomost.Click
        'On Error Resume Next
        
        Dim ButtonPress As Button = CType(sender, System.Windows.Forms.Button)
        Dim NameButton as string = ButtonPress.Name

        SelectButton(NameButton)

    End Sub
    
    ''' <summary>
    ''' Dispatches by control name. The menu and button variants of an action share one Case. Where
    ''' SubProverkaPustoTablica is called first and returns True, the action is skipped before the
    ''' form is disabled.
    ''' </summary>
    Private Sub SelectButton(NameButton as string)
        'On Error Resume Next
        
        Select Case NameButton
            ' Opening a list needs no table check, but saving one does.
            Case Button_OpenSpisokFile.Name
                SubOpenSpisok()
                
            Case Button_SaveSpisokFile.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                SubSaveSpisok()
                
            Case Mnu_Option.Name
                Me.Enabled = False
                ' The options form is reused while it exists and has not been disposed. Otherwise
                ' a new instance named "FormNastr" is created and stored for the next call.
                If FormNastr Is Nothing OrElse FormNastr.IsDisposed() Then FormNastr = New FormTempNastr With {.Name = "FormNastr"}
                FormNastr.Show(Me)
                ' The two DoEvents calls pump pending messages so the options form can paint
                ' before this handler returns.
                Application.DoEvents()
                Application.DoEvents()
            
            Case Button_Vedomost.Name, Mnu_Vedomost.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                ' Each modeless child form is created fresh with this form as owner, after this
                ' form has been disabled.
                Dim Frm as new FormTempVedomost
                Frm.Show(Me)
                
            Case Button_Numeration.Name, Mnu_Numeration.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempNumeration
                Frm.Show(Me)
                
            Case Button_Atribut.Name, Mnu_Atribut.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempAtributIzmenit
                Frm.Show(Me)
                
            Case Button_PasteText.Name, Mnu_PasteText.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempSozdatText
                Frm.Show(Me)
                
            ' Line-to-format, rename-tab, unhighlight and viewport actions run without the table
            ' check.
            Case Mnu_LineToFormat.Name
                SubStartLineToFormat()
                
            Case Button_RenameTab.Name, mnu_RenameTab.Name
                Me.Enabled = False
                Dim Frm as new FormTempPereimenovatLeyout
                Frm.Show(Me)
            
            Case Button_CheckNomer.Name, Mnu_CheckNomer.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                ' ProverkaNomer is called with False, True.
                ProverkaNomer(False, True)
            
             ' Highlighting needs the table check. Removing highlighting at VidelitRamki(False,
             ' True) does not.
             Case Button_VidelitRamki.Name, Mnu_VidelitRamki.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                VidelitRamki(True, True)
            
            Case Button_NeVidelitRamki.Name, Mnu_NeVidelitRamki.Name
                VidelitRamki(False, True)
            
            Case Button_ExportExcel.Name, Mnu_ExportExcel.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                SubPrintTablicaExportExcel()
                
            ' Counting runs as a modal dialog and is disposed once it closes, unlike the modeless
            ' child forms.
            Case Button_CountA4.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempVsegoA4
                Frm.ShowDialog(Me)
                Frm.Dispose()
            
            ' The Zagruzka fields are set before the connection check: maximum 2, current item 1,
            ' no document name, and ZagruzkaFormShow turned on.
            Case Button_VieportOFF.Name, Mnu_VieportOFF.Name
                ZagruzkaNameProcess = Lang_ViewportOFF
                ZagruzkaItemProgressBar = 1
                ZagruzkaDocName = ""
                ZagruzkaMaximum = 2
                ZagruzkaFormShow = True
                
                ' The colon joins two statements on the If line, so ZagruzkaFormShow is turned off
                ' and the Case is left only when there is no connection.
                If GetCADPodklusen(True) = False Then ZagruzkaFormShow = False : Exit Sub
                ' LayoutModelActivate runs before viewports are switched. ZagruzkaFormShow is
                ' reset afterwards on this path as well.
                LayoutModelActivate()
                ViewportAllOnOff(False)
                ZagruzkaFormShow = False

                ' The confirmation box appears only when the viewport notification setting is
                ' checked.
                If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieViewportOnOff.Value = True Then TopMostMessageBox.ShowOk(NamePrograma)
            
            ' Same sequence as the case above, with the on label and ViewportAllOnOff(True).
            Case Button_VieportON.Name, Mnu_VieportON.Name
                ZagruzkaNameProcess = Lang_ViewportON
                ZagruzkaItemProgressBar = 1
                ZagruzkaDocName = ""
                ZagruzkaMaximum = 2
                ZagruzkaFormShow = True
                
                If GetCADPodklusen(True) = False Then ZagruzkaFormShow = False : Exit Sub
                LayoutModelActivate()
                ViewportAllOnOff(True)
                ZagruzkaFormShow = False

                If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieViewportOnOff.Value = True Then TopMostMessageBox.ShowOk(NamePrograma)
            
            ' Of the four export and import buttons, only sheet creation and format export check
            ' the table first.
            Case Button_SozdatListi.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempSozdatListi
                Frm.Show(Me)
            
            Case Button_ExportListov.Name
                Me.Enabled = False
                Dim Frm as new FormTempExportListov
                Frm.Show(Me)
            
            Case Button_ExportFormatov.Name
                If SubProverkaPustoTablica() = True then Exit Sub
                Me.Enabled = False
                Dim Frm as new FormTempExportFormatov
                Frm.Show(Me)
            
            Case Button_SobratVfail.Name
                Me.Enabled = False
                Dim Frm as new FormTempImportFile
                Frm.Show(Me)
            
            Case Button_EditPMPFile.Name
                Me.Enabled = False
                Dim Frm as new FormTempEditFilePMP
                Frm.Show(Me)
            
            Case Button_EditPropLayouts.Name
                Me.Enabled = False
                Dim Frm as new FormTempPropLayouts
                Frm.Show(Me)
            
            Case Button_EditPropDocs.Name
                Me.Enabled = False
                Dim Frm as new FormTempPropDocs
                Frm.Show(Me)
                
        End Select
        
    End Sub
    
    
    ''' <summary>
    ''' Adjusts dependent controls when the CAD choice changes. Messages follow only after startup
    ''' and outside profile loading.
    ''' </summary>
    Private Sub Combo_VersiaCAD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_VersiaCAD.SelectedIndexChanged
        'On Error Resume Next
        
        If UserFormInitialize = False Then Exit Sub
        
        ' Only these four exact texts enable Combo_NomerAutoCAD. Any other text, including an
        ' empty one, disables it.
        If Combo_VersiaCAD.Text = "AutoCAD" Or Combo_VersiaCAD.Text = "GstarCAD" Or _
            Combo_VersiaCAD.Text = "BricsCAD" Or Combo_VersiaCAD.Text = "ZWCAD" Then
            Combo_NomerAutoCAD.Enabled = True
        Else
            Combo_NomerAutoCAD.Enabled = False
        End If
        
        ' The NanoCAD text takes the empty branch. All other texts enable
        ' Check_PoiskOtrezkiVramki, and no branch here disables it.
        If Combo_VersiaCAD.Text = "NanoCAD" Then
            
        Else
            Check_PoiskOtrezkiVramki.Enabled = True
        End If
        
        ' While ZapuskProgrammi is False or a profile is being applied, only the enabling logic
        ' above runs.
        If ZapuskProgrammi = False Then Exit Sub
        If GetNastrProfil = True Then Exit Sub
        
        ' A Cursor is created from the current cursor handle and its position reassigned to
        ' itself. The coordinates are then passed with this form to SubStartForm.
        If Combo_VersiaCAD.Text = "NanoCAD" Then
            Cursor = New Cursor(Cursor.Current.Handle)
            Cursor.Position = New Point(Cursor.Position.X, Cursor.Position.Y)
            SubStartForm(Cursor.Position.X, Cursor.Position.Y, Me)
        End If
        
        ' Every user-driven change that passes the guards shows MSGPosleIsmenenieCAD.
        TopMostMessageBox.Show(MSGPosleIsmenenieCAD, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        
        If Combo_VersiaCAD.Text = "NanoCAD" Then
            ' The NanoCAD warning is shown only when ActivLang is ru or be. It appears in two
            ' consecutive boxes with identical text, so it must be confirmed twice.
            If ActivLang = "ru" Or ActivLang = "be" Then
                TopMostMessageBox.Show("Внимание !!!" & vbNewLine & vbNewLine & "nanoCAD 22 и возможно более - имеет особенность приводящую к ФАТАЛЬНОЙ ошибке взаимодействия !" & vbNewLine & vbNewLine & 
"Это происходит при обновлении и получении данных из принтеров в nanoCAD." & vbNewLine & vbNewLine & 
"Разработчики не включили автоматичекую регистрацию принтеров и форматов в реестре." & vbNewLine & vbNewLine & 
"Для исключения ФАТАЛа - нужно ОДИН раз руками открыть окно печати в nanoCAD." & vbNewLine & vbNewLine & 
"В окне печати выбрать по очереди ВСЕ возможные принтеры," & vbNewLine & vbNewLine & 
"при этом произойдёт запись всех форматов в реестр." & vbNewLine & vbNewLine & 
"Потом просто закрыть окно печати. Это делается всего один раз!" & vbNewLine & vbNewLine & "После чего можно как обычно использовать Реверс.", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                TopMostMessageBox.Show("Внимание !!!" & vbNewLine & vbNewLine & "nanoCAD 22 и возможно более - имеет особенность приводящую к ФАТАЛЬНОЙ ошибке взаимодействия !" & vbNewLine & vbNewLine & 
"Это происходит при обновлении и получении данных из принтеров в nanoCAD." & vbNewLine & vbNewLine & 
"Разработчики не включили автоматичекую регистрацию принтеров и форматов в реестре." & vbNewLine & vbNewLine & 
"Для исключения ФАТАЛа - нужно ОДИН раз руками открыть окно печати в nanoCAD." & vbNewLine & vbNewLine & 
"В окне печати выбрать по очереди ВСЕ возможные принтеры," & vbNewLine & vbNewLine & 
"при этом произойдёт запись всех форматов в реестр." & vbNewLine & vbNewLine & 
"Потом просто закрыть окно печати. Это делается всего один раз!" & vbNewLine & vbNewLine & "После чего можно как обычно использовать Реверс.", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub

    ''' <summary>
    ''' MessageSetingsSave runs only when SaveFormProfil reports success for ParamFormPrint with
    ''' this form's controls.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        'On Error Resume Next

        If SaveFormProfil(ParamFormPrint, me) = True then
            MessageSetingsSave()
        end if

    End Sub

    ''' <summary>
    ''' When Radio_PoiskVPapke is clicked, the selection is moved back to Radio_DokumentActiv and
    ''' the dialog opens. The folder option therefore never stays selected after this handler.
    ''' </summary>
    Private Sub Radio_PoiskVPapke_Click(sender As Object, e As EventArgs) Handles Radio_PoiskVPapke.Click
        'On Error Resume Next

        If Radio_PoiskVPapke.Checked = True Then
            Radio_DokumentActiv.Checked = True
            
            Me.Enabled = False
            dim Frm as new FormTempAutoPrint
            Frm.ShowDialog(Me)
            Frm.Dispose()
        End If
        
    End Sub
    
        

    ''' <summary>
    ''' The active-tab option disables both the model and sheet checkboxes. In both branches both
    ''' are set to checked, so unchecking the option leaves them enabled and ticked.
    ''' </summary>
    Private Sub Button_TolkoVAktivnoiVkladke_CheckedChanged(sender As Object, e As EventArgs) Handles Check_VAktivnoiVkladke.CheckedChanged
        'On Error Resume Next
        
        If UserFormInitialize = False Then Exit Sub
        If Check_VAktivnoiVkladke.Checked = True Then
            Check_VModeli.Enabled = False
            Check_VListe.Enabled = False
        Else
            Check_VModeli.Enabled = True
            Check_VListe.Enabled = True
        End If
        Check_VModeli.Checked = True
        Check_VListe.Checked = True

    End Sub

   
    ''' <summary>
    ''' sender.text is late bound. An empty value equals Nothing in Visual Basic string comparison,
    ''' so a cleared box becomes "1". The handler re-runs once and then stops, because the text is
    ''' no longer empty.
    ''' </summary>
    Private Sub Text_ActivMashtab_TextChanged(sender As Object, e As EventArgs) Handles Text_ActivMashtab.TextChanged
        'On Error Resume Next
        
        If sender.text = Nothing Then sender.text = "1"
        
    End Sub
   
    
    ''' <summary>
    ''' One handler serves all five checkboxes and resyncs every text box's Enabled state, not only
    ''' the one whose checkbox changed.
    ''' </summary>
    Private Sub Check_Mashtab1_CheckedChanged(sender As Object, e As EventArgs) Handles Check_Mashtab1.CheckedChanged, Check_Mashtab2.CheckedChanged, Check_Mashtab3.CheckedChanged, Check_Mashtab4.CheckedChanged, Check_Mashtab5.CheckedChanged
        'On Error Resume Next
        
        If UserFormInitialize = False Then Exit Sub
        
        Text_Mashtab1.Enabled = Check_Mashtab1.Checked
        Text_Mashtab2.Enabled = Check_Mashtab2.Checked
        Text_Mashtab3.Enabled = Check_Mashtab3.Checked
        Text_Mashtab4.Enabled = Check_Mashtab4.Checked
        Text_Mashtab5.Enabled = Check_Mashtab5.Checked
        
    End Sub
    
    
    ''' <summary>
    ''' The index picks the target box in GetDistance: 0 for the active box, 1 to 5 for the numbered
    ''' boxes.
    ''' </summary>
    Private Sub Button_MashtabPoShtampu_Click(sender As Object, e As EventArgs) Handles Button_MashtabPoShtampu.Click
        'On Error Resume Next
        
        GetDistance(0)
    End Sub
    
    Private Sub Button_Mashtab1_Click(sender As Object, e As EventArgs) Handles Button_Mashtab1.Click
        'On Error Resume Next
        
        GetDistance(1)
    End Sub
    
    Private Sub Button_Mashtab2_Click(sender As Object, e As EventArgs) Handles Button_Mashtab2.Click
        'On Error Resume Next
        
        GetDistance(2)
    End Sub
    
    Private Sub Button_Mashtab3_Click(sender As Object, e As EventArgs) Handles Button_Mashtab3.Click
        'On Error Resume Next
        
        GetDistance(3)
    End Sub
    
    Private Sub Button_Mashtab4_Click(sender As Object, e As EventArgs) Handles Button_Mashtab4.Click
        'On Error Resume Next
        
        GetDistance(4)
    End Sub
    
    Private Sub Button_Mashtab5_Click(sender As Object, e As EventArgs) Handles Button_Mashtab5.Click
        'On Error Resume Next
        
        GetDistance(5)
    End Sub
    
    ''' <summary>
    ''' Measures a distance in CAD and turns it into a Mashtab value for the chosen text box.
    ''' Without a connection, nothing is measured.
    ''' </summary>
    Private Sub GetDistance(Nomer As Integer)
        'On Error Resume Next

        If GetCADPodklusen(True) = false Then Exit sub
        SubActivateCAD()
        
        Dim Distance as Double = ModulAPICAD.GetDistance()
        
        ' The Mashtab value is the distance divided by 185. For example, 370 gives 2, and 100
        ' gives 0.540540… before rounding.
        Dim Mashtab As Double = Distance / 185
        ' A zero distance leaves every box unchanged and shows no message. Negative values are not
        ' filtered.
        If Mashtab = 0 Then Exit Sub
        ' Rounds to four decimals, so 0.540540… becomes 0.5405.
        Mashtab = Math.Round(Mashtab, 4)
        
        ' The Double is converted to text implicitly, using the current culture's decimal
        ' separator. A Nomer outside 0 to 5 sets no box, but the message below is still shown.
        if Nomer = 0 Then Text_ActivMashtab.Text = Mashtab
        if Nomer = 1 Then Text_Mashtab1.Text = Mashtab
        if Nomer = 2 Then Text_Mashtab2.Text = Mashtab
        if Nomer = 3 Then Text_Mashtab3.Text = Mashtab
        if Nomer = 4 Then Text_Mashtab4.Text = Mashtab
        if Nomer = 5 Then Text_Mashtab5.Text = Mashtab

        ' API.SubActivationProgram is called with FormPrint, not Me, before the result message,
        ' which shows the same rounded value.
        API.SubActivationProgram(FormPrint)
        TopMostMessageBox.Show(Lang_MashtabPoluchen & " = " & CStr(Mashtab), NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        
    End Sub

    ''' <summary>
    ''' The notice appears only after startup, when the fast search option is clicked into the
    ''' checked state.
    ''' </summary>
    Private Sub Radio_BistriiPoisk_Click(sender As Object, e As EventArgs) Handles Radio_BistriiPoisk.Click
        'On Error Resume Next
        
        If ZapuskProgrammi = False Then Exit Sub
        If Radio_BistriiPoisk.Checked = True Then
            TopMostMessageBox.Show(MSGVnimanieBistriiPoisk, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    
    ''' <summary>
    ''' The layer name combo and its three buttons follow the checkbox state. Changes made by code
    ''' during initialization are ignored.
    ''' </summary>
    Private Sub Check_VSloe_CheckedChanged(sender As Object, e As EventArgs) Handles Check_VSloe.CheckedChanged
        'On Error Resume Next
        
        If UserFormInitialize = False Then Exit Sub
        If Check_VSloe.Checked = True Then
            Combo_ImiaSloyRamka.Enabled = True
            Button_GetSloiObject.Enabled = True
            Button_ObnovinSpisokSloev.Enabled = True
            Button_ViborSpisokSloev.Enabled = True
        Else
            Combo_ImiaSloyRamka.Enabled = False
            Button_GetSloiObject.Enabled = False
            Button_ObnovinSpisokSloev.Enabled = False
            Button_ViborSpisokSloev.Enabled = False
        End If
    End Sub

     
    ''' <summary>
    ''' Click fires only on user interaction, so SubTolkoVSloe is not run for programmatic checkbox
    ''' changes.
    ''' </summary>
    Private Sub Check_VSloe_Click(sender As Object, e As EventArgs) Handles Check_VSloe.Click
        'On Error Resume Next

        SubTolkoVSloe()
    End Sub
    
    
    Private Sub Button_GetSloiObject_Click(sender As Object, e As EventArgs) Handles Button_GetSloiObject.Click
        'On Error Resume Next

        SubViborSloiObject()
    End Sub
    
    ''' <summary>
    ''' The layer list is cleared first, so SubTolkoVSloe rebuilds it instead of appending to the
    ''' old items.
    ''' </summary>
    Private Sub Button_ObnovinSpisokSloev_Click(sender As Object, e As EventArgs) Handles Button_ObnovinSpisokSloev.Click
        'On Error Resume Next

        ListBox_Sloi.Items.Clear()
        SubTolkoVSloe()
    End Sub

End Class
