' Static file-system helpers over System.IO and My.Computer.FileSystem, each run under On Error
' Resume Next, so failures come back as a return value rather than an exception. Copying, folder
' creation and appending report success through Err.Number = 0. Delete and move set True after the
' call whether it failed or not, and the size helper falls back to 0. Folder deletion and the
' Explorer helper first check existence through UnicodeNaitiPapku and UnicodeNaitiFail, and only
' the Explorer helper uses Try/Catch and reports failure in a top-most message box.
Namespace torvolio
Public Class Unicode
    Public Shared Function UnicodeNaitiFail(strFileName As String) As Boolean
        On Error Resume Next
        If IO.File.Exists(strFileName) = True Then
            UnicodeNaitiFail = True
        Else
            UnicodeNaitiFail = False
        End If
    End Function

    Public Shared Sub UnicodeSozdatFile(PutFail As String)
        On Error Resume Next
        ' Replaces any existing file at the path with empty text, and errors such as a missing
        ' directory give the caller no signal.
        IO.File.WriteAllText(PutFail, String.Empty, System.Text.Encoding.Unicode)
    End Sub

    Public Shared Function UnicodeDeleteFile(PutFail As String) As Boolean
        On Error Resume Next
        IO.File.Delete(PutFail)
        ' On Error Resume Next always reaches this line, so True does not show that the delete
        ' happened.
        UnicodeDeleteFile = True
    End Function

    Public Shared Function UnicodeCopyFile(PutFailOriginal As String, PutFailNew As String) As Boolean
        On Error Resume Next
        IO.File.Copy(PutFailOriginal, PutFailNew, True)
        UnicodeCopyFile = (Err.Number = 0)
    End Function

    Public Shared Function UnicodeCopyFile(PutFailOriginal As String, PutFailNew As String, Perezapis As Boolean) As Boolean
        On Error Resume Next
        ' With Perezapis False an existing target raises an error, so the result is False.
        IO.File.Copy(PutFailOriginal, PutFailNew, Perezapis)
        UnicodeCopyFile = (Err.Number = 0)
    End Function

    Public Shared Function UnicodeMoveFile(PutFailOriginal As String, PutFailNew As String) As Boolean
        On Error Resume Next
        IO.File.Move(PutFailOriginal, PutFailNew)
        UnicodeMoveFile = True
    End Function

    Public Shared Function UnicodeNaitiPapku(strPathName As String) As Boolean
        On Error Resume Next
        If IO.Directory.Exists(strPathName) = True Then
            UnicodeNaitiPapku = True
        Else
            UnicodeNaitiPapku = False
        End If
    End Function

    Public Shared Function UnicodeSozdatFolder(PutFolder As String) As Boolean
        On Error Resume Next
        IO.Directory.CreateDirectory(PutFolder)
        ' CreateDirectory also succeeds when the folder already exists and builds missing parent
        ' folders, so both cases return True.
        UnicodeSozdatFolder = (Err.Number = 0)
    End Function

    Public Shared Function UnicodeDeleteFolder(PutFolder As String) As Boolean
        On Error Resume Next
        ' A missing folder returns False without calling Delete, while an existing one is removed
        ' recursively with its contents.
        If UnicodeNaitiPapku(PutFolder) = True Then
            IO.Directory.Delete(PutFolder, True)
            UnicodeDeleteFolder = True
        Else
            UnicodeDeleteFolder = False
        End If
    End Function

    Public Shared Function UnicodeCopyFolder(PutFailOriginal As String, PutFailNew As String) As Boolean
        On Error Resume Next
        ' CopyDirectory does not overwrite existing files here.
        My.Computer.FileSystem.CopyDirectory(PutFailOriginal, PutFailNew)
        UnicodeCopyFolder = (Err.Number = 0)
    End Function

    Public Shared Function UnicodeCountFileAllFolder(strPathName As String, type As String) As Integer
        On Error Resume Next
        If IO.Directory.Exists(strPathName) = True Then
            ' type is a search pattern such as "*.txt" applied to every subfolder, so 2 matches at
            ' the top plus 3 in a subfolder gives 5.
            Dim strFromPathFiles() As String = IO.Directory.GetFiles(strPathName, type, IO.SearchOption.AllDirectories)
            UnicodeCountFileAllFolder = strFromPathFiles.Length
        Else
            UnicodeCountFileAllFolder = 0
        End If
    End Function

    Public Shared Function UnicodeAddStringToFileUTF8(PutFail As String, NewString As String) As Boolean
        On Error Resume Next
        ' AppendText creates the file if needed and appends as UTF-8, and WriteLine adds the line
        ' break.
        Using w As IO.StreamWriter = IO.File.AppendText(PutFail)
            w.WriteLine(NewString)
        End Using
        UnicodeAddStringToFileUTF8 = (Err.Number = 0)
    End Function

    Public Shared Function UnicodeSizeFile(PutFail As String) As Integer
        On Error Resume Next
        Dim file As New IO.FileInfo(PutFail)
        ' Sizes above Integer.MaxValue overflow CInt, so a 3,000,000,000-byte file, like a missing
        ' file, returns the default 0.
        UnicodeSizeFile = CInt(file.Length)
    End Function

    Public Shared Sub UnicodeOpenFileFolder(PutFail As String)
        Try
            If UnicodeNaitiFail(PutFail) Then
                ' Способ 1: Используя правильный синтаксис explorer.exe
                Try
                    Dim psi As New ProcessStartInfo With {
                        .FileName = "explorer",
                        .Arguments = $"/select, ""{PutFail}""",
                        .UseShellExecute = False,
                        .CreateNoWindow = True
                    }
                    Process.Start(psi)
                Catch
                    ' Способ 2: Альтернативный вариант
                    Process.Start("explorer", $"/select, ""{PutFail}""")
                End Try
            End If
        Catch ex As Exception
            ' Errors from the fallback Process.Start also land here, with NamePrograma as the
            ' caption.
            TopMostMessageBox.Show($"Error open folder: {ex.Message}", NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
End Namespace
