Imports System.Runtime.InteropServices

Friend NotInheritable Class NativeMethods

    ''' <summary>
    ''' Orders digit runs by numeric value, so "2" sorts before "10". Returns a negative, zero or
    ''' positive result.
    ''' </summary>
    <DllImport("shlwapi.dll", EntryPoint:="StrCmpLogicalW", CharSet:=CharSet.Unicode, ExactSpelling:=True)>
    Public Shared Function StrCmpLogicalW(S1 As String, S2 As String) As Integer
    End Function
End Class
