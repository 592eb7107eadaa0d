' Copies settings from the first of several AppData folders that holds the template printer-list
' ini file, unless that file already exists in PutPapkaSaveOpenINI. GetSourceVersionFolder picks
' the source folder and SubCopyOldVersion copies it over.
Imports System.IO.Path
Imports System.Windows.Forms
Imports System.Threading
Imports Microsoft.Win32
Imports jalrorio.torvolio.Unicode

Module ModulGetOldVersion
    Sub GetNastrOldVersion()
        On Error Resume Next

        Dim TempFile As String = Combine(PutPapkaSaveOpenINI, FormShablonModulGetParam.NameIniFileShablonListPrinterIni)
        ' If the ini file is already present, nothing is copied, so existing settings there stay
        ' untouched.
        If UnicodeNaitiFail(TempFile) = True Then Exit Sub
        Dim SourceFolder As String = GetSourceVersionFolder()
        If SourceFolder IsNot Nothing AndAlso SourceFolder <> "" Then
            SubCopyOldVersion(SourceFolder)
        End If
    End Sub

    Private Function GetSourceVersionFolder() As String
        On Error Resume Next
        Dim BasePapka As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        ' Folders are checked in this order and the first one containing the ini file wins. An
        ' empty string means none did.
        Dim CandidateFolders() As String = {"ReversV8", "ReversV7", "ReversNET6"}

        For Each FolderName As String In CandidateFolders
            Dim FullPath As String = Combine(BasePapka, FolderName)
            Dim TargetFile As String = Combine(FullPath, FormShablonModulGetParam.NameIniFileShablonListPrinterIni)

            If UnicodeNaitiFail(TargetFile) = True Then
                Return FullPath
            End If
        Next

        Return ""
    End Function

    Private Sub SubCopyOldVersion(ByVal SourceFolderPath As String)
        On Error Resume Next

        ' The target folder is created first if missing. After the copy, the calling thread is
        ' blocked for two seconds before returning.
        If UnicodeNaitiPapku(PutPapkaSaveOpenINI) = False Then UnicodeSozdatFolder(PutPapkaSaveOpenINI)
        UnicodeCopyFolder(SourceFolderPath, PutPapkaSaveOpenINI)
        'wait
        Thread.Sleep(2000)
    End Sub
End Module
