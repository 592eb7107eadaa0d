Option Strict Off

Imports System.IO
Imports Microsoft.VisualBasic

Namespace torvolio
    ''' <summary>
    ''' Start with the system: a shortcut to the program in the user's Startup folder.
    ''' </summary>
    Public Class Sistema

        ''' <summary>
        ''' Path of the shortcut for PutPrg: the Startup folder plus the program's file name with
        ''' ".lnk", e.g. "...\Startup\Revers.lnk" for "C:\Prog\Revers.exe".
        ''' </summary>
        Private Shared Function GetPutYarlik(ByVal PutPrg As String) As String
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Startup), Path.GetFileNameWithoutExtension(PutPrg) & ".lnk")
        End Function

        '/////////////////////////////////////////////////////////////////
        'StartupAddToFolderStartup
        '_________________________________________________________________
        ''' <summary>
        ''' Creates (or rewrites) the shortcut to PutPrg in the Startup folder, starting in the
        ''' program's folder.
        ''' </summary>
        Public Shared Sub StartupAddToFolderStartup(ByVal PutPrg As String)
            On Error Resume Next
            If PutPrg = "" Then Exit Sub

            Dim WShell As Object = CreateObject("WScript.Shell")
            Dim Yarlik As Object = WShell.CreateShortcut(GetPutYarlik(PutPrg))
            Yarlik.TargetPath = PutPrg
            Yarlik.WorkingDirectory = Path.GetDirectoryName(PutPrg)
            Yarlik.Save()
        End Sub

        '/////////////////////////////////////////////////////////////////
        'StartupDeleteToFolderStartup
        '_________________________________________________________________
        ''' <summary>
        ''' Deletes the shortcut to PutPrg from the Startup folder, if there is one.
        ''' </summary>
        Public Shared Sub StartupDeleteToFolderStartup(ByVal PutPrg As String)
            On Error Resume Next
            If PutPrg = "" Then Exit Sub

            Dim PutYarlik As String = GetPutYarlik(PutPrg)
            If File.Exists(PutYarlik) Then File.Delete(PutYarlik)
        End Sub

    End Class

End Namespace
