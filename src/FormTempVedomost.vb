Imports jalrorio.torvolio

Public Class FormTempVedomost

    ''' <summary>
    ''' ControlsCopyParam does nothing until this is True. It is set only after InitializeComponent
    ''' has built the controls.
    ''' </summary>
    Private UserFormInitialize As Boolean = False

    ''' <summary>
    ''' True while the settings are put into the controls, so their change events do not rebuild
    ''' the register once per control.
    ''' </summary>
    Private ZagruzkaParam As Boolean = False

    Public Sub New()
        ' Этот вызов является обязательным для конструктора форм Windows.
        On Error Resume Next

        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        FormTempVedomostLang.ApplyLanguage(Me, ActivLang)

        Dim TableGrid As New TableGridClass(Tablica, True, 20, 4, True, True)

    End Sub

    Public Sub SubStartForm()
        On Error Resume Next
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        Call FormControl.SetDoubleBuffering(Me)

        Call FormControl.FormLocationCentr(Me.Owner, Me)

        ' Only the list options rebuild the register; the CAD table options are read at insertion.
        Call ControlsCopyParam(Group_Spisok)
        Call ControlsCopyParam(Group_ParamStolbci)

        Call SubStartForm()

    End Sub

    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub

        FormTempVedomostLang.ApplyLanguage(Me, ActivLang)

        ZagruzkaParam = True
        SetParamNastrToFormControls(Of ParFormVedomost)(ParamFormVedomost, Me)
        ZagruzkaParam = False

        Call SubZagolovkiStolbcov()

        FormVedomostModul.StartVedomost(Me)

    End Sub

    Private Sub Form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next

        ' The owner is re-enabled and brought back to the front when this form closes.
        If Not (Me.Owner Is Nothing) Then

            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()

        End If

    End Sub

#Region "Check Controls Change"

    Public Sub ControlsCopyParam(ByVal Ctrl As Control)
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub

        If Not Ctrl Is Nothing Then
            For I = 0 To Ctrl.Controls.Count - 1
                If TypeOf Ctrl.Controls(I) Is CheckBox Then
                    AddHandler CType(Ctrl.Controls(I), CheckBox).CheckedChanged, AddressOf IzmenilsaControl
                ElseIf TypeOf Ctrl.Controls(I) Is TextBox Then
                    AddHandler CType(Ctrl.Controls(I), TextBox).Leave, AddressOf IzmenilsaControl
                    AddHandler CType(Ctrl.Controls(I), TextBox).KeyPress, AddressOf TextKeyEnter
                ElseIf TypeOf Ctrl.Controls(I) Is TrackBar Then
                    AddHandler CType(Ctrl.Controls(I), TrackBar).ValueChanged, AddressOf IzmenilsaControl
                End If

                ControlsCopyParam(Ctrl.Controls(I))
            Next
        End If

    End Sub

    Private Sub IzmenilsaControl(sender As Object, e As EventArgs)
        On Error Resume Next
        If ZagruzkaParam Then Exit Sub
        FormVedomostModul.StartVedomost(Me)
    End Sub

    Private Sub TextKeyEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Enter (13) rebuilds at once, without waiting for the text box to lose focus.
        If Convert.ToInt32(e.KeyChar) = 13 Then
            FormVedomostModul.StartVedomost(Me)
            Exit Sub
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The column headers are the header row of the CAD table and of the Excel sheet, so they
    ''' follow the Text_Stolbec* boxes.
    ''' </summary>
    Private Sub SubZagolovkiStolbcov()
        On Error Resume Next
        ColList.HeaderText = Text_StolbecList.Text
        ColName.HeaderText = Text_StolbecName.Text
        ColPrim.HeaderText = Text_StolbecPrim.Text
    End Sub

    Private Sub Text_Stolbec_TextChanged(sender As Object, e As EventArgs) Handles Text_StolbecList.TextChanged, Text_StolbecName.TextChanged, Text_StolbecPrim.TextChanged
        On Error Resume Next
        SubZagolovkiStolbcov()
    End Sub

    Private Sub TolkoCifraMnogoTire_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_StrokaList.KeyPress, Text_StrokaNaimenovanie.KeyPress, Text_StrokaPrimechanie.KeyPress
        On Error Resume Next
        API.AutoTolkoCifraMnogoTire(e)
    End Sub

    Private Sub TolkoCifraOdinZapitai_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Text_Mashtab.KeyPress
        On Error Resume Next
        API.AutoTolkoCifraOdinZapitai(sender, e)
    End Sub

    Private Sub Button_ParamStolbciTablica_Click(sender As Object, e As EventArgs) Handles Button_ParamStolbciTablica.Click
        On Error Resume Next
        Group_ParamStolbci.Visible = Not Group_ParamStolbci.Visible
    End Sub

    Private Sub Button_ShowForm_Click(sender As Object, e As EventArgs) Handles Button_ShowFormList.Click, Button_ShowFormNaimenovanie.Click, Button_ShowFormPrimechanie.Click
        On Error Resume Next
        Dim Frm As Form

        If sender Is Button_ShowFormList Then
            Frm = New FormTempVedomostList
        ElseIf sender Is Button_ShowFormNaimenovanie Then
            Frm = New FormTempVedomostNaimenovanie
        Else
            Frm = New FormTempVedomostPrimechanie
        End If

        ' The dialog re-enables this form when it closes; the register is then rebuilt with the
        ' number settings it may have saved.
        AddHandler Frm.FormClosed, AddressOf FormParamNomerov_FormClosed
        Me.Enabled = False
        Frm.Show(Me)
    End Sub

    Private Sub FormParamNomerov_FormClosed(sender As Object, e As FormClosedEventArgs)
        On Error Resume Next
        FormVedomostModul.StartVedomost(Me)
    End Sub

    Private Sub Button_Default_Click(sender As Object, e As EventArgs) Handles Button_Default.Click
        On Error Resume Next

        ZagruzkaParam = True
        ResetParamNastrAndFormToDefault(Of ParFormVedomost)(ParamFormVedomost, Me)
        ZagruzkaParam = False

        Call SubZagolovkiStolbcov()
        FormVedomostModul.StartVedomost(Me)

        MessageSetingsDefault()

    End Sub

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        On Error Resume Next

        If SaveFormProfil(ParamFormVedomost, Me) Then

            MessageSetingsSave()

        End If

    End Sub

    Private Sub Button_ExportExcel_Click(sender As Object, e As EventArgs) Handles Button_ExportExcel.Click
        On Error Resume Next
        ModulExportExcel.ExportExcelVedomost(Me)
    End Sub

    Private Sub Button_Vstavit_Click(sender As Object, e As EventArgs) Handles Button_Vstavit.Click
        On Error Resume Next
        FormVedomostModul.VedomostExportCAD(Me)
    End Sub

#Region "Context menu"

    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        MyDataGrid.SelectAll()
        MyDataGrid.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Clipboard.SetDataObject(MyDataGrid.GetClipboardContent, True)
        End If
    End Sub

    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        If MyDataGrid.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            If Clipboard.ContainsText() Then
                Dim InputStr As String = Clipboard.GetText()
                InputStr = InputStr.TrimEnd(Environment.NewLine.ToCharArray)
                InputStr = InputStr.TrimEnd(vbCrLfChr.ToCharArray)
                ' Paste starts at the current cell. Columns past the last are dropped and a row
                ' past the last ends the paste.
                Dim NCol As Integer = MyDataGrid.CurrentCell.ColumnIndex
                Dim NRow As Integer = MyDataGrid.CurrentCell.RowIndex
                Dim ColCount As Integer = MyDataGrid.Columns.Count
                Dim RowCount As Integer = MyDataGrid.Rows.Count
                For Each strRow As String In InputStr.Split(New String() {vbCrLf}, StringSplitOptions.None)
                    Dim c As Integer = NCol
                    For Each strCell As String In strRow.Split(New Char() {ControlChars.Tab}, StringSplitOptions.None)
                        If c >= ColCount Then Exit For
                        MyDataGrid(c, NRow).Value = strCell
                        c += 1
                    Next
                    NRow += 1
                    If NRow >= RowCount Then Exit Sub
                Next
            Else
                TopMostMessageBox.Show(Lang_ErrorClipboardEmpty, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If
    End Sub

    Private Sub ContMenu_AddRowsVerh_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowsVerh.Click
        On Error Resume Next
        Dim I As Integer

        ' An empty grid inserts at index 0. Otherwise the row goes above the current row.
        If Tablica.RowCount = 0 Then
            I = 0
        Else
            I = Tablica.CurrentRow.Index
        End If

        Tablica.Rows.Insert(I, 1)
        Grid.NumerovatHeaderRow(Tablica)

    End Sub

    Private Sub ContMenu_AddRowNiz_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowNiz.Click
        On Error Resume Next
        Dim I As Integer

        ' The value -1 makes the insert index 0 on an empty grid. Otherwise the row goes below the
        ' current row.
        If Tablica.RowCount = 0 Then
            I = -1
        Else
            I = Tablica.CurrentRow.Index
        End If

        Tablica.Rows.Insert(I + 1, 1)
        Grid.NumerovatHeaderRow(Tablica)

    End Sub

    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        Grid.SubDeleteRows(MyDataGrid, True)
        Grid.NumerovatHeaderRow(MyDataGrid)
    End Sub

    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click
        On Error Resume Next
        Dim ContextMenu As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim RMenu As ContextMenuStrip = CType(ContextMenu.Owner, ContextMenuStrip)
        Dim MyDataGrid As DataGridView = CType(RMenu.SourceControl, DataGridView)
        Grid.ClearSelectedCells(MyDataGrid)
    End Sub

#End Region

End Class ' FormTempVedomost
