Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Ionic.Zlib
Imports jalrorio.torvolio
''' <summary>
''' Редактор нестандартных размеров листов в файле плоттера PMP. Размеры показывает Tablica, описания
''' бумаги — TableDescription. Разбор и запись делают EditFilePMPV2 (сжатый файл PIAFILEVERSION_2.0) и
''' EditFilePMPV3 (текст с ключами в кавычках); версию файла хранит EditFilePMPModul.VersionPMP.
''' </summary>
Public Class FormTempEditFilePMP
    Dim UserFormInitialize As Boolean = False

    ''' <summary>
    ''' Текст открытого файла без заголовка. ReplaseParam ищет в нём секции, найденные при открытии.
    ''' </summary>
    Dim OrigStrContent As String = ""
    Dim PutFilePMP As String = ""

    Public Sub New()
        On Error Resume Next

        ' Этот вызов является обязательным для конструктора форм Windows Forms.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        UserFormInitialize = True

        '=== Локализуем форму =======================================================
        FormTempEditFilePMPLang.ApplyLanguage(Me, ModulLang.ActivLang)

        '=== Настраиваем таблицы ===================================================
        Dim TableGrid As New TableGridClass(Tablica, True, 20, 4, True, True)
        Dim TableGridDescription As New TableGridClass(TableDescription, True, 20, 4, True, True)
    End Sub

#Region "Запуск / Выход / Отображение формы"
    Public Sub SubStartForm()
        On Error Resume Next

    End Sub
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        '=== Устанавливаем двойную буферизацию на форму ============================
        FormControl.SetDoubleBuffering(Me)

        '=== Размещаем форму в центре родительской формы ===========================
        FormControl.FormLocationCentr(Me.Owner, Me)

        SubStartForm()
    End Sub
    Private Sub Form_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        On Error Resume Next
        If sender.Visible = False Then Exit Sub

        '=== Локализуем форму =======================================================
        FormTempEditFilePMPLang.ApplyLanguage(Me, ModulLang.ActivLang)

        '=== Восстанавливаем параметры элементов формы ==============================
        ModulParamControls.SetParamNastrToFormControls(Of ParFormEditFilePMP)(ModulParamControlsForm.ParamFormEditFilePMP, Me)
    End Sub
    ''' <summary>
    ''' The sort choice is kept in ParamFormEditFilePMP (written with the profile); the owner, which
    ''' was disabled when this window opened, is enabled again.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        ModulParamControls.SetFormControlsToNastr(Of ParFormEditFilePMP)(ModulParamControlsForm.ParamFormEditFilePMP, Me)
        If Me.Owner IsNot Nothing Then
            Me.Owner.Enabled = True
            Me.Owner.BringToFront()
            Me.Owner.Activate()
        End If
    End Sub
#End Region

#Region "Открыть / сохранить файл PMP"
    Private Sub Button_OpenFile_Click(sender As Object, e As EventArgs) Handles Button_OpenFile.Click
        On Error Resume Next
        Dim OpenFile As New OpenFileDialog
        With OpenFile
            .Filter = "PMP (*.pmp) |*.pmp"
            .Multiselect = False
        End With
        If OpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub

        OtkritFilePMP(OpenFile.FileName)
    End Sub

    ''' <summary>
    ''' Reads FullPathFile into the grids. A file whose header holds "pmzlibcodec" is a header, 12
    ''' bytes (checksum and two lengths) and a zlib body, as EditFilePMPV2.SaveFilePmp writes it;
    ''' any other file is read as plain text. Text with quoted keys ("meta" :) is version 3, the
    ''' rest (meta{) version 2.
    ''' </summary>
    Public Sub OtkritFilePMP(ByVal FullPathFile As String)
        On Error Resume Next

        Dim FileBytes As Byte() = File.ReadAllBytes(FullPathFile)
        Dim Header As String = Encoding.ASCII.GetString(FileBytes, 0, Math.Min(FileBytes.Length, 100))
        Dim IndexCodec As Integer = Header.IndexOf("pmzlibcodec")

        Dim StrContent As String
        If IndexCodec >= 0 Then
            Dim StartBody As Integer = IndexCodec + "pmzlibcodec".Length + 12
            Dim Body(FileBytes.Length - StartBody - 1) As Byte
            Array.Copy(FileBytes, StartBody, Body, 0, Body.Length)
            StrContent = Encoding.Default.GetString(ZlibStream.UncompressBuffer(Body))
        Else
            StrContent = File.ReadAllText(FullPathFile)
        End If

        If StrContent.Contains("meta"" :") Then
            VersionPMP = 3
        Else
            VersionPMP = 2
        End If

        OrigStrContent = StrContent
        PutFilePMP = FullPathFile
        TXT_VersionFile.Text = CStr(VersionPMP)
        TXT_NameFile.Text = Path.GetFileName(FullPathFile)
        TXT_NameDriver.Text = ""

        If VersionPMP = 2 Then
            EditFilePMPV2.GetSizeParam(Me, StrContent)
            EditFilePMPV2.GetDescriptionParam(Me, StrContent)
        ElseIf VersionPMP = 3 Then
            EditFilePMPV3.GetSizeParam(Me, StrContent)
            EditFilePMPV3.GetDescriptionParam(Me, StrContent)
        End If
    End Sub

    Private Sub Button_SaveFile_Click(sender As Object, e As EventArgs) Handles Button_SaveFile.Click
        On Error Resume Next
        If OrigStrContent = "" Then Exit Sub

        Dim SaveFile As New SaveFileDialog
        With SaveFile
            .Filter = "PMP (*.pmp) |*.pmp"
            .InitialDirectory = Path.GetDirectoryName(PutFilePMP)
            .FileName = Path.GetFileName(PutFilePMP)
        End With
        If SaveFile.ShowDialog() <> DialogResult.OK Then Exit Sub

        SohranitFilePMP(SaveFile.FileName)
    End Sub

    ''' <summary>
    ''' Rebuilds the size and description sections from the grids and writes the file in the format
    ''' of the version it was opened with.
    ''' </summary>
    Public Sub SohranitFilePMP(ByVal FullPathFile As String)
        On Error Resume Next
        If OrigStrContent = "" Then Exit Sub

        If VersionPMP = 2 Then
            EditFilePMPV2.ReplaseParam(Me, OrigStrContent)
            EditFilePMPV2.SaveFilePmp(FullPathFile)
        ElseIf VersionPMP = 3 Then
            EditFilePMPV3.ReplaseParam(Me, OrigStrContent)
            EditFilePMPV3.SaveFilePmp(FullPathFile)
        End If
        If Err.Number <> 0 Then TopMostMessageBox.Show(Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub
#End Region

#Region "Добавить / переименовать / сортировать форматы"
    ''' <summary>
    ''' FormTempEditFilePMPAdd builds the blocks for VersionPMP and copies its rows into this form,
    ''' its owner.
    ''' </summary>
    Private Sub Button_AddFormat_Click(sender As Object, e As EventArgs) Handles Button_AddFormat.Click
        On Error Resume Next
        If OrigStrContent = "" Then Exit Sub

        Me.Enabled = False
        Dim FormEditFilePMPAdd As New FormTempEditFilePMPAdd
        FormEditFilePMPAdd.ShowDialog(Me)
        FormEditFilePMPAdd.Dispose()
    End Sub

    ''' <summary>
    ''' Writes a new localized name into the size block of the current row.
    ''' </summary>
    Private Sub Button_RenameFormat_Click(sender As Object, e As EventArgs) Handles Button_RenameFormat.Click
        On Error Resume Next
        If Tablica.CurrentRow Is Nothing Then Exit Sub
        Dim RowTable As Integer = Tablica.CurrentRow.Index

        Dim OldName As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(ColFormatNamePMP, RowTable).Value)
        Dim NewName As String = InputBox(Button_RenameFormat.Text, NamePrograma, OldName)
        If NewName = "" Or NewName = OldName Then Exit Sub

        ' "$" in the name is doubled so Regex.Replace writes it literally.
        Dim NewNameZamena As String = NewName.Replace("$", "$$")
        Dim BlockSize As String = API.CStr_IsNothingNullEmptyToStr(Tablica.Item(ColBlockSizePMP, RowTable).Value)
        If VersionPMP = 2 Then
            BlockSize = Regex.Replace(BlockSize, "localized_name=""[^\r\n]*", "localized_name=""" & NewNameZamena)
        ElseIf VersionPMP = 3 Then
            BlockSize = Regex.Replace(BlockSize, """localized_name"" : ""[^""]*""", """localized_name"" : """ & NewNameZamena & """")
        End If
        Tablica.Item(ColBlockSizePMP, RowTable).Value = BlockSize
        Tablica.Item(ColFormatNamePMP, RowTable).Value = NewName
    End Sub

    Private Sub Button_SortStart_Click(sender As Object, e As EventArgs) Handles Button_SortStart.Click
        On Error Resume Next
        Dim SortNaprav As Integer = 1
        If Radio_SortByNiz.Checked Then SortNaprav = -1

        If Radio_SortByName.Checked Then Tablica.Sort(New GridRowComparer1AsString(SortNaprav, ColFormatNamePMP))
        If Radio_SortByWidth.Checked Then Tablica.Sort(New GridRowComparer1AsDouble(SortNaprav, ColFormatWidthPMP))
        If Radio_SortByHeight.Checked Then Tablica.Sort(New GridRowComparer1AsDouble(SortNaprav, ColFormatHeightPMP))
    End Sub
#End Region

#Region "Меню копировать / вставить"
    Private Sub ContMenu_Copy_Click(sender As Object, e As EventArgs) Handles ContMenu_Copy.Click
        On Error Resume Next
        SubContMenuCopy(sender)
    End Sub
    Private Sub ContMenu_CopyAll_Click(sender As Object, e As EventArgs) Handles ContMenu_CopyAll.Click
        On Error Resume Next
        SubContMenuCopyAll(sender)
    End Sub
    Private Sub ContMenu_Paste_Click(sender As Object, e As EventArgs) Handles ContMenu_Paste.Click
        On Error Resume Next
        SubContMenuPaste(sender)
    End Sub

    Private Sub Menu_ButtonAddRowsVerh_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowsVerh.Click
        On Error Resume Next
        SubContMenuAddRowsVerh(sender)
    End Sub
    Private Sub ContMenu_AddRowNiz_Click(sender As Object, e As EventArgs) Handles ContMenu_AddRowNiz.Click
        On Error Resume Next
        SubContMenuAddRowNiz(sender)
    End Sub
    Private Sub ContMenu_DeleteRow_Click(sender As Object, e As EventArgs) Handles ContMenu_DeleteRow.Click
        On Error Resume Next
        SubContMenuDeleteRow(sender)
    End Sub
    Private Sub ContMenu_Clear_Click(sender As Object, e As EventArgs) Handles ContMenu_Clear.Click
        On Error Resume Next
        SubContMenuClear(sender)
    End Sub

#End Region

End Class
