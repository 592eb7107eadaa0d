' Runs a settings window in which a left tool strip picks a settings page, and each page is a
' separate form embedded inside Panel_Parent. A click checks only the clicked button, then reuses
' the page form held in an outside variable or creates it again if it is Nothing or disposed. It
' passes that page and its parameter object to SetParamNastrToFormControls and embeds the page
' through SetFormParent, which records it in MeParentForm. MeParentForm is shown again when the
' window reappears and is resized with the panel. A user close hides the window instead of
' destroying it, and every handler uses On Error Resume Next, so a failing statement is skipped
' and the next one runs.
Imports Microsoft.VisualBasic
Imports System
Imports jalrorio.torvolio

Public Class FormTempNastr
    ''' <summary>
    ''' Page currently shown in the panel. It stays Nothing until the first page is chosen, and
    ''' VisibleChanged and Panel_Parent_SizeChanged both act on it.
    ''' </summary>
    Private MeParentForm As Form 'родительская форма загруженная в Panel_Parent
    ''' <summary>
    ''' Guards Panel_Parent_SizeChanged so that it does nothing until the constructor has run
    ''' InitializeComponent.
    ''' </summary>
    Private UserFormInitialize As Boolean = False
    Public Sub New()
        ' Because errors resume at the next statement, the flag is still set and the language is
        ' still applied even if InitializeComponent fails part way.
        On Error Resume Next
        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()
        ' The flag is set only after InitializeComponent, so panel size changes raised while the
        ' designer code lays out controls are ignored.
        UserFormInitialize = True
        '############################################################################################################################
        Call FormTempNastrLang.ApplyLanguage(Me, ActivLang)
        '############################################################################################################################
    End Sub

    ''' <summary>
    ''' Selects the general page by clicking the item named "StripButton_Obshie" in code.
    ''' PerformClick raises Menu_Left.ItemClicked, so the page is built along the same path as a
    ''' user click. If no item has that name, Items returns Nothing and the ?. call is skipped.
    ''' </summary>
    Public Sub SubStartForm()
        On Error Resume Next
        CType(Menu_Left.Items("StripButton_Obshie"), ToolStripButton)?.PerformClick()
    End Sub

    ''' <summary>
    ''' Called once when the form first loads. Later showings after a hide go through
    ''' Form_VisibleChanged instead.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        Call FormControl.SetDoubleBuffering(Me)
        Call FormControl.FormLocationCentr(Me.Owner, Me)
        '############################################################################################################################
        Call SubStartForm()
        '############################################################################################################################
    End Sub

    ''' <summary>
    ''' Fires on both hide and show. Only the show case does work, because the hide case returns at
    ''' once.
    ''' </summary>
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' sender is typed Object, so Visible is read through late binding.
        If sender.Visible = False Then Exit Sub
        '############################################################################################################################
        Call FormTempNastrLang.ApplyLanguage(Me, ActivLang)
        ' Showing the window again puts the last chosen page back into the panel and sizes it to
        ' the panel.
        If MeParentForm IsNot Nothing Then
            Call SetFormParent(MeParentForm)
        End If
        '############################################################################################################################
    End Sub

    ''' <summary>
    ''' Whatever the close reason, the owner form is first re-enabled, brought to the front and
    ''' activated.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        '############################################################################################################################
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
        ' Only a user close is cancelled and turned into a hide, so this instance and its embedded
        ' pages survive to be shown again. Closes for any other reason go ahead without the
        ' profile save below.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            ' The profile is saved under ActivProfilName only when the program setting
            ' Check_SaveAllNastrClose is on.
            If ParamFormNastrProgramm.Settings.Check_SaveAllNastrClose.Value = True Then
                Call SaveProfil(ActivProfilName)
            End If
            sender.Hide()
        End If
        '############################################################################################################################
    End Sub

    ''' <summary>
    ''' Each branch below compares the clicked item by reference with one button, so a click matches
    ''' at most one branch.
    ''' </summary>
    Private Sub Menu_Left_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Menu_Left.ItemClicked
        On Error Resume Next
        '############################################################################################################################
        For Each Stirp_Button As ToolStripItem In Menu_Left.Items
            If TypeOf Stirp_Button Is ToolStripButton Then
                With DirectCast(Stirp_Button, ToolStripButton)
                    .Checked = (Stirp_Button Is e.ClickedItem)
                End With
            End If
        Next
        '############################################################################################################################
        If e.ClickedItem Is StripButton_Obshie Then
            ' A page that was disposed, for example because it closed itself, is replaced by a
            ' fresh instance rather than reused.
            If FormNastrObshii Is Nothing OrElse FormNastrObshii.IsDisposed = True Then
                FormNastrObshii = New FormTempNastrObshii
            End If
            Call SetParamNastrToFormControls(ParamFormNastrObshii, FormNastrObshii)
            Call SetFormParent(FormNastrObshii)
        End If
        If e.ClickedItem Is StripButton_PrintPUBLISH Then
            If FormNastrPrintPUBLISH Is Nothing OrElse FormNastrPrintPUBLISH.IsDisposed = True Then
                FormNastrPrintPUBLISH = New FormTempNastrPrintPUBLISH
            End If
            Call SetParamNastrToFormControls(ParamFormNastrPrintPUBLISH, FormNastrPrintPUBLISH)
            Call SetFormParent(FormNastrPrintPUBLISH)
        End If
        If e.ClickedItem Is StripButton_PrintPDF Then
            If FormNastrPrintPDF Is Nothing OrElse FormNastrPrintPDF.IsDisposed = True Then
                FormNastrPrintPDF = New FormTempNastrPrintPDF
            End If
            Call SetParamNastrToFormControls(ParamFormNastrPrintPDF, FormNastrPrintPDF)
            Call SetFormParent(FormNastrPrintPDF)
        End If
        If e.ClickedItem Is StripButton_OptionPrint Then
            If FormNastrOptionPrint Is Nothing OrElse FormNastrOptionPrint.IsDisposed = True Then
                FormNastrOptionPrint = New FormTempNastrOptionPrint
            End If
            Call SetParamNastrToFormControls(ParamFormNastrOptionPrint, FormNastrOptionPrint)
            Call SetFormParent(FormNastrOptionPrint)
        End If
        If e.ClickedItem Is StripButton_PoiskFormat Then
            If FormNastrPoiskFormat Is Nothing OrElse FormNastrPoiskFormat.IsDisposed = True Then
                FormNastrPoiskFormat = New FormTempNastrPoiskFormat
            End If
            Call SetParamNastrToFormControls(ParamFormNastrPoiskFormat, FormNastrPoiskFormat)
            Call SetFormParent(FormNastrPoiskFormat)
        End If
        If e.ClickedItem Is StripButton_PoiskSPDS Then
            If FormNastrShtampSPDS Is Nothing OrElse FormNastrShtampSPDS.IsDisposed = True Then
                FormNastrShtampSPDS = New FormTempNastrCsSPDS
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampSPDS, FormNastrShtampSPDS)
            Call SetFormParent(FormNastrShtampSPDS)
        End If
        If e.ClickedItem Is StripButton_PoiskREVERSFORMAT Then
            ' This entry opens no page, like the log entry: it highlights the objects marked
            ' REVERSFORMAT in the drawing.
            Call SubViewREVERSStringFormat()
        End If
        If e.ClickedItem Is StripButton_OtrezkiVRamki Then
            If FormNastrOtrezkiVRamki Is Nothing OrElse FormNastrOtrezkiVRamki.IsDisposed = True Then
                FormNastrOtrezkiVRamki = New FormTempNastrOtrezkiVRamki
            End If
            Call SetParamNastrToFormControls(ParamFormNastrOtrezkiVRamki, FormNastrOtrezkiVRamki)
            Call SetFormParent(FormNastrOtrezkiVRamki)
        End If
        If e.ClickedItem Is StripButton_PoiskStamp Then
            If FormNastrShtamp Is Nothing OrElse FormNastrShtamp.IsDisposed = True Then
                FormNastrShtamp = New FormTempNastrShtamp
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtamp, FormNastrShtamp)
            Call SetFormParent(FormNastrShtamp)
        End If
        If e.ClickedItem Is StripButton_PoiskStampBlockAtribut Then
            If FormNastrShtampBlock Is Nothing OrElse FormNastrShtampBlock.IsDisposed = True Then
                FormNastrShtampBlock = New FormTempNastrShtampBlock
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampBlock, FormNastrShtampBlock)
            Call SetFormParent(FormNastrShtampBlock)
        End If
        If e.ClickedItem Is StripButton_PoiskStampTitul Then
            If FormNastrShtampFTitul Is Nothing OrElse FormNastrShtampFTitul.IsDisposed = True Then
                FormNastrShtampFTitul = New FormTempNastrShtampFTitul
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampFTitul, FormNastrShtampFTitul)
            Call SetFormParent(FormNastrShtampFTitul)
        End If
        If e.ClickedItem Is StripButton_PoiskStampF3 Then
            If FormNastrShtampF3 Is Nothing OrElse FormNastrShtampF3.IsDisposed = True Then
                FormNastrShtampF3 = New FormTempNastrShtampF3
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampF3, FormNastrShtampF3)
            Call SetFormParent(FormNastrShtampF3)
        End If
        If e.ClickedItem Is StripButton_PoiskStampF5 Then
            If FormNastrShtampF5 Is Nothing OrElse FormNastrShtampF5.IsDisposed = True Then
                FormNastrShtampF5 = New FormTempNastrShtampF5
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampF5, FormNastrShtampF5)
            Call SetFormParent(FormNastrShtampF5)
        End If
        If e.ClickedItem Is StripButton_PoiskStampF6 Then
            If FormNastrShtampF6 Is Nothing OrElse FormNastrShtampF6.IsDisposed = True Then
                FormNastrShtampF6 = New FormTempNastrShtampF6
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampF6, FormNastrShtampF6)
            Call SetFormParent(FormNastrShtampF6)
        End If
        If e.ClickedItem Is StripButton_PoiskStampUser1 Then
            If FormNastrShtampFUser1 Is Nothing OrElse FormNastrShtampFUser1.IsDisposed = True Then
                FormNastrShtampFUser1 = New FormTempNastrShtampFUser1
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampFUser1, FormNastrShtampFUser1)
            Call SetFormParent(FormNastrShtampFUser1)
        End If
        If e.ClickedItem Is StripButton_PoiskStampUser2 Then
            If FormNastrShtampFUser2 Is Nothing OrElse FormNastrShtampFUser2.IsDisposed = True Then
                FormNastrShtampFUser2 = New FormTempNastrShtampFUser2
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampFUser2, FormNastrShtampFUser2)
            Call SetFormParent(FormNastrShtampFUser2)
        End If
        If e.ClickedItem Is StripButton_PoiskStampTabl Then
            If FormNastrShtampTablica Is Nothing OrElse FormNastrShtampTablica.IsDisposed = True Then
                FormNastrShtampTablica = New FormTempNastrShtampTablica
            End If
            Call SetParamNastrToFormControls(ParamFormNastrShtampTablica, FormNastrShtampTablica)
            Call SetFormParent(FormNastrShtampTablica)
        End If
        If e.ClickedItem Is StripButton_AutoFolderPrint Then
            If FormNastrAutoFolderPrint Is Nothing OrElse FormNastrAutoFolderPrint.IsDisposed = True Then
                FormNastrAutoFolderPrint = New FormTempNastrAutoFolderPrint
            End If
            Call SetParamNastrToFormControls(ParamFormNastrAutoFolderPrint, FormNastrAutoFolderPrint)
            Call SetFormParent(FormNastrAutoFolderPrint)
        End If
        ' The export page is embedded without a SetParamNastrToFormControls call.
        If e.ClickedItem Is StripButton_ExportNastroek Then
            If FormNastrExportNastroek Is Nothing OrElse FormNastrExportNastroek.IsDisposed = True Then
                FormNastrExportNastroek = New FormTempNastrExportNastroek
            End If
            Call SetFormParent(FormNastrExportNastroek)
        End If
        If e.ClickedItem Is StripButton_License Then
            If FormNastrLicense Is Nothing OrElse FormNastrLicense.IsDisposed = True Then
                FormNastrLicense = New FormTempNastrLicense
            End If
            Call SetParamNastrToFormControls(ParamFormNastrLicense, FormNastrLicense)
            Call SetFormParent(FormNastrLicense)
        End If
        ' Like the REVERSFORMAT entry, this opens no page: it calls SubPoluchitLogPUBLISH and
        ' leaves MeParentForm unchanged. The check mark moves to this button while the panel keeps
        ' showing the previous page.
        If e.ClickedItem Is StripButton_LogPrint Then
            Call SubPoluchitLogPUBLISH()
        End If
        If e.ClickedItem Is StripButton_Uvedomlenie Then
            If FormNastrUvedomlenie Is Nothing OrElse FormNastrUvedomlenie.IsDisposed = True Then
                FormNastrUvedomlenie = New FormTempNastrUvedomlenie
            End If
            Call SetParamNastrToFormControls(ParamFormNastrUvedomlenie, FormNastrUvedomlenie)
            Call SetFormParent(FormNastrUvedomlenie)
        End If
        If e.ClickedItem Is StripButton_Programm Then
            If FormNastrProgramm Is Nothing OrElse FormNastrProgramm.IsDisposed = True Then
                FormNastrProgramm = New FormTempNastrProgramm
            End If
            Call SetParamNastrToFormControls(ParamFormNastrProgramm, FormNastrProgramm)
            Call SetFormParent(FormNastrProgramm)
        End If
        '############################################################################################################################
        Menu_Left.Focus()
    End Sub

    ''' <summary>
    ''' Moves focus to the strip as soon as the pointer enters it, so the strip already has focus
    ''' before the user clicks.
    ''' </summary>
    Private Sub Menu_Left_MouseEnter(sender As Object, e As EventArgs) Handles Menu_Left.MouseEnter
        Me.Menu_Left.Focus()
    End Sub

    ''' <summary>
    ''' Embeds a page form in Panel_Parent and makes it the current page in MeParentForm. Both
    ''' branches end with the page in front, sized to the panel and visible.
    ''' </summary>
    Private Sub SetFormParent(ByVal NewFormParent As Form)
        On Error Resume Next
        ' A page already added to the panel is brought to the front and sized to the panel again.
        If Panel_Parent.Controls.Contains(NewFormParent) Then
            ' The panel may have been resized while another page was in front, so an already added
            ' page is resized again.
            NewFormParent.Size = Panel_Parent.Size
            NewFormParent.BringToFront()
            NewFormParent.Show()
            MeParentForm = NewFormParent
        Else
            ' A Form must stop being top-level before it can be added to a control collection,
            ' because adding a top-level form raises an error. With On Error Resume Next, that
            ' error would be skipped silently and the page would not appear.
            NewFormParent.TopLevel = False
            Panel_Parent.Controls.Add(NewFormParent)
            NewFormParent.Size = Panel_Parent.Size
            ' The page is pinned to the panel's top-left corner. With a panel of 800 by 600, for
            ' example, the page becomes 800 by 600 at 0, 0.
            NewFormParent.Location = New Point(0, 0)
            NewFormParent.BringToFront()
            ' Show is still needed after adding, since a non-top-level form stays hidden until
            ' shown.
            NewFormParent.Show()
            MeParentForm = NewFormParent
        End If
    End Sub

    ''' <summary>
    ''' Keeps the current page the same size as the panel. If the panel grows from 800 by 600 to
    ''' 1000 by 700, the page becomes 1000 by 700.
    ''' </summary>
    Private Sub Panel_Parent_SizeChanged(sender As Object, e As EventArgs) Handles Panel_Parent.SizeChanged
        On Error Resume Next
        If UserFormInitialize = False Then Exit Sub
        ' Resizing is also skipped while the global ZapuskProgrammi is False.
        If ZapuskProgrammi = False Then Exit Sub
        ' Before any page has been chosen, MeParentForm is Nothing. The resulting error is skipped
        ' by On Error Resume Next, so nothing is resized.
        MeParentForm.Size = Panel_Parent.Size
    End Sub

End Class
