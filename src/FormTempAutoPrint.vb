' A Windows Forms window that collects files into a grid by drag-and-drop, a file picker, a folder
' scan or a saved list, then passes the grid to the print module. The constructor links the grid
' to its button-table helper and delete prompt. Load applies settings and centres the form on its
' owner. Each time the form becomes visible it reapplies the language and the stored parameters. A
' user close only hides the form, so the same instance and its rows are reused.
Imports System.Windows.Forms
Imports jalrorio.torvolio

Public Class FormTempAutoPrint
    Private UserFormInitialize As Boolean = False

    Public Sub New()
        MyBase.New
        ' With Resume Next, any step that fails below is skipped silently and construction still
        ' finishes.
        On Error Resume Next
        Me.InitializeComponent
        Me.UserFormInitialize = True
        Call FormTempAutoPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)

        Dim BT As New TableGridClass(Tablica, True, 20, 4, True, True)
        Control_ButtonTableAuto.Table = Tablica
        ' The confirmation text for row deletion comes from the active language strings.
        Control_ButtonTableAuto.MeTextZaprosDeleteRow = LangAllModul.Lang_DeleteRowsTabl
    End Sub

    Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Whether row deletion asks for confirmation follows the program settings checkbox, reread
        ' on every load.
        Control_ButtonTableAuto.MeZaprosDeleteRow = ModulParamControlsForm.ParamFormNastrProgramm.Settings.Check_PredupreditUdalitStroka.Value
        FormControl.SetDoubleBuffering(Me)
        FormControl.FormLocationCentr(Me.Owner, Me)
        SubStartForm()
    End Sub

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        On Error Resume Next
        ' VisibleChanged also fires when the form is hidden; returning early stops language and
        ' parameters from being reapplied on hide.
        If sender.Visible = False Then Exit Sub
        Call FormTempAutoPrintLang.ApplyLanguage(Me, ModulLang.ActivLang)
        SetParamNastrToFormControls(Of ParFormAutoPrint)(ParamFormAutoPrint, Me)
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        ' The owner is re-enabled and brought forward whatever the close reason.
        If Me.Owner IsNot Nothing Then Me.Owner.Enabled = True : Me.Owner.BringToFront() : Me.Owner.Activate()
        ' Only a user close is cancelled and turned into a hide, keeping the grid contents; other
        ' close reasons let the form close normally.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            sender.Hide()
        End If
    End Sub

    Private Sub TablicaFile_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Tablica.DragDrop
        On Error Resume Next
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim FilesArray() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            FormAutoPrintModul.SubTablDobavitFileDrop(Me, FilesArray, "OknoAutoPrint")
        End If

    End Sub
    Private Sub TablicaFile_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Tablica.DragOver
        On Error Resume Next
        ' Copy is accepted for any dragged data; the drop handler ignores anything that is not a
        ' file list.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub Button_OpenSpisokFile_Click(sender As Object, e As EventArgs) Handles Button_OpenSpisokFile.Click
        On Error Resume Next
        FormAutoPrintModulSpisok.OpenSpisokAutoPrint(Me)
    End Sub

    Private Sub Button_SaveSpisokFile_Click(sender As Object, e As EventArgs) Handles Button_SaveSpisokFile.Click
        On Error Resume Next
        ' An empty grid is never saved as a list.
        If Tablica.RowCount = 0 Then Return
        FormAutoPrintModulSpisok.SaveSpisokAutoPrint(Me)
    End Sub

    Private Sub Button_VibratFaili_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_VibratFaili.Click
        On Error Resume Next
        FormAutoPrintModul.SubTablDobavitFaili(Me)
        ' Unlike the drag-and-drop path, picked files and folder scans are followed by a duplicate
        ' check on the grid.
        FormAutoPrintModul.PoiskDublikatTableFormAutoPrint(Me)

    End Sub

    Private Sub Button_DobavitPapku_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DobavitPapku.Click
        On Error Resume Next

        FormAutoPrintModul.SubPoluchitVseFailiVPapke(Me)
        FormAutoPrintModul.PoiskDublikatTableFormAutoPrint(Me)
    End Sub
    Private Sub Button_DeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_DeleteAll.Click
        On Error Resume Next
        Tablica.Rows.Clear()
    End Sub
    Private Sub Button_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Print.Click
        On Error Resume Next
        ' The three action buttons run the same table routine and differ only in the mode value 1,
        ' 2 or 3.
        FormAutoPrintModulPrint.StartAutoPrintByTable(Me, 1)
    End Sub
    Private Sub Button_PublishPrinter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_PublishPrinter.Click
        On Error Resume Next
        FormAutoPrintModulPrint.StartAutoPrintByTable(Me, 2)
    End Sub
    Private Sub Button_PUBLISH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_PUBLISH.Click
        On Error Resume Next
        FormAutoPrintModulPrint.StartAutoPrintByTable(Me, 3)
    End Sub
    Private Sub Button_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Cancel.Click
        On Error Resume Next
        ' Cancelling only sets the print module's shared flag, then pumps pending window messages.
        FormAutoPrintModulPrint.PrervatAutoPrint = True
        Application.DoEvents()
    End Sub

    Private Sub Menu_ButtonDeleteRow_Click(sender As Object, e As EventArgs) Handles Menu_ButtonDeleteRow.Click
        On Error Resume Next
        Grid.SubDeleteRows(Tablica, True)
    End Sub
End Class
