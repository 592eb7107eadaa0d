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

    Private Shared Sub Run(target As Object, name As String)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(target, New Object() {Nothing, EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Private Shared Function OpenTool(Of T As Form)(buttonName As String) As T
        GetType(FormTempPrint).GetMethod("SelectButton", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(FormPrint, New Object() {buttonName})
        Application.DoEvents()
        Return FormPrint.OwnedForms.OfType(Of T)().LastOrDefault()
    End Function

    <Fact>
    Public Sub Scratch2()
        Dim dir = FindFrames(Drawing)
        FormPrint.Print1Tablica(6, 0).Value = "1" : FormPrint.Print1Tablica(13, 0).Value = "Plan of floor 1"
        FormPrint.Print1Tablica(6, 1).Value = "2" : FormPrint.Print1Tablica(13, 1).Value = "Plan of floor 2"
        Dim f = OpenTool(Of FormTempVedomost)("Button_Vedomost")
        Dim s As New Text.StringBuilder
        s.AppendLine("form=" & (f IsNot Nothing))
        For Each r As DataGridViewRow In f.Tablica.Rows
            For Each c As DataGridViewCell In r.Cells
                s.Append(c.ColumnIndex & "=" & Convert.ToString(c.Value) & "|")
            Next
            s.AppendLine()
        Next
        AcadApplication.EnqueuePoint(1000, 0)
        Run(f, "Button_Vstavit_Click")
        For Each e In ThisDrawing.ModelSpace
            s.AppendLine(TypeName(e))
            If TypeOf e Is AcadTable Then
                For r = 0 To e.Rows - 1
                    For c = 0 To e.Columns - 1
                        s.Append(e.GetText(r, c) & "|")
                    Next
                    s.AppendLine()
                Next
            End If
        Next
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Answers.Enqueue(DialogResult.OK)
        Run(f, "Button_ExportExcel_Click")
        Environment.CurrentDirectory = cwd
        s.AppendLine(String.Join(",", Directory.GetFiles(dir)))
        s.AppendLine(String.Join(vbLf, Messages))
        f.Close()
        s.AppendLine("enabled=" & FormPrint.Enabled)
        IO.File.WriteAllText("/tmp/ttools/scratch2.txt", s.ToString())
    End Sub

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
