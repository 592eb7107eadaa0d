' Handles the print form's search and sort controls: a drop-down layer picker kept in step with
' the comma-separated layer text in Combo_ImiaSloyRamka, option checkboxes that enable dependent
' controls or show notices, sort-mode radios that all lead into StartOptionSort, and the clicking,
' sorting and in-cell editing of the Print1Tablica grid. Most handlers return at once while
' UserFormInitialize is False, so setting control values during form setup does not trigger their
' side effects. Every handler runs under On Error Resume Next, so a failing statement is skipped
' and the rest of the handler still runs. Editing a grid cell works by placing one of the form's
' combos over that cell through GridEditCombo.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net.NetworkInformation

Partial Public Class FormTempPrint
    Inherits Form

    ''' <summary>
    ''' Toggles the layer picker. Opening it merges the drawing's layer names into the list and
    ''' checks the names already present in the combo text. Items are only ever added here, never
    ''' removed, so names from earlier openings stay in the list.
    ''' </summary>
    Private Sub Button_ViborSpisokSloev_Click(sender As Object, e As EventArgs) Handles Button_ViborSpisokSloev.Click
        On Error Resume Next
        If Not Check_VSloe.Checked Then Exit Sub
        If ListBox_Sloi.Visible = True Then
            ListBox_Sloi.Visible = False
        Else
            If ModulAPIPublic.ZapuskProgrammi Then
                ' Without a CAD connection the picker stays hidden and the list is left unchanged.
                If Not GetCADPodklusen(True) Then Exit Sub
                ListBox_Sloi.Visible = False
                Dim sovpal As Boolean
                ' Linear duplicate test per layer, so each drawing layer name appears in the list
                ' at most once, however often the picker is opened.
                For Each i In ThisDrawing.Layers
                    Dim imia As String = i.Name
                    sovpal = False
                    For p = 0 To ListBox_Sloi.Items.Count - 1
                        If ListBox_Sloi.Items.Item(p).ToString = imia Then
                            sovpal = True
                        End If
                    Next
                    If Not sovpal Then
                        ListBox_Sloi.Items.Add(i.Name)
                    End If
                Next
                Dim cslo As String
                ' Wrapping both the text and each name in commas makes the match exact per entry:
                ' text "A,BC" becomes ",A,BC,", which contains ",A," but not ",B,".
                cslo = "," & Combo_ImiaSloyRamka.Text & ","
                For o = 0 To ListBox_Sloi.Items.Count - 1
                    If cslo.Contains("," & ListBox_Sloi.Items.Item(o).ToString & ",") Then
                        ListBox_Sloi.SetItemChecked(o, True)
                    End If
                Next
                ListBox_Sloi.Width = Combo_ImiaSloyRamka.Width
                ' The height fits the items plus one spare row, up to ten rows: 4 layers give 5 ×
                ' ItemHeight, while 25 layers give 10 × ItemHeight and the list scrolls.
                If ListBox_Sloi.Items.Count <= 10 Then
                    ListBox_Sloi.Height = (ListBox_Sloi.Items.Count + 1) * ListBox_Sloi.ItemHeight
                Else
                    ListBox_Sloi.Height = 10 * ListBox_Sloi.ItemHeight
                End If
                ListBox_Sloi.Visible = True
                ' BringToFront keeps the list above neighbouring controls. Focus is needed because
                ' the Leave handler below hides the list once focus moves elsewhere.
                ListBox_Sloi.BringToFront()
                ListBox_Sloi.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo text from the checked items, in list order, joined with commas. For
    ''' example, checked items "0" and "Frame" give "0,Frame". This is the reverse of the matching
    ''' done when the picker opens.
    ''' </summary>
    Private Sub List_Sloi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox_Sloi.SelectedIndexChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        ' The text is cleared before the count test, so unchecking every item leaves the combo
        ' empty rather than keeping stale names.
        Combo_ImiaSloyRamka.Text = ""
        Dim n As Boolean = True
        If ListBox_Sloi.CheckedIndices.Count = 0 Then Exit Sub
        For i = 0 To ListBox_Sloi.Items.Count - 1
            If ListBox_Sloi.GetItemChecked(i) Then
                ' n marks the first checked item so that no comma is written before it.
                If n Then
                    n = False
                Else
                    Combo_ImiaSloyRamka.Text = Combo_ImiaSloyRamka.Text & ","
                End If
                Combo_ImiaSloyRamka.Text = Combo_ImiaSloyRamka.Text & CStr(ListBox_Sloi.Items.Item(i).ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicking anywhere outside the list closes it, which makes the list behave like a drop-down.
    ''' </summary>
    Private Sub ListBox_Sloi_Leave(sender As Object, e As EventArgs) Handles ListBox_Sloi.Leave
        On Error Resume Next
        If ListBox_Sloi.Visible = True Then ListBox_Sloi.Visible = False
    End Sub

    Private Sub Check_PoiskPoliLinii_Click(sender As Object, e As EventArgs) Handles Check_PoiskPoliLinii.Click
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If ModulAPIPublic.ZapuskProgrammi = True Then
            If Check_PoiskPoliLinii.Checked Then torvolio.TopMostMessageBox.Show(MessageLang.MSGVnimaniePoiskPolylinia, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Check_PoiskOtrezkiVramki is only usable while Check_PoiskPoliLinii is checked.
    ''' </summary>
    Private Sub Button_PoiskPoliLinii_CheckedChanged(sender As Object, e As EventArgs) Handles Check_PoiskPoliLinii.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If ModulAPIPublic.ZapuskProgrammi Then
            If Check_PoiskPoliLinii.Checked = True Then
                Check_PoiskOtrezkiVramki.Enabled = True
            Else
                ' It is unchecked before it is disabled, so it can never be left checked while
                ' greyed out.
                Check_PoiskOtrezkiVramki.Checked = False
                Check_PoiskOtrezkiVramki.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checking the box only shows a notice; it changes no other control. Unchecking it shows
    ''' nothing.
    ''' </summary>
    Private Sub Check_UchetBloki_Click(sender As Object, e As EventArgs) Handles Check_UchetBloki.Click
        On Error Resume Next
        If ModulAPIPublic.ZapuskProgrammi = True Then
            If Check_UchetBloki.Checked = True Then
                torvolio.TopMostMessageBox.Show(MessageLang.MSGVnimaniePoiskBlockov, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form is disabled while the modal dialog is open. Dispose is called explicitly because a
    ''' form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub Button_FOknoReversObject_Click(sender As Object, e As EventArgs) Handles Button_ReversObject.Click
        On Error Resume Next
        Me.Enabled = False
        Dim ReversObjectForm As FormTempReversObject = New FormTempReversObject()
        ReversObjectForm.ShowDialog(Me)
        ReversObjectForm.Dispose()
    End Sub

    Private Sub Button_ProvSPDS_Click(sender As Object, e As EventArgs) Handles Button_ProvSPDS.Click
        On Error Resume Next
        If Not GetCADPodklusen(True) Then Exit Sub
        ' GetSPDSCSOFT is always evaluated first; the notification setting is only consulted when
        ' it returns False, and the message appears only if both conditions hold.
        If Not GetSPDSCSOFT() AndAlso ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieSPSDPodklusen.Value Then
            torvolio.TopMostMessageBox.Show(MessageLang.MSGSPDSnePoklusen, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Check_UchetSPDS_Click(sender As Object, e As EventArgs) Handles Check_UchetSPDS.Click
        On Error Resume Next
        If ModulAPIPublic.ZapuskProgrammi = True Then
            ' The notice depends on a user setting, and it is shown only when the box becomes
            ' checked.
            If ParamFormNastrUvedomlenie.Settings.Check_UvedomlenieSPSDPoisk.Value Then
                If Check_UchetSPDS.Checked = True Then
                    torvolio.TopMostMessageBox.Show(MessageLang.MSGVnimaniePoiskSPDSGraphicsCS, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End If
    End Sub

    Private Sub Button_HelpSPDS_Click(sender As Object, e As EventArgs) Handles Button_HelpSPDS.Click
        On Error Resume Next
        ' The help file path is resolved against the application's startup folder, not the current
        ' directory.
        Dim helpPath As String = Path.Combine(Application.StartupPath, "Help\helpcsoft.pdf")
        torvolio.FileParam.ProcessStartOpenFile(helpPath)
    End Sub

    Private Sub Button_BlockPoGabaritu_Click(sender As Object, e As EventArgs) Handles Button_BlockPoGabaritu.Click
        On Error Resume Next
        GetBlockGabarit()
    End Sub

    ''' <summary>
    ''' Shows the same notice text as Check_UchetBloki, but without the ZapuskProgrammi test.
    ''' </summary>
    Private Sub Check_UchetDinamicBloki_Click(sender As Object, e As EventArgs) Handles Check_UchetDinamicBloki.Click
        On Error Resume Next
        If Check_UchetDinamicBloki.Checked = True Then
            torvolio.TopMostMessageBox.Show(MessageLang.MSGVnimaniePoiskBlockov, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Check_UchetVlojeniiBloki_CheckedChanged(sender As Object, e As EventArgs) Handles Check_UchetVlojeniiBloki.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Check_UchetVlojeniiBloki.Checked = True Then
            torvolio.TopMostMessageBox.Show(MessageLang.MSGUchetVlojeniiBloki, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Text_NameBlock and Button_ViborNameBlock are enabled only while the block-name filter is
    ''' checked.
    ''' </summary>
    Private Sub Button_Tolko_S_NameBlock_CheckedChanged(sender As Object, e As EventArgs) Handles Check_TolkoSNameBlock.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Check_TolkoSNameBlock.Checked = True Then
            Text_NameBlock.Enabled = True
            Button_ViborNameBlock.Enabled = True
        Else
            Text_NameBlock.Enabled = False
            Button_ViborNameBlock.Enabled = False
        End If
    End Sub

    Private Sub Text_NameBlock_Click(sender As Object, e As EventArgs) Handles Text_NameBlock.Click
        On Error Resume Next
        ' InputBox returns an empty string on Cancel, so an empty result keeps the previous name.
        ' As a consequence, the name cannot be cleared through this box.
        Dim str As String = InputBox(ToolTip1.GetToolTip(Check_TolkoSNameBlock), Group_Block.Text & Check_TolkoSNameBlock.Text, Text_NameBlock.Text)
        If str <> "" Then Text_NameBlock.Text = str
    End Sub

    Private Sub Button_ViborNameBlock_Click(sender As Object, e As EventArgs) Handles Button_ViborNameBlock.Click
        On Error Resume Next
        SubViborNameBlock()
    End Sub

    ''' <summary>
    ''' One entry point for every sort option. Radio_SortirovkaFormat is wired by CheckedChanged, so
    ''' moving the selection onto or off it also runs this handler, in addition to any Click handler
    ''' of the other control.
    ''' </summary>
    Private Sub Radio_Sort_Click(sender As Object, e As EventArgs) Handles Radio_SortirovkaСolumns.Click, Radio_SortirovkaYX.Click, Radio_SortirovkaXY.Click, Radio_SortirovkaFormat.CheckedChanged, Radio_SortirovkaList.Click, Check_UchetImeniSort.Click, Radio_SortirovkaYX2.Click, Radio_SortirovkaXY2.Click, Check_UchetShifrSort.Click, Radio_SortirovkaStranica.Click, Radio_SortirovkaVkladka.Click, Radio_SortirovkaByLine.Click, Radio_SortirovkaByLineGorVprav.Click, Radio_SortirovkaByLineVertVniz.Click
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        StartOptionSort()
    End Sub

    ''' <summary>
    ''' Re-sorts the table, then enables header-click sorting only in column mode. Column 0's
    ''' SortMode decides whether header sorting is currently on and needs switching off. Finally the
    ''' first row is selected.
    ''' </summary>
    Public Sub StartOptionSort()
        On Error Resume Next
        SortirovkaPrintTablica()
        If Radio_SortirovkaСolumns.Checked Then
            torvolio.Grid.SubSortColumnVklucit(Print1Tablica, True)
        Else
            ' Header sorting is switched off only when column 0 shows it as enabled, so repeated
            ' calls in other modes do nothing here.
            If Print1Tablica.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic Then
                torvolio.Grid.SubSortColumnVklucit(Print1Tablica, False)
            End If
        End If
        torvolio.Grid.SubVidelitStroku(Print1Tablica, 0)
    End Sub

    ''' <summary>
    ''' Keeps dependent controls in step with the chosen sort mode. Radio_SortirovkaByLineGorVprav
    ''' and Radio_SortirovkaByLineVertVniz are not wired here; they live inside Panel_ByLineNaprav,
    ''' which this handler enables and disables.
    ''' </summary>
    Private Sub Radio_SortirovkaList_CheckedChanged(sender As Object, e As EventArgs) Handles Radio_SortirovkaFormat.CheckedChanged, Radio_SortirovkaList.CheckedChanged, Radio_SortirovkaСolumns.CheckedChanged, Radio_SortirovkaYX.CheckedChanged, Radio_SortirovkaYX2.CheckedChanged, Radio_SortirovkaVkladka.CheckedChanged, Radio_SortirovkaXY.CheckedChanged, Radio_SortirovkaXY2.CheckedChanged, Radio_SortirovkaStranica.CheckedChanged, Radio_SortirovkaByLine.CheckedChanged, Check_UchetShifrSort.CheckedChanged, Check_UchetImeniSort.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Radio_SortirovkaList.Checked Then
            Check_UchetImeniSort.Enabled = True
            Check_UchetShifrSort.Enabled = True
        Else
            Check_UchetImeniSort.Enabled = False
            Check_UchetShifrSort.Enabled = False
        End If

        ' The StolbecByLine column and its publishing and direction options are visible or usable
        ' only in by-line sort mode.
        If Radio_SortirovkaByLine.Checked Then
            Check_PublishByLine.Enabled = True
            Print1Tablica.Columns(StolbecByLine).Visible = True
            Panel_ByLineNaprav.Enabled = True
        Else
            Check_PublishByLine.Enabled = False
            Print1Tablica.Columns(StolbecByLine).Visible = False
            Panel_ByLineNaprav.Enabled = False
        End If
    End Sub

    Private Sub Button_Dopusk_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_Dopusk.SelectedIndexChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        ' Unlike the CheckedChanged handlers, the Click handlers below do not test
        ' UserFormInitialize.
        Combo_Shabloni.Text = Combo_Shabloni.Text
    End Sub

    Private Sub Check_SortirovkaPoVerhu_Click(sender As Object, e As EventArgs) Handles Check_SortirovkaPoVerhu.Click
        On Error Resume Next
        Combo_Shabloni.Text = Combo_Shabloni.Text
    End Sub

    ''' <summary>
    ''' Checking either PoVerhu or PoNizu unchecks the other, while both may be unchecked at once.
    ''' The cascaded CheckedChanged of the other box only acts on becoming checked, so the two
    ''' handlers do not loop.
    ''' </summary>
    Private Sub Check_SortirovkaPoVerhu_CheckedChanged(sender As Object, e As EventArgs) Handles Check_SortirovkaPoVerhu.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Check_SortirovkaPoVerhu.Checked = True Then Check_SortirovkaPoNizu.Checked = False
    End Sub

    Private Sub Check_SortirovkaPoNizu_Click(sender As Object, e As EventArgs) Handles Check_SortirovkaPoNizu.Click
        On Error Resume Next
        Combo_Shabloni.Text = Combo_Shabloni.Text
    End Sub

    Private Sub Check_SortirovkaPoNizu_CheckedChanged(sender As Object, e As EventArgs) Handles Check_SortirovkaPoNizu.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If Check_SortirovkaPoNizu.Checked = True Then Check_SortirovkaPoVerhu.Checked = False
    End Sub

    ''' <summary>
    ''' A template change rebuilds the table only after initialisation and only when ZapuskProgrammi
    ''' is True.
    ''' </summary>
    Private Sub Combo_Shabloni_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Combo_Shabloni.SelectedIndexChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        If ModulAPIPublic.ZapuskProgrammi = False Then Exit Sub
        SubObnovitTablPoShablonu()
    End Sub

    Private Sub Check_AutoFolderPrint_CheckedChanged(sender As Object, e As EventArgs) Handles Check_AutoFolderPrint.CheckedChanged
        On Error Resume Next
        If Not UserFormInitialize Then Exit Sub
        ' The checkbox colour, the saved setting and the polling timer are switched together. The
        ' timer ticks every 1000 ms while auto-folder printing is on and is stopped when it is
        ' off.
        If Check_AutoFolderPrint.Checked = True Then
            Check_AutoFolderPrint.BackColor = ColorTranslator.FromOle(&H8080FF)
            ParamFormNastrAutoFolderPrint.Settings.Check_AutoFolderPrint.Value = True
            Timer_AutoFolderPrint.Interval = 1000
            Timer_AutoFolderPrint.Enabled = True
        Else
            Check_AutoFolderPrint.BackColor = ColorTranslator.FromOle(&H8000000F)
            ParamFormNastrAutoFolderPrint.Settings.Check_AutoFolderPrint.Value = False
            Timer_AutoFolderPrint.Enabled = False
        End If
    End Sub


    Private Sub Button_Deystvie_Click(sender As Object, e As EventArgs) Handles Button_Deystvie.Click
        On Error Resume Next
        Me.Enabled = False
        Dim Deystvie As FormTempDeystvie = New FormTempDeystvie()
        Deystvie.ShowDialog(Me)
        Deystvie.Dispose()
    End Sub

    Private Sub Button_VernutInDrawing_Click(sender As Object, e As EventArgs) Handles Button_VernutInDrawing.Click
        On Error Resume Next
        Me.Enabled = False
        Dim VernutInDraing As FormTempVernutInDrawing = New FormTempVernutInDrawing()
        VernutInDraing.ShowDialog(Me)
        VernutInDraing.Dispose()
    End Sub

    Private Sub Button_Pokazat_Stolbci_Click(sender As Object, e As EventArgs) Handles Button_PokazatStolbci.Click
        On Error Resume Next
        Me.Enabled = False
        Dim PokazatStolbci As FormTempStolbci = New FormTempStolbci()
        PokazatStolbci.ShowDialog(Me)
        PokazatStolbci.Dispose()
    End Sub

    ''' <summary>
    ''' A header click selects every cell of that column, and a second click on the same header
    ''' clears the selection. On the print column it also flips the print flag in bulk.
    ''' </summary>
    Private Sub Print1Tablica_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Print1Tablica.ColumnHeaderMouseClick
        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub

        ' Static keeps the last clicked column between calls; -1 means no column is remembered.
        Static predColumn As Integer = -1

        If predColumn = e.ColumnIndex Then
            Print1Tablica.ClearSelection()
            predColumn = -1
        Else
            Print1Tablica.ClearSelection()
            For i = 0 To Print1Tablica.Rows.Count - 1
                Print1Tablica.Rows(i).Cells(e.ColumnIndex).Selected = True
            Next
            predColumn = e.ColumnIndex
        End If


        ' Row 0's value drives the bulk toggle. If row 0 is True, every eligible row becomes
        ' False, otherwise every eligible row becomes True. This holds even when row 0 itself is
        ' not eligible.
        Dim pechatChecked As Boolean = CBool(Print1Tablica.Item(StolbecPechatIliNet, 0).Value)
        If e.ColumnIndex = StolbecPechatIliNet Then
            For i = 0 To Print1Tablica.Rows.Count - 1
                If Print1Tablica.Item(StolbecNameDoc, i).Value <> "" Then
                    ' A row is eligible only with a document name and a real sheet format, printer
                    ' and print style. Empty, "Нет" and "None" all count as unset, and ineligible
                    ' rows keep their flag.
                    If Print1Tablica.Item(StolbecPechatNaListe, i).Value <> "" And
                       Print1Tablica.Item(StolbecPechatNaListe, i).Value <> "Нет" And
                       Print1Tablica.Item(StolbecPechatNaListe, i).Value <> "None" And
                       Print1Tablica.Item(StolbecPrinter, i).Value <> "" And
                       Print1Tablica.Item(StolbecPrinter, i).Value <> "Нет" And
                       Print1Tablica.Item(StolbecPrinter, i).Value <> "None" And
                       Print1Tablica.Item(StolbecStilPechati, i).Value <> "" And
                       Print1Tablica.Item(StolbecStilPechati, i).Value <> "None" And
                       Print1Tablica.Item(StolbecStilPechati, i).Value <> "Нет" Then
                        If pechatChecked Then
                            Print1Tablica.Item(StolbecPechatIliNet, i).Value = False
                        Else
                            Print1Tablica.Item(StolbecPechatIliNet, i).Value = True
                        End If
                    End If
                End If
            Next
        End If
        ' In column sort mode, the StolbecNomerStroka column is renumbered to follow the current
        ' row order, and the first row is selected again.
        If Radio_SortirovkaСolumns.Checked Then
            torvolio.Grid.SubPereNumerovatStolbec(Print1Tablica, StolbecNomerStroka)
            torvolio.Grid.SubVidelitStroku(Print1Tablica, 0)
        End If
    End Sub


    ''' <summary>
    ''' Replaces the grid's default text comparison with StrCmpLogicalW, which compares runs of
    ''' digits by numeric value. For example, "Sheet 2" then sorts before "Sheet 10", whereas an
    ''' ordinal comparison would put "Sheet 10" first.
    ''' </summary>
    Private Sub Print1Tablica_SortCompare(sender As Object, e As DataGridViewSortCompareEventArgs) Handles Print1Tablica.SortCompare
        On Error Resume Next
        e.SortResult = NativeMethods.StrCmpLogicalW(e.CellValue1.ToString(), e.CellValue2.ToString())
        e.Handled = True
    End Sub

    Private Sub Print1Tablica_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Print1Tablica.CellClick
        On Error Resume Next
        ' Header clicks report RowIndex -1 and are ignored here; they are handled in
        ' ColumnHeaderMouseClick.
        If e.RowIndex = -1 Then Exit Sub
        If Print1Tablica.Rows.Count = 0 Then Exit Sub
        If e.ColumnIndex = StolbecPechatIliNet Then
            ' The row is taken from CurrentRow, not e.RowIndex.
            Dim idr As Integer = Print1Tablica.CurrentRow.Index
            If Print1Tablica.Item(StolbecNameDoc, idr).Value <> "" Then
                ' Same eligibility rule as the header bulk toggle; an ineligible row leaves its
                ' flag unchanged and shows an error instead.
                If Print1Tablica.Item(StolbecPechatNaListe, idr).Value <> "" And
                  Print1Tablica.Item(StolbecPechatNaListe, idr).Value <> "Нет" And
                  Print1Tablica.Item(StolbecPechatNaListe, idr).Value <> "None" And
                  Print1Tablica.Item(StolbecPrinter, idr).Value <> "" And
                  Print1Tablica.Item(StolbecPrinter, idr).Value <> "Нет" And
                  Print1Tablica.Item(StolbecPrinter, idr).Value <> "None" And
                  Print1Tablica.Item(StolbecStilPechati, idr).Value <> "" And
                  Print1Tablica.Item(StolbecStilPechati, idr).Value <> "None" And
                  Print1Tablica.Item(StolbecStilPechati, idr).Value <> "Нет" Then
                    If Print1Tablica.Item(StolbecPechatIliNet, idr).Value = True Then
                        Print1Tablica.Item(StolbecPechatIliNet, idr).Value = False
                    Else
                        Print1Tablica.Item(StolbecPechatIliNet, idr).Value = True
                    End If
                Else
                    torvolio.TopMostMessageBox.Show(MessageLang.MSGNeUkazanPrinterOrStil, ModulAPIPublic.NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' With Shift or Ctrl held, the clicked row's new flag is copied to every row whose
            ' print cell is selected. These rows are set without the eligibility test above.
            If My.Computer.Keyboard.ShiftKeyDown Or My.Computer.Keyboard.CtrlKeyDown Then
                Dim GridSelected As List(Of Integer) = New List(Of Integer)
                For i = 0 To Print1Tablica.Rows.Count - 1
                    If Print1Tablica.Rows(i).Cells(StolbecPechatIliNet).Selected Then
                        GridSelected.Add(i)
                    End If
                Next
                Dim pechatIliNet As Boolean = CBool(Print1Tablica.Item(StolbecPechatIliNet, idr).Value)
                For r = GridSelected.Count - 1 To 0 Step -1
                    Print1Tablica.Item(StolbecPechatIliNet, GridSelected(r)).Value = pechatIliNet
                Next
            End If
        End If
        ' The frame column shows that row's frame and then highlights the row.
        If e.ColumnIndex = StolbecPokazatRamku Then
            SubPokazatVibranuyRamku(Print1Tablica.CurrentCell.RowIndex)
            torvolio.Grid.SubVidelitStroku(Print1Tablica, Print1Tablica.CurrentCell.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a printer, sheet format, print style or sheet flip cell preselects the
    ''' cell's current value in the matching combo and opens that combo over the cell for editing.
    ''' </summary>
    Private Sub Print1Tablica_DoubleClick(sender As Object, e As EventArgs) Handles Print1Tablica.DoubleClick
        On Error Resume Next
        If Print1Tablica.Rows.Count = 0 Then Exit Sub
        If Print1Tablica.CurrentCell.ColumnIndex = StolbecPrinter Then
            ' FindStringExact returns -1 when no item matches; the combo then opens with nothing
            ' selected, so any item picked is a change.
            Dim imProvoda As Object = torvolio.API.CStr_IsNothingNullEmptyToStr(Print1Tablica.CurrentCell.Value)
            Dim nomerProvoda As Integer = Combo_NamePrinter.FindStringExact(imProvoda)
            Combo_NamePrinter.SelectedIndex = nomerProvoda
            GridEditCombo(Combo_NamePrinter)
        End If
        If Print1Tablica.CurrentCell.ColumnIndex = StolbecPechatNaListe Then
            ' The sheet format list depends on the row's printer, so it is reloaded for that
            ' printer before the split-into-sheets formats are added.
            GetFileListFormatov(CStr(Print1Tablica.Item(StolbecPrinter, Print1Tablica.CurrentCell.RowIndex).Value))
            SubDobavitFormatiRazbivkiNaListi(Combo_FormatLista)
            ' The index is reset first so that no stale selection survives when the cell value is
            ' missing. If several items match, the last one wins the scan.
            Combo_FormatLista.SelectedIndex = -1
            For i = 0 To Combo_FormatLista.Items.Count - 1
                If Combo_FormatLista.Items(i).ToString = CStr(Print1Tablica.CurrentCell.Value) Then
                    Combo_FormatLista.SelectedIndex = i
                End If
            Next
            GridEditCombo(Combo_FormatLista)
        End If
        If Print1Tablica.CurrentCell.ColumnIndex = StolbecStilPechati Then
            Dim imProvoda As Object = torvolio.API.CStr_IsNothingNullEmptyToStr(Print1Tablica.CurrentCell.Value)
            Dim nomerProvoda As Integer = Combo_StilPeshati.FindStringExact(imProvoda)
            Combo_StilPeshati.SelectedIndex = nomerProvoda
            GridEditCombo(Combo_StilPeshati)
        End If
        If Print1Tablica.CurrentCell.ColumnIndex = StolbecPerevorotLista Then
            Dim imProvoda As Object = torvolio.API.CStr_IsNothingNullEmptyToStr(Print1Tablica.CurrentCell.Value)
            Dim nomerProvoda As Integer = Combo_PerevorotLista.FindStringExact(imProvoda)
            Combo_PerevorotLista.SelectedIndex = nomerProvoda
            GridEditCombo(Combo_PerevorotLista)
        End If
    End Sub
    ''' <summary>
    ''' Places Combo exactly over the current cell and opens its list. Adding the grid's Left and
    ''' Top to the cell rectangle assumes the combo shares the grid's parent.
    ''' </summary>
    Private Sub GridEditCombo(ByRef Combo As ComboBox)
        On Error Resume Next
        Dim rect As Rectangle = Print1Tablica.GetCellDisplayRectangle(Print1Tablica.CurrentCell.ColumnIndex, Print1Tablica.CurrentCell.RowIndex, False)
        Combo.SetBounds(Print1Tablica.Left + rect.X, Print1Tablica.Top + rect.Y, rect.Width, rect.Height)
        Dim i As Integer : Dim m As Integer = 0 : Dim ms As String = ""
        ' The longest item is picked by character count, which only approximates the widest item
        ' in pixels.
        For Each Item As String In Combo.Items
            i = Item.Length
            If i > m Then : m = i : ms = Item.ToString : End If
        Next
        ' The drop-down is widened to the measured text plus 22 pixels, so a width of 130 gives
        ' 152. With no items, or only empty ones, the existing width is kept.
        If m > 0 Then
            Dim sut As Size = TextRenderer.MeasureText(ms, Combo.Font)
            Combo.DropDownWidth = sut.Width + 22
        End If
        ' The list is dropped down before the combo is made visible, and focus is then given to it
        ' so keyboard selection works at once.
        Combo.DroppedDown = True
        Combo.Visible = True
        Combo.Focus()
    End Sub

End Class
