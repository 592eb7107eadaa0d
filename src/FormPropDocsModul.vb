' Manages named templates for a property grid on FormTempPropDocs and stores them in two INI files
' in the folder PutPapkaSaveOpenINI. The list file has one section whose keys 0, 1, 2… hold the
' combo items in order. The table file has one section per template name; its keys are row indexes
' and its values are the row's cells joined with ";:;". GetSpisokShablon fills the combo and
' GetPropFileTablShablon loads the grid for a chosen name. AddPropFileShablon and
' DeletePropFileShablon rewrite the list, and adding also saves the current grid through
' SavePropFileTablShablon. Every routine runs under On Error Resume Next, so a failing statement
' is skipped and the next one runs.
Imports System.IO
Imports jalrorio.torvolio

Module FormPropDocsModul
    ''' <summary>
    ''' AddPropFileShablon keeps this False while it adds and selects the new combo item, and sets
    ''' it True afterwards, so anything reacting to those combo changes in between sees False.
    ''' </summary>
    Public MoznoIzmenitPropFileShablon As Boolean = False
    ''' <summary>
    ''' File names are joined onto PutPapkaSaveOpenINI at each use, and the list file keeps all
    ''' names under the single section named on the next line.
    ''' </summary>
    Public NameIniFilePropFileShablonListIni As String = "PropFileShablonList.ini"
    Public NameSectionPropFileShablonListIni As String = "ListNameShablon"
    Public NameIniFilePropFileShablonTablIni As String = "PropFileShablonTabl.ini"
    ''' <summary>
    ''' Positions of the four TablicaShablon columns, in the order SetTablicaStandart fills each row
    ''' and SavePropFileTablShablon joins the cells.
    ''' </summary>
    Public PropFileColumnName As Integer = 0
    Public PropFileColumnValue As Integer = 1
    Public PropFileColumnFormula As Integer = 2
    Public PropFileColumnHWND As Integer = 3
    ''' <summary>
    ''' Replaces the grid with five sample rows; the fourth cell of each row holds a bracketed tag,
    ''' and the formula cells of rows 1 and 3 mention tags found in the fourth cells of other rows.
    ''' </summary>
    Public Sub SetTablicaStandart(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next
        With FormPropDocs.TablicaShablon
            .Rows.Clear()
            .Rows.Add("Name 1", "Sample 1", "ifVAL(i90g)=""100""thenNAM(v17d)=""300""", "(c55g)")
            .Rows.Add("Name 2", "100", "", "(i90g)")
            .Rows.Add("Name 3", "Sample 3", "ifNAM(h78t)=""200""thenVAL(c55g)=""500""", "(g79c)")
            .Rows.Add("Name 4", "Sample 4", "", "(v17d)")
            .Rows.Add("200", "Sample 5", "", "(h78t)")
        End With
    End Sub

    Public Sub AddPropFileShablon(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next
        With FormPropDocs
            ' The current combo text becomes the InputBox default, so the prompt starts from the
            ' selected template's name.
            Dim SelectedItem As String = .Combo_UserPropShablon.Text
            Dim SelectedItemTEMP As String = ""
            ' Prompts again until the name matches no combo item: Continue Do inside the For Each
            ' starts a new prompt, and Exit Do is reached only when the whole list was checked
            ' without a match. InputBox returns an empty string on Cancel, which leaves without
            ' changes.
            Do
                ' Вызов InputBox
                SelectedItemTEMP = InputBox(Lang_SelectNameTemplate, Lang_CreateTemplate, SelectedItem)
                ' Проверка, если SelectedItemTEMP не является пустой строкой
                If String.IsNullOrEmpty(SelectedItemTEMP) Then Exit Sub ' Если строка пустая, выходим из Sub
                For Each FileText As String In .Combo_UserPropShablon.Items
                    If SelectedItemTEMP = FileText Then
                        TopMostMessageBox.Show($"{SelectedItemTEMP} - {Lang_TemplateSushestvuet}",
                                               NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Continue Do
                    End If
                Next
                Exit Do
            Loop
            ' Новое имя шаблона НЕ условие проверки сохранения таблицы
            MoznoIzmenitPropFileShablon = False
            ' Добавляем новое имя шаблона в combo и делаем выбранным
            .Combo_UserPropShablon.Items.Add(SelectedItemTEMP)
            .Combo_UserPropShablon.Text = SelectedItemTEMP
            ' Новое имя шаблона ЭТО условие проверки сохранения таблицы
            MoznoIzmenitPropFileShablon = True
            ' Сохраняем ini с обновленным перечнем шаблонов
            Dim FileIniTEMP = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFilePropFileShablonListIni)
            For I = 0 To .Combo_UserPropShablon.Items.Count - 1
                Dim IKeyTEMP = I
                Dim SetStrTEMP = .Combo_UserPropShablon.Items(I).ToString
                INI.IniSetString(FileIniTEMP, NameSectionPropFileShablonListIni,
                                 IKeyTEMP, SetStrTEMP, True)
            Next
            ' Сохраняем таблицу
            SavePropFileTablShablon(FormPropDocs)
        End With
        ' The confirmation appears even if a statement above failed, because On Error Resume Next
        ' let execution continue.
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    Public Sub DeletePropFileShablon(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next
        ' Проверка наличия файла *.INI
        Dim FileIniTEMP = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFilePropFileShablonListIni)
        ' Creates the list file when absent, so the INI calls below have a file to work on.
        If Not Unicode.UnicodeNaitiFail(FileIniTEMP) Then Unicode.UnicodeSozdatFile(FileIniTEMP)
        ' Проверка и удаление
        With FormPropDocs
            Dim SelectedItem As String = .Combo_UserPropShablon.Text
            ' The question comes before the Start check, so answering Yes for Start still ends in
            ' the refusal message.
            Dim Answer = TopMostMessageBox.Show($"{SelectedItem} - {Lang_DeleteTemplate}",
                                         NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If Answer = DialogResult.No Then Exit Sub
            Select Case SelectedItem
                Case "Start"
                    TopMostMessageBox.Show(Lang_TemplateZapretDelete,
                                           NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                Case Else
                    Dim SelectInt As Integer = .Combo_UserPropShablon.SelectedIndex
                    .Combo_UserPropShablon.Items.RemoveAt(SelectInt)
                    ' The section is cleared before rewriting because the list is now one item
                    ' shorter: with keys 0-3 before and three items after, key 3 would otherwise
                    ' remain and reappear on the next load.
                    INI.IniDeleteSection(FileIniTEMP, NameSectionPropFileShablonListIni)
                    ' Index 0 is the Start entry when the combo was filled by GetSpisokShablon.
                    .Combo_UserPropShablon.SelectedIndex = 0
                    ' Сохраняем ini с обновленным перечнем шаблоном
                    For I = 0 To .Combo_UserPropShablon.Items.Count - 1
                        Dim IKeyTEMP = I
                        Dim SetStrTEMP = .Combo_UserPropShablon.Items(I).ToString()
                        INI.IniSetString(FileIniTEMP, NameSectionPropFileShablonListIni,
                                         IKeyTEMP, SetStrTEMP, True)
                    Next
            End Select
        End With
        TopMostMessageBox.ShowOk(NamePrograma)
    End Sub
    Public Sub GetSpisokShablon(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next
        FormPropDocs.Combo_UserPropShablon.Items.Clear()
        ' Start is added first whether or not the list file exists.
        FormPropDocs.Combo_UserPropShablon.Items.Add("Start")
        ' Проверка наличия файла *.INI
        Dim FileIniTEMP = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFilePropFileShablonListIni)
        If Not Unicode.UnicodeNaitiFail(FileIniTEMP) Then Exit Sub
        ' Заносим в Combo весь перечень шаблонов
        Dim lines() As String = System.IO.File.ReadAllLines(FileIniTEMP)
        For I = 0 To lines.Length - 1
            Dim IKeyTEMP = I
            Dim IntTEMP = INI.IniGetString(FileIniTEMP, NameSectionPropFileShablonListIni, IKeyTEMP, "Start")
            ' Values equal to Start are skipped, including missing keys and key 0, which the save
            ' loops fill with Start itself, because Start was already added first.
            If IntTEMP <> "Start" Then FormPropDocs.Combo_UserPropShablon.Items.Add(IntTEMP)
        Next
    End Sub
    Public Sub SavePropFileTablShablon(ByRef FormPropDocs As FormTempPropDocs)
        On Error Resume Next
        ' Проверка наличия файла *.INI
        Dim FileIniTEMP = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFilePropFileShablonTablIni)
        If Not Unicode.UnicodeNaitiFail(FileIniTEMP) Then Unicode.UnicodeSozdatFile(FileIniTEMP)

        ' The section is named by the combo's current text, so the grid is stored under the
        ' template selected at call time; deleting the section first drops rows left from a longer
        ' earlier save.
        With FormPropDocs
            ' Имя секции
            Dim NameSection As String = .Combo_UserPropShablon.Text
            ' Удаляем общую секцию
            INI.IniDeleteSection(FileIniTEMP, NameSection)
            ' Заносим данные в *.INI
            For I = 0 To .TablicaShablon.RowCount - 1
                ' Cells are joined with ;:; between them and none before the first: Name 2, 100,
                ' empty, (i90g) becomes Name 2;:;100;:;;:;(i90g). Each cell value passes through
                ' API.CStr_IsNothingNullEmptyToStr first.
                Dim SetStrTEMP = ""
                For J = 0 To .TablicaShablon.Columns.Count - 1
                    If J = 0 Then
                        SetStrTEMP += API.CStr_IsNothingNullEmptyToStr(.TablicaShablon(J, I).Value)
                    Else
                        SetStrTEMP &= ";:;" & API.CStr_IsNothingNullEmptyToStr(.TablicaShablon(J, I).Value)
                    End If
                Next
                INI.IniSetString(FileIniTEMP, NameSection, I, SetStrTEMP, True)
            Next
        End With
    End Sub
    Public Sub GetPropFileTablShablon(ByRef FormPropDocs As FormTempPropDocs, NameShablonTablica As String)
        On Error Resume Next
        ' Проверка наличия файла *.INI
        Dim FileIniTEMP = Path.Combine(CStr(PutPapkaSaveOpenINI), NameIniFilePropFileShablonTablIni)
        ' Without the file the grid keeps its rows, since clearing happens only after this check.
        If Not Unicode.UnicodeNaitiFail(FileIniTEMP) Then Exit Sub

        ' Заносим в таблицу данные из *.INI
        Dim lines() As String = System.IO.File.ReadAllLines(FileIniTEMP)
        With FormPropDocs
            .TablicaShablon.Rows.Clear()
            ' Counts rows added so far and so gives the grid row index for the next parsed value.
            Dim CountColumn As Integer = 0
            For I = 0 To lines.Length - 1
                Dim IKeyTEMP = I
                Dim IntTEMP = INI.IniGetString(FileIniTEMP, NameShablonTablica, IKeyTEMP, "")
                ' Only values containing ;:; become rows. A missing key returns the empty default
                ' and stops reading, so the first gap in key numbers ends the load; a non-empty
                ' value without the separator is skipped.
                If IntTEMP.Contains(";:;") Then
                    .TablicaShablon.Rows.Add()
                    Dim SetStrVal() = IntTEMP.Split(New String() {";:;"}, StringSplitOptions.None)
                    ' Fields are placed by position: fields beyond the column count are ignored
                    ' and missing ones leave cells empty, so a;:;b on a four-column grid fills
                    ' only the first two cells.
                    For J = 0 To .TablicaShablon.Columns.Count - 1
                        If J <= SetStrVal.Length - 1 Then
                            .TablicaShablon(J, CountColumn).Value = SetStrVal(J)
                        End If
                    Next
                    CountColumn += 1
                ElseIf IntTEMP = "" Then
                    Exit For
                End If
            Next
        End With
    End Sub
End Module
