' Runs the program's command line. An empty line at startup shows the print form. Otherwise each
' slash-separated keyword runs in order as a select, print, publish or exit action, with
' StartAutoPrint held True while they run. Any error resets the flag and shows its message in a
' topmost box.
Imports jalrorio.FormShablonModul

Module ApplicationCommandLine

    Public Sub SubCommandLine(ByVal Start As Boolean, ByVal CommandLine As String)
        On Error GoTo Failed
        If Start Then
            If CommandLine = "" Then FormPrint.Visible = True
        End If
        If CommandLine <> "" Then
            StartAutoPrint = True
            ' /a=findall /exit
            Dim Elements() As String = CommandLine.Split({"/"}, StringSplitOptions.None)

            ' Index 0 holds the text before the first slash and is skipped. For "/findall /print"
            ' the parts are "", "findall " and "print", so everything is selected first and then
            ' printing starts.
            For i As Integer = 1 To Elements.Length - 1
                Dim Param As String = Elements(i).Trim()
                If Param.ToLower = "exit" Then
                    CloseProgramm(True)
                ElseIf Param.ToLower = "findall" Then
                    SubSelectAll()
                ElseIf Param.ToLower = "print" Then
                    SubStartPrint()
                ElseIf Param.ToLower = "publishpdf" Then
                    SubStartPUBLISH()
                Else
                    If Param.Contains("ACAD") Then
                        Continue For
                    ElseIf Param.Contains("language") Then
                    End If
                End If
            Next

            StartAutoPrint = False
        End If
        Exit Sub
Failed:
        StartAutoPrint = False
        torvolio.TopMostMessageBox.Show(Err.Description, NamePrograma, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

End Module
