Imports Xunit
Imports CadStandIn

Public Class SheetTableTests
    Private Shared Sub Log(s As String)
        File.AppendAllText("/tmp/ttable/out.txt", s & vbLf)
    End Sub
    Private Shared Function OpenDrawing(text As String) As String
        If DLLKDM.GetObjectCAD("AutoCAD.Application") Is Nothing Then DLLKDM.CreateObjectCAD("AutoCAD.Application")
        Dim app As Object = DLLKDM.GetObjectCAD("AutoCAD.Application")
        app.Documents.Close()
        Dim f = Path.Combine(Path.GetTempPath(), "ttable_" & Guid.NewGuid().ToString("N") & ".dwg")
        File.WriteAllText(f, text)
        app.Documents.Open(f)
        Return f
    End Function

    <Fact>
    Public Sub Probe()
        StartProgram()
        OpenDrawing("SPACE name=Model" & vbLf &
                    "LWPOLYLINE handle=1A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
                    "LWPOLYLINE handle=2A closed=1 pts=500,0;920,0;920,297;500,297" & vbLf &
                    "LAYOUT name=Sheet1 tab=1" & vbLf & "SPACE name=Sheet1" & vbLf &
                    "LWPOLYLINE handle=3A closed=1 pts=0,0;297,0;297,210;0,210" & vbLf)
        SubSelectAll()
        Dim ini = Path.Combine(Path.GetTempPath(), "ttable_ini.revs")
        torvolio.INI.IniSetString(ini, "A", "B", "C")
        Log("INI exists " & File.Exists(ini) & " read=" & torvolio.INI.IniGetString(ini, "A", "B", "def"))
        Dim sw = Diagnostics.Stopwatch.StartNew()
        SyncLock Answers
            Answers.Enqueue(DialogResult.OK)
        End SyncLock
        SubSaveSpisok()
        Log("save took " & sw.ElapsedMilliseconds)
        For Each f In Directory.GetFiles(Path.GetTempPath(), "*.revs") : Log("REVS " & f) : Next
        For Each f In Directory.GetFiles(Environment.CurrentDirectory, "*.revs") : Log("REVS " & f) : Next
        Dim t = FormPrint.Print1Tablica
        Log("ROWS " & t.RowCount & " Shablon=" & FormPrint.Combo_Shabloni.Text & " VModeli=" & FormPrint.Check_VModeli.Checked & " VListe=" & FormPrint.Check_VListe.Checked)
        For r = 0 To t.RowCount - 1
            Dim s = ""
            For c = 0 To 133
                If CStr(t.Item(c, r).Value) <> "" Then s &= c & "=" & CStr(t.Item(c, r).Value) & " | "
            Next
            Log(s)
        Next
        SyncLock Messages
            For Each m In Messages : Log("MSG " & m) : Next
        End SyncLock
    End Sub
End Class
