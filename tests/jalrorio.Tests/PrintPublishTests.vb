Imports CadStandIn
Imports Xunit

Public Class PrintPublishTests

    ' Two A3 frames in model space, each with a title-block text.
    Private Shared Function MakeDrawing(name As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "tprint")
        Directory.CreateDirectory(dir)
        Dim f = Path.Combine(dir, name)
        File.WriteAllText(f, "LAYER name=Frames" & vbLf &
            "LWPOLYLINE layer=Frames closed=1 pts=0,0;420,0;420,297;0,297" & vbLf &
            "TEXT pt=300,30 h=5 text=""Sheet 1""" & vbLf &
            "LWPOLYLINE layer=Frames closed=1 pts=500,0;920,0;920,297;500,297" & vbLf &
            "TEXT pt=800,30 h=5 text=""Sheet 2""" & vbLf)
        Return f
    End Function

    ' The A3 template of the AutoCAD set; the sizes the search matches come from ShablonTabl.ini,
    ' which Mono cannot read, so they are given as GetMinRazmerVsehShablonov leaves them without it.
    Private Shared Sub SetTemplates()
        StartProgram()
        AcadApplication.Reset()
        ProverkaSpisokPrinterov = True
        FormShablonModul.SetTablicaAutoCAD()
        File.Delete(Path.Combine(PutPapkaSaveOpenINI, NameIniFileShablonTablIni))
        RazmerDlinaVsehShablonov = {420 + 297}
        MinRazmerVsehShablonov = 297 - 5
        DopuskShablonov = 5
        FormPrint.Check_DobavitVtablicu.Checked = False
        FormPrint.Text_PrintCopy.Text = "1"
        FormPrint.Check_DeystvieStart.Checked = False
    End Sub

    ' Job 30: print the marked sheets of a searched drawing.
    <Fact>
    Public Sub PrintMarkedSheets()
        SetTemplates()
        Assert.True(GetCADPodklusen(False))
        AppCAD.Documents.Open(MakeDrawing("print30.dwg"))
        SubSelectAll()
        Dim t = FormPrint.Print1Tablica
        Dim s = ""
        For r = 0 To t.RowCount - 1
            For c = 0 To t.ColumnCount - 1
                s &= t.Columns(c).Name & "=" & CStr(t.Item(c, r).Value) & "|"
            Next
            s &= vbLf
        Next
        FormPrint.Button_Print.PerformClick()
        Dim p = String.Join(vbLf, AcadApplication.Plots.Select(Function(x) x.ToString()))
        Assert.True(False, s & vbLf & p & vbLf & String.Join(vbLf, Messages))
    End Sub
End Class
