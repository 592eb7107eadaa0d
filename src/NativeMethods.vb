' Natural string comparison through the shlwapi StrCmpLogicalW function, which orders embedded
' digits by numeric value and returns negative, zero or positive.
Imports System.Runtime.InteropServices

Friend NotInheritable Class NativeMethods

    <DllImport("shlwapi.dll", EntryPoint:="StrCmpLogicalW", CharSet:=CharSet.Unicode, ExactSpelling:=True)>
    Private Shared Function StrCmpLogicalWin(S1 As String, S2 As String) As Integer
    End Function

    ' Where shlwapi is absent (Mono), the stand-in in stubs/WindowsApi compares.
    Public Shared Function StrCmpLogicalW(S1 As String, S2 As String) As Integer
        Try
            Return StrCmpLogicalWin(S1, S2)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return WindowsApi.ShellString.StrCmpLogicalW(S1, S2)
        End Try
    End Function
End Class
