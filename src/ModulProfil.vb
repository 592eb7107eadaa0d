' Manages named settings profiles. A ProfilList.ini file in PutPapkaSaveOpenINI holds the list of
' profile names, stored under keys 0, 1, 2 and so on in one section, and the active profile name
' in another section. Each profile's settings live in their own folder under Profil and are
' written or read by ModulProfilINI. AddProfil and DeleteProfil edit a ToolStripComboBox, then
' save the active name and rewrite the whole indexed list from the combo items, and
' GetAllProfilCombo rebuilds the combo from the file. "Start" is a reserved default name that
' cannot be saved or deleted and is put first whenever the combo is rebuilt.
Imports System.IO

Module ModulProfil

    'Имя профиля который активен
    Public ActivProfilName As String = "Start"

    ''' <summary>
    ''' Folder of the profile last saved or loaded: PutPapkaSaveOpenINI\Profil\&lt;name&gt;, set by
    ''' SaveProfil and GetProfil.
    ''' </summary>
    Public PathFolderProfil As String

    'Папка где хранятся папки профилей
    Public NameFolderAllProfil As String = "Profil"

    'Главный Ini файл профиля - содержит профили
    Public NameIniFileProfilListIni As String = "ProfilList.ini"

    'Секция - список профилей
    Public NameSectionProfilListIni As String = "ListNameProfil"

    '---профиль !!! Начало
    'Секция - текущий профиль
    Public NameSectionProfilName As String = "ProfilName"

    'Текущий профиль
    Public NameKeyProfilName As String = "MnuProfilCombo"
    '---профиль !!! Конец

    'Можно изменить профиль
    Public MoznoIzmenitProfil As Boolean = True

    '------------Сохранить имя профиля---------------------------
    Public Sub SaveActivProfilName(ProfilName As String)
#If Not DEBUG Then
        ' In release builds any error skips to the next statement. In debug builds errors surface
        ' normally.
        On Error Resume Next
#End If

        ' The in-memory name is set first, so it holds the new name even if writing the file
        ' fails.
        ActivProfilName = ProfilName
        Dim FileIniPath As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)
        ' Creates ProfilList.ini when it is missing, before the key is written.
        If Not torvolio.Unicode.UnicodeNaitiFail(FileIniPath) Then
            torvolio.Unicode.UnicodeSozdatFile(FileIniPath)
        End If

        torvolio.INI.IniSetString(FileIniPath, NameSectionProfilName, NameKeyProfilName, ProfilName, True)
    End Sub

    '------------Прочитать имя профиля---------------------------

    Public Sub GetActivProfilName()
#If Not DEBUG Then
        On Error Resume Next
#End If

        Dim FileIniPath As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)
        ' Start is passed as the default value for when the file or key is absent.
        ActivProfilName = torvolio.INI.IniGetString(FileIniPath, NameSectionProfilName, NameKeyProfilName, "Start")
    End Sub

    '------------Добавить профиль---------------------------
    Public Sub AddProfil(ByRef Mnu_ProfilCombo As ToolStripComboBox)

        ' The current combo text pre-fills the prompt each time it is shown again.
        Dim ItemName As String = Mnu_ProfilCombo.Text
        Dim ProfilName As String = ""

BegInputProfilName:
        ProfilName = InputBox(Lang_InterNameProfil, Lang_SozdatProfil, ItemName)
        ' InputBox returns an empty string on Cancel, so cancelling, or confirming an empty name,
        ' ends without any change.
        If String.IsNullOrEmpty(ProfilName) Then
            Exit Sub
        End If

        'Если имя - Start( по умолчанию) то запрет
        If ProfilName = "Start" Then
            torvolio.TopMostMessageBox.Show(Lang_NoSaveStartProfil, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Loops back to the prompt so the user can enter another name.
            GoTo BegInputProfilName
        End If

        'Проверка запрещенных символов
        Dim validchars() As Char = {"<", ">", "|", "?", "*", "/", "\", ":", Chr(34)}
        ' Despite its name, validchars lists the rejected characters. The name later becomes a
        ' folder name under Profil.
        Dim nopesymbol As Boolean = False
        For Each chr As Char In ProfilName
            ' Stops at the first match. For example, "a/b" is flagged at "/".
            If Array.IndexOf(validchars, chr) >= 0 Then nopesymbol = True : Exit For
        Next chr
        If nopesymbol Then
            torvolio.TopMostMessageBox.Show("Error = > < | ? * / \ : "" ", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            GoTo BegInputProfilName
        End If

        Dim ReplaceProfil As Boolean = False

        'https://qna.habr.com/q/6718#answer-14361
        For Each ToolStripItem As String In Mnu_ProfilCombo.Items
            ' The comparison ignores case, so "work" matches an existing "Work". On Yes the
            ' existing spelling is kept and no second item is added. On No the prompt is shown
            ' again.
            If String.Equals(ProfilName, ToolStripItem, StringComparison.OrdinalIgnoreCase) Then
                If torvolio.TopMostMessageBox.Show(ProfilName & " - " & Lang_ZamenitProfil, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                    ReplaceProfil = True
                    ProfilName = ToolStripItem
                    Exit For
                Else
                    GoTo BegInputProfilName
                End If
            End If
        Next

        ' Cleared while the combo is changed and restored in Finally, even when saving throws.
        MoznoIzmenitProfil = False
        Try

            If Not ReplaceProfil Then
                Mnu_ProfilCombo.Items.Add(ProfilName)
                Mnu_ProfilCombo.Text = ProfilName
            Else
                Mnu_ProfilCombo.Text = ProfilName
            End If

            ActivProfilName = ProfilName

            ' The profile folder is saved first, then the active name, then the full list.
            SaveProfil(ProfilName)
            SaveActivProfilName(ProfilName)

            ' Each item is written under its index as key. For example, items Start and Work give
            ' 0=Start and 1=Work. GetAllProfilCombo later skips the Start value.
            For i = 0 To Mnu_ProfilCombo.Items.Count - 1
                SaveProfilName(CStr(i), Mnu_ProfilCombo.Items(i).ToString())
            Next

            ' Reached only when no step above threw.
            torvolio.TopMostMessageBox.ShowOk(NamePrograma)
        Catch ex As Exception
            torvolio.TopMostMessageBox.Show(Lang_ErrorCreate, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MoznoIzmenitProfil = True
        End Try

    End Sub

    '------------Удалить профиль---------------------------

    Public Sub DeleteProfil(ByRef Mnu_ProfilCombo As ToolStripComboBox)
#If Not DEBUG Then
        On Error Resume Next
#End If
        If Mnu_ProfilCombo.Items.Count = 0 Then Exit Sub
        ' Nothing is done when no item is selected.
        If Mnu_ProfilCombo.SelectedIndex = -1 Then Exit Sub

        Dim ProfilName As String = Mnu_ProfilCombo.Text
        Dim FileIniPath As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)

        If torvolio.TopMostMessageBox.Show(ProfilName & " - " & Lang_DeleteProfil, NamePrograma, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        '# Если имя - Start( по умолчанию) то запрет
        If ProfilName = "Start" Then
            ' The reserved check runs after the confirmation, so the user confirms first and is
            ' then refused.
            torvolio.TopMostMessageBox.Show(Lang_NoDeleteProfil, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim ItemIndex As Int32 = Mnu_ProfilCombo.SelectedIndex

        Mnu_ProfilCombo.Items.RemoveAt(ItemIndex)
        ' The whole list section is dropped before rewriting. Otherwise, when three items shrink
        ' to two, key 2 would keep the removed name.
        torvolio.INI.IniDeleteSection(FileIniPath, NameSectionProfilListIni)
        ' The first item becomes the active profile. After a rebuild that item is Start.
        Mnu_ProfilCombo.SelectedIndex = 0
        ActivProfilName = Mnu_ProfilCombo.Text

        For i = 0 To Mnu_ProfilCombo.Items.Count - 1
            SaveProfilName(CStr(i), Mnu_ProfilCombo.Items(i).ToString())
        Next

        SaveActivProfilName(Mnu_ProfilCombo.Text)

        torvolio.TopMostMessageBox.ShowOk(NamePrograma)
    End Sub

    '------------Сохранить имя профиля в список---------------------------
    Public Sub SaveProfilName(NomerStroka As String, NameProfil As String)
#If Not DEBUG Then
        On Error Resume Next
#End If

        Dim FileIniPath As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)
        If Not torvolio.Unicode.UnicodeNaitiFail(FileIniPath) Then
            torvolio.Unicode.UnicodeSozdatFile(FileIniPath)
        End If

        ' NomerStroka is the key and NameProfil the value inside the list section.
        torvolio.INI.IniSetString(FileIniPath, NameSectionProfilListIni, NomerStroka, NameProfil, True)
    End Sub

    '------------Добавить все имена в комбо-------------

    Public Sub GetAllProfilCombo(ByRef Mnu_ProfilCombo As ToolStripComboBox)
#If Not DEBUG Then
        On Error Resume Next
#End If
        Dim FileIniPath As String = Path.Combine(PutPapkaSaveOpenINI, NameIniFileProfilListIni)
        ' When no list file exists, the combo is left as it is and not cleared.
        If Not torvolio.Unicode.UnicodeNaitiFail(FileIniPath) Then Exit Sub
        Mnu_ProfilCombo.Items.Clear()
        Mnu_ProfilCombo.Items.Add("Start")

        ' The line count of the file is used as the upper bound of keys to probe. For example, a
        ' 5-line file probes keys 0 through 4.
        Dim KolStrok As Int32 = File.ReadAllLines(FileIniPath).Length

        For i = 0 To KolStrok - 1
            Dim GetName As String = torvolio.INI.IniGetString(FileIniPath, NameSectionProfilListIni, CStr(i), "Start")
            ' Keys that are missing return the default Start, and the stored Start entry also has
            ' that value, so both are skipped and Start appears only once.
            If GetName <> "Start" Then
                Mnu_ProfilCombo.Items.Add(GetName)
            End If
        Next i
    End Sub

    '------------Сохранить профиль---------------------------
    Public Sub SaveProfil(NameProfil As String)
#If Not DEBUG Then
        On Error Resume Next
#End If

        '# временно 
        If Not ModulProfilINI.GetFile() Then Exit Sub

        ' The reserved profile only shows an error, and no folder is written.
        If NameProfil = "Start" Then
            torvolio.TopMostMessageBox.Show(Lang_NoSaveStartProfil, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            PathFolderProfil = Path.Combine(PutPapkaSaveOpenINI, NameFolderAllProfil, NameProfil)
            ' Only proceeds when the resolved folder's parent is exactly the Profil folder. For
            ' example, the name ".." resolves to PutPapkaSaveOpenINI itself, so nothing is deleted
            ' or created.
            If Not String.Equals(Path.GetDirectoryName(Path.GetFullPath(PathFolderProfil).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar)), Path.GetFullPath(Path.Combine(PutPapkaSaveOpenINI, NameFolderAllProfil)), StringComparison.OrdinalIgnoreCase) Then Exit Sub

            ' An existing folder is deleted and recreated empty, so files from an earlier save
            ' under the same name do not remain.
            If (torvolio.Unicode.UnicodeNaitiPapku(PathFolderProfil)) Then
                torvolio.Unicode.UnicodeDeleteFolder(PathFolderProfil)
            End If
            torvolio.Unicode.UnicodeSozdatFolder(PathFolderProfil)

            'Сохраняем все настройки Профиля
            ModulProfilINI.SaveALLNastroikiProfil()

        End If
    End Sub

    '------------"Загрузить профиль"---------------------------
    Public Sub GetProfil(NameProfil As String)
#If Not DEBUG Then
        On Error Resume Next
#End If

        ' The name becomes active even when its folder is missing.
        ActivProfilName = NameProfil
        PathFolderProfil = Path.Combine(PutPapkaSaveOpenINI, NameFolderAllProfil, NameProfil)
        If Not torvolio.Unicode.UnicodeNaitiPapku(PathFolderProfil) Then
            ' A missing folder is reported for every name except Start.
            If NameProfil <> "Start" Then
                torvolio.TopMostMessageBox.Show(Lang_ProfilNotFound & " - " & NameProfil, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        ' Settings are read whether or not the folder was found.
        ModulProfilINI.GetALLNastroikiProfil()
    End Sub

End Module
