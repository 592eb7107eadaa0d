Imports System.IO
Imports Microsoft.Win32
Imports jalrorio.torvolio

''' <summary>
''' The nanoCAD version picker (FormTempNanoCADVersia): lists the installed nanoCAD versions and
''' makes the chosen one the COM server that StartCAD reaches through "NanoCAD.Application".
''' </summary>
Module FormNanoCADVersiaModul

    ''' <summary>
    ''' Opens the version picker as a dialog of FormOwner with its top-left corner at X, Y (the
    ''' cursor), already filled with the installed versions.
    ''' </summary>
    Public Sub SubStartForm(ByVal X As Integer, ByVal Y As Integer, ByVal FormOwner As Form)
        On Error Resume Next

        Dim FormNanoCADVersia As New FormTempNanoCADVersia With {
            .StartPosition = FormStartPosition.Manual,
            .Location = New Point(X, Y)
        }
        SubStartNanoCADVersia(FormNanoCADVersia)
        FormNanoCADVersia.ShowDialog(FormOwner)
        FormNanoCADVersia.Dispose()
    End Sub

    ''' <summary>
    ''' Fills List_VersNanoCAD with the nanoCAD entries of the Windows list of installed programs
    ''' (64-bit view when Check_x64 is checked, 32-bit view when Check_x86 is), and
    ''' List_PutNanoCAD, line for line, with the path of each one's nCad.exe. The first version is
    ''' selected.
    ''' </summary>
    Public Sub SubStartNanoCADVersia(ByRef FormNanoCADVersia As FormTempNanoCADVersia)
        On Error Resume Next

        With FormNanoCADVersia
            .List_VersNanoCAD.Items.Clear()
            .List_PutNanoCAD.Items.Clear()

            Dim Vidy As New List(Of RegistryView)
            If .Check_x64.Checked Then Vidy.Add(RegistryView.Registry64)
            If .Check_x86.Checked Then Vidy.Add(RegistryView.Registry32)

            For Each Vid As RegistryView In Vidy
                Using KeyBase As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, Vid)
                    Using KeyUninstall As RegistryKey = KeyBase.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
                        If KeyUninstall Is Nothing Then Continue For
                        For Each NameKey As String In KeyUninstall.GetSubKeyNames()
                            Using KeyProg As RegistryKey = KeyUninstall.OpenSubKey(NameKey)
                                If KeyProg Is Nothing Then Continue For
                                Dim DisplayName As String = CStr_IsNothingNullEmptyToStr(KeyProg.GetValue("DisplayName"))
                                Dim InstallLocation As String = CStr_IsNothingNullEmptyToStr(KeyProg.GetValue("InstallLocation"))
                                If DisplayName.ToLower().Contains("nanocad") = False Or InstallLocation = "" Then Continue For

                                Dim PutExe As String = Path.Combine(InstallLocation, "nCad.exe")
                                ' The same installation seen in both views is listed once.
                                If .List_PutNanoCAD.Items.Contains(PutExe) Then Continue For
                                .List_VersNanoCAD.Items.Add(DisplayName)
                                .List_PutNanoCAD.Items.Add(PutExe)
                            End Using
                        Next
                    End Using
                End Using
            Next

            If .List_VersNanoCAD.Items.Count > 0 Then .List_VersNanoCAD.SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Registers the chosen version as the "NanoCAD.Application" COM server (its nCad.exe run
    ''' with /regserver) and closes the picker. With no version chosen the picker stays open.
    ''' </summary>
    Public Sub SubApply(ByRef FormNanoCADVersia As FormTempNanoCADVersia)
        On Error Resume Next

        With FormNanoCADVersia
            Dim Index As Integer = .List_VersNanoCAD.SelectedIndex
            If Index < 0 Then Exit Sub

            Dim PutExe As String = CStr(.List_PutNanoCAD.Items(Index))
            If File.Exists(PutExe) Then
                Dim ProcessReg As Process = Process.Start(PutExe, "/regserver")
                ProcessReg.WaitForExit()
            End If

            .Close()
        End With
    End Sub

End Module
