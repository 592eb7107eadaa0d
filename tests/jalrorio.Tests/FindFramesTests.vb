Imports CadStandIn
Imports Xunit

Public Class FindFramesTests
    <Fact>
    Public Sub Probe()
        StartProgram()
        AcadApplication.Reset()
        Dim App As Object = DLLKDM.GetObjectCAD("AutoCAD.Application")
        If App Is Nothing Then App = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        App.Documents.Close()
        Dim f = Path.Combine(Path.GetTempPath(), "tfind_two.dwg")
        File.WriteAllText(f, "LAYER name=Frames" & vbLf &
"BLOCK name=STAMP base=0,0" & vbLf &
"LWPOLYLINE closed=1 pts=0,0;185,0;185,55;0,55" & vbLf &
"ATTDEF tag=NAME pt=70,30 h=5 text=""""" & vbLf &
"ENDBLOCK" & vbLf &
"SPACE name=Model" & vbLf &
"LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
"LWPOLYLINE handle=1C closed=1 pts=235,5;415,5;415,60;235,60" & vbLf &
"TEXT handle=1B pt=300,30 h=5 text=""Plan of floor 1""" & vbLf &
"LWPOLYLINE handle=2A layer=Frames closed=1 pts=500,0;920,0;920,297;500,297" & vbLf &
"INSERT handle=2B name=STAMP pt=735,0" & vbLf &
"ATTRIB tag=NAME pt=805,30 h=5 text=""Plan of floor 2""" & vbLf)
        App.Documents.Open(f)
        SubSelectAll()
        Dim t = FormPrint.Print1Tablica
        Dim s = ""
        For r = 0 To t.RowCount - 1
            For c = 0 To t.ColumnCount - 1
                If CStr(t.Item(c, r).Value) <> "" Then s &= t.Columns(c).Name & "=" & CStr(t.Item(c, r).Value) & "|"
            Next
            s &= vbLf
        Next
        Throw New Exception(s & vbLf & String.Join(vbLf, Messages) & vbLf & String.Join(vbLf, AcadApplication.Commands))
    End Sub
End Class
