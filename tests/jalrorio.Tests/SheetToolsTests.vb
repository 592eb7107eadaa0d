Imports Xunit
Imports CadStandIn

Public Class SheetToolsTests
    Private Const Drawing As String =
        "LAYER name=Frames" & vbLf &
        "BLOCK name=STAMP base=0,0" & vbLf &
        "LWPOLYLINE closed=1 pts=0,0;185,0;185,55;0,55" & vbLf &
        "ATTDEF tag=NAME pt=70,30 h=5 text=""""" & vbLf &
        "ENDBLOCK" & vbLf &
        "SPACE name=Model" & vbLf &
        "LWPOLYLINE handle=1A layer=Frames closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
        "TEXT handle=1B pt=300,30 h=5 text=""Plan of floor 1""" & vbLf &
        "LWPOLYLINE handle=2A layer=Frames closed=1 pts=500,0;920,0;920,297;500,297" & vbLf &
        "INSERT handle=2B name=STAMP pt=735,0" & vbLf &
        "ATTRIB tag=NAME pt=805,30 h=5 text=""Plan of floor 2""" & vbLf

    Private Shared Function FindFrames(text As String) As String
        StartProgram()
        Dim dir = Path.Combine(Path.GetTempPath(), "ttools_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file = Path.Combine(dir, "plan.dwg")
        IO.File.WriteAllText(file, text)
        Dim app = DLLKDM.GetObjectCAD("AutoCAD.Application")
        If app Is Nothing Then app = DLLKDM.CreateObjectCAD("AutoCAD.Application")
        app.Documents.Close()
        app.Documents.Open(file)
        FormPrint.Combo_VersiaCAD.Text = "AutoCAD"
        FormPrint.Combo_NomerAutoCAD.Text = "Auto"
        FormPrint.Check_DobavitVtablicu.Checked = False
        SubSelectAll()
        Return dir
    End Function

    <Fact>
    Public Sub Scratch()
        FindFrames(Drawing)
        Dim t = FormPrint.Print1Tablica
        Dim s As New Text.StringBuilder
        For Each c As DataGridViewColumn In t.Columns
            s.Append(c.Index & ":" & c.Name & "|")
        Next
        s.AppendLine()
        For Each r As DataGridViewRow In t.Rows
            For Each c As DataGridViewCell In r.Cells
                s.Append(c.ColumnIndex & "=" & Convert.ToString(c.Value) & "|")
            Next
            s.AppendLine()
        Next
        s.AppendLine(String.Join(vbLf, Messages))
        s.AppendLine("shab rows=" & FormShablon.Tablica.RowCount & " combo=" & FormShablon.Combo_Shabloni.Items.Count & " min=" & MinRazmerVsehShablonov)
        s.AppendLine("AppCAD=" & (AppCAD IsNot Nothing) & " ThisDrawing=" & (ThisDrawing IsNot Nothing) & " model=" & FormPrint.Check_VModeli.Checked & " list=" & FormPrint.Check_VListe.Checked & " act=" & FormPrint.Text_ActivMashtab.Text & " vsloe=" & FormPrint.Check_VSloe.Checked)
        s.AppendLine("razm=" & ListAllRazmerovVsehShablonov.Count & " ms=" & ThisDrawing.ModelSpace.Count & " cmds=" & String.Join(";", AcadApplication.Commands))
        IO.File.WriteAllText("/tmp/ttools/scratch.txt", s.ToString())
    End Sub
End Class
