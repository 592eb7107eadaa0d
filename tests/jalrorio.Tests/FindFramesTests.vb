Imports Xunit

Public Class FindFramesTests
    <Fact>
    Public Sub Probe()
        StartProgram()
        Dim App As Object = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        Dim f = Path.Combine(Path.GetTempPath(), "tfind_two.dwg")
        File.WriteAllText(f, "LWPOLYLINE handle=1A closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
                             "LWPOLYLINE handle=2A closed=1 pts=500,0;920,0;920,297;500,297" & vbLf)
        App.Documents.Open(f)
        SubSelectAll()
        Dim n = If(RazmerDlinaVsehShablonov Is Nothing, -2, RazmerDlinaVsehShablonov.Length)
        Dim ini = Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni)
        Throw New Exception("rows=" & FormPrint.Print1Tablica.Rows.Count & " razmer=" & n & " min=" & MinRazmerVsehShablonov & " ini=" & File.Exists(ini) & " shab=" & FormShablon.Tablica.RowCount & " docs=" & AppCAD.Documents.Count)
    End Sub
End Class
