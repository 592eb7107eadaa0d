' STAND-IN for the Windows Script Host shell object (ProgID "WScript.Shell"), which Mono on Linux
' lacks. torvolio.Sistema makes the program's shortcut in the Startup folder through it; Mono's
' CreateObject hands out this class by its ProgId. Only CreateShortcut and the shortcut's
' TargetPath, WorkingDirectory and Save are here. Save writes the shortcut as plain text, one
' "Name=value" line per property, not as a Windows .lnk file.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace WindowsApi
    <ProgId("WScript.Shell")>
    Public Class WScriptShell
        Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Private ReadOnly PathLink As String
        Public Property TargetPath As String = ""
        Public Property WorkingDirectory As String = ""

        Friend Sub New(ByVal PathLink As String)
            Me.PathLink = PathLink
        End Sub

        Public Sub Save()
            File.WriteAllLines(PathLink, {"TargetPath=" & TargetPath, "WorkingDirectory=" & WorkingDirectory})
        End Sub
    End Class
End Namespace
